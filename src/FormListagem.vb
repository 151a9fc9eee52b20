''' <summary>
''' Listing of one table's rows for the current subscriber, shared by the program's listings.
''' Public API:
'''   New(Titulo, SQL, CampoPesquisa, AbrirCadastro)
'''     Titulo        caption of the window.
'''     SQL           SELECT of the rows, naming the subscriber as @id_assinante
'''                   ("... WHERE id_assinante = @id_assinante ORDER BY Nome"); its first column is the row's key.
'''     CampoPesquisa column the search box looks in ("" hides the box); "AND CampoPesquisa LIKE @pesquisa"
'''                   goes in before GROUP BY / ORDER BY.
'''     AbrirCadastro makes the record dialog from (key, "ADICIONAR" or "EDITAR"); the key is "0" when adding.
'''                   Nothing lists only (no Adicionar / Editar). Also a settable property.
'''   Carregar()  reloads the grid.   Adicionar() / Editar()  open the dialog modally, then reload.
'''   Valor(coluna)  the selected row's value ("" when none).
'''   Parametros  further named values of the SQL (@name -> value).
'''   Escolher = True makes it a picker: "Escolher" closes it with the selected key in CodigoEscolhido
'''   ("" when the window is closed otherwise).
''' Columns whose name starts with "Data" are shown as dd/MM/yyyy.
''' </summary>
Public Class FormListagem

    Public AbrirCadastro As Func(Of String, String, Form)
    Public CodigoEscolhido As String = ""
    Public Parametros As New Dictionary(Of String, String)
    Private SQLListagem As String
    Private CampoPesquisa As String

    Public Sub New(ByVal Titulo As String, ByVal SQL As String, ByVal CampoPesquisa As String, ByVal AbrirCadastro As Func(Of String, String, Form))
        InitializeComponent()
        Me.Text = Titulo
        Me.SQLListagem = SQL
        Me.CampoPesquisa = CampoPesquisa
        Me.AbrirCadastro = AbrirCadastro
    End Sub

    Public Property Escolher As Boolean
        Get
            Return btnEscolher.Visible
        End Get
        Set(value As Boolean)
            btnEscolher.Visible = value
        End Set
    End Property

    Private Sub FormListagem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnAdicionar.Visible = AbrirCadastro IsNot Nothing
        btnEditar.Visible = AbrirCadastro IsNot Nothing
        LabelPesquisa.Visible = CampoPesquisa <> ""
        TextBoxPesquisa.Visible = CampoPesquisa <> ""
        Carregar()
    End Sub

    Public Sub Carregar()
        Dim sSQL As String = SQLListagem
        If CampoPesquisa <> "" AndAlso TextBoxPesquisa.Text <> "" Then
            Dim Pos As Integer = InStr(1, sSQL, " GROUP BY ", CompareMethod.Text)
            If Pos = 0 Then Pos = InStr(1, sSQL, " ORDER BY ", CompareMethod.Text)
            If Pos = 0 Then Pos = sSQL.Length + 1
            sSQL = sSQL.Insert(Pos - 1, " AND " & CampoPesquisa & " LIKE @pesquisa")
        End If

        Dim Tabela As New DataTable
        Dim BD As New ClasseBancoDados
        BD.Abrir()
        BD.ComandoSQL = sSQL
        BD.CriaComandoSQL()
        BD.AdicionaParametros("@id_assinante", Id_do_Assinante.ToString)
        BD.AdicionaParametros("@pesquisa", "%" & TextBoxPesquisa.Text & "%")
        For Each P In Parametros
            BD.AdicionaParametros(P.Key, P.Value)
        Next
        BD.CriaDataAdapter()
        BD.DataAdapterComando()
        BD.PreencherDataSet(Tabela)
        BD.Fechar()

        Dim Rotinas As New ClasseRotinasDiversas
        For Each Coluna As DataColumn In Tabela.Columns
            If Coluna.ColumnName Like "Data*" And Coluna.DataType Is GetType(String) Then
                For Each Linha As DataRow In Tabela.Rows
                    Linha(Coluna) = Rotinas.DesinverteData(Linha(Coluna).ToString)
                Next
            End If
        Next
        DataGridView1.DataSource = Tabela
    End Sub

    Public Function Valor(ByVal Coluna As Integer) As String
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.IsNewRow Then Return ""
        Return DataGridView1.CurrentRow.Cells(Coluna).Value.ToString
    End Function

    Public Sub Adicionar()
        Using Cadastro = AbrirCadastro("0", "ADICIONAR")
            Cadastro.ShowDialog()
        End Using
        Carregar()
    End Sub

    Public Sub Editar()
        If Valor(0) = "" Then
            MsgBox("Selecione um registro", MsgBoxStyle.Information, Me.Text)
            Exit Sub
        End If
        Using Cadastro = AbrirCadastro(Valor(0), "EDITAR")
            Cadastro.ShowDialog()
        End Using
        Carregar()
    End Sub

    Private Sub btnAdicionar_Click(sender As Object, e As EventArgs) Handles btnAdicionar.Click
        Adicionar()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        Editar()
    End Sub

    Private Sub btnEscolher_Click(sender As Object, e As EventArgs) Handles btnEscolher.Click
        If Valor(0) = "" Then
            MsgBox("Selecione um registro", MsgBoxStyle.Information, Me.Text)
            Exit Sub
        End If
        CodigoEscolhido = Valor(0)
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If Escolher Then
            btnEscolher.PerformClick()
        ElseIf AbrirCadastro IsNot Nothing Then
            Editar()
        End If
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Dim Rotinas As New ClasseRotinasDiversas
        Rotinas.DataGridParaExcel(DataGridView1)
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub TextBoxPesquisa_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPesquisa.TextChanged
        Carregar()
    End Sub

End Class
