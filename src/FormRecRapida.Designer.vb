<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRecRapida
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRecRapida))
        Me.ComboSelMedRecRap = New System.Windows.Forms.ComboBox()
        Me.ListTodos = New System.Windows.Forms.ListBox()
        Me.ListSelecionados = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PesoTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextSelecMed = New System.Windows.Forms.TextBox()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.btnSeleciona = New System.Windows.Forms.Button()
        Me.btnOkFinalizar = New System.Windows.Forms.Button()
        Me.btnLimpar = New System.Windows.Forms.Button()
        Me.btnLimpaSelecionados = New System.Windows.Forms.Button()
        Me.btnSelecRemoveUm = New System.Windows.Forms.Button()
        Me.btnTodos = New System.Windows.Forms.Button()
        Me.BtnAdicionarUm = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnMedicamentos = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.btnListagem = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboSelMedRecRap
        '
        Me.ComboSelMedRecRap.FormattingEnabled = True
        Me.ComboSelMedRecRap.Items.AddRange(New Object() {"Nome", "Indicação"})
        Me.ComboSelMedRecRap.Location = New System.Drawing.Point(15, 99)
        Me.ComboSelMedRecRap.Name = "ComboSelMedRecRap"
        Me.ComboSelMedRecRap.Size = New System.Drawing.Size(194, 21)
        Me.ComboSelMedRecRap.TabIndex = 0
        Me.ComboSelMedRecRap.Text = "Nome"
        '
        'ListTodos
        '
        Me.ListTodos.FormattingEnabled = True
        Me.ListTodos.Location = New System.Drawing.Point(15, 126)
        Me.ListTodos.Name = "ListTodos"
        Me.ListTodos.Size = New System.Drawing.Size(194, 251)
        Me.ListTodos.TabIndex = 2
        '
        'ListSelecionados
        '
        Me.ListSelecionados.FormattingEnabled = True
        Me.ListSelecionados.Location = New System.Drawing.Point(256, 126)
        Me.ListSelecionados.Name = "ListSelecionados"
        Me.ListSelecionados.Size = New System.Drawing.Size(194, 251)
        Me.ListSelecionados.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Peso:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(109, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Kg"
        '
        'PesoTextBox
        '
        Me.PesoTextBox.Location = New System.Drawing.Point(52, 75)
        Me.PesoTextBox.Name = "PesoTextBox"
        Me.PesoTextBox.Size = New System.Drawing.Size(51, 20)
        Me.PesoTextBox.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(215, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "="
        '
        'TextSelecMed
        '
        Me.TextSelecMed.Location = New System.Drawing.Point(234, 99)
        Me.TextSelecMed.Name = "TextSelecMed"
        Me.TextSelecMed.Size = New System.Drawing.Size(164, 20)
        Me.TextSelecMed.TabIndex = 0
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Image = Global.SolvaNix.My.Resources.Resources.Cancelar
        Me.BtnCancelar.Location = New System.Drawing.Point(415, 385)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(35, 29)
        Me.BtnCancelar.TabIndex = 8
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'btnSeleciona
        '
        Me.btnSeleciona.Image = Global.SolvaNix.My.Resources.Resources.OK
        Me.btnSeleciona.Location = New System.Drawing.Point(415, 94)
        Me.btnSeleciona.Name = "btnSeleciona"
        Me.btnSeleciona.Size = New System.Drawing.Size(35, 29)
        Me.btnSeleciona.TabIndex = 1
        Me.btnSeleciona.UseVisualStyleBackColor = True
        '
        'btnOkFinalizar
        '
        Me.btnOkFinalizar.Image = Global.SolvaNix.My.Resources.Resources.raioG3
        Me.btnOkFinalizar.Location = New System.Drawing.Point(338, 385)
        Me.btnOkFinalizar.Name = "btnOkFinalizar"
        Me.btnOkFinalizar.Size = New System.Drawing.Size(35, 29)
        Me.btnOkFinalizar.TabIndex = 7
        Me.btnOkFinalizar.UseVisualStyleBackColor = True
        '
        'btnLimpar
        '
        Me.btnLimpar.Image = Global.SolvaNix.My.Resources.Resources.Excluir1
        Me.btnLimpar.Location = New System.Drawing.Point(215, 299)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(35, 29)
        Me.btnLimpar.TabIndex = 6
        Me.btnLimpar.UseVisualStyleBackColor = True
        '
        'btnLimpaSelecionados
        '
        Me.btnLimpaSelecionados.Image = Global.SolvaNix.My.Resources.Resources.TodosEsq
        Me.btnLimpaSelecionados.Location = New System.Drawing.Point(215, 264)
        Me.btnLimpaSelecionados.Name = "btnLimpaSelecionados"
        Me.btnLimpaSelecionados.Size = New System.Drawing.Size(35, 29)
        Me.btnLimpaSelecionados.TabIndex = 5
        Me.btnLimpaSelecionados.UseVisualStyleBackColor = True
        '
        'btnSelecRemoveUm
        '
        Me.btnSelecRemoveUm.Image = Global.SolvaNix.My.Resources.Resources.anterior
        Me.btnSelecRemoveUm.Location = New System.Drawing.Point(215, 229)
        Me.btnSelecRemoveUm.Name = "btnSelecRemoveUm"
        Me.btnSelecRemoveUm.Size = New System.Drawing.Size(35, 29)
        Me.btnSelecRemoveUm.TabIndex = 4
        Me.btnSelecRemoveUm.UseVisualStyleBackColor = True
        '
        'btnTodos
        '
        Me.btnTodos.Image = Global.SolvaNix.My.Resources.Resources.TodosDireita
        Me.btnTodos.Location = New System.Drawing.Point(215, 194)
        Me.btnTodos.Name = "btnTodos"
        Me.btnTodos.Size = New System.Drawing.Size(35, 29)
        Me.btnTodos.TabIndex = 3
        Me.btnTodos.UseVisualStyleBackColor = True
        '
        'BtnAdicionarUm
        '
        Me.BtnAdicionarUm.Image = Global.SolvaNix.My.Resources.Resources.proximo
        Me.BtnAdicionarUm.Location = New System.Drawing.Point(215, 159)
        Me.BtnAdicionarUm.Name = "BtnAdicionarUm"
        Me.BtnAdicionarUm.Size = New System.Drawing.Size(35, 29)
        Me.BtnAdicionarUm.TabIndex = 2
        Me.BtnAdicionarUm.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnMedicamentos)
        Me.Panel1.Controls.Add(Me.btnSair)
        Me.Panel1.Controls.Add(Me.btnListagem)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(462, 63)
        Me.Panel1.TabIndex = 27
        '
        'btnMedicamentos
        '
        Me.btnMedicamentos.Image = Global.SolvaNix.My.Resources.Resources.medicamentos
        Me.btnMedicamentos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMedicamentos.Location = New System.Drawing.Point(66, 0)
        Me.btnMedicamentos.Name = "btnMedicamentos"
        Me.btnMedicamentos.Size = New System.Drawing.Size(57, 57)
        Me.btnMedicamentos.TabIndex = 11
        Me.btnMedicamentos.Text = "Medic."
        Me.btnMedicamentos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMedicamentos.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Image = Global.SolvaNix.My.Resources.Resources.Sair3
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSair.Location = New System.Drawing.Point(129, 0)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(57, 57)
        Me.btnSair.TabIndex = 7
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'btnListagem
        '
        Me.btnListagem.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnListagem.Image = Global.SolvaNix.My.Resources.Resources.tabela
        Me.btnListagem.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnListagem.Location = New System.Drawing.Point(3, 0)
        Me.btnListagem.Name = "btnListagem"
        Me.btnListagem.Size = New System.Drawing.Size(57, 57)
        Me.btnListagem.TabIndex = 1
        Me.btnListagem.Text = "Listagem"
        Me.btnListagem.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnListagem.UseVisualStyleBackColor = True
        '
        'FormRecRapida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 424)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.TextSelecMed)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnSeleciona)
        Me.Controls.Add(Me.PesoTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOkFinalizar)
        Me.Controls.Add(Me.btnLimpar)
        Me.Controls.Add(Me.btnLimpaSelecionados)
        Me.Controls.Add(Me.btnSelecRemoveUm)
        Me.Controls.Add(Me.btnTodos)
        Me.Controls.Add(Me.BtnAdicionarUm)
        Me.Controls.Add(Me.ListSelecionados)
        Me.Controls.Add(Me.ListTodos)
        Me.Controls.Add(Me.ComboSelMedRecRap)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormRecRapida"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auxiliar de receitas"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboSelMedRecRap As System.Windows.Forms.ComboBox
    Friend WithEvents ListTodos As System.Windows.Forms.ListBox
    Friend WithEvents ListSelecionados As System.Windows.Forms.ListBox
    Friend WithEvents BtnAdicionarUm As System.Windows.Forms.Button
    Friend WithEvents btnTodos As System.Windows.Forms.Button
    Friend WithEvents btnSelecRemoveUm As System.Windows.Forms.Button
    Friend WithEvents btnLimpaSelecionados As System.Windows.Forms.Button
    Friend WithEvents btnLimpar As System.Windows.Forms.Button
    Friend WithEvents btnOkFinalizar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PesoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnSeleciona As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextSelecMed As System.Windows.Forms.TextBox
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnMedicamentos As System.Windows.Forms.Button
    Protected WithEvents btnSair As System.Windows.Forms.Button
    Protected WithEvents btnListagem As System.Windows.Forms.Button
End Class
