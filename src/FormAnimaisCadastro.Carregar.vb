Imports MySql.Data.MySqlClient

Partial Public Class FormAnimaisCadastro
    Inherits System.Windows.Forms.Form

    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label

    Dim acao As String = ""
    Dim strNomeProp As String
    Dim strDataPost As String
    Dim SalvoAlteracoes As String = "N"
    Dim DiretorioFotos As String = My.Application.Info.DirectoryPath & "\Arquivos\BMP\fotos"
    Dim JaCarregadoAnexos As Boolean = False

    Public Sub New(ByVal id_Animal As String, ByVal id_Prop As String, ByVal xAcao As String)
        InitializeComponent() ' This call is required by the Windows Form Designer.
        strCodigoAnimal = id_Animal           ' Add any initialization after the InitializeComponent() call.
        strCodigoCliente = id_Prop           ' Add any initialization after the InitializeComponent() call.
        acao = xAcao
    End Sub

    Private Sub FormCadanimais_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim metodo As New ClasseRotinasDiversas       ' Limpa os campos do formulário
        Dim dc As New ClasseRotinasDiversas.DadosConfig
        metodo.LimparCampos(Me)               ' Apagas os dados eventualmenta já digitados
        Mensagem("Utilize duplo clique do mouse para preenchimento automático de campos - Tecle em GRAVAR para salvar alterações.")
        SalvoAlteracoes = "N"

        TabControlanimais.SelectedIndex = 0         ' Coloca o foco na aba principal do formulário

        ' Carrega Lista de Imagens do Paciente: Foto do Animal
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\Arquivos\BMP")
            ' The search for a path separator (\ or /) starts 5 characters from the end and moves
            ' left. Exit For keeps only the text after the last separator. When i reaches the length, Mid gets
            ' start 0 and throws, which the Try swallows.
            For i As Integer = 5 To foundFile.Length
                Try
                    ' Matches names whose two characters just before a four-character extension
                    ' are "FT", in any case. For "C:\x\REXFT.BMP" (length 14), Mid(…, 9, 2) is
                    ' "FT", and the first backslash found walking left is at position 5, so
                    ' "REXFT.BMP" is added.
                    If (Mid(foundFile, foundFile.Length - i, 1) Like "[\/]" And Mid(foundFile, foundFile.Length - 5, 2).ToUpper = "FT") Then
                        FotoAnimalComboBox.Items.Add(Mid(foundFile, foundFile.Length - i + 1))
                        Exit For
                    End If
                Catch ex As System.Exception
                End Try
            Next
        Next

        CarregaFoto()

        'Carrega Veterinários(Lista de email ) do arquivo INI para o combo-box 
        dc = metodo.CarregaConfig
        VeterinarioComboBox.Items.Add(dc.Vet1.ToUpper)
        If dc.Vet2.Length > 0 Then VeterinarioComboBox.Items.Add(dc.Vet2)
        If dc.Vet3.Length > 0 Then VeterinarioComboBox.Items.Add(dc.Vet3)

        'Carrega Convênio do Banco de dados para o combo-box
        metodo.CarregaCombo(ConvenioComboBox, "SELECT Convenio, Codigo_Convenio FROM convenios WHERE id_assinante = " & Id_do_Assinante)

        'Carrega impressos do banco de dados para o combo-box da aba ANEXOS
        metodo.CarregaCombo(ComboBoxImpressos, "SELECT nome, id_impresso FROM impressos WHERE id_assinante = " & Id_do_Assinante & " ORDER BY nome")

        'Vacina do banco de dados para as ComboBox
        Dim vetorVacinas() As String 'Cria um vetor para enviar á ComboBox
        Dim xSQL As String
        vetorVacinas = metodo.CriaVetorCampo("vacinas", "vacina", True)
        ' Each AddRange has its own Try, so a failure on one combo does not stop the others. If
        ' vetorVacinas is Nothing, all four stay empty.
        Try
            ProximaVacina1ComboBox.Items.AddRange(vetorVacinas)
        Catch ex As System.Exception
        End Try

        Try
            ProximaVacina2ComboBox.Items.AddRange(vetorVacinas)
        Catch ex As System.Exception
        End Try
        Try
            UltimaVacina1ComboBox.Items.AddRange(vetorVacinas)
        Catch ex As System.Exception
        End Try
        Try
            UltimaVacina2ComboBox.Items.AddRange(vetorVacinas)
        Catch ex As System.Exception
        End Try

        'Comandos executados para o combo-box EspecieComboBox
        xSQL = "SELECT DISTINCT Especie, 0 FROM racas ORDER BY ESPECIE"
        metodo.CarregaCombo(EspecieComboBox, xSQL)  'O método carrega adiciona os dados ao combo-box 

        'Comandos executados para o combo-box RacaComboBox
        xSQL = "SELECT Raca, Codigo_Raca FROM racas WHERE Especie = '" & MySqlHelper.EscapeString(EspecieComboBox.Text) & "' ORDER BY Raca"
        metodo.CarregaCombo(RacaComboBox, xSQL)       ' O método carrega adiciona os dados ao combo-box 

        PreencherDiaMesAno(False)       ' Carrega data de nascimento do animal

        If acao <> "ADICIONAR" Then
            Mensagem("Edição de registro - Utilize duplo clique do mouse para preenchimento automático de campos - Tecle em GRAVAR para salvar alterações.")
        End If

        If acao = "ADICIONARNOVOPROPRIETARIO" Then
            Adicionar(False)
        End If

        ' EDITAR with animal code "0" is treated as adding a new animal for the owner.
        If (acao = "ADICIONARMAIS") Or (acao = "EDITAR" And (strCodigoAnimal = "0")) Then   ' Verifica se o botão clicado foi ADICIONAR OUTRO ANIMAL  
            ' acao is reset to ADICIONAR so later code sees a plain add.
            acao = "ADICIONAR"      ' Cadatro de Animais(De volta o botão pressionado para adicionAR
            metodo.LimparCampos(Me) ' Limpa os campos do fomulário
            PreencherDadosDoProprietario()    'Preenche os dados iniciais do proprietário
            Mensagem("Adição de registro - Utilize duplo clique do mouse para preenchimento automático de campos - Tecle em GRAVAR para salvar alterações.")
            Desbloquear()           ' Desbloqueia campos para edição
            PreencheTabelaanimais() 'Preenche a tabela com os dados dos animais do proprietário 
        ElseIf acao = "EDITAR" And strCodigoAnimal <> 0 Then    'Verifica se o botão clicado foi EDITAR  
            acao = "EDITAR"
            Mensagem("Edição de regristro - Utilize duplo clique do mouse para preenchimento automático de campos - Tecle em GRAVAR para salvar alterações.")
            PreencherDados()        ' Preenche os dados do animal selecionado
            PreencheTabelaanimais() 'Preenche a tabela com os dados dos animais do proprietário
            EditarRegistro()        ' Desbloqueia campos para edição
        End If

        ' These load after the branch above because they read strCodigoAnimal. For a new animal
        ' the hotel and grooming grids are left untouched.
        CarregaTabelaVacAplic()
        CarregaTabelaRelatFinanc()
        CarregaTabelaHotel()
        CarregaTabelaTosa()
        PreencheLabelProp()

    End Sub

    Private Sub CarregaTabelaHotel()

        ' Val gives 0 for an empty or non-numeric code, so nothing is queried.
        If Val(strCodigoAnimal) > 0 Then

            Dim Metodos As New ClasseRotinasDiversas
            Dim CRUD As New ClasseBancoDados
            Dim sql As String

            Dim i As Integer
            CRUD.Abrir()

            sql = "SELECT a.NomeAnimal AS Animal, h.Entrada, h.Saida, h.Valor, h.Pago, h.Codigo_Hotel " &
                  "FROM hotel AS h " &
                  "INNER JOIN animais AS a ON (h.Codigo_Animal = a.Codigo_Animal) " &
                  "WHERE a.Codigo_Animal = " & CLng(Val(strCodigoAnimal)) &
                  " ORDER BY h.Entrada DESC"

            Try
                DataGridViewHotel.DataSource = Nothing
                DataGridViewHotel.DataSource = CRUD.RetornaTable(sql)

                With DataGridViewHotel
                    For i = 0 To .RowCount - 1
                        Try
                            ' Columns 1 and 2 are Entrada and Saida. A value that fails to convert
                            ' keeps its stored form.
                            .Item(1, i).Value = Metodos.DesinverteData(.Item(1, i).Value)
                            .Item(2, i).Value = Metodos.DesinverteData(.Item(2, i).Value)
                        Catch ex As Exception
                        End Try
                    Next

                    ' There is one width for each of the six selected columns. A missing column
                    ' throws into the outer Catch, which skips the CurrentCell line.
                    .Columns(0).Width = 200
                    .Columns(1).Width = 150
                    .Columns(2).Width = 150
                    .Columns(3).Width = 150
                    .Columns(4).Width = 150
                    .Columns(5).Width = 150

                    ' Rows are ordered by Entrada DESC, so this selects the oldest stay. With zero
                    ' rows the index is -1 and throws; the outer Catch ends the block quietly.
                    .CurrentCell = .Item(0, .RowCount - 2)

                End With
            Catch ex As Exception
            End Try

            ' Fechar sits outside the Try, so the connection is closed even when loading or
            ' formatting the grid fails.
            CRUD.Fechar()
        End If
    End Sub

    Private Sub CarregaTabelaTosa()
        Dim metodos As New ClasseRotinasDiversas
        Dim dinvDtBusca As String
        ' The cutoff is compared to bthorarios.Data as text, so it must be in the same inverted
        ' form stored in that column.
        dinvDtBusca = metodos.DataInvertida(Now.Today.AddDays(-91).ToShortDateString, False)  ' Subtrai 91 dias da data atual

        If Val(strCodigoAnimal) > 0 Then

            Dim MetodosData As New ClasseRotinasDiversas
            Dim CRUD As New ClasseBancoDados
            Dim sql As String

            Dim i As Integer
            CRUD.Abrir()

            ' The inner joins in WHERE drop any appointment whose animal, owner, breed or groomer
            ' row is missing.
            sql = "SELECT bthorarios.Data, bthorarios.Hora, animais.NomeAnimal AS Animal, racas.Raca AS Raça, bthorarios.Procedimento, bthorarios.Credito AS 'R$', bthorarios.Pago AS Pg, bthorarios.Transporte AS Tp, bthorarios.Promocao AS Pr, bthorarios.Status AS St, tosadores.Tosador, bthorarios.Codigo_Horarios, tosadores.Codigo_Tosador, animais.Codigo_Animal, clientes.Codigo_Proprietario FROM  animais, bthorarios, clientes, racas, tosadores WHERE bthorarios.Codigo_Animal = animais.Codigo_Animal AND animais.Codigo_Proprietario = clientes.Codigo_Proprietario AND animais.Codigo_raca = racas.Codigo_raca AND bthorarios.Codigo_Tosador = tosadores.Codigo_Tosador AND bthorarios.Codigo_Animal = " & CLng(Val(strCodigoAnimal)) & " AND bthorarios.Data >= '" & dinvDtBusca & "' ORDER BY bthorarios.Data DESC"

            Try
                DataGridViewTosa.DataSource = Nothing
                DataGridViewTosa.DataSource = CRUD.RetornaTable(sql)

                With DataGridViewTosa
                    For i = 0 To .RowCount - 1
                        Try
                            ' Only Data is converted; Hora is shown as stored.
                            .Item(0, i).Value = MetodosData.DesinverteData(.Item(0, i).Value)
                        Catch ex As Exception
                        End Try
                    Next

                    ' Widths are set for the first ten columns only. Tosador and the three codes
                    ' keep their default width.
                    .Columns(0).Width = 100
                    .Columns(1).Width = 100
                    .Columns(2).Width = 100
                    .Columns(3).Width = 150
                    .Columns(4).Width = 150
                    .Columns(5).Width = 100
                    .Columns(6).Width = 40
                    .Columns(7).Width = 40
                    .Columns(8).Width = 40
                    .Columns(9).Width = 40

                    ' Same as the stay grid: this selects the oldest appointment within the
                    ' window, and an empty result throws into the outer Catch.
                    .CurrentCell = .Item(0, .RowCount - 2)

                End With
            Catch ex As Exception
            End Try

            CRUD.Fechar()
        End If
    End Sub

End Class
