''' <summary>
''' Creates or edits one row of the honorarios table (procedure, category code and value) for the
''' current subscriber, with every query filtered by Id_do_Assinante. The constructor stores the row
''' key and the action. Load then either fills the fields from the database or clears them. OK
''' builds an INSERT or an UPDATE from the text boxes and closes the form only when the command
''' succeeds. The category combo and the category code box stay in step: choosing an item writes its
''' index as the code, and loading a record maps the stored code back to an item text.
''' </summary>
Public Class FormHonorariosCadastro
    ''' <summary>
    ''' Row key kept as text and converted with CLng(Val(...)) when used, so "42" becomes 42 and
    ''' non-numeric text becomes 0.
    ''' </summary>
    Private strValorCodHonorario As String = ""
    ''' <summary>
    ''' Matched exactly against "EDITAR" and "ADICIONAR", so the comparison is case-sensitive and
    ''' "editar" would load a blank form.
    ''' </summary>
    Private acao As String = ""

    Private Sub FormTabHonCad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'segundo parâmetros que determinam ou não a carga de campos
        If acao = "EDITAR" Then
            ' Only edit mode reads the database; any other action starts from empty fields.
            PreencherCampos()
        Else
            LimparTela()
        End If

    End Sub
    Private Sub LimparTela()
        ProcedimenotTextBox.Text = ""
        ValorTextBox.Text = ""
        CodigoCategoriaTextBox.Text = ""
        ' Resetting an existing selection to -1 fires SelectedIndexChanged, which also empties the
        ' category code box.
        CategoriaComboBox.SelectedIndex = -1
    End Sub
    Private Sub PreencherCampos()
        ' recebe como parâmetro o CÓDIGO CHAVE (inteiro) do registro (vindo da grid)

        'Joga para os campos os valores armazenados no banco de dados

        Dim comando As String

        ' An empty key skips the query but still reaches AcertaComboCategoria, which then works
        ' from whatever the code box holds.
        If strValorCodHonorario <> "" Then
            Dim CadastroDB As ClasseBancoDados = Nothing
            Try
                ' The subscriber filter limits the match to the current subscriber's rows even
                ' when the Código value exists for other subscribers.
                comando = "SELECT * FROM honorarios " &
                           "WHERE id_assinante = " & Id_do_Assinante &
                           " AND Código = " & CLng(Val(strValorCodHonorario))

                CadastroDB = New ClasseBancoDados
                CadastroDB.Abrir()
                CadastroDB.AtivaRdrRegistro(comando)
                ' If no row matches, the field reads below throw and end in the Catch; Fechar
                ' still runs in the Finally.
                CadastroDB.rdrRegistro.Read()

                ProcedimenotTextBox.Text = CadastroDB.rdrRegistro("Procedimento").ToString
                ' Categoria holds the numeric code; AcertaComboCategoria turns it into a combo
                ' item after the reader is closed.
                CodigoCategoriaTextBox.Text = CadastroDB.rdrRegistro("Categoria").ToString
                ValorTextBox.Text = CadastroDB.rdrRegistro("Valor").ToString

            Catch ex As Exception
                MsgBox(ex.ToString, , "Erro ao carregar campos")
            Finally
                If CadastroDB IsNot Nothing Then
                    CadastroDB.Fechar()
                End If
            End Try

        End If
        AcertaComboCategoria()
    End Sub

    Private Sub SalvarAlteracoes()
        Dim salvar As Boolean = False ' controle de salvamente
        Dim comando As String

        ' An empty code box means no combo item was chosen or loaded, so nothing is written.
        If CodigoCategoriaTextBox.Text.Length = 0 Then

            MsgBox("Selecione uma categoria")

        Else

            Dim Rotinas As ClasseRotinasDiversas
            Rotinas = New ClasseRotinasDiversas

            Dim ConsultasDB As ClasseBancoDados
            ConsultasDB = New ClasseBancoDados

            ConsultasDB.Abrir()
            Try

                If acao = "ADICIONAR" Then

                    comando = "INSERT INTO honorarios ("
                    '
                    ' o código é autoincremento
                    '
                    comando = comando & "id_assinante, Categoria, Procedimento, Valor"

                    comando = comando & ") VALUES ("
                    comando = comando & Id_do_Assinante.ToString & ", "
                    ' Every text value passes through SanitizaCampo before it is placed between
                    ' single quotes, and Valor is sent as quoted text too, e.g. '12.50'.
                    comando = comando & "'" & Rotinas.SanitizaCampo(CodigoCategoriaTextBox.Text) & "', "
                    comando = comando & "'" & Rotinas.SanitizaCampo(ProcedimenotTextBox.Text) & "', "
                    comando = comando & "'" & Rotinas.SanitizaCampo(ValorTextBox.Text) & "' "
                    comando = comando & ")"
                    ConsultasDB.ComandoSQL = comando

                ElseIf acao = "EDITAR" Then
                    comando = "UPDATE honorarios SET "
                    comando = comando & "Categoria = " & "'" & Rotinas.SanitizaCampo(CodigoCategoriaTextBox.Text) & "', "
                    comando = comando & "Procedimento = " & "'" & Rotinas.SanitizaCampo(ProcedimenotTextBox.Text) & "', "
                    comando = comando & "Valor = " & "'" & Rotinas.SanitizaCampo(ValorTextBox.Text) & "' "

                    ' Uses the same subscriber-and-key filter as the load query, so the UPDATE
                    ' targets the row that was shown.
                    comando = comando & " WHERE id_assinante = " & Id_do_Assinante.ToString & " AND Código = " & CLng(Val(strValorCodHonorario))
                    ConsultasDB.ComandoSQL = comando
                End If

                ConsultasDB.CriaComandoSQL()
                ' salvar becomes True only when ExecutaSQL reports success.
                If ConsultasDB.ExecutaSQL Then

                    If acao = "ADICIONAR" Then

                    ElseIf acao = "EDITAR" Then

                    End If
                    salvar = True
                Else
                    MsgBox("Falha ao executar comando.")

                End If
            Catch ex As Exception
                MsgBox(ex.ToString)

            End Try
            ' Runs whether or not the command succeeded; the form itself closes only after a
            ' successful save.
            ConsultasDB.Fechar()
            If salvar Then
                Me.Close()
            End If
        End If
    End Sub

    Private Sub ValorTextBox_Leave(sender As Object, e As EventArgs) Handles ValorTextBox.Leave

        Try
            ' Reformats the amount to two decimals in the current culture, e.g. 12.5 becomes
            ' 12.50; text that CDbl cannot parse throws, and the empty Catch leaves it as typed.
            ValorTextBox.Text = Format(CDbl(ValorTextBox.Text), "###.00")
        Catch

        End Try
    End Sub


    Private Sub CategoriaComboBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CategoriaComboBox.KeyPress
        Dim Rotinas As ClasseRotinasDiversas
        Rotinas = New ClasseRotinasDiversas

        ' Each typed character is replaced by the character whose code SoNumero returns for this
        ' event.
        e.KeyChar = Chr(Rotinas.SoNumero(e))

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs)
        ' Selecting index 0 fires SelectedIndexChanged, which writes "0" to the category code box.
        CategoriaComboBox.SelectedIndex = 0 'não achava este para limpar a tela ao 'adicionar'
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SalvarAlteracoes()
    End Sub
    ''' <summary>
    ''' The codes mapped here must follow the combo's item order, because SelectedIndexChanged saves
    ''' the item position as the code.
    ''' </summary>
    Private Sub AcertaComboCategoria()
        If CodigoCategoriaTextBox.Text.Length = 0 Then
            CategoriaComboBox.Text = ""

        Else

            ' Val reads a leading number, so "4" gives 4 and shows "Cirurgias Corretivas"; a code
            ' outside 0 to 10 leaves the combo text unchanged.
            Dim codigo As Double = Val(CodigoCategoriaTextBox.Text)
            If codigo = 0 Then
                CategoriaComboBox.Text = "Consultas"
            ElseIf codigo = 1 Then
                CategoriaComboBox.Text = "vacinas"
            ElseIf codigo = 2 Then
                CategoriaComboBox.Text = "Geral"
            ElseIf codigo = 3 Then
                CategoriaComboBox.Text = "Ginecologia"
            ElseIf codigo = 4 Then
                CategoriaComboBox.Text = "Cirurgias Corretivas"
            ElseIf codigo = 5 Then
                CategoriaComboBox.Text = "Oftalmologia"
            ElseIf codigo = 6 Then
                CategoriaComboBox.Text = "Ortopedia"
            ElseIf codigo = 7 Then
                CategoriaComboBox.Text = "Digestivo"
            ElseIf codigo = 8 Then
                CategoriaComboBox.Text = "Urologia"
            ElseIf codigo = 9 Then
                CategoriaComboBox.Text = "Hérnias"
            ElseIf codigo = 10 Then
                CategoriaComboBox.Text = "Odontologia"
            End If
        End If
    End Sub

    Private Sub CategoriaComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CategoriaComboBox.SelectedIndexChanged
        Dim índice As Integer = CategoriaComboBox.SelectedIndex

        If índice > -1 Then
            ' The stored code is the item position, e.g. picking the third item stores "2", which
            ' AcertaComboCategoria maps back to "Geral".
            CodigoCategoriaTextBox.Text = CStr(CategoriaComboBox.SelectedIndex)
        Else
            CodigoCategoriaTextBox.Text = ""
        End If

    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Closes without writing anything to the database.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both values are stored before the form is shown, because Load reads acao to choose between
    ''' filling and clearing the fields.
    ''' </summary>
    Sub New(id As String, xAcao As String)

        ' Esta chamada é requerida pelo designer.
        InitializeComponent()

        ' Adicione quaisquer inicializações após a chamada de InitializeComponent().
        ' recebe o código chave do registro e a ação
        Me.strValorCodHonorario = id
        Me.acao = xAcao

    End Sub

End Class
