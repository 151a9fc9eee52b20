' Dialog for adding or renaming a vaccine in the current subscriber's vaccine list, chosen by the
' action string passed to the constructor. On load, "EDITAR" fills the name box from the stored
' row through PreencherCampos, and any other action calls LimparCampos on the form. The OK button
' builds an INSERT or an UPDATE and binds its parameters through ClasseBancoDados. It closes the
' window only when the command reports success.
Imports MySql.Data.MySqlClient

Public Class FormvacinasCadastro
    ''' <summary>
    ''' Code of the vaccine being edited, and an empty string makes PreencherCampos load nothing.
    ''' </summary>
    Private strValorCodRegistro As String = ""
    Private acao As String = ""

    Private Sub Formvacinas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'preenchimento condicional
        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            Dim rotRotinas As New ClasseRotinasDiversas
            rotRotinas.LimparCampos(Me)
        End If

    End Sub

    Private Sub PreencherCampos()

        ' verifica se tem registro selecionado
        If strValorCodRegistro <> "" Then

            'criar objeto de conexão com DB
            Dim BancoDados As New ClasseBancoDados()

            Try

                Dim Sql As String

                ' Both the subscriber id and the escaped code restrict the row, so a code of
                ' another subscriber matches no row.
                Sql = "SELECT * FROM vacinas WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Vacina = '" & MySqlHelper.EscapeString(strValorCodRegistro) & "'"

                ' abre conexão
                BancoDados.Abrir()

                'Ativando o leitor de resgistro
                BancoDados.AtivaRdrRegistro(Sql)

                'lendo o registro
                BancoDados.rdrRegistro.Read()

                'carregando dados para o form
                VacinaTextBox.Text = BancoDados.rdrRegistro.Item("Vacina").ToString

            Catch ex As Exception

                ' Errors from opening, querying or reading all land here, because Abrir is inside
                ' the Try, and Finally closes the connection in every case.
                MsgBox(ex.ToString, , "Erro ao carregar campos")

            Finally

                'fechar conexão
                BancoDados.Fechar()

            End Try

        End If

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        'flag de sinalização de alteração
        Dim resultado As Boolean = False
        Dim sql As String

        Dim BancoDados As New ClasseBancoDados

        'abrir banco
        BancoDados.Abrir()

        Try


            'Verificando ação
            If acao = "ADICIONAR" Then

                'inclusão
                sql = "INSERT INTO vacinas ("
                sql = sql & "id_assinante, Vacina"
                sql = sql & ") VALUES ("
                sql = sql & "@id_assinante, "
                sql = sql & "@Vacina "
                sql = sql & ")"

                'configurando Sql
                BancoDados.ComandoSQL = sql

            ElseIf acao = "EDITAR" Then

                ' Edição de registro
                sql = "UPDATE vacinas SET "
                sql = sql & "Vacina = @Vacina "
                ' The UPDATE is also limited by subscriber id, so it can only change a row of the
                ' current subscriber.
                sql = sql & " WHERE id_assinante = @id_assinante AND Codigo_Vacina = @Codigo_Vacina"

                'configurando Sql
                BancoDados.ComandoSQL = sql

            End If


            ' Monta a query
            BancoDados.CriaComandoSQL()

            'adicionando parâmetros
            BancoDados.AdicionaParametros("@Codigo_Vacina", strValorCodRegistro)
            BancoDados.AdicionaParametros("@Vacina", VacinaTextBox.Text)
            ' All three parameters are bound for either statement, and the INSERT simply does not
            ' use @Codigo_Vacina.
            BancoDados.AdicionaParametros("@id_assinante", Id_do_Assinante.ToString())

            'executando comando SQL
            If BancoDados.ExecutaSQL = True Then

                'exibindo mensagem
                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", , "vacinas - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", , "vacinas - Cadastro")
                End If
                ' Only this flag lets the window close below, so on failure or an exception the
                ' form stays open with the typed name.
                resultado = True

            Else
                MsgBox("Falha ao executar comando.")
            End If

        Catch ex As Exception

            MsgBox(ex.ToString)

        End Try
        'fechar banco
        BancoDados.Fechar()

        'validação para fechar janela
        If resultado = True Then
            Me.Close()
        End If

    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        'fechar janela
        Me.Close()
    End Sub

    Public Sub New(ByVal id As String, ByVal xAcao As String)

        'inicializar o método
        InitializeComponent()

        ' The id may be empty for a new vaccine, while acao decides what Load and OK do.
        strValorCodRegistro = id
        acao = xAcao

    End Sub

End Class
