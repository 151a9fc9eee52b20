' Manages the animal record screen. It works out an animal's age from the birth-date boxes and
' builds the dated entries of the financial report. It loads the owner's animals into the grid and
' opens one for editing. It can also move an animal to another owner and email vaccine reminders
' over SMTP. The methods read and write the form's controls directly and share strCodigoCliente,
' strCodigoAnimal and acao. Database work always runs Abrir, then a query or command, then Fechar.
' The grid fills in the order PreencheTabelaanimais, AcertaTabelaAnimal, PreencheTextBoxAnimais.
Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Convert


Partial Public Class FormAnimaisCadastro
    Inherits System.Windows.Forms.Form

    'Calcula a idade
    Private Sub CalcularIdade()
        ' An empty unit box is set to "anos", so the Select Case at the end has a branch that
        ' matches.
        If cmbAnos.Text.Length = 0 Then
            cmbAnos.Text = "anos"
        End If
        ' A year of fewer than two characters counts as not yet typed. The age is cleared and
        ' nothing is checked, so no error appears while the first digit is being typed.
        If NascAnoTextBox.Text.Length < 2 Then
            txtIdade.Text = ""
            Exit Sub
        End If
        Dim valido As Boolean

        Dim d1 As DateTime
        Dim dia, mes As String
        ' A missing day or month defaults to 1. With only the year 2015 typed, the text checked is
        ' "1/1/2015".
        If NascDiaTextBox.Text.Length = 0 Then
            dia = "1"
        Else
            dia = NascDiaTextBox.Text
        End If
        If NascMesTextBox.Text.Length = 0 Then
            mes = "1"
        Else
            mes = NascMesTextBox.Text
        End If
        ' IsDate parses the text with the current culture, so the order day/month/year only holds
        ' where that culture reads it that way. A day that does not exist, such as 31/2, makes
        ' valido False.
        valido = IsDate(dia & "/" & mes & "/" & NascAnoTextBox.Text)


        If valido = True Then
            ' The same text that IsDate accepted is converted implicitly to a DateTime.
            d1 = dia & "/" & mes & "/" & NascAnoTextBox.Text
        Else
            ' On an invalid date, all three parts and the age are cleared, so the whole date has
            ' to be typed again.
            MsgBox("A data de nascimento não é valida")
            NascDiaTextBox.Text = ""
            NascMesTextBox.Text = ""
            NascAnoTextBox.Text = ""
            txtIdade.Text = ""
            Exit Sub
        End If

        ' DateDiff with "d" counts the whole days from the birth date to today. A future birth
        ' date gives a negative count.
        Dim dias As Integer = DateDiff("d", d1, Today) 'Calcula a quantidade de dias

        With txtIdade
            Select Case cmbAnos.Text
                Case "anos"
                    ' Years and months are approximations, dividing by 365 and by 30 and showing
                    ' one decimal. For example, 730 days shows 2,0 in "anos" and 24,3 in "meses",
                    ' with separators from the current culture.
                    .Text = FormatNumber(dias / 365, 1)
                Case "meses"
                    .Text = FormatNumber(dias / 30, 1)
                Case "dias"
                    ' "dias" shows the raw day count. Any other unit text falls into Case Else and
                    ' leaves the age box unchanged.
                    .Text = dias
                Case Else
            End Select
        End With
    End Sub
    'Se mudar o ano de medida
    Private Sub cmbAnos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnos.SelectedIndexChanged
        ' Choosing another unit recomputes the age from the same birth date.
        CalcularIdade()
    End Sub

    'Se houver alteração dos numeros
    Private Sub NascAnoTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NascAnoTextBox.TextChanged
        ' Only the year box triggers a recalculation. Changing just the day or month does not
        ' refresh the age until the year or the unit changes.
        CalcularIdade()
    End Sub

    'Inserir e visualizar anexos
    Private Sub InserirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InserirToolStripMenuItem.Click, btnInserirAnexo.Click
        InserirAnexo()
    End Sub

    Private Sub VisualizarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisualizarToolStripMenuItem.Click, BtnVisualizarAnexo.Click
        VisualizarAnexo()
    End Sub

    Private Sub ExcluirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirImagemToolStripMenuItem.Click, btnExcluirAnexo.Click
        ExcluirAnexo()
    End Sub

    'Insere o cabeçalho do financeiro
    Private Sub Financeiro_Referente()

        ' Like with surrounding "*" checks whether today's short date appears anywhere in the
        ' report. If it does, no second entry is added for the same day.
        If RelatFinanceiroTextBox.Text Like "*" & Today.ToShortDateString & "*" Then
            Exit Sub
        End If
        Dim strCredito As String = "0,00"
        Try
            ' If CDbl fails on the credit text, the exception is swallowed and strCredito keeps
            ' "0,00". Otherwise it is formatted with group separators and two decimals.
            strCredito = Format(CDbl(CreditoTextBox.Text), "#,###.00").ToString
        Catch ex As Exception
        End Try
        With RelatFinanceiroTextBox
            ' When the report already has text, the new entry starts on a new line with the date,
            ' characters 5 to 7 of the vet combo text and the animal name in parentheses. When the
            ' report is empty, the entry omits the vet part.
            .Text = IIf(.Text.Length > 0, .Text & vbCrLf & Today.ToShortDateString & "." & Mid(VeterinarioComboBox.Text, 5, 3) & ".(" & NomeAnimalTextBox.Text & "). ", Today.ToShortDateString & ".(" & NomeAnimalTextBox.Text & "). ")
            ' Only one item is appended. Vaccine 1 wins if its date is today, then vaccine 2,
            ' otherwise "CONSULTA". The vaccine dates are compared as text with today's short
            ' date.
            If DataDaUltimaVacina1TextBox.Text = Today.ToShortDateString Then
                .Text &= UltimaVacina1ComboBox.Text
            ElseIf DataDaUltimaVacina2TextBox.Text = Today.ToShortDateString Then
                .Text &= UltimaVacina2ComboBox.Text
            Else
                .Text &= "CONSULTA"
            End If

            ' The comma is read as the decimal point, so "0,50" counts as 0.5.
            ' strCredito falls back to "0,00" when CDbl cannot parse the text.
            If Val(Replace(CreditoTextBox.Text, ",", ".")) > 0 Then
                ' The payment method and the formatted credit are added only when the credit is
                ' above zero.
                .Text &= ". " & FormaPagComboBox.Text & " R$ " & strCredito
            End If
            Try
                ' The debt is appended only when positive. If CDbl then fails, the exception skips
                ' just the debt part and the rest of the entry stays.
                If Val(Replace(SaldoDevedorTextBox.Text, ",", ".")) > 0 Then
                    .Text &= ". DEVE R$ " & Format(CDbl(SaldoDevedorTextBox.Text), "#,###.00").ToString
                End If
            Catch ex As Exception
            End Try

            ' Moves the caret to the end of the report, where the new entry was added.
            .SelectionStart = .Text.Length
            .SelectionLength = 1
        End With
    End Sub

    'Proibe aspas simples no relatório financeiro.
    Private Sub FormCadanimais2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            Case Chr(39), """" 'aspas
                e.KeyChar = ""
        End Select
    End Sub
    'Proibe aspas simples e duplay quote no relatório clínico
    Private Sub RelatorioClinicoTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RelatorioClinicoTextBox.KeyPress
        ' Applies the same quote filter as the form-level handler, but attached directly to the
        ' clinical report box.
        Select Case e.KeyChar
            Case Chr(39), """" 'aspas
                e.KeyChar = ""
        End Select
    End Sub

    'Preenche a tabela dos animais
    Private Sub PreencheTabelaanimais()
        Try
            ' With no owner selected, nothing is queried and the grid keeps whatever it showed
            ' before.
            If strCodigoCliente.Length <= 0 Then
                Exit Sub
            End If
            ' The column order matters. AcertaTabelaAnimal uses indexes 4 and 6, which are
            ' DataDaUltimaVacina1 and DataDaUltimaVacina2, while AbrirOutraFicha reads
            ' Codigo_Animal by name. Rows are limited to the current subscriber and owner, and
            ' sorted by animal name.
            Dim strSQL As String = "SELECT NomeAnimal, Especie, Raca, UltimaVacina1, DataDaUltimaVacina1, UltimaVacina2, DataDaUltimaVacina2, VacinaAplicadaDomicilio, Codigo_Animal " & _
            " FROM animais WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Proprietario = " & strCodigoCliente & " ORDER BY NomeAnimal"
            Dim bd As New ClasseBancoDados
            bd.Abrir()
            DataGridView1.DataSource = bd.RetornaTable(strSQL)
            bd.Fechar()
            ' Dates are converted only after binding, so the grid's cells hold the values returned
            ' by RetornaTable until then.
            AcertaTabelaAnimal()
            PreencheTextBoxAnimais()
        Catch ex As Exception
            ' Any exception shows its full text, and the remaining steps (date fixing and text
            ' boxes) are skipped.
            MsgBox(ex.ToString)

        End Try
    End Sub

    'Acerta tabela do dos animais em relação às datas
    Private Sub AcertaTabelaAnimal()
        Dim rotinas As New ClasseRotinasDiversas
        Dim DataUltimaVacina1, DataUltimaVacina2 As String
        ' A date whose conversion throws is left as it is. Columns 4 and 6 are converted
        ' independently.
        For linha = 0 To DataGridView1.RowCount - 1
            Try
                ' A null database value cannot be assigned to the String variable, so that cell
                ' lands in the Catch and keeps its value.
                DataUltimaVacina1 = DataGridView1.Item(4, linha).Value
                DataGridView1.Item(4, linha).Value = rotinas.DesinverteData(DataUltimaVacina1)
            Catch ex As Exception

            End Try
            Try
                DataUltimaVacina2 = DataGridView1.Item(6, linha).Value
                DataGridView1.Item(6, linha).Value = rotinas.DesinverteData(DataUltimaVacina2)
            Catch ex As Exception

            End Try
        Next
    End Sub


    'Quando cliente "dá um duplo clique, o software salva alterações anteriores e abre o registro para edição
    Private Sub AbrirOutraFicha()
        ' The open record is saved before switching, so edits to the previous animal are kept.
        SalvarAlteracoes()
        SalvoAlteracoes = "S" 'Diz que as alterações foram salvas (para receber o duplo clique)
        Mensagem("Edição de Registro - Utilize duplo clique do mouse para preenchimento automático de campos - Tecle em GRAVAR para salvar alterações.")
        acao = "EDITAR"
        ' The key of the selected row must be set before PreencherDados, which loads the record
        ' for strCodigoAnimal.
        strCodigoAnimal = DataGridView1.CurrentRow.Cells("Codigo_Animal").Value.ToString

        PreencherDados()
        ' The age and the vaccine and financial tables are rebuilt for the newly opened animal.
        CalcularIdade()
        CarregaTabelaVacAplic()
        CarregaTabelaRelatFinanc()
        ' Switches to the second tab, index 1, where the record's details are edited.
        TabControlanimais.SelectedIndex = 1

        'Usei esta e a outra seguinte linha para mudar o foco para o Nome do Animal
        'com objetivo de evitar que as teclas de navegação pudessem mudar o cliente.
        'Assim, a tecla de cima vai apenas passar o cursor no nome do animal, sem fazer mais navegação'
        'de registros
        NomeAnimalTextBox.Focus()
    End Sub

    'Impede a mudança de cliente enquanto abas estiverem abertas
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.CellDoubleClick
        ' If the clicked cell's value equals the animal name already open, nothing is saved or
        ' reloaded. The check applies to whichever cell was double-clicked, not only the name
        ' column.
        If DataGridView1.CurrentCell.Value.ToString = NomeAnimalTextBox.Text Then
            Exit Sub
        End If
        AbrirOutraFicha()
        ' PreencheTextBoxAnimais runs again after the record opens.
        PreencheTextBoxAnimais()
    End Sub

    'Coloca data no relatório financeiro
    Private Sub DataDividaTextBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataDividaTextBox.DoubleClick
        ' A double-click fills the debt date with today's short date.
        DataDividaTextBox.Text = Today.ToShortDateString
    End Sub

    Private Sub btnmedicamentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmedicamentos.Click, medicamentosToolStripMenuItem.Click
        ' Show on the default form instance reuses the same window on repeated clicks.
        FormmedicamentosListagem.Show()
    End Sub

    Private Sub btnDoses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoses.Click, DosesToolStripMenuItem.Click
        FormCalcDose.Show()
    End Sub

    Private Sub btnEstudos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstudos.Click, EstudosToolStripMenuItem.Click
        FormEstudosListagem.Show()

    End Sub

    Private Sub btnDieta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDieta.Click, DietaToolStripMenuItem.Click
        FormDietaEmag.Show()
    End Sub
    'Alterar proprietario
    Private Sub AlterarProprietárioToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlterarProprietárioToolStripMenuItem.Click
        Dim rotinas As New ClasseRotinasDiversas
        Dim bd As New ClasseBancoDados
        ' The connection opens before any check, so every path out of this method closes it.
        bd.Abrir()
        Try
            ' Both an owner and an animal must be selected. Otherwise the method goes straight to
            ' the final Fechar.
            If strCodigoCliente.Length > 0 And strCodigoAnimal.Length > 0 Then
                If MsgBoxResult.Yes = MsgBox("Deseja mudar o dono de " & NomeAnimalTextBox.Text & "?", MsgBoxStyle.YesNo, "Alteração de proprietário") Then
                    ' Current edits are saved before the owner changes, because the grid and owner
                    ' data are reloaded afterwards.
                    SalvarAlteracoes()
                    'Abre o form e seleciona o proprietário
                    Dim formLocalizar As New FormClientesLocalizar
                    ' ShowDialog blocks until the search form closes. Its strCodigoDoProprietario
                    ' field holds the chosen owner, and an empty value means cancelled.
                    formLocalizar.ShowDialog()
                    Dim strNovoProprietario As String = formLocalizar.strCodigoDoProprietario
                    If strNovoProprietario.Length = 0 Then
                        MsgBox("Operação cancelada")
                        bd.Fechar()
                        Exit Sub
                    End If

                    Try
                        ' The connection is reopened after the modal dialog. Any error during the
                        ' reopen is swallowed, and the UPDATE runs anyway.
                        bd.Fechar()
                        bd = New ClasseBancoDados
                        bd.Abrir()
                        rotinas = New ClasseRotinasDiversas
                    Catch ex As Exception

                    End Try
                    'Faz a alteração
                    Dim strSQLinserir As String = "UPDATE animais SET Codigo_Proprietario = " & strNovoProprietario & " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Animal = " & strCodigoAnimal 'Altera os dados
                    ' The command text is set, then CriaComandoSQL builds it, and ExecutaSQL
                    ' returns True or False for success.
                    bd.ComandoSQL = strSQLinserir
                    bd.CriaComandoSQL()
                    Select Case bd.ExecutaSQL
                        Case True
                            ' On success, the form switches to the new owner. After a pause
                            ' through DaUmTempo(2), the owner data and the animal grid reload, so
                            ' the animal now appears under its new owner.
                            strCodigoCliente = strNovoProprietario
                            rotinas.DaUmTempo(2)
                            PreencherDadosDoProprietario()
                            PreencheTabelaanimais()
                            Mensagem("Registro alterado com sucesso.")
                        Case False
                            MsgBox("Falha na execução do comando.")
                    End Select

                Else
                    ' If the user answers No, the connection is closed here and the final Fechar
                    ' is not reached.
                    bd.Fechar()
                    Exit Sub
                End If

            End If
        Catch ex As Exception

        End Try
        ' Reached after success, after failure, after a swallowed exception, or when the initial
        ' check fails. The cancel and No paths have already closed the connection.
        bd.Fechar()
    End Sub

    Private Sub btnTabHonor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabHonor.Click, TabelaDeHonoráriosToolStripMenuItem.Click
        FormHonorariosListagem.Show()
    End Sub

    'Envia e-mail através do GMAIL com formulário
    Private Sub GeralToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeralToolStripMenuItem.Click
        ' Opens the mail form with only the recipient address; the second argument is empty.
        Dim formnovoemail As New FormGmail(EmailTextBox.Text, "") 'Só o email não Vai no assunto
        formnovoemail.Show()
    End Sub

    'Envia e-mail para tutor avisando que o animal precisa ser vacinado
    Private Sub EmailVacinas()
        ' Three checks run in order before anything else: an email address, at least one next
        ' vaccine, and the user's confirmation.
        If EmailTextBox.Text.Length = 0 Then
            MsgBox("O campo Email está vazio", MsgBoxStyle.Exclamation, "Preencha o campo Email")
            Exit Sub
        End If
        If ProximaVacina1ComboBox.Text.Length = 0 And ProximaVacina2ComboBox.Text.Length = 0 Then
            MsgBox("Não há vacinas para avisar vencimento")
            Exit Sub
        End If

        If MsgBoxResult.No = MsgBox("Enviar e-mail para " & NomeCompletoTextBox.Text, MsgBoxStyle.YesNo, "Aviso venc. de vacinas") Then Exit Sub

        'Recupera dados do arquivo de configurações
        Dim rotinas As New ClasseRotinasDiversas
        ' CarregaConfig supplies the sender account, password and clinic signature. Both Gmail and
        ' SenhaGmail must be filled in; otherwise the settings form opens if PodeEntrar allows it.
        Dim config As ClasseRotinasDiversas.DadosConfig = rotinas.CarregaConfig()
        If config.Gmail.Length = 0 Or config.SenhaGmail.Length = 0 Then
            MsgBox("Você ainda não cadastrou sua senha do Gmail")
            If rotinas.PodeEntrar("CONFIGURACOES", True) Then
                FormSistema.Show()
            End If
            Exit Sub
        End If


        ' The field values are captured once and then concatenated into the HTML table without any
        ' changes.
        Dim strNome As String = NomeCompletoTextBox.Text
        Dim strAnimal As String = NomeAnimalTextBox.Text
        Dim dataUV1 As String = DataDaUltimaVacina1TextBox.Text
        Dim dataPV1 As String = DataDaProximaVacina1TextBox.Text
        Dim dataUV2 As String = DataDaUltimaVacina2TextBox.Text
        Dim dataPV2 As String = DataDaProximaVacina2TextBox.Text
        Dim vacsUV1 As String = UltimaVacina1ComboBox.Text
        Dim vacsPV1 As String = ProximaVacina1ComboBox.Text
        Dim vacsUV2 As String = UltimaVacina2ComboBox.Text
        Dim vacsPV2 As String = ProximaVacina2ComboBox.Text

        'Inicio de Tabela de vacinas'
        Dim body As String = "<!DOCTYPE HTML PUBLIC  -//W3C//DTD HTML 4.0 Transitional//EN >"
        ' The header text is appended literally as written, and the table itself starts further
        ' down.
        body &= "<HTML><HEAD>"
        body &= "<META http-equiv=3DContent-Type content=3D text/html; ="
        body &= "charset=3Diso-8859-1 >"
        body &= "<META content=3D3D iso-8859-1 =3D 3D  html=3D charset  text Content-Type ="
        body &= "equiv=3D 3D  -=20"
        body &= "http>"
        body &= "<META content=3D3D name=3D3DGENERATOR 6.00.2600.0 MSHTML>"
        body &= "<STYLE></STYLE>"
        body = body & "<META content=3D MSHTML 6.00.2600.0  name=3DGENERATOR></HEAD>"
        body &= "<BODY>"
        body &= "<DIV><FONT face=3D3D size=3D3 Arial>"
        ' The table has a header row of five columns, followed by at most two data rows.
        body &= "<table border= '1' bgcolor= '#FFFF80'>"
        body &= "    <tr>"
        body &= "        <td bgcolor= '#00FFFF'><strong>" & "Animal" & "</td>"
        body &= "        <td bgcolor= '#00FFFF'><strong>" & "Data" & "</td>"
        body &= "        <td bgcolor= '#00FFFF'><strong>" & "Vacina Aplicada" & "</td>"
        body &= "        <td bgcolor= '#00FFFF'><strong>" & "Retorno" & "</td>"
        body &= "        <td bgcolor= '#00FFFF'><strong>" & "Vacina a Aplicar" & "</td>"
        body &= "    </tr>"

        'Tabela com a primeira vacina em atraso 
        If vacsPV1.Length > 0 Then
            ' A row is added only when that slot has a next vaccine. If both slots are filled, the
            ' animal appears in two rows.
            body &= "    <tr>"
            body &= "        <td><strong>" & strAnimal & " </td>"
            body &= "        <td><strong>" & dataUV1 & " </td>"
            body &= "        <td><strong>" & vacsUV1 & " </td>"
            body &= "        <td><strong>" & dataPV1 & " </td>"
            body &= "        <td><strong>" & vacsPV1 & " </td>"
            body &= "    </tr>"
        End If
        'Tabela com a segunda vacina em atraso 
        If vacsPV2.Length > 0 Then
            body &= "    <tr>"
            body &= "        <td><strong>" & strAnimal & " </td>"
            body &= "        <td><strong>" & dataUV2 & " </td>"
            body &= "        <td><strong>" & vacsUV2 & " </td>"
            body &= "        <td><strong>" & dataPV2 & " </td>"
            body &= "        <td><strong>" & vacsPV2 & " </td>"
            body &= "    </tr>"
        End If

        'Final
        body &= "</table>"
        ' The signature block comes from the settings: vet, address, city/state and phone.
        body &= "<font face= 'Courier New'></font><font size= '2'><strong>"
        body &= "<p> <br>" & " " & config.Vet1 & " - Médico Veterinário </br>"
        body &= "<br>" & config.Endereco & "</br>"
        body &= "<br>" & config.Cidade & "/" & config.UF & " </br>"
        body &= "<br>" & " Fone: " & config.Fone & " </strong></font></br>"
        body &= "</body>"
        body &= "</html>"

        ' A copy of the HTML is written to Arquivos\Impressos\email.html under the application
        ' folder, overwriting any earlier file in the system default encoding. This write is
        ' outside any Try.
        Dim SWText As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Arquivos\Impressos\email.html", False, System.Text.Encoding.Default)
        SWText.Write(body) 'Salva o arquivo
        SWText.Close()
        Dim formnovoemail As System.Net.Mail.MailMessage = New System.Net.Mail.MailMessage()
        'Inicia o email
        Dim client As System.Net.Mail.SmtpClient = New System.Net.Mail.SmtpClient
        client.Credentials = New System.Net.NetworkCredential(config.Gmail, config.SenhaGmail)
        ' Port 587 is used together with EnableSsl set further down.
        client.Port = 587

        'Define o Host 
        Try
            Dim servidor As String = ""
            Dim strPosicaoArroba As Integer = 0
            strPosicaoArroba = InStr(1, config.Gmail, "@", vbTextCompare)
            servidor = Mid(config.Gmail, strPosicaoArroba + 1)

            client.Host = "smtp." & servidor
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        client.EnableSsl = True

        ' A fresh MailMessage replaces the one created earlier, before any field is set.
        formnovoemail = New System.Net.Mail.MailMessage
        ' The Email box may hold several addresses separated by commas. Each piece is added as a
        ' recipient as it stands.
        Dim Emails As String() = EmailTextBox.Text.Split(",")

        'Mensagem
        Try
            formnovoemail.From = New System.Net.Mail.MailAddress(config.Gmail, config.NomeDaClinica, System.Text.Encoding.UTF8)
            For Total As Byte = 0 To Emails.Length - 1
                formnovoemail.To.Add(Emails(Total)) 'para

            Next
            formnovoemail.Subject = "AVISO DE VENCIMENTO DE vacinas - " & NomeAnimalTextBox.Text 'assunto
            formnovoemail.Body = body
            formnovoemail.IsBodyHtml = True
            formnovoemail.DeliveryNotificationOptions = Net.Mail.DeliveryNotificationOptions.OnFailure
            ' Replies go to the clinic's Gmail account.
            formnovoemail.ReplyToList.Add(config.Gmail)
            ' Send is synchronous. Any failure in building or sending the message shows the
            ' checklist below, and then no report entry is made.
            client.Send(formnovoemail)
            MsgBox("E-mail enviado com sucesso")

            'Registro no campo relatório Financeiro
            EditarRegistro()
            RelatFinanceiroTextBox.Text = RelatFinanceiroTextBox.Text & vbCrLf & Today.ToShortDateString & ". ENVIADO E-MAIL DE AVISO DE VENCIMENTO DE vacinas DE " & NomeAnimalTextBox.Text

        Catch ex As Exception
            MsgBox("Verifique: " & vbCrLf & "a) Conexão com a internet" & vbCrLf & "b) Se o seu email do Gmail está correto" & vbCrLf & "c) Se a sua senha do Gmail está correta" & vbCrLf & "d) Se há bloqueio do Gmail para utilização de aplicativos menos seguros", MsgBoxStyle.Exclamation, "Erro ao enviar e-mail")
        End Try

    End Sub

    Private Sub vacinasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vacinasToolStripMenuItem.Click, btnEmailVac.Click
        EmailVacinas()
    End Sub
    'Controla a idade
    Private Sub txtIdade_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIdade.Leave
        ' Leaving the age box recomputes the birth-date boxes through PreencherDiaMesAno(True),
        ' then sanitizes the text and restores the exit colour.
        PreencherDiaMesAno(True)
        SanitizarString(sender.Text, sender)
        Dim rotinas As New ClasseRotinasDiversas
        rotinas.CorSaida(sender)
    End Sub

    'Coloca as datas prováveis.
    Private Sub DataDaProximaVacina1TextBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataDaProximaVacina1TextBox.DoubleClick
        Dim Datas(4) As String
        Try
            ' The four candidates are 14 days, 28 days, 6 months and 1 year after the last vaccine
            ' 1 date. If that date does not parse, all four are counted from today.
            Datas(0) = CDate(DataDaUltimaVacina1TextBox.Text).AddDays(14).ToShortDateString
            Datas(1) = CDate(DataDaUltimaVacina1TextBox.Text).AddDays(28).ToShortDateString
            Datas(2) = CDate(DataDaUltimaVacina1TextBox.Text).AddMonths(6).ToShortDateString
            Datas(3) = CDate(DataDaUltimaVacina1TextBox.Text).AddYears(1).ToShortDateString
        Catch ex As Exception
            Datas(0) = Date.Today.AddDays(14).ToShortDateString
            Datas(1) = Date.Today.AddDays(28).ToShortDateString
            Datas(2) = Date.Today.AddMonths(6).ToShortDateString
            Datas(3) = Date.Today.AddYears(1).ToShortDateString
        End Try

        ' Each double-click moves to the next step: empty goes to +14 days, +14 to +28, +28 to +6
        ' months, and +6 months to +1 year. Any other text, including +1 year, returns to +28
        ' days. The match uses the dates before Feriado, so a date that Feriado moved goes back to
        ' +28 days on the next click.
        Select Case DataDaProximaVacina1TextBox.Text
            Case ""
                DataDaProximaVacina1TextBox.Text = Feriado(Datas(0))
            Case Datas(0)
                DataDaProximaVacina1TextBox.Text = Feriado(Datas(1))
            Case Datas(1)
                DataDaProximaVacina1TextBox.Text = Feriado(Datas(2))
            Case Datas(2)
                DataDaProximaVacina1TextBox.Text = Feriado(Datas(3))
            Case Else
                DataDaProximaVacina1TextBox.Text = Feriado(Datas(1))
        End Select
    End Sub

End Class
