' Shared helper routines that gate form access by user level, filter key presses, format dates and
' fixed-width text, toggle and colour form controls, and pull database rows into arrays through
' ClasseBancoDados. Each query opens its own ClasseBancoDados, runs NumeroDeRegistros to size the
' array, then reads rows with AtivaRdrRegistro and rdrRegistro before Fechar. Configuration lives
' in the shared vdados array: Personalizar fills it from the subscriber's assinantes row.
' CarregaConfig, SenhaAdministrador and DadosDaPersanilizacao then read it by index, so
' Personalizar has to run before the first two.
Imports System.Data.OleDb
Imports System.Text
Imports MySql.Data.MySqlClient

Partial Public Class ClasseRotinasDiversas

    ''' <summary>
    ''' The demo subscriber is let in before any level check. Otherwise the level decides: 0 none, 1
    ''' BANHOTOSA, 2 adds VENDAS, 3 adds ESTOQUE, 4 everything but CONTABILIDADE and CONFIGURACOES,
    ''' 5 everything but CONFIGURACOES, 6 everything. For example, level 3 with "vendas" passes
    ''' because the name is compared in upper case.
    ''' </summary>
    Public Function PodeEntrar(ByVal Formulario As String, ByVal Aviso As Boolean) As Boolean
        Dim Permitido As Boolean = False
        If EDemo() = True Then
            If Aviso = True Then
                MsgBox("Acesso liberado.", , "Aplicativo demonstrativo")
            End If

            Permitido = True
            Return Permitido
        End If
        ' A level outside 0 to 6 matches no case and leaves Permitido False.
        Select Case (strUsuarioNivelAcesso)
            Case 0
                Permitido = False
            Case 1
                If Formulario.ToUpper = "BANHOTOSA" Then
                    Permitido = True
                End If
            Case 2
                If Formulario.ToUpper = "BANHOTOSA" Or Formulario.ToUpper = "VENDAS" Then
                    Permitido = True
                End If
            Case 3
                If Formulario.ToUpper = "BANHOTOSA" Or Formulario.ToUpper = "VENDAS" _
                Or Formulario.ToUpper = "ESTOQUE" Then
                    Permitido = True
                End If
            Case 4
                If Formulario.ToUpper = "CONTABILIDADE" Or Formulario.ToUpper = "CONFIGURACOES" Then
                    Permitido = False
                Else
                    Permitido = True
                End If
            Case 5
                Permitido = IIf(Formulario.ToUpper = "CONFIGURACOES", False, True)
            Case 6
                Permitido = True
        End Select

        ' The warning is shown only for a denial and only when Aviso asks for messages.
        If Not Permitido And Aviso = True Then
            MsgBox("Entre em contato com o administrador.", MsgBoxStyle.Exclamation, "Acesso não permitido.")
        End If

        Return Permitido
    End Function

    Public Function LocalizarSubstituir(ByVal Texto As String, ByVal Localizar As String, ByVal Substituta As String) As String
        Dim TemLocalizar As Integer

        ' Equal search and replacement strings return the text unchanged at once.
        If Localizar = Substituta Then
            Return Texto
        End If

        Try
            TemLocalizar = InStr(1, Texto, Localizar)
            ' Each pass replaces one match and searches again after the replacement until no match
            ' is left, so a replacement holding the searched text is not searched again. For
            ' example "a;b;c" with ";" and "," gives "a,b,c", and "d'Ávila" with "'" and "''"
            ' gives "d''Ávila".
            Do While TemLocalizar > 0
                'Procura caracteres horrivel (chr)
                Select Case TemLocalizar
                    Case 1
                        'Encontrou Caracter horrivel no inicio do arquivo
                        Texto = Substituta & Microsoft.VisualBasic.Right$(Texto, Len(Texto) - Len(Localizar))
                    ' The end-of-text branch is taken when the match starts at the last character,
                    ' which a one-character search string reaches. Case 1 is tested first, so a
                    ' match at position 1 always uses the start branch.
                    Case Len(Texto)
                        'Encontrou Caracter horrivel no final do arquivo
                        Texto = Microsoft.VisualBasic.Left$(Texto, Len(Texto) - Len(Localizar)) & Substituta
                    Case Else
                        'Encontrou Caracter horrivel no meio do arquivo
                        Texto = Microsoft.VisualBasic.Left$(Texto, TemLocalizar - 1) & Substituta & Microsoft.VisualBasic.Right$(Texto, Len(Texto) - (TemLocalizar + Len(Localizar) - 1))
                End Select

                'Incrementa novamente a procura para não ficar em lopping
                TemLocalizar = InStr(TemLocalizar + Len(Substituta), Texto, Localizar)
            Loop

        Catch ex As Exception
            'Não fez nada
        End Try

        Return Texto
    End Function

    ''' <summary>
    ''' Returns the character code when the key is backspace (8) or a digit (48 to 57), and 0 for
    ''' any other key. For example, '5' gives 53 and 'a' gives 0.
    ''' </summary>
    Public Function SoNumero(ByVal e As System.Windows.Forms.KeyPressEventArgs) As Integer
        Dim Numeros(11) As Integer
        Dim i, Valor As Integer

        Valor = 0
        Numeros = {8, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57}

        For i = 0 To 10
            If e.KeyChar = Chr(Numeros(i)) Then
                Valor = Numeros(i)
            End If
        Next

        Return Valor
    End Function
    ''' <summary>
    ''' Reads only the first Codigo_Raca row that matches the trimmed species and breed exactly.
    ''' When no row matches, the preset "876" is returned.
    ''' </summary>
    Public Function RetornaId_Raca(ByVal especie As String, ByVal raca As String) As String
        Dim banco As ClasseBancoDados
        Dim Id_raca As String = "876"
        banco = New ClasseBancoDados

        banco.Abrir()
        Dim sql = "SELECT Codigo_Raca FROM racas WHERE especie = '" & MySqlHelper.EscapeString(especie.Trim) & "' AND RACA = '" & MySqlHelper.EscapeString(raca.Trim) & "'"
        banco.AtivaRdrRegistro(sql)
        If banco.rdrRegistro.Read Then
            Id_raca = banco.rdrRegistro(0).ToString
        End If
        banco.Fechar()
        Return Id_raca
    End Function

    ''' <summary>
    ''' Matches with LIKE on the untrimmed values. The count query runs first and only sizes the
    ''' array.
    ''' </summary>
    Public Function RetornaVetorId_Raca(ByVal especie As String, ByVal raca As String) As String()
        Dim banco As ClasseBancoDados
        banco = New ClasseBancoDados
        Dim vetor() As String

        banco.Abrir()
        Dim sql = "SELECT Codigo_Raca FROM racas WHERE especie like '" & MySqlHelper.EscapeString(especie) & "' AND raca like '" & MySqlHelper.EscapeString(raca) & "'"
        Dim xNumReg As Integer = banco.NumeroDeRegistros(sql)
        ' ReDim takes an upper bound, so the array has one more slot than rows, and the last slot
        ' stays Nothing.
        ReDim vetor(xNumReg)
        Dim x As Integer = 0
        Try
            banco.AtivaRdrRegistro(sql)
            Do While banco.rdrRegistro.Read
                vetor(x) = banco.rdrRegistro(0).ToString
                x += 1
            Loop
        Catch ex As Exception
            ' A read error is shown, and the rows read so far are still returned.
            MsgBox(Err.Description)
        End Try
        banco.Fechar()
        Return vetor
    End Function

    ''' <summary>
    ''' Same as SoNumero, plus the comma (44). For example, ',' gives 44.
    ''' </summary>
    Public Function NumeroEVirgula(ByVal e As System.Windows.Forms.KeyPressEventArgs) As Integer
        Dim Numeros(12) As Integer
        Dim i, Valor As Integer

        Valor = 0
        Numeros = {8, 44, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57}

        Try
            For i = 0 To 11
                If e.KeyChar = Chr(Numeros(i)) Then
                    Valor = Numeros(i)
                End If
            Next
        Catch ex As Exception

        End Try

        Return Valor

    End Function

    ''' <summary>
    ''' Same as SoNumero, plus the slash (47) used in typed dates.
    ''' </summary>
    Public Function NumeroEBarra(ByVal e As System.Windows.Forms.KeyPressEventArgs) As Integer
        Dim Numeros(12) As Integer
        Dim i, Valor As Integer

        Valor = 0
        Numeros = {8, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57}

        For i = 0 To 11
            If e.KeyChar = Chr(Numeros(i)) Then
                Valor = Numeros(i)
            End If
        Next

        Return Valor

    End Function

    ''' <summary>
    ''' Returns one column of the table as an array, filtered to the current subscriber. RACA and
    ''' ESPECIE are read across all subscribers.
    ''' </summary>
    Public Function CriaVetorCampo(ByVal Pasta As String, ByVal Campo As String, ByVal Unico As Boolean) As Array
        Dim Numreg As Integer
        Dim Registro, strDado2 As String
        Dim vetor() As String
        Dim Indice As Integer
        Dim cmdSql As String

        Registro = ""
        strDado2 = ""
        cmdSql = "SELECT " & Campo & " FROM " & Pasta & " WHERE id_assinante = " & Id_do_Assinante & " ORDER BY " & Campo

        If Campo.ToUpper = "RACA" Or Campo.ToUpper = "ESPECIE" Then cmdSql = "SELECT " & Campo & " FROM " & Pasta & " ORDER BY " & Campo

        'Cria um Objeto Classe do Banco 
        Dim BD As ClasseBancoDados
        BD = New ClasseBancoDados()

        'Abre o banco de dados 
        BD.Abrir()

        'Retorna o numero de registros do cmdsql 
        Numreg = BD.NumeroDeRegistros(cmdSql)

        ' Sized to one more slot than rows, so unused trailing slots stay Nothing.
        ReDim vetor(Numreg)

        'Cria um DataReader com o objeto 
        BD.AtivaRdrRegistro(cmdSql)

        'Verifica se tem registros 
        Do While BD.rdrRegistro.Read()
            strDado2 = BD.rdrRegistro.Item(Campo).ToString

            ' Duplicates are removed only by comparing each value with the previous one, which
            ' catches every repeat because the query orders by the column. For example, rows A, A,
            ' B with Unico give {A, B, Nothing, Nothing}. Registro starts as "", so a leading
            ' empty value is also skipped.
            If Unico Then
                If strDado2 <> Registro Then
                    vetor(Indice) = strDado2
                    Indice = Indice + 1
                End If
            Else
                vetor(Indice) = strDado2
                Indice = Indice + 1
            End If
            Registro = strDado2
        Loop

        BD.Fechar()

        Return vetor
    End Function

    Public Function DataUSparaBr(ByVal xData As Date) As String
        DataUSparaBr = xData.ToString()
        Try
            ' If formatting fails, the ToString fallback assigned above is returned. The "/" in
            ' the pattern is the current culture's date separator.
            DataUSparaBr = Format(xData, "dd/MM/yyyy")
        Catch ex As Exception
        End Try


    End Function

    ''' <summary>
    ''' Takes the column names from the query text between "SELECT " and the first " FROM ", and
    ''' returns a matrix of rows by those columns. For example, "SELECT a, b FROM t" gives inip 12
    ''' and Mid(…, 7, 5) = " a, b", which splits and trims to "a" and "b". Pasta is not read.
    ''' </summary>
    Public Function CriaMatrizCampos(ByVal Pasta As String, ByVal strCmdSql As String) As Array
        Dim inip As Integer = InStr(1, strCmdSql.ToUpper, " FROM ")
        ' The query must start with the six-letter SELECT and contain " FROM "; without " FROM ",
        ' inip is 0, and the negative length makes Mid throw.
        Dim Campo As String = Mid(strCmdSql, 7, inip - 7)
        Dim VetorCampos() As String
        If InStr(1, Campo, ",") > 0 Then
            VetorCampos = Split(Campo, ",")
        Else
            VetorCampos = {Campo}
        End If
        Dim numcol As Integer = VetorCampos.Count

        Dim Numreg As Integer, i As Integer, j As Integer
        Dim vetor(,) As Object

        'Cria um Objeto Classe do Banco 
        Dim BD As ClasseBancoDados
        BD = New ClasseBancoDados()

        'Abre o banco de dados 
        BD.Abrir()

        'Retorna o numero de registros do cmdsql
        Numreg = BD.NumeroDeRegistros(strCmdSql)
        ' Both bounds are upper bounds, so there is one spare row and one spare column, left
        ' Nothing.
        ReDim vetor(Numreg, numcol)

        For i = 0 To numcol - 1 : VetorCampos(i) = VetorCampos(i).Trim : Next

        'Cria um DataReader com o objeto 
        Try
            BD.AtivaRdrRegistro(strCmdSql)

            'Verifica se tem registros 
            i = 0
            Do While BD.rdrRegistro.Read()
                For j = 0 To numcol - 1
                    Try
                        ' A listed name the reader does not have, such as an expression or "*",
                        ' throws here and leaves that cell Nothing.
                        vetor(i, j) = BD.rdrRegistro.Item(VetorCampos(j)).ToString
                    Catch ex As Exception

                    End Try
                Next
                i = i + 1
            Loop
            BD.rdrRegistro.Close()
        Catch ex As Exception
        End Try

        BD.Fechar()
        Return vetor
    End Function

    ''' <summary>
    ''' Copies vdados entries 1 to 24 into a DadosConfig in the column order that Personalizar uses;
    ''' entry 0, the subscriber id, is not copied.
    ''' </summary>
    Public Function CarregaConfig() As DadosConfig
        With CarregaConfig
            .Vet1 = vdados(1)
            .Endereco = vdados(2)
            .Bairro = vdados(3)
            .Cidade = vdados(4)
            .UF = vdados(5)
            .cep = vdados(6)
            .Fone = vdados(7)
            .NomeDaClinica = vdados(8)
            .CRMV1 = vdados(9)
            .CPF = vdados(10)
            .CNPJ = vdados(11)
            .id_cidade = vdados(12)
            .Vet2 = vdados(13)
            .CRMV2 = vdados(14)
            .EDemo = vdados(15)
            .AvisoCabecalho = vdados(16)
            .Vet3 = vdados(17)
            .CRMV3 = vdados(18)
            .Direitos = vdados(19)
            .DataLicenca = vdados(20)
            .SenhaAdmin = vdados(21)
            .Proprietario = vdados(22)
            .Gmail = ""
            .SenhaGmail = ""
            ' The mail fields default to "" and are read inside Try, so an error reading entries
            ' 23 or 24 leaves them empty.
            Try
                .Gmail = vdados(23)
                .SenhaGmail = vdados(24)
            Catch ex As Exception

            End Try
        End With
        Return CarregaConfig
    End Function
    Public Sub LimparCampos(ByVal Controle As Control)

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Limpa todos os componentes dentro do controle
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''
        For Each c As Control In Controle.Controls
            ' A control that has children is searched, not cleared, so only leaf TextBox,
            ' MaskedTextBox and ComboBox controls get empty text.
            If c.Controls.Count > 0 Then
                LimparCampos(c)
            Else
                If TypeOf c Is TextBox Or TypeOf c Is MaskedTextBox Or TypeOf c Is ComboBox Then
                    c.Text = ""
                End If
            End If
        Next
    End Sub

    Public Function LocalizarDiretorioArquivo(ByRef Titulo As String, ByRef xPadrao As String) As String
        Dim Temp As String = ""
        Try
            ' Asks again until Dir finds something at the entered path. A Cancel answer ends the
            ' loop, and the rejected entry is returned.
            Do
                Temp = InputBox("Informe a localização do arquivo", Titulo, xPadrao)
                If Len(Dir(Temp)) = 0 Then
                    If MsgBox("O diretório " & Temp & " não é válido. Tentar novamente?", _
                              MsgBoxStyle.RetryCancel Or MsgBoxStyle.YesNo + MsgBoxStyle.Critical, _
                              "Mudança de Diretório") = MsgBoxResult.Cancel Then
                        Exit Do
                    End If
                Else : Exit Do
                End If
            Loop
        Catch ex As Exception
            ' On an exception the message is shown, and the last entry is returned.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Rotina LocalizarDiretorioArquivo")
        End Try

        Return Temp
    End Function

    ''' <summary>
    ''' Reloads vdados from the database on every call before returning it.
    ''' </summary>
    Public Function DadosDaPersanilizacao() As Array
        Personalizar()
        Return vdados
    End Function

    ''' <summary>
    ''' Fills vdados from the subscriber's assinantes row, in the order that CarregaConfig reads it.
    ''' Entry 15 is the demo flag ("S"/"N"); a missing value becomes "".
    ''' </summary>
    Public Sub Personalizar()
        ' Each name sits at the vdados index it fills; the empty name at 15 means no column is
        ' read there.
        Dim Colunas() As String = {"id_assinante", "vet1", "endereco", "bairro", "cidade", "estado", "cep", "fone",
                                   "clinica", "crmv1", "cpf", "cnpj", "id_cidade", "vet2", "crmv2", "", "aviso", "vet3",
                                   "crmv3", "direitos", "data_assinatura", "senha", "proprietario", "gmail_email", "gmail_senha"}
        Dim BD As New ClasseBancoDados
        Dim Achou As Boolean = False
        Try
            BD.Abrir()
            BD.ComandoSQL = "SELECT * FROM assinantes WHERE id_assinante = @id_assinante"
            BD.CriaComandoSQL()
            BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
            BD.rdrRegistro = BD.Comandos.ExecuteReader
            Achou = BD.rdrRegistro.Read()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Personalizar")
        End Try
        ' All 25 entries are reset to "" first, so a query error or a missing row leaves every
        ' entry empty except the demo flag set below.
        For i As Integer = 0 To 24
            vdados(i) = ""
            If Achou And Colunas(i) <> "" Then vdados(i) = BD.rdrRegistro(Colunas(i)).ToString
        Next
        vdados(15) = IIf(EDemo(), "S", "N")
        ' The connection is closed only after the loop, because the columns are read from the
        ' still-open reader.
        BD.Fechar()
    End Sub

    ''' <summary>
    ''' The demonstration runs as subscriber 2, shared by every demo session.
    ''' </summary>
    Public Function EDemo() As Boolean
        Return Id_do_Assinante = 2
    End Function

    Public Sub Demonstrativo()
        Personalizar()
    End Sub

    Public Function SenhaAdministrador() As String
        ' Entry 21 comes from the senha column and is "" until Personalizar has filled vdados.
        Return vdados(21)
    End Function

    ''' <summary>
    ''' The parameter is late bound: a control with ReadOnly becomes read-only, and one without it
    ''' throws, so it is disabled instead.
    ''' </summary>
    Public Sub BloquearCampo(ByVal Controle)
        Try
            Controle.ReadOnly = True
        Catch ex As Exception
            Controle.Enabled = False
        End Try

    End Sub

    Public Sub DesbloquearCampo(ByVal Controle)
        Try
            ' Enabled is set before ReadOnly, so a control without ReadOnly is already enabled
            ' when the catch runs.
            Controle.Enabled = True
            Controle.ReadOnly = False
        Catch ex As Exception
            Controle.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Builds yyyyMMdd, or yyyy-MM-dd when traco is set, with zero-padded day and month. For
    ''' example, 5 March 2024 gives "20240305" or "2024-03-05".
    ''' </summary>
    Public Function DataInvertida(ByVal Data As Date, ByVal traco As Boolean) As String
        Dim dd, mm, aa As String
        Dim DataLimpa As String

        DataLimpa = Data.ToShortDateString
        Try
            With Data
                dd = .Day.ToString
                If Len(dd) = 1 Then dd = "0" & dd
                mm = .Month.ToString
                If Len(mm) = 1 Then mm = "0" & mm
                aa = .Year.ToString
                ' The "20" prefix applies only to years that print as two digits.
                If Len(aa) = 2 Then aa = "20" & aa
                DataLimpa = IIf(traco, aa & "-" & mm & "-" & dd, aa & mm & dd)
            End With
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' The cut to eight characters only affects the ToShortDateString fallback kept after an
        ' exception.
        If DataLimpa.Length > 8 And traco = False Then DataLimpa = Mid(DataLimpa, 1, 8)
        Return DataLimpa
    End Function

    ''' <summary>
    ''' Turns "yyyyMMdd" into "dd/MM/yyyy", so "20240305" becomes "05/03/2024". Text with "/" as its
    ''' third character is taken as already converted and returned unchanged.
    ''' </summary>
    Public Function DesinverteData(ByVal strData As String) As String
        If strData Is Nothing Then
            Return ""
        End If

        Dim data As String = strData

        Try
            If Mid(strData, 3, 1) = "/" Then Return data
            Try
                data = strData.Trim
                ' The digits are taken from the untrimmed input. Text too short throws, and the
                ' trimmed input is returned as it was.
                Dim Dia As String = strData.Substring(6, 2)
                Dim Mes As String = strData.Substring(4, 2)
                Dim Ano As String = strData.Substring(0, 4)
                data = Dia & "/" & Mes & "/" & Ano
            Catch ex As Exception

            End Try
        Catch ex As Exception
        End Try
        Return data
    End Function

    Public Function Replicar(ByVal NumRep As Integer, ByVal Str As String) As String
        Dim lupp As Integer
        Dim Rep As New StringBuilder

        ' A count of zero or less gives "".
        For lupp = 1 To NumRep
            Rep.Append(Str)
        Next

        Return Rep.ToString
    End Function

    ''' <summary>
    ''' Fits Texto to Tamanho characters, cutting longer text. Shorter text is padded by the first
    ''' letter of Posicao: "E" pads on the right, "D" on the left, and "C" on both sides. A Posicao
    ''' with any other first letter returns Tamanho spaces.
    ''' </summary>
    Public Function TamanhoFixo(ByVal Texto As String, ByVal Caractere As String, ByVal Tamanho As Integer, ByVal Posicao As String) As String
        Dim NewStr As String
        Dim PosProc As String
        Dim Tam1, Tam2 As Integer

        ' Caso o Texto seja vazio
        If Texto = "" Then Texto = " "
        ' Inicializa a string
        NewStr = Replicar(Tamanho, " ")

        Try
            ' Verifica o tamanho do Texto
            If Texto.Length > Tamanho Then
                ' Caso seja maior, corta a string
                NewStr = Microsoft.VisualBasic.Left$(Texto, Tamanho)
            Else
                ' Verifica a posição onde será inserido os caracteres
                PosProc = Microsoft.VisualBasic.Mid$(Posicao, 1, 1).ToUpper
                Select Case PosProc
                    Case "E"
                        NewStr = Texto & Replicar(Tamanho - Texto.Length, Caractere)

                    Case "D"
                        NewStr = Replicar(Tamanho - Texto.Length, Caractere) & Texto

                    Case "C"
                        ' The odd pad character goes to the right: "ab" in 5 with "*" gives Tam1 =
                        ' Int(3/2) = 1 and Tam2 = 2, so "*ab**".
                        Tam1 = Microsoft.VisualBasic.Int((Tamanho - Texto.Length) / 2)
                        Tam2 = Tamanho - Texto.Length - Tam1
                        NewStr = Replicar(Tam1, Caractere) & Texto & Replicar(Tam2, Caractere)
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, , "TamanhoFixo")
        End Try

        Return NewStr
    End Function

    Public Function TemEmail(ByRef email As String) As Boolean
        Dim Correto As Boolean = False
        If Len(Trim(email)) > 4 Then
            If InStr(1, Trim(email), "@") > 0 Then Correto = True
        End If
        Return Correto
    End Function

    Public Sub ExecutarArquivo(ByRef Arquivo As String)
        Try
            ' Opens the file with its associated program. Any failure shows this same message.
            ' Mono's shell execute on Linux never reaches xdg-open, so there it is called directly.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                System.Diagnostics.Process.Start("xdg-open", """" & Arquivo.Replace("\", "/") & """")
            Else
                System.Diagnostics.Process.Start(Arquivo)
            End If
        Catch
            MsgBox("Arquivo já aberto" & vbCrLf & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' A Tag of 0 colours the field yellow, and any other Tag colours it aqua. A sender that is
    ''' neither TextBox nor MaskedTextBox fails the cast.
    ''' </summary>
    Public Sub CorEntrada(ByVal Sender)
        Dim Campo As Object
        If TypeOf Sender Is TextBox Then
            Campo = CType(Sender, TextBox)
        Else
            Campo = CType(Sender, MaskedTextBox)
        End If
        If Campo.Tag = 0 Then
            Campo.BackColor = System.Drawing.Color.Yellow
        Else
            Campo.BackColor = System.Drawing.Color.Aqua
        End If
    End Sub

    Public Sub CorSaida(ByVal sender)
        Dim Campo As Object
        If TypeOf sender Is TextBox Then
            Campo = CType(sender, TextBox)
        Else
            Campo = CType(sender, MaskedTextBox)
        End If
        If Campo.Tag = 0 Then Campo.BackColor = System.Drawing.Color.Yellow
        ' The field always ends white, since this assignment follows the Tag test.
        Campo.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' Tag 1 marks a required field. Blank text, or a masked box showing only its mask literals,
    ''' fails: the field shows a warning, takes focus and returns False. Fields that are not
    ''' required always return True.
    ''' </summary>
    Public Function ChecarObrigatorio(ByVal Objeto) As Boolean
        Dim txt As String = Objeto.Text.ToString
        Dim Resp As Boolean = True

        If Objeto.Tag = 1 Then
            If Trim(txt) = "" Or txt = "   .   .   -  " Or txt = "  .   .   /   -  " Or txt = "   .   .   .   " Or txt = "     -   " Then
                MsgBox("É obrigatório o preenchimento desse campo!", MsgBoxStyle.Exclamation)
                Resp = False
                Objeto.Focus()
            End If
        End If

        Return Resp
    End Function

End Class
