''' <summary>
''' Builds a quick prescription for one animal. The user searches the medicines table, moves names
''' from ListTodos into ListSelecionados, and confirms. Confirming turns the chosen names into an
''' exact-name criterion and hands it to ReceitaRapida. ReceitaRapida asks for a weight if none is
''' shown, writes one text block per matching medicine through EscreveReceita, logs each medicine in
''' relat_receitas, and stores the combined text in the subscriber's receitas row named 'Geral'. It
''' then opens FormreceitasCadastro on that row and closes itself, and xId_Animal, set by the
''' constructor, is reused throughout for the weight lookup, the log rows and the follow-up forms.
''' </summary>
Public Class FormRecRapida

    ''' <summary>
    ''' Kept as text and only used after Long.TryParse succeeds with a value above zero; anything
    ''' else is treated as having no animal.
    ''' </summary>
    Private xId_Animal As String

    Public Sub New(ByVal id_animal As String)

        'Esta chamada é requerida pelo designer.
        InitializeComponent()

        ' Adicione quaisquer inicializações após a chamada InitializeComponent().
        xId_Animal = id_animal
    End Sub

    Private Sub FormRecRapida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' exibe o peso do animal

        Dim ClasseRotinasDiversas As New ClasseRotinasDiversas
        Dim xPeso As String = ""

        Dim nIdAnimal As Long

        ' Only a positive parsed number reaches the query; otherwise xPeso stays "" and the empty
        ' box later makes ReceitaRapida prompt for a weight.
        If Long.TryParse(Trim(xId_Animal), nIdAnimal) AndAlso nIdAnimal > 0 Then
            xPeso = ClasseRotinasDiversas.RetornaConteudoCampo("SELECT Peso FROM animais WHERE Codigo_Animal = " & nIdAnimal.ToString)
        End If

        PesoTextBox.Text = xPeso

    End Sub

    Private Function EscapaSql(ByVal Texto As String) As String

        ' Meant for text placed inside a single-quoted SQL literal, e.g. d'a\b becomes d''a\\b.
        Return Replace(Replace(Texto, "\", "\\"), "'", "''")

    End Function

    ''' <summary>
    ''' Turns free search text into a LIKE fragment. For "dipirona e amoxicilina" with NOME,
    ''' PRINCATIVO and "Or" it yields "NOME like '%dipirona%' Or NOME  like '%amoxicilina%' OR
    ''' PRINCATIVO  like '%dipirona%' OR PRINCATIVO  like '%amoxicilina%'".
    ''' </summary>
    Private Function MultCriterio(ByVal Pesquisa As String, ByVal Campo1 As String, ByVal Campo2 As String, ByVal OrAnd As String) As String

        Dim Contador As Integer
        Dim InStr1(2) As Integer
        Dim TxtGeral As String
        Dim Vetor() As String
        Dim TotaVet As Integer
        Dim ClasseRotinasDiversas As New ClasseRotinasDiversas

        Pesquisa = Trim(Pesquisa)

        Try

            ' The Portuguese " e " (and), ";" and ". " are normalised before splitting, so "a e b;
            ' c" splits like "a, b, c". Each replacement has its own Try so one failure does not
            ' skip the rest.
            Pesquisa = ClasseRotinasDiversas.LocalizarSubstituir(Pesquisa, " e ", ", ")

        Catch ex As Exception

            MsgBox(ex.ToString)

        End Try

        Try

            Pesquisa = ClasseRotinasDiversas.LocalizarSubstituir(Pesquisa, ";", ",")

        Catch ex As Exception

        End Try

        Try

            Pesquisa = ClasseRotinasDiversas.LocalizarSubstituir(Pesquisa, ". ", "")

        Catch ex As Exception

        End Try

        Vetor = VetorCampo(Pesquisa, ",")
        TotaVet = Vetor.Count

        If TotaVet = 0 Then

            ' A bare '%' pattern matches every non-null value of Campo1.
            MultCriterio = Campo1 & " like '%'"
            Exit Function

        End If

        TxtGeral = ""

        Try

            For Contador = 0 To TotaVet

                ' Empty pieces are skipped, including slot 0, which VetorCampo never fills, and
                ' gaps such as ",,".
                If Len(Vetor(Contador)) > 0 Then

                    ' Only the first term goes in without a joiner; every later one is prefixed
                    ' with OrAnd.
                    If Len(TxtGeral) = 0 Then

                        TxtGeral = Campo1 & " like '%" & EscapaSql(Vetor(Contador)) & "%'"

                    Else

                        TxtGeral = TxtGeral & " " & OrAnd & " " & Campo1 & "  like '%" & EscapaSql(Vetor(Contador)) & "%'"

                    End If

                End If

            Next


        Catch ex As Exception

        End Try

        Try

            ' Campo2 terms are always joined with OR, whatever OrAnd was given.
            If Len(Campo2) > 0 Then

                For Contador = 0 To TotaVet

                    If Len(Vetor(Contador)) > 0 Then

                        TxtGeral = TxtGeral & " OR " & Campo2 & "  like '%" & EscapaSql(Vetor(Contador)) & "%'"

                    End If

                Next

            End If

        Catch ex As Exception

        End Try

        MultCriterio = TxtGeral

    End Function

    ''' <summary>
    ''' Splits Texto on Separador into a 1-based array with slot 0 left unset. A first pass counts
    ''' separators to size the arrays, and a second records each separator position in
    ''' N_Visitas(1..x). With no separator the whole text sits in slot 1 of a two-slot array. Any
    ''' error returns that same shape holding "".
    ''' </summary>
    Public Function VetorCampo(ByVal Texto As String, ByVal Separador As String) As String()

        Dim NItens As Integer
        Dim NPosicao As Integer
        Dim N_Visitas() As Integer
        Dim xDados() As String
        Dim xResult As String
        Dim Tamanho As Integer
        Dim x As Integer

        Try

            Texto = Trim(Texto)

            NPosicao = 0
            NItens = 1
            x = 0

            Do While NPosicao > -1

                ' InStr is 1-based, and searching from NPosicao + 1 resumes just past the previous
                ' match.
                NPosicao = InStr(NPosicao + 1, Texto, Separador)

                If NPosicao > 0 Then

                    NItens = NItens + 1
                    x = x + 1


                Else

                    Exit Do

                End If

            Loop

            If NItens = 1 Then

                ReDim xDados(NItens)
                xDados(1) = Texto

                Return xDados

            End If

            ReDim xDados(NItens)
            ReDim N_Visitas(x)

            NPosicao = 0
            x = 0

            Do While NPosicao > -1

                NPosicao = InStr(NPosicao + 1, Texto, Separador)

                If NPosicao > 0 Then

                    x = x + 1
                    N_Visitas(x) = NPosicao

                Else

                    Exit Do

                End If

            Loop

            ' A separator in position 1 means the first piece is empty.
            If N_Visitas(1) > 1 Then

                xDados(1) = Mid(Texto, 1, N_Visitas(1) - 1)

            Else

                xDados(1) = ""

            End If

            ' The upper bound is read once, when x holds the separator count, so this covers the
            ' middle pieces. Afterwards x is one past the count, making x - 1 the index of the
            ' last separator, e.g. one separator leaves x = 2.
            For x = 2 To x

                ' Takes the text strictly between separators x-1 and x; the minus 1 excludes the
                ' separator itself.
                xDados(x) = Trim(Mid(Texto, N_Visitas(x - 1) + 1, N_Visitas(x) - N_Visitas(x - 1) - 1))

            Next

            Tamanho = Texto.Length - N_Visitas(x - 1)

            ' The last piece runs from just after the last separator to the end. For "dipirona,
            ' amoxicilina" (length 21, comma at 9) Tamanho is 12 and the trimmed piece is
            ' "amoxicilina".
            xDados(NItens) = Trim(Mid(Texto, N_Visitas(x - 1) + 1, Tamanho))

            Return xDados

        Catch ex As Exception

            ReDim xDados(1)
            xDados(1) = ""

            Return xDados

        End Try

    End Function

    Private Sub btnTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodos.Click

        Dim Contador As Integer

        Try

            ' Copies every item first and clears only afterwards, so indexes stay valid during the
            ' loop.
            For Contador = 0 To ListTodos.Items.Count - 1

                ListSelecionados.Items.Add(ListTodos.Items.Item(Contador))

            Next

            ListTodos.Items.Clear()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnAdicionarUm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdicionarUm.Click

        Call AdicionarUm()

    End Sub

    Private Sub AdicionarUm()

        Try

            If ListTodos.SelectedIndex > -1 Then

                ' ListTodos.Text is the selected item's text, added before RemoveAt changes the
                ' selection.
                ListSelecionados.Items.Add(ListTodos.Text)

                ListTodos.Items.RemoveAt(ListTodos.SelectedIndex)

            Else

                MsgBox("Selecione um medicamento", vbInformation, "Adicionar à lista")

            End If

        Catch ex As Exception

            MsgBox("Selecione um medicamento", vbInformation, "Adicionar à lista")

        End Try

    End Sub

    Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click

        ' Clears only the search results; names already chosen stay in ListSelecionados.
        ListTodos.Items.Clear()

    End Sub

    ''' <summary>
    ''' Criterio is a ready SQL fragment; when empty the user is asked for names. N_Itens is only
    ''' passed on to EscreveReceita to pick the layout.
    ''' </summary>
    Private Sub ReceitaRapida(ByVal Criterio As String, ByVal N_Itens As Integer)

        Dim ClasseRotinasDiversas As New ClasseRotinasDiversas
        Dim PesquisaMedicamentos As String
        Dim TextoReceita As String = ""
        Dim Peso As String = PesoTextBox.Text
        Dim Id_do_Assinante As Integer = ModuleVariaveisGlobais.Id_do_Assinante
        Dim xComandoSQL As String
        Dim xComandoSQL1 As String
        Dim CodigoMedicamento As String
        Dim ClasseBancoDados As ClasseBancoDados
        Dim ClasseBancoDados1 As ClasseBancoDados
        Dim SqlOk As Boolean
        Dim xCodigoAnimal As String = "0"
        Dim nCodigoAnimal As Long

        Try

            ' xCodigoAnimal stays "0" unless the id parses to a positive number; that value goes
            ' into each relat_receitas row.
            If Long.TryParse(Trim(xId_Animal), nCodigoAnimal) AndAlso nCodigoAnimal > 0 Then xCodigoAnimal = nCodigoAnimal.ToString

        Catch ex As Exception

            xCodigoAnimal = "0"

        End Try

        ' Val reads only a dot as decimal point, so "12,5" becomes "12.5" and gives 12.5.
        ' Cancelling or typing text gives 0 and prompts again, so the loop only ends with a
        ' non-zero weight.
        Do While Val(Replace(Peso, ",", ".")) = 0

            Peso = Trim(InputBox("Peso do animal:", "Peso para o cálculo de dose", ""))

        Loop

        PesoTextBox.Text = Peso

        If Len(Criterio) = 0 Then

            PesquisaMedicamentos = InputBox("medicamentos:", "Auxiliar de receitas", "medic1, medic2, medic3")

            ' Same search rules as the search box, over name and active ingredient.
            Criterio = MultCriterio(PesquisaMedicamentos, "NOME", "PRINCATIVO", "Or")

        End If

        ' Criterio sits inside parentheses so its ORs stay bound by the id_assinante condition.
        xComandoSQL = "Select * from medicamentos WHERE id_assinante = " & ModuleVariaveisGlobais.Id_do_Assinante & " AND ( " & Criterio & " ) order by nome"

        ClasseBancoDados = New ClasseBancoDados
        ClasseBancoDados.Abrir()

        ' A second instance carries the reader, so the INSERTs go through ClasseBancoDados while
        ' this reader is still open.
        ClasseBancoDados1 = New ClasseBancoDados

        ClasseBancoDados1.Abrir()

        ClasseBancoDados1.AtivaRdrRegistro(xComandoSQL)

        Do While ClasseBancoDados1.rdrRegistro.Read

            CodigoMedicamento = CStr(ClasseBancoDados1.rdrRegistro("Codigo_Medicamento"))

            ' EscreveReceita already ends each block with vbCrLf, so the extra vbCrLf leaves a
            ' blank line between medicines.
            TextoReceita = IIf(TextoReceita.Length > 0, _
                            TextoReceita & vbCrLf & EscreveReceita(CInt(CodigoMedicamento), Val(Replace(Peso, ",", ".")), N_Itens), _
                            EscreveReceita(CInt(ClasseBancoDados1.rdrRegistro("Codigo_Medicamento")), Val(Replace(Peso, ",", ".")), N_Itens))


            xComandoSQL1 = "INSERT INTO relat_receitas (Codigo_Medicamento,id_assinante,Codigo_Animal,Data) "
            xComandoSQL1 = xComandoSQL1 & " VALUES ("
            xComandoSQL1 = xComandoSQL1 & CodigoMedicamento & ", "
            xComandoSQL1 = xComandoSQL1 & ModuleVariaveisGlobais.Id_do_Assinante.ToString & ", "
            xComandoSQL1 = xComandoSQL1 & xCodigoAnimal & ","
            ' Today's date is passed through DataInvertida before being quoted into the INSERT.
            xComandoSQL1 = xComandoSQL1 & "'" & ClasseRotinasDiversas.DataInvertida(CDate(Today.ToShortDateString), False) & "')"

            ClasseBancoDados.ComandoSQL = xComandoSQL1
            ClasseBancoDados.CriaComandoSQL()

            SqlOk = ClasseBancoDados.ExecutaSQL()

            ' A failed log insert only shows a message; the loop goes on with the next medicine.
            If Not SqlOk Then

                MsgBox("Falha ao salvar dados em relatório de receitas")

            End If

        Loop

        ClasseBancoDados1.Fechar()
        ClasseBancoDados.Fechar()

        '**Proxima

        Dim ClasseBancoDados2 As ClasseBancoDados
        Dim xComnSQL As String
        Dim xCodR As String = ""


        ClasseBancoDados2 = New ClasseBancoDados
        ClasseBancoDados2.Abrir()

        ' Each subscriber keeps one receitas row named 'Geral' as scratch space; if several exist,
        ' only the first one read is used.
        xComnSQL = "SELECT Codigo_Receita FROM receitas WHERE Nome = 'Geral' AND id_assinante = " & ModuleVariaveisGlobais.Id_do_Assinante.ToString
        ClasseBancoDados2.AtivaRdrRegistro(xComnSQL)
        If ClasseBancoDados2.rdrRegistro.Read() Then
            xCodR = (ClasseBancoDados2.rdrRegistro(0)).ToString
        End If

        ClasseBancoDados2.Fechar()

        ' Reopened after Fechar so the write runs on a fresh open connection.
        ClasseBancoDados2.Abrir()

        ' An empty xCodR means no 'Geral' row was found, so one is inserted; otherwise its text is
        ' overwritten by this prescription.
        If xCodR.Length = 0 Then
            'Não tem codigo então é gravação
            ClasseBancoDados2.ComandoSQL = "INSERT INTO receitas (id_assinante, Nome,Receita) VALUES (" & ModuleVariaveisGlobais.Id_do_Assinante.ToString & ", 'Geral', '" & EscapaSql(TextoReceita) & "')"


        Else

            ClasseBancoDados2.ComandoSQL = "UPDATE receitas SET Receita = '" & EscapaSql(TextoReceita) & "' WHERE Codigo_Receita = " & xCodR

        End If

        ClasseBancoDados2.CriaComandoSQL()

        If Not ClasseBancoDados2.ExecutaSQL() Then

            MsgBox("Erro ao salvar dados.", vbOKOnly, "Receitas")

        End If

        ClasseBancoDados2.Fechar()

        If xCodR.Length = 0 Then

            ' After an insert the new key is fetched through RetornaUltimoId, so the editor opens
            ' the row just written.
            xCodR = ClasseRotinasDiversas.RetornaUltimoId("receitas", "Codigo_Receita")

        End If

        ' Opens the saved text in "EDITAR" mode together with the animal id; this form then
        ' closes.
        Dim Frm As New FormreceitasCadastro(xCodR, xId_Animal, "EDITAR")

        Frm.Show()
        Me.Close()


    End Sub

    ''' <summary>
    ''' Reads one medicine row and returns its prescription block. For USO "Oral", one item,
    ''' "Dipirona", dose 5, APRESENTAC "comprimido", ADMINISTRAR_CADA 8, MEDIDA_TEMPO "horas" and
    ''' PERIODO "por 5 dias", it gives "Uso Oral", a dashed line, "Dipirona --------------" and "Dê
    ''' 5 comprimidos cada 8 horas por 5 dias.".
    ''' </summary>
    Private Function EscreveReceita(ByVal Registro As Integer, ByVal Peso As Double, ByVal N_Itens As Integer) As String

        Dim ClasseRotinasDiversas As New ClasseRotinasDiversas
        Dim xDosageFinal As String = ""
        Dim xRes As Double = 0
        Dim xRes1 As String = ""
        Dim xTextoInicial As String = ""
        Dim xUso As String = ""
        Dim xDOSEEM As String = ""
        Dim xUNIDADE_EM As String = ""
        Dim xDOSEVALOR As Double = 0
        Dim xUNIDADE_CONTEM As Double = 0
        Dim xApresentac As String = ""
        Dim xRegraPositivo As Integer = 1
        Dim x_Uso As String = ""
        Dim xLinha As String = ""
        Dim xNome As String = ""
        Dim xDOSEAPRES As String = ""
        Dim xADMINISTRAR_CADA As Double = 0
        Dim xMEDIDA_TEMPO As String = ""
        Dim xPERIODO As String = ""

        Dim ClasseBancoDados As ClasseBancoDados

        ' With On Error Resume Next a failing statement is skipped, so any variable whose read
        ' fails keeps its initial value, e.g. xDOSEVALOR 0 means no dose line.
        On Error Resume Next

        ClasseBancoDados = New ClasseBancoDados
        ClasseBancoDados.Abrir()

        Dim ComandoSql As String = "SELECT * FROM medicamentos WHERE id_assinante = " & ModuleVariaveisGlobais.Id_do_Assinante & " AND Codigo_Medicamento = " & Registro

        ClasseBancoDados.AtivaRdrRegistro(ComandoSql)
        ClasseBancoDados.rdrRegistro.Read()

        xDOSEEM = ClasseBancoDados.rdrRegistro("DOSEEM").ToString.Trim
        xUNIDADE_EM = ClasseBancoDados.rdrRegistro("UNIDADE_EM").ToString.Trim
        xDOSEVALOR = CDbl(ClasseBancoDados.rdrRegistro("DOSEVALOR"))
        xUNIDADE_CONTEM = CDbl(ClasseBancoDados.rdrRegistro("UNIDADE_CONTEM"))
        xApresentac = ClasseBancoDados.rdrRegistro("APRESENTAC").ToString.Trim
        xRegraPositivo = 1
        x_Uso = ClasseBancoDados.rdrRegistro("USO").ToString.Trim
        xLinha = ClasseBancoDados.rdrRegistro("Linha").ToString.Trim
        xNome = ClasseBancoDados.rdrRegistro("Nome").ToString.Trim
        xDOSEAPRES = ClasseBancoDados.rdrRegistro("DOSEAPRES").ToString.Trim
        xADMINISTRAR_CADA = CDbl(ClasseBancoDados.rdrRegistro("ADMINISTRAR_CADA"))
        xMEDIDA_TEMPO = ClasseBancoDados.rdrRegistro("MEDIDA_TEMPO").ToString
        xPERIODO = ClasseBancoDados.rdrRegistro("PERIODO").ToString

        ClasseBancoDados.Fechar()

        ' Dose = DOSEVALOR * Peso / UNIDADE_CONTEM, divided by 1000 when the dose is in MG and the
        ' unit in G (1 G = 1000 MG). With DOSEVALOR 2, Peso 10 and UNIDADE_CONTEM 4 this is
        ' 2 * 10 / 4 = 5, formatted as "5,0".
        If xDOSEVALOR > 0 Then

            ' Like "MG*" accepts any unit starting with MG. E.g. DOSEVALOR 25 (MG), Peso 20 and
            ' UNIDADE_CONTEM 0.5 (G) give 25 * 20 / 0.5 / 1000 = 1.
            If xDOSEEM Like "MG*" And xUNIDADE_EM = "G" Then xRegraPositivo = 1000
            xRes = CDbl(xDOSEVALOR * Peso / xUNIDADE_CONTEM / xRegraPositivo)
            xDosageFinal = Format(xRes, "##,##0.0#")

        End If

        If xRes > 0 Then

            ' Drops a trailing ",0", so "5,0" becomes "5" while "5,25" is kept.
            If Mid(xDosageFinal.ToString, xDosageFinal.Length - 1, 2) = ",0" Then xDosageFinal = Mid(xDosageFinal, 1, Len(xDosageFinal) - 2)
            xApresentac = IIf(Mid(xApresentac.Length, 1) = "a" Or Mid(xApresentac.Length, 1) = "o", xApresentac & "s", xApresentac)

        End If

        xTextoInicial = "Uso " & x_Uso

        Dim xTamanho As Integer = xTextoInicial.Length

        ' Under five items the "Uso" heading gets a line from Replicar sized to the heading's
        ' length; from five on it is left out.
        If N_Itens < 5 Then

            xTextoInicial = xTextoInicial & vbCrLf & ClasseRotinasDiversas.Replicar(xTamanho, "-") & vbCrLf
        Else
            xTextoInicial = xTextoInicial & vbCrLf
        End If

        ' A Linha starting with V marks the medicine with a "(Vet) " prefix.
        If xLinha Like "V*" Then

            xTextoInicial = xTextoInicial & "(Vet) "
        End If

        xTextoInicial = xTextoInicial & xNome & " --------------" & vbCrLf

        ' For USO starting with T or In, the stored DOSEAPRES and PERIODO text is used as is, with
        ' no calculated dose.
        If x_Uso Like "T*" Or x_Uso Like "In*" Then

            xTextoInicial = xTextoInicial & xDOSEAPRES & xPERIODO

        Else

            If xRes > 0 Then

                ' Adds a plural "s" to a presentation ending in o or a, e.g. "comprimido" becomes
                ' "comprimidos".
                xApresentac = IIf(Mid(xApresentac, xApresentac.Length, 1) = "o" Or Mid(xApresentac, xApresentac.Length, 1) = "a", xApresentac & "s", xApresentac)
                ' USO starting with O uses "Dê " (give); any other route uses "Aplique " (apply).
                xRes1 = IIf(x_Uso Like "O*", "Dê ", "Aplique ")
                xTextoInicial = xTextoInicial & xRes1 & xDosageFinal & " " & xApresentac

            End If

            If xADMINISTRAR_CADA > 0 Then xTextoInicial = xTextoInicial & " cada " & xADMINISTRAR_CADA & " "

            If xMEDIDA_TEMPO.Length > 0 Then xTextoInicial = xTextoInicial & xMEDIDA_TEMPO

            If xPERIODO.Length > 0 Then

                ' A PERIODO starting with "." is glued on directly; any other gets a space first.
                If Mid(xPERIODO, 1, 1) = "." Then
                    xTextoInicial = xTextoInicial & xPERIODO
                Else
                    xTextoInicial = xTextoInicial & " " & xPERIODO
                End If

            End If

        End If

        ' Trimming first makes the check below see the real last character and not a trailing
        ' space or newline. The text is never empty because it starts with "Uso ".
        xTextoInicial = Trim(xTextoInicial)

        If xTextoInicial.Chars(xTextoInicial.Length - 1) = "." Then
        Else

            xTextoInicial = xTextoInicial & "."

        End If

        xTextoInicial = xTextoInicial & vbCrLf

        EscreveReceita = xTextoInicial

    End Function

    Private Sub btnLimpaSelecionados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpaSelecionados.Click

        Dim Contador As Integer

        Try

            For Contador = 0 To ListSelecionados.Items.Count - 1

                ' Moves every chosen name back to the available list before clearing, mirroring
                ' btnTodos_Click.
                ListTodos.Items.Add(ListSelecionados.Items.Item(Contador))

            Next

            ListSelecionados.Items.Clear()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnSelecRemoveUm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelecRemoveUm.Click

        Try

            If ListSelecionados.SelectedIndex > -1 Then

                ' Reverse of AdicionarUm: the selected name goes back to ListTodos and is then
                ' removed here.
                ListTodos.Items.Add(ListSelecionados.Text)

                ListSelecionados.Items.RemoveAt(ListSelecionados.SelectedIndex)

            Else

                MsgBox("Selecione um medicamento", vbInformation, "Remover da lista")

            End If

        Catch ex As Exception

            MsgBox("Selecione um medicamento", vbInformation, "Remover da lista")

        End Try

    End Sub

    Private Sub Listagemmedicamentos(ByVal Criterio As String)

        Dim Comando1 As String
        Dim ClasseBancoDados As ClasseBancoDados

        If Len(Criterio) = 0 Then

            If ComboSelMedRecRap.Text Like "N*" Then

                Criterio = MultCriterio(TextSelecMed.Text, "NOME", "PRINCATIVO", "Or")

            ElseIf ComboSelMedRecRap.Text Like "I*" Then

                Criterio = MultCriterio(TextSelecMed.Text, "INDICACAO", "ESPFARM", "Or")

            ElseIf ComboSelMedRecRap.Text Like "R*" Then

                Criterio = MultCriterio(TextSelecMed.Text, "NOME", "PRINCATIVO", "Or")

            End If

        End If

        ' Cleared first so each search replaces earlier results.
        ListTodos.Items.Clear()

        Comando1 = "Select * from medicamentos WHERE id_assinante = " & ModuleVariaveisGlobais.Id_do_Assinante & " AND ( " & Criterio & " ) order by nome"

        ClasseBancoDados = New ClasseBancoDados
        ClasseBancoDados.Abrir()
        ClasseBancoDados.AtivaRdrRegistro(Comando1)

        Do While ClasseBancoDados.rdrRegistro.Read

            ListTodos.Items.Add(ClasseBancoDados.rdrRegistro("nome").ToString)

        Loop

        ClasseBancoDados.Fechar()

    End Sub

    Private Sub btnSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleciona.Click

        ' A blank search is refused here; pressing Enter in the box skips this check.
        If Len(Trim(TextSelecMed.Text)) = 0 Then

            MsgBox("Escolha um medicamento")

        Else

            Call Listagemmedicamentos("")

        End If

    End Sub

    Private Sub btnOkFinalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkFinalizar.Click

        Dim Contador As Integer
        Dim Criterio As String = ""

        ' With nothing selected the click does nothing.
        If ListSelecionados.Items.Count = 0 Then Exit Sub

        For Contador = 0 To ListSelecionados.Items.Count - 1

            ' Uses exact name matches. For "A" and "B" this builds " NOME = 'A' or  NOME = 'B' or
            ' "; trimming and cutting the last two characters leaves "NOME = 'A' or  NOME = 'B' ".
            Criterio = Criterio & " NOME = '" & EscapaSql(CStr(ListSelecionados.Items.Item(Contador))) & "' or "

        Next

        Criterio = Trim(Criterio)
        Criterio = Mid(Criterio, 1, Len(Criterio) - 2)
        Call Me.ReceitaRapida(Criterio, ListSelecionados.Items.Count)


    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click

        Me.Close()

    End Sub

    Private Sub TextSelecMed_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextSelecMed.KeyPress

        Select Case e.KeyChar

            Case ChrW(Keys.Enter)

                ' Enter runs the same search as btnSeleciona.
                Call Listagemmedicamentos("")
        End Select

    End Sub

    Private Sub ListTodos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListTodos.KeyPress

        Select Case e.KeyChar

            Case ChrW(Keys.Enter)

                ' Enter moves the highlighted medicine, like BtnAdicionarUm.
                Call AdicionarUm()
        End Select

    End Sub

    Private Sub btnMedicamentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMedicamentos.Click

        Dim ClasseRotinasDiversas As New ClasseRotinasDiversas

        ' The medicine list opens only when PodeEntrar allows "CLINICA".
        If ClasseRotinasDiversas.PodeEntrar("CLINICA", True) Then

            FormmedicamentosListagem.Show()

        End If

    End Sub

    Private Sub btnListagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListagem.Click

        ' Passes the same animal id to the prescription list form.
        Dim formx As New FormReceitaListagem(xId_Animal)

        formx.Show()

    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click

        Me.Close()

    End Sub

End Class
