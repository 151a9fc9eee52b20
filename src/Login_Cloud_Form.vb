Imports System.IO
Imports MySql.Data.MySqlClient

Public Class Login_Cloud_Form

    ''' <summary>
    ''' Starts False and is set to True only by a successful subscriber login in SenhaLogin or by
    ''' the demo button.
    ''' </summary>
    Public AssinanteOk As Boolean = False 'certifica-se que o assinante informou e-mail e senha
    Protected Rotinas As New ClasseRotinasDiversas

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' Load do form: carrega o último e-mail usado no emailTextBox
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' -------------------------------------------------------------
    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The label is cleared here and later shows either the clinic name or the subscription
        ' expiry notice.
        LabelAviso.Text = ""

        Try
            ' The file next to the executable holds the last e-mail that logged in successfully. A
            ' missing or unreadable file is swallowed by the empty Catch, so the field just stays
            ' blank. xEmailLogin keeps the loaded value so SenhaLogin can tell whether the file
            ' needs rewriting.
            Dim strReader As New StreamReader(My.Application.Info.DirectoryPath & "\email.txt")
            xEmailLogin = strReader.ReadLine()
            emailTextBox.Text = xEmailLogin
            strReader.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnOKsenhaLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOKsenhaLogin.Click

        SenhaLogin()

    End Sub

    ''' <summary>
    ''' xMatriz holds one row per user of the subscriber, with columns usuario, senha, nivelacesso
    ''' and Cod_Usuario in that order. Its row index matches the UsuarioComboBox item index.
    ''' </summary>
    Private xMatriz As Array, xEmailLogin As String = "", NomeClinica As String = ""
    Private DataVencAssinatura As Date

    ''' <summary>
    ''' This is the first login stage. It checks subscriber e-mail and password against the
    ''' assinantes table, creates an owner user if the subscriber has none, and fills the user combo
    ''' box for the second stage. It also warns about or stops on an expired subscription.
    ''' </summary>
    Private Sub SenhaLogin()
        Dim xNumReg As Integer = 0
        'Login do Assinante
        Dim Bd1 As New ClasseBancoDados
        Bd1.Abrir()
        ' Both typed values pass through MySqlHelper.EscapeString before being placed inside the
        ' quoted SQL literals.
        Dim ComandoSQL As String = "SELECT id_assinante, clinica, data_venc_assinatura FROM assinantes " & _
        "WHERE email = '" & MySqlHelper.EscapeString(emailTextBox.Text) & "' " & _
        "AND senha = '" & MySqlHelper.EscapeString(senhaTextBox.Text) & "'"

        ' The connection opened above is closed before leaving, so this early exit does not leave
        ' it open.
        If Rotinas.String_Ok(emailTextBox.Text) = False Or Rotinas.String_Ok(senhaTextBox.Text) = False Then Bd1.Fechar() : Exit Sub

        Bd1.AtivaRdrRegistro(ComandoSQL)
        Try
            Bd1.rdrRegistro.Read()
            ' Any exception while reading the row is swallowed by the empty Catch. If nothing was
            ' assigned, xNumReg stays 0 and the code below reports an invalid e-mail or password.
            xNumReg = CInt(Bd1.rdrRegistro(0).ToString()) 'permite avanço na pesquisa em caso de preencher mais de um campo
            NomeClinica = Bd1.rdrRegistro(1).ToString
            DataVencAssinatura = CDate(Bd1.rdrRegistro(2).ToString)
        Catch ex As Exception

        Finally
            Bd1.Fechar()
        End Try

        If xNumReg = 0 Then
            MsgBox("E-mail ou senha inválida", MsgBoxStyle.OkOnly, "Login")
        Else

            'verifica grava novo email em arq txt
            If xEmailLogin <> emailTextBox.Text Then

                ' The file is rewritten only when the e-mail differs from the one loaded at
                ' startup, and write failures are ignored.
                Try
                    Dim txtwriter As New StreamWriter(My.Application.Info.DirectoryPath & "\email.txt")
                    txtwriter.WriteLine(emailTextBox.Text)
                    txtwriter.Close()
                Catch ex As Exception

                End Try
            End If

            ' recolhe o Id do assinante e o coloca na "Id_do_Assinante" para diferenciar vários
            ' assinantes em um mesmo cliente Sql
            Id_do_Assinante = CInt(xNumReg)
            AssinanteOk = True
            Rotinas.Personalizar()
            ' The connection was closed in the Finally above, so it is reopened for the record
            ' count and the possible insert.
            Bd1.Abrir()


            ' In demo mode (Rotinas.EDemo) no owner user is created.
            If Not Rotinas.EDemo Then
                'Coloca o nome no banco de dados do usuário com acesso Proprietário como cadastrado uma deleção acidental
                If Bd1.TotalDeRegistros("usuarios") = 0 Then 'verifica senão existe nome em tabela usuario insere um usuário nível geraç

                    Dim NomeProprietario, NivelAcesso, Senha As String
                    Dim DadosConfig As New ClasseRotinasDiversas.DadosConfig

                    DadosConfig = Rotinas.CarregaConfig()

                    ' The owner password is taken from the first configured field in this order.
                    ' With CRMV1, Mid is 1-based, so a 10-character value yields characters 9 and
                    ' 10 only. With CPF it is the first 3 characters, and with CNPJ the first 6.
                    If DadosConfig.CRMV1.Length > 9 Then
                        Senha = Mid(DadosConfig.CRMV1, 9, 5)
                    ElseIf DadosConfig.CPF.Length > 2 Then
                        Senha = Mid(DadosConfig.CPF, 1, 3)
                    ElseIf DadosConfig.CNPJ.Length > 5 Then
                        Senha = Mid(DadosConfig.CNPJ, 1, 6)
                    Else 'não configurado
                        Senha = ""
                    End If

                    NivelAcesso = "6" 'Proprietario

                    NomeProprietario = DadosConfig.Proprietario

                    ComandoSQL = "INSERT INTO usuarios (id_assinante, Usuario, NivelAcesso, Senha) VALUES (" & _
                    Id_do_Assinante.ToString() & ", '" & MySqlHelper.EscapeString(NomeProprietario) & "', '" & NivelAcesso & "', '" & MySqlHelper.EscapeString(Senha) & "')"

                    Bd1.ComandoSQL = ComandoSQL
                    Bd1.CriaComandoSQL()
                    ' A failed insert only shows a message. The global user fields below are still
                    ' set to the intended owner.
                    If Not Bd1.ExecutaSQL() Then MsgBox("Falha o inserir usuário")

                    strUsuarioNome = NomeProprietario
                    strUsuarioNivelAcesso = NivelAcesso
                    strusuariosenha = Senha

                    'Fim da conf usuário inicial
                End If
            End If
            Bd1.Fechar()
            ' This runs after the possible insert, so a freshly created owner already appears in
            ' the list.
            xMatriz = Rotinas.CriaMatrizCampos("usuarios", "Select usuario, senha, nivelacesso, Cod_Usuario from usuarios where id_assinante = " & Id_do_Assinante.ToString)

            UsuarioComboBox.Items.Clear()
            Try
                ' CriaMatrizCampos leaves one empty row after the last user.
                Dim m As Integer = xMatriz.GetLength(0) - 2
                Dim i As Integer
                ' With 3 users GetLength(0) is 4, so m is 2 and rows 0 to 2 are added. If xMatriz
                ' is unusable, the exception is swallowed and the combo box stays empty.
                For i = 0 To m
                    UsuarioComboBox.Items.Add(xMatriz(i, 0))
                Next

            Catch ex As Exception

            End Try

            ' These controls unlock the second stage, where a user is picked and their password is
            ' checked in SenhaUsuario.
            btnOkSenhaUsuario.Enabled = True
            SenhaUsuarioTextBox.Enabled = True
            UsuarioComboBox.Enabled = True
            If UsuarioComboBox.Items.Count > 0 Then UsuarioComboBox.SelectedIndex = 0
            TabControl1.SelectedIndex = 1 'saí da tela de login
            LabelAviso.Text = NomeClinica
            'Verificar a data de vencimento
            Dim DataNtp As Date = CDate(IIf(Rotinas.GetNetworkTime() <> CDate("00:00:00"), Rotinas.GetNetworkTime, Today))
            ' The result is the number of days from the reference date to the expiry date. For an
            ' expiry 20 days ahead it is 20, which triggers the warning below. On or after the
            ' expiry day it is 0 or negative.
            Dim Diferenca As Long = DateDiff(DateInterval.Day, DataNtp, DataVencAssinatura)

            If Diferenca < 31 Then
                LabelAviso.Text = "Venc. assinatura em " & DataVencAssinatura & ". Contato: suporte@empresa.example"
            End If

            ' When expired, the user may run a backup, and then End terminates the whole
            ' application.
            If Diferenca < 1 Then
                Dim Resposta As Integer
                MsgBox("Sua assinatura está vencida." & vbCrLf & "Entre em contato com suporte@empresa.example.", MsgBoxStyle.Information, "Assinatura")
                'backup
                Resposta = MsgBox("Deseja fazer backup do banco de dados?", MsgBoxStyle.YesNo, "Backup")
                If Resposta = MsgBoxResult.Yes Then
                    Dim BkpObj As New FormSistema
                    BkpObj.backup_script(False)
                End If

                End
            End If
            SenhaUsuarioTextBox.Focus()

        End If

    End Sub

    Private Sub btnOkSenhaUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkSenhaUsuario.Click

        SenhaUsuario()

    End Sub

    ''' <summary>
    ''' This is the second login stage. It validates the chosen user's password against xMatriz and
    ''' publishes the user into the global fields before closing the form.
    ''' </summary>
    Private Sub SenhaUsuario()

        If Rotinas.String_Ok(UsuarioComboBox.Text) = False Or Rotinas.String_Ok(SenhaUsuarioTextBox.Text) = False Then Exit Sub

        ' SelectedIndex is -1 when the typed text matches no list item, so the xMatriz lookup
        ' below would have no row.
        If UsuarioComboBox.SelectedIndex = -1 Then
            MsgBox("Escolha um usuário")
            Exit Sub
        End If

        ' The combo box index is used directly as the xMatriz row, relying on the items having
        ' been added in row order.
        If SenhaUsuarioTextBox.Text <> xMatriz(UsuarioComboBox.SelectedIndex, 1).ToString Then
            MsgBox("Senha errada", MsgBoxStyle.OkOnly, "Login")
            Exit Sub
        End If

        strUsuarioNome = UsuarioComboBox.SelectedItem.ToString
        strUsuarioNivelAcesso = CStr(xMatriz(UsuarioComboBox.SelectedIndex, 2))
        strusuariosenha = CStr(xMatriz(UsuarioComboBox.SelectedIndex, 1))
        strUsuarioCodigo = CStr(xMatriz(UsuarioComboBox.SelectedIndex, 3))
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both cancel buttons end the entire application with End, not just this form.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click, btnCancelar.Click

        End
    End Sub

    ''' <summary>
    ''' The demo button sets a fixed subscriber id without any credentials and marks the subscriber
    ''' as accepted.
    ''' </summary>
    Private Sub btnDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDemo.Click
        AssinanteOk = True
        Id_do_Assinante = 2
        Rotinas.Demonstrativo()
        Me.Close()
    End Sub

    Private Sub emailTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles emailTextBox.KeyPress
        ' Enter (character 13) moves focus from the e-mail box to the password box.
        If e.KeyChar = Chr(13) Then
            senhaTextBox.Focus()
        End If
    End Sub

    Private Sub senhaTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles senhaTextBox.KeyPress
        If e.KeyChar = Chr(13) Then
            ' Enter in the password box submits the subscriber login.
            SenhaLogin()
        End If
    End Sub


    Private Sub SenhaUsuarioTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SenhaUsuarioTextBox.KeyPress
        If e.KeyChar = Chr(13) Then
            SenhaUsuarioTextBox.Focus()
            SenhaUsuario()
        End If
    End Sub

    ''' <summary>
    ''' Focus is forced back to the password box on every repaint.
    ''' </summary>
    Private Sub LoginForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        senhaTextBox.Focus()
    End Sub

    Private Sub BtContrato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtContrato.Click
        ' This opens the subscription contract document through Rotinas.ExecutarArquivo.
        Rotinas.ExecutarArquivo("http://empresa.example/assinantes/contrato.pdf")
    End Sub

End Class
