''' <summary>
''' Adds or edits one row of the fornecedores table, depending on the action string passed to the
''' constructor. The constructor stores the record code and the action. On Load, "EDITAR" fills the
''' text boxes from the row that matches Id_do_Assinante and that code, and any other action clears
''' the fields through ClasseRotinasDiversas.LimparCampos. btnOK builds an INSERT for "ADICIONAR" or
''' an UPDATE for "EDITAR" from the same eight text boxes and runs it through ClasseBancoDados. The
''' form closes only when ExecutaSQL reports success.
''' </summary>
Public Class FormfornecedoresCadastro

    ''' <summary>
    ''' Record code kept as text and placed directly into both WHERE clauses; when it is empty,
    ''' PreencherCampos loads nothing.
    ''' </summary>
    Dim strValorCodRegistro As String = ""
    ''' <summary>
    ''' Only "ADICIONAR" and "EDITAR" change behaviour, and they are compared exactly, so callers
    ''' must pass them with this spelling and case.
    ''' </summary>
    Dim acao As String = ""


    Public Sub New(ByVal id As String, ByVal xAcao As String)
        InitializeComponent()                                   'Necessário por causa da designer
        strValorCodRegistro = id
        acao = xAcao
        ' VAI CHAMAR OUTRA TELA DIRETAMENTE COM A AÇÃO DE ADD OU EDIT
    End Sub

    Private Sub FormfornecedoresCadastro_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim RDC As New ClasseRotinasDiversas
        ' Any action other than "EDITAR", including "ADICIONAR", starts with cleared fields.
        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            RDC.LimparCampos(Me)
        End If
    End Sub
    Private Sub PreencherCampos()

        ' With an empty code no query runs, and the boxes keep whatever they already hold.
        If strValorCodRegistro <> "" Then

            ' Consulta SQL que irá buscar os registros e mostrar para o usuário editar
            Dim Dados As New ClasseBancoDados()
            Try

                ' Both filters are needed so that a code belonging to another assinante cannot be
                ' loaded.
                Dim SQL As String = "SELECT * FROM fornecedores WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Fornecedor = " & strValorCodRegistro
                Dados.Abrir()
                Dados.AtivaRdrRegistro(SQL)
                ' Only the first row the reader returns is copied into the boxes.
                Dados.rdrRegistro.Read()

                ' The column names here must match the table; a wrong name raises an error that
                ' the Catch below reports.
                Me.BairroTextBox.Text = Dados.rdrRegistro("Bairro").ToString
                Me.cepTextBox.Text = Dados.rdrRegistro("cep").ToString
                Me.CidadeTextBox.Text = Dados.rdrRegistro("Cidade").ToString
                Me.EmailTextBox.Text = Dados.rdrRegistro("Email").ToString
                Me.EnderecoTextBox.Text = Dados.rdrRegistro("Endereco").ToString
                Me.FornecedorTextBox.Text = Dados.rdrRegistro("Fornecedor").ToString
                Me.ObservacoesTextBox.Text = Dados.rdrRegistro("Observacoes").ToString
                Me.TelefoneTextBox.Text = Dados.rdrRegistro("Telefone").ToString

            Catch ex As Exception
                'Se deu erro, avisa o usuário
                MsgBox(ex.ToString, , "Erro ao carregar campos")
            Finally
                ' Runs whether loading succeeded or failed, so the connection opened above is
                ' always closed here.
                Dados.Fechar()
            End Try

        End If
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        Dim Sql As String
        ' Set to True only after a successful execute, so after any failure the form stays open
        ' with the typed values.
        Dim FechaForm As Boolean = False
        Dim RDC As New ClasseRotinasDiversas
        Dim Dados As New ClasseBancoDados

        ' Opened before the Try, so an error while opening is not caught by this handler's message
        ' box.
        Dados.Abrir()

        Try
            'Primeiramente verificar se estamos em modo de ADICIONAR ou EDITAR
            If acao = "ADICIONAR" Then
                'Ação de incluir registro

                Sql = "INSERT INTO fornecedores ("
                ' Column order must match the values below: the assinante id unquoted first, then
                ' the eight boxes as quoted strings.
                Sql &= "id_assinante, Bairro, cep, Cidade, Email, Endereco, Fornecedor, Observacoes, Telefone"
                Sql &= ") VALUES ("
                Sql &= Id_do_Assinante.ToString & ", "
                Sql &= "'" & RDC.SanitizaCampo(BairroTextBox.Text) & "', "
                Sql &= "'" & RDC.SanitizaCampo(cepTextBox.Text) & "', "
                Sql &= "'" & RDC.SanitizaCampo(CidadeTextBox.Text) & "', "
                Sql &= "'" & RDC.SanitizaCampo(EmailTextBox.Text) & "', "
                Sql &= "'" & RDC.SanitizaCampo(EnderecoTextBox.Text) & "', "
                Sql &= "'" & RDC.SanitizaCampo(FornecedorTextBox.Text) & "', "
                Sql &= "'" & RDC.SanitizaCampo(ObservacoesTextBox.Text) & "', "
                Sql &= "'" & RDC.SanitizaCampo(TelefoneTextBox.Text) & "' "
                Sql &= ")"

                ' The statement text must be assigned before CriaComandoSQL is called below.
                Dados.ComandoSQL = Sql

            ElseIf acao = "EDITAR" Then
                'Ação de editar registro
                Sql = "UPDATE fornecedores SET "
                Sql &= "Bairro = '" & RDC.SanitizaCampo(BairroTextBox.Text) & "', "
                Sql &= "cep = '" & RDC.SanitizaCampo(cepTextBox.Text) & "', "
                Sql &= "Cidade = '" & RDC.SanitizaCampo(CidadeTextBox.Text) & "', "
                Sql &= "Email = '" & RDC.SanitizaCampo(EmailTextBox.Text) & "', "
                Sql &= "Endereco = '" & RDC.SanitizaCampo(EnderecoTextBox.Text) & "', "
                Sql &= "Fornecedor = '" & RDC.SanitizaCampo(FornecedorTextBox.Text) & "', "
                Sql &= "Observacoes = '" & RDC.SanitizaCampo(ObservacoesTextBox.Text) & "', "
                Sql &= "Telefone = '" & RDC.SanitizaCampo(TelefoneTextBox.Text) & "' "
                ' Limits the update to the row with this assinante and the stored record code.
                Sql &= " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Fornecedor = " & strValorCodRegistro

                Dados.ComandoSQL = Sql

            End If

            Dados.CriaComandoSQL()

            If Dados.ExecutaSQL Then
                'Sucedeu ao realizar a operação SQL

                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", , "Fornecedor - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", , "Fornecedor - Cadastro")
                End If

                ' Deferred until after Fechar, so the form closes only once the connection is
                ' closed.
                FechaForm = True
            Else
                'Falhou ao realizar SQL
                MsgBox("Falha ao executar comando.")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' Reached after success and after caught errors alike.
        Dados.Fechar()

        If FechaForm Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Closes without writing anything that was typed.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub


End Class
