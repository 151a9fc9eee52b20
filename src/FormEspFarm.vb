''' <summary>
''' Form for adding or editing the Descritivo of one espfarm row belonging to Id_do_Assinante. The
''' constructor stores the row code and the action ("ADICIONAR" or "EDITAR"). Load fills the text
''' box from the database when editing and clears the form otherwise. OK builds an INSERT or UPDATE,
''' runs it through ClasseBancoDados and closes the form only after a successful save, while Cancel
''' closes without saving.
''' </summary>
Public Class FormEspFarm

    ''' <summary>
    ''' Empty when adding, and PreencherCampos runs no query while it is empty.
    ''' </summary>
    Private strValorCodRegistro As String = ""
    ''' <summary>
    ''' Must match "ADICIONAR" or "EDITAR" exactly, case included.
    ''' </summary>
    Private acao As String = ""

    Private Sub FormEspFarm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim rot As New ClasseRotinasDiversas
        ' The constructor runs before Load, so acao is already set here.
        If acao = "EDITAR" Then
            Call PreencherCampos()
        Else
            rot.LimparCampos(Me) ' Para garantir que atentder cláusula 14.4 do CDC em relação a nó exibir dados de registro anterior.
        End If

    End Sub

    Private Sub PreencherCampos()

        If strValorCodRegistro <> "" Then
            Dim ban As New ClasseBancoDados
            Try
                Dim sql As String = "SELECT * FROM espfarm WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_EspFarm = " & strValorCodRegistro

                ban.Abrir()
                ban.AtivaRdrRegistro(sql)
                ' Only the first row is read, and only its Descritivo is shown.
                ban.rdrRegistro.Read()
                EspFarmTextBox.Text = ban.rdrRegistro("Descritivo").ToString

            Catch ex As Exception
                MsgBox(ex.ToString, , "Erro ao carregar campos")
            Finally
                ' Runs whether loading succeeded or threw, so the connection is always closed.
                ban.Fechar()
            End Try
        End If

    End Sub


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        Dim cmdSQL As String
        Dim registroSalvoComSucesso As Boolean = False

        Dim ban As New ClasseBancoDados
        ban.Abrir()
        Dim rot As New ClasseRotinasDiversas

        Try
            If acao = "ADICIONAR" Then
                cmdSQL = "INSERT INTO espfarm ("
                cmdSQL = cmdSQL & "id_assinante, Descritivo"
                cmdSQL = cmdSQL & ") VALUES ("
                cmdSQL = cmdSQL & Id_do_Assinante.ToString & ", "
                ' The typed text goes through SanitizaCampo and is wrapped in single quotes, while
                ' Codigo_EspFarm is not supplied.
                cmdSQL = cmdSQL & "'" & rot.SanitizaCampo(EspFarmTextBox.Text) & "' "
                cmdSQL = cmdSQL & ")"

                ban.ComandoSQL = cmdSQL

            ElseIf acao = "EDITAR" Then
                cmdSQL = "UPDATE espfarm SET "
                cmdSQL = cmdSQL & "Descritivo = '" & rot.SanitizaCampo(EspFarmTextBox.Text) & "' "
                ' Filtering on both id_assinante and Codigo_EspFarm limits the update to this
                ' subscriber's row.
                cmdSQL = cmdSQL & " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_EspFarm = " & strValorCodRegistro
                ban.ComandoSQL = cmdSQL

            End If

            ban.CriaComandoSQL()
            ' A False result or an exception leaves registroSalvoComSucesso False, so the form
            ' stays open with the typed text.
            If ban.ExecutaSQL = True Then
                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", , "Esp. Farmac. - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", , "Esp. Farmac. - Cadastro")
                End If
                registroSalvoComSucesso = True
            Else
                MsgBox("Falha ao executar comando.")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ban.Fechar()

        'Se persistiu dados com sucesso, pode fechar o Form
        If registroSalvoComSucesso = True Then
            Me.Close()
        End If

    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Public Sub New(ByVal id As String, ByVal xAcao As String)

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adiciona qualquer inicialização após a chamada InitializeComponent().
        strValorCodRegistro = id
        acao = xAcao

    End Sub

End Class
