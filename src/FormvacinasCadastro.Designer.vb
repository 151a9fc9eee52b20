<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormvacinasCadastro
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
        Dim VacinaLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormvacinasCadastro))
        Me.Codigo_VacinaTextBox = New System.Windows.Forms.TextBox()
        Me.VacinaTextBox = New System.Windows.Forms.TextBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        VacinaLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'VacinaLabel
        '
        VacinaLabel.AutoSize = True
        VacinaLabel.Location = New System.Drawing.Point(8, 14)
        VacinaLabel.Name = "VacinaLabel"
        VacinaLabel.Size = New System.Drawing.Size(43, 13)
        VacinaLabel.TabIndex = 3
        VacinaLabel.Text = "Vacina:"
        '
        'Codigo_VacinaTextBox
        '
        Me.Codigo_VacinaTextBox.Location = New System.Drawing.Point(93, 11)
        Me.Codigo_VacinaTextBox.Name = "Codigo_VacinaTextBox"
        Me.Codigo_VacinaTextBox.Size = New System.Drawing.Size(43, 20)
        Me.Codigo_VacinaTextBox.TabIndex = 2
        Me.Codigo_VacinaTextBox.TabStop = False
        '
        'VacinaTextBox
        '
        Me.VacinaTextBox.Location = New System.Drawing.Point(57, 11)
        Me.VacinaTextBox.MaxLength = 50
        Me.VacinaTextBox.Name = "VacinaTextBox"
        Me.VacinaTextBox.Size = New System.Drawing.Size(239, 20)
        Me.VacinaTextBox.TabIndex = 4
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = My.Resources.Resources.Cancelar
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(210, 37)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(86, 31)
        Me.btnCancelar.TabIndex = 12
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.OK
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(71, 37)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(65, 31)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "Ok"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'FormvacinasCadastro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(311, 80)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(VacinaLabel)
        Me.Controls.Add(Me.VacinaTextBox)
        Me.Controls.Add(Me.Codigo_VacinaTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormvacinasCadastro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vacinas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Codigo_VacinaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VacinaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
