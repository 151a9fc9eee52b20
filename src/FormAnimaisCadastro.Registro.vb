Imports MySql.Data.MySqlClient

Partial Public Class FormAnimaisCadastro
    Inherits System.Windows.Forms.Form

#Region "Registro do animal e do proprietário"

    ''' <summary>
    ''' Each call replaces the label's text, so only the latest status is shown.
    ''' </summary>
    Private Sub Mensagem(ByVal strTexto As String)
        lblMensagem.Text = strTexto
    End Sub

    ''' <summary>
    ''' Columns of animais, each followed by the control that shows it (the fields of CamposAnimal).
    ''' </summary>
    Private Function CamposDoAnimal() As Object()
        ' The list is read in pairs: even indexes hold column names and odd indexes hold the
        ' control for the column just before it. Preencher, GravarCampos and Desbloquear all step
        ' through it by two, so the pair order must be kept. Every name is written as-is into the
        ' UPDATE text and used as a parameter name, so each name must be a real column of animais
        ' and must appear only once. Names starting with Data are treated as dates. NascDia,
        ' NascMes and NascAno do not start with Data, so they are stored as typed.
        Return {"NomeAnimal", NomeAnimalTextBox, "Sexo", SexoTextBox, "NascDia", NascDiaTextBox, "NascMes", NascMesTextBox,
                "NascAno", NascAnoTextBox, "Especie", EspecieComboBox, "Raca", RacaComboBox, "Peso", PesoTextBox,
                "Pelagem", PelagemComboBox, "Identificacao", IdentificacaoTextBox, "RelatorioClinico", RelatorioClinicoTextBox,
                "DataRetorno", DataRetornoTextBox, "RetornoPara", RetornoParaTextBox,
                "UltimaVacina1", UltimaVacina1ComboBox, "ProximaVacina1", ProximaVacina1ComboBox,
                "DataDaUltimaVacina1", DataDaUltimaVacina1TextBox, "DataDaProximaVacina1", DataDaProximaVacina1TextBox,
                "UltimaVacina2", UltimaVacina2ComboBox, "ProximaVacina2", ProximaVacina2ComboBox,
                "DataDaUltimaVacina2", DataDaUltimaVacina2TextBox, "DataDaProximaVacina2", DataDaProximaVacina2TextBox,
                "VacinaAplicadaDomicilio", VacinaAplicadaDomicilioCheckBox, "Obito", ObitoCheckBox, "FotoAnimal", FotoAnimalComboBox}
    End Function

    ''' <summary>
    ''' Columns of clientes and their controls (the fields of CamposCliente). SaldoDevedor comes before
    ''' Devedor, so unticking the box never asks about the previous owner's balance.
    ''' </summary>
    Private Function CamposDoCliente() As Object()
        ' The pairs follow the same rules as CamposDoAnimal. Preencher sets the controls in this
        ' order, so any change handler on one control sees the controls listed before it already
        ' filled. DataAlteracao and DataDivida are the date columns here.
        Return {"NomeCompleto", NomeCompletoTextBox, "Categoria", CategoriaTextBox, "DataAlteracao", DataAlteracaoTextBox,
                "CPF", CPFTextBox, "Cidade", CidadeTextBox, "Estado", EstadoTextBox, "Endereco", EnderecoTextBox,
                "EndComercial", EndComercialTextBox, "Bairro", BairroTextBox, "CEP", cepTextBox, "Fone", FoneTextBox,
                "Email", EmailTextBox, "Veterinario", VeterinarioComboBox, "Credito", CreditoTextBox, "FormaPag", FormaPagComboBox,
                "RelatFinanceiro", RelatFinanceiroTextBox, "DataDivida", DataDividaTextBox, "SaldoDevedor", SaldoDevedorTextBox,
                "Devedor", DevedorCheckBox, "ClienteBanhoTosa", ClienteBanhoTosaCheckBox, "Lembrete", LembreteTextBox,
                "Convenio", ConvenioComboBox}
    End Function

    ''' <summary>
    ''' Shows a row in the controls of Campos: S/N as check boxes, dates (Data...) as dd/MM/yyyy.
    ''' With no row every control is cleared.
    ''' </summary>
    Private Sub Preencher(ByVal Campos() As Object, ByVal Registro As DataRow)
        ' The controls are reached through Object, so Checked and Text are resolved by late
        ' binding at run time. The CheckBox test runs first, so a check box is never given text.
        Dim Rotinas As New ClasseRotinasDiversas
        For i As Integer = 0 To Campos.Length - 1 Step 2
            Dim Valor As String = ""
            ' The column must exist in the row or the DataRow indexer throws. A DBNull value gives
            ' an empty string through ToString.
            If Registro IsNot Nothing Then Valor = Registro(Campos(i)).ToString
            If TypeOf Campos(i + 1) Is CheckBox Then
                ' Only "S" ticks the box. For example, "N", an empty string or a missing row all
                ' leave it unticked, which matches the "S"/"N" that GravarCampos writes back.
                Campos(i + 1).Checked = (Valor = "S")
            ElseIf Campos(i).StartsWith("Data") Then
                ' The stored form is turned back into the form shown on screen. DataBanco does the
                ' reverse when the record is saved.
                Campos(i + 1).Text = Rotinas.DesinverteData(Valor)
            Else
                Campos(i + 1).Text = Valor
            End If
        Next
    End Sub

    ''' <summary>
    ''' A date typed as dd/MM/yyyy goes to the database as yyyyMMdd; any other text as it is.
    ''' </summary>
    Private Function DataBanco(ByVal Texto As String) As String
        Dim Rotinas As New ClasseRotinasDiversas
        ' IsDate follows the current culture. Text it rejects, such as an empty field, is returned
        ' unchanged, so blank dates are saved as empty strings.
        Return If(IsDate(Texto), Rotinas.DataInvertida(Texto, False), Texto)
    End Function

    ''' <summary>
    ''' Runs a SELECT whose parameters are @id_assinante and @Codigo and returns its rows.
    ''' </summary>
    Private Function Consulta(ByVal Sql As String, ByVal Codigo As String) As DataTable
        ' A new connection is opened and closed for each query. The command is created before its
        ' parameters are added and the adapter is created after them, the same order every
        ' database method here keeps. @id_assinante is added even when the SQL does not use it.
        Dim BD As New ClasseBancoDados
        Dim Tabela As New DataTable
        BD.Abrir()
        BD.ComandoSQL = Sql
        BD.CriaComandoSQL()
        BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
        BD.AdicionaParametros("@Codigo", Codigo)
        BD.CriaDataAdapter()
        BD.DataAdapterComando()
        BD.DataAdapter.Fill(Tabela)
        BD.Fechar()
        Return Tabela
    End Function

    Private Sub PreencherDados()
        ' When strCodigoAnimal is "0", as Adicionar sets it, no row comes back. The animal
        ' controls are then cleared and strCodigoCliente is left as it was.
        Dim Animal As DataTable = Consulta("SELECT * FROM animais WHERE id_assinante = @id_assinante AND Codigo_Animal = @Codigo", strCodigoAnimal)
        Dim Registro As DataRow = Nothing
        ' Every statement after Then on this single-line If belongs to it, so the owner code
        ' changes only when an animal row was found. This is how Adicionar(True) keeps the current
        ' owner for a new animal.
        If Animal.Rows.Count > 0 Then Registro = Animal.Rows(0) : strCodigoCliente = Registro("Codigo_Proprietario").ToString
        Preencher(CamposDoAnimal(), Registro)
        ' The photo is loaded only after Preencher, because CarregaFoto reads the file name that
        ' Preencher has just put in FotoAnimalComboBox.
        CarregaFoto()
        ' The owner is loaded after the animal, since the animal row supplies strCodigoCliente.
        PreencherDadosDoProprietario()
        DataGridViewHotel.DataSource = Nothing
        DataGridViewTosa.DataSource = Nothing
        CarregaTabelaVacAplic()
        CarregaTabelaHotel()
        CarregaTabelaTosa()
        CarregaAnexos()
    End Sub

    Private Sub PreencherDadosDoProprietario()
        ' When the code is "0" or matches no row, Nothing is passed on and every owner control is
        ' cleared.
        Dim Cliente As DataTable = Consulta("SELECT * FROM clientes WHERE id_assinante = @id_assinante AND Codigo_Proprietario = @Codigo", strCodigoCliente)
        Preencher(CamposDoCliente(), If(Cliente.Rows.Count > 0, Cliente.Rows(0), Nothing))
        CarregaTabelaRelatFinanc()
        ' The labels are refreshed after Preencher, so they take the name and Devedor state just
        ' loaded.
        PreencheLabelProp()
    End Sub

    ''' <summary>
    ''' Inserts a row holding only the subscriber into Pasta and returns its code.
    ''' </summary>
    Private Function NovoRegistro(ByVal BD As ClasseBancoDados, ByVal Pasta As String) As String
        ' Pasta is joined into the SQL text, and the callers shown pass only the fixed names
        ' clientes and animais. The insert runs on the caller's open connection, and the new id is
        ' read from that same object right after it.
        BD.ComandoSQL = "INSERT INTO " & Pasta & " (id_assinante) VALUES (@id_assinante)"
        BD.CriaComandoSQL()
        BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
        ' When the insert fails, "0" is returned, and the caller's later UPDATE then targets code
        ' 0.
        If BD.ExecutaSQL() Then Return BD.UltimoId()
        Return "0"
    End Function

    ''' <summary>
    ''' UPDATE of the row Chave = Codigo of Pasta with the values of Campos (a text or a control).
    ''' </summary>
    Private Function GravarCampos(ByVal BD As ClasseBancoDados, ByVal Pasta As String, ByVal Campos() As Object,
                                  ByVal Chave As String, ByVal Codigo As String) As Boolean
        ' This builds one "column = @column" item per pair. For example, {"Peso", box, "Sexo",
        ' box2} gives "Peso = @Peso, Sexo = @Sexo".
        Dim Colunas As String = ""
        For i As Integer = 0 To Campos.Length - 1 Step 2
            Colunas &= IIf(i = 0, "", ", ") & Campos(i) & " = @" & Campos(i)
        Next
        ' Chave and Pasta are joined into the text as given. The WHERE clause limits the update to
        ' one key within the current subscriber.
        BD.ComandoSQL = "UPDATE " & Pasta & " SET " & Colunas & " WHERE id_assinante = @id_assinante AND " & Chave & " = @Codigo"
        BD.CriaComandoSQL()
        BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
        BD.AdicionaParametros("@Codigo", Codigo)
        ' Each parameter is named after its column, in the same order as the SET list.
        For i As Integer = 0 To Campos.Length - 1 Step 2
            Dim Valor As String
            If TypeOf Campos(i + 1) Is CheckBox Then
                ' Check boxes are saved as "S" or "N", the same values Preencher reads back.
                Valor = IIf(Campos(i + 1).Checked, "S", "N")
            ElseIf TypeOf Campos(i + 1) Is Control Then
                ' Date columns go through DataBanco, so the dd/MM/yyyy text shown by Preencher
                ' returns to its stored form.
                Valor = IIf(Campos(i).StartsWith("Data"), DataBanco(Campos(i + 1).Text), Campos(i + 1).Text)
            Else
                ' A plain value, such as the owner code that SalvarAlteracoes appends, is used as
                ' given.
                Valor = Campos(i + 1)
            End If
            BD.AdicionaParametros("@" & Campos(i), Valor)
        Next
        Return BD.ExecutaSQL()
    End Function

    ''' <summary>
    ''' Saves the owner and the animal: a new owner and a new animal are inserted first (then the
    ''' record is edited), and the vaccines dated today go to the applied vaccines.
    ''' </summary>
    Private Function SalvarAlteracoes() As Boolean
        ' Saving happens only in ADICIONAR or EDITAR mode, which Adicionar and EditarRegistro set.
        ' In any other mode nothing is written and the method returns False.
        If acao <> "ADICIONAR" And acao <> "EDITAR" Then Return False
        Dim Rotinas As New ClasseRotinasDiversas
        Dim BD As New ClasseBancoDados
        Dim Novo As Boolean = (acao = "ADICIONAR")
        BD.Abrir()
        ' Val of "0" or "" is 0. In that case an empty owner row is inserted first, and its id
        ' becomes the owner code that both updates below use.
        If Val(strCodigoCliente) = 0 Then strCodigoCliente = NovoRegistro(BD, "clientes")
        ' GravarCampos only updates, so a new animal needs its row inserted first. Both inserts
        ' share the connection opened above.
        If Novo Then strCodigoAnimal = NovoRegistro(BD, "animais")
        ' Three more pairs with plain values are appended: the owner's name, the owner code just
        ' settled, and the breed code for the chosen species and breed. None of these columns is
        ' already in CamposDoAnimal, so no parameter name repeats.
        Dim Animal() As Object = CamposDoAnimal().Concat({"NomeCompleto", NomeCompletoTextBox.Text, "Codigo_Proprietario", strCodigoCliente,
                                  "Codigo_Raca", Rotinas.RetornaId_Raca(EspecieComboBox.Text, RacaComboBox.Text)}).ToArray
        ' With And (not AndAlso), both updates always run. Salvo is True only when both report
        ' success.
        Dim Salvo As Boolean = GravarCampos(BD, "clientes", CamposDoCliente(), "Codigo_Proprietario", strCodigoCliente) And
                               GravarCampos(BD, "animais", Animal, "Codigo_Animal", strCodigoAnimal)
        BD.Fechar()
        ' Once the animal has a code, the mode becomes EDITAR, so the next save updates this row
        ' instead of inserting another. If NovoRegistro returned "0", the mode stays ADICIONAR.
        If Val(strCodigoAnimal) > 0 Then acao = "EDITAR"
        If Salvo Then
            ' SalvoAlteracoes goes back to "N" in Adicionar and EditarRegistro.
            SalvoAlteracoes = "S"
            Mensagem("Registro salvo com sucesso.")
            If Not JaGravadaAplicVac() Then CadastraVacina()
        End If
        ' A new animal gets its grids. The owner's table is reloaded after every save with its current
        ' row kept, since AbrirOutraFicha reads that row after saving.
        If Novo Then CarregaTabelaVacAplic() : CarregaTabelaHotel() : CarregaTabelaTosa()
        ' The selected animal's code is taken before PreencheTabelaanimais reloads the grid, so
        ' that the same animal can be selected again afterwards. With no current row it is "".
        Dim Atual As String = If(DataGridView1.CurrentRow Is Nothing, "", Convert.ToString(DataGridView1.CurrentRow.Cells("Codigo_Animal").Value))
        PreencheTabelaanimais()
        For Each Linha As DataGridViewRow In DataGridView1.Rows
            ' The row is found by Codigo_Animal rather than by index, because the reload can
            ' change the order and number of rows.
            If Atual <> "" AndAlso Convert.ToString(Linha.Cells("Codigo_Animal").Value) = Atual Then DataGridView1.CurrentCell = Linha.Cells(0)
        Next
        ' The labels are refreshed last, so they show the name and debtor colour that were saved.
        PreencheLabelProp()
        Return Salvo
    End Function

    ''' <summary>
    ''' Asks whether to save before the record is left; False when the user cancels.
    ''' </summary>
    Private Function PerguntaSalvar() As Boolean
        ' Outside the two edit modes there is nothing to save, so leaving may go ahead.
        If acao <> "ADICIONAR" And acao <> "EDITAR" Then Return True
        Select Case MsgBox("Salvar alterações?", MsgBoxStyle.YesNoCancel, "Cadastro de animais")
            ' Yes saves and then lets the caller go on, whatever SalvarAlteracoes returns. No also
            ' goes on, without saving.
            Case MsgBoxResult.Yes : SalvarAlteracoes()
            Case MsgBoxResult.Cancel : Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Starts a new animal, of the same owner or of a new one.
    ''' </summary>
    Private Sub Adicionar(ByVal MesmoDono As Boolean)
        ' If the user cancels, the current record and mode stay untouched.
        If Not PerguntaSalvar() Then Exit Sub
        Dim Rotinas As New ClasseRotinasDiversas
        Rotinas.LimparCampos(Me)
        ' Code "0" makes PreencherDados find no animal row, which clears the animal controls. When
        ' MesmoDono is True the owner code is kept, so the same owner is loaded again.
        strCodigoAnimal = "0"
        If Not MesmoDono Then strCodigoCliente = "0"
        PreencherDados()
        PreencheTabelaanimais()
        ' The mode is set only after the reload. No row exists yet, and SalvarAlteracoes will
        ' insert it.
        acao = "ADICIONAR"
        Desbloquear()
        cmbAnos.Text = "anos"
        SalvoAlteracoes = "N"
        Mensagem("Adição de registro - Tecle em GRAVAR para salvar alterações.")
        TabControlanimais.SelectedIndex = 0
        NomeCompletoTextBox.Focus()
    End Sub

    Private Sub EditarRegistro()
        ' Desbloquear unlocks only the animal's controls. The owner controls are not in its list.
        Desbloquear()
        acao = "EDITAR"
        Mensagem("Edição de registro.")
        SalvoAlteracoes = "N"
    End Sub

    Private Sub Desbloquear()
        Dim Rotinas As New ClasseRotinasDiversas
        Dim Campos() As Object = CamposDoAnimal()
        ' Starting at 1 and stepping by two visits only the odd indexes, which hold the controls,
        ' never the column names.
        For i As Integer = 1 To Campos.Length - 1 Step 2
            Rotinas.DesbloquearCampo(Campos(i))
        Next
    End Sub

    Private Sub CarregaFoto()
        ' The image is cleared first, so a failed load leaves the box empty instead of showing the
        ' previous animal's photo.
        FotoAnimalPictureBox.Image = Nothing
        Try
            ' A missing file or an empty combo, which makes the path just the folder, raises an
            ' error. The empty catch turns that into no picture.
            FotoAnimalPictureBox.Load(My.Application.Info.DirectoryPath & "\Arquivos\BMP\" & FotoAnimalComboBox.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PreencheTextBoxAnimais()
        ' Posicao is 1-based and stays 0 when the animal is not in the grid. For example, the
        ' third of five animals shows "(3:5)".
        Dim Posicao As Integer = 0
        For Each Linha As DataGridViewRow In DataGridView1.Rows
            If Convert.ToString(Linha.Cells("Codigo_Animal").Value) = strCodigoAnimal Then Posicao = Linha.Index + 1
        Next
        ' The count leaves out the grid's new-row placeholder when there is one. NewRowIndex is -1
        ' when there is none.
        AnimaisTextBox.Text = NomeAnimalTextBox.Text & " (" & Posicao & ":" & (DataGridView1.Rows.Count - If(DataGridView1.NewRowIndex >= 0, 1, 0)) & ")"
    End Sub

    Private Sub PreencheLabelProp()
        ' All six owner-name labels get the same text as NomeCompletoTextBox.
        For Each Rotulo As Label In {LabelNomeProp0, LabelNomeProp1, LabelNomeProp2, LabelNomeProp3, LabelNomeProp4, LabelNomeProp5}
            Rotulo.Text = NomeCompletoTextBox.Text
        Next
        ' The colour follows DevedorCheckBox, so that box must already hold the current owner's
        ' value.
        DevedorEmVermelho()
    End Sub

    Private Sub DevedorEmVermelho()
        ' The owner's name and labels turn red when the owner is marked as a debtor, and use the
        ' normal text colour otherwise.
        Dim Cor As Color = IIf(DevedorCheckBox.Checked, Color.Red, SystemColors.ControlText)
        NomeCompletoTextBox.ForeColor = Cor
        For Each Rotulo As Label In {LabelNomeProp0, LabelNomeProp1, LabelNomeProp2, LabelNomeProp3, LabelNomeProp4, LabelNomeProp5}
            Rotulo.ForeColor = Cor
        Next
    End Sub

    ''' <summary>
    ''' Removes the quote, semicolon and brace characters from Texto and writes it back to Controle.
    ''' </summary>
    Private Sub SanitizarString(ByVal Texto As String, ByVal Controle As Object)
        ' Chr(34) is the double quote. For example, a'b;c{d becomes abcd.
        For Each Caractere As String In {"'", Chr(34), ";", "{"}
            Texto = Replace(Texto, Caractere, "")
        Next
        Controle.Text = Texto
    End Sub

    Private Sub FormAnimaisCadastro_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The focus is set in Shown because a control cannot take focus before the form is
        ' visible.
        NomeCompletoTextBox.Focus()
    End Sub

    Private Sub EspecieComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EspecieComboBox.SelectedIndexChanged
        Dim Rotinas As New ClasseRotinasDiversas
        ' The species text is joined into the query, so it is escaped with
        ' MySqlHelper.EscapeString. The breed list is rebuilt each time the species changes.
        Rotinas.CarregaCombo(RacaComboBox, "SELECT Raca, Codigo_Raca FROM racas WHERE Especie = '" & MySqlHelper.EscapeString(EspecieComboBox.Text) & "' ORDER BY Raca")
    End Sub

    Private Sub FotoAnimalComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FotoAnimalComboBox.SelectedIndexChanged
        CarregaFoto()
    End Sub

#End Region

#Region "Botões"

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click, GravarToolStripMenuItem.Click
        ' SalvarAlteracoes shows its own success message. The Boolean it returns is not used here.
        SalvarAlteracoes()
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click, SairToolStripMenuItem.Click
        ' The form closes unless the user chose Cancel in PerguntaSalvar.
        If PerguntaSalvar() Then Me.Close()
    End Sub

    Private Sub btnManual_Click(sender As Object, e As EventArgs) Handles btnManual.Click, ManualToolStripMenuItem1.Click, ManualToolStripMenuItem.Click
        Dim Rotinas As New ClasseRotinasDiversas
        Rotinas.ExecutarArquivo("http://vetmanual.example/tutorial/index.html")
    End Sub

    Private Sub btncep_Click(sender As Object, e As EventArgs) Handles btncep.Click, CEPToolStripMenuItem.Click
        Try
            ' The dialog is modal, so strRetorno is read after it closes and before it is
            ' disposed.
            FormPesqcep.ShowDialog()
            Dim Retorno_FormPesqcep() As String = FormPesqcep.strRetorno
            FormPesqcep.Dispose()
            ' Street and district are filled only when empty, while the CEP is always replaced. If
            ' strRetorno is Nothing or holds fewer than four items, the indexing throws and the
            ' catch stops there, keeping any field already changed.
            If EnderecoTextBox.Text.Length = 0 Then EnderecoTextBox.Text = Retorno_FormPesqcep(0) & " " & Retorno_FormPesqcep(1)
            If BairroTextBox.Text.Length = 0 Then BairroTextBox.Text = Retorno_FormPesqcep(2)
            cepTextBox.Text = Retorno_FormPesqcep(3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAdicionarProprietario_Click(sender As Object, e As EventArgs) Handles btnAdicionarProprietario.Click, AdicionarToolStripMenuItem.Click
        Dim Rotinas As New ClasseRotinasDiversas
        ' Adicionar(False) also clears the owner code, so the next save inserts a new owner as
        ' well.
        If Rotinas.PodeCadastrar("clientes") Then Adicionar(False)
    End Sub

    Private Sub btnProximo_Click(sender As Object, e As EventArgs) Handles btnProximo.Click, btnAnterior.Click
        ' Linha stays -1 when the current animal is not in the grid. Proximo then moves to row 0,
        ' while Anterior gets -2 and stops.
        Dim Linha As Integer = -1
        For Each Registro As DataGridViewRow In DataGridView1.Rows
            If Convert.ToString(Registro.Cells("Codigo_Animal").Value) = strCodigoAnimal Then Linha = Registro.Index
        Next
        Linha += IIf(sender Is btnProximo, 1, -1)
        ' The move stops at either end. On the last real row, Proximo points at the new-row
        ' placeholder and exits.
        If Linha < 0 OrElse Linha >= DataGridView1.Rows.Count OrElse DataGridView1.Rows(Linha).IsNewRow Then Exit Sub
        ' The current cell is moved before AbrirOutraFicha, which reads the grid's current row.
        DataGridView1.CurrentCell = DataGridView1.Item(0, Linha)
        AbrirOutraFicha()
        PreencheTextBoxAnimais()
    End Sub

    Private Sub btnpetshop_Click(sender As Object, e As EventArgs) Handles btnpetshop.Click, VendasToolStripMenuItem.Click
        ' The sales form gets the owner's name, code, city and address, and opens without blocking
        ' this form.
        Dim Vendas As New FormPetShopVendas(NomeCompletoTextBox.Text, strCodigoCliente, CidadeTextBox.Text, EnderecoTextBox.Text)
        Vendas.Show()
    End Sub

    Private Sub btnAuxAnam_Click(sender As Object, e As EventArgs) Handles btnAuxAnam.Click, AuxDeAnamneseToolStripMenuItem.Click
        Dim Auxiliar As New FormAuxAnamnese
        ' The dialog is modal, so strRetorno is ready when it returns.
        Auxiliar.ShowDialog()
        strAnamnese = Auxiliar.strRetorno
        If Len(strAnamnese) > 0 Then
            ' A line break is added only when there is earlier text. For example, an empty report
            ' becomes just the new text, and "a" becomes "a", a line break, then the new text.
            RelatorioClinicoTextBox.Text &= IIf(RelatorioClinicoTextBox.Text.Length > 0, vbCrLf, "") & strAnamnese
        End If
    End Sub

    Private Sub btnReceituario_Click(sender As Object, e As EventArgs) Handles btnReceituario.Click, receitasToolStripMenuItem.Click
        Dim Receita As New FormreceitasCadastro("0", strCodigoAnimal, "ADICIONAR")
        Receita.Show()
    End Sub

    Private Sub ReceitaRapida_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Dim Receita As New FormRecRapida(strCodigoAnimal)
        Receita.Show()
    End Sub

#End Region

#Region "Tabelas: vacinas aplicadas, hotel, tosa e livro caixa"

    ''' <summary>
    ''' Fills Grade with the rows of Sql for Codigo; the first column is a date shown as dd/MM/yyyy.
    ''' </summary>
    Private Sub CarregaGrade(ByVal Grade As DataGridView, ByVal Sql As String, ByVal Codigo As String)
        ' The grid is bound to a new table on each call. Column 0 of every SQL passed here must be
        ' the date.
        Dim Rotinas As New ClasseRotinasDiversas
        Grade.DataSource = Consulta(Sql, Codigo)
        For Each Linha As DataGridViewRow In Grade.Rows
            ' The new-row placeholder is skipped because its cell value is Nothing, and calling
            ' ToString on it would throw.
            If Not Linha.IsNewRow Then Linha.Cells(0).Value = Rotinas.DesinverteData(Linha.Cells(0).Value.ToString)
        Next
    End Sub

    Private Sub CarregaTabelaVacAplic()
        ' Data is the first column, so CarregaGrade reformats it.
        CarregaGrade(DataGridViewRelatVac, "SELECT Data, VacinaAplicada, Codigo_VacinaAplicada FROM vacinasaplicadas WHERE Codigo_Animal = @Codigo ORDER BY Data DESC", strCodigoAnimal)
    End Sub

    Private Sub CarregaTabelaRelatFinanc()
        ' The rows are looked up by the owner code, so the list covers everything recorded for the
        ' owner, not just this animal.
        CarregaGrade(DataGridViewRelatFinanc, "SELECT Data, Referente, Veterinario, Entrada, Saida, Haver, FormaDePgto, Codigo_Referente FROM livrocaixa " &
                     "WHERE id_assinante = @id_assinante AND Codigo_Proprietario = @Codigo ORDER BY Data DESC", strCodigoCliente)
    End Sub

    ''' <summary>
    ''' Runs Sql for the selected row of Grade: its key goes in @Codigo and the cells of Colunas in
    ''' @p0, @p1..., dates (Data, Entrada, Saida) as yyyyMMdd.
    ''' </summary>
    Private Sub GravarLinha(ByVal Grade As DataGridView, ByVal Sql As String, ByVal Colunas() As String, ByVal Chave As String)
        ' With no selected row there is nothing to save. EndEdit commits the cell being typed, so
        ' its value is the one read below.
        If Grade.CurrentRow Is Nothing Then Exit Sub
        Grade.EndEdit()
        Dim BD As New ClasseBancoDados
        BD.Abrir()
        BD.ComandoSQL = Sql
        BD.CriaComandoSQL()
        ' All three fixed parameters are always added. Each SQL uses only the ones it needs, and
        ' the INSERTs take the animal and owner codes from here.
        BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
        BD.AdicionaParametros("@Codigo_Animal", strCodigoAnimal)
        BD.AdicionaParametros("@Codigo_Proprietario", strCodigoCliente)
        ' For a row typed into the new line, the key cell is empty. An INSERT does not use
        ' @Codigo.
        BD.AdicionaParametros("@Codigo", Convert.ToString(Grade.CurrentRow.Cells(Chave).Value))
        For i As Integer = 0 To Colunas.Length - 1
            ' Parameters are named by position: Colunas(0) becomes @p0, and so on. Each SQL must
            ' therefore list @pN in the order of Colunas, which is why the groomer is @p8 in the
            ' grooming SQL.
            Dim Texto As String = Convert.ToString(Grade.CurrentRow.Cells(Colunas(i)).Value)
            ' These three names go through DataBanco. In the cash book, Entrada holds an amount,
            ' which passes unchanged as long as IsDate rejects it.
            If Colunas(i) = "Data" Or Colunas(i) = "Entrada" Or Colunas(i) = "Saida" Then Texto = DataBanco(Texto)
            BD.AdicionaParametros("@p" & i, Texto)
        Next
        BD.ExecutaSQL()
        BD.Fechar()
        ' The grid's pending new line is dropped, so that the reload shows the saved rows (Mono hides them otherwise).
        Grade.CancelEdit()
        BindingContext(Grade.DataSource).CancelCurrentEdit()
    End Sub

    ''' <summary>
    ''' Deletes, after a question, the row of Pasta whose key Chave is the one selected in Grade.
    ''' </summary>
    Private Sub ExcluirLinha(ByVal Grade As DataGridView, ByVal Pasta As String, ByVal Chave As String)
        ' The new-row placeholder has no key to delete by.
        If Grade.CurrentRow Is Nothing OrElse Grade.CurrentRow.IsNewRow Then Exit Sub
        If MsgBox("Excluir o registro selecionado?", MsgBoxStyle.YesNo, Pasta) <> MsgBoxResult.Yes Then Exit Sub
        Dim BD As New ClasseBancoDados
        BD.Abrir()
        ' The table and key names come from the callers' fixed values. The grid is not reloaded
        ' here, and each caller reloads it afterwards.
        BD.ComandoSQL = "DELETE FROM " & Pasta & " WHERE id_assinante = @id_assinante AND " & Chave & " = @Codigo"
        BD.CriaComandoSQL()
        BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
        BD.AdicionaParametros("@Codigo", Convert.ToString(Grade.CurrentRow.Cells(Chave).Value))
        BD.ExecutaSQL()
        BD.Fechar()
    End Sub

    Private Sub ButtonVacAdicionar_Click(sender As Object, e As EventArgs) Handles ButtonVacAdicionar.Click, ButtonVacAplicEditar.Click
        Dim Codigo As String = ""
        ' The code is "" when no row is selected. The same handler serves add and edit, and the
        ' mode is chosen from the sender.
        If DataGridViewRelatVac.CurrentRow IsNot Nothing Then Codigo = Convert.ToString(DataGridViewRelatVac.CurrentRow.Cells("Codigo_VacinaAplicada").Value)
        Dim Vacina As New FormVacAplic(Codigo, strCodigoAnimal, IIf(sender Is ButtonVacAdicionar, "ADICIONAR", "EDITAR"), ProximaVacina1ComboBox.Text)
        ' The dialog is modal, so the reload below shows what it saved.
        Vacina.ShowDialog()
        CarregaTabelaVacAplic()
    End Sub

    Private Sub ButtonVacExcluir_Click(sender As Object, e As EventArgs) Handles ButtonVacExcluir.Click
        ExcluirLinha(DataGridViewRelatVac, "vacinasaplicadas", "Codigo_VacinaAplicada")
        CarregaTabelaVacAplic()
    End Sub

    ''' <summary>
    ''' Adicionar inserts the row typed into the grid's new line, Editar saves the selected row.
    ''' </summary>
    Private Sub btnHotelAdicionar_Click(sender As Object, e As EventArgs) Handles btnHotelAdicionar.Click, btnHotelEditar.Click
        ' Adicionar saves whatever row is current, which must be the line the user typed into.
        If sender Is btnHotelAdicionar Then
            ' Entrada and Saida are converted by GravarLinha. The Codigo_Hotel cell is read but
            ' not used by the INSERT.
            GravarLinha(DataGridViewHotel, "INSERT INTO hotel (Codigo_Animal, id_assinante, Entrada, Saida, Valor, Pago) " &
                        "VALUES (@Codigo_Animal, @id_assinante, @p0, @p1, @p2, @p3)", {"Entrada", "Saida", "Valor", "Pago"}, "Codigo_Hotel")
        Else
            GravarLinha(DataGridViewHotel, "UPDATE hotel SET Entrada = @p0, Saida = @p1, Valor = @p2, Pago = @p3 " &
                        "WHERE id_assinante = @id_assinante AND Codigo_Hotel = @Codigo", {"Entrada", "Saida", "Valor", "Pago"}, "Codigo_Hotel")
        End If
        ' The grid is reloaded after either path, so it shows the stored rows and the new key.
        CarregaTabelaHotel()
    End Sub

    Private Sub btnHotelExcluir_Click(sender As Object, e As EventArgs) Handles btnHotelExcluir.Click
        ExcluirLinha(DataGridViewHotel, "hotel", "Codigo_Hotel")
        CarregaTabelaHotel()
    End Sub

    ''' <summary>
    ''' Same as the hotel buttons for bthorarios; the groomer is typed by name.
    ''' </summary>
    Private Sub btnTosaCadastrar_Click(sender As Object, e As EventArgs) Handles btnTosaCadastrar.Click, btnTosaEditar.Click
        ' By position, the grid columns map to the SQL below: "R$" fills Credito (@p3), "Pg" Pago,
        ' "Tp" Transporte, "Pr" Promocao and "St" Status. Only Data is converted as a date.
        Dim Colunas() As String = {"Data", "Hora", "Procedimento", "R$", "Pg", "Tp", "Pr", "St", "Tosador"}
        ' The groomer's name in @p8 is turned into a code within the subscriber. LIMIT 1 picks one
        ' row when names repeat, and a name that is not found gives NULL.
        Dim Tosador As String = "(SELECT Codigo_Tosador FROM tosadores WHERE id_assinante = @id_assinante AND Tosador = @p8 LIMIT 1)"
        If sender Is btnTosaCadastrar Then
            ' Codigo_Proprietario comes from strCodigoCliente, so the entry is tied to the
            ' animal's current owner.
            GravarLinha(DataGridViewTosa, "INSERT INTO bthorarios (id_assinante, Codigo_Animal, Codigo_Proprietario, Data, Hora, Procedimento, " &
                        "Credito, Pago, Transporte, Promocao, Status, Codigo_Tosador) VALUES (@id_assinante, @Codigo_Animal, @Codigo_Proprietario, " &
                        "@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, " & Tosador & ")", Colunas, "Codigo_Horarios")
        Else
            GravarLinha(DataGridViewTosa, "UPDATE bthorarios SET Data = @p0, Hora = @p1, Procedimento = @p2, Credito = @p3, Pago = @p4, " &
                        "Transporte = @p5, Promocao = @p6, Status = @p7, Codigo_Tosador = " & Tosador &
                        " WHERE id_assinante = @id_assinante AND Codigo_Horarios = @Codigo", Colunas, "Codigo_Horarios")
        End If
        CarregaTabelaTosa()
    End Sub

    Private Sub btnTosaExcluir_Click(sender As Object, e As EventArgs) Handles btnTosaExcluir.Click
        ExcluirLinha(DataGridViewTosa, "bthorarios", "Codigo_Horarios")
        CarregaTabelaTosa()
    End Sub

    Private Sub btnHotelExcel_Click(sender As Object, e As EventArgs) Handles btnHotelExcel.Click, btnTosaExcel.Click, ButtonRelatAtend.Click
        Dim Rotinas As New ClasseRotinasDiversas
        ' The sender picks the grid: hotel, grooming, and otherwise (ButtonRelatAtend) the cash
        ' book.
        Rotinas.DataGridParaExcel(If(sender Is btnHotelExcel, DataGridViewHotel, If(sender Is btnTosaExcel, DataGridViewTosa, DataGridViewRelatFinanc)))
    End Sub

    ''' <summary>
    ''' Asks again for the Referente and the amount of the selected cash-book entry and saves them.
    ''' </summary>
    Private Sub ButtonEditaLivroCaixa_Click(sender As Object, e As EventArgs) Handles ButtonEditaLivroCaixa.Click
        Dim Linha As DataGridViewRow = DataGridViewRelatFinanc.CurrentRow
        If Linha Is Nothing Then Exit Sub
        ' InputBox returns "" on Cancel, so a cancelled or empty Referente stops before anything
        ' changes.
        Dim Referente As String = InputBox("Referente:", "Livro Caixa", Linha.Cells("Referente").Value.ToString)
        If Referente.Length = 0 Then Exit Sub
        ' Cancelling this second box also returns "". That empty string is written to the cell and
        ' saved.
        Linha.Cells("Entrada").Value = InputBox("Entrada R$:", "Livro Caixa", Linha.Cells("Entrada").Value.ToString)
        ' Mid keeps at most the first 50 characters. For example, a 60-character text is cut to
        ' 50.
        Linha.Cells("Referente").Value = Mid(Referente, 1, 50)
        ' The cells are set before GravarLinha, because it reads the values to save from the
        ' current row.
        GravarLinha(DataGridViewRelatFinanc, "UPDATE livrocaixa SET Referente = @p0, Entrada = @p1 WHERE id_assinante = @id_assinante AND Codigo_Referente = @Codigo",
                    {"Referente", "Entrada"}, "Codigo_Referente")
        CarregaTabelaRelatFinanc()
    End Sub

    Private Sub ButtonExcluiLivroCaixa_Click(sender As Object, e As EventArgs) Handles ButtonExcluiLivroCaixa.Click
        ExcluirLinha(DataGridViewRelatFinanc, "livrocaixa", "Codigo_Referente")
        CarregaTabelaRelatFinanc()
    End Sub

#End Region

#Region "Anexos e impressos"

    ''' <summary>
    ''' Builds the document of the impressos row Nome with the header, today's date as XVARIAVEL1, and opens it.
    ''' </summary>
    Private Sub VisualizarImpresso(ByVal Nome As String)
        MontarArqImp(Nome, True, False, Today.ToShortDateString, "", "", "rtf", False)
    End Sub

    Private Sub btnVisualizarImpresso_Click(sender As Object, e As EventArgs) Handles btnVisualizarImpresso.Click
        VisualizarImpresso(ComboBoxImpressos.Text)
    End Sub

    Private Sub VencimentoCopiarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VencimentoCopiarToolStripMenuItem.Click
        MontarArqImp("Aviso de Vencimento de Vacinas", True, False, Today.ToShortDateString, "", "", "rtf", True)
    End Sub

    ''' <summary>
    ''' The animal's folder of attachments (Arquivos\Anexos\code) or of images (the photo folder\code).
    ''' </summary>
    Private Function PastaDoAnimal(ByVal Imagem As Boolean) As String
        ' Each animal has its own folder named by its code. While the animal is unsaved the code
        ' is "0", so the path ends in \0.
        Return If(Imagem, DiretorioFotos, My.Application.Info.DirectoryPath & "\Arquivos\Anexos") & "\" & strCodigoAnimal
    End Function

    Private Function ComboDosAnexos(ByVal Imagem As Boolean) As ComboBox
        Return If(Imagem, ComboBoxImagens, ComboBoxAnexos)
    End Function

    ''' <summary>
    ''' Lists the files of the animal's two folders in their combos.
    ''' </summary>
    Private Sub CarregaAnexos()
        For Each Imagem As Boolean In {False, True}
            ' Both the items and the text are cleared, so a missing folder shows an empty combo.
            ComboDosAnexos(Imagem).Items.Clear()
            ComboDosAnexos(Imagem).Text = ""
            If IO.Directory.Exists(PastaDoAnimal(Imagem)) Then
                ' Only file names are listed. VisualizarAnexo and ExcluirAnexo rebuild the full
                ' path from PastaDoAnimal.
                For Each Arquivo As String In IO.Directory.GetFiles(PastaDoAnimal(Imagem))
                    ComboDosAnexos(Imagem).Items.Add(IO.Path.GetFileName(Arquivo))
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies a chosen file into the animal's folder.
    ''' </summary>
    Private Sub InserirAnexo(Optional ByVal Imagem As Boolean = False)
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = If(Imagem, "Imagens|*.bmp;*.jpg;*.jpeg;*.png;*.gif|", "") & "Todos os arquivos|*.*"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            ' CreateDirectory does nothing when the folder exists. Copy with True replaces a file
            ' of the same name.
            IO.Directory.CreateDirectory(PastaDoAnimal(Imagem))
            IO.File.Copy(OpenFileDialog1.FileName, PastaDoAnimal(Imagem) & "\" & IO.Path.GetFileName(OpenFileDialog1.FileName), True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Anexos")
        End Try
        CarregaAnexos()
        ' The name is set after CarregaAnexos, because that method clears the combo's text.
        ComboDosAnexos(Imagem).Text = IO.Path.GetFileName(OpenFileDialog1.FileName)
    End Sub

    Private Sub VisualizarAnexo(Optional ByVal Imagem As Boolean = False)
        ' With no file chosen nothing is opened.
        If ComboDosAnexos(Imagem).Text.Length = 0 Then Exit Sub
        Dim Rotinas As New ClasseRotinasDiversas
        Rotinas.ExecutarArquivo(PastaDoAnimal(Imagem) & "\" & ComboDosAnexos(Imagem).Text)
    End Sub

    Private Sub ExcluirAnexo(Optional ByVal Imagem As Boolean = False)
        Dim Nome As String = ComboDosAnexos(Imagem).Text
        If Nome.Length = 0 Then Exit Sub
        If MsgBox("Excluir " & Nome & "?", MsgBoxStyle.YesNo, "Anexos") <> MsgBoxResult.Yes Then Exit Sub
        Try
            ' File.Delete does not throw when the file is already gone. Other errors are shown in
            ' the message box.
            IO.File.Delete(PastaDoAnimal(Imagem) & "\" & Nome)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Anexos")
        End Try
        CarregaAnexos()
    End Sub

    Private Sub btnInserirImagem_Click(sender As Object, e As EventArgs) Handles btnInserirImagem.Click
        InserirAnexo(True)
    End Sub

    Private Sub btnVisualizarImagem_Click(sender As Object, e As EventArgs) Handles btnVisualizarImagem.Click
        VisualizarAnexo(True)
    End Sub

    Private Sub btnExcluirImagem_Click(sender As Object, e As EventArgs) Handles btnExcluirImagem.Click
        ExcluirAnexo(True)
    End Sub

#End Region

End Class
