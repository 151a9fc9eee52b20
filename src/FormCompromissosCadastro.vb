' Adds or edits one appointment row in agendadecompromissos for the current subscriber. The
' constructor sets the mode and record code. Load then either fills the fields from the stored row
' or clears them. btnOK builds an INSERT or UPDATE from the date picker and text box, runs it, and
' closes the form only on success. The SELECT and the UPDATE both filter by Id_do_Assinante and by
' the code normalised through CodigoCompromissoNumerico.
Imports MySql.Data.MySqlClient
Public Class FormCompromissosCadastro

    ''' <summary>
    ''' Record code given to the constructor; if it is empty, PreencherCampos returns without
    ''' loading anything.
    ''' </summary>
    Dim xCodigo_Compromisso As String = ""
    ''' <summary>
    ''' Mode string; btnOK_Click acts only on "ADICIONAR" and "EDITAR".
    ''' </summary>
    Dim acao As String = ""

    Private Sub FormCompromissosCadastro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Rotinas As New SolvaNix.ClasseRotinasDiversas

        If acao = "EDITAR" Then
            PreencherCampos()
        Else
            Rotinas.LimparCampos(Me)
        End If

    End Sub

    Private Sub PreencherCampos()
        Dim Rotinas As New SolvaNix.ClasseRotinasDiversas

        If xCodigo_Compromisso = "" Then
            Exit Sub
        End If

        Try
            Dim comandoSQL As String = ""
            comandoSQL = "SELECT * FROM agendadecompromissos WHERE id_assinante = " & Id_do_Assinante _
                        & " AND Codigo_Compromisso = " & CodigoCompromissoNumerico()

            Dim BD As New ClasseBancoDados

            BD.Abrir()
            Try
                BD.AtivaRdrRegistro(comandoSQL)
                BD.rdrRegistro.Read()

                ' The date is stored in the inverted layout written by DataInvertida, so
                ' DesinverteData turns it back before CDate parses it.
                Me.DateTimePicker1.Value = CDate(Rotinas.DesinverteData(BD.rdrRegistro("Data").ToString))
                Me.CompromissosTextBox.Text = BD.rdrRegistro("Compromissos").ToString
            Finally
                ' Closes the connection even when reading or parsing fails; the outer Catch then
                ' shows the exception.
                BD.Fechar()
            End Try

        Catch ex As Exception
            MsgBox(ex.ToString, , "Erro ao carregar campos")
        End Try
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim comandoSQL As String
        Dim OK As Boolean = False
        Dim Rotinas As New SolvaNix.ClasseRotinasDiversas

        Dim BD As New SolvaNix.ClasseBancoDados
        BD.Abrir()

        Try
            If acao = "ADICIONAR" Then

                comandoSQL = "INSERT INTO agendadecompromissos ("
                comandoSQL = comandoSQL & "id_assinante, " & "Data, " & "Compromissos"
                comandoSQL = comandoSQL & ") VALUES ("
                comandoSQL = comandoSQL & Id_do_Assinante.ToString & ", "
                ' Converting through ToShortDateString and back with CDate drops the time of day,
                ' so only the date is saved.
                comandoSQL = comandoSQL & "'" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(DateTimePicker1.Value.ToShortDateString()), False)) & "', "
                comandoSQL = comandoSQL & "'" & Rotinas.SanitizaCampo(Me.CompromissosTextBox.Text) & "' "
                comandoSQL = comandoSQL & ")"

                BD.ComandoSQL = comandoSQL

            ElseIf acao = "EDITAR" Then

                comandoSQL = "UPDATE agendadecompromissos SET "
                comandoSQL = comandoSQL & "Data = '" & Rotinas.SanitizaCampo(Rotinas.DataInvertida(CDate(DateTimePicker1.Value.ToShortDateString()), False)) & "', "
                comandoSQL = comandoSQL & "Compromissos = '" & Rotinas.SanitizaCampo(Me.CompromissosTextBox.Text) & "' "
                comandoSQL = comandoSQL & " WHERE id_assinante = " & Id_do_Assinante _
                                        & " AND Codigo_Compromisso = " & CodigoCompromissoNumerico()

                BD.ComandoSQL = comandoSQL

            End If

            BD.CriaComandoSQL()

            If BD.ExecutaSQL Then
                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", , "Compromissos - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", , "Compromissos - Cadastro")
                End If
                ' OK becomes True only after a successful execution, so after a failure or
                ' exception the form stays open with the user's input.
                OK = True
            Else
                MsgBox("Falha ao executar comando.")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

        ' Placed after the Catch, so the connection is closed both on success and after a handled
        ' exception.
        BD.Fechar()

        If OK Then
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Function CodigoCompromissoNumerico() As String
        ' Parses the code as a 64-bit integer and writes it back in invariant culture, so "0042"
        ' becomes "42". Non-numeric or overflowing text throws, and the callers' Catch blocks
        ' report it.
        Return Long.Parse(xCodigo_Compromisso, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Sub New(ByVal xAcao As String, ByVal id As String)

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        xCodigo_Compromisso = id
        ' Both values are stored before the form is shown, so Load sees the chosen mode.
        acao = xAcao

    End Sub
End Class
