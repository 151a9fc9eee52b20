Imports MySql.Data.MySqlClient
Imports System.IO
Partial Public Class FormAnimaisCadastro
    Inherits System.Windows.Forms.Form

#Region "Aba Vacinas"

    ''' <summary>
    ''' Each double-click moves the next-dose field one step along a fixed schedule counted from the
    ''' last dose: empty shows last dose plus 14 days, then plus 28 days, plus 6 months and plus 1
    ''' year. Any other content, including the one-year value, goes back to plus 28 days. Each
    ''' proposal goes through Feriado, so the user may move it off a Sunday or holiday.
    ''' </summary>
    Private Sub DataDaProximaVacina2TextBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataDaProximaVacina2TextBox.DoubleClick
        ' Only indexes 0 to 3 are filled; the array holds the four candidate dates as short date
        ' strings, so they can be compared with the text box.
        Dim strDataVacAplicada(4) As String
        Try
            strDataVacAplicada(0) = CDate(DataDaUltimaVacina2TextBox.Text).AddDays(14).ToShortDateString
            strDataVacAplicada(1) = CDate(DataDaUltimaVacina2TextBox.Text).AddDays(28).ToShortDateString
            strDataVacAplicada(2) = CDate(DataDaUltimaVacina2TextBox.Text).AddMonths(6).ToShortDateString
            strDataVacAplicada(3) = CDate(DataDaUltimaVacina2TextBox.Text).AddYears(1).ToShortDateString
        Catch ex As Exception
            strDataVacAplicada(0) = Today.AddDays(14).ToShortDateString
            strDataVacAplicada(1) = Today.AddDays(28).ToShortDateString
            strDataVacAplicada(2) = Today.AddMonths(6).ToShortDateString
            strDataVacAplicada(3) = Today.AddYears(1).ToShortDateString
        End Try
        ' The match is against the text as Feriado left it. If the user accepted moving a date
        ' back one day, the field no longer equals any candidate, so the next double-click falls
        ' to Case Else and proposes plus 28 days again.
        Select Case DataDaProximaVacina2TextBox.Text
            Case ""
                DataDaProximaVacina2TextBox.Text = Feriado(strDataVacAplicada(0))
            Case strDataVacAplicada(0)
                DataDaProximaVacina2TextBox.Text = Feriado(strDataVacAplicada(1))
            Case strDataVacAplicada(1)
                DataDaProximaVacina2TextBox.Text = Feriado(strDataVacAplicada(2))
            Case strDataVacAplicada(2)
                DataDaProximaVacina2TextBox.Text = Feriado(strDataVacAplicada(3))
            Case Else
                DataDaProximaVacina2TextBox.Text = Feriado(strDataVacAplicada(1))
        End Select
    End Sub

    ''' <summary>
    ''' Returns the date unchanged when it is a weekday that is not in the fixed holiday list. For a
    ''' Sunday or a listed day, it asks whether to move the date one day earlier. On Yes it steps
    ''' back and checks the new date again, so it can step back several days. On No it keeps the
    ''' current date.
    ''' </summary>
    Function Feriado(ByRef xData As Date)
        Dim xDomingo As Boolean
        Do
            If Not IsDate(xData) Then
                MsgBox(xData & " não é uma data.")
                Return xData
            End If

            ' Errors inside the loop, such as vdados not holding an element 4, are skipped and the
            ' next statement runs.
            On Error Resume Next
            xDomingo = False
            If Weekday(xData) = vbSunday Then xDomingo = True
            If xDomingo = False Then
                ' Holidays are matched by month and day only, so they recur every year; a Sunday
                ' skips this list and goes straight to the question.
                If xData.Month = 1 And xData.Day = 1 Then GoTo Pergunta
                If xData.Month = 5 And xData.Day = 1 Then GoTo Pergunta
                If xData.Month = 6 And xData.Day = 10 Then GoTo Pergunta
                ' This day and the one on the August line count as holidays only when vdados(4),
                ' trimmed, matches the given town name. The August check ignores case; this one
                ' does not.
                If xData.Month = 6 And xData.Day = 24 Then If Trim(vdados(4)) = "Bocaina" Then GoTo Pergunta
                If xData.Month = 7 And xData.Day = 9 Then GoTo Pergunta
                If xData.Month = 8 And xData.Day = 15 Then If Trim(vdados(4)).ToUpper = "JAÚ" Then GoTo Pergunta
                If xData.Month = 9 And xData.Day = 7 Then GoTo Pergunta
                If xData.Month = 10 And xData.Day = 12 Then GoTo Pergunta
                If xData.Month = 11 And xData.Day = 2 Then GoTo Pergunta
                If xData.Month = 11 And xData.Day = 15 Then GoTo Pergunta
                If Month(xData) = 12 And xData.Day = 25 Then GoTo Pergunta
                ' A weekday that is not in the list leaves the loop at once with the date as
                ' given.
                Return xData
            End If
            Dim strDiaSemana As String
Pergunta:
            If xDomingo = True Then
                strDiaSemana = " é domingo"
            Else
                strDiaSemana = " é feriado"
            End If
            ' The default button is the second one (No), so pressing Enter keeps the date. The
            ' title shows the date and whether it is a Sunday or a holiday.
            If MsgBox("Deseja alterá-la para " & CStr(DateAdd(DateInterval.Day, -1, xData)) & "?", vbYesNo + vbInformation + vbDefaultButton2, xData & strDiaSemana) = vbYes Then
                xData = DateAdd(DateInterval.Day, -1, xData)
            Else
                Exit Do
            End If
        Loop
        Return xData
    End Function

    ''' <summary>
    ''' Records each of the two "last vaccine" slots in vacinasaplicadas, but only when its date
    ''' equals today. A row is inserted only if none already exists for this animal, date and
    ''' vaccine, so saving twice on the same day adds nothing. The applied-vaccine table is reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub CadastraVacina()
        Dim strdata1, strdata2, strVacina1, strVacina2 As String
        Dim strIdAssinante As String = Id_do_Assinante
        Dim myClasseRotinas As New ClasseRotinasDiversas

#Region "sanitização"
        ' All four inputs pass through SanitizaCampo before they are concatenated into the SQL
        ' text below.
        strdata1 = myClasseRotinas.SanitizaCampo(DataDaUltimaVacina1TextBox.Text)
        strVacina1 = myClasseRotinas.SanitizaCampo(UltimaVacina1ComboBox.Text)
        strdata2 = myClasseRotinas.SanitizaCampo(DataDaUltimaVacina2TextBox.Text)
        strVacina2 = myClasseRotinas.SanitizaCampo(UltimaVacina2ComboBox.Text)
#End Region

        Dim strQuery As String
        Dim bd As New ClasseBancoDados
        bd.Abrir()
        ' The comparison is between strings, so the field must hold today's date in exactly the
        ' short date format. The CDate calls below are reached only when this match succeeds.
        If strdata1 = Today.ToShortDateString Then
            ' A count of zero from this SELECT is what allows the insert. The date goes through
            ' DataInvertida to get the form used in the query.
            If bd.NumeroDeRegistros("SELECT v.Data FROM vacinasaplicadas AS v WHERE v.Codigo_Animal = " & strCodigoAnimal & " AND v.Data = '" & myClasseRotinas.DataInvertida(CDate(strdata1), False) & "' AND  v.VacinaAplicada = '" & strVacina1 & "'") = 0 Then
                Try
                    strQuery = "INSERT INTO vacinasaplicadas(id_assinante, Codigo_Animal, Data, VacinaAplicada) VALUES " & _
                        "(" & strIdAssinante & ", " & _
                        strCodigoAnimal & ", " & _
                        "'" & myClasseRotinas.DataInvertida(CDate(strdata1), False) & "', " & _
                        "'" & strVacina1 & "')"
                    bd.ComandoSQL = strQuery
                    bd.CriaComandoSQL()
                    bd.ExecutaSQL()
                Catch ex As Exception
                    ' A failed insert only shows the exception. The financial step below still
                    ' runs if the consultation date is today.
                    MsgBox(ex.ToString)
                End Try
                ' Financeiro_Referente runs once for each slot that was inserted, so it can run
                ' twice when both slots are dated today.
                If DataAlteracaoTextBox.Text = Today.ToShortDateString Then
                    Financeiro_Referente()
                End If
            End If
        End If
        If strdata2 = Today.ToShortDateString Then
            If bd.NumeroDeRegistros("SELECT v.Data FROM vacinasaplicadas AS v WHERE v.Codigo_Animal = " & strCodigoAnimal & " AND v.Data = '" & myClasseRotinas.DataInvertida(CDate(strdata2), False) & "' AND  v.VacinaAplicada = '" & strVacina2 & "'") = 0 Then
                Try
                    strQuery = "INSERT INTO vacinasaplicadas(id_assinante, Codigo_Animal, Data, VacinaAplicada) VALUES " & _
                        "(" & strIdAssinante & ", " & _
                        strCodigoAnimal & ", " & _
                        "'" & myClasseRotinas.DataInvertida(CDate(strdata2), False) & "', " & _
                        "'" & strVacina2 & "')"
                    bd.ComandoSQL = strQuery
                    bd.CriaComandoSQL()
                    bd.ExecutaSQL()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
                If DataAlteracaoTextBox.Text = Today.ToShortDateString Then
                    Financeiro_Referente()
                End If
            End If
        End If
        ' The connection is closed before CarregaTabelaVacAplic, which reloads the grid from the
        ' table just written.
        bd.Fechar()
        CarregaTabelaVacAplic()
    End Sub

#End Region

#Region "Menu Lateral da Ficha do animal"

    Private Sub btnExLab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExLab.Click, ExLaboratóriosToolStripMenuItem.Click
        Dim myRotinaDiversas As New ClasseRotinasDiversas
        ' The same ExecutarArquivo helper used for the local RTF files is given a fixed web
        ' address here.
        myRotinaDiversas.ExecutarArquivo("http://portal.example/assinantes/cl_hemog_interpretar.php")
    End Sub

    ''' <summary>
    ''' Three controls share this handler. Before writing, the consultation date must be today or
    ''' the user must accept keeping it.
    ''' </summary>
    Private Sub btnlivrocaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLivoCaixa.Click, livrocaixaToolStripMenuItem.Click, ButtonCadastraLivroCaixa.Click

        Dim vmsg As String
        Dim vtitulo As String
        Dim vYESNO As String
        Dim vauxi As Integer

        ' Yes replaces the date with today, No keeps the old date and goes on to the next
        ' question, and Cancel stops.
        If DataAlteracaoTextBox.Text <> Today.ToShortDateString Then
            vmsg = "A data da consulta não é a data de hoje. Alterá-la para " & Today.ToShortDateString & "?"
            ' The button and icon flags are stored as a string and turned back into an Integer for
            ' MsgBox.
            vYESNO = CStr(vbYesNoCancel + vbCritical + vbDefaultButton1)
            vtitulo = "Livro Caixa"
            vauxi = MsgBox(vmsg, CInt(vYESNO), vtitulo)
            Select Case vauxi
                Case MsgBoxResult.Cancel
                    MsgBox("Operação cancelada")
                    Exit Sub
                Case MsgBoxResult.Yes
                    DataAlteracaoTextBox.Text = CStr(Today)
            End Select
        End If

        vmsg = "Gravar no Livro Caixa?"
        vtitulo = "Livro Caixa"
        vYESNO = CStr(vbYesNo + vbQuestion + vbDefaultButton1)
        Dim preencher As Integer = MsgBox(vmsg, CInt(vYESNO), vtitulo)
        ' Nothing is written unless the second question is answered Yes.
        If preencher = vbYes Then
            GravarNolivrocaixa()
        End If

    End Sub

    Private Sub SobreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SobreToolStripMenuItem.Click
        FormSobre.Show()
    End Sub

    Private Sub btnAdicionarMais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionarMais.Click, AdicionarMaisToolStripMenuItem.Click
        Dim myClassePodeCadastrar As New ClasseRotinasDiversas
        ' PodeCadastrar("animais") decides whether a new animal may be added. When it refuses, the
        ' form stays unchanged.
        If myClassePodeCadastrar.PodeCadastrar("animais") Then
            Adicionar(True)
            ' Tab index 1 is switched to so the user can type the name of the new record straight
            ' away.
            TabControlanimais.SelectedIndex = 1
            NomeAnimalTextBox.Focus()
        End If
    End Sub

    Private Sub HemogramaCaesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HemogramaCaesToolStripMenuItem.Click
        ' The match is exact and case-sensitive, so only the text "CANINA" lets the form open.
        If EspecieComboBox.Text <> "CANINA" Then
            MsgBox("O impresso é para cães")
            Exit Sub
        End If

        Dim dataatual As String = Today.ToShortDateString
        Try
            ' Today's date goes to AbrirArquivoBase as a short date string along with the template
            ' file name.
            AbrirArquivoBase("HemogramaCao.rtf", True, False, dataatual, "", "")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub HemogramaGatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HemogramaGatosToolStripMenuItem.Click
        ' As for dogs, only the exact text "FELINA" is accepted.
        If EspecieComboBox.Text <> "FELINA" Then
            MsgBox("O impresso é para gatos")
            Exit Sub
        End If

        Dim dataatual As String = Today.ToShortDateString
        Try
            AbrirArquivoBase("HemogramaGato.rtf", True, False, dataatual, "", "")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#Region "CARTÃO DE VACINAÇÃO"

    Private Sub FrenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrenteToolStripMenuItem.Click
        Dim myClasseRotinas As New ClasseRotinasDiversas
        Try
            ' The blank card template is opened from the Arquivos\RTF folder under the application
            ' directory.
            myClasseRotinas.ExecutarArquivo(My.Application.Info.DirectoryPath & "\Arquivos\RTF\CartVacFrente.rtf")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub VersoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersoToolStripMenuItem.Click
        Dim myClasseRotinas As New ClasseRotinasDiversas
        Try
            myClasseRotinas.ExecutarArquivo(My.Application.Info.DirectoryPath & "\Arquivos\RTF\CartVacVerso.rtf")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub PreencherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreencherToolStripMenuItem.Click, btnPreencCartVac.Click
        ' The printer dialog result is not checked, so the preview opens even after Cancel. The
        ' preview raises PrintPage to draw the card.
        PrintDialog1.ShowDialog()
        ' Mono's print dialog leaves a printer's controller on the document, and the preview then prints
        ' to the printer instead of the screen; a plain one lets the preview put its own.
        PrintDocument1.PrintController = New Printing.StandardPrintController
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Draws eleven fields of the animal and its owner at coordinates from PosicaoCampos, all in
    ''' bold 10-point Courier New. Coordinates are in the page units of Graphics, measured from the
    ''' top-left of the landscape page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim myImpressao As Graphics = e.Graphics
        Dim f As New Font("Courier New", 10, FontStyle.Bold)
        Dim strLinha As String
        Dim X, Y As Integer
        ' The array holds strings; assigning its elements to the Integer X and Y converts them, so
        ' a non-numeric value from the positions file throws here.
        Dim vetorPosicao As Array = PosicaoCampos()

        X = vetorPosicao(0, 0)
        Y = vetorPosicao(0, 1)
        strLinha = NomeAnimalTextBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        X = vetorPosicao(1, 0)
        Y = vetorPosicao(1, 1)
        strLinha = EspecieComboBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        X = vetorPosicao(2, 0)
        Y = vetorPosicao(2, 1)
        strLinha = RacaComboBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        X = vetorPosicao(3, 0)
        Y = vetorPosicao(3, 1)
        strLinha = SexoTextBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        X = vetorPosicao(4, 0)
        Y = vetorPosicao(4, 1)
        ' The birth date is put together from three separate boxes, so empty boxes print as "//".
        strLinha = NascDiaTextBox.Text + "/" + NascMesTextBox.Text + "/" + NascAnoTextBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        X = vetorPosicao(5, 0)
        Y = vetorPosicao(5, 1)
        strLinha = PelagemComboBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        X = vetorPosicao(6, 0)
        Y = vetorPosicao(6, 1)
        strLinha = NomeCompletoTextBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        X = vetorPosicao(7, 0)
        Y = vetorPosicao(7, 1)
        strLinha = EnderecoTextBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        X = vetorPosicao(8, 0)
        Y = vetorPosicao(8, 1)
        strLinha = CidadeTextBox.Text + " / " + EstadoTextBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        X = vetorPosicao(9, 0)
        Y = vetorPosicao(9, 1)
        strLinha = FoneTextBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)

        ' Entry 10 prints the animal's name a second time; its default position (894, 630) is far
        ' to the right and lower on the landscape page.
        X = vetorPosicao(10, 0)
        Y = vetorPosicao(10, 1)
        strLinha = NomeAnimalTextBox.Text
        myImpressao.DrawString(strLinha, f, Brushes.Black, X, Y)
    End Sub

    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        ' PaperSize takes hundredths of an inch, so 827 by 1169 is 8.27 by 11.69 inches, the A4
        ' sheet.
        Dim pspSETTINGS As New Printing.PaperSize("A4", 827, 1169)
        e.PageSettings.PaperSize = pspSETTINGS
        ' Margins are set to zero so the coordinates from PosicaoCampos are not moved by a default
        ' margin.
        e.PageSettings.Margins.Left = 0
        e.PageSettings.Margins.Top = 0
        e.PageSettings.Margins.Right = 0
        e.PageSettings.Margins.Bottom = 0
        e.PageSettings.Landscape = True
    End Sub

    ''' <summary>Retorna posição dos campos para impressão en caso de existir o arquivo .SVT</summary>
    Private Function PosicaoCampos() As Array
        ' Declared bounds 11 and 2 give indexes 0 to 11 and 0 to 2, but only rows 0 to 10 and
        ' columns 0 (X) and 1 (Y) are used. These literals are the defaults.
        Dim vetorPosicao(11, 2) As String
        vetorPosicao(0, 0) = "40"
        vetorPosicao(1, 0) = "40"
        vetorPosicao(2, 0) = "180"
        vetorPosicao(3, 0) = "40"
        vetorPosicao(4, 0) = "180"
        vetorPosicao(5, 0) = "40"
        vetorPosicao(6, 0) = "40"
        vetorPosicao(7, 0) = "40"
        vetorPosicao(8, 0) = "40"
        vetorPosicao(9, 0) = "40"
        vetorPosicao(10, 0) = "894"
        vetorPosicao(0, 1) = "73"
        vetorPosicao(1, 1) = "108"
        vetorPosicao(2, 1) = "108"
        vetorPosicao(3, 1) = "144"
        vetorPosicao(4, 1) = "144"
        vetorPosicao(5, 1) = "179"
        vetorPosicao(6, 1) = "214"
        vetorPosicao(7, 1) = "250"
        vetorPosicao(8, 1) = "285"
        vetorPosicao(9, 1) = "321"
        vetorPosicao(10, 1) = "630"
        ' The file, when present, must hold 22 lines: the 11 X values in field order, then the 11
        ' Y values.
        If File.Exists(My.Application.Info.DirectoryPath & "\Arquivos\svt\CartVacPosCampos.svt") Then
            Try
                Dim sr As New StreamReader(My.Application.Info.DirectoryPath & "\Arquivos\svt\CartVacPosCampos.svt", System.Text.Encoding.Default)
                vetorPosicao(0, 0) = sr.ReadLine().Trim
                vetorPosicao(1, 0) = sr.ReadLine().Trim
                vetorPosicao(2, 0) = sr.ReadLine().Trim
                vetorPosicao(3, 0) = sr.ReadLine().Trim
                vetorPosicao(4, 0) = sr.ReadLine().Trim
                vetorPosicao(5, 0) = sr.ReadLine().Trim
                vetorPosicao(6, 0) = sr.ReadLine().Trim
                vetorPosicao(7, 0) = sr.ReadLine().Trim
                vetorPosicao(8, 0) = sr.ReadLine().Trim
                vetorPosicao(9, 0) = sr.ReadLine().Trim
                vetorPosicao(10, 0) = sr.ReadLine().Trim
                vetorPosicao(0, 1) = sr.ReadLine().Trim
                vetorPosicao(1, 1) = sr.ReadLine().Trim
                vetorPosicao(2, 1) = sr.ReadLine().Trim
                vetorPosicao(3, 1) = sr.ReadLine().Trim
                vetorPosicao(4, 1) = sr.ReadLine().Trim
                vetorPosicao(5, 1) = sr.ReadLine().Trim
                vetorPosicao(6, 1) = sr.ReadLine().Trim
                vetorPosicao(7, 1) = sr.ReadLine().Trim
                vetorPosicao(8, 1) = sr.ReadLine().Trim
                vetorPosicao(9, 1) = sr.ReadLine().Trim
                vetorPosicao(10, 1) = sr.ReadLine().Trim
                sr.Close()
            Catch ex As Exception
            End Try
        End If
        Return vetorPosicao
    End Function

#End Region

    Private Sub GmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GmailToolStripMenuItem.Click
        Dim myClasseRotinas As New ClasseRotinasDiversas
        ' This fixed address is opened through the same ExecutarArquivo helper as the other links.
        myClasseRotinas.ExecutarArquivo("https://mail.google.com/mail/")
    End Sub

#End Region

#Region "Comportamento"

    ''' <summary>
    ''' Double-clicking cycles the category A to B to C to D and back to A; any other content,
    ''' including empty, becomes B.
    ''' </summary>
    Private Sub CategoriaTextBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoriaTextBox.DoubleClick
        Select Case CategoriaTextBox.Text
            Case "A"
                CategoriaTextBox.Text = "B"
                Exit Sub
            Case "B"
                CategoriaTextBox.Text = "C"
                Exit Sub
            Case "C"
                CategoriaTextBox.Text = "D"
                Exit Sub
            Case "D"
                CategoriaTextBox.Text = "A"
                Exit Sub
            Case Else
                CategoriaTextBox.Text = "B"
                Exit Sub
        End Select
    End Sub

    Private Sub CategoriaTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CategoriaTextBox.KeyPress
        ' Only the uppercase letters A to D get through; every other key, including lowercase
        ' letters and Backspace, has its character replaced with Chr(0) so nothing is typed.
        Select Case e.KeyChar
            Case "A", "B", "C", "D"
            Case Else
                e.KeyChar = Chr(0)
        End Select
    End Sub

#End Region

End Class
