<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormusuariosCadastro
    Inherits System.Windows.Forms.Form

    'Form substitui o método Dispose para limpar a lista de componentes.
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
        Dim UsuarioLabel As System.Windows.Forms.Label
        Dim NivelAcessoLabel As System.Windows.Forms.Label
        Dim ProfissaoLabel As System.Windows.Forms.Label
        Dim SenhaLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormusuariosCadastro))
        Me.SenhaTextBox = New System.Windows.Forms.TextBox()
        Me.UsuarioComboBox = New System.Windows.Forms.ComboBox()
        Me.NivelAcessoComboBox = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProfissaoComboBox = New System.Windows.Forms.ComboBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        UsuarioLabel = New System.Windows.Forms.Label()
        NivelAcessoLabel = New System.Windows.Forms.Label()
        ProfissaoLabel = New System.Windows.Forms.Label()
        SenhaLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UsuarioLabel
        '
        UsuarioLabel.AutoSize = True
        UsuarioLabel.Location = New System.Drawing.Point(12, 16)
        UsuarioLabel.Name = "UsuarioLabel"
        UsuarioLabel.Size = New System.Drawing.Size(46, 13)
        UsuarioLabel.TabIndex = 1
        UsuarioLabel.Text = "Usuário:"
        '
        'NivelAcessoLabel
        '
        NivelAcessoLabel.AutoSize = True
        NivelAcessoLabel.Location = New System.Drawing.Point(164, 68)
        NivelAcessoLabel.Name = "NivelAcessoLabel"
        NivelAcessoLabel.Size = New System.Drawing.Size(74, 13)
        NivelAcessoLabel.TabIndex = 3
        NivelAcessoLabel.Text = "Nível Acesso:"
        '
        'ProfissaoLabel
        '
        ProfissaoLabel.AutoSize = True
        ProfissaoLabel.Location = New System.Drawing.Point(11, 69)
        ProfissaoLabel.Name = "ProfissaoLabel"
        ProfissaoLabel.Size = New System.Drawing.Size(53, 13)
        ProfissaoLabel.TabIndex = 5
        ProfissaoLabel.Text = "Profissão:"
        '
        'SenhaLabel
        '
        SenhaLabel.AutoSize = True
        SenhaLabel.Location = New System.Drawing.Point(12, 42)
        SenhaLabel.Name = "SenhaLabel"
        SenhaLabel.Size = New System.Drawing.Size(41, 13)
        SenhaLabel.TabIndex = 7
        SenhaLabel.Text = "Senha:"
        '
        'SenhaTextBox
        '
        Me.SenhaTextBox.Location = New System.Drawing.Point(70, 39)
        Me.SenhaTextBox.MaxLength = 6
        Me.SenhaTextBox.Name = "SenhaTextBox"
        Me.SenhaTextBox.Size = New System.Drawing.Size(235, 20)
        Me.SenhaTextBox.TabIndex = 8
        '
        'UsuarioComboBox
        '
        Me.UsuarioComboBox.FormattingEnabled = True
        Me.UsuarioComboBox.Location = New System.Drawing.Point(70, 13)
        Me.UsuarioComboBox.MaxLength = 50
        Me.UsuarioComboBox.Name = "UsuarioComboBox"
        Me.UsuarioComboBox.Size = New System.Drawing.Size(235, 21)
        Me.UsuarioComboBox.TabIndex = 9
        '
        'NivelAcessoComboBox
        '
        Me.NivelAcessoComboBox.FormattingEnabled = True
        Me.NivelAcessoComboBox.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.NivelAcessoComboBox.Location = New System.Drawing.Point(232, 65)
        Me.NivelAcessoComboBox.MaxLength = 1
        Me.NivelAcessoComboBox.Name = "NivelAcessoComboBox"
        Me.NivelAcessoComboBox.Size = New System.Drawing.Size(73, 21)
        Me.NivelAcessoComboBox.TabIndex = 10
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 113)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(293, 98)
        Me.TextBox1.TabIndex = 11
        Me.TextBox1.Text = "0 - Nada" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 - Agenda de banho e tosa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 - Venda no " & _
    "pet shop" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 - Controle de estoque" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4 - Clínica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5 - Con" & _
    "tabilidade" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6 - Configurações "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Permissões (Nível de acesso - 0 a 6):"
        '
        'ProfissaoComboBox
        '
        Me.ProfissaoComboBox.FormattingEnabled = True
        Me.ProfissaoComboBox.Items.AddRange(New Object() {"Veterinário", "Secretário", "Assistente", "Tosador", "Vendedor"})
        Me.ProfissaoComboBox.Location = New System.Drawing.Point(70, 65)
        Me.ProfissaoComboBox.MaxLength = 25
        Me.ProfissaoComboBox.Name = "ProfissaoComboBox"
        Me.ProfissaoComboBox.Size = New System.Drawing.Size(88, 21)
        Me.ProfissaoComboBox.TabIndex = 13
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = My.Resources.Resources.Cancelar
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(217, 222)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(86, 31)
        Me.btnCancelar.TabIndex = 15
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.OK
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(78, 222)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(65, 31)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "Ok"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'FormusuariosCadastro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(315, 265)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.ProfissaoComboBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.NivelAcessoComboBox)
        Me.Controls.Add(Me.UsuarioComboBox)
        Me.Controls.Add(UsuarioLabel)
        Me.Controls.Add(NivelAcessoLabel)
        Me.Controls.Add(ProfissaoLabel)
        Me.Controls.Add(SenhaLabel)
        Me.Controls.Add(Me.SenhaTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormusuariosCadastro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Usuários"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SenhaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UsuarioComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NivelAcessoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProfissaoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
