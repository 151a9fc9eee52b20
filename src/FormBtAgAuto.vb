''' <summary>
''' Schedules a recurring series of bath appointments for one animal. The constructor stores the
''' appointment details. The Load handler looks up the animal's name and its owner's full name for
''' the labels and the confirmation text. The OK handler turns the two combo box choices into an
''' interval and a count, asks for confirmation, then inserts one bthorarios row per computed date.
''' Every row reuses the same time, groomer, promotion, procedure, credit and transport values, and
''' each insert opens and closes its own connection.
''' </summary>
Public Class FormBtAgAuto

    Private Codigo_Animal As String
    Private Animal As String
    Private Prop As String
    Private DataReferencia As Date
    Private Hora As String
    Private Procedimento As String
    Private Credito As String
    Private Transporte As String
    Private Promocao As String
    Private Codigo_Tosador As String
    Private Codigo_Proprietario As String
    Private Sub FormBtAgAuto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxACada.SelectedIndex = 0 'Valor default 
        ComboBoxDurante.SelectedIndex = 5 'Valor default

        Dim sql As String
        Dim Conn As New ClasseBancoDados

        Conn.Abrir()
        ' Filters on both the subscriber id and the animal code; the owner's name comes from the
        ' joined clientes row.
        sql = "SELECT a.NomeAnimal, c.NomeCompleto FROM animais AS a INNER JOIN clientes AS c ON a.Codigo_Proprietario = c.Codigo_Proprietario WHERE a.id_assinante = " & Id_do_Assinante & " AND a.Codigo_Animal = '" & Escapar(Codigo_Animal) & "'"
        Conn.AtivaRdrRegistro(sql)

        ' Only the first returned row is read.
        Conn.rdrRegistro.Read()
        Animal = Conn.rdrRegistro(0).ToString
        Prop = Conn.rdrRegistro(1).ToString
        Conn.rdrRegistro.Close()

        Conn.Fechar()

        LabelAnimal.Text = "Animal: " & Animal
        LabelProprietario.Text = "Proprietário: " & Prop
    End Sub

    ''' <summary>
    ''' Values are only stored here; Load runs afterwards and needs Codigo_Animal already set for
    ''' its query.
    ''' </summary>
    Public Sub New(ByVal xCodigo_Animal As String, xDataRef As Date, xHora As String, xProcedimento As String, xCredito As String, xTransporte As String,
                   xPromocao As String, xCodigo_Tosador As String, xCodigo_Proprietario As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Codigo_Animal = xCodigo_Animal
        DataReferencia = xDataRef
        Hora = xHora
        Procedimento = xProcedimento
        Credito = xCredito
        Transporte = xTransporte
        Promocao = xPromocao
        Codigo_Tosador = xCodigo_Tosador
        Codigo_Proprietario = xCodigo_Proprietario
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Function Escapar(ByVal valor As String) As String
        ' Nothing becomes an empty string before MySQL escaping, and the result is placed between
        ' single quotes in the built SQL.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim Banhos As Integer
        Dim Cont As Integer
        ' Index n means every n+1 weeks, so index 0 gives 7 days and index 2 gives 21 days.
        Dim DiasFrequencia As Integer = (ComboBoxACada.SelectedIndex + 1) * 7
        Dim SemanasFrequencia As Integer = ComboBoxACada.SelectedIndex + 1
        ' Duration counts four weeks per step, so the default index 5 gives 24 weeks.
        Dim QuantSemanas As Integer = (ComboBoxDurante.SelectedIndex + 1) * 4

        ' The division yields a Double that is rounded to a whole number on assignment. For
        ' example, 24 weeks every 3 weeks gives 8 baths, and 4 weeks every 3 weeks gives 1.33,
        ' stored as 1.
        Banhos = QuantSemanas / SemanasFrequencia

        If vbNo = MsgBox("Agendar banhos para " & Animal & vbCrLf _
                    & "a cada " & DiasFrequencia & " dias " & vbCrLf _
                    & "durante " & QuantSemanas & " semanas " & vbCrLf _
                    & "a partir de " & DataReferencia & "?", vbYesNo, "Agendamento automático") Then
            Exit Sub
        End If


        Dim sql As String
        Dim Conn As ClasseBancoDados
        Dim Rotinas As New ClasseRotinasDiversas
        Dim Datas As New ArrayList
        Dim Situacao As String
        Dim Pago As String

        ' The first appointment falls one interval after the reference date, not on it, and the
        ' DataReferencia field itself is advanced. For example, a 7-day interval gives the
        ' reference date plus 7, plus 14, and so on.
        For Cont = 0 To Banhos - 1
            DataReferencia = DataReferencia.AddDays(DiasFrequencia)
            ' Dates are kept already converted by DataInvertida, ready to be placed between quotes
            ' in the INSERT.
            Datas.Add(Rotinas.DataInvertida(DataReferencia, False))
        Next
        ' Every new row gets status N and an empty paid value; these fixed values are concatenated
        ' without escaping.
        Situacao = "N"
        Pago = ""
        For Cont = 0 To Banhos - 1
            sql = "INSERT INTO bthorarios (id_assinante, data, hora, codigo_tosador, promocao, codigo_animal, codigo_proprietario, procedimento, credito, pago, transporte, status) " _
                       & "VALUES (" & Id_do_Assinante.ToString & ",'" _
                       & Datas(Cont) _
                       & "', '" & Escapar(Hora) _
                       & "', '" & Escapar(Codigo_Tosador) & "', '" _
                       & Escapar(Promocao) & "', '" _
                       & Escapar(Codigo_Animal) & "','" _
                       & Escapar(Codigo_Proprietario) & "', '" _
                       & Escapar(Procedimento) & "', '" _
                       & Escapar(Credito) & "', " _
                       & " '" & Pago & "', '" _
                       & Escapar(Transporte) & "', '" _
                       & Situacao & "')"
            Try
                Conn = New ClasseBancoDados
                Conn.Abrir()
                Conn.ComandoSQL = sql
                Conn.CriaComandoSQL()
                ' A failed insert stops the loop, so rows already inserted for earlier dates stay
                ' in the table.
                If Not (Conn.ExecutaSQL) Then
                    MsgBox("Falha ao inserir registro")
                    Exit Sub
                Else
                    MsgBox("Inserido registro com sucesso.", vbOKOnly, "Banho e Tosa - " + Datas(Cont))
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            Finally
                ' Runs after success, failure, exceptions and the Exit Sub alike, so each
                ' iteration closes its connection before the next one opens a new one.
                If Conn IsNot Nothing Then Conn.Fechar()
                Conn = Nothing
            End Try
        Next
        Me.Close()
    End Sub
End Class
