''' <summary>
''' Checks that a fresh database gets 37 tables, the demo subscriber's clinic name and a message for
''' the creation of table 33.
''' </summary>
Public Class InicioTests
    <Fact>
    Public Sub StartCreatesTablesAndDemoSubscriberOnEmptyDatabase()
        NovoBanco()
        Assert.Equal(37L, CLng(Consultar("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = '" & Banco & "'")))
        Assert.Equal("Clínica Veterinária Demonstração", Consultar("SELECT clinica FROM assinantes WHERE id_assinante = 2"))
        Assert.Contains("Criada a tabela 33", Mensagens)
    End Sub
End Class
