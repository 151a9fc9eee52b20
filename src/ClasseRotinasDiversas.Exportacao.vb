' Shared helpers that open forms only once, export query and grid data to Excel, log user actions
' and format text tables. Open forms are matched by their Name, so another instance with the same
' name counts as already open. Each database method creates its own ClasseBancoDados, calls Abrir,
' reads through rdrRegistro and then Fechar, scoping every SQL to the global Id_do_Assinante. Both
' HTML exports write to the same planilha.xls under Arquivos\Impressos and open it with
' ExecutarArquivo, so each export replaces the previous file.
Partial Public Class ClasseRotinasDiversas

    ''' <summary>
    ''' Counts every open form whose Name equals frm.Name and returns True when the count is at
    ''' least one. For example, two open forms named "frmCliente" give xForm = 2 and True. Matching
    ''' is by name, not by instance.
    ''' </summary>
    Public Function isOpened(frm As Form) As Boolean
        Dim forms As Form
        Dim xFormsAbertos As New FormCollection
        Dim xForm As Integer
        Dim bRet As Boolean
        xFormsAbertos = Application.OpenForms
        xForm = 0
        For Each forms In xFormsAbertos
            If forms.Name = frm.Name Then
                xForm = xForm + 1
            End If
        Next
        ' IIf returns Object, which is converted back to Boolean on assignment.
        bRet = IIf(xForm > 0, True, False)
        Return bRet
    End Function
    ''' <summary>
    ''' Returns True only when no form with this Name is open, so the caller may go ahead and show
    ''' it. Otherwise it optionally warns, focuses frm and returns False. An exception is shown in a
    ''' message box and the result stays False. The Boolean comes back boxed in an Object.
    ''' </summary>
    Public Function JaAberto(frm As Form, msg As Boolean) As Object
        Dim ret As Boolean = False

        Try
            If isOpened(frm) = False Then
                ret = True
            Else
                If msg = True Then MsgBox("Formulário já aberto")
                ' Focuses the instance passed in, which may not be the one that isOpened found by
                ' name.
                frm.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Ralsanex")
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Same name check as JaAberto, but shows frm itself when no form of that name is open, and
    ''' returns nothing.
    ''' </summary>
    Public Sub AbrirFormulario(frm As Form, msg As Boolean)
        Try
            If isOpened(frm) = False Then
                frm.Show()
            Else
                If msg = True Then MsgBox("Formulário já aberto")
                frm.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Ralsanex")
        End Try

    End Sub
    ''' <summary>
    ''' Reads the rtf column of the impressos row named 'Cabeçalho' for the current subscriber. The
    ''' result of Read is not checked. When no row matches, Item throws, a message box appears and
    ''' the empty string is returned.
    ''' </summary>
    Public Function RetornaTextoCabecalho() As String
        Dim BD As New ClasseBancoDados
        BD.Abrir()
        Dim sql As String = "SELECT rtf" _
                                  & " FROM impressos" _
                                         & " WHERE id_assinante = " & Id_do_Assinante _
                                         & " AND nome = 'Cabeçalho'"
        BD.AtivaRdrRegistro(sql)
        BD.rdrRegistro.Read()

        Dim textoRtf As String = ""
        Try
            textoRtf = BD.rdrRegistro.Item("rtf").ToString
            BD.Fechar()
            textoRtf = Replace(textoRtf, "¨", "'")
            textoRtf = Replace(textoRtf, "~", "\")

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Texto rtf Cabeçalho")
        End Try
        Return textoRtf
    End Function


    ''' <summary>
    ''' Starts Excel through COM interop and adds a workbook. Row 1 of the sheet gets the grid's
    ''' HeaderText values and grid row n goes to sheet row n + 2, with grid column c in sheet column
    ''' c + 1. On success Excel is made visible and left open for the user. On an error the message
    ''' is shown and Excel is closed with Quit.
    ''' </summary>
    Public Sub DataGridParaExcel(ByRef xDataGrid As DataGridView)
        Cursor.Current = Cursors.WaitCursor
        Dim xExcel As New Microsoft.Office.Interop.Excel.Application
        Dim Col As Integer
        Dim Lin As Integer
        If xDataGrid.Rows.Count > 0 Then
            Try
                xExcel.Application.Workbooks.Add(Type.Missing)
                ' Excel cells are 1-based while grid columns are 0-based, hence Columns(Col - 1).
                For Col = 1 To xDataGrid.Columns.Count
                    xExcel.Cells(1, Col) = xDataGrid.Columns(Col - 1).HeaderText
                Next
                ' The loop ends at Rows.Count - 2, so the last row of the grid is not exported.
                For Lin = 0 To xDataGrid.Rows.Count - 2
                    For Col = 0 To xDataGrid.Columns.Count - 1
                        ' A cell whose Value is Nothing throws on ToString, which jumps to the
                        ' Catch and closes Excel.
                        xExcel.Cells(Lin + 2, Col + 1) = xDataGrid.Rows(Lin).Cells(Col).Value.ToString
                    Next

                Next
                xExcel.Columns.AutoFit()
                xExcel.Visible = True
            Catch ex As Exception
                MessageBox.Show("Erro : " & ex.Message)
                xExcel.Quit()
            End Try
            Cursor.Current = Cursors.Default
        End If
        ' -------------------------------------
    End Sub
    ''' <summary>
    ''' Builds an HTML table as one string and saves it with an .xls name so that Excel can open it.
    ''' Headers come from each column's Name, not from HeaderText. An empty grid only shows a
    ''' message and writes no file.
    ''' </summary>
    Public Sub DataGridParaExcel_antigo(ByRef xDataGrid As DataGridView)
        If xDataGrid.RowCount < 1 Then
            MsgBox("A pesquisa está vazia.", vbInformation, "Exportar tabela para Excel")
        Else
            Dim Coluna As Integer = 0
            Dim Linha As Integer = 0
            Dim unidade As String = ""
            Dim conteudo As String = "<table>" & vbNewLine & "<tr>" & vbNewLine

            Cursor.Current = Cursors.WaitCursor
            ' Cell text goes through TransformaHtml before it is inserted between td tags.
            For Coluna = 0 To xDataGrid.ColumnCount - 1
                unidade = xDataGrid.Columns(Coluna).Name
                conteudo = conteudo & "<td>" & TransformaHtml(unidade) & "</td>" & vbNewLine
            Next
            conteudo = conteudo & "</tr>" & vbNewLine & "<tr>" & vbNewLine
            For Linha = 0 To xDataGrid.RowCount - 1
                For Coluna = 0 To xDataGrid.ColumnCount - 1
                    Try
                        ' A cell holding Nothing leaves unidade as Nothing. The Length check below
                        ' then throws, and the Catch stores an empty string for that cell.
                        unidade = xDataGrid.Rows(Linha).Cells(Coluna).Value
                        ' Only columns whose Name matches DATA* and whose value is shorter than 10
                        ' characters go through DesinverteData.
                        If xDataGrid.Columns(Coluna).Name Like "DATA*" And unidade.Length < 10 Then
                            unidade = DesinverteData(unidade)
                        End If
                    Catch ex As Exception
                        unidade = ""
                    End Try
                    conteudo = conteudo & "<td>" & TransformaHtml(unidade) & "</td>" & vbNewLine
                Next
                conteudo = conteudo & "</tr>"
            Next
            conteudo = conteudo & "</table>"
            ' ------------------------------------- exportar tabela para excell
            Dim objWriter As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Arquivos\Impressos\planilha.xls")
            Dim origem As String
            objWriter.Write(conteudo)
            objWriter.Close()
            origem = My.Application.Info.DirectoryPath & "\Arquivos\Impressos\planilha.xls"
            ExecutarArquivo(origem)
            Cursor.Current = Cursors.Default
            ' -------------------------------------
        End If
    End Sub
    ''' <summary>
    ''' Writes one row to acessos recording who did what on which form. The form name is first
    ''' turned into Codigo_Formulario through the formularios table. The parameters are untyped, so
    ''' the comparisons with the action strings are late-bound.
    ''' </summary>
    Public Sub gravar_acesso(tabela, xAcao, xCodigoDoRegistro)
        Dim BD As New ClasseBancoDados
        BD.Abrir()
        Dim sql As String = "SELECT Codigo_Formulario FROM formularios WHERE Formulario = '" & tabela & "'"
        BD.AtivaRdrRegistro(sql)
        BD.rdrRegistro.Read()
        Dim cod_formulario As Integer
        Dim Data As String

        Try
            ' If no formularios row matches, Read returned False and Item(0) throws. The exception
            ' is shown and nothing is inserted.
            cod_formulario = CInt(BD.rdrRegistro.Item(0).ToString)
            ' The reader is closed and the connection reopened so that the INSERT runs without the
            ' earlier reader still open.
            BD.rdrRegistro.Close()
            BD.Fechar()
            BD.Abrir()


            Dim Acao As Integer = 0

            ' Action codes: "login" 0, "ADICIONAR" 1, "EDITAR" 2, "EXCLUIR" 3. Any other text
            ' keeps the initial 0, the same code as a login.
            If xAcao = "login" Then
                Acao = 0
            End If
            If xAcao = "ADICIONAR" Then
                Acao = 1
            End If
            If xAcao = "EDITAR" Then
                Acao = 2
            End If
            If xAcao = "EXCLUIR" Then
                Acao = 3
            End If
            ' A 24-hour timestamp down to the minute, with no seconds, stored as text in
            ' year-month-day order.
            Data = Format(Now, "yyyy-MM-dd HH:mm")

            ' Values are joined straight into the SQL. Data and the user code are quoted, but
            ' xCodigoDoRegistro is not, so it must be numeric text.
            sql = "INSERT INTO acessos(id_assinante,Codigo_Formulario,data_hora,Cod_Usuario,acao,CodigoDoRegistro) " _
           & "VALUES (" & Id_do_Assinante & "," _
                    & cod_formulario & ",'" _
                    & Data & "','" _
                    & strUsuarioCodigo & "'," _
                    & Acao & "," _
                    & xCodigoDoRegistro & ")"
            BD.ComandoSQL = sql
            BD.CriaComandoSQL()
            Dim resultado As Boolean
            ' ExecutaSQL reports failure as False, which only shows a message; exceptions go to
            ' the Catch below.
            resultado = BD.ExecutaSQL
            If resultado = True Then
            Else
                MsgBox("Erro ao gravar acesso")
            End If
            BD.Fechar()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the query and returns a plain-text table with one line per record and columns separated
    ''' by five spaces. Column widths are chosen once from the column names, so they apply to every
    ''' row. Any exception is swallowed and whatever text was built so far is returned. An empty
    ''' result gives "".
    ''' </summary>
    Public Function Tabela_str(sql As String) As String
        Dim Tabela_String As String = ""
        Dim x As Integer = 0
        Dim sTexto As String = ""
        ' Indices 0 to 20 cover 21 columns. A query with more columns throws here, which the empty
        ' Catch swallows.
        Dim TamanhoDaColuna(20) As Integer
        Dim rotinas As New ClasseRotinasDiversas

        ' mudar para tornar compatival com a classe banco de dados, corrigido em 21-10-2012 ---------------------------------
        Dim BD As New ClasseBancoDados
        BD.Abrir()
        Try
            BD.AtivaRdrRegistro(sql)
            ' ----------------------------------------------------------------------------- 

            ' verificando o tamanho das colunas
            If BD.rdrRegistro.Read() Then
                ' The first matching pattern wins. For example, NOMEANIMAL matches NOME* before
                ' *ANIMAL*, so it gets 20, not 10. Data* gets 10, END* 30, and anything else 15.
                For x = 0 To BD.rdrRegistro.FieldCount - 1
                    If BD.rdrRegistro.GetName(x).ToString Like "Data*" Then
                        TamanhoDaColuna(x) = 10
                    ElseIf BD.rdrRegistro.GetName(x).ToString Like "NOME*" Then
                        TamanhoDaColuna(x) = 20
                    ElseIf BD.rdrRegistro.GetName(x).ToString Like "*ANIMAL*" Then
                        TamanhoDaColuna(x) = 10
                    ElseIf BD.rdrRegistro.GetName(x).ToString Like "END*" Then
                        TamanhoDaColuna(x) = 30
                    Else
                        TamanhoDaColuna(x) = 15

                    End If
                    ' The header text and each value are sized by TamanhoFixo with the column's
                    ' width and the "E" option.
                    Tabela_String = Tabela_String & rotinas.TamanhoFixo(BD.rdrRegistro.GetName(x).ToString, " ", TamanhoDaColuna(x), "E") & Space(5)
                Next
                Tabela_String = Tabela_String & vbNewLine

                ' preenchendo as colunas
                For x = 0 To BD.rdrRegistro.FieldCount - 1
                    If BD.rdrRegistro.GetName(x).ToString Like "Data*" Then
                        ' Columns named Data* go through DesinverteData before padding, both here
                        ' and in the loop below.
                        sTexto = rotinas.DesinverteData(BD.rdrRegistro.Item(x).ToString)
                    Else
                        sTexto = BD.rdrRegistro.Item(x).ToString
                    End If
                    sTexto = rotinas.TamanhoFixo(sTexto, " ", TamanhoDaColuna(x), "E")
                    Tabela_String = Tabela_String & sTexto & Space(5)

                Next
                Tabela_String = Tabela_String & vbNewLine

                ' The remaining records continue from the reader's current position.
                Do While BD.rdrRegistro.Read
                    For x = 0 To BD.rdrRegistro.FieldCount - 1

                        If BD.rdrRegistro.GetName(x).ToString Like "Data*" Then
                            sTexto = rotinas.DesinverteData(BD.rdrRegistro.Item(x).ToString)
                        Else
                            sTexto = BD.rdrRegistro.Item(x).ToString
                        End If
                        sTexto = rotinas.TamanhoFixo(sTexto, " ", TamanhoDaColuna(x), "E")
                        Tabela_String = Tabela_String & sTexto & Space(5)
                    Next
                    Tabela_String = Tabela_String & vbNewLine
                Loop
            End If

        Catch ex As Exception

        End Try
        BD.Fechar()
        Return Tabela_String
    End Function
    ''' <summary>
    ''' Writes the query result as an HTML table of text inputs, colored by field, to planilha.xls
    ''' and opens it. NomeCampo supplies both the header labels and the switch for each cell's
    ''' style. Values are read by position, so NomeCampo must follow the SELECT column order, and
    ''' the SELECT needs at least as many columns.
    ''' </summary>
    Public Sub SqlParaExcell(sql As String, NomeCampo() As String)

        Dim Tabela_String As String = "<table>" & vbNewLine & "<tr>"
        Dim x As Integer
        Dim sTexto As String = ""
        Dim sValor As String = ""
        Dim sCorDeFundo As String = ""

        For x = 0 To NomeCampo.Length - 1
            Tabela_String = Tabela_String & "<td bgcolor = 'gray'> <font color = 'white'> " & TransformaHtml((NomeCampo(x))) & " </font></td>" & vbNewLine
        Next

        Tabela_String = Tabela_String & "</tr>"

        sCorDeFundo = "<td bgcolor = 'white'></td>"

        Dim BD As New ClasseBancoDados
        BD.Abrir()
        BD.ComandoSQL = sql
        BD.CriaComandoSQL()
        ' Binds @id_assinante to the current subscriber id, so the SQL is expected to filter with
        ' that parameter.
        BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
        BD.rdrRegistro = BD.Comandos.ExecuteReader

        Do While BD.rdrRegistro.Read

            Tabela_String = Tabela_String & "<tr>"

            For x = 0 To NomeCampo.Length - 1

                sValor = BD.rdrRegistro.Item(x).ToString()
                sValor = TransformaHtml(sValor)
                ' This is the default cell, a white input showing the HTML-escaped value. It stays
                ' when no case below replaces it.
                sCorDeFundo = "<td bgcolor = 'white'><input type='text' name='xxx' size = 10 maxlength= 100  value = '" & sValor & "'></td>"

                ' Cases are matched by NomeCampo text, not by the database column name.
                Select Case NomeCampo(x)
                    Case "Data"
                        ' Dates are only reformatted when longer than 2 characters, so empty or
                        ' very short values keep the default cell.
                        If sValor.Length > 2 Then
                            sValor = DesinverteData(sValor)
                            sCorDeFundo = "<td bgcolor = 'white'><input type='text' name='xxx' size = 7 maxlength=8  value = '" & sValor & "'></td>"
                        End If
                    Case "Hora"
                        sCorDeFundo = "<td bgcolor = 'white'><input type='text' name='xxx' size = 3 maxlength= 4  value = '" & sValor & "'></td>"
                    Case "Proprietário"
                        ' The row's flag is taken from the last column listed in NomeCampo. An "S"
                        ' there paints the Proprietário cell red.
                        If BD.rdrRegistro.Item(NomeCampo.Length - 1).ToString = "S" Then
                            sCorDeFundo = "<td bgcolor = 'red'><input type='text' name='xxx' size = 10 maxlength= 100 value = '" & sValor & "'></td>"
                        End If
                    Case "Data_Vac_1"
                        If BD.rdrRegistro.Item(x).ToString.Length > 2 Then
                            sValor = DesinverteData(sValor)
                            sCorDeFundo = "<td bgcolor = 'white'><input type='text' name='xxx' size = 7 maxlength=8  value = '" & sValor & "'></td>"
                        End If
                    Case "Data_Vac_2"
                        If BD.rdrRegistro.Item(x).ToString.Length > 2 Then
                            sValor = DesinverteData(sValor)
                            sCorDeFundo = "<td bgcolor = 'white'><input type='text' name='xxx' size = 7 maxlength=8  value = '" & sValor & "'></td>"
                        End If
                    Case "Data_Prox_Vac_1"
                        If BD.rdrRegistro.Item(x).ToString.Length > 2 Then
                            sValor = DesinverteData(sValor)
                            ' After conversion the date is compared with today: past is red,
                            ' future is green. The yellow case compares text with
                            ' Today.ToShortDateString, so it only matches when DesinverteData
                            ' produces that same short-date format. Text that is not a date keeps
                            ' the default cell.
                            If IsDate(sValor) AndAlso CDate(sValor) < Today Then
                                sCorDeFundo = "<td bgcolor = 'red'><font color = 'white'><input type='text' name='xxx' size = 7 maxlength=8  value = '" & sValor & "'></font></td>"
                            End If
                            If sValor = Today.ToShortDateString Then
                                sCorDeFundo = "<td bgcolor = 'yellow'><font color = 'white'><input type='text' name='xxx' size = 7 maxlength=8  value = '" & sValor & "'></font></td>"
                            End If
                            If IsDate(sValor) AndAlso CDate(sValor) > Today Then
                                sCorDeFundo = "<td bgcolor = 'green'><font color = 'white'><input type='text' name='xxx' size = 7 maxlength=8  value = '" & sValor & "'></font></td>"
                            End If
                        End If
                    Case "Data_Prox_Vac_2"
                        If BD.rdrRegistro.Item(x).ToString.Length > 2 Then
                            sValor = DesinverteData(sValor)
                            If IsDate(sValor) AndAlso CDate(sValor) < Today Then
                                sCorDeFundo = "<td bgcolor = 'red'><font color = 'white'><input type='text' name='xxx' size = 7 maxlength=8  value = '" & sValor & "'></font></td>"
                            End If
                            If sValor = Today.ToShortDateString Then
                                sCorDeFundo = "<td bgcolor = 'yellow'><font color = 'white'><input type='text' name='xxx' size = 7 maxlength=8  value = '" & sValor & "'></font></td>"
                            End If
                            If IsDate(sValor) AndAlso CDate(sValor) > Today Then
                                sCorDeFundo = "<td bgcolor = 'green'><font color = 'white'><input type='text' name='xxx' size = 7 maxlength=8  value = '" & sValor & "'></font></td>"
                            End If
                        End If
                    Case "Pg"
                        ' The raw value is reread without TransformaHtml. "S" gives blue, "N"
                        ' gives red, and anything else keeps the default cell.
                        sValor = BD.rdrRegistro.Item(x).ToString
                        If sValor = "S" Then
                            sCorDeFundo = "<td bgcolor = 'blue'><input type='text' name='xxx' size = 1 maxlength= 1  value = '" & sValor & "'></td>"
                        End If
                        If sValor = "N" Then
                            sCorDeFundo = "<td bgcolor = 'red'><input type='text' name='xxx' size = 1 maxlength= 1  value = '" & sValor & "'></td>"
                        End If
                    Case "Tp"
                        ' "S" is yellow and any other value white.
                        sValor = BD.rdrRegistro.Item(x).ToString
                        If sValor = "S" Then
                            sCorDeFundo = "<td bgcolor = 'yellow'><input type='text' name='xxx' size = 1 maxlength= 1  value = '" & sValor & "'></td>"
                        Else
                            sCorDeFundo = "<td bgcolor = 'white'><input type='text' name='xxx' size = 1 maxlength= 1  value = '" & sValor & "'></td>"
                        End If
                    Case "Pr"
                        sValor = BD.rdrRegistro.Item(x).ToString
                        sCorDeFundo = "<td bgcolor = 'white'><input type='text' name='xxx' size = 1 maxlength= 1  value = '" & sValor & "'></td>"
                    Case "St"
                        ' Status "1" is red, "2" yellow and "3" green. Other values keep the
                        ' default cell.
                        sValor = BD.rdrRegistro.Item(x).ToString
                        If sValor = "1" Then
                            sCorDeFundo = "<td bgcolor = 'red'><input type='text' name='xxx' size = 1 maxlength = 1  value = '" & sValor & "'></td>"
                        End If
                        If sValor = "2" Then
                            sCorDeFundo = "<td bgcolor = 'yellow'><input type='text' name='xxx' size = 1 maxlength = 1  value = '" & sValor & "'></td>"
                        End If
                        If sValor = "3" Then
                            sCorDeFundo = "<td bgcolor = 'green'><input type='text' name='xxx' size = 1 maxlength = 1  value = '" & sValor & "'></td>"
                        End If
                    Case Else
                        sCorDeFundo = "<td bgcolor = 'white'><input type='text' name='xxx' size = 10 maxlength= 100  value = '" & sValor & "'></td>"
                End Select

                Tabela_String = Tabela_String & sCorDeFundo

            Next
            Tabela_String = Tabela_String & "</tr>"
        Loop
        Tabela_String = Tabela_String & "</table>"
        BD.Fechar()
        ' ------------------------------------- exportar tabela para excell
        Dim objWriter As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Arquivos\Impressos\planilha.xls")
        Dim saida As String
        objWriter.Write(Tabela_String)
        objWriter.Close()
        'ABRE O EXCEL
        saida = My.Application.Info.DirectoryPath & "\Arquivos\Impressos\planilha.xls"
        ExecutarArquivo(saida)
        ' -------------------------------------
    End Sub

    ''' <summary>
    ''' Counts how often Caractere appears in Texto, case-sensitively. Searching resumes one
    ''' position after each match, so overlapping matches count: "aa" in "aaa" is found at positions
    ''' 1 and 2, giving 2. Errors are swallowed and the count so far is returned.
    ''' </summary>
    Public Function TotalNaString(Caractere As String, Texto As String) As Integer
        Dim Pos As Integer = 1
        Dim Total As Integer = 0
        Try
            While Pos > 0
                Pos = InStr(Pos, Texto, Caractere, CompareMethod.Binary)
                If Pos > 0 Then
                    Total = Total + 1
                    Pos = Pos + 1
                End If
            End While
        Catch ex As Exception
        End Try
        Return Total
    End Function
    ''' <summary>
    ''' Maps DayOfWeek to its Portuguese name. All seven days are covered, so a valid Date never
    ''' yields "".
    ''' </summary>
    Public Function DiaDaSemana(xData As Date) As String
        Dim Retorno As String = ""
        Try
            Select Case xData.DayOfWeek
                Case DayOfWeek.Sunday
                    Retorno = "Domingo"
                Case DayOfWeek.Monday
                    Retorno = "Segunda Feira"
                Case DayOfWeek.Tuesday
                    Retorno = "Terça Feira"
                Case DayOfWeek.Wednesday
                    Retorno = "Quarta Feira"
                Case DayOfWeek.Thursday
                    Retorno = "Quinta Feira"
                Case DayOfWeek.Friday
                    Retorno = "Sexta Feira"
                Case DayOfWeek.Saturday
                    Retorno = "Sábado"
            End Select
        Catch ex As Exception
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Loops on Now until the given number of seconds has passed, without sleeping, blocking the
    ''' calling thread meanwhile. agora starts at the default Date, so the loop compares at least
    ''' once. Zero or negative seconds return on the first check.
    ''' </summary>
    Public Sub DaUmTempo(segundos As Integer)
        Dim agora As Date
        Dim depois As Date
        depois = Now
        depois = depois.AddSeconds(segundos)
        Do While agora < depois
            agora = Now
        Loop
    End Sub
    ''' <summary>
    ''' Returns the column names for the "animais" folder. Any other value gets an empty array,
    ''' never Nothing.
    ''' </summary>
    Public Function ListaDeCampos(Pasta As String) As String()
        Dim ListaDeAnimais() As String = {"Codigo_Proprietario", "NOMECOMPLETO", "NOMEANIMAL", "SEXO", "NASCDIA", "NASCMES", "NASCANO", "ESPECIE", "RACA",
                    "PESO", "PELAGEM", "IDENTIFICACAO", "DataAlteracao", "RelatorioClinico", "DataRetorno", "RETORNOPARA", "UltimaVacina1", "ProximaVacina1",
                                    "DataDaUltimaVacina1", "DataDaProximaVacina1", "UltimaVacina2", "ProximaVacina2", "DataDaUltimaVacina2",
                                    "DataDaProximaVacina2", "RelatorioDevacinas", "RelatorioBanhoTosa", "RelatorioHospedagem",
                                    "HospedagemEntrada", "HospedagemSaida", "VacinaAplicadaDomicilio", "OBITO", "FotoAnimal"}
        Select Case Pasta
            Case "animais"
                Return ListaDeAnimais
        End Select
        Return {}
    End Function
End Class
