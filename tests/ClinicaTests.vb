Imports MySql.Data.MySqlClient

''' <summary>
''' Clinic tools: doses, diet, anamnesis aid, applied vaccines, general appointments, exam names,
''' prescriptions and their report, each driven through the program's own forms.
''' </summary>
Public Class ClinicaTests

    ''' <summary>Runs a parameterized INSERT on the test database and returns the new row's id.</summary>
    Private Function Inserir(sql As String, ParamArray valores() As Object) As Long
        Using c As New MySqlConnection(Conexao)
            c.Open()
            Dim cmd As New MySqlCommand(sql, c)
            ' Each value binds to @p0, @p1 and so on by its position, so the SQL must name its
            ' parameters that way, and one value may be referenced more than once; LastInsertedId
            ' is the auto-increment key of the row just added, which callers chain into the next
            ' insert.
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Using
    End Function

    ''' <summary>Fresh database for the demo subscriber with the owner João and his dog Rex of 7,5 kg; returns Rex's code.</summary>
    Private Function NovoBancoComRex() As Long
        NovoBanco()
        ' Forms opened later read Id_do_Assinante, so it is set to 2 to match the id_assinante of
        ' the rows inserted below.
        Id_do_Assinante = 2
        Dim Dono = Inserir("INSERT INTO clientes (id_assinante, NomeCompleto, Endereco, Cidade, Estado) VALUES (2, @p0, @p1, @p2, 'SP')",
                           "João da Silva", "Rua A, 10", "São Paulo")
        Dim Raca = Inserir("INSERT INTO racas (id_assinante, Especie, Raca) VALUES (2, 'CANINA', @p0)", "Poodle")
        ' The owner and breed ids returned above feed the animal row, so these inserts must run in
        ' this order; the weight is stored as the text 7,5 with a decimal comma.
        Return Inserir("INSERT INTO animais (id_assinante, Codigo_Proprietario, Codigo_Raca, NomeAnimal, Especie, Sexo, Peso) VALUES (2, @p0, @p1, 'Rex', 'CANINA', 'M', @p2)",
                       Dono, Raca, "7,5")
    End Function

    <Fact>
    Public Sub DoseForKnownWeightAndStrength()
        Dim Resultado As String = ""
        Executar(Sub()
                     Dim f As New FormCalcDose
                     f.Show()
                     f.PESOTextBox.Text = "7,5"
                     f.DOSETextBox.Text = "20"
                     f.CONCENTRACAOTextBox.Text = "50"
                     ' No button is pressed: the label is read right after the three boxes are
                     ' typed, so it must already hold the result, 7,5 × 20 / 50 = 3,0, shown with
                     ' a decimal comma and the ml unit.
                     Resultado = f.RESULTADOLabel.Text
                     f.Close()
                 End Sub)
        Assert.Equal("3,0 ml", Resultado)
    End Sub

    <Fact>
    Public Sub DietForKnownWeightIsWrittenToTheReport()
        Dim Pasta = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Arquivos", "Impressos")
        IO.Directory.CreateDirectory(Pasta)
        Dim Arquivo = IO.Path.Combine(Pasta, "DietaEmagrecimento.rtf")
        ' The report goes beside the program under Arquivos/Impressos; the folder is made and any
        ' old report deleted first (File.Delete does nothing on an absent file), so only this
        ' run's output is read.
        IO.File.Delete(Arquivo)
        Executar(Sub()
                     Dim f As New FormDietaEmag
                     f.Show()
                     f.PesoAtualTextBox.Text = "10"
                     f.PesoIdealTextBox.Text = "9"
                     f.BtnOk.PerformClick()
                 End Sub)
        ' Read with code page 1252 so the accented heading and labels compare as written.
        Dim Texto = IO.File.ReadAllText(Arquivo, Text.Encoding.GetEncoding(1252))
        ' 110 x 10^0.75 = 618.6 kcal a day; the defaults give 327 kcal/100 g, so 189.17 g a day.
        Assert.Contains("DIETA DE EMAGRECIMENTO EM CÃES", Texto)
        Assert.Contains("Calorias:      327 Kcal/100g", Texto)
        Assert.Contains("Peso:                   10,00 kg", Texto)
        ' The weight line uses a decimal comma but the ration line a dot, and both are matched
        ' exactly as the report writes them.
        Assert.Contains("Qde. Ração para Manut.: 189.17 g/dia", Texto)
    End Sub

    <Fact>
    Public Sub AnamnesisTextReachesTheCaller()
        Dim Texto As String = Nothing
        Executar(Sub()
                     Dim f As New FormAuxAnamnese
                     f.Show()
                     f.QueixaTextBox.Text = "vômitos"
                     f.ApetiteCheckBox.Checked = True
                     f.ApetiteTextBox.Text = "reduzido"
                     f.DiagnosticoTextBox.Text = "gastrite"
                     f.btnOk.PerformClick()
                     Texto = f.strRetorno
                 End Sub)
        ' Only complaint, appetite and diagnosis are filled, yet Tratamento and Receitado still
        ' appear with empty values; lines are joined by CRLF and the first starts with today's
        ' short date.
        Assert.Equal(Today.ToShortDateString & ": vômitos" & vbCrLf & "Apetite:reduzido" & vbCrLf & "Diagnóstico Provável: gastrite" &
                     vbCrLf & "Tratamento: " & vbCrLf & "Receitado: ", Texto)
    End Sub

    <Fact>
    Public Sub ExamTypeListsItsExamNames()
        Dim Nomes As New List(Of String)
        Executar(Sub()
                     Dim f As New FormEx_LabCadastro("", "ADICIONAR")
                     f.Show()
                     ' Choosing the second exam type must refill NomeComboBox with its seven exam
                     ' names, the first being the leukocyte count.
                     f.TipoComboBox.SelectedIndex = 1
                     Nomes.AddRange(f.NomeComboBox.Items.Cast(Of String))
                     f.Close()
                 End Sub)
        Assert.Equal(7, Nomes.Count)
        Assert.Equal("Leucócitos (mil/ml)", Nomes(0))
    End Sub

    <Fact>
    Public Sub AppliedVaccineIsAddedAndEditedForTheAnimal()
        Dim Rex = NovoBancoComRex()
        Dim Dono As String = ""
        Executar(Sub()
                     ' No record code, Rex's code, ADICIONAR and the vaccine name: the form must
                     ' find and show Rex's owner from the animal code alone.
                     Dim f As New FormVacAplic("", Rex.ToString, "ADICIONAR", "V10")
                     f.Show()
                     Dono = f.TextBoxNomeCompleto.Text
                     f.ButtonOk.PerformClick()
                 End Sub)
        Assert.Equal("João da Silva", Dono)
        Dim Codigo = Consultar("SELECT Codigo_VacinaAplicada FROM vacinasaplicadas WHERE Codigo_Animal = " & Rex & " AND VacinaAplicada = 'V10'")
        ' Dates are stored as yyyyMMdd text, and the record added without a typed date must carry
        ' today's.
        Assert.Equal(DateTime.Today.ToString("yyyyMMdd"), Consultar("SELECT Data FROM vacinasaplicadas WHERE Codigo_VacinaAplicada = " & Codigo))

        Executar(Sub()
                     Dim f As New FormVacAplic(Codigo.ToString, "", "EDITAR", "")
                     f.Show()
                     f.TextBoxData.Text = "05/01/2026"
                     f.TextBoxVacinaAplicada.Text = "Antirrábica"
                     f.ButtonOk.PerformClick()
                 End Sub)
        ' The date typed as day/month/year in the edit must be stored reordered as year, month,
        ' day.
        Assert.Equal("20260105", Consultar("SELECT Data FROM vacinasaplicadas WHERE Codigo_VacinaAplicada = " & Codigo))
        Assert.Equal("Antirrábica", Consultar("SELECT VacinaAplicada FROM vacinasaplicadas WHERE Codigo_VacinaAplicada = " & Codigo))
    End Sub

    <Fact>
    Public Sub GeneralAppointmentsListEveryReturnOfTheSameDay()
        Dim Rex = NovoBancoComRex()
        Dim Dia = DateTime.Today.AddDays(2).ToString("yyyyMMdd")
        Consultar("UPDATE animais SET DataRetorno = '" & Dia & "', RetornoPara = 'Revisão' WHERE Codigo_Animal = " & Rex)
        ' Mimi copies Rex's owner through INSERT ... SELECT and shares the day with another
        ' purpose, as does a plain appointment; all three must be listed.
        Inserir("INSERT INTO animais (id_assinante, Codigo_Proprietario, NomeAnimal, DataRetorno, RetornoPara) SELECT 2, Codigo_Proprietario, 'Mimi', @p0, 'Curativo' FROM animais WHERE Codigo_Animal = @p1", Dia, Rex)
        Inserir("INSERT INTO agendadecompromissos (id_assinante, Data, Compromissos) VALUES (2, @p0, 'Reunião')", Dia)
        Dim Linhas As New List(Of String)
        Executar(Sub()
                     Dim f As New FormListaCompGeral
                     f.Show()
                     For Each r As DataGridViewRow In f.DataGridView1.Rows
                         ' Cells 0, 2 and 3 give the date, the name and the purpose compared
                         ' below; the appointment row only adds to the count of three.
                         If Not r.IsNewRow Then Linhas.Add(r.Cells(0).Value & " " & r.Cells(2).Value & " " & r.Cells(3).Value)
                     Next
                     ' A cleared date box is refused with a message when the list is filled again.
                     f.DataToolStripTextBox.Text = ""
                     f.FillToolStripButton.PerformClick()
                     f.Close()
                 End Sub)
        Assert.Contains("Digite as duas datas do período.", Mensagens)
        ' The grid shows dd/MM/yyyy though the rows store yyyyMMdd.
        Dim Data = DateTime.Today.AddDays(2).ToString("dd/MM/yyyy")
        Assert.Equal(3, Linhas.Count)
        Assert.Contains(Data & " Rex Revisão", Linhas)
        Assert.Contains(Data & " Mimi Curativo", Linhas)
    End Sub

    ''' <summary>The shipped Amoxicilina 250 mg (20 mg/kg, a 250 mg tablet every 12 hours); returns its code.</summary>
    Private Function Amoxicilina() As Long
        Return CLng(Consultar("SELECT Codigo_Medicamento FROM medicamentos WHERE id_assinante = 2 AND NOME = 'Amoxicilina 250 mg'"))
    End Function

    ''' <summary>Quick prescription of Amoxicilina for the animal, with the weight typed as Peso ("" keeps the animal's); returns animal|owner|text shown.</summary>
    Private Function ReceitaRapidaDeAmoxicilina(Animal As String, Peso As String) As String
        Dim Texto As String = ""
        Executar(Sub()
                     Dim f As New FormRecRapida(Animal)
                     f.Show()
                     If Peso <> "" Then f.PesoTextBox.Text = Peso
                     f.TextSelecMed.Text = "amoxi"
                     f.btnSeleciona.PerformClick()
                     ' Typing amoxi and pressing select fills ListTodos with matches; the first
                     ' one is added to the prescription before finishing.
                     f.ListTodos.SelectedIndex = 0
                     f.BtnAdicionarUm.PerformClick()
                     f.btnOkFinalizar.PerformClick()
                     ' Finishing opens the prescription form; Single throws unless exactly one is
                     ' open, so each call closes its form before returning.
                     Dim Receita = Application.OpenForms.OfType(Of FormreceitasCadastro).Single()
                     Texto = Receita.TextBoxANIMAL.Text & "|" & Receita.TextBoxPROPRIETARIO.Text & "|" & Receita.TextBoxReceita.Text
                     Receita.Close()
                 End Sub)
        Return Texto
    End Function

    <Fact>
    Public Sub QuickPrescriptionGivesTheDoseForTheAnimalsWeightAndIsRecorded()
        Dim Rex = NovoBancoComRex()
        Dim Amoxicilina = Me.Amoxicilina()
        ' An empty weight leaves Rex's stored 7,5 kg in place.
        Dim Texto = ReceitaRapidaDeAmoxicilina(Rex.ToString, "")
        ' 20 mg/kg x 7,5 kg / 250 mg = 0,6 of a tablet.
        Assert.Equal("Rex|João da Silva|Uso Oral" & vbCrLf & "--------" & vbCrLf & "(Vet) Amoxicilina 250 mg --------------" & vbCrLf &
                     "Dê 0,6 comprimidos cada 12 horas durante 7 dias." & vbCrLf, Texto)
        ' The third field of animal|owner|text must equal the text saved under the name Geral.
        Assert.Equal(Texto.Split("|"c)(2), Consultar("SELECT Receita FROM receitas WHERE Nome = 'Geral' AND id_assinante = 2"))
        ' Issuing also adds a report row for Rex and this medicine, dated today as yyyyMMdd.
        Assert.Equal(DateTime.Today.ToString("yyyyMMdd"), Consultar("SELECT Data FROM relat_receitas WHERE id_assinante = 2 AND Codigo_Animal = " & Rex & " AND Codigo_Medicamento = " & Amoxicilina))
    End Sub

    <Fact>
    Public Sub QuickPrescriptionReadsAWeightTypedWithADot()
        NovoBanco()
        Id_do_Assinante = 2
        ' With animal code 0 the weight comes only from the typed 7.5, whose dot must be read as a
        ' decimal point to give 20 × 7.5 / 250 = 0,6.
        Dim Texto = ReceitaRapidaDeAmoxicilina("0", "7.5")
        Assert.Contains("Dê 0,6 comprimidos", Texto)
    End Sub

    <Fact>
    Public Sub QuickPrescriptionDividesADoseInMgByATabletInGrams()
        NovoBanco()
        Id_do_Assinante = 2
        ' The strength becomes the text 0,25 in grams, so the form must convert units before
        ' dividing.
        Consultar("UPDATE medicamentos SET UNIDADE_CONTEM = '0,25', UNIDADE_EM = 'G' WHERE NOME = 'Amoxicilina 250 mg'")
        ' 20 mg/kg x 7,5 kg / 0,25 g (250 mg) = 0,6 of a tablet.
        Assert.Contains("Dê 0,6 comprimidos", ReceitaRapidaDeAmoxicilina("0", "7,5"))
    End Sub

    <Fact>
    Public Sub PrescriptionRenamedIsSavedBeforeItsListingAndTheIssuedOneIsInTheReport()
        Dim Rex = NovoBancoComRex()
        ReceitaRapidaDeAmoxicilina(Rex.ToString, "")
        ' The quick prescription saved its text under the name Geral; that row is opened for
        ' editing.
        Dim Geral = Consultar("SELECT Codigo_Receita FROM receitas WHERE Nome = 'Geral'").ToString
        Dim Listadas As New List(Of String)
        Dim Relatorio As New List(Of String)
        Executar(Sub()
                     Dim f As New FormreceitasCadastro(Geral, Rex.ToString, "EDITAR")
                     f.Show()
                     f.NomeReceitaTextBox.Text = "Rex otite"
                     ' The rename is only typed, not confirmed; the listing opened by btnListar
                     ' must already show it, so listing must save first.
                     CType(f.Controls.Find("btnListar", True)(0), Button).PerformClick()
                     Dim Lista = Application.OpenForms.OfType(Of FormReceitaListagem).Single()
                     For Each r As DataGridViewRow In Lista.DataGridView1.Rows
                         ' Cell 1 holds the prescription name.
                         If Not r.IsNewRow Then Listadas.Add(r.Cells(1).Value.ToString)
                     Next
                     Lista.Close()

                     Dim Relatorios As New FormRelatorios
                     Relatorios.Show()
                     Relatorios.btnReceitas.PerformClick()
                     Dim Rel = Application.OpenForms.OfType(Of FormReceitasRelatorio).Single()
                     For Each r As DataGridViewRow In Rel.DataGridView1.Rows
                         ' Each report row becomes date|owner|animal|medicine; exactly the one
                         ' quick prescription issued above is expected.
                         If Not r.IsNewRow Then Relatorio.Add(String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString)))
                     Next
                     Rel.Close()
                     Relatorios.Close()
                 End Sub)
        Assert.Contains("Rex otite", Listadas)
        Assert.Equal({DateTime.Today.ToString("dd/MM/yyyy") & "|João da Silva|Rex|Amoxicilina 250 mg"}, Relatorio)
    End Sub

    <Fact>
    Public Sub UnidentifiedReportListsOnlyPrescriptionsWithNoAnimal()
        Dim Rex = NovoBancoComRex()
        Dim Amoxicilina = Me.Amoxicilina()
        Dim Hoje = DateTime.Today.ToString("yyyyMMdd")
        ' Two report rows share medicine and date through the reused @p0 and @p2, one for Rex and
        ' one with animal code 0; only the latter may appear in the unidentified view.
        Inserir("INSERT INTO relat_receitas (Codigo_Medicamento, id_assinante, Codigo_Animal, Data) VALUES (@p0, 2, @p1, @p2), (@p0, 2, 0, @p2)", Amoxicilina, Rex, Hoje)
        Dim Linhas As Integer
        Executar(Sub()
                     Dim Rel As New FormReceitasRelatorio
                     Rel.Show()
                     ' The view is chosen by setting the combo's text directly, then confirmed
                     ' with OK.
                     Rel.ToolStripComboBox1.Text = "Clientes Não Identificados"
                     Rel.ToolStripButtonOK.PerformClick()
                     ' The grid's blank new row is left out of the count.
                     Linhas = Rel.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                     Rel.Close()
                 End Sub)
        Assert.Equal(1, Linhas)
    End Sub

    <Fact>
    Public Sub PharmaceuticalSpecialtyDialogOpensOnItsTextBox()
        NovoBanco()
        Id_do_Assinante = 2
        Executar(Sub()
                     Dim f As New FormEspFarm("0", "ADICIONAR")
                     f.Show()
                     ' ActiveControl stands for the text box, so the test fails unless the dialog
                     ' opens with focus there.
                     f.ActiveControl.Text = "Antibiótico"
                     f.btnOK.PerformClick()
                 End Sub)
        Assert.Equal("Antibiótico", Consultar("SELECT Descritivo FROM espfarm WHERE id_assinante = 2"))
    End Sub

End Class
