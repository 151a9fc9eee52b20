' Spells out a whole number, written as a ten-character digit string, in uppercase Portuguese
' words, and declares a structure of text configuration fields. The string is read by position:
' character 1 is billions, 2 to 4 millions, 5 to 7 thousands and 8 to 10 the last three digits.
' Bilhao, Milhao and Milhar each word their own group and pass the lower groups down the chain,
' joining the parts with " E ". Centena, Dezena and Unidade word a hundreds, tens or single digit
' ending at position U, which they read but never change although it is passed ByRef. An "X" at
' positions 2, 3, 5 or 6 is passed over, like a zero, when a group looks for its first significant
' digit.
Partial Public Class ClasseRotinasDiversas

    'ESTRUTURA UTILIZADA PARA DECLARA VARIÁVEIS GERAIS DO APLICATIVO
    Structure DadosConfig
        'PARAMETROS 
        Public Vet1 As String
        Public Vet2 As String
        Public Vet3 As String
        Public CRMV1 As String
        Public CRMV2 As String
        Public CRMV3 As String
        Public Endereco As String
        Public Bairro As String
        Public Cidade As String
        Public UF As String
        Public cep As String
        Public Fone As String
        Public NomeDaClinica As String
        Public CPF As String
        Public CNPJ As String
        Public id_cidade As String
        Public EDemo As String
        Public AvisoCabecalho As String
        Public Direitos As String
        Public SenhaAdmin As String
        Public Proprietario As String
        ''' <summary>
        ''' Every member, including dates, identifiers and the postal code, is plain text, so this
        ''' structure checks no format when values are assigned.
        ''' </summary>
        Public DataLicenca As String
        Public Gmail As String
        Public SenhaGmail As String
    End Structure

    ''' <summary>
    ''' Maps the single character at position U to its word. A character other than 0 to 9,
    ''' including X or a position past the end where Mid returns an empty string, leaves the result
    ''' empty.
    ''' </summary>
    Private Function Unidade(ByRef ValorComoTexto As String, ByRef U As Short) As String
        Unidade = ""
        If Mid(ValorComoTexto, U, 1) = "0" Then
            Unidade = "ZERO"
        ElseIf Mid(ValorComoTexto, U, 1) = "1" Then
            Unidade = "UM"
        ElseIf Mid(ValorComoTexto, U, 1) = "2" Then
            Unidade = "DOIS"
        ElseIf Mid(ValorComoTexto, U, 1) = "3" Then
            Unidade = "TRES"
        ElseIf Mid(ValorComoTexto, U, 1) = "4" Then
            Unidade = "QUATRO"
        ElseIf Mid(ValorComoTexto, U, 1) = "5" Then
            Unidade = "CINCO"
        ElseIf Mid(ValorComoTexto, U, 1) = "6" Then
            Unidade = "SEIS"
        ElseIf Mid(ValorComoTexto, U, 1) = "7" Then
            Unidade = "SETE"
        ElseIf Mid(ValorComoTexto, U, 1) = "8" Then
            Unidade = "OITO"
        ElseIf Mid(ValorComoTexto, U, 1) = "9" Then
            Unidade = "NOVE"
        End If
    End Function

    ''' <summary>
    ''' Reads the two characters ending at U. The teens and the round tens are matched as whole
    ''' pairs, and any other pair whose first digit is 2 to 9 becomes the tens word plus " E " and
    ''' the unit, so "47" gives QUARENTA E SETE.
    ''' </summary>
    Private Function Dezena(ByRef ValorComoTexto As String, ByRef U As Short) As String
        If Mid(ValorComoTexto, U - 1, 2) = "10" Then
            Return "DEZ"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "11" Then
            Return "ONZE"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "12" Then
            Return "DOZE"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "13" Then
            Return "TREZE"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "14" Then
            Return "QUATORZE"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "15" Then
            Return "QUINZE"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "16" Then
            Return "DEZESSEIS"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "17" Then
            Return "DEZESSETE"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "18" Then
            Return "DEZOITO"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "19" Then
            Return "DEZENOVE"
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "20" Then
            Return "VINTE"
        ElseIf (Mid(ValorComoTexto, U - 1, 1) = "2" And Mid(ValorComoTexto, U, 1) <> "0") Then
            Return "VINTE E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "30" Then
            Return "TRINTA"
        ElseIf Mid(ValorComoTexto, U - 1, 1) = "3" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "TRINTA E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "40" Then
            Return "QUARENTA"
        ElseIf Mid(ValorComoTexto, U - 1, 1) = "4" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "QUARENTA E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "50" Then
            Return "CINQUENTA"
        ElseIf Mid(ValorComoTexto, U - 1, 1) = "5" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "CINQUENTA E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "60" Then
            Return "SESSENTA"
        ElseIf Mid(ValorComoTexto, U - 1, 1) = "6" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "SESSENTA E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "70" Then
            Return "SETENTA"
        ElseIf Mid(ValorComoTexto, U - 1, 1) = "7" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "SETENTA E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "80" Then
            Return "OITENTA"
        ElseIf Mid(ValorComoTexto, U - 1, 1) = "8" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "OITENTA E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 1, 2) = "90" Then
            Return "NOVENTA"
        ElseIf Mid(ValorComoTexto, U - 1, 1) = "9" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "NOVENTA E " & Unidade(ValorComoTexto, U)
        Else
            Return ValorComoTexto
        End If
    End Function

    ''' <summary>
    ''' Reads the three characters ending at U, hundreds digit first. For each hundreds digit it
    ''' tests the exact round value, then a zero tens digit with a nonzero unit (sent to Unidade),
    ''' then a nonzero tens digit (sent to Dezena), so 305 gives TREZENTOS E CINCO and 342 gives
    ''' TREZENTOS E QUARENTA E DOIS.
    ''' </summary>
    Private Function Centena(ByRef ValorComoTexto As String, ByRef U As Short) As String
        If Mid(ValorComoTexto, U - 2, 3) = "100" Then
            Return "CEM"
        ElseIf Mid(ValorComoTexto, U - 2, 2) = "10" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "CENTO E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 1) = "1" And Mid(ValorComoTexto, U - 1, 1) <> "0" Then
            Return "CENTO E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 3) = "200" Then
            Return "DUZENTOS"
        ElseIf Mid(ValorComoTexto, U - 2, 2) = "20" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "DUZENTOS E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 1) = "2" And Mid(ValorComoTexto, U - 1, 1) <> "0" Then
            Return "DUZENTOS E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 3) = "300" Then
            Return "TREZENTOS"
        ElseIf Mid(ValorComoTexto, U - 2, 2) = "30" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "TREZENTOS E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 1) = "3" And Mid(ValorComoTexto, U - 1, 1) <> "0" Then
            Return "TREZENTOS E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 3) = "400" Then
            Return "QUATROCENTOS"
        ElseIf Mid(ValorComoTexto, U - 2, 2) = "40" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "QUATROCENTOS E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 1) = "4" And Mid(ValorComoTexto, U - 1, 1) <> "0" Then
            Return "QUATROCENTOS E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 3) = "500" Then
            Return "QUINHENTOS"
        ElseIf Mid(ValorComoTexto, U - 2, 2) = "50" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "QUINHENTOS E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 1) = "5" And Mid(ValorComoTexto, U - 1, 1) <> "0" Then
            Return "QUINHENTOS E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 3) = "600" Then
            Return "SEISCENTOS"
        ElseIf Mid(ValorComoTexto, U - 2, 2) = "60" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "SEISCENTOS E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 1) = "6" And Mid(ValorComoTexto, U - 1, 1) <> "0" Then
            Return "SEISCENTOS E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 3) = "700" Then
            Return "SETECENTOS"
        ElseIf Mid(ValorComoTexto, U - 2, 2) = "70" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "SETECENTOS E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 1) = "7" And Mid(ValorComoTexto, U - 1, 1) <> "0" Then
            Return "SETECENTOS E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 3) = "800" Then
            Return "OITOCENTOS"
        ElseIf Mid(ValorComoTexto, U - 2, 2) = "80" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "OITOCENTOS E " & Unidade(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 1) = "8" And Mid(ValorComoTexto, U - 1, 1) <> "0" Then
            Return "OITOCENTOS E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, U - 2, 3) = "900" Then
            Return "NOVECENTOS"
        ElseIf Mid(ValorComoTexto, U - 2, 2) = "90" And Mid(ValorComoTexto, U, 1) <> "0" Then
            Return "NOVECENTOS E " & Unidade(ValorComoTexto, U)
        ElseIf (Mid(ValorComoTexto, U - 2, 1) = "9" And Mid(ValorComoTexto, U - 1, 1) <> "0") Then
            Return "NOVECENTOS E " & Dezena(ValorComoTexto, U)
        Else
            Return ValorComoTexto
        End If
    End Function

    ''' <summary>
    ''' Words the thousands group at positions 5 to 7 and then the last group at 8 to 10.
    ''' </summary>
    Private Function Milhar(ByRef ValorComoTexto As String) As String
        Dim Resultado As String = ""
        Dim xEscala As String = ValorComoTexto
        Dim U As Short
        ' Only the first significant digit of positions 5 to 7 decides which helper words the
        ' group, and each helper is anchored at U = 7, so "001" gives UM MIL and "045" gives
        ' QUARENTA E CINCO MIL.
        If Mid(ValorComoTexto, 5, 1) <> "0" And Mid(ValorComoTexto, 5, 1) <> "X" Then
            U = 7
            Resultado = Centena(ValorComoTexto, U) & " MIL"
            xEscala = Resultado
        ElseIf Mid(ValorComoTexto, 6, 1) <> "0" And Mid(ValorComoTexto, 6, 1) <> "X" Then
            U = 7
            Resultado = Dezena(ValorComoTexto, U) & " MIL"
            xEscala = Resultado
        ElseIf Mid(ValorComoTexto, 7, 1) <> "0" Then
            U = 7
            Resultado = Unidade(ValorComoTexto, U) & " MIL"
            xEscala = Resultado
        End If
        ' The last group is always joined with " E ", so 0000001234 gives UM MIL plus Centena on
        ' "234", that is UM MIL E DUZENTOS E TRINTA E QUATRO.
        If Mid(ValorComoTexto, 8, 1) <> "0" Then
            U = 10
            xEscala = Resultado & " E " & Centena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, 9, 1) <> "0" Then
            U = 10
            xEscala = Resultado & " E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, 10, 1) <> "0" Then
            U = 10
            xEscala = Resultado & " E " & Unidade(ValorComoTexto, U)
        Else
            ' With both groups zero the input text itself is returned; with only the thousands
            ' group set, xEscala already holds that wording.
            If Resultado = "" Then xEscala = ValorComoTexto
        End If
        Return xEscala
    End Function

    ''' <summary>
    ''' Words positions 2 to 4 as millions. A nonzero thousands group is handed to Milhar, which
    ''' also words the last group; otherwise Milhao words the last group itself.
    ''' </summary>
    Private Function Milhao(ByRef ValorComoTexto As String) As String
        Dim Resultado As String = ""
        Dim U As Short
        Dim xEscala As String = ValorComoTexto
        If Mid(ValorComoTexto, 2, 1) <> "0" And Mid(ValorComoTexto, 2, 1) <> "X" Then
            U = 4
            Resultado = Centena(ValorComoTexto, U) & " MILHOES"
            xEscala = Resultado
        ElseIf Mid(ValorComoTexto, 3, 1) <> "0" And Mid(ValorComoTexto, 3, 1) <> "X" Then
            U = 4
            Resultado = Dezena(ValorComoTexto, U) & " MILHOES"
            xEscala = Resultado
        ElseIf Mid(ValorComoTexto, 4, 1) <> "0" Then
            U = 4
            ' Only a group whose sole significant digit is 1, such as "001", gets the singular
            ' MILHAO; "101" or "021" go through Centena or Dezena and stay plural.
            If Unidade(ValorComoTexto, U) = "UM" Then
                Resultado = Unidade(ValorComoTexto, U) & " MILHAO"
                xEscala = Resultado
            Else
                Resultado = Unidade(ValorComoTexto, U) & " MILHOES"
                xEscala = Resultado
            End If
        End If
        ' For 0002500000 the millions part is DOIS MILHOES and Milhar on "500" gives QUINHENTOS
        ' MIL, joined as DOIS MILHOES E QUINHENTOS MIL.
        If Mid(ValorComoTexto, 5, 3) <> "000" Then
            xEscala = Resultado & " E " & Milhar(ValorComoTexto)
        ElseIf Mid(ValorComoTexto, 8, 1) <> "0" Then
            U = 10
            xEscala = Resultado & " E " & Centena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, 9, 1) <> "0" Then
            U = 10
            xEscala = Resultado & " E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, 10, 1) <> "0" Then
            U = 10
            xEscala = Resultado & " E " & Unidade(ValorComoTexto, U)
        Else
            ' With the thousands and last groups zero, the millions wording stands alone, or the
            ' input text returns if the millions group was zero too.
            If Resultado = "" Then xEscala = ValorComoTexto
        End If
        Return xEscala
    End Function

    ''' <summary>
    ''' Treats position 1 as the billions digit and words it through Unidade, using the singular
    ''' BILHAO only for 1. The rest goes to the highest nonzero lower group, and each of those also
    ''' words every group below it.
    ''' </summary>
    Private Function Bilhao(ByRef ValorComoTexto As String) As String
        ' A runtime error anywhere in the chain jumps to Erro_tratamento, so the caller gets an
        ' empty string instead of an exception.
        On Error GoTo Erro_tratamento
        Dim Resultado As String
        Dim xEscala As String
        Dim U As Short
        If Unidade(ValorComoTexto, 1) = "UM" Then
            Resultado = Unidade(ValorComoTexto, 1) & " BILHAO"
            xEscala = Resultado
        Else
            Resultado = Unidade(ValorComoTexto, 1) & " BILHOES"
            xEscala = Resultado
        End If
        ' On a ten-character input Mid from position 2 returns nine characters, so this compares
        ' positions 2 to 10 with nine zeros and returns only the billions wording, such as UM
        ' BILHAO for 1000000000.
        If Mid(ValorComoTexto, 2, 10) = "000000000" Then
            Return xEscala
        ElseIf Mid(ValorComoTexto, 2, 3) <> "000" Then
            ' Milhao is given the whole string because it reads positions 2 to 10 by absolute
            ' index and words the thousands and last groups too.
            Return Resultado & " E " & Milhao(ValorComoTexto)
        ElseIf Mid(ValorComoTexto, 5, 3) <> "000" Then
            Return Resultado & " E " & Milhar(ValorComoTexto)
        ElseIf Mid(ValorComoTexto, 8, 1) <> "0" Then
            U = 10
            Return Resultado & " E " & Centena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, 9, 1) <> "0" Then
            U = 10
            Return Resultado & " E " & Dezena(ValorComoTexto, U)
        ElseIf Mid(ValorComoTexto, 10, 1) <> "0" Then
            U = 10
            Return Resultado & " E " & Unidade(ValorComoTexto, U)
        Else
            Return xEscala
        End If
' Reached only through the On Error jump, since every branch above returns.
Erro_tratamento:
        Return ""
    End Function

End Class
