<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConveniosCadastro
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
        Dim VacinaLabel As System.Windows.Forms.Label
        Dim LabelBeneficio As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConveniosCadastro))
        Me.ConvenioTextBox = New System.Windows.Forms.TextBox()
        Me.Codigo_VacinaTextBox = New System.Windows.Forms.TextBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.TextBoxBeneficio = New System.Windows.Forms.TextBox()
        VacinaLabel = New System.Windows.Forms.Label()
        LabelBeneficio = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'VacinaLabel
        '
        VacinaLabel.AutoSize = True
        VacinaLabel.Location = New System.Drawing.Point(12, 9)
        VacinaLabel.Name = "VacinaLabel"
        VacinaLabel.Size = New System.Drawing.Size(55, 13)
        VacinaLabel.TabIndex = 14
        VacinaLabel.Text = "Convênio:"
        '
        'LabelBeneficio
        '
        LabelBeneficio.AutoSize = True
        LabelBeneficio.Location = New System.Drawing.Point(12, 35)
        LabelBeneficio.Name = "LabelBeneficio"
        LabelBeneficio.Size = New System.Drawing.Size(56, 13)
        LabelBeneficio.TabIndex = 18
        LabelBeneficio.Text = "Benefício:"
        '
        'ConvenioTextBox
        '
        Me.ConvenioTextBox.Location = New System.Drawing.Point(74, 6)
        Me.ConvenioTextBox.MaxLength = 50
        Me.ConvenioTextBox.Name = "ConvenioTextBox"
        Me.ConvenioTextBox.Size = New System.Drawing.Size(342, 20)
        Me.ConvenioTextBox.TabIndex = 15
        '
        'Codigo_VacinaTextBox
        '
        Me.Codigo_VacinaTextBox.Location = New System.Drawing.Point(97, 6)
        Me.Codigo_VacinaTextBox.Name = "Codigo_VacinaTextBox"
        Me.Codigo_VacinaTextBox.Size = New System.Drawing.Size(43, 20)
        Me.Codigo_VacinaTextBox.TabIndex = 13
        Me.Codigo_VacinaTextBox.TabStop = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = Global.SolvaNix.My.Resources.Resources.Cancelar
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(330, 58)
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
        Me.btnOK.Location = New System.Drawing.Point(191, 58)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(65, 31)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "Ok"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TextBoxBeneficio
        '
        Me.TextBoxBeneficio.Location = New System.Drawing.Point(74, 32)
        Me.TextBoxBeneficio.MaxLength = 50
        Me.TextBoxBeneficio.Name = "TextBoxBeneficio"
        Me.TextBoxBeneficio.Size = New System.Drawing.Size(342, 20)
        Me.TextBoxBeneficio.TabIndex = 19
        '
        'FormConveniosCadastro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 108)
        Me.Controls.Add(LabelBeneficio)
        Me.Controls.Add(Me.TextBoxBeneficio)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(VacinaLabel)
        Me.Controls.Add(Me.ConvenioTextBox)
        Me.Controls.Add(Me.Codigo_VacinaTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormConveniosCadastro"
        Me.Text = "Convênios - Cadastro"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ConvenioTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Codigo_VacinaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBeneficio As System.Windows.Forms.TextBox
End Class
