<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPesqcep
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelPesquisa = New System.Windows.Forms.Label()
        Me.TextBoxPesquisa = New System.Windows.Forms.TextBox()
        Me.RadioButtonEndereco = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCep = New System.Windows.Forms.RadioButton()
        Me.btnPesquisar = New System.Windows.Forms.Button()
        Me.DataGridViewCeps = New System.Windows.Forms.DataGridView()
        Me.btnEscolher = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        CType(Me.DataGridViewCeps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelPesquisa
        '
        Me.LabelPesquisa.AutoSize = True
        Me.LabelPesquisa.Location = New System.Drawing.Point(12, 15)
        Me.LabelPesquisa.Name = "LabelPesquisa"
        Me.LabelPesquisa.Text = "Pesquisar:"
        '
        'TextBoxPesquisa
        '
        Me.TextBoxPesquisa.Location = New System.Drawing.Point(80, 12)
        Me.TextBoxPesquisa.Name = "TextBoxPesquisa"
        Me.TextBoxPesquisa.Size = New System.Drawing.Size(260, 20)
        Me.TextBoxPesquisa.TabIndex = 0
        '
        'RadioButtonEndereco
        '
        Me.RadioButtonEndereco.Checked = True
        Me.RadioButtonEndereco.Location = New System.Drawing.Point(350, 13)
        Me.RadioButtonEndereco.Name = "RadioButtonEndereco"
        Me.RadioButtonEndereco.Size = New System.Drawing.Size(78, 18)
        Me.RadioButtonEndereco.TabIndex = 1
        Me.RadioButtonEndereco.TabStop = True
        Me.RadioButtonEndereco.Text = "Endereço"
        '
        'RadioButtonCep
        '
        Me.RadioButtonCep.Location = New System.Drawing.Point(432, 13)
        Me.RadioButtonCep.Name = "RadioButtonCep"
        Me.RadioButtonCep.Size = New System.Drawing.Size(52, 18)
        Me.RadioButtonCep.TabIndex = 2
        Me.RadioButtonCep.Text = "CEP"
        '
        'btnPesquisar
        '
        Me.btnPesquisar.Location = New System.Drawing.Point(490, 10)
        Me.btnPesquisar.Name = "btnPesquisar"
        Me.btnPesquisar.Size = New System.Drawing.Size(82, 24)
        Me.btnPesquisar.TabIndex = 3
        Me.btnPesquisar.Text = "Pesquisar"
        '
        'DataGridViewCeps
        '
        Me.DataGridViewCeps.AllowUserToAddRows = False
        Me.DataGridViewCeps.AllowUserToDeleteRows = False
        Me.DataGridViewCeps.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCeps.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCeps.Location = New System.Drawing.Point(12, 42)
        Me.DataGridViewCeps.MultiSelect = False
        Me.DataGridViewCeps.Name = "DataGridViewCeps"
        Me.DataGridViewCeps.ReadOnly = True
        Me.DataGridViewCeps.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewCeps.Size = New System.Drawing.Size(560, 280)
        Me.DataGridViewCeps.TabIndex = 4
        '
        'btnEscolher
        '
        Me.btnEscolher.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscolher.Location = New System.Drawing.Point(402, 330)
        Me.btnEscolher.Name = "btnEscolher"
        Me.btnEscolher.Size = New System.Drawing.Size(82, 26)
        Me.btnEscolher.TabIndex = 5
        Me.btnEscolher.Text = "Escolher"
        '
        'btnSair
        '
        Me.btnSair.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSair.Location = New System.Drawing.Point(490, 330)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(82, 26)
        Me.btnSair.TabIndex = 6
        Me.btnSair.Text = "Sair"
        '
        'FormPesqcep
        '
        Me.AcceptButton = Me.btnPesquisar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnSair
        Me.ClientSize = New System.Drawing.Size(584, 366)
        Me.Controls.Add(Me.LabelPesquisa)
        Me.Controls.Add(Me.TextBoxPesquisa)
        Me.Controls.Add(Me.RadioButtonEndereco)
        Me.Controls.Add(Me.RadioButtonCep)
        Me.Controls.Add(Me.btnPesquisar)
        Me.Controls.Add(Me.DataGridViewCeps)
        Me.Controls.Add(Me.btnEscolher)
        Me.Controls.Add(Me.btnSair)
        Me.MinimizeBox = False
        Me.Name = "FormPesqcep"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de cep e endereços"
        CType(Me.DataGridViewCeps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelPesquisa As System.Windows.Forms.Label
    Friend WithEvents TextBoxPesquisa As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonEndereco As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCep As System.Windows.Forms.RadioButton
    Friend WithEvents btnPesquisar As System.Windows.Forms.Button
    Friend WithEvents DataGridViewCeps As System.Windows.Forms.DataGridView
    Friend WithEvents btnEscolher As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
End Class
