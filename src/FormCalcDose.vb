''' <summary>
''' Works out how much of a drug to give from a body weight, a dose per weight and a concentration
''' entered on the form. The form-type combo and the mg/UI combo both call AcertarCombos, which
''' refills the unit list. Any edit to the three text boxes, or a new unit choice, runs Calcular,
''' which rewrites the result label. The unit array vetorMedicEm is the state shared between these
''' steps, and the load handler must set both combos before the first refill.
''' </summary>
Public Class FormCalcDose
    ''' <summary>
    ''' Units offered for the current pair of combo choices; each refill replaces the whole array.
    ''' </summary>
    Dim vetorMedicEm() As String
    Private Sub FormCalcDose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LiqCompAmpPoComboBox.SelectedIndex = 0
        MGUIComboBox.SelectedIndex = 0
        ' Setting SelectedIndex from -1 to 0 already raises the change handlers. An early call can
        ' therefore run while the other combo is still -1, so this final call builds the list from
        ' both real choices.
        AcertarCombos()

    End Sub

    Private Sub LiqCompAmpPoComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiqCompAmpPoComboBox.SelectedIndexChanged
        AcertarCombos()
    End Sub
    ''' <summary>
    ''' Maps each of the eight pairs (form index 0 to 3, mg/UI index 0 or 1) to a unit list. The New
    ''' array replaces whatever ReDim made. If no pair matches, the previous array stays.
    ''' </summary>
    Private Sub AcertarCombos()
        If LiqCompAmpPoComboBox.SelectedIndex = 0 And MGUIComboBox.SelectedIndex = 0 Then
            ReDim vetorMedicEm(6)
            vetorMedicEm = New String() {"mg/ml", "mg/5 ml", "mg/L", "%", "G/ml", "G/L"}
        End If

        If LiqCompAmpPoComboBox.SelectedIndex = 0 And MGUIComboBox.SelectedIndex = 1 Then
            ReDim vetorMedicEm(3)
            vetorMedicEm = New String() {"UI/ml", "UI/L", "%"}
        End If

        If LiqCompAmpPoComboBox.SelectedIndex = 1 And MGUIComboBox.SelectedIndex = 0 Then
            ReDim vetorMedicEm(2)
            vetorMedicEm = New String() {"mg/comprimido", "G/comprimido"}
        End If

        If LiqCompAmpPoComboBox.SelectedIndex = 1 And MGUIComboBox.SelectedIndex = 1 Then
            ReDim vetorMedicEm(1)
            vetorMedicEm = New String() {"UI/comprimido"}
        End If

        If LiqCompAmpPoComboBox.SelectedIndex = 2 And MGUIComboBox.SelectedIndex = 0 Then
            ReDim vetorMedicEm(2)
            vetorMedicEm = New String() {"mg/ampola", "G/ampola"}
        End If

        If LiqCompAmpPoComboBox.SelectedIndex = 2 And MGUIComboBox.SelectedIndex = 1 Then
            ReDim vetorMedicEm(1)
            vetorMedicEm = New String() {"UI/ampola"}
        End If

        If LiqCompAmpPoComboBox.SelectedIndex = 3 And MGUIComboBox.SelectedIndex = 0 Then
            ReDim vetorMedicEm(3)
            vetorMedicEm = New String() {"mg/G", "mg/Kg", "G/Kg"}
        End If

        If LiqCompAmpPoComboBox.SelectedIndex = 3 And MGUIComboBox.SelectedIndex = 1 Then
            ReDim vetorMedicEm(2)
            vetorMedicEm = New String() {"UI/G", "UI/Kg"}
        End If

        ' Picking index 0 after refilling raises MedicEmComboBox.SelectedIndexChanged, so the dose
        ' is recalculated in the new unit.
        MedicEmComboBox.Items.Clear()
        Try
            ' On the first call during load no pair has matched yet, so the array is Nothing and
            ' AddRange throws. The list is then left empty.
            MedicEmComboBox.Items.AddRange(vetorMedicEm)
        Catch ex As Exception
        End Try
        Try
            ' Fails on an empty list, which leaves nothing selected.
            MedicEmComboBox.SelectedIndex = 0
        Catch ex As Exception
        End Try

    End Sub

    Private Sub MGUIComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MGUIComboBox.SelectedIndexChanged
        Select Case MGUIComboBox.SelectedIndex
            Case 0
                MgKgLabel.Text = "mg/Kg"
            Case 1
                MgKgLabel.Text = "UI/Kg"
        End Select
        AcertarCombos()
    End Sub

    Private Sub Calcular()

        ' An empty field leaves the result blank.
        RESULTADOLabel.Text = ""
        ' Any empty field exits here, so the label stays blank.
        If Len(DOSETextBox.Text) = 0 Then Exit Sub
        If Len(PESOTextBox.Text) = 0 Then Exit Sub
        If Len(CONCENTRACAOTextBox.Text) = 0 Then Exit Sub

        Dim resultadotexto As String = ""

        Try
            'Calcular
            Dim pe As Object = PESOTextBox.Text 'De Kg.
            Dim dose As Object = DOSETextBox.Text
            Dim concentracao As Object = CONCENTRACAOTextBox.Text
            ' The Object variables use late binding, so the strings are converted to numbers when
            ' the arithmetic runs. Text that is not numeric throws and is caught below.
            Dim resultado As Object

            'Acertar a concentração.
            'Deve estar por ML ou por comprimido
            If Mid$(MedicEmComboBox.Text, 1, 1) = "G" Then
                '1 G = 1000 mg
                concentracao = concentracao * 1000
            ElseIf Mid$(MedicEmComboBox.Text, 1, 1) = "%" Then
                '1 % = 10 mg/ml
                concentracao = concentracao * 10
            ElseIf Mid$(MedicEmComboBox.Text, MedicEmComboBox.Text.Length() - 3, 4) = "5 ml" Then
                ' Divides by 5 to get a value per ml. For example, 250 mg/5 ml gives 50 mg/ml.
                ' Then 20 kg × 10 mg/kg / 50 gives 4 ml.
                concentracao = concentracao / 5
            End If

            '              kg    mg/kg 
            'Dose a aplicar ml = mg x ml / mg
            resultado = pe * dose / concentracao

            'Acertar a medida
            'Devo gerar ml ou comprimido ou ampola
            If MedicEmComboBox.Text = "mg/ml" Or MedicEmComboBox.Text = "mg/5 ml" Or MedicEmComboBox.Text = "G/ml" Or MedicEmComboBox.Text = "UI/ml" Or MedicEmComboBox.Text = "%" Then
                resultadotexto = "ml"
            ElseIf MedicEmComboBox.Text = "mg/L" Or MedicEmComboBox.Text = "G/L" Or MedicEmComboBox.Text = "UI/L" Then
                resultadotexto = "L"
            ElseIf MedicEmComboBox.Text = "mg/G" Or MedicEmComboBox.Text = "UI/G" Then
                resultadotexto = "G"
            ElseIf MedicEmComboBox.Text = "mg/Kg" Or MedicEmComboBox.Text = "G/Kg" Or MedicEmComboBox.Text = "UI/Kg" Then
                resultadotexto = "Kg"
            ElseIf MedicEmComboBox.Text = "mg/comprimido" Or MedicEmComboBox.Text = "G/comprimido" Or MedicEmComboBox.Text = "UI/comprimido" Then
                ' Only values above 1 are plural, so exactly 1 and fractions such as 0.5 show the
                ' singular.
                If resultado > 1 Then
                    resultadotexto = "Comprimidos"
                Else
                    resultadotexto = "Comprimido"
                End If
            ElseIf MedicEmComboBox.Text = "mg/ampola" Or MedicEmComboBox.Text = "G/ampola" Or MedicEmComboBox.Text = "UI/ampola" Then
                If resultado > 1 Then
                    resultadotexto = "Ampolas"
                Else
                    resultadotexto = "Ampola"
                End If
            End If

            ' Shows one or two decimals, for example 4 as 4.0 and 3.456 as 3.46, using the current
            ' culture's separator.
            RESULTADOLabel.Text = Format(resultado, "##0.0#") + " " + resultadotexto

        Catch ex As Exception
            ' A failed conversion or calculation clears the label instead of showing an error.
            RESULTADOLabel.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' A single handler for all four inputs, so any change recalculates at once.
    ''' </summary>
    Private Sub PESEOTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PESOTextBox.TextChanged, DOSETextBox.TextChanged, CONCENTRACAOTextBox.TextChanged, MedicEmComboBox.SelectedIndexChanged
        Calcular()
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
