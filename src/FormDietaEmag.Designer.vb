<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDietaEmag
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDietaEmag))
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PesoIdealTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PesoAtualTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.UmidadeTextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FibraTextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GorduraTextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ProteinaTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOk
        '
        Me.BtnOk.Image = Global.SolvaNix.My.Resources.Resources.OK
        Me.BtnOk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOk.Location = New System.Drawing.Point(142, 100)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(67, 35)
        Me.BtnOk.TabIndex = 12
        Me.BtnOk.Text = "Ok"
        Me.BtnOk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = Global.SolvaNix.My.Resources.Resources.Sair3
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.Location = New System.Drawing.Point(215, 100)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(78, 35)
        Me.btnCancelar.TabIndex = 13
        Me.btnCancelar.Text = "Sair"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PesoIdealTextBox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.PesoAtualTextBox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(141, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 82)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Animal"
        '
        'PesoIdealTextBox
        '
        Me.PesoIdealTextBox.Location = New System.Drawing.Point(73, 45)
        Me.PesoIdealTextBox.Name = "PesoIdealTextBox"
        Me.PesoIdealTextBox.Size = New System.Drawing.Size(52, 20)
        Me.PesoIdealTextBox.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Pêso ideal:"
        '
        'PesoAtualTextBox
        '
        Me.PesoAtualTextBox.Location = New System.Drawing.Point(73, 18)
        Me.PesoAtualTextBox.Name = "PesoAtualTextBox"
        Me.PesoAtualTextBox.Size = New System.Drawing.Size(52, 20)
        Me.PesoAtualTextBox.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Pêso atual:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.UmidadeTextBox)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.FibraTextBox)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.GorduraTextBox)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ProteinaTextBox)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(131, 128)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fórmula"
        '
        'UmidadeTextBox
        '
        Me.UmidadeTextBox.Location = New System.Drawing.Point(68, 97)
        Me.UmidadeTextBox.Name = "UmidadeTextBox"
        Me.UmidadeTextBox.Size = New System.Drawing.Size(52, 20)
        Me.UmidadeTextBox.TabIndex = 19
        Me.UmidadeTextBox.Text = "12"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Umidade %:"
        '
        'FibraTextBox
        '
        Me.FibraTextBox.Location = New System.Drawing.Point(68, 71)
        Me.FibraTextBox.Name = "FibraTextBox"
        Me.FibraTextBox.Size = New System.Drawing.Size(52, 20)
        Me.FibraTextBox.TabIndex = 17
        Me.FibraTextBox.Text = "  6"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Fibra %:"
        '
        'GorduraTextBox
        '
        Me.GorduraTextBox.Location = New System.Drawing.Point(68, 45)
        Me.GorduraTextBox.Name = "GorduraTextBox"
        Me.GorduraTextBox.Size = New System.Drawing.Size(52, 20)
        Me.GorduraTextBox.TabIndex = 15
        Me.GorduraTextBox.Text = "  8"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Gordura %:"
        '
        'ProteinaTextBox
        '
        Me.ProteinaTextBox.Location = New System.Drawing.Point(68, 17)
        Me.ProteinaTextBox.Name = "ProteinaTextBox"
        Me.ProteinaTextBox.Size = New System.Drawing.Size(52, 20)
        Me.ProteinaTextBox.TabIndex = 13
        Me.ProteinaTextBox.Text = "  26"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Proteina %:"
        '
        'FormDietaEmag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 149)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.BtnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormDietaEmag"
        Me.Text = "Cálculo de dieta"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOk As Button
    Friend WithEvents btnCancelar As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents PesoIdealTextBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents PesoAtualTextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents UmidadeTextBox As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents FibraTextBox As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents GorduraTextBox As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ProteinaTextBox As TextBox
    Friend WithEvents Label3 As Label
End Class
