<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login_Cloud_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login_Cloud_Form))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnDemo = New System.Windows.Forms.Button
        Me.senhaTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.emailTextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Cancel = New System.Windows.Forms.Button
        Me.btnOKsenhaLogin = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LabelAviso = New System.Windows.Forms.Label
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.SenhaUsuarioTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOkSenhaUsuario = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.UsuarioComboBox = New System.Windows.Forms.ComboBox
        Me.BtContrato = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(513, 193)
        Me.TabControl1.TabIndex = 15
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.BtContrato)
        Me.TabPage1.Controls.Add(Me.btnDemo)
        Me.TabPage1.Controls.Add(Me.senhaTextBox)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.emailTextBox)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Cancel)
        Me.TabPage1.Controls.Add(Me.btnOKsenhaLogin)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(505, 167)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Login"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnDemo
        '
        Me.btnDemo.Image = CType(resources.GetObject("btnDemo.Image"), System.Drawing.Image)
        Me.btnDemo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDemo.Location = New System.Drawing.Point(286, 91)
        Me.btnDemo.Name = "btnDemo"
        Me.btnDemo.Size = New System.Drawing.Size(108, 39)
        Me.btnDemo.TabIndex = 4
        Me.btnDemo.Text = "&Demonstrativo"
        Me.btnDemo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'senhaTextBox
        '
        Me.senhaTextBox.Location = New System.Drawing.Point(125, 65)
        Me.senhaTextBox.Name = "senhaTextBox"
        Me.senhaTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.senhaTextBox.Size = New System.Drawing.Size(356, 20)
        Me.senhaTextBox.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Senha da assinatura:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'emailTextBox
        '
        Me.emailTextBox.Location = New System.Drawing.Point(125, 39)
        Me.emailTextBox.Name = "emailTextBox"
        Me.emailTextBox.Size = New System.Drawing.Size(356, 20)
        Me.emailTextBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(4, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "E-mail:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = Global.SolvaNix.My.Resources.Resources.Cancelar
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(400, 91)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(81, 39)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "&Cancelar"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOKsenhaLogin
        '
        Me.btnOKsenhaLogin.Image = Global.SolvaNix.My.Resources.Resources.OK1
        Me.btnOKsenhaLogin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOKsenhaLogin.Location = New System.Drawing.Point(125, 91)
        Me.btnOKsenhaLogin.Name = "btnOKsenhaLogin"
        Me.btnOKsenhaLogin.Size = New System.Drawing.Size(60, 39)
        Me.btnOKsenhaLogin.TabIndex = 3
        Me.btnOKsenhaLogin.Text = "&OK"
        Me.btnOKsenhaLogin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LabelAviso)
        Me.TabPage2.Controls.Add(Me.btnCancelar)
        Me.TabPage2.Controls.Add(Me.SenhaUsuarioTextBox)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.btnOkSenhaUsuario)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.UsuarioComboBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(506, 167)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Usuário"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LabelAviso
        '
        Me.LabelAviso.AutoSize = True
        Me.LabelAviso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAviso.Location = New System.Drawing.Point(18, 23)
        Me.LabelAviso.Name = "LabelAviso"
        Me.LabelAviso.Size = New System.Drawing.Size(55, 16)
        Me.LabelAviso.TabIndex = 17
        Me.LabelAviso.Text = "Label5"
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = Global.SolvaNix.My.Resources.Resources.Cancelar
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(353, 114)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(86, 33)
        Me.btnCancelar.TabIndex = 9
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'SenhaUsuarioTextBox
        '
        Me.SenhaUsuarioTextBox.Enabled = False
        Me.SenhaUsuarioTextBox.Location = New System.Drawing.Point(82, 88)
        Me.SenhaUsuarioTextBox.Name = "SenhaUsuarioTextBox"
        Me.SenhaUsuarioTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.SenhaUsuarioTextBox.Size = New System.Drawing.Size(357, 20)
        Me.SenhaUsuarioTextBox.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Senha:"
        '
        'btnOkSenhaUsuario
        '
        Me.btnOkSenhaUsuario.Enabled = False
        Me.btnOkSenhaUsuario.Image = Global.SolvaNix.My.Resources.Resources.OK2
        Me.btnOkSenhaUsuario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOkSenhaUsuario.Location = New System.Drawing.Point(252, 114)
        Me.btnOkSenhaUsuario.Name = "btnOkSenhaUsuario"
        Me.btnOkSenhaUsuario.Size = New System.Drawing.Size(63, 33)
        Me.btnOkSenhaUsuario.TabIndex = 8
        Me.btnOkSenhaUsuario.Text = "Ok"
        Me.btnOkSenhaUsuario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOkSenhaUsuario.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Usuário:"
        '
        'UsuarioComboBox
        '
        Me.UsuarioComboBox.Enabled = False
        Me.UsuarioComboBox.FormattingEnabled = True
        Me.UsuarioComboBox.Location = New System.Drawing.Point(82, 61)
        Me.UsuarioComboBox.Name = "UsuarioComboBox"
        Me.UsuarioComboBox.Size = New System.Drawing.Size(357, 21)
        Me.UsuarioComboBox.TabIndex = 6
        '
        'BtContrato
        '
        Me.BtContrato.Image = Global.SolvaNix.My.Resources.Resources.Selecionado1
        Me.BtContrato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtContrato.Location = New System.Drawing.Point(191, 91)
        Me.BtContrato.Name = "BtContrato"
        Me.BtContrato.Size = New System.Drawing.Size(89, 39)
        Me.BtContrato.TabIndex = 24
        Me.BtContrato.Text = "&Contrato"
        Me.BtContrato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Login_Cloud_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 217)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents senhaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents emailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents btnOKsenhaLogin As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents SenhaUsuarioTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOkSenhaUsuario As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UsuarioComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents btnDemo As System.Windows.Forms.Button
    Friend WithEvents LabelAviso As System.Windows.Forms.Label
    Friend WithEvents BtContrato As System.Windows.Forms.Button

End Class
