<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGmail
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
        Me.LabelPara = New System.Windows.Forms.Label()
        Me.ParaTextBox = New System.Windows.Forms.TextBox()
        Me.LabelAssunto = New System.Windows.Forms.Label()
        Me.AssuntoTextBox = New System.Windows.Forms.TextBox()
        Me.MensagemTextBox = New System.Windows.Forms.TextBox()
        Me.btnEnviar = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelPara
        '
        Me.LabelPara.AutoSize = True
        Me.LabelPara.Location = New System.Drawing.Point(12, 15)
        Me.LabelPara.Name = "LabelPara"
        Me.LabelPara.Text = "Para:"
        '
        'ParaTextBox
        '
        Me.ParaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ParaTextBox.Location = New System.Drawing.Point(70, 12)
        Me.ParaTextBox.Name = "ParaTextBox"
        Me.ParaTextBox.Size = New System.Drawing.Size(500, 20)
        Me.ParaTextBox.TabIndex = 0
        '
        'LabelAssunto
        '
        Me.LabelAssunto.AutoSize = True
        Me.LabelAssunto.Location = New System.Drawing.Point(12, 41)
        Me.LabelAssunto.Name = "LabelAssunto"
        Me.LabelAssunto.Text = "Assunto:"
        '
        'AssuntoTextBox
        '
        Me.AssuntoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AssuntoTextBox.Location = New System.Drawing.Point(70, 38)
        Me.AssuntoTextBox.Name = "AssuntoTextBox"
        Me.AssuntoTextBox.Size = New System.Drawing.Size(500, 20)
        Me.AssuntoTextBox.TabIndex = 1
        '
        'MensagemTextBox
        '
        Me.MensagemTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MensagemTextBox.Location = New System.Drawing.Point(12, 66)
        Me.MensagemTextBox.Multiline = True
        Me.MensagemTextBox.Name = "MensagemTextBox"
        Me.MensagemTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MensagemTextBox.Size = New System.Drawing.Size(558, 250)
        Me.MensagemTextBox.TabIndex = 2
        '
        'btnEnviar
        '
        Me.btnEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnviar.Location = New System.Drawing.Point(400, 324)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(82, 26)
        Me.btnEnviar.TabIndex = 3
        Me.btnEnviar.Text = "Enviar"
        '
        'btnSair
        '
        Me.btnSair.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSair.Location = New System.Drawing.Point(488, 324)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(82, 26)
        Me.btnSair.TabIndex = 4
        Me.btnSair.Text = "Sair"
        '
        'FormGmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnSair
        Me.ClientSize = New System.Drawing.Size(582, 360)
        Me.Controls.Add(Me.LabelPara)
        Me.Controls.Add(Me.ParaTextBox)
        Me.Controls.Add(Me.LabelAssunto)
        Me.Controls.Add(Me.AssuntoTextBox)
        Me.Controls.Add(Me.MensagemTextBox)
        Me.Controls.Add(Me.btnEnviar)
        Me.Controls.Add(Me.btnSair)
        Me.Name = "FormGmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "E-mail"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelPara As System.Windows.Forms.Label
    Friend WithEvents ParaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelAssunto As System.Windows.Forms.Label
    Friend WithEvents AssuntoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MensagemTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnEnviar As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
End Class
