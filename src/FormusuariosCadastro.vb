''' <summary>
''' Adds or edits one row of the usuarios table through a dialog whose mode and record key come from
''' the constructor. On load, the user combo box is filled from configuration values and from the
''' array returned by CriaVetorCampo. Then either PreencherCampos copies the stored record into the
''' controls (EDITAR), or the fields are blanked. btnOK_Click builds an INSERT or UPDATE from the
''' same four controls and runs it through ClasseBancoDados, closing the form only when ExecutaSQL
''' reports success. Both the read and the write are limited to rows whose id_assinante equals
''' Id_do_Assinante.
''' </summary>
Public Class FormusuariosCadastro

#Region " 1 - Declarações "

    ''' <summary>
    ''' When empty, PreencherCampos does nothing. Otherwise it is placed unquoted into the SQL text
    ''' as the Cod_Usuario value.
    ''' </summary>
    Private strValorCodRegistro As String = ""            'Cód do registro a ser editado caso seja o caso
    ''' <summary>
    ''' Only the exact strings ADICIONAR and EDITAR are acted on. With any other value btnOK_Click
    ''' builds no statement of its own before calling CriaComandoSQL.
    ''' </summary>
    Private acao As String = ""                           'Adição: ADICIONAR; Edição: EDITAR

#End Region

#Region " 2 - Construção - Destruição "

    ''' <summary>
    ''' Both values are stored here because the Load handler reads them before the form is shown.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal xAcao As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'Recebe valores passados
        strValorCodRegistro = id
        acao = xAcao

    End Sub

#End Region

#Region " 3 - Rotinas "

    Private Sub PreencherCampos()

        If strValorCodRegistro <> "" Then

            Dim strSQL As String = "SELECT * FROM usuarios WHERE id_assinante = " & Id_do_Assinante & " AND Cod_Usuario = " & strValorCodRegistro

            Dim cBanco As New ClasseBancoDados

            Try

                'fill your controls with the data of the selected record

                'Abre o banco de dados
                cBanco.Abrir()

                'Ativa o RdrRegistro
                cBanco.AtivaRdrRegistro(strSQL)

                'Preeenche campos do form
                If cBanco.rdrRegistro.Read() Then
                    ' Only the first matching row is read. If none matches, the controls keep
                    ' whatever text they already had.
                    UsuarioComboBox.Text = cBanco.rdrRegistro("Usuario").ToString
                    ProfissaoComboBox.Text = cBanco.rdrRegistro("Profissao").ToString
                    NivelAcessoComboBox.Text = cBanco.rdrRegistro("NivelAcesso").ToString
                    SenhaTextBox.Text = cBanco.rdrRegistro("Senha").ToString
                End If

                'Fecha o banco de dados
                cBanco.Fechar()

            Catch exception As System.Exception
                ' Fechar is called again here because the call inside the Try is skipped when an
                ' earlier step throws.
                MsgBox(exception.ToString, 0, "Erro ao carregar campos")
                cBanco.Fechar()
            End Try

        End If

    End Sub

#End Region

#Region " 4 - Comandos "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim comandoSQL As String
        Dim todos_os_dados_ok As Boolean = False

        'Instancia classes
        Dim cRots As New ClasseRotinasDiversas
        Dim cBanco As New ClasseBancoDados

        'Abre o banco de dados
        cBanco.Abrir()

        ' Abrir sits outside the Try, so a failure to open the database leaves the handler as an
        ' exception instead of showing a message box.
        Try

            'Prepara comando SQL
            '   Adição
            If acao = "ADICIONAR" Then

                comandoSQL = "INSERT INTO usuarios ("
                comandoSQL += "id_assinante, Usuario, Profissao, NivelAcesso, Senha"
                comandoSQL += ") VALUES ("
                ' The subscriber id goes in unquoted, while each of the four text fields passes
                ' through SanitizaCampo and is wrapped in single quotes.
                comandoSQL += Id_do_Assinante.ToString & ", "
                comandoSQL += "'" & cRots.SanitizaCampo(UsuarioComboBox.Text) & "', "
                comandoSQL += "'" & cRots.SanitizaCampo(ProfissaoComboBox.Text) & "', "
                comandoSQL += "'" & cRots.SanitizaCampo(NivelAcessoComboBox.Text) & "', "
                comandoSQL += "'" & cRots.SanitizaCampo(SenhaTextBox.Text) & "' "
                comandoSQL += ")"

                cBanco.ComandoSQL = comandoSQL

                '   Edição
            ElseIf acao = "EDITAR" Then

                comandoSQL = "UPDATE usuarios SET "

                comandoSQL += "Usuario = '" & cRots.SanitizaCampo(UsuarioComboBox.Text) & "', "
                comandoSQL += "Profissao = '" & cRots.SanitizaCampo(ProfissaoComboBox.Text) & "', "
                comandoSQL += "NivelAcesso = '" & cRots.SanitizaCampo(NivelAcessoComboBox.Text) & "', "
                comandoSQL += "Senha = '" & cRots.SanitizaCampo(SenhaTextBox.Text) & "' "

                ' The key given to the constructor, together with the subscriber id, picks the
                ' single record to update.
                comandoSQL += " WHERE id_assinante = " & Id_do_Assinante & " AND Cod_Usuario = " & strValorCodRegistro

                cBanco.ComandoSQL = comandoSQL

            End If

            'Executa comando SQL
            cBanco.CriaComandoSQL()

            'Insere registro
            If cBanco.ExecutaSQL() Then

                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", 0, "Usuários - Cadastro")

                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", 0, "Usuários - Cadastro")

                End If

                todos_os_dados_ok = True

            Else
                MsgBox("Falha ao executar comando.")

            End If

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try

        'Fecha banco de dados
        cBanco.Fechar()

        'Fecha janela de cadastro
        If todos_os_dados_ok Then
            Me.Close()
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub FormusuariosCadastro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim cRots As New ClasseRotinasDiversas
        Dim configs As ClasseRotinasDiversas.DadosConfig = cRots.CarregaConfig

        'Cria vetor com usários
        Dim vetorTosadores() As String = cRots.CriaVetorCampo("tosadores", "tosador", True)

        'Carrega valor do combobox
        UsuarioComboBox.Items.Clear()

        'Valores padrão
        UsuarioComboBox.Items.Add(configs.Vet1)
        ' Vet1 is always added, while Vet2 and Vet3 are added only when they hold text.
        If configs.Vet2.Length > 0 Then UsuarioComboBox.Items.Add(configs.Vet2)
        If configs.Vet3.Length > 0 Then UsuarioComboBox.Items.Add(configs.Vet3)

        'Carrega o combo com os usuários
        Try
            ' Any exception from AddRange is swallowed, leaving only the configured entries in the
            ' list.
            UsuarioComboBox.Items.AddRange(vetorTosadores)
        Catch ex As Exception
        End Try

        'Preenche campos
        If acao = "EDITAR" Then
            ' In any mode other than EDITAR the fields are cleared instead.
            PreencherCampos()

        Else
            UsuarioComboBox.Text = ""
            ProfissaoComboBox.Text = ""
            NivelAcessoComboBox.Text = ""
            SenhaTextBox.Text = ""

        End If

    End Sub

    Private Sub SenhaTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SenhaTextBox.Leave

        'Instancia classes
        Dim cRots As New ClasseRotinasDiversas

        'Checa se valor de senha possui aspas
        If Not cRots.String_Ok((SenhaTextBox.Text)) Then
            ' When String_Ok rejects the password text, focus is moved back to the box and no
            ' message is shown.
            SenhaTextBox.Focus()
            Exit Sub
        End If

    End Sub

#End Region

End Class
