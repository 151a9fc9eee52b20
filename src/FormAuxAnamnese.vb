''' <summary>
''' Builds one clinical-history text block from the form's fields and hands it back through
''' strRetorno. Each section check box shows or hides its paired text box while the user fills the
''' form. Confirming concatenates the current date, the complaint, each checked section and three
''' fixed fields, stores the result in strRetorno and closes the form. Cancelling stores an empty
''' string instead. If the window is closed any other way, strRetorno keeps its previous value,
''' which is Nothing unless it was set before.
''' </summary>
Public Class FormAuxAnamnese
    Public Property strRetorno As String
    ''' <summary>
    ''' Every CheckedChanged handler follows this pattern: the text box is visible only while its
    ''' check box is checked. Hiding a box does not clear its text; btnOk_Click skips an unchecked
    ''' section's text because it tests the check box, not visibility.
    ''' </summary>
    Private Sub ApetiteCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ApetiteCheckBox.CheckedChanged
        ApetiteTextBox.Visible = IIf(ApetiteCheckBox.Checked, True, False)
    End Sub

    Private Sub GinecAndroCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles GinecAndroCheckBox.CheckedChanged
        GinecAndroTextBox.Visible = IIf(GinecAndroCheckBox.Checked, True, False)
    End Sub

    Private Sub RespiratoriaCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles RespiratoriaCheckBox.CheckedChanged
        RespiratoriaTextBox.Visible = IIf(RespiratoriaCheckBox.Checked, True, False)
    End Sub

    Private Sub UrinariaCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles UrinariaCheckBox.CheckedChanged
        UrinariaTextBox.Visible = IIf(UrinariaCheckBox.Checked, True, False)
    End Sub

    Private Sub ExamCompCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ExamCompCheckBox.CheckedChanged
        ExamCompTextBox.Visible = IIf(ExamCompCheckBox.Checked, True, False)
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        'GRAVA O TEXTO CONFORME O USUARIO MANIPULA O FORMULARIO
        Dim strTemp As String = Today.ToShortDateString & ": " & QueixaTextBox.Text
        ' Each section line adds a CRLF, a label and the text only when its box is checked;
        ' otherwise strTemp passes through unchanged. The order of these lines sets the order of
        ' sections in the output. Example: complaint "dor", only Febre checked with "38" gives
        ' "<date>: dor", then "Temperatura:38", then the three fixed lines.
        strTemp = IIf(ApetiteCheckBox.Checked, strTemp & vbCrLf & "Apetite:" & ApetiteTextBox.Text, strTemp)
        strTemp = IIf(FebreCheckBox.Checked, strTemp & vbCrLf & "Temperatura:" & FebreTextBox.Text, strTemp)
        strTemp = IIf(DigestivaCheckBox.Checked, strTemp & vbCrLf & "Digestivo: " & DigestivaTextBox.Text, strTemp)
        strTemp = IIf(GinecAndroCheckBox.Checked, strTemp & vbCrLf & "Gineco/Andro: " & GinecAndroTextBox.Text, strTemp)
        strTemp = IIf(DermatologicaCheckBox.Checked, strTemp & vbCrLf & "Dermatológica: " & DermatologicaTextBox.Text, strTemp)
        strTemp = IIf(RespiratoriaCheckBox.Checked, strTemp & vbCrLf & "Respiratórias: " & RespiratoriaTextBox.Text, strTemp)
        strTemp = IIf(UrinariaCheckBox.Checked, strTemp & vbCrLf & "Urinárias: " & UrinariaTextBox.Text, strTemp)
        strTemp = IIf(NeurológicaCheckBox.Checked, strTemp & vbCrLf & "Neurológicas: " & NeurologicaTextBox.Text, strTemp)
        strTemp = IIf(CardiacaCheckBox.Checked, strTemp & vbCrLf & "Cardíacas: " & CardiacaTextBox.Text, strTemp)
        strTemp = IIf(OrtopedicaCheckBox.Checked, strTemp & vbCrLf & "Ortopédica: " & OrtopedicaTextBox.Text, strTemp)
        strTemp = IIf(OftalmicaCheckBox.Checked, strTemp & vbCrLf & "Oftálmica: " & OftalmicaTextBox.Text, strTemp)
        strTemp = IIf(ExamCompCheckBox.Checked, strTemp & vbCrLf & "Exames Complementares: " & ExamCompTextBox.Text, strTemp)
        ' These three lines are appended unconditionally, so they appear even when their text
        ' boxes are empty, as a label with nothing after it.
        strTemp = strTemp & vbCrLf & "Diagnóstico Provável: " & DiagnosticoTextBox.Text
        strTemp = strTemp & vbCrLf & "Tratamento: " & TratamentoTextBox.Text
        strTemp = strTemp & vbCrLf & "Receitado: " & MedicRecTextBox.Text
        ' strRetorno must be set before Close so the text is in place once the form has closed.
        strRetorno = strTemp
        Me.Close()
    End Sub

    Private Sub DigestivaCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles DigestivaCheckBox.CheckedChanged
        DigestivaTextBox.Visible = IIf(DigestivaCheckBox.Checked, True, False)
    End Sub

    Private Sub DermatologicaCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles DermatologicaCheckBox.CheckedChanged
        DermatologicaTextBox.Visible = IIf(DermatologicaCheckBox.Checked, True, False)
    End Sub

    Private Sub CardiacaCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CardiacaCheckBox.CheckedChanged
        CardiacaTextBox.Visible = IIf(CardiacaCheckBox.Checked, True, False)
    End Sub

    Private Sub OrtopedicaCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles OrtopedicaCheckBox.CheckedChanged
        OrtopedicaTextBox.Visible = IIf(OrtopedicaCheckBox.Checked, True, False)
    End Sub

    Private Sub OftalmicaCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles OftalmicaCheckBox.CheckedChanged
        OftalmicaTextBox.Visible = IIf(OftalmicaCheckBox.Checked, True, False)
    End Sub

    Private Sub NeurológicaCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles NeurológicaCheckBox.CheckedChanged
        NeurologicaTextBox.Visible = IIf(NeurológicaCheckBox.Checked, True, False)
    End Sub

    Private Sub FebreCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles FebreCheckBox.CheckedChanged
        FebreTextBox.Visible = IIf(FebreCheckBox.Checked, True, False)
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click 'CANCELA E RETORNA TEXTO VAZIO
        ' An empty string marks a cancelled form and is distinct from Nothing, which means the
        ' form was never confirmed or cancelled.
        strRetorno = ""
        Me.Close()
    End Sub

    Private Sub FormAuxAnamnese_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
