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
End Class
