Module ModuleVariaveisGlobais
    Public strUsuarioNome As String = ""
    Public strUsuarioNivelAcesso As String = ""
    Public strUsuarioCodigo As String = ""
    Public strusuariosenha As String = ""
    Public strConexao As String = ""
    Public strCEPConexao As String = ""
    Public vdados(24) As String
    Public CodigoRegComprador As String = ""
    ''' <summary>
    ''' The logged-in subscriber's id, on which the queries filter. Starts at 0.
    ''' </summary>
    Public Id_do_Assinante As Integer = 0
End Module
