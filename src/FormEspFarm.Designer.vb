<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEspFarm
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
        Dim EspFarmLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEspFarm))
        Me.EspFarmTextBox = New System.Windows.Forms.TextBox()
        Me.Codigo_VacinaTextBox = New System.Windows.Forms.TextBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        EspFarmLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'EspFarmLabel
        '
        EspFarmLabel.AutoSize = True
        EspFarmLabel.Location = New System.Drawing.Point(12, 20)
        EspFarmLabel.Name = "EspFarmLabel"
        EspFarmLabel.Size = New System.Drawing.Size(72, 13)
        EspFarmLabel.TabIndex = 14
        EspFarmLabel.Text = "Esp. Farmac.:"
        '
        'EspFarmTextBox
        '
        Me.EspFarmTextBox.Location = New System.Drawing.Point(90, 17)
        Me.EspFarmTextBox.MaxLength = 50
        Me.EspFarmTextBox.Name = "EspFarmTextBox"
        Me.EspFarmTextBox.Size = New System.Drawing.Size(239, 20)
        Me.EspFarmTextBox.TabIndex = 15
        '
        'Codigo_VacinaTextBox
        '
        Me.Codigo_VacinaTextBox.Location = New System.Drawing.Point(97, 17)
        Me.Codigo_VacinaTextBox.Name = "Codigo_VacinaTextBox"
        Me.Codigo_VacinaTextBox.Size = New System.Drawing.Size(43, 20)
        Me.Codigo_VacinaTextBox.TabIndex = 13
        Me.Codigo_VacinaTextBox.TabStop = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = Global.SolvaNix.My.Resources.Resources.Cancelar
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(243, 43)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(86, 31)
        Me.btnCancelar.TabIndex = 17
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = Global.SolvaNix.My.Resources.Resources.OK
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(104, 43)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(65, 31)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "Ok"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'FormEspFarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 102)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(EspFarmLabel)
        Me.Controls.Add(Me.EspFarmTextBox)
        Me.Controls.Add(Me.Codigo_VacinaTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormEspFarm"
        Me.Text = "Especialidades Farmacêuticas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents EspFarmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Codigo_VacinaTextBox As System.Windows.Forms.TextBox
End Class
