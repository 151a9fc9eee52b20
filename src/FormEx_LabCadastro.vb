''' <summary>
''' Adds or edits one laboratory exam reference row (species, type, name, minimum, maximum) in
''' ex_laboratorio for the current subscriber. The constructor stores the record code and the
''' action. Load then either fills the controls from the database or clears them. OK builds an
''' INSERT or UPDATE from the control values and closes the form only after the command succeeds.
''' Choosing a type refills the list of exam names.
''' </summary>
Public Class FormEx_LabCadastro
    ''' <summary>
    ''' Exam code kept as text. The EDITAR paths convert it with CLng, so a non-numeric value throws
    ''' inside their Try blocks.
    ''' </summary>
    Dim strValorCodRegistro As String = ""
    ''' <summary>
    ''' Only "ADICIONAR" and "EDITAR" are acted on. For any other value, Load clears the fields and
    ''' OK assigns no command text.
    ''' </summary>
    Dim acao As String = ""

    Private Sub FormEx_LabCadastro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Rotinas As New ClasseRotinasDiversas
        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            Rotinas.LimparCampos(Me)
        End If
    End Sub

    Private Sub PreencherCampos()
        ' An empty code skips loading, so the controls keep their designer values.
        If strValorCodRegistro <> "" Then
            Dim bancodados As New ClasseBancoDados
            Try
                Dim SelectLab As String = "SELECT * FROM ex_laboratorio " &
                            "WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_exame = " & CLng(strValorCodRegistro)

                bancodados.Abrir()
                bancodados.AtivaRdrRegistro(SelectLab)

                ' Only the first returned row is read. If none matches, the Item lookups throw and
                ' the Catch reports it.
                bancodados.rdrRegistro.Read()


                EspecieComboBox.Text = bancodados.rdrRegistro.Item("Especie").ToString
                TipoComboBox.Text = bancodados.rdrRegistro.Item("Tipo").ToString
                NomeComboBox.Text = bancodados.rdrRegistro.Item("Nome").ToString
                MinimoTextBox.Text = bancodados.rdrRegistro.Item("Minimo").ToString
                MaximoTextBox.Text = bancodados.rdrRegistro.Item("Maximo").ToString

            Catch ex As Exception
                MsgBox(ex.ToString, , "Erro ao carregar campos")
            Finally
                ' Closes the connection whether the fields loaded or an error was shown.
                bancodados.Fechar()
            End Try
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim SalvouIndicacao As Boolean = False
        Dim strSQL As String
        ' Decimal commas become dots, so "3,5" is stored as "3.5". The values are still sent as
        ' quoted text.
        Dim Minimo As String = Replace(MinimoTextBox.Text, ",", ".")
        Dim Maximo As String = Replace(MaximoTextBox.Text, ",", ".")
        Dim Rotinas As New ClasseRotinasDiversas
        Dim bancodados As New ClasseBancoDados

        ' Opened before the Try, so a failure in Abrir is not caught by this handler.
        bancodados.Abrir()

        Try
            If acao = "ADICIONAR" Then
                strSQL = "INSERT INTO ex_laboratorio ("
                strSQL += "id_assinante, Especie, Tipo, Nome, Minimo, Maximo"
                strSQL += ") VALUES ("
                strSQL += Id_do_Assinante.ToString & ", "
                strSQL += "'" & Rotinas.SanitizaCampo(EspecieComboBox.Text) & "', "
                strSQL += "'" & Rotinas.SanitizaCampo(TipoComboBox.Text) & "', "
                strSQL += "'" & Rotinas.SanitizaCampo(NomeComboBox.Text) & "', "
                strSQL += "'" & Rotinas.SanitizaCampo(Minimo) & "', "
                strSQL += "'" & Rotinas.SanitizaCampo(Maximo) & "' "
                strSQL += ")"

                bancodados.ComandoSQL = strSQL
            ElseIf acao = "EDITAR" Then
                strSQL = "UPDATE ex_laboratorio SET "

                strSQL += "Especie = '" & Rotinas.SanitizaCampo(EspecieComboBox.Text) & "', "
                strSQL += "Tipo = '" & Rotinas.SanitizaCampo(TipoComboBox.Text) & "', "
                strSQL += "Nome = '" & Rotinas.SanitizaCampo(NomeComboBox.Text) & "', "
                strSQL += "Minimo = '" & Rotinas.SanitizaCampo(Minimo) & "', "
                strSQL += "Maximo = '" & Rotinas.SanitizaCampo(Maximo) & "' "
                ' Restricts the update to this subscriber's row with the stored code; for example,
                ' "12" becomes Codigo_exame = 12.
                strSQL += " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_exame = " & CLng(strValorCodRegistro)
                bancodados.ComandoSQL = strSQL
            End If

            bancodados.CriaComandoSQL()

            ' Success sets SalvouIndicacao so the form closes below. On failure or an exception
            ' the form stays open for correction.
            If bancodados.ExecutaSQL() = True Then
                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", 0, "Raças - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", 0, "Raças - Cadastro")
                End If
                SalvouIndicacao = True
            Else
                MsgBox("Falha ao executar comando.")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' Outside the Try, so the connection is closed after success and after a caught exception
        ' alike.
        bancodados.Fechar()
        If SalvouIndicacao = True Then
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub TipoComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TipoComboBox.SelectedIndexChanged
        ' Cleared first so names from the previously chosen type don't pile up.
        NomeComboBox.Items.Clear()

        ' Relies on the order of TipoComboBox items. An index above 2, or -1 when nothing is
        ' selected, leaves the name list empty.
        Select Case TipoComboBox.SelectedIndex
            Case 0 'Eritograma
                NomeComboBox.Items.AddRange({"Eritrócitos (milhões/mm3)", "Hemoglobina (g/dl)", "Hematócrito", "VGM (u3)", "HGM (uug)", "CHGM (g/dl)", "Plaquetas (mil/ml)"})
            Case 1 'Leucograma
                NomeComboBox.Items.AddRange({"Leucócitos (mil/ml)", "Segmentados - Valor Absoluto/µL", "Bastonetes - Valor Absoluto/µL", "Monócitos - Valor Absoluto/µL", "Linfócitos - Valor Absoluto/µL", "Eosinófilos - Valor Absoluto/µL", "Basófilos - Valor Absoluto/µL"})
            Case 2 'Bioquímico
                NomeComboBox.Items.AddRange({"Uréia - mg/dl", "Creatinina", "ALT (TGP) - UI/litro", "Glicose - mg/dL"})

        End Select
    End Sub

    ''' <summary>
    ''' The id is the exam code and xAcao the action. Both are stored here, before Load reads them.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal xAcao As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        strValorCodRegistro = id
        acao = xAcao
    End Sub

End Class
