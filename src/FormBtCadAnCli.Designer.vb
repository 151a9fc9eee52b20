<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBtCadAnCli
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CategoriaLabel As System.Windows.Forms.Label
        Dim LembreteLabel As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim CPFLabel As System.Windows.Forms.Label
        Dim CidadeLabel As System.Windows.Forms.Label
        Dim EstadoLabel As System.Windows.Forms.Label
        Dim EnderecoLabel As System.Windows.Forms.Label
        Dim EndComercialLabel As System.Windows.Forms.Label
        Dim BairroLabel As System.Windows.Forms.Label
        Dim cepLabel As System.Windows.Forms.Label
        Dim FoneLabel As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim NomeCompletoLabel As System.Windows.Forms.Label
        Dim NomeAnimalLabel As System.Windows.Forms.Label
        Dim SexoLabel As System.Windows.Forms.Label
        Dim EspecieLabel As System.Windows.Forms.Label
        Dim RacaLabel As System.Windows.Forms.Label
        Dim PesoLabel As System.Windows.Forms.Label
        Dim PelagemLabel As System.Windows.Forms.Label
        Dim IdentificacaoLabel As System.Windows.Forms.Label
        Dim RelatorioBanhoTosaLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBtCadAnCli))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btncep = New System.Windows.Forms.Button
        Me.btnAdicionarMais = New System.Windows.Forms.Button
        Me.btnManual = New System.Windows.Forms.Button
        Me.btnSair = New System.Windows.Forms.Button
        Me.btnGravar = New System.Windows.Forms.Button
        Me.TabControlanimais = New System.Windows.Forms.TabControl
        Me.TabPageProprietario = New System.Windows.Forms.TabPage
        Me.GroupBoxProprietario = New System.Windows.Forms.GroupBox
        Me.ClienteBanhoTosaCheckBox = New System.Windows.Forms.CheckBox
        Me.CategoriaTextBox = New System.Windows.Forms.TextBox
        Me.EmailTextBox = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.LembreteTextBox = New System.Windows.Forms.TextBox
        Me.NomeCompleto2TextBox = New System.Windows.Forms.TextBox
        Me.CPFTextBox = New System.Windows.Forms.TextBox
        Me.CidadeTextBox = New System.Windows.Forms.TextBox
        Me.EstadoTextBox = New System.Windows.Forms.TextBox
        Me.EnderecoTextBox = New System.Windows.Forms.TextBox
        Me.EndComercialTextBox = New System.Windows.Forms.TextBox
        Me.BairroTextBox = New System.Windows.Forms.TextBox
        Me.cepTextBox = New System.Windows.Forms.TextBox
        Me.FoneTextBox = New System.Windows.Forms.TextBox
        Me.TabPageAnimal = New System.Windows.Forms.TabPage
        Me.EspecieComboBox = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.FotoAnimalPictureBox = New System.Windows.Forms.PictureBox
        Me.cmbAnos = New System.Windows.Forms.ComboBox
        Me.txtIdade = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.FotoAnimalComboBox = New System.Windows.Forms.ComboBox
        Me.PelagemComboBox = New System.Windows.Forms.ComboBox
        Me.ObitoCheckBox = New System.Windows.Forms.CheckBox
        Me.RacaComboBox = New System.Windows.Forms.ComboBox
        Me.NomeCompletoTextBox = New System.Windows.Forms.TextBox
        Me.NomeAnimalTextBox = New System.Windows.Forms.TextBox
        Me.SexoTextBox = New System.Windows.Forms.TextBox
        Me.NascDiaTextBox = New System.Windows.Forms.TextBox
        Me.NascMesTextBox = New System.Windows.Forms.TextBox
        Me.NascAnoTextBox = New System.Windows.Forms.TextBox
        Me.PesoTextBox = New System.Windows.Forms.TextBox
        Me.IdentificacaoTextBox = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.LabelNomeProp4 = New System.Windows.Forms.Label
        Me.RelatorioBanhoTosaTextBox = New System.Windows.Forms.TextBox
        Me.TabPageTabela = New System.Windows.Forms.TabPage
        Me.GroupBoxanimais = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.btnProximo = New System.Windows.Forms.Button
        Me.AnimaisTextBox = New System.Windows.Forms.TextBox
        Me.pnlMensagens = New System.Windows.Forms.Panel
        Me.lblMensagem = New System.Windows.Forms.Label
        CategoriaLabel = New System.Windows.Forms.Label
        LembreteLabel = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        CPFLabel = New System.Windows.Forms.Label
        CidadeLabel = New System.Windows.Forms.Label
        EstadoLabel = New System.Windows.Forms.Label
        EnderecoLabel = New System.Windows.Forms.Label
        EndComercialLabel = New System.Windows.Forms.Label
        BairroLabel = New System.Windows.Forms.Label
        cepLabel = New System.Windows.Forms.Label
        FoneLabel = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        NomeCompletoLabel = New System.Windows.Forms.Label
        NomeAnimalLabel = New System.Windows.Forms.Label
        SexoLabel = New System.Windows.Forms.Label
        EspecieLabel = New System.Windows.Forms.Label
        RacaLabel = New System.Windows.Forms.Label
        PesoLabel = New System.Windows.Forms.Label
        PelagemLabel = New System.Windows.Forms.Label
        IdentificacaoLabel = New System.Windows.Forms.Label
        RelatorioBanhoTosaLabel = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.TabControlanimais.SuspendLayout()
        Me.TabPageProprietario.SuspendLayout()
        Me.GroupBoxProprietario.SuspendLayout()
        Me.TabPageAnimal.SuspendLayout()
        CType(Me.FotoAnimalPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPageTabela.SuspendLayout()
        Me.GroupBoxanimais.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMensagens.SuspendLayout()
        Me.SuspendLayout()
        '
        'CategoriaLabel
        '
        CategoriaLabel.AutoSize = True
        CategoriaLabel.Location = New System.Drawing.Point(468, 115)
        CategoriaLabel.Name = "CategoriaLabel"
        CategoriaLabel.Size = New System.Drawing.Size(38, 13)
        CategoriaLabel.TabIndex = 159
        CategoriaLabel.Text = "Score:"
        '
        'LembreteLabel
        '
        LembreteLabel.AutoSize = True
        LembreteLabel.Location = New System.Drawing.Point(18, 117)
        LembreteLabel.Name = "LembreteLabel"
        LembreteLabel.Size = New System.Drawing.Size(54, 13)
        LembreteLabel.TabIndex = 152
        LembreteLabel.Text = "Lembrete:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(18, 13)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(38, 13)
        Label8.TabIndex = 134
        Label8.Text = "Nome:"
        '
        'CPFLabel
        '
        CPFLabel.AutoSize = True
        CPFLabel.Location = New System.Drawing.Point(564, 13)
        CPFLabel.Name = "CPFLabel"
        CPFLabel.Size = New System.Drawing.Size(30, 13)
        CPFLabel.TabIndex = 136
        CPFLabel.Text = "CPF:"
        '
        'CidadeLabel
        '
        CidadeLabel.AutoSize = True
        CidadeLabel.Location = New System.Drawing.Point(18, 39)
        CidadeLabel.Name = "CidadeLabel"
        CidadeLabel.Size = New System.Drawing.Size(43, 13)
        CidadeLabel.TabIndex = 138
        CidadeLabel.Text = "Cidade:"
        '
        'EstadoLabel
        '
        EstadoLabel.AutoSize = True
        EstadoLabel.Location = New System.Drawing.Point(257, 36)
        EstadoLabel.Name = "EstadoLabel"
        EstadoLabel.Size = New System.Drawing.Size(13, 13)
        EstadoLabel.TabIndex = 140
        EstadoLabel.Text = "_"
        '
        'EnderecoLabel
        '
        EnderecoLabel.AutoSize = True
        EnderecoLabel.Location = New System.Drawing.Point(323, 39)
        EnderecoLabel.Name = "EnderecoLabel"
        EnderecoLabel.Size = New System.Drawing.Size(56, 13)
        EnderecoLabel.TabIndex = 142
        EnderecoLabel.Text = "Endereço:"
        '
        'EndComercialLabel
        '
        EndComercialLabel.AutoSize = True
        EndComercialLabel.Location = New System.Drawing.Point(18, 91)
        EndComercialLabel.Name = "EndComercialLabel"
        EndComercialLabel.Size = New System.Drawing.Size(81, 13)
        EndComercialLabel.TabIndex = 144
        EndComercialLabel.Text = "End. Comercial:"
        '
        'BairroLabel
        '
        BairroLabel.AutoSize = True
        BairroLabel.Location = New System.Drawing.Point(18, 65)
        BairroLabel.Name = "BairroLabel"
        BairroLabel.Size = New System.Drawing.Size(37, 13)
        BairroLabel.TabIndex = 146
        BairroLabel.Text = "Bairro:"
        '
        'cepLabel
        '
        cepLabel.AutoSize = True
        cepLabel.Location = New System.Drawing.Point(276, 65)
        cepLabel.Name = "cepLabel"
        cepLabel.Size = New System.Drawing.Size(31, 13)
        cepLabel.TabIndex = 148
        cepLabel.Text = "CEP:"
        '
        'FoneLabel
        '
        FoneLabel.AutoSize = True
        FoneLabel.Location = New System.Drawing.Point(463, 65)
        FoneLabel.Name = "FoneLabel"
        FoneLabel.Size = New System.Drawing.Size(34, 13)
        FoneLabel.TabIndex = 150
        FoneLabel.Text = "Fone:"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(316, 162)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(20, 13)
        Label6.TabIndex = 227
        Label6.Text = "Kg"
        '
        'NomeCompletoLabel
        '
        NomeCompletoLabel.AutoSize = True
        NomeCompletoLabel.Location = New System.Drawing.Point(39, 53)
        NomeCompletoLabel.Name = "NomeCompletoLabel"
        NomeCompletoLabel.Size = New System.Drawing.Size(63, 13)
        NomeCompletoLabel.TabIndex = 134
        NomeCompletoLabel.Text = "Proprietário:"
        '
        'NomeAnimalLabel
        '
        NomeAnimalLabel.AutoSize = True
        NomeAnimalLabel.Location = New System.Drawing.Point(39, 31)
        NomeAnimalLabel.Name = "NomeAnimalLabel"
        NomeAnimalLabel.Size = New System.Drawing.Size(86, 13)
        NomeAnimalLabel.TabIndex = 136
        NomeAnimalLabel.Text = "Nome do animal:"
        '
        'SexoLabel
        '
        SexoLabel.AutoSize = True
        SexoLabel.Location = New System.Drawing.Point(39, 162)
        SexoLabel.Name = "SexoLabel"
        SexoLabel.Size = New System.Drawing.Size(34, 13)
        SexoLabel.TabIndex = 138
        SexoLabel.Text = "Sexo:"
        '
        'EspecieLabel
        '
        EspecieLabel.AutoSize = True
        EspecieLabel.Location = New System.Drawing.Point(39, 79)
        EspecieLabel.Name = "EspecieLabel"
        EspecieLabel.Size = New System.Drawing.Size(48, 13)
        EspecieLabel.TabIndex = 146
        EspecieLabel.Text = "Espécie:"
        '
        'RacaLabel
        '
        RacaLabel.AutoSize = True
        RacaLabel.Location = New System.Drawing.Point(39, 105)
        RacaLabel.Name = "RacaLabel"
        RacaLabel.Size = New System.Drawing.Size(36, 13)
        RacaLabel.TabIndex = 148
        RacaLabel.Text = "Raça:"
        '
        'PesoLabel
        '
        PesoLabel.AutoSize = True
        PesoLabel.Location = New System.Drawing.Point(192, 165)
        PesoLabel.Name = "PesoLabel"
        PesoLabel.Size = New System.Drawing.Size(34, 13)
        PesoLabel.TabIndex = 150
        PesoLabel.Text = "Peso:"
        '
        'PelagemLabel
        '
        PelagemLabel.AutoSize = True
        PelagemLabel.Location = New System.Drawing.Point(39, 135)
        PelagemLabel.Name = "PelagemLabel"
        PelagemLabel.Size = New System.Drawing.Size(51, 13)
        PelagemLabel.TabIndex = 152
        PelagemLabel.Text = "Pelagem:"
        '
        'IdentificacaoLabel
        '
        IdentificacaoLabel.AutoSize = True
        IdentificacaoLabel.Location = New System.Drawing.Point(247, 27)
        IdentificacaoLabel.Name = "IdentificacaoLabel"
        IdentificacaoLabel.Size = New System.Drawing.Size(56, 13)
        IdentificacaoLabel.TabIndex = 154
        IdentificacaoLabel.Text = "Microchip:"
        '
        'RelatorioBanhoTosaLabel
        '
        RelatorioBanhoTosaLabel.AutoSize = True
        RelatorioBanhoTosaLabel.Location = New System.Drawing.Point(17, 18)
        RelatorioBanhoTosaLabel.Name = "RelatorioBanhoTosaLabel"
        RelatorioBanhoTosaLabel.Size = New System.Drawing.Size(113, 13)
        RelatorioBanhoTosaLabel.TabIndex = 184
        RelatorioBanhoTosaLabel.Text = "Relatório Banho Tosa:"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btncep)
        Me.Panel1.Controls.Add(Me.btnAdicionarMais)
        Me.Panel1.Controls.Add(Me.btnManual)
        Me.Panel1.Controls.Add(Me.btnSair)
        Me.Panel1.Controls.Add(Me.btnGravar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(793, 61)
        Me.Panel1.TabIndex = 12
        '
        'btncep
        '
        Me.btncep.Image = CType(resources.GetObject("btncep.Image"), System.Drawing.Image)
        Me.btncep.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btncep.Location = New System.Drawing.Point(153, 0)
        Me.btncep.Name = "btncep"
        Me.btncep.Size = New System.Drawing.Size(65, 57)
        Me.btncep.TabIndex = 201
        Me.btncep.Text = "CEP"
        Me.btncep.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btncep.UseVisualStyleBackColor = True
        '
        'btnAdicionarMais
        '
        Me.btnAdicionarMais.Image = CType(resources.GetObject("btnAdicionarMais.Image"), System.Drawing.Image)
        Me.btnAdicionarMais.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdicionarMais.Location = New System.Drawing.Point(9, 0)
        Me.btnAdicionarMais.Name = "btnAdicionarMais"
        Me.btnAdicionarMais.Size = New System.Drawing.Size(65, 57)
        Me.btnAdicionarMais.TabIndex = 182
        Me.btnAdicionarMais.Text = "Adicionar+"
        Me.btnAdicionarMais.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAdicionarMais.UseVisualStyleBackColor = True
        '
        'btnManual
        '
        Me.btnManual.Image = My.Resources.Resources.help_icon2
        Me.btnManual.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnManual.Location = New System.Drawing.Point(221, 0)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Size = New System.Drawing.Size(65, 57)
        Me.btnManual.TabIndex = 7
        Me.btnManual.Text = "Manual"
        Me.btnManual.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnManual.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Image = My.Resources.Resources.Sair3
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSair.Location = New System.Drawing.Point(292, 0)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(65, 57)
        Me.btnSair.TabIndex = 6
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'btnGravar
        '
        Me.btnGravar.Image = CType(resources.GetObject("btnGravar.Image"), System.Drawing.Image)
        Me.btnGravar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGravar.Location = New System.Drawing.Point(84, 0)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(65, 57)
        Me.btnGravar.TabIndex = 3
        Me.btnGravar.Text = "Gravar"
        Me.btnGravar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGravar.UseVisualStyleBackColor = True
        '
        'TabControlanimais
        '
        Me.TabControlanimais.Controls.Add(Me.TabPageProprietario)
        Me.TabControlanimais.Controls.Add(Me.TabPageAnimal)
        Me.TabControlanimais.Controls.Add(Me.TabPage3)
        Me.TabControlanimais.Controls.Add(Me.TabPageTabela)
        Me.TabControlanimais.Location = New System.Drawing.Point(11, 67)
        Me.TabControlanimais.Name = "TabControlanimais"
        Me.TabControlanimais.SelectedIndex = 0
        Me.TabControlanimais.Size = New System.Drawing.Size(774, 340)
        Me.TabControlanimais.TabIndex = 13
        '
        'TabPageProprietario
        '
        Me.TabPageProprietario.Controls.Add(Me.GroupBoxProprietario)
        Me.TabPageProprietario.Location = New System.Drawing.Point(4, 22)
        Me.TabPageProprietario.Name = "TabPageProprietario"
        Me.TabPageProprietario.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageProprietario.Size = New System.Drawing.Size(766, 314)
        Me.TabPageProprietario.TabIndex = 7
        Me.TabPageProprietario.Text = "Proprietário"
        Me.TabPageProprietario.UseVisualStyleBackColor = True
        '
        'GroupBoxProprietario
        '
        Me.GroupBoxProprietario.Controls.Add(Me.ClienteBanhoTosaCheckBox)
        Me.GroupBoxProprietario.Controls.Add(CategoriaLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.CategoriaTextBox)
        Me.GroupBoxProprietario.Controls.Add(Me.EmailTextBox)
        Me.GroupBoxProprietario.Controls.Add(Me.Label7)
        Me.GroupBoxProprietario.Controls.Add(LembreteLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.LembreteTextBox)
        Me.GroupBoxProprietario.Controls.Add(Label8)
        Me.GroupBoxProprietario.Controls.Add(Me.NomeCompleto2TextBox)
        Me.GroupBoxProprietario.Controls.Add(CPFLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.CPFTextBox)
        Me.GroupBoxProprietario.Controls.Add(CidadeLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.CidadeTextBox)
        Me.GroupBoxProprietario.Controls.Add(EstadoLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.EstadoTextBox)
        Me.GroupBoxProprietario.Controls.Add(EnderecoLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.EnderecoTextBox)
        Me.GroupBoxProprietario.Controls.Add(EndComercialLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.EndComercialTextBox)
        Me.GroupBoxProprietario.Controls.Add(BairroLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.BairroTextBox)
        Me.GroupBoxProprietario.Controls.Add(cepLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.cepTextBox)
        Me.GroupBoxProprietario.Controls.Add(FoneLabel)
        Me.GroupBoxProprietario.Controls.Add(Me.FoneTextBox)
        Me.GroupBoxProprietario.Location = New System.Drawing.Point(6, 56)
        Me.GroupBoxProprietario.Name = "GroupBoxProprietario"
        Me.GroupBoxProprietario.Size = New System.Drawing.Size(744, 156)
        Me.GroupBoxProprietario.TabIndex = 135
        Me.GroupBoxProprietario.TabStop = False
        '
        'ClienteBanhoTosaCheckBox
        '
        Me.ClienteBanhoTosaCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ClienteBanhoTosaCheckBox.Location = New System.Drawing.Point(597, 110)
        Me.ClienteBanhoTosaCheckBox.Name = "ClienteBanhoTosaCheckBox"
        Me.ClienteBanhoTosaCheckBox.Size = New System.Drawing.Size(138, 24)
        Me.ClienteBanhoTosaCheckBox.TabIndex = 54
        Me.ClienteBanhoTosaCheckBox.Text = "Cliente do banho tosa:"
        Me.ClienteBanhoTosaCheckBox.UseVisualStyleBackColor = True
        '
        'CategoriaTextBox
        '
        Me.CategoriaTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.CategoriaTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CategoriaTextBox.Location = New System.Drawing.Point(512, 114)
        Me.CategoriaTextBox.MaxLength = 1
        Me.CategoriaTextBox.Name = "CategoriaTextBox"
        Me.CategoriaTextBox.Size = New System.Drawing.Size(25, 20)
        Me.CategoriaTextBox.TabIndex = 53
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Location = New System.Drawing.Point(508, 88)
        Me.EmailTextBox.MaxLength = 60
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(227, 20)
        Me.EmailTextBox.TabIndex = 51
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(468, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 154
        Me.Label7.Text = "E-mail:"
        '
        'LembreteTextBox
        '
        Me.LembreteTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LembreteTextBox.Location = New System.Drawing.Point(100, 114)
        Me.LembreteTextBox.MaxLength = 100
        Me.LembreteTextBox.Name = "LembreteTextBox"
        Me.LembreteTextBox.Size = New System.Drawing.Size(344, 20)
        Me.LembreteTextBox.TabIndex = 52
        '
        'NomeCompleto2TextBox
        '
        Me.NomeCompleto2TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NomeCompleto2TextBox.Location = New System.Drawing.Point(100, 10)
        Me.NomeCompleto2TextBox.MaxLength = 50
        Me.NomeCompleto2TextBox.Name = "NomeCompleto2TextBox"
        Me.NomeCompleto2TextBox.Size = New System.Drawing.Size(445, 20)
        Me.NomeCompleto2TextBox.TabIndex = 42
        '
        'CPFTextBox
        '
        Me.CPFTextBox.Location = New System.Drawing.Point(600, 10)
        Me.CPFTextBox.MaxLength = 14
        Me.CPFTextBox.Name = "CPFTextBox"
        Me.CPFTextBox.Size = New System.Drawing.Size(135, 20)
        Me.CPFTextBox.TabIndex = 43
        '
        'CidadeTextBox
        '
        Me.CidadeTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CidadeTextBox.Location = New System.Drawing.Point(100, 36)
        Me.CidadeTextBox.MaxLength = 30
        Me.CidadeTextBox.Name = "CidadeTextBox"
        Me.CidadeTextBox.Size = New System.Drawing.Size(151, 20)
        Me.CidadeTextBox.TabIndex = 44
        '
        'EstadoTextBox
        '
        Me.EstadoTextBox.Location = New System.Drawing.Point(276, 36)
        Me.EstadoTextBox.MaxLength = 2
        Me.EstadoTextBox.Name = "EstadoTextBox"
        Me.EstadoTextBox.Size = New System.Drawing.Size(29, 20)
        Me.EstadoTextBox.TabIndex = 45
        '
        'EnderecoTextBox
        '
        Me.EnderecoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EnderecoTextBox.Location = New System.Drawing.Point(385, 36)
        Me.EnderecoTextBox.MaxLength = 50
        Me.EnderecoTextBox.Name = "EnderecoTextBox"
        Me.EnderecoTextBox.Size = New System.Drawing.Size(350, 20)
        Me.EnderecoTextBox.TabIndex = 46
        '
        'EndComercialTextBox
        '
        Me.EndComercialTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EndComercialTextBox.Location = New System.Drawing.Point(100, 88)
        Me.EndComercialTextBox.MaxLength = 50
        Me.EndComercialTextBox.Name = "EndComercialTextBox"
        Me.EndComercialTextBox.Size = New System.Drawing.Size(344, 20)
        Me.EndComercialTextBox.TabIndex = 50
        '
        'BairroTextBox
        '
        Me.BairroTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.BairroTextBox.Location = New System.Drawing.Point(100, 62)
        Me.BairroTextBox.MaxLength = 40
        Me.BairroTextBox.Name = "BairroTextBox"
        Me.BairroTextBox.Size = New System.Drawing.Size(170, 20)
        Me.BairroTextBox.TabIndex = 47
        '
        'cepTextBox
        '
        Me.cepTextBox.Location = New System.Drawing.Point(317, 62)
        Me.cepTextBox.MaxLength = 10
        Me.cepTextBox.Name = "cepTextBox"
        Me.cepTextBox.Size = New System.Drawing.Size(127, 20)
        Me.cepTextBox.TabIndex = 48
        '
        'FoneTextBox
        '
        Me.FoneTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FoneTextBox.Location = New System.Drawing.Point(505, 62)
        Me.FoneTextBox.MaxLength = 50
        Me.FoneTextBox.Name = "FoneTextBox"
        Me.FoneTextBox.Size = New System.Drawing.Size(230, 20)
        Me.FoneTextBox.TabIndex = 49
        '
        'TabPageAnimal
        '
        Me.TabPageAnimal.Controls.Add(Me.EspecieComboBox)
        Me.TabPageAnimal.Controls.Add(Label6)
        Me.TabPageAnimal.Controls.Add(Me.Label4)
        Me.TabPageAnimal.Controls.Add(Me.Label3)
        Me.TabPageAnimal.Controls.Add(Me.FotoAnimalPictureBox)
        Me.TabPageAnimal.Controls.Add(Me.cmbAnos)
        Me.TabPageAnimal.Controls.Add(Me.txtIdade)
        Me.TabPageAnimal.Controls.Add(Me.Label2)
        Me.TabPageAnimal.Controls.Add(Me.Label1)
        Me.TabPageAnimal.Controls.Add(Me.FotoAnimalComboBox)
        Me.TabPageAnimal.Controls.Add(Me.PelagemComboBox)
        Me.TabPageAnimal.Controls.Add(Me.ObitoCheckBox)
        Me.TabPageAnimal.Controls.Add(Me.RacaComboBox)
        Me.TabPageAnimal.Controls.Add(NomeCompletoLabel)
        Me.TabPageAnimal.Controls.Add(Me.NomeCompletoTextBox)
        Me.TabPageAnimal.Controls.Add(NomeAnimalLabel)
        Me.TabPageAnimal.Controls.Add(Me.NomeAnimalTextBox)
        Me.TabPageAnimal.Controls.Add(SexoLabel)
        Me.TabPageAnimal.Controls.Add(Me.SexoTextBox)
        Me.TabPageAnimal.Controls.Add(Me.NascDiaTextBox)
        Me.TabPageAnimal.Controls.Add(Me.NascMesTextBox)
        Me.TabPageAnimal.Controls.Add(Me.NascAnoTextBox)
        Me.TabPageAnimal.Controls.Add(EspecieLabel)
        Me.TabPageAnimal.Controls.Add(RacaLabel)
        Me.TabPageAnimal.Controls.Add(PesoLabel)
        Me.TabPageAnimal.Controls.Add(Me.PesoTextBox)
        Me.TabPageAnimal.Controls.Add(PelagemLabel)
        Me.TabPageAnimal.Controls.Add(IdentificacaoLabel)
        Me.TabPageAnimal.Controls.Add(Me.IdentificacaoTextBox)
        Me.TabPageAnimal.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAnimal.Name = "TabPageAnimal"
        Me.TabPageAnimal.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAnimal.Size = New System.Drawing.Size(766, 314)
        Me.TabPageAnimal.TabIndex = 0
        Me.TabPageAnimal.Text = "Animal"
        Me.TabPageAnimal.UseVisualStyleBackColor = True
        '
        'EspecieComboBox
        '
        Me.EspecieComboBox.FormattingEnabled = True
        Me.EspecieComboBox.Location = New System.Drawing.Point(131, 75)
        Me.EspecieComboBox.MaxLength = 6
        Me.EspecieComboBox.Name = "EspecieComboBox"
        Me.EspecieComboBox.Size = New System.Drawing.Size(381, 21)
        Me.EspecieComboBox.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(169, 218)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 13)
        Me.Label4.TabIndex = 226
        Me.Label4.Text = "/"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(228, 218)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 13)
        Me.Label3.TabIndex = 225
        Me.Label3.Text = "/"
        '
        'FotoAnimalPictureBox
        '
        Me.FotoAnimalPictureBox.Location = New System.Drawing.Point(565, 24)
        Me.FotoAnimalPictureBox.Name = "FotoAnimalPictureBox"
        Me.FotoAnimalPictureBox.Size = New System.Drawing.Size(157, 211)
        Me.FotoAnimalPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoAnimalPictureBox.TabIndex = 224
        Me.FotoAnimalPictureBox.TabStop = False
        '
        'cmbAnos
        '
        Me.cmbAnos.FormattingEnabled = True
        Me.cmbAnos.Items.AddRange(New Object() {"anos", "meses", "dias"})
        Me.cmbAnos.Location = New System.Drawing.Point(228, 188)
        Me.cmbAnos.Name = "cmbAnos"
        Me.cmbAnos.Size = New System.Drawing.Size(108, 21)
        Me.cmbAnos.TabIndex = 9
        Me.cmbAnos.Text = "anos"
        '
        'txtIdade
        '
        Me.txtIdade.Location = New System.Drawing.Point(131, 189)
        Me.txtIdade.Name = "txtIdade"
        Me.txtIdade.Size = New System.Drawing.Size(91, 20)
        Me.txtIdade.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 221
        Me.Label2.Text = "Idade:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 218)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 220
        Me.Label1.Text = "Nascimento:"
        '
        'FotoAnimalComboBox
        '
        Me.FotoAnimalComboBox.FormattingEnabled = True
        Me.FotoAnimalComboBox.Location = New System.Drawing.Point(565, 252)
        Me.FotoAnimalComboBox.MaxLength = 50
        Me.FotoAnimalComboBox.Name = "FotoAnimalComboBox"
        Me.FotoAnimalComboBox.Size = New System.Drawing.Size(157, 21)
        Me.FotoAnimalComboBox.TabIndex = 14
        Me.FotoAnimalComboBox.Text = "logotipo.png"
        '
        'PelagemComboBox
        '
        Me.PelagemComboBox.FormattingEnabled = True
        Me.PelagemComboBox.Items.AddRange(New Object() {"ABRICÓ", "AMARELA", "BRANCA", "CAPA PRETA", "CARACTERÍSTICA", "CARAMELO", "CINZA", "MARROM", "PRETA", "PRETA/BRANCA", "PRETA/MARROM", "SAL E PIMENTA", "TRICOLOR"})
        Me.PelagemComboBox.Location = New System.Drawing.Point(131, 132)
        Me.PelagemComboBox.MaxLength = 25
        Me.PelagemComboBox.Name = "PelagemComboBox"
        Me.PelagemComboBox.Size = New System.Drawing.Size(381, 21)
        Me.PelagemComboBox.TabIndex = 5
        '
        'ObitoCheckBox
        '
        Me.ObitoCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ObitoCheckBox.Location = New System.Drawing.Point(42, 241)
        Me.ObitoCheckBox.Name = "ObitoCheckBox"
        Me.ObitoCheckBox.Size = New System.Drawing.Size(104, 32)
        Me.ObitoCheckBox.TabIndex = 13
        Me.ObitoCheckBox.Text = "Óbito"
        Me.ObitoCheckBox.UseVisualStyleBackColor = True
        '
        'RacaComboBox
        '
        Me.RacaComboBox.FormattingEnabled = True
        Me.RacaComboBox.Location = New System.Drawing.Point(131, 102)
        Me.RacaComboBox.MaxLength = 25
        Me.RacaComboBox.Name = "RacaComboBox"
        Me.RacaComboBox.Size = New System.Drawing.Size(381, 21)
        Me.RacaComboBox.TabIndex = 4
        '
        'NomeCompletoTextBox
        '
        Me.NomeCompletoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NomeCompletoTextBox.Enabled = False
        Me.NomeCompletoTextBox.Location = New System.Drawing.Point(131, 50)
        Me.NomeCompletoTextBox.MaxLength = 50
        Me.NomeCompletoTextBox.Name = "NomeCompletoTextBox"
        Me.NomeCompletoTextBox.Size = New System.Drawing.Size(381, 20)
        Me.NomeCompletoTextBox.TabIndex = 2
        '
        'NomeAnimalTextBox
        '
        Me.NomeAnimalTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NomeAnimalTextBox.Location = New System.Drawing.Point(131, 24)
        Me.NomeAnimalTextBox.MaxLength = 25
        Me.NomeAnimalTextBox.Name = "NomeAnimalTextBox"
        Me.NomeAnimalTextBox.Size = New System.Drawing.Size(95, 20)
        Me.NomeAnimalTextBox.TabIndex = 0
        '
        'SexoTextBox
        '
        Me.SexoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SexoTextBox.Location = New System.Drawing.Point(131, 159)
        Me.SexoTextBox.MaxLength = 1
        Me.SexoTextBox.Name = "SexoTextBox"
        Me.SexoTextBox.Size = New System.Drawing.Size(38, 20)
        Me.SexoTextBox.TabIndex = 6
        '
        'NascDiaTextBox
        '
        Me.NascDiaTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NascDiaTextBox.Location = New System.Drawing.Point(130, 215)
        Me.NascDiaTextBox.MaxLength = 2
        Me.NascDiaTextBox.Name = "NascDiaTextBox"
        Me.NascDiaTextBox.Size = New System.Drawing.Size(35, 20)
        Me.NascDiaTextBox.TabIndex = 10
        '
        'NascMesTextBox
        '
        Me.NascMesTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NascMesTextBox.Location = New System.Drawing.Point(187, 215)
        Me.NascMesTextBox.MaxLength = 2
        Me.NascMesTextBox.Name = "NascMesTextBox"
        Me.NascMesTextBox.Size = New System.Drawing.Size(35, 20)
        Me.NascMesTextBox.TabIndex = 11
        '
        'NascAnoTextBox
        '
        Me.NascAnoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NascAnoTextBox.Location = New System.Drawing.Point(246, 215)
        Me.NascAnoTextBox.MaxLength = 4
        Me.NascAnoTextBox.Name = "NascAnoTextBox"
        Me.NascAnoTextBox.Size = New System.Drawing.Size(90, 20)
        Me.NascAnoTextBox.TabIndex = 12
        '
        'PesoTextBox
        '
        Me.PesoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PesoTextBox.Location = New System.Drawing.Point(232, 159)
        Me.PesoTextBox.MaxLength = 10
        Me.PesoTextBox.Name = "PesoTextBox"
        Me.PesoTextBox.Size = New System.Drawing.Size(72, 20)
        Me.PesoTextBox.TabIndex = 7
        '
        'IdentificacaoTextBox
        '
        Me.IdentificacaoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IdentificacaoTextBox.Location = New System.Drawing.Point(305, 24)
        Me.IdentificacaoTextBox.MaxLength = 15
        Me.IdentificacaoTextBox.Name = "IdentificacaoTextBox"
        Me.IdentificacaoTextBox.Size = New System.Drawing.Size(207, 20)
        Me.IdentificacaoTextBox.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LabelNomeProp4)
        Me.TabPage3.Controls.Add(RelatorioBanhoTosaLabel)
        Me.TabPage3.Controls.Add(Me.RelatorioBanhoTosaTextBox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(766, 314)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Tosa"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LabelNomeProp4
        '
        Me.LabelNomeProp4.AutoSize = True
        Me.LabelNomeProp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNomeProp4.Location = New System.Drawing.Point(388, 18)
        Me.LabelNomeProp4.Name = "LabelNomeProp4"
        Me.LabelNomeProp4.Size = New System.Drawing.Size(65, 13)
        Me.LabelNomeProp4.TabIndex = 186
        Me.LabelNomeProp4.Text = "NomeProp"
        '
        'RelatorioBanhoTosaTextBox
        '
        Me.RelatorioBanhoTosaTextBox.Location = New System.Drawing.Point(20, 37)
        Me.RelatorioBanhoTosaTextBox.Multiline = True
        Me.RelatorioBanhoTosaTextBox.Name = "RelatorioBanhoTosaTextBox"
        Me.RelatorioBanhoTosaTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.RelatorioBanhoTosaTextBox.Size = New System.Drawing.Size(716, 249)
        Me.RelatorioBanhoTosaTextBox.TabIndex = 32
        '
        'TabPageTabela
        '
        Me.TabPageTabela.Controls.Add(Me.GroupBoxanimais)
        Me.TabPageTabela.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTabela.Name = "TabPageTabela"
        Me.TabPageTabela.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTabela.Size = New System.Drawing.Size(766, 314)
        Me.TabPageTabela.TabIndex = 8
        Me.TabPageTabela.Text = "Tabela"
        Me.TabPageTabela.UseVisualStyleBackColor = True
        '
        'GroupBoxanimais
        '
        Me.GroupBoxanimais.Controls.Add(Me.DataGridView1)
        Me.GroupBoxanimais.Location = New System.Drawing.Point(25, 22)
        Me.GroupBoxanimais.Name = "GroupBoxanimais"
        Me.GroupBoxanimais.Size = New System.Drawing.Size(717, 268)
        Me.GroupBoxanimais.TabIndex = 163
        Me.GroupBoxanimais.TabStop = False
        Me.GroupBoxanimais.Text = "Animais"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(15, 19)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(686, 232)
        Me.DataGridView1.TabIndex = 0
        '
        'btnAnterior
        '
        Me.btnAnterior.Location = New System.Drawing.Point(255, 413)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(20, 20)
        Me.btnAnterior.TabIndex = 19
        Me.btnAnterior.Text = "<"
        Me.btnAnterior.UseVisualStyleBackColor = True
        '
        'btnProximo
        '
        Me.btnProximo.Location = New System.Drawing.Point(450, 413)
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.Size = New System.Drawing.Size(20, 20)
        Me.btnProximo.TabIndex = 18
        Me.btnProximo.Text = ">"
        Me.btnProximo.UseVisualStyleBackColor = True
        '
        'AnimaisTextBox
        '
        Me.AnimaisTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnimaisTextBox.Location = New System.Drawing.Point(281, 413)
        Me.AnimaisTextBox.Name = "AnimaisTextBox"
        Me.AnimaisTextBox.Size = New System.Drawing.Size(163, 20)
        Me.AnimaisTextBox.TabIndex = 17
        Me.AnimaisTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlMensagens
        '
        Me.pnlMensagens.BackColor = System.Drawing.SystemColors.Info
        Me.pnlMensagens.Controls.Add(Me.lblMensagem)
        Me.pnlMensagens.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMensagens.Location = New System.Drawing.Point(0, 440)
        Me.pnlMensagens.Name = "pnlMensagens"
        Me.pnlMensagens.Size = New System.Drawing.Size(793, 20)
        Me.pnlMensagens.TabIndex = 20
        '
        'lblMensagem
        '
        Me.lblMensagem.AutoSize = True
        Me.lblMensagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensagem.Location = New System.Drawing.Point(3, 2)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(67, 13)
        Me.lblMensagem.TabIndex = 0
        Me.lblMensagem.Text = "Mensagem"
        '
        'FormBtCadAnCli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 460)
        Me.Controls.Add(Me.pnlMensagens)
        Me.Controls.Add(Me.btnAnterior)
        Me.Controls.Add(Me.btnProximo)
        Me.Controls.Add(Me.AnimaisTextBox)
        Me.Controls.Add(Me.TabControlanimais)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormBtCadAnCli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro - Proprietário e Animais"
        Me.Panel1.ResumeLayout(False)
        Me.TabControlanimais.ResumeLayout(False)
        Me.TabPageProprietario.ResumeLayout(False)
        Me.GroupBoxProprietario.ResumeLayout(False)
        Me.GroupBoxProprietario.PerformLayout()
        Me.TabPageAnimal.ResumeLayout(False)
        Me.TabPageAnimal.PerformLayout()
        CType(Me.FotoAnimalPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPageTabela.ResumeLayout(False)
        Me.GroupBoxanimais.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMensagens.ResumeLayout(False)
        Me.pnlMensagens.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Protected WithEvents btncep As System.Windows.Forms.Button
    Protected WithEvents btnAdicionarMais As System.Windows.Forms.Button
    Protected WithEvents btnManual As System.Windows.Forms.Button
    Protected WithEvents btnSair As System.Windows.Forms.Button
    Protected WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents TabControlanimais As System.Windows.Forms.TabControl
    Friend WithEvents TabPageProprietario As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxProprietario As System.Windows.Forms.GroupBox
    Friend WithEvents ClienteBanhoTosaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CategoriaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LembreteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomeCompleto2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CPFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CidadeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EstadoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EnderecoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EndComercialTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BairroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cepTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPageAnimal As System.Windows.Forms.TabPage
    Friend WithEvents EspecieComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FotoAnimalPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents cmbAnos As System.Windows.Forms.ComboBox
    Friend WithEvents txtIdade As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FotoAnimalComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PelagemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ObitoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RacaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NomeCompletoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomeAnimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SexoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NascDiaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NascMesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NascAnoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PesoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IdentificacaoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents LabelNomeProp4 As System.Windows.Forms.Label
    Friend WithEvents RelatorioBanhoTosaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPageTabela As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxanimais As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents btnProximo As System.Windows.Forms.Button
    Friend WithEvents AnimaisTextBox As System.Windows.Forms.TextBox
    Friend WithEvents pnlMensagens As System.Windows.Forms.Panel
    Protected WithEvents lblMensagem As System.Windows.Forms.Label
End Class
