Imports MySql.Data.MySqlClient

''' <summary>
''' The subscriber's settings (assinantes): the clinic's data that vdados carries, and the backup of
''' the subscriber's rows.
''' </summary>
Public Class FormSistema

    ' Each text box with the assinantes column that it shows and saves.
    Private Function Campos() As Dictionary(Of TextBox, String)
        ' Builds a new dictionary on every call. btnGravar_Click uses each value both as a column
        ' name of assinantes and, after @, as a parameter name. An entry added here must therefore
        ' be a real column and a plain identifier.
        Return New Dictionary(Of TextBox, String) From {
            {TextBoxClinica, "clinica"}, {TextBoxProprietario, "proprietario"}, {TextBoxVet1, "vet1"}, {TextBoxCRMV1, "crmv1"},
            {TextBoxVet2, "vet2"}, {TextBoxCRMV2, "crmv2"}, {TextBoxVet3, "vet3"}, {TextBoxCRMV3, "crmv3"},
            {TextBoxEndereco, "endereco"}, {TextBoxBairro, "bairro"}, {TextBoxCidade, "cidade"}, {TextBoxEstado, "estado"},
            {TextBoxCep, "cep"}, {TextBoxFone, "fone"}, {TextBoxCPF, "cpf"}, {TextBoxCNPJ, "cnpj"}, {TextBoxAviso, "aviso"},
            {TextBoxGmail, "gmail_email"}, {TextBoxSenhaGmail, "gmail_senha"}}
    End Function

    ''' <summary>
    ''' The boxes are filled from CarregaConfig, not through Campos. A column added to Campos needs
    ''' its own line here as well, or its box is not filled on load.
    ''' </summary>
    Private Sub FormSistema_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Rotinas As New ClasseRotinasDiversas
        Rotinas.Personalizar()
        Dim Dados As ClasseRotinasDiversas.DadosConfig = Rotinas.CarregaConfig()
        TextBoxClinica.Text = Dados.NomeDaClinica
        TextBoxProprietario.Text = Dados.Proprietario
        TextBoxVet1.Text = Dados.Vet1
        TextBoxCRMV1.Text = Dados.CRMV1
        TextBoxVet2.Text = Dados.Vet2
        TextBoxCRMV2.Text = Dados.CRMV2
        TextBoxVet3.Text = Dados.Vet3
        TextBoxCRMV3.Text = Dados.CRMV3
        TextBoxEndereco.Text = Dados.Endereco
        TextBoxBairro.Text = Dados.Bairro
        TextBoxCidade.Text = Dados.Cidade
        TextBoxEstado.Text = Dados.UF
        TextBoxCep.Text = Dados.cep
        TextBoxFone.Text = Dados.Fone
        TextBoxCPF.Text = Dados.CPF
        TextBoxCNPJ.Text = Dados.CNPJ
        TextBoxAviso.Text = Dados.AvisoCabecalho
        TextBoxGmail.Text = Dados.Gmail
        TextBoxSenhaGmail.Text = Dados.SenhaGmail
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Dim BD As New ClasseBancoDados
        Dim Lista = Campos()
        BD.Abrir()
        ' The SET list and the parameters come from the same dictionary. For example, the pair
        ' TextBoxClinica/clinica gives "clinica = @clinica" here and the parameter @clinica in the
        ' loop below.
        BD.ComandoSQL = "UPDATE assinantes SET " & String.Join(", ", Lista.Values.Select(Function(c) c & " = @" & c)) &
                        " WHERE id_assinante = @id_assinante"
        BD.CriaComandoSQL()
        For Each Campo In Lista
            BD.AdicionaParametros("@" & Campo.Value, Campo.Key.Text)
        Next
        ' Only the row whose id_assinante equals the current Id_do_Assinante is changed.
        BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
        ' No message appears when ExecutaSQL returns False; Fechar and Personalizar still run.
        If BD.ExecutaSQL() Then
            MsgBox("Dados gravados.", MsgBoxStyle.OkOnly, "Sistema")
        End If
        BD.Fechar()
        Dim Rotinas As New ClasseRotinasDiversas
        Rotinas.Personalizar()
    End Sub

    Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click
        backup_script(True)
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the subscriber's rows of every table of the program as INSERT statements to a .sql
    ''' file in Arquivos\Backup and returns its path. Aviso shows the file's name when done.
    ''' </summary>
    Public Function backup_script(ByVal Aviso As Boolean) As String
        Dim BD As New ClasseBancoDados
        Dim Pasta As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Arquivos", "Backup")
        ' The name joins the subscriber id and the time to the second. A second backup in the same
        ' second gets the same name, and WriteAllText overwrites the first.
        Dim Arquivo As String = IO.Path.Combine(Pasta, "backup_" & Id_do_Assinante & "_" & Now.ToString("yyyyMMddHHmmss") & ".sql")
        Dim Texto As New System.Text.StringBuilder
        ' CreateDirectory does nothing when the folder already exists.
        IO.Directory.CreateDirectory(Pasta)
        BD.Abrir()
        ' Each table has its own Try. A failing table leaves a "-- table: message" line, which is
        ' an SQL comment, and the loop goes on with the next table.
        For Each Tabela As String In BD.Pastas.Concat({"hotel", "castracoes"})
            Try
                ' The table name is joined into the text because a parameter cannot name a table;
                ' the subscriber id goes in as a parameter.
                BD.ComandoSQL = "SELECT * FROM " & Tabela & " WHERE id_assinante = @id_assinante"
                BD.CriaComandoSQL()
                BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
                BD.rdrRegistro = BD.Comandos.ExecuteReader
                While BD.rdrRegistro.Read()
                    Dim Colunas As New List(Of String), Valores As New List(Of String)
                    For i As Integer = 0 To BD.rdrRegistro.FieldCount - 1
                        Colunas.Add("`" & BD.rdrRegistro.GetName(i) & "`")
                        ' Every non-null value is written as a quoted, escaped string from
                        ' ToString, so numbers and dates take their text form in the current
                        ' culture. DBNull becomes the bare word NULL.
                        Valores.Add(IIf(BD.rdrRegistro.IsDBNull(i), "NULL",
                                        "'" & MySqlHelper.EscapeString(BD.rdrRegistro(i).ToString) & "'"))
                    Next
                    ' One INSERT is written per row, with back-quoted column names, for example
                    ' INSERT INTO hotel (`id_assinante`, `Pago`) VALUES ('2', NULL);
                    Texto.AppendLine("INSERT INTO " & Tabela & " (" & String.Join(", ", Colunas) & ") VALUES (" & String.Join(", ", Valores) & ");")
                End While
                BD.rdrRegistro.Close()
            Catch ex As Exception
                Texto.AppendLine("-- " & Tabela & ": " & ex.Message)
            End Try
        Next
        BD.Fechar()
        ' The whole script is kept in memory and written once, after the connection is closed.
        IO.File.WriteAllText(Arquivo, Texto.ToString, System.Text.Encoding.UTF8)
        If Aviso Then MsgBox("Backup gravado em " & Arquivo, MsgBoxStyle.Information, "Backup")
        Return Arquivo
    End Function

End Class
