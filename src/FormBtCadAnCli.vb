Imports MySql.Data.MySqlClient

''' <summary>
''' Form for adding or editing one animal together with its owner's contact data. The constructor
''' stores the animal key, owner key and action, and Load picks a mode from them. Gravar writes both
''' the animals row and the clientes row. Adicionar offers to save the current record and then
''' clears the form for the next animal. The previous and next buttons walk the owner's animals as
''' listed in the grid, saving before each move.
''' </summary>
Public Class FormBtCadAnCli
    Public EnviaCodigoDoCliente As String
    ''' <summary>
    ''' Mode string that drives the whole form: "ADICIONARNOVOPROPRIETARIO", "ADICIONAR",
    ''' "ADICIONARMAIS" or "EDITAR". SalvarAlteracoes writes only in "ADICIONAR" or "EDITAR".
    ''' GravarDadosAnimais switches "ADICIONAR" to "EDITAR" after a successful insert.
    ''' </summary>
    Public acao As String = ""

    ''' <summary>
    ''' Key of the animal being shown. The empty string means the record is not in the database yet.
    ''' It is concatenated unquoted into the WHERE clauses, so it must hold a number whenever a
    ''' SELECT or UPDATE uses it.
    ''' </summary>
    Private strCodigoAnimal As String
    ''' <summary>
    ''' Key of the owner. It is concatenated unquoted into queries. PreencherDados overwrites it
    ''' with the owner of the loaded animal. If it is still empty at the end of Load, Load calls
    ''' Adicionar(False).
    ''' </summary>
    Private strCodigoCliente As String

    'Formulário chamado isoladamente

    Sub New(ByVal id_Animal As String, ByVal id_Prop As String, ByVal xAcao As String)

        ' A chamada ao Designer é necessária.
        InitializeComponent()

        ' Insira qualquer inicialização após a chamada InitializeComponent().

        strCodigoAnimal = id_Animal ' está apontando para o animal selecionado OU de um que ainda será cadastrado
        strCodigoCliente = id_Prop ' não tenho essa informação se é uma edição de cadastrado OU novo proprietário
        acao = xAcao

    End Sub

    ''' <summary>
    ''' Clears the form, then branches on acao to load or prepare a record. Only after that does it
    ''' fill the photo, species and breed lists. In edit mode the combo texts are therefore already
    ''' set when PreencheComboRaca and CarregaFoto read them.
    ''' </summary>
    Private Sub FormBtCadAnCli_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim funcoes As New ClasseRotinasDiversas
        Dim Config As ClasseRotinasDiversas.DadosConfig


        ' Clears every control before any mode loads data, so no value from the designer or an
        ' earlier use of the form remains.
        funcoes.LimparCampos(Me)


        Mensagem("Tecle em GRAVAR para salvar alterações.")

        ' The unsaved-changes flag starts at "N". SalvarAlteracoes2 resets it anyway before asking
        ' to save.
        SalvoAlteracoes = "N"

        'permissoes iniciais
        If acao = "ADICIONARNOVOPROPRIETARIO" Then
            ' Inserts a placeholder client, reads its new key and switches acao to "ADICIONAR", so
            ' the later Gravar inserts the animal for that new owner.
            Adicionar(False) ' ADICIONAR NOVO PROPRIETARIO E ADICIONAR ANIMAL

        ElseIf acao = "ADICIONAR" Or acao = "ADICIONARMAIS" Or (acao = "EDITAR" And strCodigoAnimal = "0") Then
            ' A new animal of the given owner: Gravar inserts it.
            acao = "ADICIONAR"
            ' The empty key tells GravarDadosAnimais that no IDENTIFICACAO default is available
            ' yet. The real key is read back after the insert.
            strCodigoAnimal = ""
            funcoes.LimparCampos(Me)
            PreencherDadosDoProprietario()
            Mensagem("Adição de registro.")
            Desbloquear()
            PreencheTabelaanimais()

        ElseIf acao = "EDITAR" And strCodigoAnimal <> 0 Then
            Mensagem("Tecle GRAVAR para salvar alterações.")
            PreencherDados()
            PreencheTabelaanimais()
            EditarRegistro()
        End If
        ' Always opens on the first tab, whatever the mode.
        TabControlanimais.SelectedIndex = 0

        'CARREGAR FOTOS NO BOX
        Dim vetorEspecies() As String
        ' For each file in Arquivos\BMP, the inner loop walks back from the 5th character before
        ' the end to find the last backslash. It adds only the file name, and only when the two
        ' characters six and five places from the end are "FT". For example, "...\BMP\caoFT.bmp"
        ' adds "caoFT.bmp", while "...\BMP\cao.bmp" adds nothing.
        For Each foto As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\Arquivos\BMP")
            Dim intTotc As Integer = foto.Length

            For intCont1 As Integer = 5 To intTotc
                Try
                    ' And evaluates both sides on every pass. When intCont1 reaches the path
                    ' length, Mid gets a start of 0 and throws, and the empty Catch absorbs it.
                    ' That ends the scan for paths with no qualifying name.
                    If Mid(foto, foto.Length - intCont1, 1) = "\" And Mid(foto, (foto.Length - 5), 2).ToUpper = "FT" Then
                        Me.FotoAnimalComboBox.Items.Add(Mid(foto, foto.Length - intCont1 + 1))
                        Exit For
                    End If
                Catch ex As Exception

                End Try
            Next
        Next

        ' Shows the image named in FotoAnimalComboBox. In edit mode PreencherDados has already set
        ' that text, and in add mode it is empty.
        CarregaFoto()


        ' FORMULARIO DE PROPRIETARIO

        vetorEspecies = funcoes.CriaVetorCampo("racas", "Especie", True) 'Cria um vetor com os nomes e cloca no combo das especies
        ' Any failure adding the species array to the combo is ignored, and the form still opens
        ' with an empty species list.
        Try
            EspecieComboBox.Items.AddRange(vetorEspecies) 'Adicionar esse vetor no seu ListBox

        Catch ex As Exception

        End Try
        ' Fills the breed list for the species text currently in the combo. The same routine also
        ' runs as the species SelectedIndexChanged handler.
        PreencheComboRaca()
        ' With pergunta False, this derives a birth date from the age box only when an age was
        ' typed and the birth year is still empty, so a loaded birth date is never overwritten
        ' here.
        PreencherDiaMesAno(False)

        ' Only the status message depends on the mode here. The fields were already unlocked or
        ' filled above.
        If acao = "ADICIONAR" Then
        Else
            Mensagem("Edição de registro - Tecle em GRAVAR para salvar alterações.")
        End If

        ' No owner known, for example when the constructor got "". Adicionar(False) then asks to
        ' save and opens the owner search. If no owner is picked there, the form closes.
        If strCodigoCliente.Length = 0 Then
            Adicionar(False)
        End If

        'CLIENTE-ANIMAL
        LabelNomeProp4.Text = NomeCompletoTextBox.Text

    End Sub

#Region " DECLARAR VARIAVEIS / AÇÕES "
    ''' <summary>
    ''' "N" or "S". Only Prox_ou_Ant sets "S", after a successful save, and SalvarAlteracoes2 resets
    ''' it to "N" at its start.
    ''' </summary>
    Private SalvoAlteracoes As String = "N"
    Private DiretorioFotos As String = My.Application.Info.DirectoryPath & "\arquivos\bmp\fotos"

#End Region

#Region " ========== TOPO, NAVEGAÇÃO E BARRA DE MENSAGENS ============== "
    ''' <summary>
    ''' Writes to the status label, which is the form's only non-modal feedback for mode changes and
    ''' save results.
    ''' </summary>
    Protected Sub Mensagem(ByVal strTexto As String)
        lblMensagem.Text = strTexto
    End Sub

#End Region


#Region " ========== PROPRIETÁRIO - Rotinas e Funções ============== listo"

    ''' <summary>
    ''' Loads the owner row for strCodigoCliente, restricted to the current subscriber, and reads
    ''' only its first row. It does nothing when the key is empty, but the connection is opened and
    ''' closed either way.
    ''' </summary>
    Private Sub PreencherDadosDoProprietario()
        Dim strsql As String
        Dim BD As New ClasseBancoDados

        BD.Abrir()

        If Not strCodigoCliente = "" Then
            strsql = "SELECT * FROM clientes WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Proprietario = " & strCodigoCliente
            BD.AtivaRdrRegistro(strsql)

            BD.rdrRegistro.Read()

            NomeCompletoTextBox.Text = BD.rdrRegistro("nomecompleto").ToString
            ' NomeCompleto2TextBox is the copy of the name that both Gravar functions write to
            ' clientes and animais, so it must mirror the loaded name.
            NomeCompleto2TextBox.Text = NomeCompletoTextBox.Text
            CPFTextBox.Text = BD.rdrRegistro("CPF").ToString
            CidadeTextBox.Text = BD.rdrRegistro("cidade").ToString
            EstadoTextBox.Text = BD.rdrRegistro("estado").ToString
            EnderecoTextBox.Text = BD.rdrRegistro("endereco").ToString
            EndComercialTextBox.Text = BD.rdrRegistro("endcomercial").ToString
            BairroTextBox.Text = BD.rdrRegistro("bairro").ToString
            cepTextBox.Text = BD.rdrRegistro("cep").ToString
            FoneTextBox.Text = BD.rdrRegistro("fone").ToString
            EmailTextBox.Text = BD.rdrRegistro("email").ToString
            LembreteTextBox.Text = BD.rdrRegistro("lembrete").ToString
            CategoriaTextBox.Text = BD.rdrRegistro("categoria").ToString

        End If


        BD.Fechar()
    End Sub

#End Region

#Region " ========== PROPRIETÁRIO E ANIMAL - Rotinas e Funções ============== "
    ''' <summary>
    ''' Loads one animal joined to its owner through Codigo_Proprietario, restricted to the
    ''' subscriber, and fills the animal and owner tabs from that single row. It also replaces
    ''' strCodigoCliente with the owner from the row, so later owner updates and grid loads follow
    ''' the animal's actual owner.
    ''' </summary>
    Private Sub PreencherDados()
        Dim strsql As String
        Dim BD As New ClasseBancoDados


        BD.Abrir()

        'SELECIONA ******************************************************************
        If Not strCodigoAnimal = "" Then

            ' The SELECT lists many columns that this routine never reads. Only the fields
            ' assigned below reach the form.
            strsql = "SELECT a.Codigo_Animal, a.DataDaProximaVacina1, a.DataDaProximaVacina2, a.DataDaUltimaVacina1, a.DataDaUltimaVacina2, a.DataRetorno, a.Especie, a.FotoAnimal, a.HospedagemEntrada, a.HospedagemSaida, a.Identificacao, a.NascAno, a.NascDia, a.NascMes, a.NomeAnimal, a.Obito, a.Pelagem, a.Peso, a.ProximaVacina1, a.ProximaVacina2, a.Raca, a.RelatorioBanhoTosa, a.RelatorioClinico, a.RelatorioDevacinas, a.RelatorioHospedagem, a.RetornoPara, a.Sexo, a.UltimaVacina1, a.UltimaVacina2, a.VacinaAplicadaDomicilio, c.Bairro, c.Categoria, c.cep, c.Cidade, c.ClienteBanhoTosa, c.Codigo_Proprietario, c.Convenio, c.CPF, c.Credito, c.DataAlteracao, c.DataDivida, c.Devedor, c.Email, c.EndComercial, c.Endereco, c.Estado, c.Fone, c.FormaPag, c.Lembrete, c.NomeCompleto, c.RelatFinanceiro, c.SaldoDevedor, c.Veterinario FROM animais AS a INNER JOIN clientes AS c ON a.Codigo_Proprietario = c.Codigo_Proprietario WHERE a.id_assinante = " & Id_do_Assinante & " AND a.Codigo_Animal = " & strCodigoAnimal
            BD.AtivaRdrRegistro(strsql)

            BD.rdrRegistro.Read()

            'ANIMAIS
            NomeAnimalTextBox.Text = BD.rdrRegistro("nomeanimal").ToString
            EspecieComboBox.Text = BD.rdrRegistro("especie").ToString
            RacaComboBox.Text = BD.rdrRegistro("raca").ToString
            SexoTextBox.Text = BD.rdrRegistro("sexo").ToString
            PesoTextBox.Text = BD.rdrRegistro("peso").ToString
            NascDiaTextBox.Text = BD.rdrRegistro("nascdia").ToString
            NascMesTextBox.Text = BD.rdrRegistro("nascmes").ToString
            NascAnoTextBox.Text = BD.rdrRegistro("nascano").ToString
            PelagemComboBox.Text = BD.rdrRegistro("pelagem").ToString
            IdentificacaoTextBox.Text = BD.rdrRegistro("identificacao").ToString
            ' Only the stored text "S" checks the box, and any other value, including empty,
            ' leaves it unchecked. This matches the "S"/"N" that GravarDadosAnimais writes.
            ObitoCheckBox.Checked = IIf(BD.rdrRegistro("obito").ToString = "S", True, False)
            RelatorioBanhoTosaTextBox.Text = BD.rdrRegistro("relatoriobanhotosa").ToString

            FotoAnimalComboBox.Text = BD.rdrRegistro("FotoAnimal").ToString

            'CLIENTES
            NomeCompletoTextBox.Text = BD.rdrRegistro("nomecompleto").ToString
            NomeCompleto2TextBox.Text = NomeCompletoTextBox.Text
            CPFTextBox.Text = BD.rdrRegistro("CPF").ToString
            CidadeTextBox.Text = BD.rdrRegistro("cidade").ToString
            EstadoTextBox.Text = BD.rdrRegistro("estado").ToString
            EnderecoTextBox.Text = BD.rdrRegistro("endereco").ToString
            EndComercialTextBox.Text = BD.rdrRegistro("endcomercial").ToString
            BairroTextBox.Text = BD.rdrRegistro("bairro").ToString
            cepTextBox.Text = BD.rdrRegistro("cep").ToString
            FoneTextBox.Text = BD.rdrRegistro("fone").ToString
            EmailTextBox.Text = BD.rdrRegistro("email").ToString
            LembreteTextBox.Text = BD.rdrRegistro("lembrete").ToString
            CategoriaTextBox.Text = BD.rdrRegistro("categoria").ToString
            ClienteBanhoTosaCheckBox.Checked = IIf(BD.rdrRegistro("ClienteBanhoTosa").ToString = "S", True, False)
            ' The owner key comes from the database row, so navigating to an animal also switches
            ' the owner being edited.
            strCodigoCliente = BD.rdrRegistro("Codigo_Proprietario").ToString


        End If

        BD.Fechar()

    End Sub
    ''' <summary>
    ''' Locks the owner name plus the same animal fields that Desbloquear unlocks. The two lists
    ''' differ only in NomeCompletoTextBox.
    ''' </summary>
    Private Sub Bloquear()
        Dim ArquivoRotinasDiversas As New ClasseRotinasDiversas
        ArquivoRotinasDiversas.BloquearCampo(NomeCompletoTextBox)

        ArquivoRotinasDiversas.BloquearCampo(NomeAnimalTextBox)
        ArquivoRotinasDiversas.BloquearCampo(EspecieComboBox)
        ArquivoRotinasDiversas.BloquearCampo(SexoTextBox)
        ArquivoRotinasDiversas.BloquearCampo(PesoTextBox)
        ArquivoRotinasDiversas.BloquearCampo(NascDiaTextBox)
        ArquivoRotinasDiversas.BloquearCampo(NascMesTextBox)
        ArquivoRotinasDiversas.BloquearCampo(NascAnoTextBox)
        ArquivoRotinasDiversas.BloquearCampo(IdentificacaoTextBox)
        ArquivoRotinasDiversas.BloquearCampo(RelatorioBanhoTosaTextBox)
        ArquivoRotinasDiversas.BloquearCampo(PelagemComboBox)
        ArquivoRotinasDiversas.BloquearCampo(FotoAnimalComboBox)
        ArquivoRotinasDiversas.BloquearCampo(RacaComboBox)
    End Sub

    ''' <summary>
    ''' Unlocks only the animal fields. Owner fields are not touched here, so their editable state
    ''' comes from the designer or from LimparCampos.
    ''' </summary>
    Private Sub Desbloquear()
        Dim ArquivoRotinasDiversas As New ClasseRotinasDiversas


        ArquivoRotinasDiversas.DesbloquearCampo(NomeAnimalTextBox)
        ArquivoRotinasDiversas.DesbloquearCampo(EspecieComboBox)
        ArquivoRotinasDiversas.DesbloquearCampo(SexoTextBox)
        ArquivoRotinasDiversas.DesbloquearCampo(PesoTextBox)

        ArquivoRotinasDiversas.DesbloquearCampo(NascDiaTextBox)
        ArquivoRotinasDiversas.DesbloquearCampo(NascMesTextBox)
        ArquivoRotinasDiversas.DesbloquearCampo(NascAnoTextBox)

        ArquivoRotinasDiversas.DesbloquearCampo(IdentificacaoTextBox)
        ArquivoRotinasDiversas.DesbloquearCampo(RelatorioBanhoTosaTextBox)


        ArquivoRotinasDiversas.DesbloquearCampo(PelagemComboBox)
        ArquivoRotinasDiversas.DesbloquearCampo(FotoAnimalComboBox)

        ArquivoRotinasDiversas.DesbloquearCampo(RacaComboBox)

    End Sub

    ''' <summary>
    ''' Loads the owner's animals into the grid, sorted by name, and skips the load when no owner is
    ''' known. The column order is relied on elsewhere: 0 is the name, 4 and 6 are the last-vaccine
    ''' dates converted by AcertaTabelaAnimal, and 8 is Codigo_Animal, read by Prox_ou_Ant. Any
    ''' error is shown in full in a message box.
    ''' </summary>
    Private Sub PreencheTabelaanimais()
        Dim strsql As String
        Dim BD As New ClasseBancoDados

        Try
            If strCodigoCliente.Length > 0 Then

                strsql = "SELECT NomeAnimal, Especie, Raca, UltimaVacina1, DataDaUltimaVacina1, UltimaVacina2, DataDaUltimaVacina2, VacinaAplicadaDomicilio, Codigo_Animal  FROM animais WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Proprietario = " & strCodigoCliente & " ORDER BY NomeAnimal"
                BD.Abrir()
                DataGridView1.DataSource = BD.RetornaTable(strsql)
                BD.Fechar()
                AcertaTabelaAnimal()
                PreencheTextBoxAnimais()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Finds the grid row whose name equals the animal name box and writes "Name (position:total)".
    ''' The total is RowCount - 1, which treats the grid's last row as not a record. If no row
    ''' matches, the position stays "1", and with duplicate names the last match wins. For example,
    ''' rows Bidu, Rex, Toby plus the trailing row give RowCount 4, and Rex shows "Rex (2:3)".
    ''' </summary>
    Private Sub PreencheTextBoxAnimais()
        Dim vetorTabela(DataGridView1.RowCount - 1) As String
        Dim Recno As String = "1"

        For intContador As Integer = 0 To DataGridView1.RowCount - 1
            vetorTabela(intContador) = DataGridView1.Item(0, intContador).Value
            If vetorTabela(intContador) = NomeAnimalTextBox.Text Then
                Recno = (intContador + 1).ToString
            End If
        Next
        AnimaisTextBox.Text = NomeAnimalTextBox.Text & " (" & Recno & ":" & (DataGridView1.RowCount - 1).ToString & ")"
    End Sub

    ''' <summary>
    ''' Rewrites the two last-vaccine date cells of each row through DesinverteData for display. A
    ''' failure on any cell, such as an empty date, leaves that cell as it was and moves on.
    ''' </summary>
    Private Sub AcertaTabelaAnimal()
        Dim funcoes As New ClasseRotinasDiversas
        Dim textoData As String
        Dim textoData2 As String

        For intContador As Integer = 0 To DataGridView1.RowCount - 1
            Try
                textoData = DataGridView1.Item(4, intContador).Value
                DataGridView1.Item(4, intContador).Value = funcoes.DesinverteData(textoData)
            Catch ex As Exception

            End Try
            Try
                textoData2 = DataGridView1.Item(6, intContador).Value
                DataGridView1.Item(6, intContador).Value = funcoes.DesinverteData(textoData2)
            Catch ex As Exception

            End Try
        Next
    End Sub

    ''' <summary>
    ''' There are two paths. For a new owner, it inserts a placeholder client and prepares an empty
    ''' animal for it. Otherwise, it first offers to save the current record, checks the ANIMAIS
    ''' permission, and then clears the form for either the same owner or one chosen in
    ''' FormClientesLocalizar. In every path that continues, acao becomes "ADICIONAR" and
    ''' strCodigoAnimal becomes "".
    ''' </summary>
    Private Sub Adicionar(ByVal MesmoDono As Boolean)
        Dim funcoes As New ClasseRotinasDiversas
        Dim sql As String
        Dim BD As New ClasseBancoDados


        ' ADICIONAR NOVO PROPRIETARIO E ADICIONAR ANIMAL
        If acao = "ADICIONARNOVOPROPRIETARIO" Then
            Dim SegueCodProp As Boolean = False

            ' The row is created with the fixed name 'NOVO PROPRIETARIO' so the owner has a key
            ' before any data is typed. GravarContabEProprietario later overwrites it with the
            ' form fields.
            sql = "INSERT INTO clientes (id_assinante, NOMECOMPLETO) VALUES (" & Id_do_Assinante & ",'NOVO PROPRIETARIO')"

            BD.Abrir()

            BD.ComandoSQL = sql
            BD.CriaComandoSQL()
            If BD.ExecutaSQL Then
                SegueCodProp = True

                ' Pauses via DaUmTempo(2) before asking for the generated key on the still-open
                ' connection.
                funcoes.DaUmTempo(2)

                Try
                    ' If the new key cannot be read, the error is shown and the form is closed.
                    ' The code after this block still runs before the close takes effect.
                    strCodigoCliente = BD.UltimoId()
                Catch ex As Exception
                    MsgBox(Err.Description)
                    Me.Close()
                End Try
            End If

            BD.Fechar()

            ' From here on the new owner is treated like any other: Gravar will insert the animal
            ' under strCodigoCliente.
            acao = "ADICIONAR"
            strCodigoAnimal = ""

            funcoes.LimparCampos(Me)
            PreencherDadosDoProprietario()
            Mensagem("Adição de registro...")
            Desbloquear()
            TabControlanimais.SelectedIndex = 0
            NomeCompletoTextBox.Focus()
            SalvoAlteracoes = "N"


            ' ADICIONAR ANIMAL DO MESMO PROPRIETARIO OU NOVO ANIMAL
        Else

            ' The save prompt's result is ignored. Whether the user saves, declines or the save
            ' fails, adding continues unless the permission check below stops it.
            SalvarAlteracoes2() ' SALVAR ALTERACOES DO PROPRIETARIO OU DO ANIMAL DEPENDENDO DE ONDE VEIO

            Dim respostaDono As String = NomeCompletoTextBox.Text
            ' If PodeCadastrar denies ANIMAIS, the method returns here, leaving acao, the keys and
            ' the fields as they were.
            Dim Permissao_Para_adicionar As Boolean = funcoes.PodeCadastrar("ANIMAIS")


            If Not Permissao_Para_adicionar Then
                Exit Sub
            End If
            ' Gravar inserts the next animal instead of overwriting the one just saved.
            acao = "ADICIONAR"
            strCodigoAnimal = ""

            'ADICIONA NA BASE ***********************************************
            If MesmoDono And respostaDono.Length > 0 Then
                ' The question is asked only when the caller passed True and an owner name is
                ' shown. Answering No leads to the owner search. Calls from Load pass False and go
                ' straight to the search.
                MesmoDono = IIf(MsgBoxResult.Yes = MsgBox("Adicionar animal do mesmo proprietário?", MsgBoxStyle.YesNo, "Cadastro de novo animal"), True, False)
            End If


            If MesmoDono Then ' ADICIONAR ANIMAL PARA O MESMO PROPRIETARIO

                funcoes.LimparCampos(Me)
                PreencherDadosDoProprietario()
                Mensagem("Adição de registro...")
                Desbloquear()
                TabControlanimais.SelectedIndex = 0
                SalvoAlteracoes = "N"

            Else ' ************************* ADICIONAR ANIMAL E SELECIONAR OUTRO PROPRIETARIO

                ' The search form's strCodigoDoProprietario is empty when no owner was chosen. In
                ' that case the whole form closes instead of staying without an owner.
                Dim FormClientesLocalizar As New FormClientesLocalizar
                FormClientesLocalizar.ShowDialog()
                strCodigoCliente = FormClientesLocalizar.strCodigoDoProprietario

                If strCodigoCliente = "" Then
                    MsgBox("Selecione um proprietário")
                    Me.Close()
                Else


                    'NÃO PRECISA SALVAR NADA

                    funcoes.LimparCampos(Me)

                    PreencherDadosDoProprietario()
                    Mensagem("Adição de registro...")
                    Desbloquear()
                    TabControlanimais.SelectedIndex = 0

                    NomeCompletoTextBox.Focus()
                    SalvoAlteracoes = "N"
                End If


            End If
        End If
        ' Resets the age unit to "anos" at the end of every path except the early permission exit.
        cmbAnos.Text = "anos"
    End Sub

    ''' <summary>
    ''' Saves only in "ADICIONAR" or "EDITAR" mode. VB's And evaluates both calls, so the owner
    ''' update runs even if the animal write failed. The result is True only when both succeed. The
    ''' animal is written first because an insert there sets strCodigoAnimal and switches acao to
    ''' "EDITAR".
    ''' </summary>
    Private Function SalvarAlteracoes() As Boolean
        Dim resultado As Boolean = False

        If acao = "ADICIONAR" Or acao = "EDITAR" Then

            If GravarDadosAnimais() And GravarContabEProprietario() Then
                resultado = True
            End If

        End If

        Return resultado
    End Function

    ''' <summary>
    ''' Rewrites the contact fields of the clientes row identified by subscriber and
    ''' strCodigoCliente. Each text goes through SanitizaCampo before being placed in quotes, and
    ''' the bath-and-grooming box is stored as "S" or "N". A failure is reported on the status
    ''' label.
    ''' </summary>
    Private Function GravarContabEProprietario() As Boolean
        Dim ArquivoRotinasDiversas As New ClasseRotinasDiversas
        Dim resultado As Boolean = False
        Dim BD As New ClasseBancoDados
        Dim sql As String

        ' CLIENTES
        sql = "UPDATE clientes SET "
        sql += "NOMECOMPLETO = '" & ArquivoRotinasDiversas.SanitizaCampo(NomeCompleto2TextBox.Text) & "', "
        sql += "CATEGORIA = '" & ArquivoRotinasDiversas.SanitizaCampo(CategoriaTextBox.Text) & "', "
        sql += "CPF = '" & ArquivoRotinasDiversas.SanitizaCampo(CPFTextBox.Text) & "', "
        sql += "CIDADE = '" & ArquivoRotinasDiversas.SanitizaCampo(CidadeTextBox.Text) & "', "
        sql += "ESTADO = '" & ArquivoRotinasDiversas.SanitizaCampo(EstadoTextBox.Text) & "', "
        sql += "ENDERECO = '" & ArquivoRotinasDiversas.SanitizaCampo(EnderecoTextBox.Text) & "', "
        sql += "ENDCOMERCIAL = '" & ArquivoRotinasDiversas.SanitizaCampo(EndComercialTextBox.Text) & "', "
        sql += "BAIRRO = '" & ArquivoRotinasDiversas.SanitizaCampo(BairroTextBox.Text) & "', "
        sql += "CEP = '" & ArquivoRotinasDiversas.SanitizaCampo(cepTextBox.Text) & "', "
        sql += "FONE = '" & ArquivoRotinasDiversas.SanitizaCampo(FoneTextBox.Text) & "', "
        sql += "Email = '" & ArquivoRotinasDiversas.SanitizaCampo(EmailTextBox.Text) & "', "
        sql += "ClienteBanhoTosa = '" & IIf(ClienteBanhoTosaCheckBox.Checked, "S", "N") & "', "
        sql += "LEMBRETE = '" & ArquivoRotinasDiversas.SanitizaCampo(LembreteTextBox.Text) & "' "

        sql += " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Proprietario = " & strCodigoCliente

        BD.Abrir()
        ' Parameters are cleared before this statement is set. The UPDATE itself uses none.
        BD.LimparParametros()
        BD.ComandoSQL = sql
        BD.CriaComandoSQL()
        If BD.ExecutaSQL() Then
            resultado = True
        Else
            Mensagem("Erro ao editar dados do proprietario.")
        End If
        BD.Fechar()


        Return resultado
    End Function

    Private Function GravarDadosAnimais() As Boolean
        Dim ArquivoRotinasDiversas As New ClasseRotinasDiversas
        Dim resultado As Boolean = False

        'ALTERAR SE ACAO FOR EDITAR

        Dim sqlUpdate As String = "UPDATE animais SET "
        sqlUpdate += "NomeCompleto = '" & ArquivoRotinasDiversas.SanitizaCampo(NomeCompleto2TextBox.Text) & "', "
        sqlUpdate += "NomeAnimal = '" & ArquivoRotinasDiversas.SanitizaCampo(NomeAnimalTextBox.Text) & "', "
        sqlUpdate += "SEXO = '" & ArquivoRotinasDiversas.SanitizaCampo(SexoTextBox.Text) & "', "
        sqlUpdate += "NASCDIA = '" & ArquivoRotinasDiversas.SanitizaCampo(NascDiaTextBox.Text) & "', "
        sqlUpdate += "NASCMES = '" & ArquivoRotinasDiversas.SanitizaCampo(NascMesTextBox.Text) & "', "
        sqlUpdate += "NASCANO = '" & ArquivoRotinasDiversas.SanitizaCampo(NascAnoTextBox.Text) & "', "
        sqlUpdate += "ESPECIE = '" & ArquivoRotinasDiversas.SanitizaCampo(EspecieComboBox.Text) & "', "
        sqlUpdate += "RACA = '" & ArquivoRotinasDiversas.SanitizaCampo(RacaComboBox.Text) & "', "
        sqlUpdate += "PESO = '" & ArquivoRotinasDiversas.SanitizaCampo(PesoTextBox.Text) & "', "
        sqlUpdate += "PELAGEM = '" & ArquivoRotinasDiversas.SanitizaCampo(PelagemComboBox.Text) & "', "
        sqlUpdate += "Codigo_Raca = @Codigo_Raca, "

        ' In edit mode a blank identification defaults to the animal key before the UPDATE text is
        ' built. In add mode the key is still "", so the box stays blank and the post-insert step
        ' fills it.
        If IdentificacaoTextBox.Text.Length = 0 Then
            IdentificacaoTextBox.Text = strCodigoAnimal
        End If
        sqlUpdate += "IDENTIFICACAO = '" & ArquivoRotinasDiversas.SanitizaCampo(IdentificacaoTextBox.Text) & "', "

        sqlUpdate += "RelatorioBanhoTosa = '" & ArquivoRotinasDiversas.SanitizaCampo(RelatorioBanhoTosaTextBox.Text) & "', "
        sqlUpdate += "FotoAnimal = '" & ArquivoRotinasDiversas.SanitizaCampo(FotoAnimalComboBox.Text) & "', "
        sqlUpdate += "OBITO = '" & IIf(ObitoCheckBox.Checked, "S", "N") & "' "
        sqlUpdate += " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Animal = " & strCodigoAnimal

        ' The column list must stay in the same order as the VALUES built below. OBITO comes
        ' before FotoAnimal here, unlike in the UPDATE, and Codigo_Raca is last as a parameter.
        Dim sqlInsert As String = "INSERT INTO animais (id_assinante, Codigo_Proprietario, NOMECOMPLETO, NOMEANIMAL, SEXO, NASCDIA, NASCMES, NASCANO, ESPECIE, RACA, PESO, PELAGEM, IDENTIFICACAO, RelatorioBanhoTosa,  OBITO, FotoAnimal, Codigo_Raca) "
        sqlInsert += "VALUES (" & Id_do_Assinante & ","
        ' The owner key is inserted unquoted as a number.
        sqlInsert += " " & strCodigoCliente & ", "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(NomeCompleto2TextBox.Text) & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(NomeAnimalTextBox.Text) & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(SexoTextBox.Text) & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(NascDiaTextBox.Text) & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(NascMesTextBox.Text) & "' ,"
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(NascAnoTextBox.Text) & "' , "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(EspecieComboBox.Text) & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(RacaComboBox.Text) & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(PesoTextBox.Text) & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(PelagemComboBox.Text) & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(IdentificacaoTextBox.Text) & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(RelatorioBanhoTosaTextBox.Text) & "', "
        sqlInsert += " '" & IIf(ObitoCheckBox.Checked, "S", "N") & "', "
        sqlInsert += " '" & ArquivoRotinasDiversas.SanitizaCampo(FotoAnimalComboBox.Text) & "', @Codigo_Raca)"

        Dim BD As New ClasseBancoDados


        BD.Abrir()

        Try

            ' If acao is neither value, no statement is assigned in this call.
            If acao = "ADICIONAR" Or acao = "ADICIONARNOVOPROPRIETARIO" Then
                BD.ComandoSQL = sqlInsert
            ElseIf acao = "EDITAR" Then
                BD.ComandoSQL = sqlUpdate
            End If

            BD.CriaComandoSQL()
            ' The parameter is attached after CriaComandoSQL has built the command. Both statement
            ' texts reference @Codigo_Raca, so it is needed whichever one was chosen.
            BD.AdicionaParametros("@Codigo_Raca", ArquivoRotinasDiversas.RetornaId_Raca(EspecieComboBox.Text, RacaComboBox.Text))

            resultado = BD.ExecutaSQL()


            If resultado Then

                'pega o último código salvo - seja para inserir ou alterar
                If acao = "ADICIONAR" Then
                    'ATRIBUI NOVO id_animal VINDO DA ATIVIDADE INSERT
                    strCodigoAnimal = BD.UltimoId()

                    ' ACERTAR NO BANCO - REGISTRO INSERIDO SEM CODIGO DO ANIMAL
                    Try

                        ' Runs only if the user left identification blank. The new row then gets
                        ' its own key as IDENTIFICACAO, so a new key of 57 stores '57' and the box
                        ' shows 57. If this second statement fails, resultado becomes False
                        ' although the insert itself succeeded.
                        If IdentificacaoTextBox.Text.Length = 0 Then
                            'aTUALIZAR O RECNO DO BD
                            sqlUpdate = "UPDATE animais SET IDENTIFICACAO = '" & strCodigoAnimal & "'  WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Animal = " & strCodigoAnimal

                            BD.ComandoSQL = sqlUpdate
                            BD.CriaComandoSQL()
                            resultado = BD.ExecutaSQL()

                            If resultado Then
                                IdentificacaoTextBox.Text = strCodigoAnimal
                            Else
                                MsgBox("Comando: " & sqlUpdate, MsgBoxStyle.OkOnly, "Erro - Gravar campo microchip")

                            End If
                        End If
                    Catch ex As Exception
                    End Try

                    Mensagem("Registro adicionado com sucesso.")
                    ' From now on the saved animal is edited, not inserted again.
                    acao = "EDITAR"

                ElseIf acao = "EDITAR" Then
                    Mensagem("Registro salvo com sucesso.")
                End If


            Else
                Mensagem("Erro ao adicionar ou editar registro")
            End If

        Catch ex As Exception
            ' If an exception is thrown, resultado keeps whatever value it had at that point,
            ' which is False when ExecutaSQL itself threw.
            MsgBox(ex.ToString)
        End Try

        BD.Fechar()

        Return resultado
    End Function

    ''' <summary>
    ''' Asks whether to save, and its True result means the caller may go on, for example close the
    ''' form. Declining returns True. A successful save returns True. A failed save asks "Continuar
    ''' no formulário?", and Yes returns False (stay) while No returns True. When acao is neither
    ''' "ADICIONAR" nor "EDITAR", no question is asked and it returns False. SalvoAlteracoes is set
    ''' to "N" first, so the check below always passes.
    ''' </summary>
    Private Function SalvarAlteracoes2() As Boolean ' retorna false se deu erro ao gravar os dados
        SalvoAlteracoes = "N"
        Dim retorno As Boolean = False


        Try
            If SalvoAlteracoes = "N" Then
                If acao = "ADICIONAR" Or acao = "EDITAR" Then
                    If MsgBoxResult.Yes = MsgBox("Salvar alterações", MsgBoxStyle.YesNo, "Cadastro de animais") Then
                        If SalvarAlteracoes() Then
                            retorno = True
                        Else
                            If MsgBoxResult.Yes = MsgBox("Continuar no formulário?", MsgBoxStyle.YesNo, "Erro ao salvar dados") Then
                                retorno = False
                            Else
                                retorno = True
                            End If
                        End If
                    Else
                        retorno = True
                    End If
                End If
            End If
        Catch ex As Exception
            If MsgBoxResult.Yes = MsgBox("Continuar no formulário?", MsgBoxStyle.YesNo, "Erro ao salvar dados") Then
                retorno = False
            Else
                retorno = True
            End If
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Switches to edit mode only when an animal key is present. Otherwise nothing changes and no
    ''' message appears.
    ''' </summary>
    Private Sub EditarRegistro()
        Try
            If strCodigoAnimal.Length > 0 Then
                Desbloquear()
                acao = "EDITAR"
                Mensagem("Edição de registro.")
                SalvoAlteracoes = "N"
            End If
        Catch ex As Exception
            MsgBox("Selecione um registro.")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the image named in the photo combo from Arquivos\BMP. Any load failure, such as a
    ''' missing file or empty text, is ignored and leaves the previous image shown.
    ''' </summary>
    Private Sub CarregaFoto()
        Try
            FotoAnimalPictureBox.Load(My.Application.Info.DirectoryPath & "\Arquivos\BMP\" & FotoAnimalComboBox.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the breed list and refills it with the breeds of the species typed or selected, in
    ''' alphabetical order. Rows that fail to add are skipped.
    ''' </summary>
    Private Sub PreencheComboRaca() Handles EspecieComboBox.SelectedIndexChanged 'Busca raça conforme a espécie

        Dim funcoes As New ClasseRotinasDiversas
        Dim varcombo As String = EspecieComboBox.Text
        Dim strsql As String
        strsql = "SELECT Raca FROM racas WHERE Especie = '" & funcoes.SanitizaCampo(varcombo) & "' ORDER BY Raca"

        RacaComboBox.Items.Clear()
        Dim BD As New ClasseBancoDados

        BD.Abrir()

        BD.AtivaRdrRegistro(strsql)

        While BD.rdrRegistro.Read()
            Try
                RacaComboBox.Items.Add(BD.rdrRegistro(0).ToString)
            Catch ex As Exception

            End Try
        End While

        BD.Fechar()
    End Sub

    'Converte idade aproximada para data de nascimento
    Private Sub PreencherDiaMesAno(ByVal pergunta As Boolean)
        ' Turns an approximate age into a birth date. It exits if no age was typed. If a birth
        ' year exists, it also exits unless pergunta is True and the user confirms. Years count as
        ' 365 days and months as 30, so "1.5" anos gives Int(547.5) = 547 days before today. Val
        ' always reads a dot as the decimal point. Any other unit text leaves 0 days, which gives
        ' today's date.
        Dim QtdTotal As Integer

        Dim DataFinal As Date

        ' Guarantees a unit is selected before the Select Case below reads its text.
        If cmbAnos.SelectedIndex = -1 Then
            cmbAnos.SelectedIndex = 0
        End If

        If txtIdade.Text.Length = 0 Then
            Exit Sub
        Else
            If NascAnoTextBox.Text <> "" Then
                If pergunta = False Then
                    Exit Sub
                Else
                    If MsgBox("Confirma alteração?", MsgBoxStyle.YesNo, "Data de Nascimento") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        Select Case cmbAnos.Text
            Case "anos"
                QtdTotal = Int(Val(txtIdade.Text) * 365) 'EXPRESSAO EM DIA
            Case "meses"
                QtdTotal = Int(Val(txtIdade.Text) * 30) 'EXPRESSAO EM DIA
            Case "dias"
                QtdTotal = Int(Val(txtIdade.Text))
        End Select

        Try
            DataFinal = Today.AddDays(-QtdTotal)
            NascDiaTextBox.Text = DataFinal.Day
            NascMesTextBox.Text = DataFinal.Month
            ' The year is written last, so its TextChanged handler calls CalcularIdade with day
            ' and month already set. That recomputes the age box from the new date.
            NascAnoTextBox.Text = DataFinal.Year

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    'Converte datas de nascimento para idade aproximada 
    Private Sub CalcularIdade()


        ' Turns the birth fields into an age in the selected unit. A year shorter than 2
        ' characters clears the age, and a missing day or month defaults to 1. An invalid date
        ' clears all four fields. The result is days since birth divided by 365 or 30 with one
        ' decimal, so 400 days shows 1.1 anos or 13.3 meses, formatted in the current culture.
        If cmbAnos.Text.Length = 0 Then
            cmbAnos.Text = "anos"
        End If

        If NascAnoTextBox.Text.Length < 2 Then
            txtIdade.Text = ""
            Exit Sub
        End If

        Dim NascDia As String
        If NascDiaTextBox.Text.Length = 0 Then
            NascDia = "1"
        Else
            NascDia = NascDiaTextBox.Text
        End If

        Dim NascMes As String
        If NascMesTextBox.Text.Length = 0 Then
            NascMes = "1"
        Else
            NascMes = NascMesTextBox.Text
        End If

        Dim DataNasc As Date
        ' The string is built as day/month/year, and both IsDate and the assignment parse it with
        ' the current culture. A culture with a different date order reads the parts differently.
        If IsDate(NascDia + "/" + NascMes + "/" + NascAnoTextBox.Text) Then
            DataNasc = NascDia + "/" + NascMes + "/" + NascAnoTextBox.Text
        Else
            MsgBox("A data de nascimento não é valida")
            NascDiaTextBox.Text = ""
            NascMesTextBox.Text = ""
            NascAnoTextBox.Text = ""
            txtIdade.Text = ""
            Exit Sub
        End If

        Dim totaldias As Integer


        'Todos os cálculos são efetuados em dias
        totaldias = DateDiff("d", DataNasc, Today)

        Select Case cmbAnos.Text
            Case "anos"
                txtIdade.Text = FormatNumber(totaldias / (365), 1)
            Case "meses"
                txtIdade.Text = FormatNumber(totaldias / (30), 1)
            Case "dias"
                txtIdade.Text = totaldias
        End Select

    End Sub

    Private Sub txtIdade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdade.KeyPress
        ' Enter in the age box converts with confirmation, so an existing birth date is replaced
        ' only if the user agrees.
        If e.KeyChar = ChrW(Keys.Return) Then PreencherDiaMesAno(True)
    End Sub

    Private Sub cmbAnos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnos.SelectedIndexChanged
        ' Changing the unit recomputes the age from the stored birth date instead of converting
        ' the typed number.
        CalcularIdade()
    End Sub

    Private Sub NascAnoTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NascAnoTextBox.TextChanged
        ' Runs on every change of the year text, including the writes made by PreencherDados and
        ' PreencherDiaMesAno.
        CalcularIdade()
    End Sub


#End Region

#Region " ========== BOTÕES ESPECIAIS ============== "
    Private Sub btnAdicionarMais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionarMais.Click
        ' True makes Adicionar offer to keep the same owner after the save prompt.
        Adicionar(True)
    End Sub

    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        ' The return value is not used. Outcomes appear through the status messages set by the
        ' Gravar functions.
        SalvarAlteracoes()
    End Sub

    ''' <summary>
    ''' Works only while adding or editing. It reads strRetorno from the default FormPesqcep
    ''' instance. Elements 0 and 1 fill the address and element 2 fills the bairro, each only if
    ''' that field is empty. Element 3 always replaces the CEP. Any failure, such as a closed search
    ''' with no result, is ignored.
    ''' </summary>
    Private Sub btncep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncep.Click
        If acao = "ADICIONAR" Or acao = "EDITAR" Then
            Try

                FormPesqcep.ShowDialog()

                Dim Retorno_FormPesqcep() As String = FormPesqcep.strRetorno
                FormPesqcep.Dispose()
                If EnderecoTextBox.Text.Length = 0 Then
                    EnderecoTextBox.Text = Retorno_FormPesqcep(0) & " " & Retorno_FormPesqcep(1)
                End If
                If BairroTextBox.Text.Length = 0 Then
                    BairroTextBox.Text = Retorno_FormPesqcep(2)
                End If

                cepTextBox.Text = Retorno_FormPesqcep(3)
            Catch ex As Exception

            End Try
        Else
            ' The OK/Cancel choice is not read, so either button just dismisses the notice.
            MsgBox("Disponível para edição ou cadastro de registro.", vbOKCancel, "Pesquisa de cep e endereços")
        End If
    End Sub

    Private Sub btnManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManual.Click
        Dim funcoes As New ClasseRotinasDiversas
        ' Opens the online manual through ExecutarArquivo.
        funcoes.ExecutarArquivo("http://vetmanual.example/tutorial/index.html")
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        ' The form closes only when SalvarAlteracoes2 allows it, that is after saving, declining,
        ' or choosing to leave after a failed save.
        If SalvarAlteracoes2() Then
            Me.Close()
        End If
    End Sub

    'Anterior e Próximo Botão ANIMAL
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Prox_ou_Ant("A")

    End Sub

    Private Sub btnProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProximo.Click
        Prox_ou_Ant("P")

    End Sub

    ''' <summary>
    ''' "P" moves to the next animal in the grid and "A" to the previous one. It copies name and key
    ''' (grid column 8) from rows 0 to RowCount-2, skipping the trailing row, and finds the current
    ''' row by name, with the last match winning. For example, with three animals RowCount is 4, so
    ''' "P" from row 1 goes to row 2, and "P" from row 2 is blocked. If no name matches, both
    ''' indexes stay 0, so "P" jumps to the first row.
    ''' </summary>
    Private Sub Prox_ou_Ant(ByVal p_a As String)

        Dim intSoma As Integer
        Dim NomeDoReg As String
        Dim CodigoDoReg As String
        Dim PodeExecutar As Boolean

        intSoma = IIf(p_a = "P", 1, -1)

        Dim vetor2d(DataGridView1.RowCount - 1, 2)
        Dim Recno As Integer = 0
        Dim RecnoMais As Integer = 0

        NomeDoReg = ""
        CodigoDoReg = ""

        For intCont As Integer = 0 To DataGridView1.RowCount - 2
            vetor2d(intCont, 0) = DataGridView1.Item(0, intCont).Value
            vetor2d(intCont, 1) = DataGridView1.Item(8, intCont).Value
            If NomeAnimalTextBox.Text = DataGridView1.Item(0, intCont).Value Then 'Está apontando para ele
                Recno = intCont ' está no registro certo e seu total de linhas é RowCount-1

                RecnoMais = Recno + intSoma
            End If
        Next

        If p_a = "P" And Recno < DataGridView1.RowCount - 2 Then
            PodeExecutar = True
        End If
        If p_a = "A" And Recno > 0 Then
            PodeExecutar = True
        End If

        If PodeExecutar Then
            ' The current record is saved before moving. If the save fails, the form stays on this
            ' animal and the flag is not set to "S".
            Dim resultado = SalvarAlteracoes()
            If resultado Then

                SalvoAlteracoes = "S"
                CodigoDoReg = vetor2d(RecnoMais, 1) ' CODIGO
                NomeDoReg = vetor2d(RecnoMais, 0) ' NOME DO ANIMAL

                acao = "EDITAR"

                strCodigoAnimal = CodigoDoReg

                ' Reloads the chosen animal and its owner from the database, then recomputes the
                ' age in the current unit. The position text uses the same RowCount - 1 total as
                ' PreencheTextBoxAnimais.
                PreencherDados()
                CalcularIdade()
                AnimaisTextBox.Text = NomeDoReg & " (" & (RecnoMais + 1).ToString & ":" & (DataGridView1.RowCount - 1).ToString & ")"

                ' Moves the grid selection to the new animal so the highlighted row matches the
                ' form.
                DataGridView1.CurrentCell = DataGridView1.Item(0, RecnoMais)
            End If
        End If


    End Sub
#End Region

    ''' <summary>
    ''' Refreshes the preview whenever a different photo is picked from the list.
    ''' </summary>
    Private Sub FotoAnimalComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FotoAnimalComboBox.SelectedIndexChanged
        CarregaFoto()
    End Sub

End Class
