' Adds or edits one seller row in the vendedores table, always scoped to the global subscriber id.
' The constructor stores a seller code and an action word; on load, "EDITAR" fills the name box
' from the database and any other action clears the form. OK builds an INSERT for "ADICIONAR" or
' an UPDATE for "EDITAR", binds the parameters and closes the form only when the command affected
' a row. Both paths read strConexao and Id_do_Assinante from the global module, so those must be
' set before this form is opened.
Imports MySql.Data.MySqlClient

Public Class FormvendedoresCadastro
    Private strValorCodRegistro As String = ""
    Private acao As String = ""
    ''' <summary>
    ''' id is the seller code that identifies the row when editing; xAcao is later compared
    ''' case-sensitively with "EDITAR" and "ADICIONAR".
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal xAcao As String)
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
        Me.strValorCodRegistro = id
        Me.acao = xAcao
    End Sub

    Private Sub Formvendedores_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            Dim clrd As New ClasseRotinasDiversas
            clrd.LimparCampos(Me)
        End If
    End Sub
    Private Sub PreencherCampos()
        ' With an empty code no query runs and the text box keeps its current content.
        If Not (strValorCodRegistro = "") Then 'se o form foi chamado selecionando um registro
            Try
                Dim cmd As String = "SELECT * FROM vendedores WHERE id_assinante = @id_assinante AND Codigo_Vendedor = @codigo_vendedor"
                Using conexao As New MySqlConnection(strConexao)
                    conexao.Open()
                    Using comando As New MySqlCommand(cmd, conexao)
                        comando.Parameters.AddWithValue("@id_assinante", Id_do_Assinante)
                        comando.Parameters.AddWithValue("@codigo_vendedor", strValorCodRegistro)
                        Using rdrRegistro As MySqlDataReader = comando.ExecuteReader()
                            ' Only the first matching row is read; its Vendedor column becomes the
                            ' box's text.
                            rdrRegistro.Read()
                            VendedorTextBox.Text = rdrRegistro.Item("Vendedor").ToString()
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                ' On any error the full exception text is shown and the field stays as it was.
                MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Erro ao carregar campos")
            End Try
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strComandoSQL As String = ""
        Dim ok As Boolean = False

        Try
            If acao = "ADICIONAR" Then
                strComandoSQL = "INSERT INTO vendedores ("
                strComandoSQL += "id_assinante, Vendedor"
                strComandoSQL += ") VALUES ("
                strComandoSQL += "@id_assinante, "
                strComandoSQL += "@vendedor "
                strComandoSQL += ")"
            ElseIf acao = "EDITAR" Then
                strComandoSQL = "UPDATE vendedores SET "
                strComandoSQL += "Vendedor = @vendedor "
                strComandoSQL += " WHERE id_assinante = @id_assinante AND Codigo_Vendedor = @codigo_vendedor"
            End If

            Using conexao As New MySqlConnection(strConexao)
                conexao.Open()
                Using comando As New MySqlCommand(strComandoSQL, conexao)
                    comando.Parameters.AddWithValue("@id_assinante", Id_do_Assinante)
                    comando.Parameters.AddWithValue("@vendedor", VendedorTextBox.Text)
                    ' Bound in both modes, but only the UPDATE text refers to it.
                    comando.Parameters.AddWithValue("@codigo_vendedor", strValorCodRegistro)
                    ' The affected-row count decides success; zero shows the failure message
                    ' instead.
                    If comando.ExecuteNonQuery() > 0 Then
                        If acao = "ADICIONAR" Then
                            MsgBox("Registro adicionado com sucesso", , "Vendedor - Cadastro")
                        ElseIf acao = "EDITAR" Then
                            MsgBox("Registro editado com sucesso", , "Vendedor - Cadastro")
                        End If
                        ok = True
                    Else
                        MsgBox("Falha ao executar comando.")
                    End If
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Closing waits until the connection is disposed; after a failure or exception the form
        ' stays open so the user can retry.
        If ok Then Me.Close()
    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
