''' <summary>
''' Edits one agreement ("convênio") record for the current subscriber, or creates a new one,
''' depending on the action text passed to the constructor. The constructor stores the record code
''' and the action before the form is shown, and Load reads them. In "EDITAR" mode, Load fills the
''' two text boxes from the database row. btnOK then builds an INSERT or an UPDATE from the text
''' boxes, runs it through a ClasseBancoDados connection, and closes the form only after a
''' successful run.
''' </summary>
Public Class FormConveniosCadastro
    Private strValorCodRegistro As String = "" 'Variável que conterá o valor da chave primária da tabela, lida do Form anterior
    Private acao As String = ""
    Private Sub FormConveniosCadastro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rotDiversas As New ClasseRotinasDiversas

        ' Only "EDITAR" reads from the database. Every other action value clears the controls
        ' through LimparCampos instead.
        If acao = "EDITAR" Then
            'preencher campos com informações do banco de dados
            PreencherCampos()
        Else
            '' limpar campos
            rotDiversas.LimparCampos(Me)
        End If
    End Sub

    Private Sub FormConveniosCadastro_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
    Private Sub PreencherCampos()
        Dim varSelect As String
        Dim db As New ClasseBancoDados   'instância do objeto
        db.Abrir()

        ' With an empty code no query runs. The connection is still opened and closed.
        If Me.strValorCodRegistro <> "" Then
            Try
                varSelect = "SELECT * FROM convenios WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Convenio = " & Me.strValorCodRegistro

                db.AtivaRdrRegistro(varSelect)
                db.rdrRegistro.Read()

                ' The columns are read by name. ToString turns a database null into empty text
                ' instead of failing.
                ConvenioTextBox.Text = db.rdrRegistro.Item("Convenio").ToString
                TextBoxBeneficio.Text = db.rdrRegistro.Item("Beneficio").ToString

                db.rdrRegistro.Close()
            Catch ex As Exception
                MsgBox(ex.ToString, , "Erro ao carregar campos")
            End Try
        End If

        db.Fechar()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strSQL As String
        Dim salvou_registro As Boolean = False
        Dim rotDiversas As New ClasseRotinasDiversas
        Dim db As New ClasseBancoDados   'instância do objeto
        db.Abrir()

        Try
            If acao = "ADICIONAR" Then
                strSQL = "INSERT INTO convenios ("
                strSQL = strSQL & "id_assinante,Convenio,Beneficio"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & Id_do_Assinante.ToString & ", "
                strSQL = strSQL & "'" & rotDiversas.SanitizaCampo(ConvenioTextBox.Text) & "', "
                strSQL = strSQL & "'" & rotDiversas.SanitizaCampo(TextBoxBeneficio.Text) & "' "
                strSQL = strSQL & ")"
                db.ComandoSQL = strSQL

            ElseIf acao = "EDITAR" Then

                strSQL = "UPDATE convenios SET "
                strSQL = strSQL & "Convenio = '" & rotDiversas.SanitizaCampo(ConvenioTextBox.Text) & "', "
                strSQL = strSQL & "Beneficio = '" & rotDiversas.SanitizaCampo(TextBoxBeneficio.Text) & "' "
                ' The code from the constructor is placed into the WHERE clause without quotes,
                ' together with the subscriber id.
                strSQL = strSQL & " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Convenio = " & Me.strValorCodRegistro
                db.ComandoSQL = strSQL
            End If
            db.CriaComandoSQL()

            ' ExecutaSQL returning True is the only path that sets salvou_registro.
            If db.ExecutaSQL = True Then
                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", MsgBoxStyle.OkOnly, "Convênios - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", MsgBoxStyle.OkOnly, "Convênios - Cadastro")
                End If
                salvou_registro = True
            Else
                MsgBox("Falha ao executar comando.")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        db.Fechar()
        ' The connection is already closed at this point. After a failed run or an exception the
        ' form stays open, so the typed values are kept for another try.
        If salvou_registro = True Then
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' id is the record code used in the WHERE clauses, and xAcao selects the mode. Both must be
    ''' set here, because Load reads them when the form is shown.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal xAcao As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.strValorCodRegistro = id
        Me.acao = xAcao
    End Sub

End Class
