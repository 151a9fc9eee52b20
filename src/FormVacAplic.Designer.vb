<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVacAplic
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxNomeCompleto = New System.Windows.Forms.TextBox()
        Me.TextBoxNomeAnimal = New System.Windows.Forms.TextBox()
        Me.TextBoxData = New System.Windows.Forms.TextBox()
        Me.TextBoxVacinaAplicada = New System.Windows.Forms.TextBox()
        Me.ButtonCancelar = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonExcluir = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Proprietário:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Animal:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Vac. Aplicada: "
        '
        'TextBoxNomeCompleto
        '
        Me.TextBoxNomeCompleto.Enabled = False
        Me.TextBoxNomeCompleto.Location = New System.Drawing.Point(111, 20)
        Me.TextBoxNomeCompleto.Name = "TextBoxNomeCompleto"
        Me.TextBoxNomeCompleto.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxNomeCompleto.TabIndex = 4
        '
        'TextBoxNomeAnimal
        '
        Me.TextBoxNomeAnimal.Enabled = False
        Me.TextBoxNomeAnimal.Location = New System.Drawing.Point(111, 49)
        Me.TextBoxNomeAnimal.Name = "TextBoxNomeAnimal"
        Me.TextBoxNomeAnimal.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxNomeAnimal.TabIndex = 5
        '
        'TextBoxData
        '
        Me.TextBoxData.Location = New System.Drawing.Point(111, 75)
        Me.TextBoxData.Name = "TextBoxData"
        Me.TextBoxData.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxData.TabIndex = 6
        '
        'TextBoxVacinaAplicada
        '
        Me.TextBoxVacinaAplicada.Location = New System.Drawing.Point(111, 102)
        Me.TextBoxVacinaAplicada.Name = "TextBoxVacinaAplicada"
        Me.TextBoxVacinaAplicada.Size = New System.Drawing.Size(225, 20)
        Me.TextBoxVacinaAplicada.TabIndex = 7
        '
        'ButtonCancelar
        '
        Me.ButtonCancelar.Image = My.Resources.Resources.Cancelar
        Me.ButtonCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonCancelar.Location = New System.Drawing.Point(137, 142)
        Me.ButtonCancelar.Name = "ButtonCancelar"
        Me.ButtonCancelar.Size = New System.Drawing.Size(87, 36)
        Me.ButtonCancelar.TabIndex = 9
        Me.ButtonCancelar.Text = "Cancelar"
        Me.ButtonCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonCancelar.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.Image = My.Resources.Resources.OK
        Me.ButtonOk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonOk.Location = New System.Drawing.Point(249, 142)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(87, 36)
        Me.ButtonOk.TabIndex = 8
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonExcluir
        '
        Me.ButtonExcluir.Image = My.Resources.Resources.Excluir
        Me.ButtonExcluir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonExcluir.Location = New System.Drawing.Point(28, 142)
        Me.ButtonExcluir.Name = "ButtonExcluir"
        Me.ButtonExcluir.Size = New System.Drawing.Size(87, 36)
        Me.ButtonExcluir.TabIndex = 10
        Me.ButtonExcluir.Text = "Excluir"
        Me.ButtonExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonExcluir.UseVisualStyleBackColor = True
        '
        'FormVacAplic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 200)
        Me.Controls.Add(Me.ButtonExcluir)
        Me.Controls.Add(Me.ButtonCancelar)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.TextBoxVacinaAplicada)
        Me.Controls.Add(Me.TextBoxData)
        Me.Controls.Add(Me.TextBoxNomeAnimal)
        Me.Controls.Add(Me.TextBoxNomeCompleto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FormVacAplic"
        Me.Text = "Vacinas Aplicadas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNomeCompleto As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNomeAnimal As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxData As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVacinaAplicada As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancelar As System.Windows.Forms.Button
    Friend WithEvents ButtonExcluir As System.Windows.Forms.Button
End Class
