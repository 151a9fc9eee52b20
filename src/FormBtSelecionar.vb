''' <summary>
''' Dialog that turns the user's period, date, client and groomer choices into one filter code
''' string, which callers read from strValorRetorno after the form closes. The constructor stores an
''' owner code and a date text. Load fills the groomer combo, copies its codes into TosadorCod and
''' sets the picker from the date text. btnOk builds the code from a period letter, the inverted
''' date and an optional client or groomer part. btnCancelar leaves the code empty, so callers can
''' treat an empty value as a cancel.
''' </summary>
Public Class FormBtSelecionar
    Public Property strValorRetorno() As String
        Get
            Return m_strValorRetorno
        End Get
        Set(ByVal value As String)
            m_strValorRetorno = value
        End Set
    End Property
    Private m_strValorRetorno As String

    Dim TosadorCod() As String
    Dim xId_Prop As String
    Dim xDiaSelecionado As String

    Public Sub New(ByVal id_Prop As String, ByVal DiaSelecionado As String)
        InitializeComponent()
        xId_Prop = id_Prop
        xDiaSelecionado = DiaSelecionado
    End Sub

    Private Sub FormBanhoTosaSeleciona_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ClRot As New ClasseRotinasDiversas
        ClRot.CarregaCombo(TosadorComboBox, "SELECT tosador,Codigo_tosador FROM tosadores WHERE id_assinante = " & Id_do_Assinante & " ORDER BY Tosador")
        ' TosadorCod(i) is the Codigo_Tosador of the combo's item i.
        TosadorCod = (From r As DataRow In CType(TosadorComboBox.DataSource, DataTable).Rows Select CStr(r("Value"))).ToArray()
        ' An empty combo text means no groomer is showing, so the groomer filter starts unchecked.
        If TosadorComboBox.Text.Length = 0 Then
            TosadorCheckBox.Checked = False
        End If

        Try
            ' A date text that CDate cannot parse is ignored, and the picker keeps its current
            ' value.
            DateTimePicker1.Value = CDate(xDiaSelecionado)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim CR As New ClasseRotinasDiversas
        ' A one-letter period prefix is added to the inverted date below. For example, with the
        ' week option and an inverted date D the value becomes "sD", and with the client option
        ' and owner 15 the result is "sDc15".
        Dim xData As String = CR.DataInvertida(CDate(DateTimePicker1.Text), False)

        'Determinando o prefixo de periodo
        If RadioButton2.Checked Then 'Semana
            xData = "s" + xData
        ElseIf RadioButton3.Checked Then 'Mes
            xData = "m" + xData
        ElseIf RadioButton4.Checked Then 'Semestre
            xData = "6" + xData
        Else
            xData = "d" + xData 'dia
        End If

        '------------------------------------------------Tipo de data ou não, e a data escolhida
        If DatasCheckBox.Checked Then
            strValorRetorno = xData
        End If

        ' The client part takes priority over the groomer part and always carries the date part,
        ' whatever DatasCheckBox says. The groomer part keeps the date only when DatasCheckBox is
        ' checked. If nothing was set, the fallback below swaps the prefix for "d", so "sD"
        ' becomes "dD".
        If ClienteCheckBox.Checked Then
            strValorRetorno = xData & "c" & Codigo_ProprietarioTextBox.Text
        ElseIf TosadorCheckBox.Checked Then
            ' With no selection the first groomer is used, which works because TosadorCod follows
            ' the combo's indexing.
            If TosadorComboBox.SelectedIndex = -1 Then
                TosadorComboBox.SelectedIndex = 0
            End If
            strValorRetorno = IIf(DatasCheckBox.Checked, xData & "t" & TosadorCod(TosadorComboBox.SelectedIndex), "t" & TosadorCod(TosadorComboBox.SelectedIndex))
        End If

        'Se não escolheram nem data nem tosador...
        If Len(strValorRetorno) = 0 Then
            'Por padrão DIA
            strValorRetorno = "d" & Mid(xData, 2)
        End If
        Close()

    End Sub


    Private Sub btnProprietario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProprietario.Click

        Dim ClasseRotinas As New ClasseRotinasDiversas

        Try
            ' An empty owner code unchecks the client filter, and a failing lookup does the same
            ' through the Catch.
            If xId_Prop.Length > 0 Then
                ClienteCheckBox.Checked = True
                NomeCompletoTextBox.Text = ClasseRotinas.RetornaConteudoCampo("SELECT NomeCompleto FROM clientes WHERE Codigo_Proprietario = " & xId_Prop)
                Codigo_ProprietarioTextBox.Text = xId_Prop
            Else
                ClienteCheckBox.Checked = False
            End If
        Catch ex As Exception
            ClienteCheckBox.Checked = False
        End Try

    End Sub


    Private Sub ClienteCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClienteCheckBox.CheckedChanged

        'Se retirar o check de proprietário, deselecionando o cliente...
        If ClienteCheckBox.Checked = False Then
            NomeCompletoTextBox.Text = ""
            Codigo_ProprietarioTextBox.Text = ""
        Else
            Dim ClasseRotinas As New ClasseRotinasDiversas
            NomeCompletoTextBox.Text = ClasseRotinas.RetornaConteudoCampo("SELECT NomeCompleto FROM clientes WHERE Codigo_Proprietario = " & xId_Prop)
            Codigo_ProprietarioTextBox.Text = xId_Prop
            ' Checking the client filter also switches the period to the semester option, which
            ' gives the "6" prefix.
            RadioButton4.Checked = True
        End If

    End Sub


    Private Sub NomeCompletoTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NomeCompletoTextBox.Click
        MsgBox("Clique no botão 'Proprietário'", MsgBoxStyle.OkOnly, "Preenchimento do campo")
    End Sub

    Private Sub NomeCompletoTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NomeCompletoTextBox.KeyPress
        ' The keystroke is replaced, and the user is pointed to the Proprietário button, which
        ' fills this field from xId_Prop.
        e.KeyChar = ""
        MsgBox("Clique no botão 'Proprietário'", MsgBoxStyle.OkOnly, "Preenchimento do campo")
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' An empty result tells the caller that no filter was chosen.
        strValorRetorno = ""
        Close()
    End Sub

    Private Sub TosadorCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TosadorCheckBox.CheckedChanged
        Try
            ' When the combo has no items, setting index 0 throws, and the Catch unchecks the
            ' groomer filter again.
            If TosadorCheckBox.Checked = True And TosadorComboBox.Text.Length = 0 Then
                TosadorComboBox.SelectedIndex = 0
            End If
        Catch ex As Exception
            TosadorCheckBox.Checked = False
        End Try
    End Sub


End Class
