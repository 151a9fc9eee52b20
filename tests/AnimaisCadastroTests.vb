Imports System.Reflection

''' <summary>
''' The patient record (FormAnimaisCadastro) of the demonstration clinic, driven through its buttons.
''' </summary>
Public Class AnimaisCadastroTests

    ''' <summary>
    ''' Each test starts from a freshly dropped database and resets the answer to OK. It then
    ''' switches to subscriber 2, the demonstration clinic, and runs Personalizar for it.
    ''' </summary>
    Private Sub Preparar()
        NovoBanco()
        Resposta = DialogResult.OK
        ' This is set after NovoBanco because NovoBanco sets Id_do_Assinante to 0.
        Id_do_Assinante = 2
        Call New ClasseRotinasDiversas().Personalizar()
    End Sub

    ''' <summary>Maria Teste and her dog Rex (Labrador), put straight in the database: {animal, owner}.</summary>
    Private Function Rex() As String()
        ' Both statements run in one command. ExecuteScalar returns the first result, the
        ' LAST_INSERT_ID of the new client, which is used as the owner's code.
        Dim Prop As String = Consultar("INSERT INTO clientes (id_assinante, NomeCompleto) VALUES (2, 'Maria Teste'); SELECT LAST_INSERT_ID()").ToString
        ' The animal copies its species, breed and breed code from the Labrador row of racas.
        ' Another test expects that row with species CANINA.
        Dim Animal As String = Consultar("INSERT INTO animais (id_assinante, Codigo_Proprietario, NomeCompleto, NomeAnimal, Especie, Raca, Codigo_Raca) " &
                                         "SELECT 2, " & Prop & ", 'Maria Teste', 'Rex', Especie, Raca, Codigo_Raca FROM racas WHERE Raca = 'Labrador'; SELECT LAST_INSERT_ID()").ToString
        Return {Animal, Prop}
    End Function

    ''' <summary>
    ''' Opens the record in EDITAR mode with the animal code first and the owner code second, as Rex
    ''' returns them. Call it inside Executar so the form lives on the UI thread.
    ''' </summary>
    Private Function Ficha(ByVal Codigos() As String) As FormAnimaisCadastro
        Dim f As New FormAnimaisCadastro(Codigos(0), Codigos(1), "EDITAR")
        f.Show()
        Return f
    End Function

    ''' <summary>On the UI thread: answers the first window (not a message box) of that title or type name with Responder.</summary>
    Private Sub AoAbrir(ByVal Janela As String, ByVal Responder As Action(Of Form))
        ' This Timer has Interval and Tick, so it is the Windows Forms timer, whose ticks run on
        ' the calling thread's message loop. AoAbrir must therefore be called on the UI thread
        ' before the click that opens the window. Ticks keep coming while that window is shown
        ' modally.
        Dim Relogio As New Timer With {.Interval = 100}
        AddHandler Relogio.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         ' Message boxes are skipped because Ambiente's
                                         ' ResponderCaixas answers them. Stopping the timer before
                                         ' Responder ensures a window is answered once.
                                         If f.GetType.Name <> "MessageBoxForm" AndAlso (f.GetType.Name = Janela OrElse f.Text = Janela) Then
                                             Relogio.Stop()
                                             Responder(f)
                                             Exit For
                                         End If
                                     Next
                                 End Sub
        Relogio.Start()
    End Sub

    <Fact>
    Public Sub AdicionarSavesANewOwnerWithHerAnimalAndEditarShowsThem()
        Preparar()
        Executar(Sub()
                     ' Codes "0", "0" with this mode mean no owner or animal exists yet; one
                     ' Gravar must create both.
                     Dim f As New FormAnimaisCadastro("0", "0", "ADICIONARNOVOPROPRIETARIO")
                     f.Show()
                     f.NomeCompletoTextBox.Text = "Maria Teste"
                     f.NomeAnimalTextBox.Text = "Rex"
                     f.EspecieComboBox.Text = "CANINA"
                     f.RacaComboBox.Text = "Labrador"
                     ' The date is typed as day/month/year, and the database is expected to hold
                     ' it as year, month and day digits without separators.
                     f.DataRetornoTextBox.Text = "15/03/2026"
                     f.btnGravar.PerformClick()
                     f.Close()
                 End Sub)
        ' The new codes are found by name, since the form does not hand back the ids it created.
        Dim Prop As String = Consultar("SELECT Codigo_Proprietario FROM clientes WHERE id_assinante = 2 AND NomeCompleto = 'Maria Teste'").ToString
        Dim Animal As String = Consultar("SELECT Codigo_Animal FROM animais WHERE id_assinante = 2 AND NomeAnimal = 'Rex' AND Codigo_Proprietario = " & Prop).ToString
        Assert.Equal("20260315", Consultar("SELECT DataRetorno FROM animais WHERE Codigo_Animal = " & Animal))
        ' Comparing with racas checks that the breed typed as text was stored with the code of the
        ' CANINA Labrador row.
        Assert.Equal(Consultar("SELECT Codigo_Raca FROM racas WHERE Especie = 'CANINA' AND Raca = 'Labrador'"), Consultar("SELECT Codigo_Raca FROM animais WHERE Codigo_Animal = " & Animal))
        Executar(Sub()
                     ' Reopening the saved codes in EDITAR mode checks the round trip, including
                     ' the owner's name in LabelNomeProp3.
                     Dim f As FormAnimaisCadastro = Ficha({Animal, Prop})
                     Assert.Equal({"Maria Teste", "Rex", "Labrador", "15/03/2026", "Maria Teste"},
                                  {f.NomeCompletoTextBox.Text, f.NomeAnimalTextBox.Text, f.RacaComboBox.Text, f.DataRetornoTextBox.Text, f.LabelNomeProp3.Text})
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub GravarUpdatesTheAnimalTheOwnersTableAndTheDebtorOwnerInRed()
        Preparar()
        Dim Codigos() As String = Rex()
        ' A second animal of the same owner gives btnProximo a next record to move to.
        Consultar("INSERT INTO animais (id_assinante, Codigo_Proprietario, NomeAnimal) VALUES (2, " & Codigos(1) & ", 'Tobi')")
        Executar(Sub()
                     Dim f As FormAnimaisCadastro = Ficha(Codigos)
                     f.NomeAnimalTextBox.Text = "Rex II"
                     f.PesoTextBox.Text = "32"
                     ' Amounts use a comma as the decimal separator, as the form receives them.
                     f.SaldoDevedorTextBox.Text = "100,00"
                     f.DevedorCheckBox.Checked = True
                     f.btnGravar.PerformClick()
                     ' The red owner label and the new name already in the grid show that Gravar
                     ' also refreshed the header and the table tab.
                     Assert.Equal(Drawing.Color.Red, f.LabelNomeProp0.ForeColor)
                     Assert.Equal("Rex II", f.DataGridView1.Item("NomeAnimal", 0).Value)
                     f.TabControlanimais.SelectedTab = f.TabPageTabela
                     ' With the table tab selected, btnProximo moves to the next animal of the
                     ' owner, Tobi.
                     f.btnProximo.PerformClick()
                     Assert.Equal("Tobi", f.NomeAnimalTextBox.Text)
                     ' A balance below one real is still asked about before the debt is cleared.
                     f.SaldoDevedorTextBox.Text = "0,50"
                     ' Answering No to that question keeps the debt, so the box goes back to
                     ' checked.
                     Resposta = DialogResult.No
                     f.DevedorCheckBox.Checked = False
                     Assert.True(f.DevedorCheckBox.Checked)
                     f.Close()
                 End Sub)
        ' Peso comes back as the text "32" and the owner's Devedor as "S". A total of 2 animals
        ' shows that Gravar updated Rex rather than inserting another row.
        Assert.Equal("32", Consultar("SELECT Peso FROM animais WHERE Codigo_Animal = " & Codigos(0)))
        Assert.Equal("S", Consultar("SELECT Devedor FROM clientes WHERE Codigo_Proprietario = " & Codigos(1)))
        Assert.Equal(2L, CLng(Consultar("SELECT COUNT(*) FROM animais")))
    End Sub

    ''' <summary>Types into the grid as the user does: Pares are column, text...; Linha -1 is the new line.</summary>
    Private Sub Digitar(ByVal Grade As DataGridView, ByVal Linha As Integer, ParamArray Pares() As String)
        ' The current cell is first moved to the chosen row (the new-row index for -1), so
        ' CurrentRow stays that row for every pair after.
        Grade.CurrentCell = Grade.Rows(If(Linha < 0, Grade.NewRowIndex, Linha)).Cells(Pares(0))
        ' Pares hold a column name, then its text; an odd count fails at Pares(i + 1).
        For i As Integer = 0 To Pares.Length - 1 Step 2
            Grade.CurrentCell = Grade.CurrentRow.Cells(Pares(i))
            ' BeginEdit, typing into EditingControl, NotifyCurrentCellDirty and EndEdit follow
            ' what a user does. The grid's own edit and commit events run, and on the new row a
            ' real row is created.
            Grade.BeginEdit(True)
            Grade.EditingControl.Text = Pares(i + 1)
            Grade.NotifyCurrentCellDirty(True)
            Grade.EndEdit()
        Next
    End Sub

    <Fact>
    Public Sub HotelStayIsAddedEditedAndDeleted()
        Preparar()
        Dim Codigos() As String = Rex()
        Executar(Sub()
                     Dim f As FormAnimaisCadastro = Ficha(Codigos)
                     f.TabControlanimais.SelectedTab = f.TabPage2
                     ' The stay is typed into the grid's new row and only then saved by
                     ' btnHotelAdicionar.
                     Digitar(f.DataGridViewHotel, -1, "Entrada", "10/03/2026", "Saida", "12/03/2026", "Valor", "150,00", "Pago", "N")
                     f.btnHotelAdicionar.PerformClick()
                     ' The database holds the entry date as yyyyMMdd while the grid shows it as
                     ' dd/MM/yyyy.
                     Assert.Equal("20260310", Consultar("SELECT Entrada FROM hotel WHERE Codigo_Animal = " & Codigos(0)))
                     Assert.Equal("10/03/2026", f.DataGridViewHotel.Item("Entrada", 0).Value)
                     Digitar(f.DataGridViewHotel, 0, "Pago", "S")
                     f.btnHotelEditar.PerformClick()
                     Assert.Equal("S", Consultar("SELECT Pago FROM hotel WHERE Codigo_Animal = " & Codigos(0)))
                     Resposta = DialogResult.Yes
                     ' The current cell picks the stay that btnHotelExcluir deletes; Yes answers
                     ' its confirmation.
                     f.DataGridViewHotel.CurrentCell = f.DataGridViewHotel.Item(1, 0)
                     f.btnHotelExcluir.PerformClick()
                     f.Close()
                 End Sub)
        ' The count is over the whole table, which is valid because the database was new.
        Assert.Equal(0L, CLng(Consultar("SELECT COUNT(*) FROM hotel")))
    End Sub

    <Fact>
    Public Sub GroomingRowIsAddedEditedAndDeleted()
        Preparar()
        Dim Codigos() As String = Rex()
        Executar(Sub()
                     Dim f As FormAnimaisCadastro = Ficha(Codigos)
                     f.TabControlanimais.SelectedTab = f.TabPage3
                     ' The date is typed in the current culture's short format; the Animal column
                     ' is not typed.
                     Digitar(f.DataGridViewTosa, -1, "Data", Today.ToShortDateString, "Hora", "10:00", "Procedimento", "Banho", "R$", "50,00", "Pg", "N", "Tosador", "Carla Tosadora")
                     f.btnTosaCadastrar.PerformClick()
                     ' The form fills the Animal cell itself with the record's animal name.
                     Assert.Equal({"Rex", "Carla Tosadora"}, {f.DataGridViewTosa.Item("Animal", 0).Value, f.DataGridViewTosa.Item("Tosador", 0).Value})
                     Digitar(f.DataGridViewTosa, 0, "Procedimento", "Banho e tosa")
                     f.btnTosaEditar.PerformClick()
                     Assert.Equal("Banho e tosa", Consultar("SELECT Procedimento FROM bthorarios WHERE Codigo_Animal = " & Codigos(0)))
                     Resposta = DialogResult.Yes
                     ' Row 0 is made current so btnTosaExcluir deletes that appointment.
                     f.DataGridViewTosa.CurrentCell = f.DataGridViewTosa.Item(0, 0)
                     f.btnTosaExcluir.PerformClick()
                     f.Close()
                 End Sub)
        Assert.Equal(0L, CLng(Consultar("SELECT COUNT(*) FROM bthorarios")))
    End Sub
    <Fact>
    Public Sub AppliedVaccineIsAddedAndDeletedInItsDialog()
        Preparar()
        Dim Codigos() As String = Rex()
        ' Yes is set before Executar, so every message box of this test, including the deletion's,
        ' is answered Yes.
        Resposta = DialogResult.Yes
        Executar(Sub()
                     Dim f As FormAnimaisCadastro = Ficha(Codigos)
                     f.TabControlanimais.SelectedTab = f.TabPage1
                     ' The answer is armed before the click, since the click waits while
                     ' FormVacAplic is open and would otherwise never return.
                     AoAbrir("FormVacAplic", Sub(d)
                                                 CType(d, FormVacAplic).TextBoxVacinaAplicada.Text = "V10"
                                                 CType(d, FormVacAplic).ButtonOk.PerformClick()
                                             End Sub)
                     f.ButtonVacAdicionar.PerformClick()
                     Assert.Equal("V10", Consultar("SELECT VacinaAplicada FROM vacinasaplicadas WHERE Codigo_Animal = " & Codigos(0)))
                     ' Today's short date and V10 in the first grid row show that adding also
                     ' reloaded DataGridViewRelatVac.
                     Assert.Equal({Today.ToShortDateString, "V10"}, {f.DataGridViewRelatVac.Item(0, 0).Value, f.DataGridViewRelatVac.Item(1, 0).Value})
                     ' The dialog that ButtonVacAplicEditar opens is answered with Excluir,
                     ' removing the only applied vaccine.
                     AoAbrir("FormVacAplic", Sub(d) CType(d, FormVacAplic).ButtonExcluir.PerformClick())
                     f.ButtonVacAplicEditar.PerformClick()
                     f.Close()
                 End Sub)
        Assert.Equal(0L, CLng(Consultar("SELECT COUNT(*) FROM vacinasaplicadas")))
    End Sub

    <Fact>
    Public Sub CashBookEntryLandsWithTheOwnersCode()
        Preparar()
        Dim Codigos() As String = Rex()
        Resposta = DialogResult.Yes
        Executar(Sub()
                     Dim f As FormAnimaisCadastro = Ficha(Codigos)
                     ' The cash book entry is expected to take its date and amount from these two
                     ' boxes of the record.
                     f.DataAlteracaoTextBox.Text = Today.ToShortDateString
                     f.CreditoTextBox.Text = "80,00"
                     AoAbrir("Livro Caixa - Serviços Prestados", Sub(d)
                                                                     ' The first TextBox among the dialog's direct
                                                                     ' controls gets the description. The AcceptButton
                                                                     ' cast fails if the dialog has none.
                                                                     d.Controls.OfType(Of TextBox).First.Text = "Consulta Rex"
                                                                     CType(d.AcceptButton, Button).PerformClick()
                                                                 End Sub)
                     f.btnLivoCaixa.PerformClick()
                     ' Exactly one row besides the new-row line shows the entry was loaded back
                     ' into the record's financial grid.
                     Assert.Equal(1, f.DataGridViewRelatFinanc.Rows.Cast(Of DataGridViewRow).Count(Function(l) Not l.IsNewRow))
                     f.Close()
                 End Sub)
        ' The entry is found by its text and amount, and it must carry the owner's code.
        Assert.Equal(Codigos(1), Consultar("SELECT Codigo_Proprietario FROM livrocaixa WHERE Referente = 'Consulta Rex' AND Entrada = '80,00'").ToString)
    End Sub

    <Fact>
    Public Sub AtestadoDeSaudeIsWrittenWithTheAnimalsName()
        Preparar()
        Dim Codigos() As String = Rex()
        Dim Pasta As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Arquivos", "Impressos")
        IO.Directory.CreateDirectory(Pasta) ' as the build makes it beside the program
        ' The old file is removed so the read below sees only what this run wrote; File.Delete
        ' does nothing when the file is absent.
        IO.File.Delete(IO.Path.Combine(Pasta, "Atestado de Saúde.rtf"))
        Executar(Sub()
                     Dim f As FormAnimaisCadastro = Ficha(Codigos)
                     f.AtestadoDeSaúdeToolStripMenuItem.PerformClick()
                     f.Close()
                 End Sub)
        Dim Documento As String = IO.File.ReadAllText(IO.Path.Combine(Pasta, "Atestado de Saúde.rtf"))
        Assert.StartsWith("{\rtf1", Documento)
        ' RTF writes é and ç as \'e9 and \'e7, so the text is checked in that escaped form.
        Assert.Contains("animal Rex, esp\'e9cie CANINA, ra\'e7a Labrador", Documento)
        Assert.Contains("de Maria Teste", Documento)
    End Sub

    <Fact>
    Public Sub EveryLineBreakOfAFieldBecomesAnRtfParagraph()
        ' Each CR LF pair becomes \par followed by a space, the last one included.
        Assert.Equal("a\par b\par c\par ", New ClasseRotinasDiversas().TransformaRtf("a" & vbCrLf & "b" & vbCrLf & "c" & vbCrLf))
    End Sub

    <Fact>
    Public Sub AReplacementHoldingTheSearchedTextIsMadeOnce()
        ' The call runs on a task with a 10 second wait, so a replacement that keeps finding its
        ' own output fails the test instead of hanging it. Doubling the single quote gives
        ' d''Ávila.
        Dim Troca = Threading.Tasks.Task.Run(Function() New ClasseRotinasDiversas().LocalizarSubstituir("d'Ávila", "'", "''"))
        Assert.True(Troca.Wait(10000), "LocalizarSubstituir não terminou")
        Assert.Equal("d''Ávila", Troca.Result)
    End Sub

    <Fact>
    Public Sub HemogramaCaoIsFilledWithTheAnimalsName()
        Preparar()
        Dim Codigos() As String = Rex()
        Dim Arquivo As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Arquivos", "Impressos", "HemogramaCao.rtf")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Arquivo)) ' as the build makes it beside the program
        ' The old file is removed so a file left by an earlier run cannot pass the test.
        IO.File.Delete(Arquivo)
        Executar(Sub()
                     Dim f As FormAnimaisCadastro = Ficha(Codigos)
                     f.HemogramaCaesToolStripMenuItem.PerformClick()
                     f.Close()
                 End Sub)
        Dim Documento As String = IO.File.ReadAllText(Arquivo)
        Assert.Contains("Rex", Documento)
        Assert.Contains("Maria Teste", Documento)
    End Sub

    <Fact>
    Public Sub VaccineCardPageIsDrawnAndItsGraphicsLeftUndisposed()
        Preparar()
        Dim Codigos() As String = Rex()
        ' The page is drawn onto an 850 by 1200 bitmap through g, which the test owns and
        ' disposes.
        Using Pagina As New Drawing.Bitmap(850, 1200), g As Drawing.Graphics = Drawing.Graphics.FromImage(Pagina)
            g.Clear(Drawing.Color.White)
            Executar(Sub()
                         Dim f As FormAnimaisCadastro = Ficha(Codigos)
                         Dim Args As New Drawing.Printing.PrintPageEventArgs(g, New Drawing.Rectangle(0, 0, 827, 1169), New Drawing.Rectangle(0, 0, 827, 1169), f.PrintDocument1.DefaultPageSettings)
                         ' PrintDocument1_PrintPage is private, so it is invoked by reflection
                         ' with PrintDocument1 as the sender.
                         GetType(FormAnimaisCadastro).GetMethod("PrintDocument1_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.PrintDocument1, Args})
                         f.Close()
                     End Sub)
            g.DrawLine(Drawing.Pens.Black, 0, 0, 1, 1) ' throws once the drawing has disposed it
            ' The animal's name at its position of CartVacPosCampos.svt (40, 73) left ink on the page.
            Assert.True(Enumerable.Range(40, 40).Any(Function(x) Enumerable.Range(73, 15).Any(Function(y) Pagina.GetPixel(x, y).R < 128)))
        End Using
    End Sub

    <Fact>
    Public Sub AttachmentIsCopiedToTheAnimalsFolderAndDeleted()
        Preparar()
        Dim Codigos() As String = Rex()
        ' The source is written to the temp folder; its copy is expected under Arquivos\Anexos in
        ' a folder named after the animal's code.
        Dim Arquivo As String = IO.Path.Combine(IO.Path.GetTempPath, "exame_rex.txt")
        IO.File.WriteAllText(Arquivo, "hemograma")
        Dim Copia As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Arquivos", "Anexos", Codigos(0), "exame_rex.txt")
        Dim Listado As String = ""
        ' Yes answers the confirmation of btnExcluirAnexo.
        Resposta = DialogResult.Yes
        Executar(Sub()
                     Dim f As FormAnimaisCadastro = Ficha(Codigos)
                     f.TabControlanimais.SelectedTab = f.TabPageAnexos
                     AoAbrir("DialogForm", Sub(d)
                                               ' The file name box and the open button are private
                                               ' fields of FileDialog, read by reflection on
                                               ' f.OpenFileDialog1. Typing the path and clicking
                                               ' open accepts that file.
                                               Dim Campo = Function(Nome As String) GetType(FileDialog).GetField(Nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.OpenFileDialog1)
                                               Campo("fileNameComboBox").Text = Arquivo
                                               Campo("openSaveButton").PerformClick()
                                           End Sub)
                     f.btnInserirAnexo.PerformClick()
                     Assert.True(IO.File.Exists(Copia))
                     ' The combo's text is read before the deletion, while the attachment is still
                     ' listed.
                     Listado = f.ComboBoxAnexos.Text
                     f.btnExcluirAnexo.PerformClick()
                     f.Close()
                 End Sub)
        Assert.Equal("exame_rex.txt", Listado)
        Assert.False(IO.File.Exists(Copia))
    End Sub
End Class
