<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormContasAPagarCadastro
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
        Dim ValorCompraLabel As System.Windows.Forms.Label
        Dim RelCompraLabel As System.Windows.Forms.Label
        Dim ValorDespesasLabel As System.Windows.Forms.Label
        Dim RelDespesasLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormContasAPagarCadastro))
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.ValorCompraTextBox = New System.Windows.Forms.TextBox()
        Me.RelCompraTextBox = New System.Windows.Forms.TextBox()
        Me.ValorDespesasTextBox = New System.Windows.Forms.TextBox()
        Me.RelDespesasTextBox = New System.Windows.Forms.TextBox()
        Me.PagoCompraCheckBox = New System.Windows.Forms.CheckBox()
        Me.PagoDespesasCheckBox = New System.Windows.Forms.CheckBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        ValorCompraLabel = New System.Windows.Forms.Label()
        RelCompraLabel = New System.Windows.Forms.Label()
        ValorDespesasLabel = New System.Windows.Forms.Label()
        RelDespesasLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ValorCompraLabel
        '
        ValorCompraLabel.AutoSize = True
        ValorCompraLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValorCompraLabel.Location = New System.Drawing.Point(14, 184)
        ValorCompraLabel.Name = "ValorCompraLabel"
        ValorCompraLabel.Size = New System.Drawing.Size(60, 13)
        ValorCompraLabel.TabIndex = 30
        ValorCompraLabel.Text = "Valor R$:"
        '
        'RelCompraLabel
        '
        RelCompraLabel.AutoSize = True
        RelCompraLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RelCompraLabel.Location = New System.Drawing.Point(14, 51)
        RelCompraLabel.Name = "RelCompraLabel"
        RelCompraLabel.Size = New System.Drawing.Size(59, 13)
        RelCompraLabel.TabIndex = 32
        RelCompraLabel.Text = "Compras:"
        '
        'ValorDespesasLabel
        '
        ValorDespesasLabel.AutoSize = True
        ValorDespesasLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValorDespesasLabel.Location = New System.Drawing.Point(14, 353)
        ValorDespesasLabel.Name = "ValorDespesasLabel"
        ValorDespesasLabel.Size = New System.Drawing.Size(60, 13)
        ValorDespesasLabel.TabIndex = 34
        ValorDespesasLabel.Text = "Valor R$:"
        '
        'RelDespesasLabel
        '
        RelDespesasLabel.AutoSize = True
        RelDespesasLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RelDespesasLabel.Location = New System.Drawing.Point(14, 215)
        RelDespesasLabel.Name = "RelDespesasLabel"
        RelDespesasLabel.Size = New System.Drawing.Size(105, 13)
        RelDespesasLabel.TabIndex = 36
        RelDespesasLabel.Text = "Outras despesas:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(12, 13)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(465, 20)
        Me.DateTimePicker1.TabIndex = 29
        '
        'ValorCompraTextBox
        '
        Me.ValorCompraTextBox.Location = New System.Drawing.Point(79, 181)
        Me.ValorCompraTextBox.Name = "ValorCompraTextBox"
        Me.ValorCompraTextBox.Size = New System.Drawing.Size(78, 20)
        Me.ValorCompraTextBox.TabIndex = 31
        '
        'RelCompraTextBox
        '
        Me.RelCompraTextBox.Location = New System.Drawing.Point(12, 67)
        Me.RelCompraTextBox.Multiline = True
        Me.RelCompraTextBox.Name = "RelCompraTextBox"
        Me.RelCompraTextBox.Size = New System.Drawing.Size(465, 113)
        Me.RelCompraTextBox.TabIndex = 33
        '
        'ValorDespesasTextBox
        '
        Me.ValorDespesasTextBox.Location = New System.Drawing.Point(75, 350)
        Me.ValorDespesasTextBox.Name = "ValorDespesasTextBox"
        Me.ValorDespesasTextBox.Size = New System.Drawing.Size(86, 20)
        Me.ValorDespesasTextBox.TabIndex = 35
        '
        'RelDespesasTextBox
        '
        Me.RelDespesasTextBox.Location = New System.Drawing.Point(12, 231)
        Me.RelDespesasTextBox.Multiline = True
        Me.RelDespesasTextBox.Name = "RelDespesasTextBox"
        Me.RelDespesasTextBox.Size = New System.Drawing.Size(465, 113)
        Me.RelDespesasTextBox.TabIndex = 37
        '
        'PagoCompraCheckBox
        '
        Me.PagoCompraCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PagoCompraCheckBox.Location = New System.Drawing.Point(167, 181)
        Me.PagoCompraCheckBox.Name = "PagoCompraCheckBox"
        Me.PagoCompraCheckBox.Size = New System.Drawing.Size(73, 24)
        Me.PagoCompraCheckBox.TabIndex = 38
        Me.PagoCompraCheckBox.Text = "Pago"
        Me.PagoCompraCheckBox.UseVisualStyleBackColor = True
        '
        'PagoDespesasCheckBox
        '
        Me.PagoDespesasCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PagoDespesasCheckBox.Location = New System.Drawing.Point(167, 350)
        Me.PagoDespesasCheckBox.Name = "PagoDespesasCheckBox"
        Me.PagoDespesasCheckBox.Size = New System.Drawing.Size(57, 24)
        Me.PagoDespesasCheckBox.TabIndex = 39
        Me.PagoDespesasCheckBox.Text = "Pago"
        Me.PagoDespesasCheckBox.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = Global.SolvaNix.My.Resources.Resources.Cancelar
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(391, 395)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(86, 31)
        Me.btnCancelar.TabIndex = 41
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = Global.SolvaNix.My.Resources.Resources.OK
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(262, 395)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(65, 31)
        Me.btnOK.TabIndex = 40
        Me.btnOK.Text = "Ok"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'FormContasAPagarCadastro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 449)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(ValorCompraLabel)
        Me.Controls.Add(Me.ValorCompraTextBox)
        Me.Controls.Add(RelCompraLabel)
        Me.Controls.Add(Me.RelCompraTextBox)
        Me.Controls.Add(ValorDespesasLabel)
        Me.Controls.Add(Me.ValorDespesasTextBox)
        Me.Controls.Add(RelDespesasLabel)
        Me.Controls.Add(Me.RelDespesasTextBox)
        Me.Controls.Add(Me.PagoCompraCheckBox)
        Me.Controls.Add(Me.PagoDespesasCheckBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormContasAPagarCadastro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contas a pagar"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ValorCompraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RelCompraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ValorDespesasTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RelDespesasTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PagoCompraCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PagoDespesasCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
