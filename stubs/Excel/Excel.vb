' Stand-in for Microsoft Excel (the Office interop assembly), which needs Windows and COM.
' It keeps the cells that the program writes and, when made visible, saves them as a CSV
' spreadsheet in Arquivos\Impressos beside the program and opens it with the system's viewer.
Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Friend Celulas As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Private _Visible As Boolean

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Workbooks As New Workbooks

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        Private Arquivo As String

        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(value As Boolean)
                _Visible = value
                ' Setting Visible to True writes the cells out as a CSV file and opens it in this
                ' stub; Excel only shows its window.
                If value Then Mostrar()
            End Set
        End Property

        Private Sub Mostrar()
            Dim Pasta As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Arquivos", "Impressos")
            IO.Directory.CreateDirectory(Pasta)
            Arquivo = IO.Path.Combine(Pasta, "planilha_" & DateTime.Now.ToString("yyyyMMddHHmmssfff") & ".csv")
            Dim Linhas As Integer = 0, Colunas As Integer = 0
            For Each k In Celulas.Keys
                Linhas = Math.Max(Linhas, k.Item1)
                Colunas = Math.Max(Colunas, k.Item2)
            Next
            Dim Texto As New Text.StringBuilder
            For l As Integer = 1 To Linhas
                Dim Campos As New List(Of String)
                For c As Integer = 1 To Colunas
                    Dim v As Object = Nothing
                    Celulas.TryGetValue(Tuple.Create(l, c), v)
                    Campos.Add("""" & If(v Is Nothing, "", v.ToString).Replace("""", """""") & """")
                Next
                Texto.AppendLine(String.Join(";", Campos))
            Next
            IO.File.WriteAllText(Arquivo, Texto.ToString, Text.Encoding.UTF8)
            Try
                Diagnostics.Process.Start("xdg-open", """" & Arquivo & """")
            Catch
            End Try
        End Sub

        Public Sub Quit()
            Celulas.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add(Optional Template As Object = Nothing) As Object
            ' This stub returns Nothing, whereas Excel's Workbooks.Add returns the new Workbook.
            Return Nothing
        End Function
    End Class

    Public Class Range
        Private ReadOnly Excel As Application

        Friend Sub New(xExcel As Application)
            Excel = xExcel
        End Sub

        ''' <summary>
        ''' This stub reads back the stored value itself, whereas Excel's Cells(row, column) gives a
        ''' Range object.
        ''' </summary>
        Default Public Property Item(Linha As Integer, Coluna As Integer) As Object
            Get
                Dim v As Object = Nothing
                Excel.Celulas.TryGetValue(Tuple.Create(Linha, Coluna), v)
                Return v
            End Get
            Set(value As Object)
                Excel.Celulas(Tuple.Create(Linha, Coluna)) = value
            End Set
        End Property

        ' A CSV file has no column widths: nothing to fit.
        Public Sub AutoFit()
        End Sub
    End Class
End Namespace
