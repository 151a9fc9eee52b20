''' <summary>
''' Adds or edits one link record (Link and Titulo) of the current subscriber in the linksinternet
''' table. The constructor stores the record code and the action. On load, "EDITAR" fills the text
''' boxes from the database, and any other action clears them. OK builds an INSERT or UPDATE from
''' the text boxes, runs it, and closes the form only when execution succeeds.
''' </summary>
Public Class FormLinksCadastro
    Private strValorCodRegistro As String = ""
    Private acao As String = ""

    Private Sub FormLinksCadastro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim rotina = New ClasseRotinasDiversas

        ' The comparison is exact and case-sensitive, so any other action text takes the clearing
        ' branch.
        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            rotina.LimparCampos(Me)
        End If
    End Sub
    Private Sub PreencherCampos()
        ' An empty code skips the query, leaving the text boxes with their designer values.
        If strValorCodRegistro <> "" Then
            Dim db = New ClasseBancoDados
            Dim strSQL As String
            db.Abrir()
            Try
                ' Val then CLng turns the code into a number, so "12abc" gives 12 and text with no
                ' leading digits gives 0. The subscriber filter limits the read to that
                ' subscriber's links.
                strSQL = "SELECT * FROM linksinternet WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Link = " & CLng(Val(strValorCodRegistro))

                db.AtivaRdrRegistro(strSQL)
                db.rdrRegistro.Read()

                Me.TextBoxLink.Text = db.rdrRegistro("Link").ToString
                Me.TextBoxTitulo.Text = db.rdrRegistro("Titulo").ToString

            Catch exception As Exception
                MsgBox(exception.ToString, 0, "Erro ao carregar campos")
            End Try
            ' Runs after the Try, so the connection is closed even when an error was shown.
            db.Fechar()
        End If
    End Sub


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim sqlQuery As String
        ' Closing is deferred through this flag so that db.Fechar runs before the form closes.
        Dim fecharFormulario As Boolean = False

        Dim rotina = New ClasseRotinasDiversas
        Dim db = New ClasseBancoDados

        db.Abrir()

        Try
            ' Logica para insert
            If acao = "ADICIONAR" Then
                sqlQuery = "INSERT INTO linksinternet ("
                sqlQuery += "id_assinante, Link, Titulo"
                sqlQuery += ") VALUES ("
                sqlQuery += Id_do_Assinante.ToString & ", "
                sqlQuery += "'" & rotina.SanitizaCampo(Me.TextBoxLink.Text) & "', "
                sqlQuery += "'" & rotina.SanitizaCampo(Me.TextBoxTitulo.Text) & "' "
                sqlQuery += ")"

                db.ComandoSQL = sqlQuery

            ElseIf acao = "EDITAR" Then
                sqlQuery = "UPDATE linksinternet SET "
                sqlQuery += "Link = '" & rotina.SanitizaCampo(Me.TextBoxLink.Text) & "', "
                sqlQuery += "Titulo = '" & rotina.SanitizaCampo(Me.TextBoxTitulo.Text) & "' "

                sqlQuery += " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Link = " & CLng(Val(strValorCodRegistro))
                db.ComandoSQL = sqlQuery
            End If

            db.CriaComandoSQL()

            If db.ExecutaSQL() Then
                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", MsgBoxStyle.OkOnly, "Link - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", MsgBoxStyle.OkOnly, "Link - Cadastro")
                End If

                fecharFormulario = True
            Else
                MsgBox("Falha ao executar comando.")
            End If

        Catch exception As Exception
            MsgBox(exception.ToString)
        End Try
        db.Fechar()

        ' On failure the form stays open with the typed values, so the user can retry.
        If fecharFormulario Then
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The id is used only by "EDITAR". The action text must be "ADICIONAR" or "EDITAR" for OK to
    ''' build a command.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal xAcao As String)
        InitializeComponent()
        strValorCodRegistro = id
        acao = xAcao
    End Sub
End Class
