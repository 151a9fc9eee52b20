<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSistema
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelClinica = New System.Windows.Forms.Label()
        Me.TextBoxClinica = New System.Windows.Forms.TextBox()
        Me.LabelProprietario = New System.Windows.Forms.Label()
        Me.TextBoxProprietario = New System.Windows.Forms.TextBox()
        Me.LabelVet1 = New System.Windows.Forms.Label()
        Me.TextBoxVet1 = New System.Windows.Forms.TextBox()
        Me.LabelCRMV1 = New System.Windows.Forms.Label()
        Me.TextBoxCRMV1 = New System.Windows.Forms.TextBox()
        Me.LabelVet2 = New System.Windows.Forms.Label()
        Me.TextBoxVet2 = New System.Windows.Forms.TextBox()
        Me.LabelCRMV2 = New System.Windows.Forms.Label()
        Me.TextBoxCRMV2 = New System.Windows.Forms.TextBox()
        Me.LabelVet3 = New System.Windows.Forms.Label()
        Me.TextBoxVet3 = New System.Windows.Forms.TextBox()
        Me.LabelCRMV3 = New System.Windows.Forms.Label()
        Me.TextBoxCRMV3 = New System.Windows.Forms.TextBox()
        Me.LabelEndereco = New System.Windows.Forms.Label()
        Me.TextBoxEndereco = New System.Windows.Forms.TextBox()
        Me.LabelBairro = New System.Windows.Forms.Label()
        Me.TextBoxBairro = New System.Windows.Forms.TextBox()
        Me.LabelCidade = New System.Windows.Forms.Label()
        Me.TextBoxCidade = New System.Windows.Forms.TextBox()
        Me.LabelEstado = New System.Windows.Forms.Label()
        Me.TextBoxEstado = New System.Windows.Forms.TextBox()
        Me.LabelCep = New System.Windows.Forms.Label()
        Me.TextBoxCep = New System.Windows.Forms.TextBox()
        Me.LabelFone = New System.Windows.Forms.Label()
        Me.TextBoxFone = New System.Windows.Forms.TextBox()
        Me.LabelCPF = New System.Windows.Forms.Label()
        Me.TextBoxCPF = New System.Windows.Forms.TextBox()
        Me.LabelCNPJ = New System.Windows.Forms.Label()
        Me.TextBoxCNPJ = New System.Windows.Forms.TextBox()
        Me.LabelAviso = New System.Windows.Forms.Label()
        Me.TextBoxAviso = New System.Windows.Forms.TextBox()
        Me.LabelGmail = New System.Windows.Forms.Label()
        Me.TextBoxGmail = New System.Windows.Forms.TextBox()
        Me.LabelSenhaGmail = New System.Windows.Forms.Label()
        Me.TextBoxSenhaGmail = New System.Windows.Forms.TextBox()
        Me.btnGravar = New System.Windows.Forms.Button()
        Me.btnBackup = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelClinica
        '
        Me.LabelClinica.AutoSize = True
        Me.LabelClinica.Location = New System.Drawing.Point(12, 15)
        Me.LabelClinica.Name = "LabelClinica"
        Me.LabelClinica.Text = "Clínica:"
        '
        'TextBoxClinica
        '
        Me.TextBoxClinica.Location = New System.Drawing.Point(130, 12)
        Me.TextBoxClinica.Name = "TextBoxClinica"
        Me.TextBoxClinica.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxClinica.TabIndex = 0
        '
        'LabelProprietario
        '
        Me.LabelProprietario.AutoSize = True
        Me.LabelProprietario.Location = New System.Drawing.Point(12, 41)
        Me.LabelProprietario.Name = "LabelProprietario"
        Me.LabelProprietario.Text = "Proprietário:"
        '
        'TextBoxProprietario
        '
        Me.TextBoxProprietario.Location = New System.Drawing.Point(130, 38)
        Me.TextBoxProprietario.Name = "TextBoxProprietario"
        Me.TextBoxProprietario.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxProprietario.TabIndex = 1
        '
        'LabelVet1
        '
        Me.LabelVet1.AutoSize = True
        Me.LabelVet1.Location = New System.Drawing.Point(12, 67)
        Me.LabelVet1.Name = "LabelVet1"
        Me.LabelVet1.Text = "Veterinário 1:"
        '
        'TextBoxVet1
        '
        Me.TextBoxVet1.Location = New System.Drawing.Point(130, 64)
        Me.TextBoxVet1.Name = "TextBoxVet1"
        Me.TextBoxVet1.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxVet1.TabIndex = 2
        '
        'LabelCRMV1
        '
        Me.LabelCRMV1.AutoSize = True
        Me.LabelCRMV1.Location = New System.Drawing.Point(12, 93)
        Me.LabelCRMV1.Name = "LabelCRMV1"
        Me.LabelCRMV1.Text = "CRMV 1:"
        '
        'TextBoxCRMV1
        '
        Me.TextBoxCRMV1.Location = New System.Drawing.Point(130, 90)
        Me.TextBoxCRMV1.Name = "TextBoxCRMV1"
        Me.TextBoxCRMV1.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxCRMV1.TabIndex = 3
        '
        'LabelVet2
        '
        Me.LabelVet2.AutoSize = True
        Me.LabelVet2.Location = New System.Drawing.Point(12, 119)
        Me.LabelVet2.Name = "LabelVet2"
        Me.LabelVet2.Text = "Veterinário 2:"
        '
        'TextBoxVet2
        '
        Me.TextBoxVet2.Location = New System.Drawing.Point(130, 116)
        Me.TextBoxVet2.Name = "TextBoxVet2"
        Me.TextBoxVet2.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxVet2.TabIndex = 4
        '
        'LabelCRMV2
        '
        Me.LabelCRMV2.AutoSize = True
        Me.LabelCRMV2.Location = New System.Drawing.Point(12, 145)
        Me.LabelCRMV2.Name = "LabelCRMV2"
        Me.LabelCRMV2.Text = "CRMV 2:"
        '
        'TextBoxCRMV2
        '
        Me.TextBoxCRMV2.Location = New System.Drawing.Point(130, 142)
        Me.TextBoxCRMV2.Name = "TextBoxCRMV2"
        Me.TextBoxCRMV2.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxCRMV2.TabIndex = 5
        '
        'LabelVet3
        '
        Me.LabelVet3.AutoSize = True
        Me.LabelVet3.Location = New System.Drawing.Point(12, 171)
        Me.LabelVet3.Name = "LabelVet3"
        Me.LabelVet3.Text = "Veterinário 3:"
        '
        'TextBoxVet3
        '
        Me.TextBoxVet3.Location = New System.Drawing.Point(130, 168)
        Me.TextBoxVet3.Name = "TextBoxVet3"
        Me.TextBoxVet3.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxVet3.TabIndex = 6
        '
        'LabelCRMV3
        '
        Me.LabelCRMV3.AutoSize = True
        Me.LabelCRMV3.Location = New System.Drawing.Point(12, 197)
        Me.LabelCRMV3.Name = "LabelCRMV3"
        Me.LabelCRMV3.Text = "CRMV 3:"
        '
        'TextBoxCRMV3
        '
        Me.TextBoxCRMV3.Location = New System.Drawing.Point(130, 194)
        Me.TextBoxCRMV3.Name = "TextBoxCRMV3"
        Me.TextBoxCRMV3.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxCRMV3.TabIndex = 7
        '
        'LabelEndereco
        '
        Me.LabelEndereco.AutoSize = True
        Me.LabelEndereco.Location = New System.Drawing.Point(12, 223)
        Me.LabelEndereco.Name = "LabelEndereco"
        Me.LabelEndereco.Text = "Endereço:"
        '
        'TextBoxEndereco
        '
        Me.TextBoxEndereco.Location = New System.Drawing.Point(130, 220)
        Me.TextBoxEndereco.Name = "TextBoxEndereco"
        Me.TextBoxEndereco.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxEndereco.TabIndex = 8
        '
        'LabelBairro
        '
        Me.LabelBairro.AutoSize = True
        Me.LabelBairro.Location = New System.Drawing.Point(12, 249)
        Me.LabelBairro.Name = "LabelBairro"
        Me.LabelBairro.Text = "Bairro:"
        '
        'TextBoxBairro
        '
        Me.TextBoxBairro.Location = New System.Drawing.Point(130, 246)
        Me.TextBoxBairro.Name = "TextBoxBairro"
        Me.TextBoxBairro.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxBairro.TabIndex = 9
        '
        'LabelCidade
        '
        Me.LabelCidade.AutoSize = True
        Me.LabelCidade.Location = New System.Drawing.Point(12, 275)
        Me.LabelCidade.Name = "LabelCidade"
        Me.LabelCidade.Text = "Cidade:"
        '
        'TextBoxCidade
        '
        Me.TextBoxCidade.Location = New System.Drawing.Point(130, 272)
        Me.TextBoxCidade.Name = "TextBoxCidade"
        Me.TextBoxCidade.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxCidade.TabIndex = 10
        '
        'LabelEstado
        '
        Me.LabelEstado.AutoSize = True
        Me.LabelEstado.Location = New System.Drawing.Point(12, 301)
        Me.LabelEstado.Name = "LabelEstado"
        Me.LabelEstado.Text = "UF:"
        '
        'TextBoxEstado
        '
        Me.TextBoxEstado.Location = New System.Drawing.Point(130, 298)
        Me.TextBoxEstado.Name = "TextBoxEstado"
        Me.TextBoxEstado.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxEstado.TabIndex = 11
        '
        'LabelCep
        '
        Me.LabelCep.AutoSize = True
        Me.LabelCep.Location = New System.Drawing.Point(12, 327)
        Me.LabelCep.Name = "LabelCep"
        Me.LabelCep.Text = "CEP:"
        '
        'TextBoxCep
        '
        Me.TextBoxCep.Location = New System.Drawing.Point(130, 324)
        Me.TextBoxCep.Name = "TextBoxCep"
        Me.TextBoxCep.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxCep.TabIndex = 12
        '
        'LabelFone
        '
        Me.LabelFone.AutoSize = True
        Me.LabelFone.Location = New System.Drawing.Point(12, 353)
        Me.LabelFone.Name = "LabelFone"
        Me.LabelFone.Text = "Fone:"
        '
        'TextBoxFone
        '
        Me.TextBoxFone.Location = New System.Drawing.Point(130, 350)
        Me.TextBoxFone.Name = "TextBoxFone"
        Me.TextBoxFone.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxFone.TabIndex = 13
        '
        'LabelCPF
        '
        Me.LabelCPF.AutoSize = True
        Me.LabelCPF.Location = New System.Drawing.Point(12, 379)
        Me.LabelCPF.Name = "LabelCPF"
        Me.LabelCPF.Text = "CPF:"
        '
        'TextBoxCPF
        '
        Me.TextBoxCPF.Location = New System.Drawing.Point(130, 376)
        Me.TextBoxCPF.Name = "TextBoxCPF"
        Me.TextBoxCPF.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxCPF.TabIndex = 14
        '
        'LabelCNPJ
        '
        Me.LabelCNPJ.AutoSize = True
        Me.LabelCNPJ.Location = New System.Drawing.Point(12, 405)
        Me.LabelCNPJ.Name = "LabelCNPJ"
        Me.LabelCNPJ.Text = "CNPJ:"
        '
        'TextBoxCNPJ
        '
        Me.TextBoxCNPJ.Location = New System.Drawing.Point(130, 402)
        Me.TextBoxCNPJ.Name = "TextBoxCNPJ"
        Me.TextBoxCNPJ.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxCNPJ.TabIndex = 15
        '
        'LabelAviso
        '
        Me.LabelAviso.AutoSize = True
        Me.LabelAviso.Location = New System.Drawing.Point(12, 431)
        Me.LabelAviso.Name = "LabelAviso"
        Me.LabelAviso.Text = "Aviso do cabeçalho:"
        '
        'TextBoxAviso
        '
        Me.TextBoxAviso.Location = New System.Drawing.Point(130, 428)
        Me.TextBoxAviso.Name = "TextBoxAviso"
        Me.TextBoxAviso.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxAviso.TabIndex = 16
        '
        'LabelGmail
        '
        Me.LabelGmail.AutoSize = True
        Me.LabelGmail.Location = New System.Drawing.Point(12, 457)
        Me.LabelGmail.Name = "LabelGmail"
        Me.LabelGmail.Text = "E-mail Gmail:"
        '
        'TextBoxGmail
        '
        Me.TextBoxGmail.Location = New System.Drawing.Point(130, 454)
        Me.TextBoxGmail.Name = "TextBoxGmail"
        Me.TextBoxGmail.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxGmail.TabIndex = 17
        '
        'LabelSenhaGmail
        '
        Me.LabelSenhaGmail.AutoSize = True
        Me.LabelSenhaGmail.Location = New System.Drawing.Point(12, 483)
        Me.LabelSenhaGmail.Name = "LabelSenhaGmail"
        Me.LabelSenhaGmail.Text = "Senha Gmail:"
        '
        'TextBoxSenhaGmail
        '
        Me.TextBoxSenhaGmail.Location = New System.Drawing.Point(130, 480)
        Me.TextBoxSenhaGmail.Name = "TextBoxSenhaGmail"
        Me.TextBoxSenhaGmail.Size = New System.Drawing.Size(330, 20)
        Me.TextBoxSenhaGmail.TabIndex = 18
        Me.TextBoxSenhaGmail.UseSystemPasswordChar = True
        '
        'btnGravar
        '
        Me.btnGravar.Image = My.Resources.Resources.OK
        Me.btnGravar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGravar.Location = New System.Drawing.Point(130, 514)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(100, 30)
        Me.btnGravar.TabIndex = 19
        Me.btnGravar.Text = "Gravar"
        Me.btnGravar.UseVisualStyleBackColor = True
        '
        'btnBackup
        '
        Me.btnBackup.Image = My.Resources.Resources.tabela
        Me.btnBackup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBackup.Location = New System.Drawing.Point(245, 514)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(100, 30)
        Me.btnBackup.TabIndex = 20
        Me.btnBackup.Text = "Backup"
        Me.btnBackup.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Image = My.Resources.Resources.Sair3
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(360, 514)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(100, 30)
        Me.btnSair.TabIndex = 21
        Me.btnSair.Text = "Sair"
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'FormSistema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 559)
        Me.Controls.Add(Me.LabelClinica)
        Me.Controls.Add(Me.TextBoxClinica)
        Me.Controls.Add(Me.LabelProprietario)
        Me.Controls.Add(Me.TextBoxProprietario)
        Me.Controls.Add(Me.LabelVet1)
        Me.Controls.Add(Me.TextBoxVet1)
        Me.Controls.Add(Me.LabelCRMV1)
        Me.Controls.Add(Me.TextBoxCRMV1)
        Me.Controls.Add(Me.LabelVet2)
        Me.Controls.Add(Me.TextBoxVet2)
        Me.Controls.Add(Me.LabelCRMV2)
        Me.Controls.Add(Me.TextBoxCRMV2)
        Me.Controls.Add(Me.LabelVet3)
        Me.Controls.Add(Me.TextBoxVet3)
        Me.Controls.Add(Me.LabelCRMV3)
        Me.Controls.Add(Me.TextBoxCRMV3)
        Me.Controls.Add(Me.LabelEndereco)
        Me.Controls.Add(Me.TextBoxEndereco)
        Me.Controls.Add(Me.LabelBairro)
        Me.Controls.Add(Me.TextBoxBairro)
        Me.Controls.Add(Me.LabelCidade)
        Me.Controls.Add(Me.TextBoxCidade)
        Me.Controls.Add(Me.LabelEstado)
        Me.Controls.Add(Me.TextBoxEstado)
        Me.Controls.Add(Me.LabelCep)
        Me.Controls.Add(Me.TextBoxCep)
        Me.Controls.Add(Me.LabelFone)
        Me.Controls.Add(Me.TextBoxFone)
        Me.Controls.Add(Me.LabelCPF)
        Me.Controls.Add(Me.TextBoxCPF)
        Me.Controls.Add(Me.LabelCNPJ)
        Me.Controls.Add(Me.TextBoxCNPJ)
        Me.Controls.Add(Me.LabelAviso)
        Me.Controls.Add(Me.TextBoxAviso)
        Me.Controls.Add(Me.LabelGmail)
        Me.Controls.Add(Me.TextBoxGmail)
        Me.Controls.Add(Me.LabelSenhaGmail)
        Me.Controls.Add(Me.TextBoxSenhaGmail)
        Me.Controls.Add(Me.btnGravar)
        Me.Controls.Add(Me.btnBackup)
        Me.Controls.Add(Me.btnSair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormSistema"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema - Dados da clínica"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelClinica As System.Windows.Forms.Label
    Friend WithEvents TextBoxClinica As System.Windows.Forms.TextBox
    Friend WithEvents LabelProprietario As System.Windows.Forms.Label
    Friend WithEvents TextBoxProprietario As System.Windows.Forms.TextBox
    Friend WithEvents LabelVet1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVet1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCRMV1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCRMV1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVet2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVet2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCRMV2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCRMV2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVet3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVet3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCRMV3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCRMV3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelEndereco As System.Windows.Forms.Label
    Friend WithEvents TextBoxEndereco As System.Windows.Forms.TextBox
    Friend WithEvents LabelBairro As System.Windows.Forms.Label
    Friend WithEvents TextBoxBairro As System.Windows.Forms.TextBox
    Friend WithEvents LabelCidade As System.Windows.Forms.Label
    Friend WithEvents TextBoxCidade As System.Windows.Forms.TextBox
    Friend WithEvents LabelEstado As System.Windows.Forms.Label
    Friend WithEvents TextBoxEstado As System.Windows.Forms.TextBox
    Friend WithEvents LabelCep As System.Windows.Forms.Label
    Friend WithEvents TextBoxCep As System.Windows.Forms.TextBox
    Friend WithEvents LabelFone As System.Windows.Forms.Label
    Friend WithEvents TextBoxFone As System.Windows.Forms.TextBox
    Friend WithEvents LabelCPF As System.Windows.Forms.Label
    Friend WithEvents TextBoxCPF As System.Windows.Forms.TextBox
    Friend WithEvents LabelCNPJ As System.Windows.Forms.Label
    Friend WithEvents TextBoxCNPJ As System.Windows.Forms.TextBox
    Friend WithEvents LabelAviso As System.Windows.Forms.Label
    Friend WithEvents TextBoxAviso As System.Windows.Forms.TextBox
    Friend WithEvents LabelGmail As System.Windows.Forms.Label
    Friend WithEvents TextBoxGmail As System.Windows.Forms.TextBox
    Friend WithEvents LabelSenhaGmail As System.Windows.Forms.Label
    Friend WithEvents TextBoxSenhaGmail As System.Windows.Forms.TextBox
    Friend WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
End Class
