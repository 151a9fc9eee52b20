''' <summary>
''' A sales screen for pet-shop products. It builds a list of lines from the subscriber's petshop
''' table, then lowers stock, writes sales-report and cash-book rows, and prints or copies the list.
''' Load calls CarregaVetores, which fills Produtos, and then fills ComboBoxITEM in the same row
''' order, so the combo's SelectedIndex is a Produtos row. Picking an item runs PoemValores to fill
''' price, stock and partial. AdicionarItemALista stores the line in the parallel arrays at index
''' ListBox1.Items.Count and adds a fixed-width text line, so array slot i and list line i describe
''' the same sale line. Removal, Vender and ListaDeVendas read both the arrays and the list text,
''' and after a sale CarregaVetores reloads products and empties the arrays.
''' </summary>
Public Class FormPetShopVendas

    'Acao Padrão do Form
    Dim acao As String = ""
    ''' <summary>
    ''' Parallel per-line arrays indexed by list position. They stay Nothing until CarregaVetores
    ''' sizes them, so no line can be stored before the form has loaded.
    ''' </summary>
    Private Unidades() As String
    Private Item() As String
    Private Preco() As String
    Private Parcial() As String
    Private SubTotal() As String
    Private Estoque() As String
    ''' <summary>
    ''' Product code from Produtos column 2, stored only when the combo has a selection. Vender
    ''' touches stock and the sales report only for lines where this is set.
    ''' </summary>
    Private Codigo() As String
    ''' <summary>
    ''' Text of TextBoxCodigo_Item, written after the "|" of each list line. Vender reads it back
    ''' from that text for the sales report.
    ''' </summary>
    Private xCodigo_Item() As String
    'Carrega os itens do pet-shop para preenchimento na combo
    Private Produtos(,) As String   'Padrão = Tabela
    Private xProp As String = ""      'Padrão = Proprietario
    Private xCidade As String = ""    'Padrão = Cidade
    ''' <summary>
    ''' "0" means no customer. ToolStripButtonSelecionarCliente opens the customer search only while
    ''' Val of this is 0.
    ''' </summary>
    Private xCodProp As String = "0"    'Padrão = Código do proprietário
    Private xEndereco As String = ""    'Padrão = Endereço do cliente

    ''' <summary>
    ''' Keeps the customer's name, code, city and address for the whole sale. Load shows the name in
    ''' LabelCliente, and the cash book and printed report use the rest.
    ''' </summary>
    Public Sub New(ByVal NomeCompleto As String, ByVal CodigoProp As String, ByVal Cidade As String, ByVal Endereco As String)

        ' Esta chamada de método é exigida pelo Windows Form Designer.
        InitializeComponent()

        xProp = NomeCompleto
        xCodProp = CodigoProp
        xCidade = Cidade
        xEndereco = Endereco


    End Sub

    Private Sub ToolStripButtonADICIONAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonADICIONAR.Click
        AdicionarItemALista()
    End Sub

    ''' <summary>
    ''' Appends the item on screen to the sale and adds its partial to TextBoxTOTAL. It is called
    ''' from the add button and from Enter in the combo or the value boxes.
    ''' </summary>
    Private Sub AdicionarItemALista()
        Dim RotDiv As New ClasseRotinasDiversas

        ' Writing "1" raises TextBoxUNIDADE_TextChanged, which recomputes the partial, so both
        ' branches leave the partial matching the units.
        If Len(TextBoxUNIDADE.Text) = 0 Then
            TextBoxUNIDADE.Text = 1
        Else
            FormataParcial()
        End If

        'verifica se escolheu o item
        'verifica se digitou a quantidade de unidades(padrão = 1)
        If Len(ComboBoxITEM.Text) = 0 Or Len(TextBoxPARCIAL.Text) = 0 Then
            MsgBox("Escolha o item e digite as unidades")
            Exit Sub
        End If
        ' Running total. With a total of 10.00 and a partial of 5.50 the sum is 15.5, which the
        ' next line reformats to two decimals in the current culture as 15.50.
        If Len(TextBoxTOTAL.Text) > 0 Then
            TextBoxTOTAL.Text = CDbl(TextBoxTOTAL.Text) + CDbl(TextBoxPARCIAL.Text)
        Else
            TextBoxTOTAL.Text = Format(CDbl(TextBoxPARCIAL.Text), "#,##0.00")
        End If
        TextBoxTOTAL.Text = Format(CDbl(TextBoxTOTAL.Text), "#,##0.00")
        TextBoxTOTAL.Enabled = True
        ' The count before the add is the slot the new line will take in the list, which keeps the
        ' arrays aligned with ListBox1.
        Dim xIndice As Integer = ListBox1.Items.Count
        'Apenas jogando o código do item no vetor de códigos 
        Try
            ' With no combo selection, index -1 raises here and the error is swallowed, leaving
            ' Codigo at this slot as it was.
            Codigo(xIndice) = Produtos(ComboBoxITEM.SelectedIndex, 2)
        Catch ex As Exception
            'plantando somente ele para adicionar no livro caixa depois
        End Try
        ' Widths 15, 3, 8, 8, 8 and 5 set the column positions that the layout comment below
        ' describes.
        Item(xIndice) = RotDiv.TamanhoFixo(ComboBoxITEM.Text.ToUpper, " ", 15, "E")
        Unidades(xIndice) = RotDiv.TamanhoFixo(TextBoxUNIDADE.Text, " ", 3, "E")
        Item(xIndice) = RotDiv.TamanhoFixo(ComboBoxITEM.Text.ToUpper, " ", 15, "E")
        Preco(xIndice) = RotDiv.TamanhoFixo(TextBoxUNITARIO.Text, " ", 8, "E")
        Parcial(xIndice) = RotDiv.TamanhoFixo(TextBoxPARCIAL.Text, " ", 8, "E")
        SubTotal(xIndice) = RotDiv.TamanhoFixo(TextBoxTOTAL.Text, " ", 8, "E")
        Estoque(xIndice) = RotDiv.TamanhoFixo(TextBoxESTOQUE.Text, " ", 5, "E")
        xCodigo_Item(xIndice) = TextBoxCodigo_Item.Text

        ' Fixed column layout, aligned by the Courier New font: units 1-3, item 6-20, unit price
        ' 23-30, partial 33-40, subtotal 43-50, stock 53-57, then "  |" and the code. Vender and
        ' ListaDeVendas cut fields at these positions, so every field must keep its TamanhoFixo
        ' width.
        ListBox1.Items.Add(Unidades(xIndice) & "  " & Item(xIndice) & "  " & Preco(xIndice) & "  " & Parcial(xIndice) & "  " & SubTotal(xIndice) & "  " & Estoque(xIndice) & "  |" & xCodigo_Item(xIndice))
    End Sub

    ''' <summary>
    ''' Fills the entry boxes from the Produtos row of the selected combo entry: stock from column
    ''' 4, unit price from column 1 and code from column 2. The partial is price times units, so
    ''' 12.50 with 3 units gives 37.50. If there is no selection or the price is not numeric, the
    ''' catch blanks the unit price and partial, so AdicionarItemALista refuses the item.
    ''' </summary>
    Private Sub PoemValores()
        Dim Chave As String

        If TextBoxUNIDADE.Text.Length = 0 Then TextBoxUNIDADE.Text = "1"
        Try
            Dim AtMis As Integer = ComboBoxITEM.SelectedIndex
            Chave = Produtos(AtMis, 2)
            Dim xPrecoVenda As String = Produtos(AtMis, 1)
            Dim xParcial As Double
            xParcial = CDbl(xPrecoVenda) * CDbl(TextBoxUNIDADE.Text)
            TextBoxESTOQUE.Text = Produtos(AtMis, 4)
            TextBoxUNITARIO.Text = Format(CDbl(xPrecoVenda), "#,##0.00")
            TextBoxPARCIAL.Text = Format(xParcial, "#,##0.00")
            TextBoxCodigo_Item.Text = Chave
        Catch ex As Exception
            TextBoxUNITARIO.Text = ""
            TextBoxPARCIAL.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected line, or the last one if none is selected. It shifts later slots left
    ''' into temporary arrays and recomputes the running subtotals from the removed position onward.
    ''' With partials 10, 5 and 7 and subtotals 10, 15 and 22, removing index 1 leaves partials 10
    ''' and 7 with subtotals 10 and 17. The list is then rebuilt with n - 1 lines.
    ''' </summary>
    Private Sub ToolStripButtonEXCLUIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonEXCLUIR.Click
        Dim i As Integer, n As Integer, AtualIndex As Integer, y As Integer
        Dim Unidades2() As String = New String(100) {}
        Dim Item2() As String = New String(100) {}
        Dim Preco2() As String = New String(100) {}
        Dim Parcial2() As String = New String(100) {}
        Dim Total2() As String = New String(100) {}
        Dim Estoque2() As String = New String(100) {}
        Dim xCodigo_Item2() As String = New String(100) {}

        ' An empty list sets SelectedIndex to -1, and Item(-1) then raises. That error, like any
        ' other, ends here with the error text shown.
        On Error GoTo Processa_Erro
        If ListBox1.SelectedIndex = -1 Then
            ListBox1.SelectedIndex = ListBox1.Items.Count - 1
        End If
        AtualIndex = ListBox1.SelectedIndex
        'adaptação adicional para trabalhar com array multidimensional
        y = AtualIndex
        n = ListBox1.Items.Count
        ' Answering No leaves the arrays and the list untouched.
        If vbNo = MsgBox("Remover " & Item(y) & " R$ " & Preco(y), vbYesNo, "Vendas - Pet Shop") Then Exit Sub
        ' Copies slot i + 1 into slot i for every position from the removed one up to n - 1.
        ' Codigo is shifted in place because each step reads only the slot above it.
        For i = y To n - 1
            Unidades2(i) = Unidades(i + 1)
            Item2(i) = Item(i + 1)
            Preco2(i) = Preco(i + 1)
            Parcial2(i) = Parcial(i + 1)
            Estoque2(i) = Estoque(i + 1)
            xCodigo_Item2(i) = xCodigo_Item(i + 1)
            Codigo(i) = Codigo(i + 1)
        Next
        ' The first shifted line's subtotal starts from the untouched subtotal just before it, or
        ' from its own partial when the first line was removed.
        If y > 0 Then
            Total2(y) = CDbl(SubTotal(y - 1)) + CDbl(Parcial2(y))
        Else
            Total2(y) = Parcial2(y)
        End If
        For i = y + 1 To n - 1
            Total2(i) = CDbl(Total2(i - 1)) + CDbl(Parcial2(i))
        Next
        For i = y To n - 1
            Unidades(i) = Unidades2(i)
            Item(i) = Item2(i)
            Preco(i) = Preco2(i)
            Parcial(i) = Parcial2(i)
            Estoque(i) = Estoque2(i)
            SubTotal(i) = Total2(i)
            xCodigo_Item(i) = xCodigo_Item2(i)
        Next
        ListBox1.Items.Clear()
        For i = 0 To n - 2
            ListBox1.Items.Add(Unidades(i) & "  " & Item(i) & "  " & Preco(i) & "  " & Parcial(i) & "  " & SubTotal(i) & "  " & Estoque(i) & "  |" & xCodigo_Item(i))
        Next
        ' After the shift, SubTotal(n-1) carries the running sum one slot past the new last line,
        ' which becomes the shown total.
        TextBoxTOTAL.Text = SubTotal(n - 1)
        Exit Sub
Processa_Erro:
        MsgBox("Aviso: " & Err.Description, vbCritical, "Rotina CmdExcluirLinha_Click")
    End Sub

    ''' <summary>
    ''' Records the sale, reading each list line and its array slot together. A line with a product
    ''' code lowers that product's stock and gets a sales-report row, and every line gets a
    ''' cash-book entry for its partial. Each database step runs in its own Try, so one failed line
    ''' or table does not stop the rest, and ExecutaSQL returning False only shows a message.
    ''' </summary>
    Private Sub Vender()
        Try
            Dim i As Integer = 0
            Dim U As Integer = 0, Est As Integer = 0, ProprTemp As String = "", Valor_S_Mascara As String = "", INSERT As String = ""
            Dim xCliente As String = "NÃO IDENTIFICADO", codigoItem As String = "0", Msg As String = Today.ToShortDateString & ":"
            Dim RotDiv As New ClasseRotinasDiversas
            Dim BancoDados As New ClasseBancoDados
            BancoDados.Abrir()
            If ListBox1.Items.Count = 0 Then Exit Sub
            ' The user's No here cancels the whole sale before anything is written.
            If MsgBoxResult.No = MsgBox("Gravar no livro caixa e subtrair itens do estoque?", vbYesNo, "vendas") Then Exit Sub
            Dim Itens(ListBox1.Items.Count - 1) As String
            'prepara o msg e valores
            For i = 0 To ListBox1.Items.Count - 1
                ' Val reads the number from the padded units field. The new stock is the stock
                ' shown when the item was picked minus the units, so 10 in stock and 3 sold stores
                ' 7.
                U = Val(Unidades(i))
                Est = Val(Estoque(i)) - U
                Msg += vbCrLf & Mid(ListBox1.Items(i).ToString, 1, 40)
                Itens(i) = ListBox1.Items(i).ToString
                If Codigo(i) <> Nothing Then
                    If Codigo(i).Length > 0 Then
                        'subtraindo do estoque pet-shop
                        Try
                            ' Stock and code are passed as parameters, while the subscriber id is
                            ' concatenated into the command text.
                            BancoDados.ComandoSQL = "UPDATE petshop SET estoque = @estoque WHERE id_assinante = " & Id_do_Assinante & " AND CODIGO_ITEM  = @codigo"
                            BancoDados.CriaComandoSQL()
                            BancoDados.AdicionaParametros("@estoque", Est)
                            BancoDados.AdicionaParametros("@codigo", Codigo(i))
                            If Not BancoDados.ExecutaSQL Then
                                MsgBox("Falha ao salvar dados no pet shop")
                            End If
                        Catch ex As Exception
                        End Try
                        'salvando no relatório de vendas
                        Try
                            BancoDados.LimparParametros()
                            ' The code for the report is the text after "|" in the list line, up
                            ' to 20 characters and trimmed. That is xCodigo_Item, not Codigo(i).
                            codigoItem = Mid(ListBox1.Items(i).ToString, InStr(1, ListBox1.Items(i).ToString, "|") + 1, 20).ToString.Trim()
                            INSERT = "INSERT INTO relat_vendas (id_assinante,Data,Codigo_Item,Unidades,Codigo_Proprietario) "
                            INSERT &= " VALUES ("
                            INSERT &= Id_do_Assinante.ToString & ", "
                            INSERT &= "@data, "
                            INSERT &= "@codigoitem, "
                            INSERT &= U.ToString & ", "
                            INSERT &= "@codprop)"
                            BancoDados.ComandoSQL = INSERT
                            BancoDados.CriaComandoSQL()
                            BancoDados.AdicionaParametros("@data", RotDiv.DataInvertida(Today.ToShortDateString, False))
                            BancoDados.AdicionaParametros("@codigoitem", codigoItem)
                            BancoDados.AdicionaParametros("@codprop", xCodProp)
                            If Not BancoDados.ExecutaSQL Then
                                MsgBox("Falha ao salvar dados em relatório de vendas")
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
                'salvando no Livro Caixa
                Try
                    ' Clears the parameters that the sales-report insert may have left before the
                    ' cash-book command is built.
                    Try
                        BancoDados.LimparParametros()
                    Catch ex As Exception

                    End Try

                    ' The first 20 characters span the units and item columns, and they become the
                    ' entry's "referente" text.
                    ProprTemp = Mid(ListBox1.Items(i).ToString, 1, 20).ToString.Trim
                    ' xCliente keeps "NÃO IDENTIFICADO" whenever the label is empty.
                    If LabelCliente.Text.Length > 0 Then
                        xCliente = LabelCliente.Text
                    End If
                    ' Characters 33-40 are the line's partial, the amount entered in the cash
                    ' book.
                    Valor_S_Mascara = Mid(ListBox1.Items(i).ToString, 33, 8).ToString.Trim

                    INSERT = "INSERT INTO livrocaixa (id_assinante, Codigo_Proprietario, data, cliente, cidade, referente, veterinario, entrada, saida, FormaDePgto) "
                    INSERT &= " VALUES ("
                    INSERT &= Id_do_Assinante.ToString & ", "
                    INSERT &= "@codprop, "
                    INSERT &= "@data, "
                    INSERT &= "@cliente, "
                    INSERT &= "@cidade, "
                    INSERT &= "@referente, "
                    ' The seller chosen in ComboBoxVendedor fills the veterinario column, and
                    ' saida is written as the literal '0,00'.
                    INSERT &= "@vendedor,"
                    INSERT &= "@entrada, "
                    INSERT &= "'0,00', "
                    INSERT &= "@formapgto)"
                    BancoDados.ComandoSQL = INSERT
                    BancoDados.CriaComandoSQL()
                    BancoDados.AdicionaParametros("@codprop", xCodProp)
                    BancoDados.AdicionaParametros("@data", RotDiv.DataInvertida(Today.ToShortDateString, False))
                    BancoDados.AdicionaParametros("@cliente", xCliente)
                    BancoDados.AdicionaParametros("@cidade", xCidade)
                    BancoDados.AdicionaParametros("@referente", ProprTemp)
                    BancoDados.AdicionaParametros("@vendedor", ComboBoxVendedor.Text)
                    BancoDados.AdicionaParametros("@entrada", Valor_S_Mascara)
                    BancoDados.AdicionaParametros("@formapgto", ComboBoxFormaPag.Text)
                    If Not BancoDados.ExecutaSQL Then
                        MsgBox("Falha ao salvar dados no Livro Caixa")
                    End If
                    BancoDados.LimparParametros()
                Catch ex As Exception
                End Try
            Next

            ' The total line is added to Msg only when the sale has more than one line.
            If ListBox1.Items.Count > 1 Then
                Msg += vbCrLf & "-------------------" & vbCrLf & "Total: R$ " & TextBoxTOTAL.Text
            End If
            Try
            Catch ex As Exception
            End Try
            MsgBox("Operação concluída.", MsgBoxStyle.OkOnly, "Controle de Estoque e Livro Caixa")
            BancoDados.Fechar()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the whole sale after confirmation: entry boxes, total, received and change go blank
    ''' and units go back to "1". Setting these boxes raises their TextChanged handlers, whose
    ''' catches leave the partial and change blank.
    ''' </summary>
    Private Sub ToolStripButtonLIMPAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLIMPAR.Click
        If vbNo = MsgBox("Excluir todos os itens da lista?", vbYesNo, "Lista de venda") Then Exit Sub
        Dim i As Integer
        Dim Unidades2(51) As String
        Dim Item2(51) As String
        Dim Preco2(51) As String
        Dim Parcial2(51) As String
        Dim Total2(51) As String
        Dim Estoque2(51) As String
        Dim xCodigo_Item2(51) As String

        i = 0
        Do
            'novas matrizes
            Unidades2(i) = ""
            Item2(i) = ""
            Preco2(i) = ""
            Parcial2(i) = ""
            Total2(i) = ""
            Estoque2(i) = ""
            xCodigo_Item2(i) = ""
            i += 1
        Loop Until i > 50
        TextBoxUNITARIO.Text = ""
        TextBoxESTOQUE.Text = ""
        TextBoxUNIDADE.Text = "1"
        TextBoxPARCIAL.Text = ""
        TextBoxTOTAL.Text = ""
        TextBoxRECEBIDO.Text = ""
        TextBoxTROCO.Text = ""
        ListBox1.Items.Clear()
        ' Empties the member arrays too, so no code or partial of the old lines reaches the new ones.
        CarregaVetores()
    End Sub

    ''' <summary>
    ''' Shows the selected product's purchase price (column 5), with its name (column 0) as the
    ''' title. With no selection the error is swallowed and nothing appears.
    ''' </summary>
    Private Sub ToolStripButtonINFORMACOES_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonINFORMACOES.Click
        Try
            MsgBox("Preço de compra: R$ " & Format(CDbl(Produtos(ComboBoxITEM.SelectedIndex, 5)), "##,##0.00"), , Produtos(ComboBoxITEM.SelectedIndex, 0))

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButtonIMPRIMIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonIMPRIMIR.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds the sale as plain text: date header, optional customer block, column header, the
    ''' first 50 characters of each list line, a rule and the total. The column header lines up with
    ''' the fixed-width fields. The printed page passes True to include the customer, and the
    ''' clipboard copy passes False.
    ''' </summary>
    Private Function ListaDeVendas(ByVal cliente As Boolean) As String
        Dim RotDiv As New ClasseRotinasDiversas
        Dim ex As Integer
        Dim Endereco As String = ""
        'Painel de informações
        Dim AreaDeImpressao As String = Today.ToShortDateString & "    *** RELATÓRIO DE SERVIÇOS E PRODUTOS ***"
        If cliente Then
            If xProp.Length > 0 Then
                ' The address is read from clientes by xCodProp, and only when a customer name is
                ' known.
                Endereco = RotDiv.RetornaConteudoCampo("SELECT Endereco FROM clientes WHERE Codigo_Proprietario = " & xCodProp)
                AreaDeImpressao &= vbCrLf & vbCrLf & "Cliente: " & xProp
                AreaDeImpressao &= vbCrLf & "Endereço: " & Endereco
            End If
        End If
        AreaDeImpressao &= vbCrLf & vbCrLf & "UN.  ITEM             UNIT.     PARC.     SUBTOTAL"
        For ex = 0 To ListBox1.Items.Count - 1
            ' Characters 1-50 run from units through subtotal, leaving out stock and item code.
            AreaDeImpressao &= vbCrLf & Mid(ListBox1.Items(ex), 1, 50)
        Next
        AreaDeImpressao &= vbCrLf & RotDiv.Replicar(63, "=")
        AreaDeImpressao &= vbCrLf & vbCrLf & "Total: R$ " & TextBoxTOTAL.Text
        Return AreaDeImpressao

    End Function

    ''' <summary>
    ''' Draws one page: logo, clinic name, a rule and the header notice, then the sales text in a
    ''' rectangle inside the margins. Each margin is a tenth of the paper size, so a paper width of
    ''' 800 gives a margin of 80 and a print width of 640. Text below the bottom margin is cut off,
    ''' because only one page is produced.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim RotDiv As New ClasseRotinasDiversas
        Dim DadosConfig As ClasseRotinasDiversas.DadosConfig
        Try
            Dim myGraphics As Graphics = e.Graphics
            'DEFININDO AS DIMENSÕES DE IMPRESSÂO
            Dim TAMANHO_PAPEL As String = PrintDocument1.DefaultPageSettings.PaperSize.PaperName
            'DEFININDO ELEMENTOS BASEADOS NA LARGURA DO PAPEL
            Dim LARGURA_PADRÂO As Integer = PrintDocument1.DefaultPageSettings.PaperSize.Width   '(612 carta = 21,59cm)
            Dim ALTURA_PADRÂO As Integer = PrintDocument1.DefaultPageSettings.PaperSize.Height   '(792 carta = 27,94cm)
            Dim MARGEM_PADRÃO_X As Single = PrintDocument1.DefaultPageSettings.PaperSize.Width / 10
            Dim MARGEM_PADRÃO_Y As Single = PrintDocument1.DefaultPageSettings.PaperSize.Height / 10
            Dim MARGEM_DEFAULT_X As Single = MARGEM_PADRÃO_X
            Dim MARGEM_DEFAULT_Y As Single = MARGEM_PADRÃO_Y
            Dim FONTE_PADRÂO_A3 As Font = New Font("Courier New", 16, FontStyle.Bold)
            Dim FONTE_PADRÂO_A8 As Font = New Font("Courier New", 8, FontStyle.Bold)
            Dim FONTE_PADRÂO_A12 As Font = New Font("Courier New", 12, FontStyle.Bold)
            ' Vertical position of the next block, starting at 50 and advancing by each font's
            ' line height after every line drawn.
            Dim INICIO_Y As Integer = 50
            Dim FORMATO_DA_TABELA_DIREITA As StringFormat = New StringFormat(StringFormat.GenericDefault)
            FORMATO_DA_TABELA_DIREITA.Alignment = StringAlignment.Far
            Dim FORMATO_DA_TABELA_ESQUERDA As StringFormat = New StringFormat(StringFormat.GenericDefault)
            FORMATO_DA_TABELA_ESQUERDA.Alignment = StringAlignment.Near
            Dim FORMATO_DA_TABELA_CENTRALIZADO As StringFormat = New StringFormat(StringFormat.GenericDefault)
            FORMATO_DA_TABELA_CENTRALIZADO.Alignment = StringAlignment.Center

            'TEXTO
            Dim Texto_a_Imprimir1 As String
            'ESCREVENDO O TEXTO A SER IMPRESSO
            Dim LARGURA_DE_IMPRESSÃO As Integer = LARGURA_PADRÂO - 2 * MARGEM_PADRÃO_X
            'Carregando Logotipo
            myGraphics.DrawImage(Drawing.Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Arquivos", "BMP", "Logotipo.bmp")), MARGEM_PADRÃO_X, INICIO_Y)
            DadosConfig = RotDiv.CarregaConfig
            Texto_a_Imprimir1 = DadosConfig.NomeDaClinica
            Texto_a_Imprimir1 = RotDiv.CentraCourier(FONTE_PADRÂO_A3.SizeInPoints, LARGURA_PADRÂO, Texto_a_Imprimir1)
            myGraphics.DrawString(Texto_a_Imprimir1, FONTE_PADRÂO_A3, Brushes.Black, 50, INICIO_Y)
            INICIO_Y += FONTE_PADRÂO_A3.Height
            Try
                ' The rule matches the header notice's length. If the notice is Nothing, .Length
                ' raises and the catch picks 60 underscores for A4 or 30 otherwise.
                Texto_a_Imprimir1 = RotDiv.Replicar(DadosConfig.AvisoCabecalho.Length, "_")
            Catch ex As Exception
                Texto_a_Imprimir1 = IIf(TAMANHO_PAPEL = "A4", RotDiv.Replicar(60, "_"), RotDiv.Replicar(30, "_"))
            End Try
            Texto_a_Imprimir1 = RotDiv.CentraCourier(FONTE_PADRÂO_A8.SizeInPoints, LARGURA_PADRÂO, Texto_a_Imprimir1)
            myGraphics.DrawString(Texto_a_Imprimir1, FONTE_PADRÂO_A8, Brushes.Black, 50, INICIO_Y)
            INICIO_Y += FONTE_PADRÂO_A8.Height
            'Aqui vai o cabeçalho
            Texto_a_Imprimir1 = DadosConfig.AvisoCabecalho
            Try
                Texto_a_Imprimir1 = RotDiv.CentraCourier(FONTE_PADRÂO_A8.SizeInPoints, LARGURA_PADRÂO, Texto_a_Imprimir1)
                myGraphics.DrawString(Texto_a_Imprimir1, FONTE_PADRÂO_A8, Brushes.Black, 50, INICIO_Y)
                INICIO_Y += FONTE_PADRÂO_A8.Height
            Catch ex As Exception

            End Try
            INICIO_Y += 30

            Texto_a_Imprimir1 = ListaDeVendas(True)
            e.Graphics.DrawString(Texto_a_Imprimir1, FONTE_PADRÂO_A8, Brushes.Black, New RectangleF(MARGEM_PADRÃO_X, INICIO_Y, LARGURA_DE_IMPRESSÃO, ALTURA_PADRÂO - INICIO_Y - MARGEM_DEFAULT_Y), FORMATO_DA_TABELA_ESQUERDA)

            myGraphics.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads products before filling the combo, so the combo shows names from rows 0 to regs - 1 in
    ''' Produtos order. The sellers combo is filled next and its first entry preselected. Errors
    ''' from an empty table are swallowed.
    ''' </summary>
    Private Sub FormpetshopVendas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CarregaVetores()
        Dim [SELECT] As String = "SELECT * FROM petshop WHERE id_assinante = " & Id_do_Assinante & " ORDER BY PRODUTO"
        Dim RotDiv As New ClasseRotinasDiversas
        Dim BancoDados As New ClasseBancoDados
        Dim regs As Integer
        BancoDados.Abrir()
        regs = BancoDados.TotalDeRegistros("petshop")
        BancoDados.Fechar()
        Dim i As Integer
        Try
            For i = 0 To regs - 1
                ComboBoxITEM.Items.Add(Produtos(i, 0))
            Next
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default

        Dim vMatriz As Array
        Try
            vMatriz = RotDiv.CriaMatrizCampos("vendedores", "SELECT vendedor FROM vendedores WHERE id_assinante = " & Id_do_Assinante & " ORDER BY vendedor")
            ComboBoxVendedor.Items.Clear()
            For i = 0 To vMatriz.Length - 1
                ComboBoxVendedor.Items.Add(vMatriz(i, 0))
            Next
        Catch ex As Exception
        End Try
        Try
            ComboBoxVendedor.SelectedIndex = 0
        Catch ex As Exception

        End Try
        LabelCliente.Text = xProp

    End Sub

    ''' <summary>
    ''' Reloads Produtos from the database and resizes the eight per-line arrays, which also empties
    ''' them. It reads the rows in product order, calling Read once for each of the Cont rows that
    ''' TotalDeRegistros reports.
    ''' </summary>
    Private Sub CarregaVetores()
        Dim i, Cont As Integer
        Dim RotDiv As New ClasseRotinasDiversas
        Dim BancoDados As New ClasseBancoDados
        BancoDados.Abrir()

        Try
            Dim strSQL As String
            strSQL = "SELECT * FROM petshop " & " WHERE id_assinante = " & Id_do_Assinante & "  ORDER BY PRODUTO"
            Cont = BancoDados.TotalDeRegistros("petshop")
            ' Columns: 0 name, 1 sale price, 2 item code, 3 barcode, 4 stock, 5 purchase price.
            ' The per-line arrays get bounds 0..100 whatever the number of products, the room that
            ' ToolStripButtonEXCLUIR's arrays give a list.
            ReDim Produtos(Cont, 6)
            ReDim Unidades(100)
            ReDim Item(100)
            ReDim Preco(100)
            ReDim Parcial(100)
            ReDim SubTotal(100)
            ReDim Estoque(100)
            ReDim Codigo(100)
            ReDim xCodigo_Item(100)

            BancoDados.AtivaRdrRegistro((strSQL))
            For i = 0 To Cont - 1
                BancoDados.rdrRegistro.Read()
                ' Each column is read in its own Try, so a column that fails to read leaves that
                ' cell Nothing and the other columns still load.
                Try
                    Produtos(i, 0) = BancoDados.rdrRegistro("PRODUTO")
                Catch ex As Exception
                End Try
                Try
                    Produtos(i, 1) = BancoDados.rdrRegistro("PRECO_VENDA")
                Catch ex As Exception
                End Try
                Try
                    Produtos(i, 2) = BancoDados.rdrRegistro("Codigo_Item")
                Catch ex As Exception
                End Try
                Try
                    Produtos(i, 3) = BancoDados.rdrRegistro("CodigoDeBarra")
                Catch ex As Exception
                End Try
                Try
                    Produtos(i, 4) = BancoDados.rdrRegistro("Estoque")
                Catch ex As Exception
                End Try
                Try
                    Produtos(i, 5) = BancoDados.rdrRegistro("Preco_Compra")
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        BancoDados.Fechar()
    End Sub

    ''' <summary>
    ''' Keeps the partial equal to units times unit price as the user types. Text that is not
    ''' numeric leaves the partial unchanged.
    ''' </summary>
    Private Sub TextBoxUNIDADE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxUNIDADE.TextChanged
        Try
            TextBoxPARCIAL.Text = Format(CDbl(TextBoxUNIDADE.Text) * CDbl(TextBoxUNITARIO.Text), "#,##0.00")
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same computation as TextBoxUNIDADE_TextChanged, called by AdicionarItemALista before it
    ''' checks the partial.
    ''' </summary>
    Private Sub FormataParcial()
        Try
            TextBoxPARCIAL.Text = Format(CDbl(TextBoxUNIDADE.Text) * CDbl(TextBoxUNITARIO.Text), "#,##0.00")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Both this handler and SelectedIndexChanged run PoemValores, so clicking the combo also
    ''' refreshes the boxes for the current selection.
    ''' </summary>
    Private Sub ComboBoxITEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxITEM.Click
        PoemValores()
    End Sub

    ''' <summary>
    ''' Enter in the combo or in these boxes adds the item. When the combo text matches no entry and
    ''' starts with a number, it is looked up as a barcode in Produtos column 3. Selecting the
    ''' matching row raises SelectedIndexChanged, which fills price and partial before the add.
    ''' </summary>
    Private Sub ComboBoxITEM_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBoxITEM.KeyPress, TextBoxPARCIAL.KeyPress, TextBoxUNITARIO.KeyPress, TextBoxTOTAL.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            If ComboBoxITEM.SelectedIndex = -1 Then
                If Val(ComboBoxITEM.Text) > 0 Then
                    Dim xIndice As Integer
                    For xIndice = 0 To ComboBoxITEM.Items.Count - 1
                        If Produtos(xIndice, 3) = ComboBoxITEM.Text Then
                            ComboBoxITEM.SelectedIndex = xIndice
                            ComboBoxITEM.SelectionStart = 0
                            ComboBoxITEM.SelectionLength = ComboBoxITEM.Text.Length
                            Exit For
                        End If
                    Next
                End If
            End If
            AdicionarItemALista()
        End If
    End Sub

    Private Sub ComboBoxITEM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxITEM.SelectedIndexChanged
        PoemValores()
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Change is the amount received minus the total, so 50 received on 37.50 gives 12.50. It is
    ''' blank when either value is not numeric.
    ''' </summary>
    Private Sub TextBoxRECEBIDO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxRECEBIDO.TextChanged
        Try
            TextBoxTROCO.Text = Format(CDbl(TextBoxRECEBIDO.Text) - CDbl(TextBoxTOTAL.Text), "#,##0.00")
        Catch ex As Exception
            TextBoxTROCO.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' After the sale, CarregaVetores rereads stock and empties the arrays, and the list box is
    ''' left as it is.
    ''' </summary>
    Private Sub BtnVender_Click(sender As System.Object, e As System.EventArgs) Handles BtnVender.Click
        Vender()
        CarregaVetores()
    End Sub

    ''' <summary>
    ''' Opens the customer search only when no customer is set, then reads the chosen customer's
    ''' name from clientes. An empty code from the search cancels. The code is also copied to the
    ''' shared CodigoRegComprador, and any error is swallowed.
    ''' </summary>
    Private Sub ToolStripButtonSelecionarCliente_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonSelecionarCliente.Click
        Try
            If Val(xCodProp) = 0 Then
                Dim xPesq As New FormClientesLocalizar
                xPesq.ShowDialog()
                xCodProp = xPesq.strCodigoDoProprietario
                If xCodProp.Length = 0 Then
                    MsgBox("Operação cancelada")
                    Exit Sub
                Else
                    Dim DadosBd As New ClasseBancoDados
                    Dim [SELECT] As String
                    DadosBd.Abrir()
                    [SELECT] = "SELECT NomeCompleto FROM clientes WHERE Codigo_Proprietario = " & xCodProp & " AND id_assinante = " & Id_do_Assinante
                    DadosBd.AtivaRdrRegistro(([SELECT]))
                    DadosBd.rdrRegistro.Read()
                    xProp = DadosBd.rdrRegistro(0).ToString
                End If
            End If
            LabelCliente.Text = xProp
            CodigoRegComprador = xCodProp
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the sale text without the customer block to the clipboard for pasting elsewhere.
    ''' </summary>
    Private Sub btnListaDeVendas_Click(sender As System.Object, e As System.EventArgs) Handles btnListaDeVendas.Click
        Try
            Clipboard.SetText(ListaDeVendas(False))
            MsgBox("Copiado lista de vendas para a memória." & vbCrLf & "Utilize [Ctrl/V] para colar o texto.", MsgBoxStyle.OkOnly, "Lista de Vendas")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
