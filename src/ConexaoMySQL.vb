Imports MySql.Data.MySqlClient

''' <summary>
''' Start of the program: connects to the clinic's MySQL database, creates the tables on an empty
''' database, asks for the subscriber's login and then opens the main window.
''' </summary>
Module ConexaoMySQL

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        strConexao = My.Settings.Conexao
        strCEPConexao = My.Settings.CEPConexao

        PrepararBancoDeDados()

        Dim Login As New Login_Cloud_Form
        Login.ShowDialog()
        If Login.AssinanteOk Then
            Application.Run(New frmPrincipal)
        End If
    End Sub

    ''' <summary>
    ''' On an empty database (no assinantes table) creates the tables and loads the initial data.
    ''' </summary>
    Public Sub PrepararBancoDeDados()
        Dim Rotinas As New ClasseRotinasDiversas
        If Rotinas.ExisteTabela("assinantes") Then Exit Sub

        Rotinas.CriarTabelasMySQL()
        Rotinas.CriarTabelaHotel()
        CarregarDadosIniciais()
    End Sub

    ''' <summary>
    ''' Runs the statements of Dados\dados_iniciais.sql, shipped beside the program.
    ''' </summary>
    Public Sub CarregarDadosIniciais()
        Dim Arquivo As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Dados", "dados_iniciais.sql")
        Dim BD As New ClasseBancoDados
        Try
            BD.Abrir()
            Dim Script As New MySqlScript(BD.ConexaoAtiva, IO.File.ReadAllText(Arquivo, System.Text.Encoding.UTF8))
            Script.Execute()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Dados iniciais")
        End Try
        BD.Fechar()
    End Sub

End Module
