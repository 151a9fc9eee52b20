''' <summary>
''' Composes a message (to, subject, text) and sends it with the clinic's Gmail account of the
''' settings (gmail_email / gmail_senha), over SMTP as EmailVacinas of FormAnimaisCadastro does.
''' Several recipients may be given separated by commas.
''' </summary>
Public Class FormGmail

    Public Sub New(ByVal email As String, ByVal assunto As String)
        InitializeComponent()
        ParaTextBox.Text = email
        AssuntoTextBox.Text = assunto
    End Sub

    Private Sub btnEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviar.Click
        If ParaTextBox.Text.Length = 0 Then
            MsgBox("O campo Para está vazio", MsgBoxStyle.Exclamation, "Preencha o campo Para")
            Exit Sub
        End If

        'Recupera dados do arquivo de configurações
        Dim rotinas As New ClasseRotinasDiversas
        Dim config As ClasseRotinasDiversas.DadosConfig = rotinas.CarregaConfig()
        If Len(config.Gmail) = 0 Or Len(config.SenhaGmail) = 0 Then
            MsgBox("Você ainda não cadastrou sua senha do Gmail")
            If rotinas.PodeEntrar("CONFIGURACOES", True) Then FormSistema.Show()
            Exit Sub
        End If

        Dim client As System.Net.Mail.SmtpClient = New System.Net.Mail.SmtpClient
        client.Credentials = New System.Net.NetworkCredential(config.Gmail, config.SenhaGmail)
        ' Port 587 with EnableSsl: the SmtpClient starts plain and upgrades with STARTTLS.
        client.Port = 587
        'Define o Host: smtp. and the domain of the account
        client.Host = "smtp." & Mid(config.Gmail, InStr(1, config.Gmail, "@", vbTextCompare) + 1)
        client.EnableSsl = True

        Dim mensagem As New System.Net.Mail.MailMessage
        Try
            mensagem.From = New System.Net.Mail.MailAddress(config.Gmail, config.NomeDaClinica, System.Text.Encoding.UTF8)
            For Each Email As String In ParaTextBox.Text.Split(",")
                mensagem.To.Add(Email.Trim)
            Next
            mensagem.Subject = AssuntoTextBox.Text
            mensagem.Body = MensagemTextBox.Text
            client.Send(mensagem)
            MsgBox("E-mail enviado com sucesso")
            Me.Close()
        Catch ex As Exception
            MsgBox("Verifique: " & vbCrLf & "a) Conexão com a internet" & vbCrLf & "b) Se o seu email do Gmail está correto" & vbCrLf & "c) Se a sua senha do Gmail está correta" & vbCrLf & "d) Se há bloqueio do Gmail para utilização de aplicativos menos seguros", MsgBoxStyle.Exclamation, "Erro ao enviar e-mail")
        End Try
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

End Class
