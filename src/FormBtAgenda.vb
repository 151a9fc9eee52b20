''' <summary>
''' Grooming agenda (Banho e Tosa): the appointments of bthorarios from today on, or those of the
''' period, groomer or owner chosen with FormBtSelecionar ("Período"). "Cliente" opens the selected
''' appointment's animal and owner in FormBtCadAnCli, "Novo cliente" adds an owner with an animal
''' there, and "Ag. automático" repeats the selected appointment with FormBtAgAuto.
''' </summary>
Public Class FormBtAgenda
    Inherits FormListagem

    ''' <summary>The end of the agenda's and Comissão's WHERE; Filtrar gives its parameters.</summary>
    Public Const Filtro As String = " AND h.Data >= @de AND h.Data < @ate AND (@prop = '' OR h.Codigo_Proprietario = @prop) AND (@tosador = '' OR h.Codigo_Tosador = @tosador)"

    Private WithEvents btnPeriodo As New Button With {.Text = "Período", .TextAlign = ContentAlignment.BottomCenter}
    Private WithEvents btnAgAuto As New Button With {.Text = "Ag. automático", .TextAlign = ContentAlignment.BottomCenter}

    Public Sub New()
        MyBase.New("Agenda - Banho e Tosa", "SELECT h.Codigo_Horarios AS Código, h.Data, h.Hora, t.Tosador, a.NomeAnimal AS Animal, c.NomeCompleto AS Proprietário, " &
                   "h.Procedimento, h.Credito AS Valor, h.Pago AS Pg, h.Transporte AS Tp, h.Promocao AS Pr, h.Status AS St, h.Codigo_Animal, h.Codigo_Proprietario, h.Codigo_Tosador " &
                   "FROM bthorarios AS h LEFT JOIN tosadores AS t ON t.Codigo_Tosador = h.Codigo_Tosador LEFT JOIN animais AS a ON a.Codigo_Animal = h.Codigo_Animal " &
                   "LEFT JOIN clientes AS c ON c.Codigo_Proprietario = h.Codigo_Proprietario WHERE h.id_assinante = @id_assinante" & Filtro & " ORDER BY h.Data, h.Hora", "", Nothing)
        AbrirCadastro = Function(id, acao) If(acao = "ADICIONAR", New FormBtCadAnCli("0", "", "ADICIONARNOVOPROPRIETARIO"), New FormBtCadAnCli(Valor(12), Valor(13), "EDITAR"))
        btnAdicionar.Text = "Novo cliente"
        btnEditar.Text = "Cliente"
        btnPeriodo.Size = btnSair.Size
        btnAgAuto.Size = btnSair.Size
        Panel1.Controls.AddRange({btnPeriodo, btnAgAuto})
        Filtrar(Me, "")
        Parametros("@de") = New ClasseRotinasDiversas().DataInvertida(Today, False)
    End Sub

    ''' <summary>
    ''' Sets the parameters of Filtro from a FormBtSelecionar code: d, s, m or 6 and a date yyyyMMdd
    ''' give that day, or the week, month or semester from it; c&lt;owner&gt; or t&lt;groomer&gt; follow.
    ''' A code without a date lists every date.
    ''' </summary>
    Public Shared Sub Filtrar(ByVal Listagem As FormListagem, ByVal Codigo As String)
        Dim Rotinas As New ClasseRotinasDiversas
        Listagem.Parametros("@de") = ""
        Listagem.Parametros("@ate") = "99999999"
        If Codigo Like "[dsm6]########*" Then
            Dim Dia As Date = Date.ParseExact(Mid(Codigo, 2, 8), "yyyyMMdd", Nothing)
            Listagem.Parametros("@de") = Mid(Codigo, 2, 8)
            Listagem.Parametros("@ate") = Rotinas.DataInvertida(Choose(InStr("dsm6", Codigo(0)), Dia.AddDays(1), Dia.AddDays(7), Dia.AddMonths(1), Dia.AddMonths(6)), False)
            Codigo = Mid(Codigo, 10)
        End If
        Listagem.Parametros("@prop") = If(Codigo Like "c*", Mid(Codigo, 2), "")
        Listagem.Parametros("@tosador") = If(Codigo Like "t*", Mid(Codigo, 2), "")
    End Sub

    Private Sub btnPeriodo_Click(sender As Object, e As EventArgs) Handles btnPeriodo.Click
        Dim Selecionar As New FormBtSelecionar(Valor(13), If(Valor(1) = "", Today.ToShortDateString, Valor(1)))
        Selecionar.ShowDialog()
        If Selecionar.strValorRetorno = "" Then Exit Sub
        Filtrar(Me, Selecionar.strValorRetorno)
        Carregar()
    End Sub

    Private Sub btnAgAuto_Click(sender As Object, e As EventArgs) Handles btnAgAuto.Click
        If Valor(0) = "" Then
            MsgBox("Selecione um registro", MsgBoxStyle.Information, Me.Text)
            Exit Sub
        End If
        Dim AgAuto As New FormBtAgAuto(Valor(12), CDate(Valor(1)), Valor(2), Valor(6), Valor(7), Valor(9), Valor(10), Valor(14), Valor(13))
        AgAuto.ShowDialog()
        Carregar()
    End Sub

End Class
