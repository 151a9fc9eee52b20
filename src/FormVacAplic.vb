' Dialog that adds, edits or deletes one applied-vaccine record for an animal, driven by the
' action string and codes passed to the constructor. On load it reads either the stored record or,
' for a new one, today's date with the animal's name and its owner's full name. The OK button then
' inserts or updates with named parameters, and the delete button removes the record by its code.
' Each handler opens its own ClasseBancoDados connection and closes it before the window closes.
Imports MySql.Data.MySqlClient

Public Class FormVacAplic
    Dim strCodigoAnimal As String
    ''' <summary>
    ''' Key of the applied-vaccine row, used by the edit query, the UPDATE and the DELETE.
    ''' </summary>
    Dim strCodigoVacAplic As String
    ''' <summary>
    ''' Load treats "EDITAR" as an existing record and anything else as new, while OK treats
    ''' "ADICIONAR" as an insert and anything else as an update.
    ''' </summary>
    Dim Acao As String
    ''' <summary>
    ''' Vaccine name shown for a new record, since the new-record query returns NULL in that column.
    ''' </summary>
    Dim vac As String


    Public Sub New(ByVal CodigoVacinaAplic As String, ByVal CodigoAnimal As String, ByVal xAcao As String, ByVal xvac As String)

        'inicializar o método
        InitializeComponent()

        strCodigoAnimal = CodigoAnimal
        strCodigoVacAplic = CodigoVacinaAplic

        Acao = xAcao
        vac = xvac

    End Sub
    Private Sub FormVacAplic_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'criar instancia de objetos de DB, comando e rota
        Dim Sql As String = ""

        If Acao = "EDITAR" Then
            Sql = "SELECT v.Data, v.VacinaAplicada, a.NomeAnimal, c.NomeCompleto FROM vacinasaplicadas AS v, animais AS a, clientes AS c WHERE  v.Codigo_Animal = a.Codigo_Animal AND a.Codigo_Proprietario = c.Codigo_Proprietario AND v.Codigo_VacinaAplicada = '" & MySqlHelper.EscapeString(If(strCodigoVacAplic, "")) & "'"
        Else
            ' For a new record the query returns today's date as a literal in column 0 and NULL in
            ' column 1, so the column positions read below match the edit query.
            Sql = "SELECT '" & Today.ToShortDateString & "', NULL, a.NomeAnimal, c.NomeCompleto FROM animais AS a, clientes AS c WHERE  a.Codigo_Proprietario = c.Codigo_Proprietario AND a.Codigo_Animal = '" & MySqlHelper.EscapeString(If(strCodigoAnimal, "")) & "'"
        End If

        Dim rotRotinas As New ClasseRotinasDiversas
        Dim BancoDados As New ClasseBancoDados

        ' abrir o banco
        BancoDados.Abrir()

        Try

            'Ativando o leitor de registro
            BancoDados.AtivaRdrRegistro(Sql)

            'lendo registro - read obtem o registro e passa para o próximo
            If BancoDados.rdrRegistro.Read Then

                ' Column 0 is the date in both queries and passes through DesinverteData before
                ' display.
                TextBoxData.Text = rotRotinas.DesinverteData(BancoDados.rdrRegistro.Item(0).ToString)
                TextBoxVacinaAplicada.Text = If(Acao = "EDITAR", BancoDados.rdrRegistro.Item(1).ToString, vac)
                TextBoxNomeAnimal.Text = BancoDados.rdrRegistro.Item(2).ToString
                TextBoxNomeCompleto.Text = BancoDados.rdrRegistro.Item(3).ToString

            End If

        Catch ex As Exception

            ' On any error the message is shown and the form closes, and Fechar below still runs
            ' because the exception is not rethrown.
            MsgBox(ex.ToString)
            Me.Close()

        End Try

        'desalocar o leitor de registro e fechar conexão
        BancoDados.Fechar()

    End Sub

    Private Sub ButtonCancelar_Click(sender As Object, e As EventArgs) Handles ButtonCancelar.Click
        Me.Close()
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click

        Dim resultado As Boolean = False

        'objeto com sanitização
        Dim rotRotinas As New ClasseRotinasDiversas
        Dim BancoDados As New ClasseBancoDados

        BancoDados.Abrir()

        ' CDate of the date box throws when the text is not a date. The Catch shows it and
        ' resultado stays False, so the window stays open for correction.
        Try

            'Verificando ação
            If Acao = "ADICIONAR" Then
                'inclusão
                BancoDados.ComandoSQL = "INSERT INTO vacinasaplicadas (Data, VacinaAplicada, id_assinante, Codigo_Animal) VALUES (@Data, @VacinaAplicada, @id_assinante, @Codigo_Animal)"
            Else
                'edição
                BancoDados.ComandoSQL = "UPDATE vacinasaplicadas SET Data = @Data, VacinaAplicada = @VacinaAplicada WHERE Codigo_VacinaAplicada = @Codigo_VacinaAplicada"
            End If

            ' Monta a query
            BancoDados.CriaComandoSQL()

            'adicionando parâmetros
            BancoDados.AdicionaParametros("@Data", rotRotinas.DataInvertida(CDate(TextBoxData.Text), False))
            BancoDados.AdicionaParametros("@VacinaAplicada", TextBoxVacinaAplicada.Text)
            BancoDados.AdicionaParametros("@id_assinante", Id_do_Assinante.ToString())
            BancoDados.AdicionaParametros("@Codigo_Animal", strCodigoAnimal)
            ' Both codes are bound for either statement, since the INSERT uses only @Codigo_Animal
            ' and the UPDATE only @Codigo_VacinaAplicada.
            BancoDados.AdicionaParametros("@Codigo_VacinaAplicada", strCodigoVacAplic)

            'executando comando SQL
            If BancoDados.ExecutaSQL = True Then
                resultado = True
            Else
                MsgBox("Falha ao executar comando.")
            End If

        Catch ex As Exception

            MsgBox(ex.ToString)

        End Try

        'desalocar o comando e fechar conexão
        BancoDados.Fechar()

        'verificar se ja posso cerrar a janela
        If resultado Then
            Me.Close()
        End If

    End Sub

    Private Sub ButtonExcluir_Click(sender As Object, e As EventArgs) Handles ButtonExcluir.Click
        If MsgBox("Excluir a vacina aplicada?", MsgBoxStyle.YesNo, "Vacinas aplicadas") <> MsgBoxResult.Yes Then Exit Sub
        Dim BancoDados As New ClasseBancoDados
        BancoDados.Abrir()
        BancoDados.ComandoSQL = "DELETE FROM vacinasaplicadas WHERE Codigo_VacinaAplicada = @Codigo_VacinaAplicada"
        BancoDados.CriaComandoSQL()
        BancoDados.AdicionaParametros("@Codigo_VacinaAplicada", strCodigoVacAplic)
        ' The window closes after the attempt whether or not the delete succeeded, and a failure
        ' only shows a message first.
        If BancoDados.ExecutaSQL = False Then MsgBox("Falha ao executar comando.")
        BancoDados.Fechar()
        Me.Close()
    End Sub
End Class
