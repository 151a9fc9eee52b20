Imports System.Threading
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh test database prepared by the program's own start, and a UI
''' thread whose message boxes are answered and recorded.
''' </summary>
Public Module Ambiente
    Public Const Servidor As String = "Server=127.0.0.1;Port=3306;Uid=solvanix;Pwd=solvanix;CharSet=utf8;SslMode=None"
    ''' <summary>The test database: solvanix_test, or the one that SOLVANIX_TEST_DB names.</summary>
    Public ReadOnly Banco As String = If(Environment.GetEnvironmentVariable("SOLVANIX_TEST_DB"), "solvanix_test")
    Public ReadOnly Conexao As String = Servidor & ";Database=" & Banco

    ''' <summary>Texts of the message boxes answered during the last Executar.</summary>
    Public Mensagens As New List(Of String)
    ''' <summary>Button that answers the next message boxes (OK, Yes...).</summary>
    Public Resposta As DialogResult = DialogResult.OK

    ''' <summary>Drops the test database and prepares it as the program's start does.</summary>
    Public Sub NovoBanco()
        Using c As New MySqlConnection(Servidor)
            c.Open()
            Call New MySqlCommand("DROP DATABASE IF EXISTS " & Banco & "; CREATE DATABASE " & Banco & " CHARACTER SET utf8", c).ExecuteNonQuery()
        End Using
        strConexao = Conexao
        strCEPConexao = Conexao
        Id_do_Assinante = 0
        strUsuarioNivelAcesso = ""
        Executar(Sub() ConexaoMySQL.PrepararBancoDeDados())
    End Sub

    ''' <summary>Runs SQL on the test database and returns the first column of the first row.</summary>
    Public Function Consultar(sql As String) As Object
        Using c As New MySqlConnection(Conexao)
            c.Open()
            Return New MySqlCommand(sql, c).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Runs acao on an STA thread with a message loop; every message box it shows is answered
    ''' with Resposta and its text is kept in Mensagens.
    ''' </summary>
    Public Sub Executar(acao As Action)
        Dim Erro As Exception = Nothing
        Mensagens.Clear()
        Dim t As New Thread(Sub()
                                Dim Relogio As New System.Windows.Forms.Timer With {.Interval = 20}
                                AddHandler Relogio.Tick, Sub() ResponderCaixas()
                                Relogio.Start()
                                Try
                                    acao()
                                Catch ex As Exception
                                    Erro = ex
                                End Try
                                Relogio.Stop()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(120000) Then Throw New TimeoutException("a tela não respondeu")
        If Erro IsNot Nothing Then Throw New Exception(Erro.Message, Erro)
    End Sub

    ''' <summary>Closes the open message box forms, keeping their texts.</summary>
    Private Sub ResponderCaixas()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType.Name = "MessageBoxForm" Then
                Dim Campo = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Mensagens.Add(If(Campo Is Nothing, f.Text, CStr(Campo.GetValue(f))))
                f.DialogResult = Resposta
                f.Close()
            End If
        Next
    End Sub
End Module
