''' <summary>
''' Provides a dialog for adding or editing one accounts-payable record of the current subscriber in
''' the contaspagar table. The constructor stores the record code and the action, and Load reads
''' them to either fill the controls from the database or clear them. On OK, the form builds an
''' INSERT or UPDATE statement from the controls, runs it through ClasseBancoDados, and closes only
''' when it succeeds. Dates go through ClasseRotinasDiversas conversions in both directions, and
''' yes/no fields are stored as "S" or "N".
''' </summary>
Public Class FormContasAPagarCadastro

    ''codigo principal do registro que será editado
    Dim xCodigo_ContasPagar As String = ""

    ''ACAO PODE SER ADICIONAR (sem valor de Codigo_ContasPagar) ou EDITAR (com valor de Codigo_ContasPagar)
    Dim acao As String = ""

    ''' <summary>
    ''' The constructor has already set acao, so this runs with the mode fixed: "EDITAR" loads the
    ''' record, and any other value clears the controls.
    ''' </summary>
    Private Sub FormContasAPagarCadastro_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim rotinas As New ClasseRotinasDiversas

        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            rotinas.LimparCampos(Me)
        End If

    End Sub

    Private Sub PreencherCampos()

        ' With an empty code no query is run, and the controls keep their designer values.
        If xCodigo_ContasPagar <> "" Then

            Dim rotinas As New ClasseRotinasDiversas
            Dim xComandoSQL As String = ""

            Dim b As New ClasseBancoDados

            Try

                b.Abrir()

                ' The query is scoped by subscriber as well as code, so another subscriber's
                ' record is not loaded. Val turns the code text into a number, for example "12"
                ' becomes 12.
                xComandoSQL = "SELECT * FROM contaspagar WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_ContasPagar = " & Val(xCodigo_ContasPagar)

                b.AtivaRdrRegistro(xComandoSQL)

                b.rdrRegistro.Read()
                ' The stored date text goes through DesinverteData, the counterpart of the
                ' DataInvertida conversion used when saving.
                DateTimePicker1.Value = rotinas.DesinverteData(b.rdrRegistro("DtParaPgto").ToString)


                ' Only the exact text "S" checks a box; "N", an empty value or any other text
                ' leaves it unchecked.
                PagoCompraCheckBox.Checked = IIf(b.rdrRegistro("PagoCompra").ToString = "S", True, False)
                PagoDespesasCheckBox.Checked = IIf(b.rdrRegistro("PagoDespesas").ToString = "S", True, False)
                RelCompraTextBox.Text = b.rdrRegistro("RelCompra").ToString
                RelDespesasTextBox.Text = b.rdrRegistro("RelDespesas").ToString
                ValorCompraTextBox.Text = b.rdrRegistro("ValorCompra").ToString
                ValorDespesasTextBox.Text = b.rdrRegistro("ValorDespesas").ToString

            Catch ex As Exception
                ' Se capturar erros na conexão.
                MsgBox(ex.ToString, , "Erro ao carregar campos")
            Finally
                ' The connection is closed here whether loading succeeded or raised an error.
                b.Fechar()
            End Try

        End If

    End Sub


    ''' <summary>
    ''' Builds the SQL for the current mode, runs it, reports the result, and closes the form only
    ''' after a successful save.
    ''' </summary>
    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        Dim rotinas As New ClasseRotinasDiversas
        Dim ComandoSQL As String
        Dim salvou As Boolean = False

        ' Commas become dots, so "12,50" is stored as "12.50".
        Dim ValorCompra As String = Replace(ValorCompraTextBox.Text, ",", ".")
        Dim ValorDespesas As String = Replace(ValorDespesasTextBox.Text, ",", ".")
        ' The picked date is formatted as a short date string, then converted with DataInvertida
        ' into the stored format.
        Dim DtParaPgto As String = rotinas.DataInvertida(DateTimePicker1.Value.ToShortDateString, False)

        Dim b As New ClasseBancoDados
        b.Abrir()

        Try

            If acao = "ADICIONAR" Then

                ComandoSQL = "INSERT INTO contaspagar ("
                ComandoSQL += "id_assinante, DtParaPgto, PagoCompra, PagoDespesas, RelCompra, RelDespesas, ValorCompra, ValorDespesas"
                ComandoSQL += ")  VALUES ("
                ComandoSQL += Id_do_Assinante.ToString + ", "
                ComandoSQL += "'" + rotinas.SanitizaCampo(DtParaPgto) + "', "
                ComandoSQL += "'" + IIf(PagoCompraCheckBox.Checked, "S", "N").ToString + "', "
                ComandoSQL += "'" + IIf(PagoDespesasCheckBox.Checked, "S", "N").ToString + "', "
                ComandoSQL += "'" + rotinas.SanitizaCampo(RelCompraTextBox.Text) + "', "
                ComandoSQL += "'" + rotinas.SanitizaCampo(RelDespesasTextBox.Text) + "', "
                ComandoSQL += "'" + rotinas.SanitizaCampo(ValorCompra) + "', "
                ComandoSQL += "'" + rotinas.SanitizaCampo(ValorDespesas) + "')"

                b.ComandoSQL = ComandoSQL

            ElseIf acao = "EDITAR" Then

                ComandoSQL = "UPDATE contaspagar SET "
                ComandoSQL += "DtParaPgto = '" + rotinas.SanitizaCampo(DtParaPgto) + "', "
                ComandoSQL += "PagoCompra = '" + IIf(PagoCompraCheckBox.Checked, "S", "N").ToString + "', "
                ComandoSQL += "PagoDespesas = '" + IIf(PagoDespesasCheckBox.Checked, "S", "N").ToString + "', "
                ComandoSQL += "RelCompra = '" + rotinas.SanitizaCampo(RelCompraTextBox.Text) + "', "
                ComandoSQL += "RelDespesas = '" + rotinas.SanitizaCampo(RelDespesasTextBox.Text) + "', "
                ComandoSQL += "ValorCompra = '" + rotinas.SanitizaCampo(ValorCompra) + "', "
                ComandoSQL += "ValorDespesas = '" + rotinas.SanitizaCampo(ValorDespesas) + "' "
                ' The UPDATE is limited to this subscriber and this record code, the same filter
                ' used when loading.
                ComandoSQL += " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_ContasPagar = " & Val(xCodigo_ContasPagar)

                b.ComandoSQL = ComandoSQL

            End If

            ' The command is built only after b.ComandoSQL has been assigned above.
            b.CriaComandoSQL()
            If b.ExecutaSQL = True Then

                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", , "ContasPagar - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", , "ContasPagar - Cadastro")
                End If
                ' This is set only on success, so after a failure the form stays open with the
                ' user's input.
                salvou = True

            Else

                MsgBox("Falha ao executar comando.")

            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' The connection is closed after both success and failure.
        b.Fechar()

        If salvou Then
            Close()
        End If

    End Sub

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Each typed character is replaced by the one NumeroEVirgula returns for this key event.
    ''' </summary>
    Private Sub ValorCompraTextBox_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ValorCompraTextBox.KeyPress
        Dim rotinas As New ClasseRotinasDiversas
        e.KeyChar = Chr(rotinas.NumeroEVirgula(e))
    End Sub

    ''' <summary>
    ''' id is the record code, empty when adding. xAcao must be "ADICIONAR" or "EDITAR" for Load and
    ''' OK to act.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal xAcao As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        xCodigo_ContasPagar = id
        acao = xAcao

    End Sub

End Class
