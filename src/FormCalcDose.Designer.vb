<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCalcDose
    Inherits System.Windows.Forms.Form

    'Form remplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCalcDose))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.MGUIComboBox = New System.Windows.Forms.ComboBox
        Me.LiqCompAmpPoComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RESULTADOLabel = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CONCENTRACAOTextBox = New System.Windows.Forms.TextBox
        Me.MgKgLabel = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DOSETextBox = New System.Windows.Forms.TextBox
        Me.PESOTextBox = New System.Windows.Forms.TextBox
        Me.MedicEmComboBox = New System.Windows.Forms.ComboBox
        Me.btnSair = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.MGUIComboBox)
        Me.GroupBox1.Controls.Add(Me.LiqCompAmpPoComboBox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(316, 52)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Apresentação"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(177, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "em:"
        '
        'MGUIComboBox
        '
        Me.MGUIComboBox.FormattingEnabled = True
        Me.MGUIComboBox.Items.AddRange(New Object() {"Mg", "UI"})
        Me.MGUIComboBox.Location = New System.Drawing.Point(207, 23)
        Me.MGUIComboBox.Name = "MGUIComboBox"
        Me.MGUIComboBox.Size = New System.Drawing.Size(95, 21)
        Me.MGUIComboBox.TabIndex = 3
        '
        'LiqCompAmpPoComboBox
        '
        Me.LiqCompAmpPoComboBox.FormattingEnabled = True
        Me.LiqCompAmpPoComboBox.Items.AddRange(New Object() {"Líquido", "Comprimido", "Ampola", "Pó"})
        Me.LiqCompAmpPoComboBox.Location = New System.Drawing.Point(16, 23)
        Me.LiqCompAmpPoComboBox.Name = "LiqCompAmpPoComboBox"
        Me.LiqCompAmpPoComboBox.Size = New System.Drawing.Size(144, 21)
        Me.LiqCompAmpPoComboBox.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RESULTADOLabel)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 193)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(316, 100)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Aplicar"
        '
        'RESULTADOLabel
        '
        Me.RESULTADOLabel.AutoSize = True
        Me.RESULTADOLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESULTADOLabel.ForeColor = System.Drawing.Color.Red
        Me.RESULTADOLabel.Location = New System.Drawing.Point(23, 32)
        Me.RESULTADOLabel.Name = "RESULTADOLabel"
        Me.RESULTADOLabel.Size = New System.Drawing.Size(19, 20)
        Me.RESULTADOLabel.TabIndex = 8
        Me.RESULTADOLabel.Text = "?"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CONCENTRACAOTextBox)
        Me.GroupBox3.Controls.Add(Me.MgKgLabel)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.DOSETextBox)
        Me.GroupBox3.Controls.Add(Me.PESOTextBox)
        Me.GroupBox3.Controls.Add(Me.MedicEmComboBox)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 82)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(316, 105)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Cálculo"
        '
        'CONCENTRACAOTextBox
        '
        Me.CONCENTRACAOTextBox.Location = New System.Drawing.Point(89, 59)
        Me.CONCENTRACAOTextBox.Name = "CONCENTRACAOTextBox"
        Me.CONCENTRACAOTextBox.Size = New System.Drawing.Size(112, 20)
        Me.CONCENTRACAOTextBox.TabIndex = 18
        '
        'MgKgLabel
        '
        Me.MgKgLabel.AutoSize = True
        Me.MgKgLabel.Location = New System.Drawing.Point(263, 24)
        Me.MgKgLabel.Name = "MgKgLabel"
        Me.MgKgLabel.Size = New System.Drawing.Size(39, 13)
        Me.MgKgLabel.TabIndex = 17
        Me.MgKgLabel.Text = "mg/Kg"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Concentração:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(166, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Dose:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Pêso (kg):"
        '
        'DOSETextBox
        '
        Me.DOSETextBox.Location = New System.Drawing.Point(207, 22)
        Me.DOSETextBox.Name = "DOSETextBox"
        Me.DOSETextBox.Size = New System.Drawing.Size(50, 20)
        Me.DOSETextBox.TabIndex = 13
        '
        'PESOTextBox
        '
        Me.PESOTextBox.Location = New System.Drawing.Point(89, 21)
        Me.PESOTextBox.Name = "PESOTextBox"
        Me.PESOTextBox.Size = New System.Drawing.Size(71, 20)
        Me.PESOTextBox.TabIndex = 12
        '
        'MedicEmComboBox
        '
        Me.MedicEmComboBox.FormattingEnabled = True
        Me.MedicEmComboBox.Location = New System.Drawing.Point(207, 58)
        Me.MedicEmComboBox.Name = "MedicEmComboBox"
        Me.MedicEmComboBox.Size = New System.Drawing.Size(95, 21)
        Me.MedicEmComboBox.TabIndex = 11
        '
        'btnSair
        '
        Me.btnSair.Image = Global.SolvaNix.My.Resources.Resources.Sair3
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(256, 299)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(58, 31)
        Me.btnSair.TabIndex = 13
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'FormCalcDose
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 340)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormCalcDose"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cálculo de dose de medicamentos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MGUIComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LiqCompAmpPoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RESULTADOLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CONCENTRACAOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MgKgLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DOSETextBox As System.Windows.Forms.TextBox
    Friend WithEvents PESOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MedicEmComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents btnSair As System.Windows.Forms.Button
End Class
