<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBtAgAuto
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
        Me.ComboBoxACada = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDurante = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.LabelAnimal = New System.Windows.Forms.Label()
        Me.LabelProprietario = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 112)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Agendar:"
        '
        'ComboBoxACada
        '
        Me.ComboBoxACada.FormattingEnabled = True
        Me.ComboBoxACada.Items.AddRange(New Object() {"toda semana", "cada 2 semanas", "cada 3 semanas", "cada 4 semanas"})
        Me.ComboBoxACada.Location = New System.Drawing.Point(104, 109)
        Me.ComboBoxACada.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxACada.Name = "ComboBoxACada"
        Me.ComboBoxACada.Size = New System.Drawing.Size(205, 28)
        Me.ComboBoxACada.TabIndex = 1
        '
        'ComboBoxDurante
        '
        Me.ComboBoxDurante.FormattingEnabled = True
        Me.ComboBoxDurante.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ComboBoxDurante.Location = New System.Drawing.Point(103, 174)
        Me.ComboBoxDurante.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxDurante.Name = "ComboBoxDurante"
        Me.ComboBoxDurante.Size = New System.Drawing.Size(63, 28)
        Me.ComboBoxDurante.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 178)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Período:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(185, 177)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "mes(es)"
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = Global.SolvaNix.My.Resources.Resources.Cancelar
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.Location = New System.Drawing.Point(26, 241)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(114, 50)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Image = Global.SolvaNix.My.Resources.Resources.OK
        Me.btnOk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOk.Location = New System.Drawing.Point(315, 241)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(86, 50)
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "Ok"
        Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'LabelAnimal
        '
        Me.LabelAnimal.AutoSize = True
        Me.LabelAnimal.Location = New System.Drawing.Point(22, 21)
        Me.LabelAnimal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAnimal.Name = "LabelAnimal"
        Me.LabelAnimal.Size = New System.Drawing.Size(61, 20)
        Me.LabelAnimal.TabIndex = 7
        Me.LabelAnimal.Text = "Animal:"
        '
        'LabelProprietario
        '
        Me.LabelProprietario.AutoSize = True
        Me.LabelProprietario.Location = New System.Drawing.Point(22, 66)
        Me.LabelProprietario.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelProprietario.Name = "LabelProprietario"
        Me.LabelProprietario.Size = New System.Drawing.Size(94, 20)
        Me.LabelProprietario.TabIndex = 8
        Me.LabelProprietario.Text = "Proprietário:"
        '
        'FormBtAgAuto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 314)
        Me.Controls.Add(Me.LabelProprietario)
        Me.Controls.Add(Me.LabelAnimal)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBoxDurante)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxACada)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FormBtAgAuto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agendamento Automático"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxACada As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDurante As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents LabelAnimal As System.Windows.Forms.Label
    Friend WithEvents LabelProprietario As System.Windows.Forms.Label
End Class
