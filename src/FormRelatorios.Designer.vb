<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRelatorios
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
        Me.btnVacinas = New System.Windows.Forms.Button()
        Me.btnVacinasAVencer = New System.Windows.Forms.Button()
        Me.btnBanhoTosa = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnVacinas
        '
        Me.btnVacinas.Image = My.Resources.Resources.vacinas
        Me.btnVacinas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVacinas.Location = New System.Drawing.Point(12, 12)
        Me.btnVacinas.Name = "btnVacinas"
        Me.btnVacinas.Size = New System.Drawing.Size(260, 45)
        Me.btnVacinas.TabIndex = 0
        Me.btnVacinas.Text = "Vacinas aplicadas e próximas"
        Me.btnVacinas.UseVisualStyleBackColor = True
        '
        'btnVacinasAVencer
        '
        Me.btnVacinasAVencer.Image = My.Resources.Resources.vacinas
        Me.btnVacinasAVencer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVacinasAVencer.Location = New System.Drawing.Point(12, 63)
        Me.btnVacinasAVencer.Name = "btnVacinasAVencer"
        Me.btnVacinasAVencer.Size = New System.Drawing.Size(260, 45)
        Me.btnVacinasAVencer.TabIndex = 1
        Me.btnVacinasAVencer.Text = "Vacinas a vencer"
        Me.btnVacinasAVencer.UseVisualStyleBackColor = True
        '
        'btnBanhoTosa
        '
        Me.btnBanhoTosa.Image = My.Resources.Resources.gota_dagua
        Me.btnBanhoTosa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBanhoTosa.Location = New System.Drawing.Point(12, 114)
        Me.btnBanhoTosa.Name = "btnBanhoTosa"
        Me.btnBanhoTosa.Size = New System.Drawing.Size(260, 45)
        Me.btnBanhoTosa.TabIndex = 2
        Me.btnBanhoTosa.Text = "Agenda de banho e tosa"
        Me.btnBanhoTosa.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Image = My.Resources.Resources.Sair1
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(12, 165)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(260, 45)
        Me.btnSair.TabIndex = 3
        Me.btnSair.Text = "Sair"
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'FormRelatorios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 222)
        Me.Controls.Add(Me.btnVacinas)
        Me.Controls.Add(Me.btnVacinasAVencer)
        Me.Controls.Add(Me.btnBanhoTosa)
        Me.Controls.Add(Me.btnSair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormRelatorios"
        Me.Text = "Relatórios"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnVacinas As System.Windows.Forms.Button
    Friend WithEvents btnVacinasAVencer As System.Windows.Forms.Button
    Friend WithEvents btnBanhoTosa As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
End Class
