Public Class FormreceitasCadastro

    Private xId_Receita As String = ""  'PK do registro (se = "" ou "0" = Novo Registro)
    Private xAcao As String = ""        'EDITAR OU ADICIONAR (AÇÃO)
    Private xCodigoAnimal As String

    Public Sub New(ByVal Id_Receita As String, ByVal CodigoAnimal As String, ByVal Acao As String)

        ' Esta chamada é necessária para o designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        Me.xId_Receita = Id_Receita
        Me.xCodigoAnimal = CodigoAnimal
        Me.xAcao = Acao                                            'tipo de ação (adicionar ou editar o registro) 

    End Sub

    Private Sub Formreceitas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim x As New ClasseRotinasDiversas

        'carrega a foto do logotipo da empresa
        Try
            PictureBox1.Image = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Arquivos", "BMP", "Logotipo.bmp"))
        Catch ex As Exception
        End Try

        'conforme o tamanho do papel, arruma o cabeçalho e o tamanho do textbox
        Dim PaperWidth As Integer, Papa As Integer
        Papa = PrintDocument1.DefaultPageSettings.PaperSize.Width   'vezes 100
        PaperWidth = Int(0.8 * Papa)                               '80% da Largura da página 
        TextBoxReceita.Size = New Size(PaperWidth, 357)

        Me.Size = New Size(TextBoxReceita.Width + 80, Me.Height + 20)   'ajusta o tamanho do form
        TextBoxReceita.Location = New Point(40, 263)

        Dim vId_Receita As String = ""      'codigo do Campo Geral (ID)
        Dim Db As New ClasseBancoDados
        Dim Sql As String
        Db.Abrir()
        Sql = "SELECT Codigo_Receita FROM receitas WHERE Nome = 'Geral' AND id_assinante = " & Id_do_Assinante.ToString
        Db.AtivaRdrRegistro(Sql)

        'captura dados da "Receita Geral" para usar de modelo
        Try
            Db.rdrRegistro.Read()
            vId_Receita = Db.rdrRegistro.Item(0).ToString
            Db.Fechar()
        Catch ex As Exception
            MsgBox("Não tem receita Geral")
        End Try

        If vId_Receita = "" Then  'adiciona receita "GERAL" se não existir 
            Try
                Db.Fechar()
            Catch ex As Exception
            End Try
            Try
                Db.Abrir()
            Catch ex As Exception
            End Try
            Db.ComandoSQL = "INSERT INTO receitas (id_assinante, Nome) VALUES (" & Id_do_Assinante.ToString & ", 'Geral')"
            Db.CriaComandoSQL()
            If Db.ExecutaSQL() Then 'sucesso
                MsgBox("Cadastrado uma receita com o nome Geral")
                vId_Receita = x.RetornaUltimoId("receitas", "Codigo_Receita")
            Else                    'erro na gravação 
                MsgBox("Erro ao inserir registro.", , "Receita Geral")
            End If
        End If

        Db.Fechar()

        If xId_Receita = "0" Or xId_Receita = "" Then
            xId_Receita = vId_Receita               'exibe o formulário de edição já no Receita tipo GERAL   
            xAcao = "EDITAR"
        End If

        'preenchimento dos campos
        Dim vAnimal As String = ""
        Dim vEspecieRaca As String = ""
        Dim vEndereco As String = ""
        Dim vProprietario As String = ""
        Dim vIdade As String = ""
        Dim vNascimentoDia As String = ""
        Dim vNascimentoMes As String = ""
        Dim vNascimentoAno As String = ""
        Sql = "SELECT a.NomeAnimal, r.Especie, r.Raca, a.Sexo, c.Endereco, c.Cidade, c.Estado, c.NomeCompleto," & _
                " a.NascDia, a.NascMes, a.NascAno" & _
                " FROM animais AS a, clientes AS c, racas AS r" & _
                " WHERE a.Codigo_Proprietario = c.Codigo_Proprietario AND a.Codigo_Raca = r.Codigo_Raca" & _
                " AND a.Codigo_Animal = " & xCodigoAnimal
        Db.Abrir()
        Db.AtivaRdrRegistro(Sql)
        If Db.rdrRegistro.Read Then
            vAnimal = Db.rdrRegistro.Item(0).ToString
            vProprietario = Db.rdrRegistro.Item(7).ToString
            vNascimentoDia = Db.rdrRegistro.Item(8).ToString
            vNascimentoMes = Db.rdrRegistro.Item(9).ToString
            vNascimentoAno = Db.rdrRegistro.Item(10).ToString
            vIdade = CalcularIdade(vNascimentoDia, vNascimentoMes, vNascimentoAno)
            vEspecieRaca = "Espécie: " & Db.rdrRegistro.Item(1).ToString & " Raça: " & Db.rdrRegistro.Item(2).ToString & _
                " Idade: " & vIdade & "   Sexo: " & Db.rdrRegistro.Item(3).ToString
            vEndereco = Db.rdrRegistro.Item(4).ToString & ", " & Db.rdrRegistro.Item(5).ToString & _
                "-" & Db.rdrRegistro.Item(6).ToString
        End If

        Db.Fechar()
        TextBoxANIMAL.Text = vAnimal
        TextBoxDescricao.Text = vEspecieRaca
        TextBoxPROPRIETARIO.Text = vProprietario
        TextBoxEnderecoCompleto.Text = vEndereco

        If xAcao = "EDITAR" Then
            PreencherCampos()                   'carrega todos os campos com o registro 'xId_Receita'
            AcertarQuebraDeLinha()              'arruma qualquer linha estranha digitada na Receita
        Else
            x.LimparCampos(Me)                  'se não encontrou código, então é um novo registro
        End If
    End Sub

    Private Function CalcularIdade(ByVal dia As String, ByVal mes As String, ByVal ano As String) As String
        Dim vStringTempo As String = ""
        Dim DataNascimento As Date

        If ano.Length > 0 Then
            If dia.Length = 0 Then dia = "1"
            If mes.Length = 0 Then mes = "1"
            If IsDate(dia & "/" & mes & "/" & ano) Then
                DataNascimento = CDate(dia & "/" & mes & "/" & ano)
            Else
                Return ""
            End If
        Else
            Return ""
        End If

        Dim xintervalo As Integer = DateDiff("d", DataNascimento, Today)
        If xintervalo > 360 Then
            vStringTempo = FormatNumber(xintervalo / 365, 1) & " anos"
        ElseIf xintervalo < 32 Then
            vStringTempo = CStr(xintervalo) & " dias"
        Else
            vStringTempo = FormatNumber(xintervalo / 30, 1) & " meses"
        End If

        Return vStringTempo
    End Function

    Private Sub PreencherCampos()
        'preenche os campos do formulário com dados de xId_Receita
        Dim Db As New ClasseBancoDados
        Dim Sql As String

        'carrega os dados correspondentes ao ID passado
        Db.Abrir()

        If Not xId_Receita = "" Then
            Try
                Sql = "SELECT * FROM receitas WHERE id_assinante = " & Id_do_Assinante & _
                    " AND Codigo_Receita = " & xId_Receita
                Db.AtivaRdrRegistro(Sql)
                Db.rdrRegistro.Read()

                NomeReceitaTextBox.Text = Db.rdrRegistro.Item("Nome").ToString
                TextBoxReceita.Text = Db.rdrRegistro.Item("Receita").ToString   'preenche o campo Receita
            Catch ex As Exception
                MsgBox(ex.ToString, , "Erro ao carregar campos")
            End Try
        End If

        Db.Fechar()
    End Sub

    'monta a página de impressão
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim newGraphic As Graphics = e.Graphics

        'Criação das variáveis de configuração da Página que será impressa
        'define o tamanho do papel (A4, A6, etc)
        Dim PaperName As String = PrintDocument1.DefaultPageSettings.PaperSize.PaperName

        Dim PaperWidth As Integer = PrintDocument1.DefaultPageSettings.PaperSize.Width   '* 100
        Dim PaperHeigth As Integer = PrintDocument1.DefaultPageSettings.PaperSize.Height '* 100

        'Configurações de margem do documento
        Dim Margin As Single = PrintDocument1.DefaultPageSettings.PaperSize.Width / 15

        'define as margens
        Dim LeftMargin As Single = Margin     'margem esquerda
        Dim RightMargin As Single = Margin    'margem direita
        Dim BottomMargin As Single = Margin    'margem de baixo

        Dim fonteTitulo As New Font("Courier New", 16, FontStyle.Bold)
        Dim fonteEndereco As New Font("Courier New", 8, FontStyle.Bold)
        Dim fonteVet As New Font("Courier New", 12, FontStyle.Bold)
        Dim fonteItens As New Font("Courier New", 10, FontStyle.Bold)
        Dim CurrentTextHeigth As Integer = Margin

        Dim formatStringBufferLeft As New StringFormat(StringFormat.GenericDefault)
        formatStringBufferLeft.Alignment = StringAlignment.Far

        'faz o texto expandir para a margem esquerda (formatString)
        Dim formatString As New StringFormat(StringFormat.GenericDefault)
        formatString.Alignment = StringAlignment.Near

        Dim formatStringLeft As New StringFormat(StringFormat.GenericDefault)
        formatStringLeft.Alignment = StringAlignment.Center

        'texto é mais estreito que a folha, descontando as margens direita e esquerda
        Dim printTextWidth As Integer = PaperWidth - (2 * Margin)

        'envia a imagem
        newGraphic.DrawImage(Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Arquivos", "BMP", "Logotipo.bmp")), Margin, CurrentTextHeigth)

        Dim xImpress As String
        Dim x As New ClasseRotinasDiversas
        Dim y As ClasseRotinasDiversas.DadosConfig 'tipo de estrutura que criei
        y = x.CarregaConfig()

        xImpress = y.NomeDaClinica
        xImpress = x.CentraCourier(fonteTitulo.SizeInPoints, PaperWidth, xImpress)

        'envia o nome da clinica
        newGraphic.DrawString(xImpress, fonteTitulo, Brushes.Black, 50, CurrentTextHeigth)
        CurrentTextHeigth = CurrentTextHeigth + fonteTitulo.Height

        xImpress = y.Vet1
        xImpress = x.CentraCourier(fonteVet.SizeInPoints, PaperWidth, xImpress)
        'envia o vet
        newGraphic.DrawString(xImpress, fonteVet, Brushes.Black, 50, CurrentTextHeigth)
        CurrentTextHeigth = CurrentTextHeigth + fonteVet.Height

        'envia o CRMV
        xImpress = y.CRMV1
        xImpress = x.CentraCourier(fonteEndereco.SizeInPoints, PaperWidth, xImpress)
        newGraphic.DrawString(xImpress, fonteEndereco, Brushes.Black, 50, CurrentTextHeigth)
        CurrentTextHeigth = CurrentTextHeigth + fonteEndereco.Height

        'envia o Vet2
        xImpress = y.Vet2
        Try
            If xImpress.Length > 0 Then
                xImpress = x.CentraCourier(fonteVet.SizeInPoints, PaperWidth, xImpress)
                newGraphic.DrawString(xImpress, fonteVet, Brushes.Black, 50, CurrentTextHeigth)
                CurrentTextHeigth = CurrentTextHeigth + fonteVet.Height

                'envia o CRMV2
                xImpress = y.CRMV2
                xImpress = x.CentraCourier(fonteEndereco.SizeInPoints, PaperWidth, xImpress)
                newGraphic.DrawString(xImpress, fonteEndereco, Brushes.Black, 50, CurrentTextHeigth)
                CurrentTextHeigth = CurrentTextHeigth + fonteEndereco.Height
            End If
        Catch ex As Exception
        End Try

        'envia o Vet3
        xImpress = y.Vet3
        Try
            If xImpress.Length > 0 Then
                xImpress = x.CentraCourier(fonteVet.SizeInPoints, PaperWidth, xImpress)
                newGraphic.DrawString(xImpress, fonteVet, Brushes.Black, 50, CurrentTextHeigth)
                CurrentTextHeigth = CurrentTextHeigth + fonteVet.Height

                'envia o CRMV3
                xImpress = y.CRMV3
                xImpress = x.CentraCourier(fonteEndereco.SizeInPoints, PaperWidth, xImpress)
                newGraphic.DrawString(xImpress, fonteEndereco, Brushes.Black, 50, CurrentTextHeigth)
                CurrentTextHeigth = CurrentTextHeigth + fonteEndereco.Height
            End If
        Catch ex As Exception
        End Try

        'ajuste de largura do hífen
        Try
            xImpress = x.Replicar(y.AvisoCabecalho.Length, "_")
        Catch Ex As Exception
            xImpress = IIf(PaperName = "A4", x.Replicar(60, "_"), x.Replicar(30, "_"))
        End Try

        xImpress = x.CentraCourier(fonteEndereco.SizeInPoints, PaperWidth, xImpress)
        newGraphic.DrawString(xImpress, fonteEndereco, Brushes.Black, 50, CurrentTextHeigth)
        CurrentTextHeigth = CurrentTextHeigth + fonteEndereco.Height

        'envia a frase de saida
        xImpress = y.AvisoCabecalho
        Try
            xImpress = x.CentraCourier(fonteEndereco.SizeInPoints, PaperWidth, xImpress)
            newGraphic.DrawString(xImpress, fonteEndereco, Brushes.Black, 50, CurrentTextHeigth)
            CurrentTextHeigth = CurrentTextHeigth + fonteEndereco.Height
        Catch ex As Exception
        End Try

        'envia o Endereço
        xImpress = y.Endereco & " " & y.Bairro & " " & y.Cidade & "-" & y.UF & " " & y.cep & " " & y.Fone
        Try
            xImpress = x.CentraCourier(fonteEndereco.SizeInPoints, PaperWidth, xImpress)
            newGraphic.DrawString(xImpress, fonteEndereco, Brushes.Black, 50, CurrentTextHeigth)
            CurrentTextHeigth = CurrentTextHeigth + fonteEndereco.Height
        Catch ex As Exception
        End Try
        CurrentTextHeigth = CurrentTextHeigth + 30

        Dim xAnimal As String = New String("_", 50) & vbCrLf 'coloca o sublinhado no texto antes de ser preenchido com o nome do animal
        Dim xProprietario As String = xAnimal
        If TextBoxANIMAL.Text.Length > 0 Then xAnimal = TextBoxANIMAL.Text
        If TextBoxPROPRIETARIO.Text.Length > 0 Then xProprietario = TextBoxPROPRIETARIO.Text

        xImpress = "Para o animal:  " & xAnimal & vbCrLf
        If TextBoxDescricao.Text.Length > 0 Then xImpress = xImpress & TextBoxDescricao.Text & vbCrLf
        xImpress = xImpress & "Propriedade de: " & xProprietario & vbCrLf
        If TextBoxEnderecoCompleto.Text.Length > 0 Then xImpress = xImpress & "Endereço: " & TextBoxEnderecoCompleto.Text & vbCrLf
        xImpress = xImpress & vbCrLf & TextBoxReceita.Text
        If TextBoxReceita.Text.Length > 0 Then
            xImpress = xImpress & vbCrLf & vbCrLf & y.Cidade & ", " & Today.ToLongDateString
        End If
        e.Graphics.DrawString(xImpress, fonteItens, Brushes.Black, New RectangleF(Margin, CurrentTextHeigth, printTextWidth, PaperHeigth - CurrentTextHeigth - BottomMargin), formatString)
    End Sub

    Private Sub ToolStripButtonReceitaRapida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceitaRápidaToolStripMenuItem.Click
        RecRapida()
    End Sub

    Private Sub RecRapida()
        'chama o programa de programação de Receita Rápida

        'envia para a tela de receita Rápida com o parâmetro código do animal
        Dim ReceitaRapida As New FormRecRapida(xCodigoAnimal)
        ReceitaRapida.Show()
        Sair()
    End Sub

    Private Sub Acao_id_RecRapida()
        'determina se vai ser um registro novo ou edição 
        Dim Sql As String = "SELECT Codigo_Receita FROM receitas WHERE id_assinante = " & Id_do_Assinante & _
            " AND Nome like 'Geral'"
        Dim Db As New ClasseBancoDados
        Db.Abrir()
        Dim x As New ClasseRotinasDiversas
        Dim NumeroDeRegistros As Integer
        NumeroDeRegistros = Db.NumeroDeRegistros(Sql)  'abre o rdrRegistro com todos os resultados

        xAcao = "ADICIONAR"
        xId_Receita = "0"                           'se não tem registros, será um cadastro novo

        If NumeroDeRegistros > 0 Then
            'abre o registro  
            Try
                Db.AtivaRdrRegistro(Sql)
                Db.rdrRegistro.Read()                       'pegando o primeiro registro que achar
                xId_Receita = Db.rdrRegistro.Item("Codigo_Receita").ToString
                xAcao = "EDITAR"
            Catch ex As Exception
                MsgBox(ex)
                xAcao = "ADICIONAR"
                xId_Receita = "0"
            End Try
        End If

        Db.Fechar()
    End Sub

    'coloca um retorno ao final de cada string do campo texto
    Private Sub AcertarQuebraDeLinha()
        Dim texto As String = TextBoxReceita.Text
        Dim i As Integer

        Try
            'verifica se já existe algum vbCrLF  (este é o teste)
            For i = 1 To texto.Length
                If Mid(texto, i, 1) = vbCr Then Exit Sub
            Next
        Catch ex As Exception
        End Try

        Try
            'substitui vbLf pelo vbCrLf 
            i = 1
            Do While i <= texto.Length
                If Mid(texto, i, 1) = vbLf Then
                    texto = Mid(texto, 1, i - 1) & vbCrLf & Mid(texto, i + 1, texto.Length - (i - 1))
                    i = i + 1
                End If
                i = i + 1
            Loop
            TextBoxReceita.Text = texto
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BindingNavigatorPositionItem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AcertarQuebraDeLinha()
    End Sub

    Private Sub btnRecRapida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecRapida.Click
        RecRapida()
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click, SairToolStripMenuItem.Click
        Sair()
    End Sub

    Private Sub Sair()
        Dim Sql As String
        Dim gravou As Boolean = False
        Dim x As New ClasseRotinasDiversas
        Dim Db As New ClasseBancoDados
        Db.Abrir()

        'coloca a efetivação do registro no banco aqui
        Try
            'adiciona registro
            If xAcao = "ADICIONAR" Then
                Sql = "INSERT INTO receitas ("
                Sql = Sql & "id_assinante, Nome, Receita"
                Sql = Sql & ") VALUES ("
                Sql = Sql & Id_do_Assinante.ToString & ", "
                Sql = Sql & "'" & x.SanitizaCampo(NomeReceitaTextBox.Text) & "', "
                Sql = Sql & "'" & x.SanitizaCampo(TextBoxReceita.Text) & "' "

                Sql = Sql & ")"
                Db.ComandoSQL = Sql
            ElseIf xAcao = "EDITAR" Then
                Sql = "UPDATE receitas SET "
                Sql = Sql & "Nome = '" & x.SanitizaCampo(NomeReceitaTextBox.Text) & "', "
                Sql = Sql & "Receita = '" & x.SanitizaCampo(TextBoxReceita.Text) & "' "

                Sql = Sql & " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Receita = " & xId_Receita
                Db.ComandoSQL = Sql
            End If

            Db.CriaComandoSQL()
            If Db.ExecutaSQL() Then  'executa o SQL
                If xAcao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", , "receitas - Cadastro")
                ElseIf xAcao = "EDITAR" Then
                End If
                gravou = True  'tudo foi salvo com sucesso
            Else
                MsgBox("Falha ao executar comando.")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If gravou Then
            Me.Close()
        Else
            If MsgBoxResult.Yes = MsgBox("Deseja sair sem salvar?", MsgBoxStyle.YesNo, "Receitas") Then
                Me.Close()
            End If
        End If

        Db.Fechar()
    End Sub

    Private Sub btnVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizar.Click, VisualizarToolStripMenuItem.Click
        'visualiza na tela a impressão
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub ButtonImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonImprimir.Click, ImprimirToolStripMenuItem.Click
        'esta rotina imprime direto na impressora (verificar antes se a impressora está ok)
        ' (Mono's preview leaves its own print controller on the document; a printer's is put back)
        PrintDocument1.PrintController = New Printing.StandardPrintController
        PrintDocument1.Print()
    End Sub

    Private Sub btnEditorTexto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditorTexto.Click, EditorDeTextoToolStripMenuItem.Click
        Dim tArquivo As String = My.Application.Info.DirectoryPath & "\Arquivos\Impressos\Receita.rtf"           'arquivo texto RTF 
        Dim Escritor1 As New System.IO.StreamWriter(tArquivo)
        Dim z As New ClasseRotinasDiversas

        'verifica se existe o cabeçalho
        Dim cabecalho1 As String = ""
        cabecalho1 = z.RetornaTextoCabecalho()
        cabecalho1 = Mid(cabecalho1.Trim, 1, cabecalho1.Trim.Length - 1)
        Dim y As ClasseRotinasDiversas.DadosConfig 'tipo de estrutura que criei
        y = z.CarregaConfig()
        Dim Animal, NomeDoProprietario, Descricao, Endereco As String
        Animal = TextBoxANIMAL.Text
        NomeDoProprietario = TextBoxPROPRIETARIO.Text
        Descricao = TextBoxDescricao.Text
        Endereco = TextBoxEnderecoCompleto.Text

        Dim cabecalho2 As String = "Para o animal: " & z.TransformaRtf(Animal) & "\par " & _
        z.TransformaRtf(Descricao) & "\par Propriedade de: " & _
        z.TransformaRtf(NomeDoProprietario) & "\par Endereço:" & z.TransformaRtf(Endereco)
        Dim Rodape As String = z.TransformaRtf(y.Cidade & ", " & Today.ToLongDateString)

        cabecalho1 = cabecalho1 & "\ansi\ansicpg1252\deff0\deflang1046{\fonttbl{\f0\fnil\fcharset0 Courier New;}} \ql" + "\par "
        cabecalho1 = cabecalho1 & z.TransformaRtf(cabecalho2 & "\par\par\par " &
                    TextBoxReceita.Text.Trim & " \par\par\par " & Rodape) & " }"

        Try
            Escritor1.Write(cabecalho1)
            Escritor1.Close()
        Catch ex As Exception

        End Try

        z.ExecutarArquivo(tArquivo)  'abre o arquivo
    End Sub

    Private Sub btnMedicamentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMedicamentos.Click
        FormmedicamentosListagem.Show()    'lista de medicamentos
    End Sub

    Private Sub btnRelatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'abre o formulário de relatório
        FormReceitasRelatorio.Show()
    End Sub

    Private Sub btnListar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListar.Click
        Listar()
    End Sub

    Private Sub Listar()
        'chama o programa de listagem de receitas
        Dim Listagem As New FormReceitaListagem(xCodigoAnimal)
        Sair()

        Listagem.Show()
    End Sub

    Private Sub ListarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListarToolStripMenuItem.Click
        Listar()
    End Sub
End Class
