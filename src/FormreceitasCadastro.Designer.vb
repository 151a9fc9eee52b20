<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormreceitasCadastro
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormreceitasCadastro))
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.TextBoxReceita = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxANIMAL = New System.Windows.Forms.TextBox()
        Me.TextBoxPROPRIETARIO = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceitaRápidaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisualizarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditorDeTextoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnListar = New System.Windows.Forms.Button()
        Me.btnMedicamentos = New System.Windows.Forms.Button()
        Me.btnEditorTexto = New System.Windows.Forms.Button()
        Me.ButtonImprimir = New System.Windows.Forms.Button()
        Me.btnManual = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.btnExcluir = New System.Windows.Forms.Button()
        Me.btnVisualizar = New System.Windows.Forms.Button()
        Me.btnRecRapida = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxEnderecoCompleto = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxDescricao = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NomeReceitaTextBox = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'TextBoxReceita
        '
        Me.TextBoxReceita.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReceita.Location = New System.Drawing.Point(93, 263)
        Me.TextBoxReceita.Multiline = True
        Me.TextBoxReceita.Name = "TextBoxReceita"
        Me.TextBoxReceita.Size = New System.Drawing.Size(402, 334)
        Me.TextBoxReceita.TabIndex = 38
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(26, 98)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(68, 82)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(100, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Para o animal:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(100, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Propriedade de:"
        '
        'TextBoxANIMAL
        '
        Me.TextBoxANIMAL.Location = New System.Drawing.Point(191, 127)
        Me.TextBoxANIMAL.Name = "TextBoxANIMAL"
        Me.TextBoxANIMAL.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxANIMAL.TabIndex = 34
        '
        'TextBoxPROPRIETARIO
        '
        Me.TextBoxPROPRIETARIO.Location = New System.Drawing.Point(191, 193)
        Me.TextBoxPROPRIETARIO.Name = "TextBoxPROPRIETARIO"
        Me.TextBoxPROPRIETARIO.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxPROPRIETARIO.TabIndex = 36
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(612, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReceitaRápidaToolStripMenuItem, Me.ListarToolStripMenuItem, Me.VisualizarToolStripMenuItem, Me.EditorDeTextoToolStripMenuItem, Me.ImprimirToolStripMenuItem, Me.SairToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.None
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(61, 20)
        Me.ToolStripMenuItem1.Text = "Arquivo"
        '
        'ReceitaRápidaToolStripMenuItem
        '
        Me.ReceitaRápidaToolStripMenuItem.Name = "ReceitaRápidaToolStripMenuItem"
        Me.ReceitaRápidaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReceitaRápidaToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ReceitaRápidaToolStripMenuItem.Text = "Receita Rápida"
        '
        'ListarToolStripMenuItem
        '
        Me.ListarToolStripMenuItem.Name = "ListarToolStripMenuItem"
        Me.ListarToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.ListarToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ListarToolStripMenuItem.Text = "Listar"
        '
        'VisualizarToolStripMenuItem
        '
        Me.VisualizarToolStripMenuItem.Name = "VisualizarToolStripMenuItem"
        Me.VisualizarToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.VisualizarToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.VisualizarToolStripMenuItem.Text = "Visualizar"
        '
        'EditorDeTextoToolStripMenuItem
        '
        Me.EditorDeTextoToolStripMenuItem.Name = "EditorDeTextoToolStripMenuItem"
        Me.EditorDeTextoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.EditorDeTextoToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.EditorDeTextoToolStripMenuItem.Text = "Editor de texto"
        Me.EditorDeTextoToolStripMenuItem.ToolTipText = "Ctrl + W"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        Me.ImprimirToolStripMenuItem.ToolTipText = "Ctrl + P"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SairToolStripMenuItem.Text = "Sair"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnListar)
        Me.Panel1.Controls.Add(Me.btnMedicamentos)
        Me.Panel1.Controls.Add(Me.btnEditorTexto)
        Me.Panel1.Controls.Add(Me.ButtonImprimir)
        Me.Panel1.Controls.Add(Me.btnManual)
        Me.Panel1.Controls.Add(Me.btnSair)
        Me.Panel1.Controls.Add(Me.btnExcluir)
        Me.Panel1.Controls.Add(Me.btnVisualizar)
        Me.Panel1.Controls.Add(Me.btnRecRapida)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(612, 63)
        Me.Panel1.TabIndex = 26
        '
        'btnListar
        '
        Me.btnListar.Image = My.Resources.Resources.tabela
        Me.btnListar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnListar.Location = New System.Drawing.Point(65, 0)
        Me.btnListar.Name = "btnListar"
        Me.btnListar.Size = New System.Drawing.Size(57, 57)
        Me.btnListar.TabIndex = 12
        Me.btnListar.Text = "Listar"
        Me.btnListar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnListar.UseVisualStyleBackColor = True
        '
        'btnMedicamentos
        '
        Me.btnMedicamentos.Image = My.Resources.Resources.medicamentos
        Me.btnMedicamentos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMedicamentos.Location = New System.Drawing.Point(128, 0)
        Me.btnMedicamentos.Name = "btnMedicamentos"
        Me.btnMedicamentos.Size = New System.Drawing.Size(57, 57)
        Me.btnMedicamentos.TabIndex = 11
        Me.btnMedicamentos.Text = "Medic."
        Me.btnMedicamentos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMedicamentos.UseVisualStyleBackColor = True
        '
        'btnEditorTexto
        '
        Me.btnEditorTexto.Image = My.Resources.Resources.EditorDeTexto
        Me.btnEditorTexto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEditorTexto.Location = New System.Drawing.Point(314, 0)
        Me.btnEditorTexto.Name = "btnEditorTexto"
        Me.btnEditorTexto.Size = New System.Drawing.Size(57, 57)
        Me.btnEditorTexto.TabIndex = 9
        Me.btnEditorTexto.Text = "Editor"
        Me.btnEditorTexto.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEditorTexto.UseVisualStyleBackColor = True
        '
        'ButtonImprimir
        '
        Me.ButtonImprimir.Image = My.Resources.Resources.Imprimir
        Me.ButtonImprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonImprimir.Location = New System.Drawing.Point(251, 0)
        Me.ButtonImprimir.Name = "ButtonImprimir"
        Me.ButtonImprimir.Size = New System.Drawing.Size(57, 57)
        Me.ButtonImprimir.TabIndex = 8
        Me.ButtonImprimir.Text = "Imprimir"
        Me.ButtonImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonImprimir.UseVisualStyleBackColor = True
        '
        'btnManual
        '
        Me.btnManual.Image = My.Resources.Resources.help_icon2
        Me.btnManual.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnManual.Location = New System.Drawing.Point(443, 0)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Size = New System.Drawing.Size(57, 57)
        Me.btnManual.TabIndex = 6
        Me.btnManual.Text = "Manual"
        Me.btnManual.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnManual.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Image = My.Resources.Resources.Sair3
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSair.Location = New System.Drawing.Point(506, 0)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(57, 57)
        Me.btnSair.TabIndex = 7
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'btnExcluir
        '
        Me.btnExcluir.Image = My.Resources.Resources.Excluir
        Me.btnExcluir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnExcluir.Location = New System.Drawing.Point(380, 0)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(57, 57)
        Me.btnExcluir.TabIndex = 3
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnExcluir.UseVisualStyleBackColor = True
        '
        'btnVisualizar
        '
        Me.btnVisualizar.Image = CType(resources.GetObject("btnVisualizar.Image"), System.Drawing.Image)
        Me.btnVisualizar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVisualizar.Location = New System.Drawing.Point(188, 0)
        Me.btnVisualizar.Name = "btnVisualizar"
        Me.btnVisualizar.Size = New System.Drawing.Size(57, 57)
        Me.btnVisualizar.TabIndex = 2
        Me.btnVisualizar.Text = "Ver"
        Me.btnVisualizar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVisualizar.UseVisualStyleBackColor = True
        '
        'btnRecRapida
        '
        Me.btnRecRapida.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRecRapida.Image = My.Resources.Resources.raioG2
        Me.btnRecRapida.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRecRapida.Location = New System.Drawing.Point(3, 0)
        Me.btnRecRapida.Name = "btnRecRapida"
        Me.btnRecRapida.Size = New System.Drawing.Size(57, 57)
        Me.btnRecRapida.TabIndex = 1
        Me.btnRecRapida.Text = "Rápida"
        Me.btnRecRapida.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRecRapida.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(100, 222)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Endereço:"
        '
        'TextBoxEnderecoCompleto
        '
        Me.TextBoxEnderecoCompleto.Location = New System.Drawing.Point(191, 219)
        Me.TextBoxEnderecoCompleto.Multiline = True
        Me.TextBoxEnderecoCompleto.Name = "TextBoxEnderecoCompleto"
        Me.TextBoxEnderecoCompleto.Size = New System.Drawing.Size(304, 38)
        Me.TextBoxEnderecoCompleto.TabIndex = 37
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(100, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Descrição:"
        '
        'TextBoxDescricao
        '
        Me.TextBoxDescricao.Location = New System.Drawing.Point(191, 155)
        Me.TextBoxDescricao.Multiline = True
        Me.TextBoxDescricao.Name = "TextBoxDescricao"
        Me.TextBoxDescricao.Size = New System.Drawing.Size(304, 33)
        Me.TextBoxDescricao.TabIndex = 35
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(100, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Receita:"
        '
        'NomeReceitaTextBox
        '
        Me.NomeReceitaTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeReceitaTextBox.Location = New System.Drawing.Point(191, 98)
        Me.NomeReceitaTextBox.MaxLength = 50
        Me.NomeReceitaTextBox.Name = "NomeReceitaTextBox"
        Me.NomeReceitaTextBox.Size = New System.Drawing.Size(304, 22)
        Me.NomeReceitaTextBox.TabIndex = 33
        '
        'FormreceitasCadastro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 619)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NomeReceitaTextBox)
        Me.Controls.Add(Me.TextBoxDescricao)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxEnderecoCompleto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBoxPROPRIETARIO)
        Me.Controls.Add(Me.TextBoxANIMAL)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBoxReceita)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormreceitasCadastro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receitas"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TextBoxReceita As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxANIMAL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPROPRIETARIO As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceitaRápidaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualizarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditorDeTextoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Protected WithEvents ButtonImprimir As System.Windows.Forms.Button
    Protected WithEvents btnManual As System.Windows.Forms.Button
    Protected WithEvents btnSair As System.Windows.Forms.Button
    Protected WithEvents btnExcluir As System.Windows.Forms.Button
    Protected WithEvents btnVisualizar As System.Windows.Forms.Button
    Protected WithEvents btnRecRapida As System.Windows.Forms.Button
    Protected WithEvents btnEditorTexto As System.Windows.Forms.Button
    Friend WithEvents btnMedicamentos As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEnderecoCompleto As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescricao As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NomeReceitaTextBox As System.Windows.Forms.TextBox
    Protected WithEvents btnListar As System.Windows.Forms.Button
    Friend WithEvents ListarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
