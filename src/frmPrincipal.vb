Imports System.Drawing.Printing
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports SolvaNix.ConexaoMySQL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents RelatóriosToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents VendedoresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CastraçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FluxoDeCaixaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CálculosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents SistemaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabPageHotel As TabPage
    Friend WithEvents btnHotelSair As Button
    Friend WithEvents btnHotelManual As Button
    Friend WithEvents btnHotelClientes As Button

    ''' <summary>
    ''' Holds the loaded configuration values. It is Nothing until something assigns it, so any read
    ''' must allow for a missing array as well as for a shorter one than expected. Being Private, it
    ''' is reachable only from code of this class, including its other partial declarations.
    ''' </summary>
    Private DadosConfig As String()

    Private Const Manual As String = "http://vetmanual.example/tutorial/index.html"

    ''' <summary>
    ''' Runs once when the form loads and fills DadosConfig from
    ''' ClasseRotinasDiversas.DadosDaPersanilizacao, so every handler below runs after the
    ''' configuration array has been assigned.
    ''' </summary>
    Private Sub frmPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Rotinas As New ClasseRotinasDiversas
        DadosConfig = Rotinas.DadosDaPersanilizacao()
    End Sub

    ''' <summary>Shows the screen that Criar makes when the user may enter the tab Guarda ("" = no guard).</summary>
    Private Sub Abrir(ByVal Guarda As String, ByVal Criar As Func(Of Form))
        ' Every button and menu handler that opens a screen goes through here, either directly or
        ' through Listar, so each tab's access rule is applied in this one place.
        Dim Rotinas As New ClasseRotinasDiversas
        ' OrElse short-circuits, so an empty Guarda skips PodeEntrar altogether. Criar is only
        ' invoked after the check passes, so a denied user never causes the form to be
        ' constructed. Show is non-modal, so the main form stays usable while the screen is open.
        If Guarda = "" OrElse Rotinas.PodeEntrar(Guarda, True) Then Criar().Show()
    End Sub

    ''' <summary>The listing of SQL (see FormListagem), with its record dialog or read-only.</summary>
    Private Sub Listar(ByVal Guarda As String, ByVal Titulo As String, ByVal SQL As String, ByVal Campo As String,
                       Optional ByVal Cadastro As Func(Of String, String, Form) = Nothing)
        ' Wrapping the constructor in a lambda delays building FormListagem until Abrir has
        ' checked the guard. A Cadastro of Nothing is passed straight through, which gives the
        ' read-only listing. Campo is written in the same alias-qualified form as the query's
        ' columns, for example "c.NomeCompleto" where clientes is aliased c, so renaming an alias
        ' in the SQL means changing Campo to match.
        Abrir(Guarda, Function() New FormListagem(Titulo, SQL, Campo, Cadastro))
    End Sub

    ''' <summary>
    ''' The manual button on every tab, plus the menu item, share this handler. Each one opens the
    ''' same Manual address through ExecutarArquivo.
    ''' </summary>
    Private Sub Manual_Click(sender As Object, e As EventArgs) Handles BtnManual.Click, BtnManual1.Click, btnManual2.Click, btnManual3.Click,
            btnManual4.Click, btnManual5.Click, Button6.Click, btnHotelManual.Click, ManualToolStripMenuItem.Click
        Dim Rotinas As New ClasseRotinasDiversas
        Rotinas.ExecutarArquivo(Manual)
    End Sub

    ''' <summary>
    ''' The exit button on each tab and the Sair menu item all close this form.
    ''' </summary>
    Private Sub Sair_Click(sender As Object, e As EventArgs) Handles ButtonSair.Click, Button1.Click, Button2.Click, Button3.Click,
            Button4.Click, Button5.Click, btnSair.Click, btnHotelSair.Click, SairToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' FormSobre is used without New, so Visual Basic's default instance is shown and the same
    ''' window is reused until it is closed.
    ''' </summary>
    Private Sub Sobre_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        FormSobre.Show()
    End Sub

    '------------------------------------------------------------ Clientes and Clínica
    Private Sub btnAnimais_Click(sender As Object, e As EventArgs) Handles btnAnimais.Click
        ' Unlike ClinClientes_Click, which opens the same listing, this button passes no guard, so
        ' any user can open it.
        Abrir("", Function() New FormClientesListagem)
    End Sub

    Private Sub ClinClientes_Click(sender As Object, e As EventArgs) Handles BtnClinClientes.Click, ListagemToolStripMenuItem.Click
        Abrir("CLINICA", Function() New FormClientesListagem)
    End Sub

    Private Sub Convenios_Click(sender As Object, e As EventArgs) Handles btnCovenios.Click
        ' The queries here all filter by the @id_assinante parameter, and this form never binds
        ' it, so the code that runs the SQL must supply it. The lambda fits the two-argument form
        ' constructor to Func(Of String, String, Form).
        Listar("CLINICA", "Convênios", "SELECT Codigo_Convenio AS Código, Convenio AS Convênio, Beneficio AS Benefício FROM convenios WHERE id_assinante = @id_assinante ORDER BY Convenio",
               "Convenio", Function(id, acao) New FormConveniosCadastro(id, acao))
    End Sub

    Private Sub EspFarm_Click(sender As Object, e As EventArgs) Handles BtnEspFarm.Click, ToolStripMenuItem5.Click
        Listar("CLINICA", "Especialidades Farmacêuticas", "SELECT Codigo_EspFarm AS Código, Descritivo FROM espfarm WHERE id_assinante = @id_assinante ORDER BY Descritivo",
               "Descritivo", Function(id, acao) New FormEspFarm(id, acao))
    End Sub

    Private Sub AgendaVacinas_Click(sender As Object, e As EventArgs) Handles btnAgendaVacinas.Click, ToolStripMenuItem3.Click
        ' The condition "> ''" keeps animals with at least one non-empty next-vaccine date, and
        ' rows where both are NULL drop out because a comparison with NULL is never true. No
        ' Cadastro is given, so the listing is read-only.
        Listar("CLINICA", "Agenda de Vacinas", "SELECT a.Codigo_Animal AS Código, c.NomeCompleto AS Proprietário, a.NomeAnimal AS Animal, c.Fone, " &
               "a.ProximaVacina1 AS Vacina_1, a.DataDaProximaVacina1 AS Data_Vacina_1, a.ProximaVacina2 AS Vacina_2, a.DataDaProximaVacina2 AS Data_Vacina_2 " &
               "FROM animais AS a INNER JOIN clientes AS c ON a.Codigo_Proprietario = c.Codigo_Proprietario " &
               "WHERE a.id_assinante = @id_assinante AND (a.DataDaProximaVacina1 > '' OR a.DataDaProximaVacina2 > '') ORDER BY a.DataDaProximaVacina1", "c.NomeCompleto")
    End Sub

    Private Sub HoraMarcada_Click(sender As Object, e As EventArgs) Handles btnAgCons.Click, ToolStripMenuItem4.Click, HoraMarcadaToolStripMenuItem.Click
        ' The LEFT JOINs keep appointments that have no animal or no owner, showing NULL in those
        ' columns instead of dropping the row. Rows are ordered by date, then time.
        Listar("CLINICA", "Hora Marcada", "SELECT h.Codigo_Horarios AS Código, h.Data, h.Horario AS Hora, h.Veterinario AS Veterinário, c.NomeCompleto AS Proprietário, " &
               "a.NomeAnimal AS Animal, h.Procedimento, h.Valor, h.Pago, h.Domic FROM clin_horarios AS h LEFT JOIN animais AS a ON h.Codigo_Animal = a.Codigo_Animal " &
               "LEFT JOIN clientes AS c ON h.Codigo_Proprietario = c.Codigo_Proprietario WHERE h.id_assinante = @id_assinante ORDER BY h.Data, h.Horario", "c.NomeCompleto")
    End Sub

    Private Sub Vacinas_Click(sender As Object, e As EventArgs) Handles btnVacinas.Click, VacinasToolStripMenuItem.Click
        Listar("CLINICA", "Vacinas", "SELECT Codigo_Vacina AS Código, Vacina FROM vacinas WHERE id_assinante = @id_assinante ORDER BY Vacina",
               "Vacina", Function(id, acao) New FormvacinasCadastro(id, acao))
    End Sub

    Private Sub ExameLab_Click(sender As Object, e As EventArgs) Handles btnExameLab.Click, ExLabToolStripMenuItem.Click
        ' Sorting by Especie first, then Nome, groups each species' exams together.
        Listar("CLINICA", "Exames de Laboratório", "SELECT Codigo_exame AS Código, Especie AS Espécie, Tipo, Nome, Minimo AS Mínimo, Maximo AS Máximo " &
               "FROM ex_laboratorio WHERE id_assinante = @id_assinante ORDER BY Especie, Nome", "Nome", Function(id, acao) New FormEx_LabCadastro(id, acao))
    End Sub

    Private Sub TabHonor_Click(sender As Object, e As EventArgs) Handles btnTabHonor.Click, TabelaHonToolStripMenuItem.Click
        ' Unlike Honorarios_Click, this clinic entry leaves AbrirCadastro at whatever value the
        ' form itself sets.
        Abrir("CLINICA", Function() New FormHonorariosListagem)
    End Sub

    Private Sub Consultas_Click(sender As Object, e As EventArgs) Handles btnAgendaGeral.Click, ToolStripMenuItem2.Click, AgConsVacRetToolStripMenuItem.Click
        ' Without New, the Visual Basic default instance is returned, so repeated clicks bring up
        ' the same window instead of opening another. The same applies to the other handlers that
        ' return a bare form name.
        Abrir("CLINICA", Function() FormListaCompGeral)
    End Sub

    Private Sub Dieta_Click(sender As Object, e As EventArgs) Handles btnDieta.Click, DietaToolStripMenuItem.Click
        Abrir("CLINICA", Function() FormDietaEmag)
    End Sub

    Private Sub Estudos_Click(sender As Object, e As EventArgs) Handles btnEstudos.Click, EstudosToolStripMenuItem.Click
        Abrir("CLINICA", Function() New FormEstudosListagem)
    End Sub

    ''' <summary>No animal is chosen here, so the prescriptions open for animal "0".</summary>
    Private Sub Receituario_Click(sender As Object, e As EventArgs) Handles btnReceituario.Click, ReceituárioToolStripMenuItem.Click
        Abrir("CLINICA", Function() New FormReceitaListagem("0"))
    End Sub

    Private Sub Doses_Click(sender As Object, e As EventArgs) Handles btnDoses.Click, DosesToolStripMenuItem.Click
        Abrir("CLINICA", Function() FormCalcDose)
    End Sub

    Private Sub Medicamentos_Click(sender As Object, e As EventArgs) Handles btnMedicamentos.Click, MedicamentosToolStripMenuItem.Click
        Abrir("CLINICA", Function() FormmedicamentosListagem)
    End Sub

    Private Sub Relatorios_Click(sender As Object, e As EventArgs) Handles btnRelatorios.Click, RelatóriosToolStripMenuItem.Click
        Abrir("CLINICA", Function() FormRelatorios)
    End Sub

    '------------------------------------------------------------ Banho e Tosa
    Private Sub Tosadores_Click(sender As Object, e As EventArgs) Handles btnTosadores.Click, TosadoresToolStripMenuItem.Click
        ' The grooming tab uses the BANHOTOSA guard for all of its screens.
        Listar("BANHOTOSA", "Tosadores", "SELECT Codigo_Tosador AS Código, Tosador FROM tosadores WHERE id_assinante = @id_assinante ORDER BY Tosador",
               "Tosador", Function(id, acao) New FormtosadoresCadastro(id, acao))
    End Sub

    Private Sub Procedimentos_Click(sender As Object, e As EventArgs) Handles btnBTProcedimentos.Click, ProcedimentosToolStripMenuItem.Click
        Listar("BANHOTOSA", "Procedimentos", "SELECT Codigo_Procedimento AS Código, Procedimento FROM btprocedimentos WHERE id_assinante = @id_assinante ORDER BY Procedimento",
               "Procedimento", Function(id, acao) New FormProcedBtCadastro(id, acao))
    End Sub

    ''' <summary>
    ''' The SQL deliberately ends in " ORDER BY ", so each caller must append its sort columns.
    ''' FormBtAgenda.Filtro is inserted between the subscriber filter and the ordering, and because
    ''' it is concatenated into a Const it must itself be a compile-time constant.
    ''' </summary>
    Private Const SQLAgendaBT As String = "SELECT h.Codigo_Horarios AS Código, t.Tosador, h.Data, h.Hora, c.NomeCompleto AS Proprietário, a.NomeAnimal AS Animal, " &
        "h.Procedimento, h.Credito AS Crédito, h.Pago, h.Transporte, h.Status FROM bthorarios AS h LEFT JOIN tosadores AS t ON h.Codigo_Tosador = t.Codigo_Tosador " &
        "LEFT JOIN animais AS a ON h.Codigo_Animal = a.Codigo_Animal LEFT JOIN clientes AS c ON h.Codigo_Proprietario = c.Codigo_Proprietario " &
        "WHERE h.id_assinante = @id_assinante" & FormBtAgenda.Filtro & " ORDER BY "

    ''' <summary>The appointments of the period and groomer chosen with FormBtSelecionar, by groomer.</summary>
    Private Sub Comissao_Click(sender As Object, e As EventArgs) Handles btnBTComissao.Click, ComissãoToolStripMenuItem.Click
        ' Everything inside this lambda runs only after the BANHOTOSA check passes. The selector
        ' is modal, so the listing is built only once it closes. The order columns complete the
        ' constant, ending in "ORDER BY t.Tosador, h.Data, h.Hora": rows are grouped by groomer,
        ' and each groomer's rows run in date and time order. Filtrar then gets the listing
        ' together with the selector's strValorRetorno.
        Abrir("BANHOTOSA", Function()
                               Dim Selecionar As New FormBtSelecionar("", Today.ToShortDateString)
                               Selecionar.ShowDialog()
                               Dim Comissao As New FormListagem("Comissão", SQLAgendaBT & "t.Tosador, h.Data, h.Hora", "t.Tosador", Nothing)
                               FormBtAgenda.Filtrar(Comissao, Selecionar.strValorRetorno)
                               Return Comissao
                           End Function)
    End Sub

    Private Sub Precos_Click(sender As Object, e As EventArgs) Handles btnBTPrecos.Click, PreçosToolStripMenuItem.Click
        ' This is read-only. Because of the LEFT JOINs, a price whose breed or procedure is
        ' missing still appears, with empty Espécie, Raça or Procedimento.
        Listar("BANHOTOSA", "Preços", "SELECT p.Codigo_Precos AS Código, r.Especie AS Espécie, r.Raca AS Raça, b.Procedimento, p.Valor FROM btprecos AS p " &
               "LEFT JOIN racas AS r ON p.Codigo_Raca = r.Codigo_Raca LEFT JOIN btprocedimentos AS b ON p.Codigo_Procedimento = b.Codigo_Procedimento " &
               "WHERE p.id_assinante = @id_assinante ORDER BY r.Raca, b.Procedimento", "r.Raca")
    End Sub

    Private Sub AgendaBT_Click(sender As Object, e As EventArgs) Handles Agenda.Click, AgendaToolStripMenuItem1.Click
        ' A new agenda window is created on each click, so several can be open at once.
        Abrir("BANHOTOSA", Function() New FormBtAgenda)
    End Sub

    '------------------------------------------------------------ Pet Shop
    Private Sub RelatVendas_Click(sender As Object, e As EventArgs) Handles btnRelatVendas.Click, RelatóriosToolStripMenuItem1.Click
        ' Sales reports use the VENDAS guard, the same one as Vendedores and Vendas.
        Abrir("VENDAS", Function() FormRelatVendas)
    End Sub

    Private Sub Vendedores_Click(sender As Object, e As EventArgs) Handles btnVendedores.Click, VendedoresToolStripMenuItem.Click
        Listar("VENDAS", "Vendedores", "SELECT Codigo_Vendedor AS Código, Vendedor FROM vendedores WHERE id_assinante = @id_assinante ORDER BY Vendedor",
               "Vendedor", Function(id, acao) New FormvendedoresCadastro(id, acao))
    End Sub

    Private Sub Fornecedores_Click(sender As Object, e As EventArgs) Handles btnFornecedores.Click, FornecedoresToolStripMenuItem.Click
        ' Suppliers are guarded by ESTOQUE rather than VENDAS, sharing that access rule with the
        ' stock listing.
        Listar("ESTOQUE", "Fornecedores", "SELECT Codigo_Fornecedor AS Código, Fornecedor, Telefone, Email, Cidade FROM fornecedores WHERE id_assinante = @id_assinante ORDER BY Fornecedor",
               "Fornecedor", Function(id, acao) New FormfornecedoresCadastro(id, acao))
    End Sub

    ''' <summary>With no client (code "0") the sale asks for one through FormClientesLocalizar.</summary>
    Private Sub Vendas_Click(sender As Object, e As EventArgs) Handles btnVendas.Click, VendasToolStripMenuItem.Click
        ' The other three arguments are empty strings, so the sale form starts with nothing filled
        ' in besides the "0" client code.
        Abrir("VENDAS", Function() New FormPetShopVendas("", "0", "", ""))
    End Sub

    Private Sub Estoque_Click(sender As Object, e As EventArgs) Handles btnEstoque.Click, EstoqueToolStripMenuItem.Click
        ' No Cadastro is given, so stock rows can be viewed here but not opened for editing.
        Listar("ESTOQUE", "Estoque", "SELECT Codigo_Item AS Código, Produto, CodigoDeBarra AS Código_de_Barra, Estoque, Preco_Compra AS Preço_Compra, " &
               "Preco_Venda AS Preço_Venda, Fornecedor FROM petshop WHERE id_assinante = @id_assinante ORDER BY Produto", "Produto")
    End Sub

    '------------------------------------------------------------ Hotel and Agendas
    Private Sub Hospedes_Click(sender As Object, e As EventArgs) Handles btnHotelClientes.Click
        ' There is no guard, so any user reaches the guest list. The owner is found through the
        ' animal's Codigo_Proprietario, so a stay with no matching animal shows neither animal nor
        ' owner.
        Listar("", "Hóspedes", "SELECT h.Codigo_Hotel AS Código, c.NomeCompleto AS Proprietário, a.NomeAnimal AS Animal, h.Entrada AS Data_Entrada, h.Saida AS Data_Saída, h.Valor, h.Pago " &
               "FROM hotel AS h LEFT JOIN animais AS a ON h.Codigo_Animal = a.Codigo_Animal LEFT JOIN clientes AS c ON a.Codigo_Proprietario = c.Codigo_Proprietario " &
               "WHERE h.id_assinante = @id_assinante ORDER BY h.Entrada", "c.NomeCompleto")
    End Sub

    Private Sub Castracoes_Click(sender As Object, e As EventArgs) Handles btnCastracoes.Click, ToolStripMenuItem6.Click, CastraçõesToolStripMenuItem.Click
        ' This listing is unguarded and read-only. Rows are ordered by the planned date, not by
        ' the date the castration was done.
        Listar("", "Castrações", "SELECT Codigo_Castracao AS Código, DataPrevista AS Data_Prevista, DataCastracao AS Data_Castração, DataCadastro AS Data_Cadastro, Obs " &
               "FROM castracoes WHERE id_assinante = @id_assinante ORDER BY DataPrevista", "Obs")
    End Sub

    Private Sub Links_Click(sender As Object, e As EventArgs) Handles btnLinks.Click, LinksToolStripMenuItem.Click
        ' The Links and Telefones listings have no guard, yet both open their record dialog.
        Listar("", "Links", "SELECT Codigo_Link AS Código, Titulo AS Título, Link FROM linksinternet WHERE id_assinante = @id_assinante ORDER BY Titulo",
               "Titulo", Function(id, acao) New FormLinksCadastro(id, acao))
    End Sub

    Private Sub Telefones_Click(sender As Object, e As EventArgs) Handles btnTelefones.Click, TelefonesToolStripMenuItem.Click
        Listar("", "Telefones", "SELECT Codigo_Nome AS Código, Nome, Fone, Email, Endereco AS Endereço, Cidade FROM agendatelefonica WHERE id_assinante = @id_assinante ORDER BY Nome",
               "Nome", Function(id, acao) New FormTelefonesCadastro(id, acao))
    End Sub

    Private Sub Compromissos_Click(sender As Object, e As EventArgs) Handles btnCompromissos.Click, CompromissosToolStripMenuItem.Click
        Listar("", "Compromissos", "SELECT Codigo_Compromisso AS Código, Data, Compromissos FROM agendadecompromissos WHERE id_assinante = @id_assinante ORDER BY Data",
               "Compromissos", Function(id, acao) New FormCompromissosCadastro(acao, id))
    End Sub

    '------------------------------------------------------------ Contabilidade
    Private Sub Honorarios_Click(sender As Object, e As EventArgs) Handles btnHonorarios.Click
        ' The object initializer sets AbrirCadastro after the constructor runs and before Abrir
        ' calls Show. This gives the accounting tab the fees listing with AbrirCadastro cleared,
        ' under the CONTABILIDADE guard.
        Abrir("CONTABILIDADE", Function() New FormHonorariosListagem With {.AbrirCadastro = Nothing})
    End Sub

    Private Sub FluxoCaixa_Click(sender As Object, e As EventArgs) Handles btnFluxoCaixa.Click, FluxoDeCaixaToolStripMenuItem.Click
        ' This query selects no code column, and no Cadastro is given, so the listing is
        ' read-only.
        Listar("CONTABILIDADE", "Fluxo de Caixa", "SELECT Data, Referente, Entrada, Saida AS Saída FROM livrocaixa WHERE id_assinante = @id_assinante ORDER BY Data", "Referente")
    End Sub

    Private Sub ContasPagar_Click(sender As Object, e As EventArgs) Handles btnContasPagar.Click, ContasAPagarToolStripMenuItem.Click
        Listar("CONTABILIDADE", "Contas a Pagar", "SELECT Codigo_ContasPagar AS Código, DtParaPgto AS Data_Pgto, RelCompra AS Compra, ValorCompra AS Valor_Compra, PagoCompra AS Pago_Compra, " &
               "RelDespesas AS Despesas, ValorDespesas AS Valor_Despesas, PagoDespesas AS Pago_Despesas FROM contaspagar WHERE id_assinante = @id_assinante ORDER BY DtParaPgto",
               "RelCompra", Function(id, acao) New FormContasAPagarCadastro(id, acao))
    End Sub

    Private Sub Calculos_Click(sender As Object, e As EventArgs) Handles btnCalcFinanc.Click, CálculosToolStripMenuItem.Click
        ' The guard is checked here directly, because Abrir only shows forms and this handler
        ' starts an external program instead.
        Dim Rotinas As New ClasseRotinasDiversas
        If Not Rotinas.PodeEntrar("CONTABILIDADE", True) Then Exit Sub
        Try
            ' The system's calculator: calc.exe on Windows, xcalc (Debian's x11-apps) under Mono on Linux.
            System.Diagnostics.Process.Start(If(Environment.OSVersion.Platform = PlatformID.Unix, "xcalc", "calc.exe"))
        Catch
            ' Process.Start throws when the program cannot be found. Inside the Catch,
            ' Err.Description holds that exception's message, which is appended to the notice.
            MsgBox("Calculadora não encontrada" & vbCrLf & Err.Description)
        End Try
    End Sub

    Private Sub LivroCaixa_Click(sender As Object, e As EventArgs) Handles btnContabilidade.Click, LivroCaixaToolStripMenuItem.Click
        ' This reads the same livrocaixa table as Fluxo de Caixa but shows more columns, and it is
        ' also read-only.
        Listar("CONTABILIDADE", "Livro Caixa", "SELECT Codigo_Referente AS Código, Data, Cliente, Cidade, Referente, Veterinario AS Veterinário, Entrada, Saida AS Saída, " &
               "FormaDePgto AS Forma_de_Pgto FROM livrocaixa WHERE id_assinante = @id_assinante ORDER BY Data", "Cliente")
    End Sub

    '------------------------------------------------------------ Manutenção
    Private Sub Sistema_Click(sender As Object, e As EventArgs) Handles btnSistema.Click, SistemaToolStripMenuItem.Click
        ' FormSistema opens as its default instance, under the CONFIGURACOES guard shared with the
        ' user listing.
        Abrir("CONFIGURACOES", Function() FormSistema)
    End Sub

    Private Sub Usuarios_Click(sender As Object, e As EventArgs) Handles btnUsuario.Click, ToolStripMenuItem8.Click
        ' User records can be edited only through this CONFIGURACOES-guarded listing.
        Listar("CONFIGURACOES", "Usuários", "SELECT Cod_Usuario AS Código, Usuario AS Usuário, NivelAcesso AS Nível, Profissao AS Profissão FROM usuarios WHERE id_assinante = @id_assinante ORDER BY Usuario",
               "Usuario", Function(id, acao) New FormusuariosCadastro(id, acao))
    End Sub

End Class
