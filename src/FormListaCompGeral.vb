''' <summary>
''' Lists, in one date-ordered grid, everything that falls in a date range typed into two toolbar
''' boxes for the current subscriber: agenda appointments, clinic schedule entries, both
''' next-vaccine dates and animals' return dates. Load fills the boxes with a default range and
''' calls Selecionar. The refresh button, or Enter in either box, calls it again. Selecionar builds
''' one UNION query, binds its table to the grid and then calls AcertaData, which sets column widths
''' and rewrites date cells that IsDate cannot read.
''' </summary>
Public Class FormListaCompGeral

    Public acao As String = ""
    Public CodigoDoAnimal As String = ""
    Public CodigoDoProprietario As String = ""


    ''' <summary>
    ''' By default the range runs from today to seven days ahead, with both ends inclusive.
    ''' </summary>
    ' Mono sizes a toolbar text box to the text it had when the toolbar was laid out (none here), so
    ' the dates could not be seen or typed: each box is laid over its whole item.
    Private Sub FormListaCompGeral_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        For Each Caixa As ToolStripTextBox In {DataToolStripTextBox, Data1ToolStripTextBox}
            ' Keeps a 2-pixel margin at each side and the inner box's own top and height; an item
            ' at X=100 that is 80 wide gets its box at X=102, 76 wide.
            Caixa.TextBox.Bounds = New Rectangle(Caixa.Bounds.X + 2, Caixa.TextBox.Top, Caixa.Bounds.Width - 4, Caixa.TextBox.Height)
        Next
    End Sub

    Private Sub FormListaCompGeral_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both boxes are filled before Selecionar, so the first query already has a valid range;
        ' ToShortDateString writes in the same culture CDate later reads.
        DataToolStripTextBox.Text = DateAndTime.Today.ToShortDateString
        Data1ToolStripTextBox.Text = DateAndTime.Today.AddDays(7).ToShortDateString
        Selecionar()
        

    End Sub

    Private Sub Selecionar()

        Dim Rotinas As New ClasseRotinasDiversas
        ' An empty or invalid date is refused before CDate reads the boxes below.
        If Not IsDate(DataToolStripTextBox.Text) Or Not IsDate(Data1ToolStripTextBox.Text) Then
            MsgBox("Digite as duas datas do período.")
            Exit Sub
        End If
        ' Appointments have no owner or animal, so Nome and Animal are filled with three spaces to
        ' keep the four columns of every branch aligned; the aliases of this first SELECT name the
        ' result columns.
        Dim sSQL As String = "SELECT c.Data AS Data, '   ' AS Nome, '   ' AS Animal, c.Compromissos AS Referente "
        sSQL &= "FROM agendadecompromissos  AS c "
        ' CDate reads the text box in the current culture. BETWEEN includes both ends, and all
        ' five branches repeat the same range, so a change to the range must be made in each.
        sSQL &= "WHERE  c.id_assinante = " & Id_do_Assinante.ToString & " AND (c.Data BETWEEN '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(DataToolStripTextBox.Text), False)) & "'  AND '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(Data1ToolStripTextBox.Text), False)) & "') "
        ' The inner joins leave out schedule entries whose animal, or that animal's owner, has no
        ' matching row.
        sSQL &= "UNION SELECT h.Data AS Data, cl.NomeCompleto AS Nome, a.NomeAnimal AS Animal, h.Procedimento AS Referente "
        sSQL &= "FROM clin_horarios AS h "
        sSQL &= "INNER JOIN animais AS a ON h.Codigo_Animal = a.Codigo_Animal "
        sSQL &= "INNER JOIN clientes AS cl ON a.Codigo_Proprietario = cl.Codigo_Proprietario "
        sSQL &= "WHERE  h.id_assinante = " & Id_do_Assinante.ToString & " AND (h.Data BETWEEN '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(DataToolStripTextBox.Text), False)) & "'  AND '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(Data1ToolStripTextBox.Text), False)) & "') "
        ' An animal can appear once for each of its vaccine and return dates that fall in the
        ' range; UNION drops rows that match in all four columns.
        sSQL &= "UNION SELECT a.DataDaProximaVacina1 AS Data, c.NomeCompleto AS Nome,  a.NomeAnimal AS Animal, a.ProximaVacina1 AS Referente "
        sSQL &= "FROM clientes AS c INNER JOIN animais AS a ON (c.Codigo_Proprietario = a.Codigo_Proprietario) "
        sSQL &= "WHERE  c.id_assinante = " & Id_do_Assinante.ToString & " AND (a.DataDaProximaVacina1 BETWEEN '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(DataToolStripTextBox.Text), False)) & "'  AND '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(Data1ToolStripTextBox.Text), False)) & "') "
        sSQL &= "UNION SELECT a.DataDaProximaVacina2 AS Data, c.NomeCompleto AS Nome,  a.NomeAnimal AS Animal,a.ProximaVacina2 AS Referente "
        sSQL &= "FROM clientes AS c "
        sSQL &= "INNER JOIN animais AS a ON (c.Codigo_Proprietario = a.Codigo_Proprietario) "
        sSQL &= "WHERE  c.id_assinante = " & Id_do_Assinante.ToString & " AND (a.DataDaProximaVacina2 BETWEEN '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(DataToolStripTextBox.Text), False)) & "'  AND '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(Data1ToolStripTextBox.Text), False)) & "') "
        sSQL &= "UNION SELECT a.DataRetorno AS Data, c.NomeCompleto AS Nome,  a.NomeAnimal AS Animal, a.RetornoPara AS Referente "
        sSQL &= "FROM clientes AS c "
        sSQL &= "INNER JOIN animais AS a  ON (c.Codigo_Proprietario = a.Codigo_Proprietario) "
        sSQL &= "WHERE  c.id_assinante = " & Id_do_Assinante.ToString & " AND (a.DataRetorno BETWEEN '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(DataToolStripTextBox.Text), False)) & "'  AND '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(Data1ToolStripTextBox.Text), False)) & "') "
        ' Sorts the whole union by the stored date, before AcertaData rewrites any cell text.
        sSQL &= "ORDER BY Data"


        Dim ctl_conClientes As New ClasseBancoDados
        ctl_conClientes.Abrir()
        DataGridView1.DataSource = ctl_conClientes.RetornaTable(sSQL)
        ctl_conClientes.Fechar()
        ' Must follow the binding, because it works on the columns and rows of the new table.
        AcertaData()
        Me.Location = New Point(0, 0)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub AcertaData()
        Dim L As Integer
        Dim C As String

        Try
            ' Widths are in pixels; if the table has fewer than four columns the error is
            ' swallowed and later widths are not set.
            DataGridView1.Columns(0).Width = 70
            DataGridView1.Columns(1).Width = 200
            DataGridView1.Columns(2).Width = 150
            DataGridView1.Columns(3).Width = 300

        Catch ex As Exception

        End Try

        ' Skips the last grid row; with an empty result RowCount is 1, so the loop does not run.
        For L = 0 To (DataGridView1.RowCount - 2)
            Try
                ' Each date cell becomes current and is read; text IsDate rejects goes through
                ' DesinverteData and the result is written back. Each row has its own Try, so one
                ' bad cell does not stop the rest.
                DataGridView1.CurrentCell = DataGridView1.Item(0, L)
                C = DataGridView1.CurrentCell.Value
                Dim R As New ClasseRotinasDiversas
                If IsDate(C) Then
                Else
                    DataGridView1.CurrentCell.Value = R.DesinverteData(C)
                End If
            Catch ex As Exception

            End Try
            Try
                ' Runs inside the loop, so after every row the current cell goes back to the first
                ' cell and the grid ends on row 0.
                DataGridView1.CurrentCell = DataGridView1.Item(0, 0)
            Catch ex As Exception

            End Try

        Next


    End Sub



    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Dim ctl As New ClasseRotinasDiversas
        ' Exports the grid as shown, with dates as AcertaData left them.
        ctl.DataGridParaExcel(DataGridView1)
    End Sub

    Private Sub btnManual_Click(sender As Object, e As EventArgs) Handles btnManual.Click
        Dim CtlDiversos As New ClasseRotinasDiversas
        CtlDiversos.ExecutarArquivo("http://clinic-docs.example/tutorial/index.html")
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub


    Private Sub FillToolStripButton_Click(sender As Object, e As EventArgs) Handles FillToolStripButton.Click
        Selecionar()
    End Sub

    ''' <summary>
    ''' One handler serves both boxes. Enter reruns the search with both current dates, and other
    ''' keys reach the box unchanged.
    ''' </summary>
    Private Sub DataToolStripTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DataToolStripTextBox.KeyPress, Data1ToolStripTextBox.KeyPress
        Select Case e.KeyChar
            Case ChrW(Keys.Return)

                Selecionar()
            Case Else


        End Select
    End Sub
End Class
