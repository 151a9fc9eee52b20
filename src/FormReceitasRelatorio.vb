' Shows a report of relat_receitas rows for the current subscriber within a typed date range, in
' one of three layouts chosen by the toolbar combo box. Load fills the range with the last fifteen
' days and runs Pesquisar. The OK button reruns it with whatever the user typed. Pesquisar opens
' one ClasseBancoDados object, binds a single query result to DataGridView1, sizes its columns and
' closes the object. The Excel button exports whatever the grid currently holds.
Imports MySql.Data.MySqlClient

Public Class FormReceitasRelatorio
    Public StrCodigoRegistro As String = "" : Public acao As String = ""
    Private Sub Pesquisar()

        Dim consulta As String
        Dim ConsultaDe As String
        Dim ConsultaAte As String
        Dim cData As New ClasseRotinasDiversas
        Dim objeto_bd As New ClasseBancoDados

        ' CDate throws on text that is not a date. That happens here, before Abrir, so a bad date
        ' never leaves the database object open. The error also leaves Pesquisar unhandled.
        ConsultaDe = cData.DataInvertida(CDate(ToolStripTextBoxDe.Text), False)
        ConsultaAte = cData.DataInvertida(CDate(ToolStripTextBoxAte.Text), False)

        ' One open serves whichever branch runs. Errors from binding and column sizing are caught
        ' inside each branch, so the Fechar at the end is still reached.
        objeto_bd.Abrir()

        ' The combo text is compared exactly. Any other text, including an empty one, falls
        ' through to the per-medicamento count.
        If ToolStripComboBox1.Text = "Clientes Identificados" Then

            ' The inner joins keep only rows whose animal and owning client both exist. The
            ' subscriber filter is applied through clientes, not relat_receitas. BETWEEN includes
            ' both end dates.
            consulta = "SELECT DATE_FORMAT(relat_receitas.data, '%d/%m/%Y') AS 'Data'," &
                       "clientes.NomeCompleto AS 'Proprietário'," &
                       "animais.NomeAnimal AS 'Animal'," &
                       "medicamentos.NOME AS 'Medicamento' " &
                       "FROM relat_receitas " &
                       "INNER JOIN animais ON (relat_receitas.Codigo_Animal = animais.Codigo_Animal) " &
                       "INNER JOIN clientes ON (animais.Codigo_Proprietario = clientes.Codigo_Proprietario) " &
                       "INNER JOIN medicamentos ON (relat_receitas.Codigo_Medicamento = medicamentos.Codigo_Medicamento) " &
                       "WHERE clientes.id_assinante = " & Id_do_Assinante & " AND (relat_receitas.data  BETWEEN '" & ConsultaDe & "' AND '" & ConsultaAte & "') " &
                       "ORDER BY relat_receitas.data,clientes.NomeCompleto,animais.NomeAnimal,medicamentos.NOME"
            Try

                With DataGridView1
                    '----Título do relat
                    .DataSource = objeto_bd.RetornaTable(consulta)
                    '----Título das colunas
                    .Columns(0).Width = 70
                    .Columns(1).Width = 150
                    .Columns(2).Width = 100
                    .Columns(3).Width = 180
                End With

            Catch ex As Exception
                DataGridView1.DataSource = Nothing
                MsgBox(ex.Message)

            End Try

        ElseIf ToolStripComboBox1.Text = "Clientes Não Identificados" Then

            ' Rows with Codigo_Animal = 0 have no animal or client to join. The subscriber filter
            ' therefore uses relat_receitas.id_assinante directly.
            consulta = "SELECT DATE_FORMAT(relat_receitas.data, '%d/%m/%Y') AS 'Data'," &
                                "medicamentos.NOME AS 'Medicamento' " &
                                "FROM relat_receitas INNER JOIN medicamentos ON (relat_receitas.Codigo_Medicamento = medicamentos.Codigo_Medicamento) " &
                                "WHERE relat_receitas.id_assinante = " & Id_do_Assinante & " AND relat_receitas.Codigo_Animal = 0 AND (relat_receitas.data  BETWEEN '" & ConsultaDe & "' AND '" & ConsultaAte & "') " &
                                "ORDER BY relat_receitas.data,medicamentos.NOME"
            ' If the query throws, the grid is cleared and the error is shown.
            Try

                With DataGridView1
                    '----Título do relat
                    .DataSource = objeto_bd.RetornaTable(consulta)
                    '----Título das colunas
                    .Columns(0).Width = 70
                    ' 70 + 430 gives the same 500 total width as the four columns above (70 + 150
                    ' + 100 + 180).
                    .Columns(1).Width = 430
                End With

            Catch ex As Exception
                DataGridView1.DataSource = Nothing
                MsgBox(ex.Message)

            End Try


        Else

                ' Gives one row per medicamento code with its row count in the range, largest
                ' first. For example, three rows with the same code yield Total 3.
                consulta = "SELECT medicamentos.NOME AS 'Medicamento', " &
                          "COUNT(*) AS 'Total' " &
                          "FROM relat_receitas INNER JOIN medicamentos ON relat_receitas.Codigo_Medicamento = medicamentos.Codigo_Medicamento " &
                          "WHERE relat_receitas.id_assinante = " & Id_do_Assinante & " AND (relat_receitas.data BETWEEN '" & ConsultaDe & "' AND '" & ConsultaAte & "') " &
                           "GROUP BY relat_receitas.Codigo_Medicamento ORDER BY Total desc"

            Try

                With DataGridView1
                    '----Título do relat
                    '----Título das colunas
                    .DataSource = objeto_bd.RetornaTable(consulta)
                    ' 400 + 100 again totals 500 across the two columns.
                    .Columns(0).Width = 400
                    .Columns(1).Width = 100
                End With

            Catch ex As Exception
                DataGridView1.DataSource = Nothing
                MsgBox(ex.Message)

            End Try

        End If

        objeto_bd.Fechar()

    End Sub


    ' Mono sizes a toolbar text box to the text it had when the toolbar was laid out (none here), so
    ' the dates could not be seen or typed: each box is laid over its whole item.
    Private Sub FormReceitasRelatorio_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        For Each Caixa As ToolStripTextBox In {ToolStripTextBoxDe, ToolStripTextBoxAte}
            ' Shifting X by 2 and shrinking the width by 4 leaves a 2-pixel margin on each side.
            ' For example, an item at X = 10 with width 80 gives a box at X = 12 with width 76.
            ' Top and height are unchanged.
            Caixa.TextBox.Bounds = New Rectangle(Caixa.Bounds.X + 2, Caixa.TextBox.Top, Caixa.Bounds.Width - 4, Caixa.TextBox.Height)
        Next
    End Sub

    Private Sub FormReceitasRelatorio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ToShortDateString uses the current culture, the same one CDate in Pesquisar parses with,
        ' so the default text round-trips.
        ToolStripTextBoxDe.Text = Today.AddDays(-15).ToShortDateString
        ToolStripTextBoxAte.Text = Today.ToShortDateString

        Pesquisar()

    End Sub

    Private Sub ToolStripButtonOK_Click(sender As Object, e As EventArgs) Handles ToolStripButtonOK.Click
        Pesquisar()
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Dim rotina As New ClasseRotinasDiversas
        ' Exports the grid as bound by the last Pesquisar. After a failed query the DataSource is
        ' Nothing.
        rotina.DataGridParaExcel(DataGridView1)
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Close()
    End Sub

    Private Sub btnManual_Click(sender As Object, e As EventArgs) Handles btnManual.Click
        Dim Rotina_Diversa As New ClasseRotinasDiversas
        ' Opens the online manual through the shared routine.
        Rotina_Diversa.ExecutarArquivo("http://manual-help.example/tutorial/index.html")
    End Sub

End Class
