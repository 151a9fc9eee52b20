''' <summary>
''' Drives two forms against a freshly built database. A search by CEP followed by a choice must
''' hand back, through strRetorno, the street type, street name, district and hyphenated CEP. The
''' mail form, once subscriber 2 has mail credentials and Personalizar has run, must report success
''' and deliver a message that is then looked for in a local mailbox file.
''' </summary>
Public Class CepEmailTests
    <Fact>
    Public Sub PesqcepFindsTheStreetOfACepAndReturnsIt()
        NovoBanco()
        Dim Retorno() As String = Nothing
        Executar(Sub()
                     Dim f As New FormPesqcep
                     f.Show()
                     f.RadioButtonCep.Checked = True
                     f.TextBoxPesquisa.Text = "01310100"
                     f.btnPesquisar.PerformClick()
                     f.btnEscolher.PerformClick()
                     Retorno = f.strRetorno
                     f.Dispose()
                 End Sub)
        Assert.Equal({"Avenida", "Paulista", "Bela Vista", "01310-100"}, Retorno)
    End Sub

    <Fact>
    Public Sub GmailSendsTheMessageToTheMailServer()
        ' .ci/setup: Postfix takes STARTTLS on 587 for smtp.solvanix.test and keeps all mail in this mbox.
        Const CaixaPostal As String = "/var/mail/solvanix"
        NovoBanco()
        Consultar("UPDATE assinantes SET gmail_email = 'clinica@solvanix.test', gmail_senha = 'senha' WHERE id_assinante = 2")
        Id_do_Assinante = 2
        Call New ClasseRotinasDiversas().Personalizar()
        ' The GUID in N format has no hyphens and goes in the subject, so only this run's message
        ' can match among older mail in the box.
        Dim Marca As String = Guid.NewGuid.ToString("N")
        Executar(Sub()
                     Dim f As New FormGmail("tutor@solvanix.test", "Retorno " & Marca)
                     f.Show()
                     f.MensagemTextBox.Text = "Olá, o retorno do Rex é amanhã."
                     f.btnEnviar.PerformClick()
                 End Sub)
        Assert.Equal({"E-mail enviado com sucesso"}, Mensagens)
        Dim Caixa As String = ""
        For i As Integer = 1 To 50
            If IO.File.Exists(CaixaPostal) Then Caixa = IO.File.ReadAllText(CaixaPostal)
            If Caixa.Contains(Marca) Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.Contains(Marca, Caixa)
    End Sub
End Class
