''' <summary>The main window's screens: the listings with their record dialogs, the owner picker, the reports and the access gate.</summary>
Public Class TelaPrincipalTests
    Implements IClassFixture(Of BancoPreparado)

    ''' <summary>Runs the click of the main window's button Botao (on its tab) and returns the window.</summary>
    Private Function Clicar(Botao As String) As frmPrincipal
        Dim Principal As New frmPrincipal
        Principal.Show()
        ' The button is found by name anywhere in the window and must sit directly on a TabPage of
        ' PgArquivo, else the cast fails; its tab is selected first because PerformClick only
        ' clicks a button that can be selected, which requires it to be visible.
        Dim b As Button = CType(Principal.Controls.Find(Botao, True)(0), Button)
        Principal.PgArquivo.SelectedTab = CType(b.Parent, TabPage)
        b.PerformClick()
        Return Principal
    End Function

    ''' <summary>When the dialog Dialogo opens, fills its fields ("Nome=valor|...") and presses OK.</summary>
    Private Sub Preencher(Dialogo As String, Campos As String)
        ' Armed before the call that opens the dialog, since that call doesn't return while the
        ' dialog is up; each 200 ms tick looks for a visible form whose type name is Dialogo and,
        ' once found, stops the timer so it acts only once.
        Dim Relogio As New Timer With {.Interval = 200}
        AddHandler Relogio.Tick, Sub()
                                     Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType.Name = Dialogo AndAlso x.Visible)
                                     If f Is Nothing Then Exit Sub
                                     Relogio.Stop()
                                     For Each Par In Campos.Split("|"c)
                                         ' Each pair is split on '=' and only its second piece is
                                         ' used, so names and values can't contain '=' or '|'; a
                                         ' control name the dialog lacks makes the (0) index fail.
                                         f.Controls.Find(Par.Split("="c)(0), True)(0).Text = Par.Split("="c)(1)
                                     Next
                                     ' The confirm button must be named btnOK in every dialog
                                     ' driven this way.
                                     CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
                                 End Sub
        Relogio.Start()
    End Sub

    <Theory>
    <InlineData("btnTelefones", "FormTelefonesCadastro", "NomeTextBox", "", "agendatelefonica", "Nome")>
    <InlineData("btnLinks", "FormLinksCadastro", "TextBoxTitulo", "|TextBoxLink=http://a.example", "linksinternet", "Titulo")>
    <InlineData("btnCompromissos", "FormCompromissosCadastro", "CompromissosTextBox", "", "agendadecompromissos", "Compromissos")>
    <InlineData("btnCovenios", "FormConveniosCadastro", "ConvenioTextBox", "", "convenios", "Convenio")>
    <InlineData("btnContasPagar", "FormContasAPagarCadastro", "RelCompraTextBox", "|ValorCompraTextBox=10", "contaspagar", "RelCompra")>
    <InlineData("btnVacinas", "FormvacinasCadastro", "VacinaTextBox", "", "vacinas", "Vacina")>
    <InlineData("btnExameLab", "FormEx_LabCadastro", "NomeComboBox", "|MinimoTextBox=1|MaximoTextBox=2", "ex_laboratorio", "Nome")>
    <InlineData("BtnEspFarm", "FormEspFarm", "EspFarmTextBox", "", "espfarm", "Descritivo")>
    <InlineData("btnBTProcedimentos", "FormProcedBtCadastro", "ProcedimentoTextBox", "", "btprocedimentos", "Procedimento")>
    <InlineData("btnTosadores", "FormtosadoresCadastro", "TosadorTextBox", "", "tosadores", "Tosador")>
    <InlineData("btnVendedores", "FormvendedoresCadastro", "VendedorTextBox", "", "vendedores", "Vendedor")>
    <InlineData("btnFornecedores", "FormfornecedoresCadastro", "FornecedorTextBox", "", "fornecedores", "Fornecedor")>
    <InlineData("btnUsuario", "FormusuariosCadastro", "UsuarioComboBox", "|NivelAcessoComboBox=1|SenhaTextBox=abc", "usuarios", "Usuario")>
    <InlineData("btnTabHonor", "FormHonorariosCadastro", "ProcedimenotTextBox", "|CodigoCategoriaTextBox=0", "honorarios", "Procedimento")>
    <InlineData("btnEstudos", "FormEstudosCadastro", "TituloTextBox", "", "estudos", "Titulo")>
    Public Sub ListingAddsTwoRowsEditsOneAndShowsBoth(Botao As String, Dialogo As String, Campo As String, Outros As String, Tabela As String, Coluna As String)
        Dim Grade As New List(Of String)
        Executar(Sub()
                     Dim Principal = Clicar(Botao)
                     ' Last takes the listing the button just opened.
                     Dim Lista = Application.OpenForms.OfType(Of FormListagem).Last()
                     For Each Valor In {"Alfa", "Beta"}
                         ' Outros is either empty or starts with '|', adding that dialog's extra
                         ' fields after the main one.
                         Preencher(Dialogo, Campo & "=" & Valor & Outros)
                         Lista.Adicionar()
                     Next
                     ' The row holding Alfa in any cell is made current, so Editar opens that
                     ' record and its field becomes Gama.
                     Dim Linha = Lista.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) "Alfa".Equals(c.Value)))
                     Lista.DataGridView1.CurrentCell = Linha.Cells(0)
                     Preencher(Dialogo, Campo & "=Gama" & Outros)
                     Lista.Editar()
                     For Each r As DataGridViewRow In Lista.DataGridView1.Rows
                         ' If turns empty cells into an empty string, so every cell adds a text.
                         Grade.AddRange(r.Cells.Cast(Of DataGridViewCell).Select(Function(c) If(c.Value, "").ToString))
                     Next
                     Lista.Close()
                     Principal.Close()
                 End Sub)
        Assert.Contains("Beta", Grade)
        Assert.Contains("Gama", Grade)
        Assert.DoesNotContain("Alfa", Grade)
        ' Exactly two rows for subscriber 2 show that the edit changed Alfa in place instead of
        ' adding a third.
        Assert.Equal(2L, CLng(Consultar("SELECT COUNT(*) FROM " & Tabela & " WHERE id_assinante = 2 AND " & Coluna & " IN ('Beta', 'Gama')")))
    End Sub

    <Fact>
    Public Sub StudyWithATildeOpensAgainAsTyped()
        Dim Lido As String = ""
        Executar(Sub()
                     Dim f As New FormEstudosCadastro("", "ADICIONAR")
                     f.Show()
                     f.TituloTextBox.Text = "Til"
                     f.EstudoRichTextBox.Text = "Dose ~5 ml"
                     f.btnOK.PerformClick()
                     ' The class fixture shares one database across these tests, so MAX picks the
                     ' study just saved with this title.
                     Dim Editar As New FormEstudosCadastro(Consultar("SELECT MAX(Codigo_Estudo) FROM estudos WHERE Titulo = 'Til'").ToString, "EDITAR")
                     Editar.Show()
                     Lido = Editar.EstudoRichTextBox.Text
                     Editar.Close()
                 End Sub)
        ' Trailing whitespace the rich text box may add is trimmed; the tilde itself must come
        ' back unchanged.
        Assert.Equal("Dose ~5 ml", Lido.TrimEnd())
    End Sub

    ''' <summary>Opens the owner picker, finds "Zeca" and presses Botao; returns strCodigoDoProprietario.</summary>
    Private Function Localizar(Botao As String) As String
        Dim Picker As New FormClientesLocalizar
        Dim Relogio As New Timer With {.Interval = 200}
        AddHandler Relogio.Tick, Sub()
                                     ' ShowDialog blocks until the picker closes, so the timer
                                     ' started just before does the picking: it waits for the
                                     ' picker to show, types Zeca, makes the first row current and
                                     ' presses the named button in Panel1.
                                     If Not Picker.Visible Then Exit Sub
                                     Relogio.Stop()
                                     Picker.TextBoxPesquisa.Text = "Zeca"
                                     Picker.DataGridView1.CurrentCell = Picker.DataGridView1.Rows(0).Cells(0)
                                     CType(Picker.Panel1.Controls(Botao), Button).PerformClick()
                                 End Sub
        Relogio.Start()
        Picker.ShowDialog()
        ' Read after the dialog closes, so it is what the pressed button left.
        Return Picker.strCodigoDoProprietario
    End Function

    <Fact>
    Public Sub OwnerPickerHandsBackChosenCodeOrEmptyOnCancel()
        ' The database is shared across the class, so the owner gets a name no other test uses.
        Consultar("INSERT INTO clientes (id_assinante, NomeCompleto) VALUES (2, 'Zeca Dono')")
        Dim Codigo = Consultar("SELECT Codigo_Proprietario FROM clientes WHERE NomeCompleto = 'Zeca Dono'").ToString
        Dim Escolhido As String = Nothing, Cancelado As String = Nothing
        Executar(Sub()
                     Escolhido = Localizar("btnEscolher")
                     Cancelado = Localizar("btnSair")
                 End Sub)
        Assert.Equal(Codigo, Escolhido)
        ' Leaving with btnSair gives an empty code, not the row that was current.
        Assert.Equal("", Cancelado)
    End Sub

    <Fact>
    Public Sub VaccineReportListsVaccineDue()
        Consultar("INSERT INTO clientes (id_assinante, NomeCompleto) VALUES (2, 'Rita Dona')")
        Consultar("INSERT INTO animais (id_assinante, Codigo_Proprietario, NomeAnimal, ProximaVacina1, DataDaProximaVacina1) " &
                  "SELECT 2, Codigo_Proprietario, 'Totó', 'V10', DATE_FORMAT(CURDATE() + INTERVAL 5 DAY, '%Y%m%d') FROM clientes WHERE NomeCompleto = 'Rita Dona'")
        Dim Planilha = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Arquivos", "Impressos", "planilha.xls")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Planilha)) ' as the build makes it beside the program
        IO.File.Delete(Planilha)
        Executar(Sub()
                     Dim Principal = Clicar("btnRelatorios")
                     Dim Relatorios = Application.OpenForms.OfType(Of FormRelatorios).Single()
                     Relatorios.btnVacinasAVencer.PerformClick()
                     Relatorios.Close()
                     Principal.Close()
                 End Sub)
        Dim Texto = IO.File.ReadAllText(Planilha)
        ' The sheet holds each value in single quotes and the date as dd/MM/yyyy.
        Assert.Contains("'Rita Dona'", Texto)
        Assert.Contains("'V10'", Texto)
        Assert.Contains("'" & Today.AddDays(5).ToString("dd/MM/yyyy") & "'", Texto)
    End Sub

    <Fact>
    Public Sub ListingShowsRowWithoutOwnerUntilSearched()
        ' The slot has owner code 0; it must show while the search box is empty and drop out once
        ' a search text is typed.
        Consultar("INSERT INTO clin_horarios (id_assinante, Data, Horario, Procedimento, Codigo_Proprietario) VALUES (2, '20250101', '09:00', 'Avulsa', 0)")
        Dim Antes As New List(Of String), Depois As New List(Of String)
        Executar(Sub()
                     Dim Principal = Clicar("btnAgCons")
                     Dim Lista = Application.OpenForms.OfType(Of FormListagem).Last()
                     ' The same loop reads the grid twice: first as opened, then after the search
                     ' text set at the end of the first pass.
                     For Each Grade In {Antes, Depois}
                         For Each r As DataGridViewRow In Lista.DataGridView1.Rows
                             Grade.AddRange(r.Cells.Cast(Of DataGridViewCell).Select(Function(c) If(c.Value, "").ToString))
                         Next
                         Lista.TextBoxPesquisa.Text = "Zeca"
                     Next
                     Lista.Close()
                     Principal.Close()
                 End Sub)
        Assert.Contains("Avulsa", Antes)
        Assert.DoesNotContain("Avulsa", Depois)
    End Sub

    <Fact>
    Public Sub CalculosStartsTheCalculatorAndRefusesLevel4()
        ' .ci/test's stand-in xcalc notes its start in abertos.txt, in the tests' home.
        Dim Notas = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "abertos.txt")
        IO.File.Delete(Notas)
        ' Subscriber 1 at level 4 must be refused the calculator; Finally restores subscriber 2
        ' and an empty level even when the click throws, since these globals are shared by the
        ' class's other tests.
        Id_do_Assinante = 1
        strUsuarioNivelAcesso = "4"
        Try
            Executar(Sub() Clicar("btnCalcFinanc").Close())
        Finally
            Id_do_Assinante = 2
            strUsuarioNivelAcesso = ""
        End Try
        Assert.Contains("Entre em contato com o administrador.", Mensagens)
        ' With those restored, the click is let through and starts the calculator, whose note may
        ' land a little later, so it is polled up to 50 times at 100 ms.
        Executar(Sub() Clicar("btnCalcFinanc").Close())
        For i = 1 To 50
            If IO.File.Exists(Notas) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains("Acesso liberado.", Mensagens)
        Assert.Equal({"xcalc"}, IO.File.ReadAllLines(Notas))
    End Sub

    <Fact>
    Public Sub Level1UserIsRefusedContabilidade()
        Id_do_Assinante = 1
        ' Level 1 under subscriber 1 pressing accounts payable must open no listing and must show
        ' the refusal message; Finally again restores the shared globals.
        strUsuarioNivelAcesso = "1"
        Try
            Executar(Sub()
                         Dim Principal = Clicar("btnContasPagar")
                         Assert.Empty(Application.OpenForms.OfType(Of FormListagem))
                         Principal.Close()
                     End Sub)
        Finally
            Id_do_Assinante = 2
            strUsuarioNivelAcesso = ""
        End Try
        Assert.Contains("Entre em contato com o administrador.", Mensagens)
    End Sub
End Class

''' <summary>A fresh test database for the class, used as the demonstration clinic (subscriber 2).</summary>
Public Class BancoPreparado
    Public Sub New()
        ' xUnit builds this once per test class that takes it as IClassFixture, so all of
        ' TelaPrincipalTests work on one database as subscriber 2.
        NovoBanco()
        Id_do_Assinante = 2
    End Sub
End Class
