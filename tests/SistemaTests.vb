Imports MySql.Data.MySqlClient

''' <summary>Login, demo, configuration (vdados), access levels, demo limits, FormSistema and its backup.</summary>
Public Class SistemaTests
    Public Sub New()
        ' xUnit makes a new instance for each test, so every test here starts on a new database.
        NovoBanco()
    End Sub

    Private Shared Sub Executa(sql As String, ParamArray valores() As Object)
        Using c As New MySqlConnection(Conexao)
            c.Open()
            ' Binds values to @p0, @p1 and so on in order and runs the statement on its own
            ' connection, returning nothing.
            Dim cmd As New MySqlCommand(sql, c)
            For i As Integer = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub SubscriberLoginRefusesWrongPassword()
        ' Subscriber 5's stored password is certa, so typing errada must be refused.
        Executa("INSERT INTO assinantes (id_assinante, email, senha, clinica, data_venc_assinatura) VALUES (5, @p0, @p1, 'Clínica X', '01/01/2020')", "x@clinica.example", "certa")
        Dim Login As Login_Cloud_Form = Nothing
        Executar(Sub()
                     Login = New Login_Cloud_Form
                     Login.Show()
                     Login.emailTextBox.Text = "x@clinica.example"
                     Login.senhaTextBox.Text = "errada"
                     Login.btnOKsenhaLogin.PerformClick()
                     Login.Close()
                 End Sub)
        Assert.Contains("E-mail ou senha inválida", Mensagens)
        Assert.False(Login.AssinanteOk)
        ' A refused login must leave no subscriber chosen.
        Assert.Equal(0, Id_do_Assinante)
    End Sub

    <Fact>
    Public Sub DemoLoginOpensTheDemoClinic()
        Dim Login As Login_Cloud_Form = Nothing
        Executar(Sub()
                     Login = New Login_Cloud_Form
                     Login.Show()
                     ' The demo button needs no e-mail or password.
                     Login.btnDemo.PerformClick()
                 End Sub)
        Assert.True(Login.AssinanteOk)
        Assert.Equal(2, Id_do_Assinante)
        Assert.Equal("Clínica Veterinária Demonstração", vdados(8))
        ' Index 8 of vdados holds the clinic name and index 15 the demo flag S, which EDemo
        ' reports as true.
        Assert.Equal("S", vdados(15))
        Assert.True(New ClasseRotinasDiversas().EDemo())
    End Sub

    <Fact>
    Public Sub PersonalizarAndCarregaConfigGiveBackTheRow()
        Executa("INSERT INTO assinantes (id_assinante, vet1, vet2, crmv1, cidade, estado, clinica, proprietario, senha, aviso, direitos, data_assinatura, gmail_email) " &
                "VALUES (7, 'Vet Um', 'Vet Dois', 'CRMV-SP 99999', 'Jaú', 'SP', 'Clínica Sete', 'Dono', 's7', 'Aviso', 'D', '10/02/2025', 'c@gmail.com')")
        Id_do_Assinante = 7
        Dim Rotinas As New ClasseRotinasDiversas
        ' DadosDaPersanilizacao is called before CarregaConfig; afterwards no vdados slot may be
        ' Nothing, and slot 0 holds the subscriber id as text.
        Rotinas.DadosDaPersanilizacao()
        Dim Dados = Rotinas.CarregaConfig()
        Assert.DoesNotContain(Nothing, vdados)
        Assert.Equal("7", vdados(0))
        Assert.Equal("Vet Um", Dados.Vet1)
        Assert.Equal("Vet Dois", Dados.Vet2)
        Assert.Equal("CRMV-SP 99999", Dados.CRMV1)
        Assert.Equal("Jaú", Dados.Cidade)
        Assert.Equal("Clínica Sete", Dados.NomeDaClinica)
        ' No demo flag was inserted, so N is expected; CRMV3, likewise absent, comes back as an
        ' empty string rather than Nothing.
        Assert.Equal("N", Dados.EDemo)
        Assert.Equal("D", Dados.Direitos)
        Assert.Equal("10/02/2025", Dados.DataLicenca)
        ' The administrator password is the senha column.
        Assert.Equal("s7", Rotinas.SenhaAdministrador())
        Assert.Equal("c@gmail.com", Dados.Gmail)
        Assert.Equal("", Dados.CRMV3)
    End Sub

    <Fact>
    Public Sub PodeEntrarFollowsTheAccessLevel()
        Id_do_Assinante = 7
        Dim Rotinas As New ClasseRotinasDiversas
        ' Levels are text. For subscriber 7, level 1 reaches BANHOTOSA but not VENDAS, level 4
        ' reaches CLINICA but not CONTABILIDADE, and of levels 5 and 6 only 6 reaches
        ' CONFIGURACOES.
        strUsuarioNivelAcesso = "1"
        Assert.True(Rotinas.PodeEntrar("BANHOTOSA", False))
        Assert.False(Rotinas.PodeEntrar("VENDAS", False))
        strUsuarioNivelAcesso = "4"
        Assert.True(Rotinas.PodeEntrar("CLINICA", False))
        Assert.False(Rotinas.PodeEntrar("CONTABILIDADE", False))
        strUsuarioNivelAcesso = "5"
        Assert.False(Rotinas.PodeEntrar("CONFIGURACOES", False))
        strUsuarioNivelAcesso = "6"
        Assert.True(Rotinas.PodeEntrar("CONFIGURACOES", False))
        Id_do_Assinante = 2
        strUsuarioNivelAcesso = "0"
        ' On the demo subscriber, level 0 still reaches CONFIGURACOES.
        Assert.True(Rotinas.PodeEntrar("CONFIGURACOES", False))
    End Sub

    <Fact>
    Public Sub PodeCadastrarLimitsOnlyTheDemo()
        For i As Integer = 1 To 3
            ' @p0 fills both tuples, so each pass gives one supplier to subscriber 2 and one to 7,
            ' three each in all.
            Executa("INSERT INTO fornecedores (id_assinante, Fornecedor) VALUES (2, @p0), (7, @p0)", "F" & i)
        Next
        Dim Rotinas As New ClasseRotinasDiversas
        Dim Pode As Boolean
        Id_do_Assinante = 2
        ' Run through Executar because the refusal shows a message: the demo at three suppliers is
        ' refused, while its animals and subscriber 7's three suppliers are allowed.
        Executar(Sub() Pode = Rotinas.PodeCadastrar("fornecedores"))
        Assert.False(Pode)
        Assert.Contains("Atingido número máximo de registros permitidos", Mensagens)
        Assert.True(Rotinas.PodeCadastrar("animais"))
        Id_do_Assinante = 7
        Assert.True(Rotinas.PodeCadastrar("fornecedores"))
    End Sub

    <Fact>
    Public Sub FormSistemaSavesTheSettingsAndBacksUpTheRows()
        Id_do_Assinante = 2
        ' The apostrophe must reach the backup escaped with a backslash, as checked below.
        Executa("INSERT INTO agendatelefonica (id_assinante, Nome) VALUES (2, @p0)", "Ana O'Brien")
        Executa("INSERT INTO castracoes (id_assinante, Obs) VALUES (2, @p0)", "Castrar Mimi")
        Dim Arquivo As String = ""
        Executar(Sub()
                     Dim Tela As New FormSistema
                     Tela.Show()
                     Tela.TextBoxClinica.Text = "Clínica Nova"
                     Tela.TextBoxGmail.Text = "clinica@gmail.com"
                     Tela.btnGravar.PerformClick()
                     ' backup_script(False) returns the path of the script it wrote, read back
                     ' after the form closes.
                     Arquivo = Tela.backup_script(False)
                     Tela.Close()
                 End Sub)
        Assert.Equal("Clínica Nova", Consultar("SELECT clinica FROM assinantes WHERE id_assinante = 2"))
        ' Saving also updates vdados: slot 23 holds the mail address and slot 8 the clinic name.
        Assert.Equal("clinica@gmail.com", vdados(23))
        Assert.Equal("Clínica Nova", vdados(8))
        Dim Texto = IO.File.ReadAllText(Arquivo)
        Assert.Contains("INSERT INTO assinantes", Texto)
        Assert.Contains("Clínica Nova", Texto)
        Assert.Contains("Ana O\'Brien", Texto)
        Assert.Contains("INSERT INTO castracoes", Texto)
        Assert.Contains("Castrar Mimi", Texto)
    End Sub
End Class
