Public Class FormSobre
    
    Private Sub FormSobre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Metodo As ClasseRotinasDiversas = New ClasseRotinasDiversas
        Dim Versao As String = My.Application.Info.Version.ToString                                             'Versão do Aplicativo
        ' FileDateTime needs the executable to exist under the assembly name plus ".exe";
        ' otherwise it raises an exception.
        Dim ArquivoPGM As String = My.Application.Info.DirectoryPath.ToString & "\" & My.Application.Info.AssemblyName.ToString & ".exe"     'Pega o nome do Arquivo
        Dim Data As String = FileDateTime(ArquivoPGM).ToShortDateString ' Pega a Data do Arquivo
        ' The short date string is parsed back with CDate and replaced by DataUSparaBr's result.
        Data = Metodo.DataUSparaBr(CDate(Data.ToString))
        LabelVersao.Text = "Versão nº " & Versao & vbNewLine & " de " & Data
        LabelDireitos.Text = "Copyright 1997 João Exemplo" & vbNewLine & "Rua Exemplo, 100 Centro" & vbNewLine & "00000-000 Cidade/UF Fone: (00) 0000-0000"


        ' Only one close path is shown: Sair in demo mode, which ends the whole application, or Ok
        ' when licensed, which closes just this form.
        If Metodo.EDemo = True Then
            LabelLicenca.Text = "Aplicativo para demonstração"
            btnRegistrar.Visible = True
            BtnSair.Visible = True
            btnOk.Visible = False
        Else
            ' CDate raises an exception unless this vdados entry parses as a date.
            LabelLicenca.Text = "Licenciado em " & Metodo.DataUSparaBr(CDate(vdados(20))) & " para:" & vbNewLine & vdados(8) & vbNewLine & vdados(22)
            btnRegistrar.Visible = False
            BtnSair.Visible = False
            btnOk.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Shared by the register button and the email label, so both open the same page.
    ''' </summary>
    Private Sub Registrar()
        Dim m As New ClasseRotinasDiversas
        m.ExecutarArquivo("http://www.exemplo.example/formulario.php")
    End Sub

    Private Sub btnRegistrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistrar.Click

        Registrar()
    End Sub

    'Fecha o Formulário
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' End stops the process at once without raising the forms' closing events.
    ''' </summary>
    Private Sub BtnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSair.Click
        End
    End Sub

    Private Sub LabelSiteRalsanex_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSiteRalsanex.Click
        Dim m As New ClasseRotinasDiversas
        ' The label's displayed text is the target, so editing that text changes what opens.
        m.ExecutarArquivo(LabelSiteRalsanex.Text)
    End Sub

    Private Sub labelEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labelEmail.Click
        Registrar()
    End Sub

    Private Sub btnAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtualizar.Click
        Dim m As New ClasseRotinasDiversas
        m.ExecutarArquivo("http://www.exemplo.example/tutorial/desktop/atualizacao.html")
    End Sub
End Class
