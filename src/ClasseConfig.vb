''' <summary>
''' Holds the proprietor name, starting from a fixed placeholder; RecebeProprietario replaces it and
''' MostraProprietario returns it.
''' </summary>
Public Class ClasseConfig

    Dim strProprietario As String = "PROPRIETARIO"
    Dim strVet1 As String = "VETERINÁRIO 1"
    Dim strPastaBancoDados As String

    Public Sub RecebeProprietario(ByVal xProp As String)
        strProprietario = xProp
    End Sub
    Public Function MostraProprietario() As String
        MostraProprietario = strProprietario
    End Function


End Class
