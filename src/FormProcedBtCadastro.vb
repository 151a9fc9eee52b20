' Lets the user add or edit one procedure description in table btprocedimentos for the current
' Id_do_Assinante. The constructor stores the record code and the action, and the Load handler and
' OK button branch on that action: "EDITAR" fills the text box from the stored row, while any
' other value clears the fields. OK builds an INSERT or UPDATE, runs it, and closes the form only
' when the command succeeds.
Imports MySql.Data.MySqlClient

Public Class FormProcedBtCadastro

    ''' <summary>
    ''' Procedimento code of the row being edited; when empty, PreencherCampos runs no query.
    ''' </summary>
    Dim strValorCodRegistro As String = ""
    ''' <summary>
    ''' Compared exactly with "ADICIONAR" and "EDITAR", so any other spelling matches neither
    ''' branch.
    ''' </summary>
    Dim acao As String = ""

    Private Sub FormProcedimentosCadastro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objUtil As New ClasseRotinasDiversas

        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            objUtil.LimparCampos(Me)
        End If

    End Sub

    Private Sub PreencherCampos()
        Dim objBanco As New ClasseBancoDados
        Dim strSelect As String

        objBanco.Abrir()

        If strValorCodRegistro <> "" Then

            Try

                strSelect = "SELECT * FROM btprocedimentos WHERE id_assinante = " + Id_do_Assinante.ToString + " AND Codigo_Procedimento = '" + MySqlHelper.EscapeString(strValorCodRegistro) + "'"

                objBanco.AtivaRdrRegistro(strSelect)

                ' If no row matches, the Item read below raises an error, and the catch reports it
                ' instead of filling the box.
                objBanco.rdrRegistro.Read()

                ProcedimentoTextBox.Text = objBanco.rdrRegistro.Item("Procedimento").ToString

            Catch ex As Exception
                MsgBox(ex.ToString, , "Erro ao carregar campos")
            End Try

        End If

        ' Reached whether the code was empty or the query failed, because the catch does not
        ' rethrow.
        objBanco.Fechar()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim strSQL As String
        ' Becomes True only when ExecutaSQL reports success, so a failure keeps the typed text on
        ' screen.
        Dim FecharForm As Boolean = False
        Dim objBanco As New ClasseBancoDados

        objBanco.Abrir()

        Try
            'Determina o comando SQL que será executado
            If acao = "ADICIONAR" Then

                strSQL = "INSERT INTO btprocedimentos ("
                strSQL = strSQL & "id_assinante, Procedimento"
                strSQL = strSQL & ") VALUES ("

                strSQL = strSQL & Id_do_Assinante.ToString & ", "
                ' EscapeString keeps quotes typed in the description inside the SQL string
                ' literal.
                strSQL = strSQL & "'" & MySqlHelper.EscapeString(ProcedimentoTextBox.Text) & "' "

                strSQL = strSQL & ")"
                objBanco.ComandoSQL = strSQL
            ElseIf acao = "EDITAR" Then
                strSQL = "UPDATE btprocedimentos SET "
                strSQL = strSQL & "Procedimento = '" & MySqlHelper.EscapeString(ProcedimentoTextBox.Text) & "' "
                strSQL = strSQL & " WHERE id_assinante = " + Id_do_Assinante.ToString + " AND Codigo_Procedimento = '" + MySqlHelper.EscapeString(strValorCodRegistro) + "'"
                objBanco.ComandoSQL = strSQL
            End If

            objBanco.CriaComandoSQL()

            If objBanco.ExecutaSQL Then
                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", , "Procedimento - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", , "Procedimento - Cadastro")
                End If
                FecharForm = True
            Else
                MsgBox("Falha ao executar comando.")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        objBanco.Fechar()

        ' The form closes after Fechar, so the connection is released first.
        If FecharForm Then Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()

    End Sub

    Public Sub New(ByVal id As String, ByVal xAcao As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        strValorCodRegistro = id
        acao = xAcao
    End Sub

End Class
