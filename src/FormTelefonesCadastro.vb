''' <summary>
''' Adds or edits one row of the agendatelefonica table for the current subscriber. The constructor
''' stores the record code and the action. Load then either fills the text boxes from the database
''' (EDITAR) or clears them. The OK button builds an INSERT or an UPDATE from the same eight text
''' boxes and runs it through ClasseBancoDados. The form closes only when that command reports
''' success. Both queries filter by Id_do_Assinante, and reading and updating also filter by
''' Codigo_Nome.
''' </summary>
Public Class FormTelefonesCadastro

    ''' <summary>
    ''' Codigo_Nome of the row being edited, taken from the constructor. It is placed unquoted in
    ''' the SQL, so it must hold a numeric code.
    ''' </summary>
    Dim strValorCodRegistro As String = ""
    ''' <summary>
    ''' Either "ADICIONAR" or "EDITAR". The comparisons are exact, so case matters.
    ''' </summary>
    Dim acao As String = ""

    Private Sub FormTelefonesCadastro_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Any action other than EDITAR starts from empty fields.
        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            'limpa os campos
            Dim nRotinas As New ClasseRotinasDiversas
            nRotinas.LimparCampos(Me)
        End If

    End Sub

    Private Sub PreencherCampos()

        ' With no record code there is nothing to look up, so the fields keep their designer
        ' values.
        If strValorCodRegistro <> "" Then

            Dim nBanco As New ClasseBancoDados

            Try

                ' Both the subscriber and the record code must match, so a code belonging to
                ' another subscriber returns no row.
                Dim strSQL As String = "SELECT * FROM agendatelefonica " & _
                    "WHERE id_assinante = " & Id_do_Assinante & _
                    " AND Codigo_Nome = " & strValorCodRegistro

                nBanco.Abrir()
                nBanco.AtivaRdrRegistro(strSQL)
                ' Only the first row returned is read. Each column is turned into text with
                ' ToString before filling its box.
                nBanco.rdrRegistro.Read()
                BairroTextBox.Text = nBanco.rdrRegistro("Bairro").ToString
                cepTextBox.Text = nBanco.rdrRegistro("cep").ToString
                CidadeTextBox.Text = nBanco.rdrRegistro("Cidade").ToString
                EmailTextBox.Text = nBanco.rdrRegistro("Email").ToString
                EnderecoTextBox.Text = nBanco.rdrRegistro("Endereco").ToString
                EstadoTextBox.Text = nBanco.rdrRegistro("Estado").ToString
                FoneTextBox.Text = nBanco.rdrRegistro("Fone").ToString
                NomeTextBox.Text = nBanco.rdrRegistro("Nome").ToString

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Erro ao carregar campos")
            Finally
                ' Runs on success and on error alike, so the connection opened above is always
                ' closed.
                nBanco.Fechar()
            End Try

        End If

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        Dim strSQL As String
        Dim SalvouComSucesso As Boolean = False
        Dim nRotinas As New ClasseRotinasDiversas
        Dim nBanco As New ClasseBancoDados
        ' Opened before the Try, so a failure here is not caught by this handler's message box.
        nBanco.Abrir()

        Try

            If acao = "ADICIONAR" Then
                strSQL = "INSERT INTO agendatelefonica ("
                ' The column order must match the order of the values appended below.
                strSQL = strSQL & "id_assinante, Bairro, cep, Cidade, Email, Endereco, Estado, Fone, Nome"
                strSQL = strSQL & ") VALUES ("
                ' The subscriber id goes in unquoted, while every text box value is passed through
                ' SanitizaCampo and wrapped in single quotes.
                strSQL = strSQL & Id_do_Assinante.ToString & ", "
                strSQL = strSQL & "'" & nRotinas.SanitizaCampo(BairroTextBox.Text) & "', "
                strSQL = strSQL & "'" & nRotinas.SanitizaCampo(cepTextBox.Text) & "', "
                strSQL = strSQL & "'" & nRotinas.SanitizaCampo(CidadeTextBox.Text) & "', "
                strSQL = strSQL & "'" & nRotinas.SanitizaCampo(EmailTextBox.Text) & "', "
                strSQL = strSQL & "'" & nRotinas.SanitizaCampo(EnderecoTextBox.Text) & "', "
                strSQL = strSQL & "'" & nRotinas.SanitizaCampo(EstadoTextBox.Text) & "', "
                strSQL = strSQL & "'" & nRotinas.SanitizaCampo(FoneTextBox.Text) & "', "
                strSQL = strSQL & "'" & nRotinas.SanitizaCampo(NomeTextBox.Text) & "' "
                strSQL = strSQL & ")"
                nBanco.ComandoSQL = strSQL
            ElseIf acao = "EDITAR" Then
                strSQL = "UPDATE agendatelefonica SET "
                strSQL = strSQL & "Bairro = '" & nRotinas.SanitizaCampo(BairroTextBox.Text) & "', "
                strSQL = strSQL & "cep = '" & nRotinas.SanitizaCampo(cepTextBox.Text) & "', "
                strSQL = strSQL & "Cidade = '" & nRotinas.SanitizaCampo(CidadeTextBox.Text) & "', "
                strSQL = strSQL & "Email = '" & nRotinas.SanitizaCampo(EmailTextBox.Text) & "', "
                strSQL = strSQL & "Endereco = '" & nRotinas.SanitizaCampo(EnderecoTextBox.Text) & "', "
                strSQL = strSQL & "Estado = '" & nRotinas.SanitizaCampo(EstadoTextBox.Text) & "', "
                strSQL = strSQL & "Fone = '" & nRotinas.SanitizaCampo(FoneTextBox.Text) & "', "
                strSQL = strSQL & "Nome = '" & nRotinas.SanitizaCampo(NomeTextBox.Text) & "' "
                ' The leading space together with the trailing space after Nome only yields a
                ' double space, which SQL ignores.
                strSQL = strSQL & " WHERE id_assinante = " & Id_do_Assinante & _
                    " AND Codigo_Nome = " & strValorCodRegistro
                nBanco.ComandoSQL = strSQL
            End If

            ' Must follow the assignment of ComandoSQL, which this step turns into the command
            ' that ExecutaSQL runs.
            nBanco.CriaComandoSQL()

            ' The success message depends on the action, and only this branch allows the form to
            ' close.
            If nBanco.ExecutaSQL Then
                SalvouComSucesso = True
                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", MsgBoxStyle.OkOnly, "Telefones - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", MsgBoxStyle.OkOnly, "Telefones - Cadastro")
                End If
            Else
                MsgBox("Falha ao executar comando.")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' Reached after both success and a caught exception, so the connection is closed in either
        ' case.
        nBanco.Fechar()

        ' After a failure the form stays open, so the entered values remain for another attempt.
        If SalvouComSucesso = True Then
            Me.Close()
        End If

    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    'Construtores'

    Public Sub New(id As String, xAcao As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        strValorCodRegistro = id
        ' Load reads this value, so it must be set here, before the form is shown.
        acao = xAcao
    End Sub

End Class
