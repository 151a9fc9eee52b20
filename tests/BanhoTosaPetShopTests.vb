Imports MySql.Data.MySqlClient

''' <summary>Grooming (banho e tosa) and pet shop screens, on the demonstration clinic (subscriber 2).</summary>
Public Class BanhoTosaPetShopTests

    ''' <summary>Runs an INSERT with the values as @p0, @p1... and returns the new row's id.</summary>
    Private Function Inserir(sql As String, ParamArray valores() As Object) As Long
        ' Each call opens its own connection and closes it on return. LastInsertedId gives the id
        ' of the row just inserted.
        Using c As New MySqlConnection(Conexao)
            c.Open()
            Dim cmd As New MySqlCommand(sql, c)
            For i = 0 To valores.Length - 1
                ' Values bind by position: the first extra argument is @p0, the next @p1.
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Using
    End Function

    Private Function Botao(f As Form, nome As String) As Button
        ' Find searches nested controls too. A missing name makes (0) throw
        ' IndexOutOfRangeException, and a control of another type fails the cast.
        Return CType(f.Controls.Find(nome, True)(0), Button)
    End Function

    ''' <summary>A fresh clinic with owner Maria Teste, her dog Rex and the groomers Ana and Bia.</summary>
    Private Sub Clinica(ByRef Prop As Long, ByRef Rex As Long, ByRef Bia As Long)
        ' Ana is inserted just before Bia into a fresh table, so their codes are consecutive and
        ' Bia - 1 is Ana's code.
        NovoBanco()
        Id_do_Assinante = 2
        Prop = Inserir("INSERT INTO clientes (id_assinante, NomeCompleto, Cidade) VALUES (2, @p0, @p1)", "Maria Teste", "São Paulo")
        Rex = Inserir("INSERT INTO animais (id_assinante, Codigo_Proprietario, NomeCompleto, NomeAnimal, Especie) VALUES (2, @p0, @p1, @p2, @p3)", Prop, "Maria Teste", "Rex", "CANINA")
        Inserir("INSERT INTO tosadores (id_assinante, Tosador) VALUES (2, @p0)", "Ana")
        Bia = Inserir("INSERT INTO tosadores (id_assinante, Tosador) VALUES (2, @p0)", "Bia")
    End Sub

    <Fact>
    Public Sub AgendaShowsOnlyTheDayAndGroomerChosenInSelecionar()
        Dim Prop, Rex, Bia As Long
        Clinica(Prop, Rex, Bia)
        ' Three 09:00 baths for Rex are inserted: Ana and Bia on the chosen day, and Bia on the
        ' next day. Only Bia's on the chosen day matches both filters.
        For Each Horario In {({"20260315", Bia - 1}), ({"20260315", Bia}), ({"20260316", Bia})}
            Inserir("INSERT INTO bthorarios (id_assinante, Data, Hora, Codigo_Tosador, Codigo_Animal, Codigo_Proprietario, Procedimento, Credito) VALUES (2, @p0, '09:00', @p1, @p2, @p3, 'Banho', '40,00')",
                    Horario(0), Horario(1), Rex, Prop)
        Next
        Dim Retorno As String = "", Linhas As String = ""
        Executar(Sub()
                     ' The selection form gets the owner's code and the day as dd/MM/yyyy.
                     Dim f As New FormBtSelecionar(Prop.ToString, "15/03/2026")
                     f.Show()
                     f.TosadorCheckBox.Checked = True
                     ' Index 1 is expected to be Bia, the second groomer inserted.
                     f.TosadorComboBox.SelectedIndex = 1
                     Botao(f, "btnOk").PerformClick()
                     ' strValorRetorno encodes the choice as d, the day as yyyyMMdd, t and the
                     ' groomer code. For groomer code 2 on that day it is d20260315t2.
                     Retorno = f.strValorRetorno
                     Dim Agenda As New FormBtAgenda
                     Agenda.Show()
                     ' Filtrar is given the agenda instance and the returned text; Carregar then
                     ' fills the grid.
                     FormBtAgenda.Filtrar(Agenda, Retorno)
                     Agenda.Carregar()
                     ' Each row is flattened as date, groomer, animal and owner. A single expected
                     ' row proves the other groomer and the other day were left out.
                     Linhas = String.Join(" | ", From r As DataGridViewRow In Agenda.DataGridView1.Rows Where Not r.IsNewRow
                                                 Select r.Cells("Data").Value & " " & r.Cells("Tosador").Value & " " & r.Cells("Animal").Value & " " & r.Cells("Proprietário").Value)
                     Agenda.Close()
                 End Sub)
        Assert.Equal("d20260315t" & Bia, Retorno)
        Assert.Equal("15/03/2026 Bia Rex Maria Teste", Linhas)
    End Sub

    <Fact>
    Public Sub AgAutoInsertsOneAppointmentPerIntervalOfThePeriod()
        Dim Prop, Rex, Bia As Long
        Clinica(Prop, Rex, Bia)
        Resposta = DialogResult.Yes
        Executar(Sub()
                     ' The bath starts on day 2 of the month. Every 14 days (interval index 1)
                     ' over period index 0 gives days 16 and 30, the two rows checked below.
                     Dim f As New FormBtAgAuto(Rex.ToString, #3/2/2026#, "10:00", "Banho", "40,00", "N", "N", Bia.ToString, Prop.ToString)
                     f.Show()
                     f.ComboBoxACada.SelectedIndex = 1
                     f.ComboBoxDurante.SelectedIndex = 0
                     f.btnOk.PerformClick()
                 End Sub)
        Resposta = DialogResult.OK
        ' The first answered message names the interval; Yes was the answer that confirmed it.
        Assert.Contains("a cada 14 dias", Mensagens(0))
        Assert.Equal("20260316,20260330", Consultar("SELECT GROUP_CONCAT(Data ORDER BY Data) FROM bthorarios WHERE id_assinante = 2 AND Codigo_Animal = " & Rex & " AND Codigo_Tosador = " & Bia & " AND Hora = '10:00'"))
        ' Every generated row has Pago empty and Status N, so DISTINCT yields the single string
        ' "|N".
        Assert.Equal("|N", Consultar("SELECT DISTINCT CONCAT(Pago, '|', Status) FROM bthorarios WHERE id_assinante = 2 AND Codigo_Animal = " & Rex))
    End Sub

    <Fact>
    Public Sub CadAnCliAddsANewOwnerWithAnimalAndOpensThemAgain()
        NovoBanco()
        Id_do_Assinante = 2
        Dim Lido As String = ""
        Executar(Sub()
                     ' Codes "0" and "" with this mode mean a new owner and a new animal are saved
                     ' together.
                     Dim f As New FormBtCadAnCli("0", "", "ADICIONARNOVOPROPRIETARIO")
                     f.Show()
                     f.NomeCompleto2TextBox.Text = "JOÃO BANHO"
                     f.ClienteBanhoTosaCheckBox.Checked = True
                     f.NomeAnimalTextBox.Text = "TOBY"
                     f.EspecieComboBox.Text = "CANINA"
                     ' A second Gravar saves the same animal again, and Sair closes the form.
                     Botao(f, "btnGravar").PerformClick()
                     Botao(f, "btnGravar").PerformClick()
                     Botao(f, "btnSair").PerformClick()
                     ' Close disposes a form shown with Show, so IsDisposed tells whether Sair
                     ' closed it.
                     Lido = f.IsDisposed.ToString
                 End Sub)
        Assert.Equal("True", Lido)
        ' A count of 1 shows the second Gravar updated the animal rather than inserting a copy.
        Assert.Equal(1L, CLng(Consultar("SELECT COUNT(*) FROM animais WHERE id_assinante = 2 AND NomeAnimal = 'TOBY'")))
        ' Identificacao = Codigo_Animal requires the new animal's identification to be filled with
        ' its own code.
        Dim Animal As String = Consultar("SELECT Codigo_Animal FROM animais WHERE id_assinante = 2 AND NomeAnimal = 'TOBY' AND NomeCompleto = 'JOÃO BANHO' AND Identificacao = Codigo_Animal").ToString
        ' The checked ClienteBanhoTosa box is expected to be stored as 'S'.
        Dim Prop As String = Consultar("SELECT Codigo_Proprietario FROM clientes WHERE id_assinante = 2 AND NomeCompleto = 'JOÃO BANHO' AND ClienteBanhoTosa = 'S'").ToString
        Assert.Equal(Prop, Consultar("SELECT Codigo_Proprietario FROM animais WHERE Codigo_Animal = " & Animal).ToString)
        Executar(Sub()
                     Dim f As New FormBtCadAnCli(Animal, Prop, "EDITAR")
                     f.Show()
                     ' Checked joins into the string as True, so the expected text ends in /True.
                     Lido = f.NomeCompleto2TextBox.Text & "/" & f.NomeAnimalTextBox.Text & "/" & f.EspecieComboBox.Text & "/" & f.ClienteBanhoTosaCheckBox.Checked
                     f.Close()
                 End Sub)
        Assert.Equal("JOÃO BANHO/TOBY/CANINA/True", Lido)
    End Sub

    Private Function Produto(nome As String) As String
        ' The product is looked up by name within subscriber 2; with no such product, CStr of the
        ' empty result gives Nothing.
        Return CStr(Consultar("SELECT Codigo_Item FROM petshop WHERE id_assinante = 2 AND Produto = '" & nome & "'"))
    End Function

    <Fact>
    Public Sub SaleLowersTheStockOfTheLinesLeftAndRecordsTheirAmounts()
        Dim Prop, Rex, Bia As Long
        Clinica(Prop, Rex, Bia)
        Resposta = DialogResult.Yes
        Executar(Sub()
                     Dim f As New FormPetShopVendas("Maria Teste", Prop.ToString, "São Paulo", "")
                     f.Show()
                     ' Coleira, then Ração 120,00 and 2 Shampoo 35,90; the Coleira line is removed again.
                     For Each Linha In {({0, 1}), ({2, 1}), ({3, 2})}
                         f.ComboBoxITEM.SelectedIndex = Linha(0)
                         f.TextBoxUNIDADE.Text = Linha(1).ToString
                         f.ToolStripButtonADICIONAR.PerformClick()
                     Next
                     f.ListBox1.SelectedIndex = 0
                     f.ToolStripButtonEXCLUIR.PerformClick()
                     ' PreviewPrintController renders the pages in memory, so Print runs the page
                     ' drawing without a printer.
                     f.PrintDocument1.PrintController = New Drawing.Printing.PreviewPrintController
                     f.PrintDocument1.Print()
                     f.BtnVender.PerformClick()
                     f.Close()
                 End Sub)
        Resposta = DialogResult.OK
        Assert.Contains("Operação concluída.", Mensagens)
        Assert.DoesNotContain(Mensagens, Function(m) m.Contains("Exception"))
        ' Stock comes back as text; these are the values expected after the sale.
        Assert.Equal("15", Consultar("SELECT Estoque FROM petshop WHERE Codigo_Item = " & Produto("Coleira Antipulgas")))
        Assert.Equal("19", Consultar("SELECT Estoque FROM petshop WHERE Codigo_Item = " & Produto("Ração Premium Cães 15kg")))
        Assert.Equal("28", Consultar("SELECT Estoque FROM petshop WHERE Codigo_Item = " & Produto("Shampoo Neutro 500ml")))
        ' There are two cash entries in insert order: 120,00 for one Ração and 2 × 35,90 = 71,80
        ' for the Shampoo.
        Assert.Equal("120,00 71,80", Consultar("SELECT GROUP_CONCAT(Entrada ORDER BY Codigo_Referente SEPARATOR ' ') FROM livrocaixa WHERE id_assinante = 2 AND Cliente = 'Maria Teste' AND Codigo_Proprietario = " & Prop))
        ' relat_vendas keeps one code:units row per product line sold, and none for the removed
        ' Coleira.
        Assert.Equal(Produto("Ração Premium Cães 15kg") & ":1 " & Produto("Shampoo Neutro 500ml") & ":2",
                     Consultar("SELECT GROUP_CONCAT(Codigo_Item, ':', Unidades ORDER BY Codigo_Relat_Venda SEPARATOR ' ') FROM relat_vendas WHERE id_assinante = 2 AND Codigo_Proprietario = " & Prop))
    End Sub

    <Fact>
    Public Sub ListLongerThanTheCatalogueIsClearedAndANewOneSellsOnlyItsOwnProducts()
        Dim Prop, Rex, Bia As Long
        Clinica(Prop, Rex, Bia)
        Resposta = DialogResult.Yes
        Executar(Sub()
                     Dim f As New FormPetShopVendas("Maria Teste", Prop.ToString, "São Paulo", "")
                     f.Show()
                     ' Six Coleira lines, more than the four products, then Limpar.
                     For i = 1 To 6
                         f.ComboBoxITEM.SelectedIndex = 0
                         f.ToolStripButtonADICIONAR.PerformClick()
                     Next
                     f.ToolStripButtonLIMPAR.PerformClick()
                     ' One Ração and a free-text item that is no product.
                     f.ComboBoxITEM.SelectedIndex = 2
                     f.ToolStripButtonADICIONAR.PerformClick()
                     ' SelectedIndex -1 clears the selection, so the typed text is a free item
                     ' priced from TextBoxUNITARIO.
                     f.ComboBoxITEM.SelectedIndex = -1
                     f.ComboBoxITEM.Text = "Banho avulso"
                     f.TextBoxUNITARIO.Text = "30,00"
                     f.ToolStripButtonADICIONAR.PerformClick()
                     f.BtnVender.PerformClick()
                     f.Close()
                 End Sub)
        Resposta = DialogResult.OK
        Assert.Equal("15", Consultar("SELECT Estoque FROM petshop WHERE Codigo_Item = " & Produto("Coleira Antipulgas")))
        Assert.Equal("19", Consultar("SELECT Estoque FROM petshop WHERE Codigo_Item = " & Produto("Ração Premium Cães 15kg")))
        ' The free item still gets a cash entry of 30,00, but only the Ração line reaches
        ' relat_vendas.
        Assert.Equal("120,00 30,00", Consultar("SELECT GROUP_CONCAT(Entrada ORDER BY Codigo_Referente SEPARATOR ' ') FROM livrocaixa WHERE id_assinante = 2 AND Codigo_Proprietario = " & Prop))
        Assert.Equal(Produto("Ração Premium Cães 15kg") & ":1", Consultar("SELECT GROUP_CONCAT(Codigo_Item, ':', Unidades) FROM relat_vendas WHERE id_assinante = 2"))
    End Sub

    <Fact>
    Public Sub SalesReportListsTheMonthsSalesByClientAndTotals()
        Dim Prop, Rex, Bia As Long
        Clinica(Prop, Rex, Bia)
        ' Today's date is stored as yyyyMMdd, so the sales fall in the month the report is
        ' expected to show.
        Dim Hoje As String = Today.ToString("yyyyMMdd")
        Inserir("INSERT INTO relat_vendas (id_assinante, Data, Codigo_Item, Unidades, Codigo_Proprietario) VALUES (2, @p0, @p1, 1, @p2)", Hoje, Produto("Ração Premium Cães 15kg"), Prop)
        ' Owner code 0 marks a sale with no identified client, listed under Clientes Não
        ' Identificados.
        Inserir("INSERT INTO relat_vendas (id_assinante, Data, Codigo_Item, Unidades, Codigo_Proprietario) VALUES (2, @p0, @p1, 2, 0)", Hoje, Produto("Shampoo Neutro 500ml"))
        Dim Clientes, Anonimos, Totais As String
        Executar(Sub()
                     Dim f As New FormRelatVendas
                     f.Show()
                     ' Each row becomes its cells' FormattedValue joined by ";", and rows are
                     ' joined by " | ".
                     Dim Linhas = Function() String.Join(" | ", From r As DataGridViewRow In f.DataGridView1.Rows Where Not r.IsNewRow
                                                                 Select String.Join(";", From c As DataGridViewCell In r.Cells Select c.FormattedValue))
                     Clientes = Linhas()
                     ' The report type is chosen by the combo's text and applied with OK; the
                     ' first view, read before this, lists sales by client.
                     f.ToolStripComboBox1.Text = "Clientes Não Identificados"
                     f.ToolStripButtonOK.PerformClick()
                     Anonimos = Linhas()
                     f.ToolStripComboBox1.Text = "Totais"
                     f.ToolStripButtonOK.PerformClick()
                     Totais = Linhas()
                     f.Close()
                 End Sub)
        Assert.Equal(Today.ToString("dd/MM/yyyy") & ";Maria Teste;1;Ração Premium Cães 15kg", Clientes)
        Assert.Equal(Today.ToString("dd/MM/yyyy") & ";2;Shampoo Neutro 500ml", Anonimos)
        ' Totals group by product with units and amount: 1 × 120,00 and 2 × 35,90 = 71,80.
        Assert.Equal("Ração Premium Cães 15kg;1;120,00 | Shampoo Neutro 500ml;2;71,80", Totais)
    End Sub

End Class
