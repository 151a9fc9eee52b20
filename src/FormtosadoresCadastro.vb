''' <summary>
''' Lets the user add a new groomer record or edit an existing one in the tosadores table, always
''' scoped to the current Id_do_Assinante. The constructor stores the record code and the action,
''' and both fields then steer the rest of the form. On load, an edit fetches the saved name into
''' the text box, while an add clears the fields. The OK button builds an INSERT or an UPDATE from
''' the same two fields, runs it, and closes the form only on success.
''' </summary>
Public Class FormtosadoresCadastro

    ''' <summary>
    ''' Concatenated without quotes into both WHERE clauses, so it must hold a numeric code.
    ''' </summary>
    Private strValorCodRegistro As String = ""
    ''' <summary>
    ''' Expected to be "ADICIONAR" or "EDITAR"; it chooses both the load behaviour and the SQL
    ''' statement.
    ''' </summary>
    Private acao As String = ""

    Private Sub FormtosadoresCadastro_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            Dim Rotinas As New ClasseRotinasDiversas
            Rotinas.LimparCampos(Me)
        End If
    End Sub

    Private Sub PreencherCampos()
        ' An empty code skips the lookup, so the text box keeps its designer value.
        If (strValorCodRegistro) <> "" Then
            Dim DBLocal As New ClasseBancoDados
            Try
                'Busca os dados em BD
                Dim strSQLBusca As String = "SELECT * FROM tosadores WHERE id_assinante = " & Id_do_Assinante &
                                            " AND Codigo_Tosador = " & strValorCodRegistro
                DBLocal.Abrir()
                DBLocal.AtivaRdrRegistro(strSQLBusca)
                ' Only the first matching row is read; subscriber plus code should identify a
                ' single groomer.
                DBLocal.rdrRegistro.Read()

                'Preenche os dados no Form
                TosadorTextBox.Text = DBLocal.rdrRegistro("Tosador").ToString()

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Erro ao carregar campos")
            Finally
                ' Finally closes the reader before the connection, even after an error.
                If DBLocal.rdrRegistro IsNot Nothing Then DBLocal.rdrRegistro.Close()
                DBLocal.Fechar()
            End Try
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strSQL As String                        'Montar o SQL
        Dim fechacadastro As Boolean = False        'controle de fechamento

        Dim Rotinas As New ClasseRotinasDiversas
        Dim DBLocal As New ClasseBancoDados
        DBLocal.Abrir()

        Try

            ' Montando as strings com espaços para facilitar a leitura do código.
            If acao = "ADICIONAR" Then
                'Cria SQL de inclusão
                strSQL = "INSERT INTO tosadores ("
                strSQL += "id_assinante, Tosador"
                strSQL += ") VALUES ("
                strSQL += Id_do_Assinante.ToString & ", "
                ' The name is passed through SanitizaCampo and then wrapped in single quotes as a
                ' string literal.
                strSQL += "'" & Rotinas.SanitizaCampo(Me.TosadorTextBox.Text) & "' "
                strSQL += ")"

                DBLocal.ComandoSQL = strSQL

            ElseIf acao = "EDITAR" Then
                'Cria SQL de alteração
                strSQL = "UPDATE tosadores SET "

                strSQL += "Tosador = '" & Rotinas.SanitizaCampo(Me.TosadorTextBox.Text) & "' "

                strSQL += " WHERE id_assinante = " & Id_do_Assinante &
                          " AND Codigo_Tosador = " & strValorCodRegistro

                DBLocal.ComandoSQL = strSQL

            End If

            DBLocal.CriaComandoSQL()

            If DBLocal.ExecutaSQL Then
                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", MsgBoxStyle.OkOnly, "Tosador - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", MsgBoxStyle.OkOnly, "Tosador - Cadastro")
                End If
                ' Closing waits until the connection is released below.
                fechacadastro = True
            Else
                MsgBox("Falha ao executar comando.")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' This runs after any caught exception too, because the Try block has no Finally.
        DBLocal.Fechar()

        If fechacadastro Then Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The fields are set here, before Load fires, so FormtosadoresCadastro_Load sees the intended
    ''' action.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal xAcao As String)
        InitializeComponent()
        strValorCodRegistro = id
        acao = xAcao
    End Sub

End Class
