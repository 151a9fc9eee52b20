''' <summary>
''' Shows one month of sales in DataGridView1, in one of three layouts chosen by the text of
''' ToolStripComboBox1: sales to identified clients, sales with no owner code, or per-product totals
''' with their value. Pesquisar builds a MySQL query for the year and month in the two toolstrip
''' combo boxes and loads it through ClasseBancoDados. It then sets column widths by position. The
''' load handler fills the year list and selects today's year and month before the first search, and
''' the OK button runs it again. The grid, in whatever layout it shows, can be exported to Excel
''' through ClasseRotinasDiversas.
''' </summary>
Public Class FormRelatVendas

    Public StrCodigoRegistro As String = ""
    Public acao As String = ""

    ''' <summary>
    ''' Opens a connection, picks the query by the exact report label and binds the result. Any text
    ''' other than the two labels, including empty, falls through to the per-product summary.
    ''' </summary>
    Private Sub Pesquisar()
        Dim sqlstring As String

        Dim BD As ClasseBancoDados = New ClasseBancoDados()
        BD.Abrir()

        ' If the text is not a number, TryParse leaves 0. MONTH or YEAR of a real date is never 0,
        ' so a month of "Jan" gives an empty grid.
        Dim intAno As Integer = 0
        Dim intMes As Integer = 0
        Integer.TryParse(ToolStripComboBoxAno.Text, intAno)
        Integer.TryParse(ToolStripComboBoxMes.Text, intMes)

        If ToolStripComboBox1.Text = "Clientes Identificados" Then
            sqlstring = "SELECT DATE_FORMAT(relat_vendas.Data, '%d/%m/%Y') AS 'Data',clientes.NomeCompleto AS 'Cliente',relat_vendas.Unidades,petshop.Produto AS 'Produto' "
            sqlstring = sqlstring & "FROM relat_vendas "
            ' The inner join drops sales whose Codigo_Proprietario matches no client, so those
            ' sales appear only in the second layout.
            sqlstring = sqlstring & "INNER JOIN clientes ON (relat_vendas.Codigo_Proprietario = clientes.Codigo_Proprietario) "
            sqlstring = sqlstring & "INNER JOIN petshop ON (relat_vendas.Codigo_Item = petshop.Codigo_Item) "
            sqlstring = sqlstring & "WHERE relat_vendas.id_assinante =" & Id_do_Assinante & " "
            sqlstring = sqlstring & "AND YEAR(relat_vendas.Data) = " & intAno.ToString & " AND MONTH(relat_vendas.Data) = " & intMes.ToString & " "
            sqlstring = sqlstring & "ORDER BY relat_vendas.Data,clientes.NomeCompleto,petshop.Produto"

            With DataGridView1
                .DataSource = BD.RetornaTable(sqlstring)
                ' Widths are set by column index after binding, so they follow the SELECT order
                ' Data, Cliente, Unidades, Produto; reordering the SELECT requires reordering
                ' these lines.
                .Columns(0).Width = 70
                .Columns(1).Width = 170
                .Columns(2).Width = 30
                .Columns(3).Width = 200
            End With

        ElseIf ToolStripComboBox1.Text = "Clientes Não Identificados" Then

            sqlstring = "SELECT DATE_FORMAT(relat_vendas.Data, '%d/%m/%Y') AS 'Data',relat_vendas.Unidades,petshop.Produto AS 'Produto' "
            sqlstring = sqlstring & "FROM relat_vendas "
            sqlstring = sqlstring & "INNER JOIN petshop ON (relat_vendas.Codigo_Item = petshop.Codigo_Item) "
            ' IFNULL treats a null owner code and an owner code of 0 the same way, as an
            ' unidentified sale.
            sqlstring = sqlstring & "WHERE relat_vendas.id_assinante =" & Id_do_Assinante & " AND IFNULL(relat_vendas.Codigo_Proprietario, 0) = 0 "
            sqlstring = sqlstring & "AND YEAR(relat_vendas.Data) = " & intAno.ToString & " AND MONTH(relat_vendas.Data) = " & intMes.ToString & " "
            sqlstring = sqlstring & "ORDER BY relat_vendas.Data,petshop.Produto"

            With DataGridView1
                .DataSource = BD.RetornaTable(sqlstring)
                .Columns(0).Width = 70
                .Columns(1).Width = 30
                .Columns(2).Width = 370
            End With

        Else
            ' Valor is the product's current Preco_Venda times the units summed for the month, so
            ' 3 units at 10,00 give 30,00 whatever price applied on the sale date. Prices are kept
            ' with a decimal comma, which MySQL reads only as a point.
            sqlstring = "SELECT petshop.Produto, SUM(relat_vendas.Unidades) AS 'Total', (REPLACE(petshop.Preco_Venda, ',', '.') *  SUM(relat_vendas.Unidades)) AS 'Valor' FROM relat_vendas INNER JOIN petshop ON relat_vendas.Codigo_Item = petshop.Codigo_Item WHERE relat_vendas.id_assinante = " & Id_do_Assinante & " AND YEAR(relat_vendas.Data) = " & intAno.ToString & " AND MONTH(relat_vendas.Data) = " & intMes.ToString
            ' One row per item, with the largest value listed first.
            sqlstring = sqlstring & " GROUP BY relat_vendas.Codigo_Item ORDER BY Valor desc"

            With DataGridView1
                .DataSource = BD.RetornaTable(sqlstring)
                .Columns(0).Width = 300
                .Columns(1).Width = 80
                .Columns(2).Width = 90
                ' Valor comes from a multiplication, so it is numeric, and N2 shows it with two
                ' decimals.
                .Columns(2).DefaultCellStyle.Format = "N2"
            End With

        End If

        BD.Fechar()

    End Sub


    Private Sub FormRelatVendas_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Only the current year and the next one are offered.
        ToolStripComboBoxAno.Items.Add((Today.Year).ToString)
        ToolStripComboBoxAno.Items.Add((Today.AddYears(+1).Year).ToString)

        ToolStripComboBoxAno.Text = (Today.Year).ToString
        ' The month is set as a plain number such as "3", which is what TryParse reads in
        ' Pesquisar.
        ToolStripComboBoxMes.Text = (Today.Month).ToString

        ' The first search uses whatever report type ToolStripComboBox1 holds at load; when it is
        ' empty, that is the summary.
        Pesquisar()

    End Sub

    Private Sub ToolStripButtonOK_Click(sender As Object, e As EventArgs) Handles ToolStripButtonOK.Click
        Pesquisar()
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' EXCEL
        Dim ClassRotinas As ClasseRotinasDiversas = New ClasseRotinasDiversas
        ' Exports the grid as currently bound, so the sheet takes the layout of the last search.
        ClassRotinas.DataGridParaExcel(DataGridView1)
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub btnManual_Click(sender As Object, e As EventArgs) Handles btnManual.Click
        Dim ClassRotinas As ClasseRotinasDiversas = New ClasseRotinasDiversas
        ClassRotinas.ExecutarArquivo("http://vetmanual.example/tutorial/index.html")
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
