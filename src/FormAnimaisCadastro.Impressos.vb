' Builds the printable documents for the animal and client record, and handles the debt,
' cash-book, vaccine-lot and age fields of the form. The menu handlers each pass a fixed document
' title to VisualizarImpresso. MontarArqImp loads an RTF template from the impressos table and
' AbrirArquivoBase loads one from the Arquivos\RTF folder. Both run the text through
' PreencheCamposPasta twice, clients first and then animals, to swap placeholder tokens for clinic
' settings, caller values and database fields. Both then optionally wrap the text in a header,
' write it under Arquivos\Impressos and open it. Field lookups read the shared strCodigoCliente,
' strCodigoAnimal and Id_do_Assinante, so these must be set before printing.
Partial Public Class FormAnimaisCadastro
    Inherits System.Windows.Forms.Form

#Region "Imprimir Documentos"

    Private Sub FCadastro_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim Rotinas As New ClasseRotinasDiversas
            Rotinas = Nothing
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each menu handler here differs only in the fixed title it forwards to VisualizarImpresso, so
    ''' adding a printable means adding one handler with its title.
    ''' </summary>
    Private Sub VencimentoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles VencimentoToolStripMenuItem1.Click
        VisualizarImpresso("Aviso de Vencimento de Vacinas")
    End Sub
    Private Sub ReciboToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReciboToolStripMenuItem.Click
        VisualizarImpresso("Recibo")
    End Sub
    Private Sub NotaPromissóriaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NotaPromissóriaToolStripMenuItem.Click
        VisualizarImpresso("Nota Promissória")
    End Sub
    Private Sub HonoráriosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HonoráriosToolStripMenuItem.Click
        VisualizarImpresso("Aviso de Honorários")
    End Sub
    Private Sub CartaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CartaToolStripMenuItem.Click
        VisualizarImpresso("Carta de Cobrança")
    End Sub
    Private Sub ComNotaPromissóriaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ComNotaPromissóriaToolStripMenuItem.Click
        VisualizarImpresso("Cobrança com Nota")
    End Sub
    Private Sub SemNotaPromissóriaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SemNotaPromissóriaToolStripMenuItem.Click
        VisualizarImpresso("Cobrança sem Nota")
    End Sub
    Private Sub CirurgiasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CirurgiasToolStripMenuItem.Click
        VisualizarImpresso("Termo de Responsabilidade")
    End Sub
    Private Sub EutanásiaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EutanásiaToolStripMenuItem.Click
        VisualizarImpresso("Eutanásia")
    End Sub
    Private Sub EnderecementoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EnderecementoToolStripMenuItem1.Click
        VisualizarImpresso("Endereçamento")
    End Sub
    Private Sub RemetenteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemetenteToolStripMenuItem.Click
        VisualizarImpresso("Remetente")
    End Sub
    Private Sub FichaToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles FichaToolStripMenuItem1.Click
        VisualizarImpresso("Ficha")
    End Sub
    Private Sub AtestadoDeSaúdeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AtestadoDeSaúdeToolStripMenuItem.Click
        VisualizarImpresso("Atestado de Saúde")
    End Sub
    ''' <summary>
    ''' The output path is the application folder plus Arquivos\Impressos\NomeImpresso.TipoArq, so
    ''' "Recibo" with "rtf" writes Recibo.rtf there. xVar1 to xVar3 fill the XVARIAVEL1 to
    ''' XVARIAVEL3 tokens. Memoria chooses between opening the written file and copying its plain
    ''' text to the clipboard.
    ''' </summary>
    Private Sub MontarArqImp(ByVal NomeImpresso As String, ByVal Cabecalho As Boolean, ByVal Maiusculas As Boolean,
                       ByVal xVar1 As String, ByVal xVar2 As String, ByVal xVar3 As String,
                       ByVal TipoArq As String, ByVal Memoria As Boolean)
        Dim Rotinas As New ClasseRotinasDiversas
        Dim Path As String = My.Application.Info.DirectoryPath & "\Arquivos\Impressos\" & NomeImpresso & "." & TipoArq
        Dim objArqImp As IO.StreamWriter
        Try
            ' Creating the writer overwrites any earlier output of the same name. If another
            ' process holds the file, the open fails, the message is shown and nothing else
            ' happens.
            objArqImp = New IO.StreamWriter(Path)
        Catch ex As Exception
            MsgBox("Arquivo já aberto em outro processo.")
            Exit Sub
        End Try
        Dim strCabecalho, strConteudoRTF, strSQL As String
        strCabecalho = ""
        strConteudoRTF = ""
        ' The template is chosen by subscriber id and document name, and the name is escaped
        ' before it is placed in the quoted literal.
        strSQL = "SELECT rtf FROM impressos WHERE id_assinante = " & Id_do_Assinante & " AND nome = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeImpresso) & "'"

        Try
            Dim BD As New ClasseBancoDados
            BD.Abrir()
            Try
                BD.AtivaRdrRegistro(strSQL)
                ' Only the first matching row is used. With no row, reading column 0 throws, the
                ' message below is shown and the content stays empty, so an empty file is still
                ' written and opened.
                BD.rdrRegistro.Read()  'somente o primeiro registro
                strConteudoRTF = BD.rdrRegistro(0).ToString
                ' Stored templates keep "¨" in place of the apostrophe and "~" or "|" in place of
                ' the backslash. Mapping them back restores the RTF control words, so "~par"
                ' becomes "\par".
                strConteudoRTF = Replace(strConteudoRTF, "¨", "'") 'caracter apóstrofo' trocado porq dá erro de sintaxe no SQL
                strConteudoRTF = Replace(strConteudoRTF, "~", "\")
                strConteudoRTF = Replace(strConteudoRTF, "|", "\")
            Catch ex As Exception
                MsgBox("Não localizado o registro:  " & NomeImpresso, , "Cadastre o Arquivo em Impressos")
            End Try
            BD.Fechar()

            If Cabecalho = True Then
                strCabecalho = Rotinas.RetornaTextoCabecalho
                ' The trimmed header loses its last character, and the "}" appended after the
                ' merged content closes the combined document in its place. An empty header gives
                ' a length of -1, which Mid rejects with an error.
                strCabecalho = Mid(strCabecalho.Trim, 1, strCabecalho.Trim.Length - 1)
            End If

            ' The client pass runs first, so tokens shared by both field lists, XNOMECOMPLETO and
            ' XDATAALTERACAO, receive the client's values. The animal pass then no longer finds
            ' them, and it also finds no configuration or XVARIAVEL tokens left.
            strConteudoRTF = PreencheCamposPasta(strConteudoRTF, "clientes", Maiusculas, xVar1, xVar2, xVar3)
            strConteudoRTF = PreencheCamposPasta(strConteudoRTF, "animais", Maiusculas, xVar1, xVar2, xVar3)

            If Cabecalho = True Then
                strConteudoRTF = strCabecalho & strConteudoRTF & "}"
            End If

            Try
                objArqImp.Write(strConteudoRTF)
                objArqImp.Close()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Finally
            objArqImp.Close()
        End Try

        'executar o arquivo
        Try
            ' With Memoria set, the RTF is loaded into a throwaway RichTextBox only to extract its
            ' plain text. An empty text makes Clipboard.SetText throw, and the Catch below shows
            ' that error.
            If Memoria = False Then
                Rotinas.ExecutarArquivo(Path)
            Else
                Dim RichTextBox As New RichTextBox
                RichTextBox.Rtf = strConteudoRTF
                Clipboard.SetText(RichTextBox.Text)
                MsgBox("Utilize Ctrl/V para colar.", , "Copiado texto para memória.")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike MontarArqImp, the name here already carries its extension and is the same for source
    ''' and output. The template is read from Arquivos\RTF with the system default encoding and
    ''' written to Arquivos\Impressos before being opened.
    ''' </summary>
    Public Sub AbrirArquivoBase(ByVal NomeArquivo As String, ByVal Cabecalho As Boolean, ByVal Maiusculas As Boolean,
                                ByVal xVar1 As String, ByVal xVar2 As String, ByVal xVar3 As String)
        Dim Rotinas As New ClasseRotinasDiversas
        Dim arquivoRtf As IO.StreamReader = Nothing : Dim objArqImp As IO.StreamWriter = Nothing
        Try
            Dim Path As String = My.Application.Info.DirectoryPath & "\Arquivos\Impressos\" & NomeArquivo
            Dim PathRTF As String = My.Application.Info.DirectoryPath & "\Arquivos\RTF\" & NomeArquivo
            arquivoRtf = New IO.StreamReader(PathRTF, System.Text.Encoding.Default)
            objArqImp = New IO.StreamWriter(Path)
            Dim stemp As String = arquivoRtf.ReadToEnd()
            ' The reader is closed as soon as the text is read, and the Finally closes it again
            ' harmlessly.
            arquivoRtf.Close()

            Dim TextoFinal, strCabecalho As String
            TextoFinal = ""
            strCabecalho = ""

            If Cabecalho = True Then
                strCabecalho = Rotinas.RetornaTextoCabecalho
                strCabecalho = Mid(strCabecalho.Trim, 1, strCabecalho.Trim.Length - 1)
            End If

            ' The uppercase table names still select the right field lists, because
            ' PreencheCamposPasta compares Pasta case-insensitively. They are passed unchanged
            ' into the SELECT statements as the table name.
            stemp = PreencheCamposPasta(stemp, "CLIENTES", Maiusculas, xVar1, xVar2, xVar3)
            stemp = PreencheCamposPasta(stemp, "ANIMAIS", Maiusculas, xVar1, xVar2, xVar3)

            If Cabecalho = True Then
                TextoFinal = strCabecalho & stemp & "}"
            Else
                TextoFinal = stemp
            End If
            Try
                objArqImp.Write(TextoFinal)
                objArqImp.Close()
            Catch ex As Exception
            End Try
            ' A failed write is ignored above, and the file is still opened.
            Rotinas.ExecutarArquivo(Path)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            If arquivoRtf IsNot Nothing Then arquivoRtf.Close()
            If objArqImp IsNot Nothing Then objArqImp.Close()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Fills a template in three steps: clinic settings into the Vdados tokens, caller values into
    ''' the XVARIAVEL tokens, then table fields into tokens of the form "X" plus the field name in
    ''' uppercase. A field is queried only when its token appears in the text. Any Pasta other than
    ''' "clientes" uses the animal field list, and Pasta is also the table queried.
    ''' </summary>
    Private Function PreencheCamposPasta(ByVal Texto As String, ByVal Pasta As String, ByVal Maiusculas As Boolean,
                                        ByVal xVar1 As String, ByVal xVar2 As String, ByVal xVar3 As String) As String
        Dim Rotinas As New ClasseRotinasDiversas
        'preenchendo as variáveis com as tabelas
        Dim RegistroConfig As New ClasseRotinasDiversas.DadosConfig   'zera os dados registro das configurações
        RegistroConfig = Rotinas.CarregaConfig

        ' Replacement runs from Vdados22 down to Vdados1, so longer tokens such as Vdados12 are
        ' handled before Vdados1, which is their prefix. Free-text settings pass through
        ' TransformaRtf, while codes and numbers go in raw.
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados22", Rotinas.TransformaRtf(RegistroConfig.Proprietario))
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados18", RegistroConfig.CRMV3)
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados17", Rotinas.TransformaRtf(RegistroConfig.Vet3))
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados16", Rotinas.TransformaRtf(RegistroConfig.AvisoCabecalho))
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados14", RegistroConfig.CRMV2)
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados13", Rotinas.TransformaRtf(RegistroConfig.Vet2))
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados12", RegistroConfig.id_cidade)
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados11", RegistroConfig.CNPJ)
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados10", RegistroConfig.CPF)
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados9", RegistroConfig.CRMV1)
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados8", Rotinas.TransformaRtf(RegistroConfig.NomeDaClinica))
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados7", RegistroConfig.Fone)
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados6", RegistroConfig.cep)
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados5", RegistroConfig.UF)
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados4", Rotinas.TransformaRtf(RegistroConfig.Cidade))
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados3", Rotinas.TransformaRtf(RegistroConfig.Bairro))
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados2", Rotinas.TransformaRtf(RegistroConfig.Endereco))
        Texto = Rotinas.LocalizarSubstituir(Texto, "Vdados1", Rotinas.TransformaRtf(RegistroConfig.Vet1))

        Texto = Rotinas.LocalizarSubstituir(Texto, "XVARIAVEL1", xVar1)
        Texto = Rotinas.LocalizarSubstituir(Texto, "XVARIAVEL2", xVar2)
        Texto = Rotinas.LocalizarSubstituir(Texto, "XVARIAVEL3", xVar3)

        'manipulando campos das tabelas
        Dim strCampos() As String
        Dim IndiceCampo As Integer

        Dim CamposAnimal() As String = {"Codigo_Proprietario", "NOMECOMPLETO", "NOMEANIMAL", "SEXO", "NASCDIA", "NASCMES", "NASCANO", "ESPECIE", _
                                       "RACA", "PESO", "PELAGEM", "IDENTIFICACAO", "DataAlteracao", "RelatorioClinico", "DataRetorno", "RETORNOPARA", _
                                       "UltimaVacina1", "ProximaVacina1", "DataDaUltimaVacina1", "DataDaProximaVacina1", _
                                       "UltimaVacina2", "ProximaVacina2", "DataDaUltimaVacina2", "DataDaProximaVacina2", "RelatorioDeVacinas", _
                                       "VacinaAplicadaDomicilio", "OBITO", "FotoAnimal"}  '28

        Dim CamposCliente() As String = {"NOMECOMPLETO", "CATEGORIA", "DataAlteracao", "CPF", "CIDADE", "ESTADO", "ENDERECO", _
                                        "ENDCOMERCIAL", "BAIRRO", "CEP", "FONE", "Email", "VETERINARIO", "CREDITO", "FORMAPAG", _
                                        "RelatFinanceiro", "Devedor", "ClienteBanhoTosa", "DATADIVIDA", "SaldoDevedor", "LEMBRETE", "CONVENIO"}  '22

        If Not Pasta.ToUpper = "CLIENTES" Then
            strCampos = CamposAnimal
        Else
            strCampos = CamposCliente
        End If

        Dim Conteudo As String = "" : Dim ConteudoTraduzido As String = ""

        ' Each field whose token is present costs one query, so a template using five field tokens
        ' runs five single-value selects.
        For IndiceCampo = 0 To strCampos.Count - 1

            ' The binary comparison is case-sensitive, so a template must write tokens in
            ' uppercase, such as XNOMEANIMAL for NomeAnimal.
            If InStr(Texto, "X" & UCase(strCampos(IndiceCampo)), CompareMethod.Binary) > 0 Then

                If Not Pasta.ToUpper = "CLIENTES" Then
                    ' Animal fields are filtered by strCodigoAnimal and client fields by
                    ' strCodigoProprietario's value in strCodigoCliente, so printing with either
                    ' code unset yields no match for that pass.
                    Conteudo = Rotinas.RetornaConteudoCampo("SELECT " & strCampos(IndiceCampo) & " FROM " & Pasta & _
                                       " WHERE Codigo_Animal = " & strCodigoAnimal)
                Else
                    Conteudo = Rotinas.RetornaConteudoCampo("SELECT " & strCampos(IndiceCampo) & " FROM " & Pasta & _
                                       " WHERE Codigo_Proprietario = " & strCodigoCliente)
                End If

                ' The chosen branch sets how the value is turned into text. Stored dates are
                ' reordered by DesinverteData, commas in CPF become dots, and the vaccine report
                ' ignores the fetched value and builds a dated list from vacinasaplicadas.
                ' Everything else goes through TransformaRtf.
                Select Case strCampos(IndiceCampo).ToUpper
                    '1 Caracter
                    Case "RELATORIOCLINICO", "RelatFinanceiro" : ConteudoTraduzido = Rotinas.TransformaRtf(Conteudo)

                    '2 Observações 
                    Case "RELATORIODEVACINAS" 'tabela 'obs: o último caracter do pipe { 'n deu espaço 

                        Dim strSql As String = "SELECT v.Data, v.VacinaAplicada" & _
                                    " FROM vacinasaplicadas AS v WHERE v.Codigo_Animal = " & strCodigoAnimal & _
                                    " ORDER BY v.Data"
                        ' Lists the animal's applied vaccines by date and ends with an RTF
                        ' paragraph break. A failure is shown and leaves the list empty.
                        Try : ConteudoTraduzido = Rotinas.TransformaRtf(Rotinas.Tabela_str(strSql)) & "\par " : Catch ex As Exception : ConteudoTraduzido = "" : MsgBox(ex.ToString) : End Try

                    Case "DATARETORNO", "DATADAULTIMAVACINA1", "DATADAPROXIMAVACINA1", "DATADAULTIMAVACINA2", _
                        "DATADAPROXIMAVACINA2", "DATAALTERACAO", "DATADIVIDA" 'formato "AAAA-MM-DD"
                        ConteudoTraduzido = Rotinas.DesinverteData(Conteudo)

                    Case "CPF" : ConteudoTraduzido = Replace(Conteudo, ",", ".")   'trocado caracter vírgula por ponto para não sumir no \rtf
                    Case Else : ConteudoTraduzido = Rotinas.TransformaRtf(Conteudo)
                End Select

                ' Each token is replaced by the converted value, and the loop then moves on to the
                ' next field with the updated text.
                Texto = Rotinas.LocalizarSubstituir(Texto, "X" & UCase(strCampos(IndiceCampo)), ConteudoTraduzido)

                'Obs..:  tem a vantagem que a troca só funciona se casar exatamente com a palavra seguro que conteúdo 
                '     de 1 campo pode ser substituido por parte dele sem comprometer o texto.

            End If
        Next
        Return Texto
    End Function

    Private Sub AtestadoVacRaivaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AtestadoVacRaivaToolStripMenuItem.Click
        VisualizarImpresso("Atestado Vacinação Antirrábica")
    End Sub

    Private Sub PartidaVacRaivaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PartidaVacRaivaToolStripMenuItem.Click
        GravarPartidaVacRaiva()
    End Sub
    ''' <summary>
    ''' Asks for laboratory and lot and writes them on two lines to Lab_Part.svt, replacing its
    ''' earlier content. Cancelling an InputBox returns an empty string, so an empty line is written
    ''' for it.
    ''' </summary>
    Private Sub GravarPartidaVacRaiva()
        Dim strLab, strPar, Path, Texto As String
        strLab = InputBox("Laboratório:", "Vacinação Antirábica")
        strPar = InputBox("Partida Nº:", "Vacinação Antirábica")


        Path = My.Application.Info.DirectoryPath & "\Arquivos\svt\Lab_Part.svt"
        Texto = strLab & vbNewLine & strPar

        Dim streamArquivo As IO.StreamWriter
        ' The writer is created outside the Try, so a failure to open the file is not caught here.
        streamArquivo = New IO.StreamWriter(Path)
        Try
            streamArquivo.Write(Texto)
            streamArquivo.Close()
        Catch ex As Exception
        End Try

    End Sub

    'Relatórios
    Private Sub btnRelatorios_Click(sender As System.Object, e As System.EventArgs) Handles btnRelatorios.Click, RelatóriosToolStripMenuItem.Click
        FormRelatorios.Show()
    End Sub

    ''' <summary>
    ''' Unchecking with a positive balance asks whether it was paid. Answering No re-checks the box,
    ''' which raises this event again with Checked True, so that nested call skips the prompt and
    ''' restores visibility before the outer call exits. Answering Yes clears the debt date and
    ''' zeroes the balance.
    ''' </summary>
    Private Sub DevedorCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DevedorCheckBox.CheckedChanged
        DevedorEmVermelho()
        ' The comma is read as the decimal point, so "150,00" counts as 150 and a balance of "0,50"
        ' counts as 0.5.
        If DevedorCheckBox.Checked = False And Val(Replace(SaldoDevedorTextBox.Text, ",", ".")) > 0 Then 'foi desmarcado
            'Pago  valor total?
            Dim strMsg, strTit As String : strMsg = "Foi pago o valor de R$ " & SaldoDevedorTextBox.Text & "." : strTit = NomeCompletoTextBox.Text
            If MsgBoxResult.No = MsgBox(strMsg, MsgBoxStyle.YesNo, strTit) Then
                DevedorCheckBox.Checked = True
                Exit Sub
            Else
                DataDividaTextBox.Text = "" : SaldoDevedorTextBox.Text = "0,00"
            End If
        End If

        'enxergando a dívida
        DataDividaTextBox.Visible = DevedorCheckBox.Checked
        LabelDividaEm.Visible = DevedorCheckBox.Checked
        SaldoDevedorTextBox.Visible = DevedorCheckBox.Checked
        LabelSaldoRS.Visible = DevedorCheckBox.Checked
    End Sub
    Private Sub SaldoDevedorTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles SaldoDevedorTextBox.KeyPress
        'trava campo de números com vírgula
        Dim Rotinas As New ClasseRotinasDiversas
        ' The typed key is replaced by the character whose code NumeroEVirgula returns.
        e.KeyChar = Chr(Rotinas.NumeroEVirgula(e))
    End Sub

    Private Function JaGravadoNoLivroCaixa() As Boolean
        ' Zero credit reports "already recorded" so no cash-book entry follows. The comma is read
        ' as the decimal point, so "0,50" counts as 0.5.
        If Val(Replace(CreditoTextBox.Text, ",", ".")) = 0 Then 'Não há dinheiro para gravar
            Return True
        End If
        Dim Rotinas As New ClasseRotinasDiversas
        Dim BD As New ClasseBancoDados
        BD.Abrir()
        ' Counts cash-book rows for this client on the consultation date after DataInvertida
        ' converts it. Any count above zero reports an entry as already recorded, which allows one
        ' entry per client per day.
        Dim Existe As Integer = BD.NumeroDeRegistros("SELECT Codigo_Proprietario FROM livrocaixa WHERE Codigo_Proprietario = " & strCodigoCliente & " AND data = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Rotinas.DataInvertida(DataAlteracaoTextBox.Text, False)) & "'")
        BD.Fechar()
        Return IIf(Existe > 0, True, False)
    End Function
    ''' <summary>
    ''' Queries only when a last-vaccine box holds today's short date as text. Otherwise it returns
    ''' True, meaning nothing needs recording, and the text comparison relies on both using the same
    ''' short-date format.
    ''' </summary>
    Private Function JaGravadaAplicVac() As Boolean
        If DataDaUltimaVacina1TextBox.Text = Today.ToShortDateString Or DataDaUltimaVacina2TextBox.Text = Today.ToShortDateString Then
            Dim Rotinas As New ClasseRotinasDiversas
            Dim BD As New ClasseBancoDados
            BD.Abrir()
            Dim Existe As Integer = BD.NumeroDeRegistros("SELECT Codigo_Animal FROM vacinasaplicadas WHERE Codigo_Animal = " & strCodigoAnimal & " AND data = '" & Rotinas.DataInvertida(Today.ToShortDateString, False) & "'")
            BD.Fechar()
            Return IIf(Existe > 0, True, False)
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Records the consultation's payment in the cash book. If the consultation date isn't today,
    ''' Yes replaces it with today, No keeps it, and Cancel leaves before the database is opened.
    ''' </summary>
    Private Sub GravarNolivrocaixa()
        If Not DataAlteracaoTextBox.Text = Today.ToShortDateString Then
            Dim strMsg, strTit, strBot As String
            strMsg = "A data da consulta não é a data de hoje. Alterá-la para " & Today.ToShortDateString & "?" : strTit = "Livro Caixa" : strBot = 19
            Select Case MsgBox(strMsg, strBot, strTit)
                Case MsgBoxResult.Yes : DataAlteracaoTextBox.Text = Today
                Case MsgBoxResult.No : 'nada
                Case MsgBoxResult.Cancel : MsgBox("Operação cancelada") : Exit Sub
            End Select
        End If

        Dim Rotinas As New ClasseRotinasDiversas
        Dim BD As New ClasseBancoDados : BD.Abrir()

        Dim i As Integer : Dim Temp As String : Temp = RelatFinanceiroTextBox.Text
        Dim PosParent As Integer = 0 : Dim Crédito As String = "0,00"
        If CreditoTextBox.Text.Length > 0 Then Crédito = CreditoTextBox.Text
        'localizar no relat financeiro e aproveitar
        Try
            ' InStr from position i finds the first "(" at or after i, so scanning i downward
            ' returns the last "(" in the report. For "Consulta (vacina) ok (retorno)" it stops at
            ' i=22, and Temp becomes "(retorno)", used as the suggested Referente.
            For i = Len(Temp) To 1 Step -1
                PosParent = InStr(i, Temp, "(", CompareMethod.Binary)
                If PosParent > 0 Then : Temp = Mid(Temp, PosParent, 50) : Exit For : End If
            Next
            ' Mid caps a found segment at 50 characters, so only a report with no "(" that is
            ' longer than 50 reaches this test and is cleared.
            If Temp.Length > 50 Then Temp = ""
            ' An empty or cancelled Referente skips the insert and shows the message below.
            Temp = InputBox("Referente:", "Livro Caixa - Serviços Prestados", Temp)
            If Temp.Length > 0 Then
                Try : BD.LimparParametros() : Catch ex As Exception : End Try
                Try
                    ' Values go in as parameters, and text fields are cut to 50, 25 and 30
                    ' characters. Entrada is the credit, or "0,00" when the box is empty, saida is
                    ' always "0,00", and haver takes the outstanding balance text.
                    BD.ComandoSQL = "INSERT INTO livrocaixa (id_assinante, Codigo_Proprietario, data, cliente, cidade, referente," & _
                                    "veterinario, entrada, saida, haver, FormaDePgto) VALUES (@id_assinante, @Codigo_Proprietario, @data, @cliente, @cidade, @referente, @veterinario," & _
                                    " @entrada, @saida, @haver, @FormaDePgto)"
                    BD.CriaComandoSQL()
                    BD.AdicionaParametros("@id_assinante", Id_do_Assinante)
                    BD.AdicionaParametros("@Codigo_Proprietario", strCodigoCliente)
                    BD.AdicionaParametros("@data", Rotinas.DataInvertida(DataAlteracaoTextBox.Text, False))
                    BD.AdicionaParametros("@cliente", NomeCompletoTextBox.Text)
                    BD.AdicionaParametros("@cidade", CidadeTextBox.Text)
                    BD.AdicionaParametros("@referente", Mid(Temp, 1, 50))
                    BD.AdicionaParametros("@veterinario", Mid(VeterinarioComboBox.Text, 1, 25))
                    BD.AdicionaParametros("@entrada", Crédito)
                    BD.AdicionaParametros("@saida", "0,00")
                    BD.AdicionaParametros("@haver", SaldoDevedorTextBox.Text)
                    BD.AdicionaParametros("@FormaDePgto", Mid(FormaPagComboBox.Text, 1, 30))
                    If Not BD.ExecutaSQL() Then
                        MsgBox("Falha na execução do comando.")
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            Else
                MsgBox("É necessário preencher a informação 'Referente'.", MsgBoxStyle.Information, "Livro Caixa")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' The connection is closed and the financial table reloaded on every path past the date
        ' question, whether or not the insert ran.
        BD.Fechar()
        CarregaTabelaRelatFinanc()
    End Sub
    Private Sub txtIdade_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdade.KeyPress
        ' Enter computes the birth date. Backspace (8), comma (44), digits (48 to 57) and delete
        ' (127) pass through, and any other key is swallowed by turning it into Chr(0).
        Select Case Asc(e.KeyChar.ToString)
            Case 13 : PreencherDiaMesAno(True)
            Case 8, 44, 48 To 57, 127
            Case Else : e.KeyChar = Chr(0)
        End Select
    End Sub
    ''' <summary>
    ''' Converts the typed age into day, month and year fields using 365 days per year and 30 per
    ''' month, so "2" with "anos" goes back 730 days from today. Val stops at a comma, so "1,5 anos"
    ''' counts as 1 year. With a birth year already filled, nothing changes unless pergunta is True
    ''' and the user confirms.
    ''' </summary>
    Private Sub PreencherDiaMesAno(ByVal pergunta As Boolean)
        ' An unselected unit defaults to the first item. A unit text matching none of the three
        ' cases leaves Dias at 0, which gives today's date.
        If cmbAnos.SelectedIndex = -1 Then cmbAnos.SelectedIndex = 0
        If txtIdade.Text.Length > 0 Then
            If Not NascAnoTextBox.Text = "" Then
                If pergunta = False Then Exit Sub
                If MsgBox("Confirma alteração?", MsgBoxStyle.YesNo, "Data de Nascimento") = MsgBoxResult.No Then Exit Sub
            End If
            Dim Dias As Integer
            Select Case cmbAnos.Text
                Case "anos" : Dias = Int(Val(txtIdade.Text) * 365) : Case "meses" : Dias = Int(Val(txtIdade.Text) * 30) : Case "dias" : Dias = Int(Val(txtIdade.Text))
            End Select
            Dim dataNasc As Date
            Try
                ' A count of days beyond the calendar range makes AddDays throw, and the error is
                ' shown without changing the fields.
                dataNasc = Today.AddDays(-Dias)
                NascDiaTextBox.Text = dataNasc.Day : NascMesTextBox.Text = dataNasc.Month : NascAnoTextBox.Text = dataNasc.Year
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
End Class
