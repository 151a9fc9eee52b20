' Builds a weekly weight-loss feeding plan for a dog or cat from a food's guaranteed analysis and
' writes it as an RTF report. CalcDieta reads the weights and nutrient percentages from the text
' boxes and derives the carbohydrate share and the energy per 100 g. It then projects two weight
' columns, one losing 2% and one losing 1% per week, and writes maintenance and weight-loss grams
' per day for each week. The file is closed and then opened through rotina.ExecutarArquivo. The OK
' button runs the dog branch and then closes the form.
Imports System.IO

Public Class FormDietaEmag
    ''' <summary>
    ''' Helper instance that supplies TamanhoFixo for column padding, ExecutarArquivo for opening
    ''' the report and NumeroEVirgula for key filtering.
    ''' </summary>
    Dim rotina As New ClasseRotinasDiversas

    Private Sub FormDietaEmag_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Ecao True selects the dog formulas and False the cat formulas. Any exception, including text
    ''' that cannot be converted or a file error, is shown in full in a message box.
    ''' </summary>
    Private Sub CalcDieta(ByVal Ecao As Boolean)
        Try
            Dim Peso#
            Dim PesoIdeal#
            Dim Prot#
            Dim Gord#
            Dim Fib#
            Dim Umid#
            Dim Carboidrato#
            Dim Kcal#
            Dim PesoTrab#
            Dim PesoTrab2#
            Dim Semana As Integer
            Dim Qde_Racao_Manut#   '100% proteina
            Dim Qde_Racao_Manut2#  '100% proteina
            Dim Qde_Racao_Manut_Str$
            Dim PesoTrab_Str$
            Dim Qde_Racao_Manut_Str2$
            Dim PesoTrab2_Str$
            Dim Qde_Racao_Emag#  '85% proteina  
            Dim Qde_Racao_Emag2# '85% proteina  
            Dim Qde_Racao_Emag_Str$
            Dim Qde_Racao_Emag_Str2$

            ' Text is converted to Double implicitly under the current culture, so non-numeric
            ' input throws and lands in the Catch.
            Peso = PesoAtualTextBox.Text
            PesoIdeal = PesoIdealTextBox.Text
            Prot = ProteinaTextBox.Text
            Gord = GorduraTextBox.Text
            Fib = FibraTextBox.Text
            Umid = UmidadeTextBox.Text
            ' Carbohydrate is whatever remains of 100%. For example, Prot 25, Gord 10, Fib 3 and
            ' Umid 10 give 52.
            Carboidrato = 100 - (Prot + Gord + Fib + Umid)
            If Ecao = True Then      'define MER para cães e gatos
                ' With the example above this gives 3.5*25 + 8.5*10 + 3.5*52 = 354.5 kcal per 100
                ' g.
                Kcal = 3.5 * Prot + 8.5 * Gord + 3.5 * Carboidrato   'Cálculo das calorias para determinar o temanho da ração)
            Else
                ' For a cat with the same food, (141.25 + 94 + 215.8) * 0.99 - 162 gives about
                ' 284.5 kcal per 100 g.
                Kcal = (5.65 * Prot + 9.4 * Gord + 4.15 * Carboidrato) * 0.99 - 162
            End If
            ' Two working weights: the first follows the 2% column and the second the 1% column.
            PesoTrab = Peso
            PesoTrab2 = Peso
            ' False overwrites any earlier report. Code page 1252 matches the \ansicpg1252 header,
            ' so accented text is stored as the RTF declares.
            Dim Arqdieta As New StreamWriter(My.Application.Info.DirectoryPath & "\Arquivos\Impressos\DietaEmagrecimento.rtf", False, System.Text.Encoding.GetEncoding(1252))
            Arqdieta.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1046{\fonttbl{\f0\fmodern\fprq1\fcharset0 Courier New;}{\f1\fswiss\fcharset0 Arial;}}")
            If Ecao Then
                Arqdieta.WriteLine("\par\pard\qc\ul\b\fs16\ DIETA DE EMAGRECIMENTO EM CÃES\ulnone\b0\par\pard\par")
            Else
                Arqdieta.WriteLine("\par\pard\qc\ul\b\fs16 DIETA DE EMAGRECIMENTO EM GATOS\ulnone\b0\par\pard\par")
            End If
            Arqdieta.WriteLine("\pard\ql\ Níveis de garantia da ração: \par")
            Arqdieta.WriteLine("\pard Proteína:      " & Prot & "% \par")
            Arqdieta.WriteLine("\pard Gordura:       " & Gord & "% \par")
            Arqdieta.WriteLine("\pard Fibra:         " & Fib & "% \par")
            Arqdieta.WriteLine("\pard Umidade:       " & Umid & "% \par")
            Arqdieta.WriteLine("\pard Carbohidratos: " & Carboidrato & "% \par")
            Arqdieta.WriteLine("\pard Calorias:      " & Kcal & " Kcal/100g \par")
            Arqdieta.WriteLine("\pard Peso inicial:  " & Peso & " kg \par")
            Arqdieta.WriteLine("\pard Peso ideal:    " & PesoIdeal & " kg \par\pard\par")
            Arqdieta.WriteLine("\pard                       PERDA DE PESO: 2%    PERDA DE PESO: 1% \par")
            ' Semana is still 0 here, so the first block is week 0 with the starting values.
            Arqdieta.WriteLine("\pard Semana nº " & Semana & " \par")
            If Ecao Then   'define fator kVal para cães -110, para gatos -70
                ' A dog's maintenance energy scales with weight^0.75. A 10 kg dog gets 110 * 5.623
                ' ≈ 618.6 kcal/day, which is about 174.5 g/dia of the 354.5 kcal food.
                Qde_Racao_Manut = 110 * PesoTrab ^ (3 / 4)
                Qde_Racao_Manut2 = 110 * PesoTrab2 ^ (3 / 4)
            Else
                Qde_Racao_Manut = 70 * PesoTrab
                Qde_Racao_Manut2 = 70 * PesoTrab2
            End If
            If Ecao Then    'cálculo para perda de peso em 2% para cães por semana - costante 80
                ' Weight-loss energy uses 85% of the current weight. For 10 kg this is 80 *
                ' 8.5^0.75 ≈ 398 kcal, or about 112 g/dia.
                Qde_Racao_Emag = 80 * (0.85 * PesoTrab) ^ (3 / 4)
                Qde_Racao_Emag2 = 80 * (0.85 * PesoTrab2) ^ (3 / 4)
            Else           'cálculo para perda de peso em 2% para gatos por semana  - costante 42
                Qde_Racao_Emag = 42 * (0.85 * PesoTrab)
                Qde_Racao_Emag2 = 42 * (0.85 * PesoTrab2)
            End If
            ' The first column is padded to 20 characters so the 1% column lines up after it.
            PesoTrab_Str = rotina.TamanhoFixo(Format(PesoTrab, "###0.00") & " kg", " ", 20, "E")
            PesoTrab2_Str = Format(PesoTrab2, "###0.00") & " kg"
            ' Grams per day are the daily kcal divided by the kcal per 100 g, times 100.
            Qde_Racao_Manut_Str = rotina.TamanhoFixo(Str(Format(Qde_Racao_Manut / Kcal * 100, "###0.00")) & " g/dia", " ", 20, "E")
            Qde_Racao_Manut_Str2 = Str(Format(Qde_Racao_Manut2 / Kcal * 100, "###0.00")) & " g/dia"
            Qde_Racao_Emag_Str = rotina.TamanhoFixo(Str(Format(Qde_Racao_Emag / Kcal * 100, "###0.00")) & " g/dia", " ", 20, "E")
            Qde_Racao_Emag_Str2 = Str(Format(Qde_Racao_Emag2 / Kcal * 100, "###0.00")) & " g/dia"
            Arqdieta.WriteLine("\pard Peso:                   " & PesoTrab_Str & PesoTrab2_Str & "\par")
            Arqdieta.WriteLine("\pard Qde. Ração para Manut.:" & Qde_Racao_Manut_Str & Qde_Racao_Manut_Str2 & "\par")
            Arqdieta.WriteLine("\pard Qde. Ração para Emag.: " & Qde_Racao_Emag_Str & Qde_Racao_Emag_Str2 & "\par")
            ' The loop runs for up to 60 weeks and stops as soon as the slower 1% column reaches
            ' the ideal weight. For 10 kg with an ideal of 8 kg, this happens in week 23, since 10
            ' * 0.99^23 ≈ 7.94.
            For Semana = 1 To 60
                Arqdieta.WriteLine("\pard Semana nº " & Semana & "\par")
                ' The week's loss is applied before any values are printed, so the block for week
                ' n shows the weight after n weeks.
                PesoTrab = PesoTrab * 0.98
                PesoTrab2 = PesoTrab2 * 0.99
                If PesoTrab2 <= PesoIdeal Then Exit For
                If Ecao Then   'define fator kVal para cães -110, para gatos -70
                    Qde_Racao_Manut = 110 * PesoTrab ^ (3 / 4)
                    Qde_Racao_Manut2 = 110 * PesoTrab2 ^ (3 / 4)
                Else
                    Qde_Racao_Manut = 70 * PesoTrab
                    Qde_Racao_Manut2 = 70 * PesoTrab2
                End If
                If Ecao Then    'cálculo para perda de peso em 2% para cães por semana - costante 80
                    Qde_Racao_Emag = 80 * (0.85 * PesoTrab) ^ (3 / 4)
                    Qde_Racao_Emag2 = 80 * (0.85 * PesoTrab2) ^ (3 / 4)
                Else           'cálculo para perda de peso em 2% para gatos por semana  - costante 42
                    Qde_Racao_Emag = 42 * (0.85 * PesoTrab)
                    Qde_Racao_Emag2 = 42 * (0.85 * PesoTrab2)
                End If
                PesoTrab_Str = Format(PesoTrab, "###0.00") & " kg"
                PesoTrab2_Str = Format(PesoTrab2, "###0.00") & " kg"
                ' Once the 2% column falls below the ideal weight, its cells are blanked while the
                ' 1% column continues. For 10 kg with an ideal of 8 kg, this starts at week 12 (10
                ' * 0.98^12 ≈ 7.85).
                If PesoTrab < PesoIdeal Then
                    Qde_Racao_Manut_Str = ""
                    Qde_Racao_Emag_Str = ""
                    PesoTrab_Str = ""
                Else
                    Qde_Racao_Manut_Str = Str(Format(Qde_Racao_Manut / Kcal * 100, "###0.00")) & " g/dia"
                    Qde_Racao_Emag_Str = Str(Format(Qde_Racao_Emag / Kcal * 100, "###0.00")) & " g/dia"
                End If
                Qde_Racao_Manut_Str2 = Str(Format(Qde_Racao_Manut2 / Kcal * 100, "###0.00")) & " g/dia"
                Qde_Racao_Emag_Str2 = Str(Format(Qde_Racao_Emag2 / Kcal * 100, "###0.00")) & " g/dia"
                ' Padding the blanked strings as well keeps the 1% column in the same position.
                Arqdieta.WriteLine("\pard Peso:                   " & rotina.TamanhoFixo(PesoTrab_Str, " ", 20, "E") & PesoTrab2_Str & "\par")
                Arqdieta.WriteLine("\pard Qde. Ração para Manut.:" & rotina.TamanhoFixo(Qde_Racao_Manut_Str, " ", 20, "E") & Qde_Racao_Manut_Str2 & "\par")
                Arqdieta.WriteLine("\pard Qde. Ração para Emag.: " & rotina.TamanhoFixo(Qde_Racao_Emag_Str, " ", 20, "E") & Qde_Racao_Emag_Str2 & "\par")
            Next Semana
            ' The brace closes the RTF group. Closing the writer before ExecutarArquivo ensures
            ' the whole file is written before it is opened.
            Arqdieta.WriteLine("}")
            Arqdieta.Close()
            rotina.ExecutarArquivo(My.Application.Info.DirectoryPath & "\Arquivos\Impressos\DietaEmagrecimento.rtf")
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        ' The button always passes True, so only the dog formulas are reached from this form.
        CalcDieta(True)
        Close()
    End Sub

    Private Sub PesoAtualTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PesoAtualTextBox.KeyPress
        ' Each typed character is replaced by the character code that NumeroEVirgula returns for
        ' the event.
        e.KeyChar = Chr(rotina.NumeroEVirgula(e))
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Close()
    End Sub
End Class
