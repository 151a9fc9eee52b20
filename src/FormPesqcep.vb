''' <summary>
''' Search of the postal-code table (ceps, through AbrirCEP and strCEPConexao) by street or CEP.
''' The caller reads strRetorno after ShowDialog: type of street, street, district and CEP of the
''' chosen row. It stays Nothing when the form is closed without a choice.
''' </summary>
Public Class FormPesqcep

    Public strRetorno() As String

    ''' <summary>
    ''' Rows whose street (type and name) or CEP contains Chave; hyphens do not count in a CEP.
    ''' </summary>
    Public Function Pesquisar(ByVal Chave As String, ByVal PorCep As Boolean) As DataTable
        Dim BD As New ClasseBancoDados
        Dim Tabela As New DataTable
        If Not BD.AbrirCEP() Then
            MsgBox("Não foi possível abrir o banco de CEPs.", MsgBoxStyle.Critical, "Pesquisa de cep e endereços")
            Return Tabela
        End If
        Dim Campo As String = IIf(PorCep, "REPLACE(cep, '-', '')", "CONCAT_WS(' ', tipo, endereco)")
        BD.ComandoSQL = "SELECT " & String.Join(", ", BD.Campos7) & " FROM ceps WHERE " & Campo & " LIKE @chave ORDER BY cep LIMIT 500"
        BD.CriaComandoSQL()
        BD.AdicionaParametros("@chave", "%" & IIf(PorCep, Chave.Replace("-", ""), Chave) & "%")
        BD.CriaDataAdapter()
        BD.DataAdapterComando()
        BD.PreencherDataSet(Tabela)
        BD.Fechar()
        Return Tabela
    End Function

    Private Sub btnPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisar.Click
        DataGridViewCeps.DataSource = Pesquisar(TextBoxPesquisa.Text.Trim, RadioButtonCep.Checked)
        If DataGridViewCeps.Columns.Contains("codigo_cep") Then DataGridViewCeps.Columns("codigo_cep").Visible = False
        If DataGridViewCeps.RowCount = 0 Then MsgBox("Nenhum endereço encontrado.", MsgBoxStyle.Information, "Pesquisa de cep e endereços")
    End Sub

    Private Sub btnEscolher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscolher.Click, DataGridViewCeps.CellDoubleClick
        If DataGridViewCeps.CurrentRow Is Nothing Then Exit Sub
        With DataGridViewCeps.CurrentRow
            strRetorno = {.Cells("tipo").Value.ToString, .Cells("endereco").Value.ToString,
                          .Cells("bairro").Value.ToString, .Cells("cep").Value.ToString}
        End With
        Me.Close()
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

End Class
