' Builds and checks the clinic's printed letterhead and transforms text for printing.
' CabecalhoRtfPadrao writes the fields of the shared vdados array into a hidden RichTextBox and
' returns the result as RTF. CabecalhoOk checks that a saved cabecalho.rtf still holds the current
' clinic data: it first tries the marker test in CabecalhoEvveNex, then converts fields with
' TransformaRtf so they can be matched against the file's raw RTF text. Other functions convert
' accented text to RTF escapes or HTML entities, and center, wrap or title-case text for
' fixed-width fonts. Extenso pads a formatted amount with X characters so that digit positions
' pick the Portuguese wording helpers.
Partial Public Class ClasseRotinasDiversas
    ''' <summary>
    ''' The header is built by setting alignment and font at the insertion point and then assigning
    ''' SelectedText, so each block keeps the font set just before it. Vet adds the vet name and
    ''' data blocks, Logotipo puts an image on top, and Juntar cuts the last three characters off
    ''' the returned RTF.
    ''' </summary>
    Public Function CabecalhoRtfPadrao(ByVal Vet As Boolean, ByVal Logotipo As Boolean, ByVal Juntar As Boolean) As String
        Dim Cabecalho As String
        Cabecalho = ""

        Dim cab As RichTextBox = New RichTextBox
        Dim Img As Image = Nothing
        If Logotipo Then
            cab.SelectionAlignment = HorizontalAlignment.Center
            Try
                ' RichTextBox has no direct image insert, so the logo goes through the clipboard
                ' and Paste, which replaces whatever the clipboard held. A missing or unreadable
                ' file is swallowed by the empty Catch, and the header is then built without a
                ' logo.
                Img = Image.FromFile(My.Application.Info.DirectoryPath & "\ARQUIVOS\BMP\LOGOTIPO.BMP")
                Clipboard.SetImage(Img)
                cab.Paste()
                ' Cabecalho is still empty at this point, so this only ends the image's line.
                cab.SelectedText = Cabecalho & Chr(13)
            Catch err As Exception
            Finally
                ' Finally disposes the loaded bitmap whether the load and paste succeeded or not.
                If Img IsNot Nothing Then Img.Dispose()
            End Try
        End If

        'CABEÇALHO PADRÃO
        'NOME FANTASIA VET

        cab.SelectionAlignment = HorizontalAlignment.Center
        cab.SelectionFont = New Font("Courier New", 14, FontStyle.Bold)
        ' The field at index 8 is printed only when non-empty, but the name and data at indexes 1
        ' and 9 below are printed unconditionally when Vet is set.
        Cabecalho = vdados(8)
        If Cabecalho.Length > 0 Then
            cab.SelectedText = vbCr & Cabecalho
        End If

        If Vet Then
            'NOME E DADOS DO VET

            cab.SelectionFont = New Font("Courier New", 14, FontStyle.Bold)
            Cabecalho = vdados(1)
            cab.SelectedText = vbCr & Cabecalho

            cab.SelectionFont = New Font("Courier New", 8, FontStyle.Bold)
            Cabecalho = vdados(9)
            cab.SelectedText = vbCr & Cabecalho

            ' The second and third vet blocks appear only when their name field (13 or 17) has
            ' text, and each then brings its detail line (14 or 18) in the smaller font.
            If vdados(13).Length > 0 Then
                'NOME E DADOS DO VET 2
                Cabecalho = vdados(13)
                cab.SelectionFont = New Font("Courier New", 14, FontStyle.Bold)
                cab.SelectedText = vbCr & Cabecalho

                Cabecalho = vdados(14)
                cab.SelectionFont = New Font("Courier New", 8, FontStyle.Bold)
                cab.SelectedText = vbCr & Cabecalho
            End If

            If vdados(17).Length > 0 Then
                'NOME E DADOS DO VET 3
                Cabecalho = vdados(17)
                cab.SelectionFont = New Font("Courier New", 14, FontStyle.Bold)
                cab.SelectedText = vbCr & Cabecalho

                Cabecalho = vdados(18)
                cab.SelectionFont = New Font("Courier New", 8, FontStyle.Bold)
                cab.SelectedText = vbCr & Cabecalho
            End If

        End If

        ' A 50-underscore rule separates the vet blocks from the address part.
        Cabecalho = Replicar(50, "_")
        cab.SelectionFont = New Font("Courier New", 8, FontStyle.Bold)
        cab.SelectedText = vbCr & Cabecalho

        If vdados(16).Length > 0 Then
            Cabecalho = vdados(16)
            cab.SelectionFont = New Font("Courier New", 8, FontStyle.Bold)
            cab.SelectedText = vbCr & Cabecalho
        End If

        'ENDEREÇO DA CLÍNICA E FONE

        If Len(Trim(vdados(7))) > 0 Then
            ' " Fone:" and the phone are appended only when the phone field is non-blank after
            ' trimming. Otherwise the line is fields 2, 3 and 4 separated by spaces, a hyphen
            ' before 5, then 6.
            Cabecalho = vdados(2) & " " & vdados(3) & " " & vdados(4) & "-" & vdados(5) & " " & vdados(6) & " Fone:" & vdados(7)
        Else
            Cabecalho = vdados(2) & " " & vdados(3) & " " & vdados(4) & "-" & vdados(5) & " " & vdados(6)
        End If

        cab.SelectionAlignment = HorizontalAlignment.Center
        cab.SelectionFont = New Font("Courier New", 8, FontStyle.Bold)
        cab.SelectedText = vbCr & Cabecalho

        'deixando o arquivo finalmente com uma linha branca depois do cabecalho
        'antes do atendimento
        Cabecalho = " "
        cab.SelectionAlignment = HorizontalAlignment.Center
        cab.SelectionFont = New Font("Courier New", 8, FontStyle.Bold)
        cab.SelectedText = vbCr & Cabecalho
        ' Selecting everything makes SelectedRtf return the whole document, not just the last
        ' insertion.
        cab.SelectAll()
        CabecalhoRtfPadrao = cab.SelectedRtf

        If Juntar Then
            CabecalhoRtfPadrao = Mid(CabecalhoRtfPadrao, 1, CabecalhoRtfPadrao.Length - 3)
        End If
    End Function

    ''' <summary>
    ''' Wraps plain text in a full RTF document in Courier New 10 by letting a RichTextBox generate
    ''' it. On any error the input comes back unchanged.
    ''' </summary>
    Public Function TransformaRtf2(ByVal texto As String) As String
        Dim ft As New RichTextBox
        Try
            ft.Clear()
            ft.SelectionFont = New Font("Courier New", 10, FontStyle.Regular)
            ft.SelectedText = texto
            texto = ft.Rtf
        Catch ex As Exception
        End Try
        Return texto
    End Function

    Public Function LeLinhas(ByVal texto) As String()
        Dim linha(100) As String

        Dim i As Object
        Dim inicio As Integer
        Dim carac As String

        inicio = 1
        For i = 1 To texto.Length
            carac = Mid(texto, i, 1)
            If carac = Chr(10) Then
                If Mid(texto, i - 1, 1) = Chr(13) Then
                    MsgBox(Mid(texto, inicio, i - inicio - 1))
                    inicio = i
                End If
            End If
        Next
        Return linha
    End Function

    ''' <summary>
    ''' Works in place on the caller's variable (ByRef) and also returns it. Each of the 25 table
    ''' characters becomes an RTF hex escape, and the pipe becomes a backslash. CR followed by LF
    ''' then becomes "\par ".
    ''' </summary>
    Public Function TransformaRtf(ByRef Texto As String) As String

        Dim ComAcento() As String
        Dim SemAcento() As String
        Dim i, j, p, Sw As Integer
        Dim carac As String

        ReDim ComAcento(25)
        ReDim SemAcento(25)

        ComAcento = {"à", "À", "á", "Á", "ã", "Ã", "â", "Â", "é", "É", "í", "Í", "ó", "Ó", "ô", "Ô", "ú", "Ú", "ç", "Ç", "õ", "Õ", "Ê", "ê", "|"}
        SemAcento = {"\'e0", "\'c0", "\'e1", "\'c1", "\'e3", "\'c3", "\'e2", "\'c2", "\'e9", "\'c9", "\'ed", "\'cd", "\'f3", "\'d3", "\'f4", "\'d4", "\'fa", "\'da", "\'e7", "\'c7", "\'f5", "\'d5", "\'ca", "\'ea", "\"}   'substituir | por \

        Dim Inicio, Lugar As Integer
        Inicio = 1
        Lugar = 1
        i = 0
        Do
            Do While Lugar > 0
                ' For each table entry, the first occurrence is found and spliced until none is
                ' left. The escapes contain none of the searched characters, so the inner loop
                ' ends.
                Lugar = InStr(1, Texto, ComAcento(i), CompareMethod.Binary)
                Inicio = Inicio + 1
                If Lugar > 0 Then

                    ' All three cases produce the same splice. For example, "pé" has é at position
                    ' 2, which equals Len, so it becomes "p" & "\'e9".
                    Select Case Lugar
                        Case 1
                            Texto = SemAcento(i) & Right(Texto, Len(Texto) - 1)
                        Case Len(Texto)
                            Texto = Left(Texto, Len(Texto) - 1) & SemAcento(i)
                        Case Else
                            Texto = Left(Texto, Lugar - 1) & SemAcento(i) & Right(Texto, Len(Texto) - Lugar)
                    End Select
                Else
                    Exit Do
                End If
            Loop
            Lugar = 1
            i = i + 1
        Loop While i <= 24

        'TRANSFORMANDO Chr(13)Chr(10) PARA \PAR
        i = 1
        ' For example, "a" CR LF "b" has its LF at i=3 after a CR, so it becomes "a\par b" and i
        ' then skips past the inserted text. A lone CR or a lone LF is left as it is.
        Do While i <= Texto.Length
            carac = Mid(Texto, i, 1)
            If carac = Chr(10) Then
                If Mid(Texto, i - 1, 1) = Chr(13) Then
                    Texto = Mid(Texto, 1, i - 2) & "\par " & Mid(Texto, i + 1, Texto.Length - i)
                    i = i + 1
                End If
            End If

            i = i + 1
        Loop

        TransformaRtf = Texto

    End Function

    ''' <summary>
    ''' Also modifies the caller's variable through ByRef. Each of the 24 accented letters becomes
    ''' its named HTML entity, and each CR becomes "&lt;p&gt;"; LF characters stay in the text.
    ''' </summary>
    Public Function TransformaHtml(ByRef Texto As String) As String
        Dim Indice As Integer
        Dim ComAcento() As String
        Dim ComAcentoHtml() As String

        ReDim ComAcento(24)
        ReDim ComAcentoHtml(24)

        ComAcento = {"á", "Á", "à", "À", "ã", "Ã", "â", "Â", "é", "É", "ê", "Ê", "í", "Í", "ó", "Ó", "ô", "Ô", "õ", "Õ", "ú", "Ú", "ç", "Ç"}
        ComAcentoHtml = {"&aacute;", "&Aacute;", "&agrave;", "&Agrave;", "&atilde;", "&Atilde;", "&acirc;", "&Acirc;", "&eacute;", "&Eacute;", "&ecirc;", "&Ecirc;", "&iacute;", "&Iacute;", "&oacute;", "&Oacute;", "&ocirc;", "&Ocirc;", "&otilde;", "&Otilde;", "&uacute;", "&Uacute;", "&ccedil;", "&Ccedil;"}

        For Indice = 0 To ComAcento.Length - 1
            Texto = Replace(Texto, ComAcento(Indice), ComAcentoHtml(Indice))
        Next

        'substituir enter por <p>
        Texto = Replace(Texto, Chr(13), "<p>")

        Return Texto
    End Function

    Public Function DonoEVet() As Boolean

        ' True only when fields 1 and 22 match after trimming spaces at both ends.
        DonoEVet = IIf(Trim(vdados(1)) = Trim(vdados(22)), True, False)

    End Function

    ''' <summary>
    ''' Reads cabecalho.rtf with the system default code page. The result is True only if the text
    ''' contains the marker string. A missing or unreadable file leaves cab empty, so the result is
    ''' False.
    ''' </summary>
    Public Function CabecalhoEvveNex() As Boolean
        Dim cab As String
        Dim sr As System.IO.StreamReader

        cab = ""

        Try
            sr = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Arquivos\Impressos\cabecalho.rtf", System.Text.Encoding.Default)
            cab = sr.ReadToEnd
            sr.Close()
        Catch err As Exception
        End Try

        If InStr(1, cab, "Zetamarcador") > 0 Then
            CabecalhoEvveNex = True
        Else
            CabecalhoEvveNex = False
        End If
    End Function

    ''' <summary>
    ''' True at once if the marker is found. False if the file is missing or unreadable, or if any
    ''' searched value is absent. Otherwise fields 8, 1 and 4 are split around their accented
    ''' letters and each piece must occur in the file, and then fields 9 and 5 must occur as they
    ''' are. Relatorio shows each search and failure in a message box.
    ''' </summary>
    Public Function CabecalhoOk(ByRef Relatorio As Boolean) As Boolean
        Dim cab As String
        Dim sr As System.IO.StreamReader

        CabecalhoOk = False
        If CabecalhoEvveNex() Then
            CabecalhoOk = True
            Exit Function
        End If
        If Not System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Arquivos\Impressos\cabecalho.rtf") Then
            Exit Function
        End If
        sr = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Arquivos\Impressos\cabecalho.rtf", System.Text.Encoding.Default)

        cab = ""
        Try
            cab = sr.ReadToEnd
            sr.Close()
        Catch err As Exception
            err.ToString()
            Exit Function
        End Try
        'procura dono e vet migrados
        Dim i, J, Inicio, Codigo As Integer
        Dim Cabecalho As String
        ' Accented letters become RTF escapes here so they can be matched against the raw text of
        ' the RTF file. The extra parentheses pass a copy, so TransformaRtf's ByRef argument leaves
        ' vdados as it was.
        Cabecalho = TransformaRtf((vdados(8)))
        Dim Acentos() As String = {"\'e0", "\'c0", "\'e1", "\'c1", "\'e3", "\'c3", "\'e2", "\'c2", "\'e9", "\'c9", "\'ed", "\'cd", "\'f3", "\'d3", "\'f4", "\'d4", "\'fa", "\'da", "\'e7", "\'c7", "\'f5", "\'d5", "\'ca", "\'ea"}
        Dim Linha(50) As String
        'retira acentos
        For i = 1 To 3
            Select Case i
                Case 1
                    Cabecalho = TransformaRtf((vdados(8)))
                Case 2
                    Cabecalho = TransformaRtf((vdados(1)))
                Case 3
                    Cabecalho = TransformaRtf((vdados(4)))
            End Select
            If Relatorio Then
                MsgBox("Pesquisando: " & Cabecalho, , "Conferindo")
            End If

            ' Every escape becomes "¨", so only the unaccented runs are matched and the test does
            ' not depend on how the file stores accented letters. For example, "Clínica São"
            ' becomes "Cl\'ednica S\'e3o", then "Cl¨nica S¨o".
            For J = 0 To 23
                Cabecalho = Replace(Cabecalho, Acentos(J), "¨")
            Next
            'carrega no vetor linha
            Dim Nlinha, QtdLinhas As Integer
            Inicio = 0
            Nlinha = 0
            ' In that example the markers are at 3 and 10. The pieces are "Cl" in slot 0, "Cl"
            ' again in slot 1 (the loop's first pass finds the same first marker), "nica S" in
            ' slot 2 and the tail "o" in slot 3. QtdLinhas is then 3.
            Inicio = InStr(1, Cabecalho, "¨")
            If Inicio > 0 Then
                linha(0) = Mid(Cabecalho, 1, Inicio - 1)
                Codigo = 1
                Do While Inicio > 0
                    Inicio = InStr(Nlinha + 1, Cabecalho, "¨")
                    If Inicio > 0 Then
                        linha(Codigo) = Mid(Cabecalho, Nlinha + 1, Inicio - (Nlinha + 1))
                        Codigo = Codigo + 1
                        Nlinha = Inicio
                    End If
                Loop
                linha(Codigo) = Mid(Cabecalho, Nlinha + 1)
                'retorno codigo para tratar do vetor linhas
                QtdLinhas = Codigo
            Else
                linha(0) = Cabecalho
            End If
            Nlinha = Inicio
            'procura as substrings em cab
            For Codigo = 0 To QtdLinhas
                Try
                    ' Empty pieces, such as one before an accented first letter, are skipped. A
                    ' slot never assigned is Nothing, so .Length throws and the Catch skips it as
                    ' well.
                    If linha(Codigo).Length > 0 Then
                        J = InStr(1, cab, linha(Codigo))
                        If J > 0 Then
                            'tst
                        Else
                            CabecalhoOk = False
                            If Relatorio Then
                                MsgBox("Não encontrado " & linha(Codigo))
                            End If
                            Exit Function
                        End If
                    End If
                Catch err As Exception
                End Try
            Next
        Next
        'tst se encontrou o campo DataReceita
        If Relatorio Then
            MsgBox("Pesquisando " & vdados(9))
        End If

        ' Fields 9 and 5 are searched without the RTF escape conversion, so any accented letters
        ' in them must appear literally in the file.
        J = InStr(1, cab, vdados(9))
        If J > 0 Then
        Else
            CabecalhoOk = False
            If Relatorio Then
                MsgBox("Não encontrado " & vdados(9))
            End If
            Exit Function
        End If
        If Relatorio Then
            MsgBox("Pesquisando " & vdados(5))
        End If
        'tst se encontrou o campo CrmvProp
        J = InStr(1, cab, vdados(5))
        If J > 0 Then
        Else
            CabecalhoOk = False
            If Relatorio Then
                MsgBox("Não encontrado " & vdados(5))
            End If
            Exit Function
        End If
        CabecalhoOk = True
    End Function

    ''' <summary>
    ''' Left-pads the text with spaces to center it in a monospace line of LarguraDoPapel /
    ''' LarguraDaLetra columns. For example, 800 / 10 gives 80 columns, and a 21-character text
    ''' gives (80-21)/2 = 29.5, which the Integer assignment rounds to even, 30 spaces. If a
    ''' conversion fails, the text is returned without padding.
    ''' </summary>
    Public Function CentraCourier(ByVal LarguraDaLetra As Integer, ByVal LarguraDoPapel As String, ByVal Texto As String) As String
        Dim Vazio, Espacos, LenDoTexto, TotalEspacosNaLinha As Integer
        Dim TextoTemp As String

        TextoTemp = Texto
        Try

            LenDoTexto = Texto.Length
            TotalEspacosNaLinha = LarguraDoPapel / LarguraDaLetra
            Vazio = (TotalEspacosNaLinha - LenDoTexto) / 2
            TextoTemp = Replicar(Vazio, " ") & Texto
        Catch err As Exception

        End Try

        CentraCourier = TextoTemp
    End Function

    ''' <summary>
    ''' Lowercases everything but the first letter, then capitalizes each letter that follows a
    ''' space. The connectives De, Da, Dos and E, framed by spaces, are then passed to
    ''' LocalizarSubstituir with their lowercase forms. An empty string makes Right get a negative
    ''' length; that throws, and the input is returned as it was.
    ''' </summary>
    Public Function PMaiusculo(ByVal Texto) As String

        Dim I As Integer

        Try
            Texto = UCase(Left(Texto, 1)) & LCase(Right(Texto, Len(Texto) - 1))
            ' The loop bound is fixed when the loop starts, which holds because each splice swaps
            ' one character for one character.
            For I = 2 To Len(Texto) - 1
                If Mid(Texto, I, 1) = " " Then
                    Texto = Left(Texto, I) & UCase(Mid(Texto, I + 1, 1)) & Right(Texto, Len(Texto) - (I + 1))
                End If
            Next I
            Texto = LocalizarSubstituir(Texto, " De ", " de ")
            Texto = LocalizarSubstituir(Texto, " Da ", " da ")
            Texto = LocalizarSubstituir(Texto, " Dos ", " dos ")
            Texto = LocalizarSubstituir(Texto, " E ", " e ")
        Catch err As Exception

        End Try
        Return Texto
    End Function

    ''' <summary>
    ''' Inserts CRLF so that no line runs past J characters, and returns the new text; the ByRef
    ''' argument itself is not changed. For example, LarguraFolha 90 and TamanhoFonte 10 give J =
    ''' Int(90 / 9) = 10. On an error the original text is returned after a message box.
    ''' </summary>
    Public Function Formatar(ByRef TextoParaFormatar As String, ByVal LarguraFolha As Integer, ByVal TamanhoFonte As Integer)
        Dim ContaCaracteres, UltEspaco, J, Tam, Volta As Integer
        Dim Texto As String

        Texto = TextoParaFormatar
        ContaCaracteres = 1
        UltEspaco = 0

        'J = (largura da folha / largura do caracter desejado) * 100) / 0,9 
        J = Int(LarguraFolha / (0.9 * TamanhoFonte))
        Tam = TextoParaFormatar.Length
        Try
            Do While ContaCaracteres < Tam
                ' UltEspaco marks where the current line began. No break is added when the next
                ' character is already CR or LF.
                If (ContaCaracteres - UltEspaco) > J Then
                    If (Asc(Mid(Texto, ContaCaracteres + 1, 1)) <> 10) Then
                        If (Asc(Mid(Texto, ContaCaracteres + 1, 1)) <> 13) Then
                            ' Stepping back to the last space makes the break fall between words.
                            ' With no space on the current line, the break stays where the line is full.
                            Volta = ContaCaracteres
                            Do While ContaCaracteres > UltEspaco AndAlso (Mid(Texto, ContaCaracteres, 1) <> " ")
                                ContaCaracteres = ContaCaracteres - 1
                            Loop
                            If ContaCaracteres <= UltEspaco Then ContaCaracteres = Volta
                            Texto = Left(Texto, ContaCaracteres) & vbCrLf & Right(Texto, Tam - ContaCaracteres)
                            Tam = Len(Texto)
                            ' The inserted CR and LF sit at ContaCaracteres+1 and +2, so the new
                            ' line starts counting at +3.
                            UltEspaco = ContaCaracteres + 3
                        End If
                    End If
                End If
                ' Existing line breaks restart the count, so lines that are already short are not
                ' wrapped again.
                If Asc(Mid(Texto, ContaCaracteres, 1)) = 10 Or Asc(Mid(Texto, ContaCaracteres, 1)) = 13 Then
                    UltEspaco = ContaCaracteres
                End If
                ContaCaracteres = ContaCaracteres + 1
            Loop
        Catch ex As Exception
            MsgBox(Err.Description)
            Texto = TextoParaFormatar
        End Try

        Return Texto
    End Function

    ''' <summary>
    ''' Formats the value with two decimals and pads it on the left with X so each digit sits at a
    ''' fixed position. The first non-X position among 1, 4, 7, 8, 9 and 10 chooses the helper that
    ''' words the integer part. Cents are added after " E ", and the result is wrapped in
    ''' parentheses.
    ''' </summary>
    Public Function Extenso(ByVal Valor As Double) As String

        Static TextoAux As String = ""
        Dim LenDoNumero As Short
        Dim ValorReais, ValorMilhar, ValorMilhao, ValorBilhao As String
        Dim ValorCentena, ValorDezena, ValorCentavo, ValorInteiro As String
        Dim RetornoDaUnidade As Integer
        Dim I As Short
        Dim VpCent, VpDol, EhVpDol, ExisteV1 As String

        LenDoNumero = 0
        ValorCentavo = ""
        ValorReais = ""
        ValorDezena = ""
        ValorCentena = ""
        ValorMilhar = ""
        ValorMilhao = ""
        ValorBilhao = ""
        I = 0
        VpCent = "Nao"
        EhVpDol = "Nao"
        VpDol = "Nao"
        Extenso = ""

        TextoAux = FormatNumber(Valor, 2)
        TextoAux = Trim(TextoAux)
        LenDoNumero = Len(TextoAux)

        If LenDoNumero < 3 Then
        Else
            If Mid(TextoAux, LenDoNumero - 1, 1) = "," Then
                EhVpDol = "Sim"
                VpCent = "Sim"
            End If
            If Mid(TextoAux, LenDoNumero - 2, 1) = "," Then
                VpDol = "Sim"
                VpCent = "Sim"
            End If
        End If
        'Imprimir um texto com X
        'VpDol n direita da virgula, centavos em VpCent
        If VpDol = "Sim" Then
            ' With a pt-BR style format, 1234.5 becomes "1.234,50" (8 characters) and is padded to
            ' "XXXXX1.234,50". Position 7 holds "." rather than X, so Milhar is chosen.
            TextoAux = New String("X"c, 13 - LenDoNumero) & TextoAux
            'numero tem so um centavo antes da virgula
        ElseIf EhVpDol = "Sim" Then
            TextoAux = New String("X"c, 12 - LenDoNumero) & TextoAux & "0"
        Else
            'n tem valores depois da virgula
            If VpCent = "Nao" Then
                ' tem +que um valor depois d virgula se> q 10 nao vai retornar ext.
                If LenDoNumero > 10 Then Exit Function
                ' Without a decimal comma, a text longer than 10 characters returns an empty
                ' result. Otherwise it is padded to 10 and ",00" is appended.
                TextoAux = New String("X"c, 10 - LenDoNumero) & TextoAux & ",00"
            End If
        End If

        RetornoDaUnidade = 0

        If Mid(TextoAux, 1, 1) <> "X" Then
            ValorBilhao = Bilhao(TextoAux) & " REAIS"
        ElseIf Mid(TextoAux, 4, 1) <> "X" Then
            ValorMilhao = Milhao(TextoAux) & " REAIS"
        ElseIf Mid(TextoAux, 7, 1) <> "X" Then
            ValorMilhar = Milhar(TextoAux) & " REAIS"
        ElseIf Mid(TextoAux, 8, 1) <> "X" Then
            RetornoDaUnidade = 10
            ValorCentena = Centena(TextoAux, RetornoDaUnidade) & " REAIS"
        ElseIf Mid(TextoAux, 9, 1) <> "X" Then
            RetornoDaUnidade = 10
            ValorDezena = Dezena(TextoAux, RetornoDaUnidade) & " REAIS"
        ElseIf Mid(TextoAux, 10, 1) <> "X" Then
            RetornoDaUnidade = 10
            ExisteV1 = Unidade(TextoAux, RetornoDaUnidade)
            ' One unit takes the singular "UM REAL"; every other value gets " REAIS".
            If ExisteV1 = "UM" Then
                ValorReais = "UM REAL "
            Else
                ValorReais = Unidade(TextoAux, RetornoDaUnidade) & " REAIS"
            End If
        End If

51:     'var q tem info depos da virgula ex: .23
        If VpCent = "Sim" Then
            ValorCentavo = " E " & Centavo(TextoAux) & " CENTAVOS"
        End If

        'juntando tudo
        If Len(ValorBilhao) > 1 Then
            Extenso = ValorBilhao
        ElseIf Len(ValorMilhao) > 1 Then
            Extenso = ValorMilhao
        ElseIf Len(ValorMilhar) > 1 Then
            Extenso = ValorMilhar
        ElseIf Len(ValorCentena) > 1 Then
            Extenso = ValorCentena
        ElseIf Len(ValorDezena) > 1 Then
            Extenso = ValorDezena
        ElseIf Len(ValorReais) > 1 Then
            Extenso = ValorReais
        End If

        If Len(ValorCentavo) > 1 Then
            Extenso = Extenso & " " & ValorCentavo

        End If

        'se estiver marcando com ..ERROX deve retornar em branco
        Extenso = "( " & Extenso & " )"

        Exit Function

    End Function
    ''' <summary>
    ''' In the 13-character padded form, positions 12 and 13 are the cents digits. For example, in
    ''' "XXXXX1.234,50" position 12 is "5", so Dezena gets the string with 13. A leading "0" leaves
    ''' only Unidade at position 13.
    ''' </summary>
    Private Function Centavo(ByRef ValorComoTexto As String) As String
        If Mid(ValorComoTexto, 12, 1) <> "0" Then
            Centavo = Dezena(ValorComoTexto, 13)
        Else
            Centavo = Unidade(ValorComoTexto, 13)
        End If
    End Function
End Class
