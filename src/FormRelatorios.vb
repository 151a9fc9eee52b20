''' <summary>
''' Reports of the clinic's lists, exported to a spreadsheet by SqlParaExcell, which gives the subscriber
''' as @id_assinante. Dates are kept as yyyyMMdd text, so "today" is DATE_FORMAT(CURDATE(), '%Y%m%d').
''' </summary>
Public Class FormRelatorios

    ''' <summary>
    ''' These are the spreadsheet headings, twelve of them, one for each column of SQLVacinas in the
    ''' same order.
    ''' </summary>
    Private ReadOnly CamposVacinas() As String = {"Proprietário", "Animal", "Vacina_1", "Data_Vac_1", "Próxima_1", "Data_Prox_Vac_1",
                                                   "Vacina_2", "Data_Vac_2", "Próxima_2", "Data_Prox_Vac_2", "Fone", "Devedor"}
    ''' <summary>
    ''' It ends with a space and no ORDER BY, so callers can append "AND ..." conditions or an ORDER
    ''' BY straight after it.
    ''' </summary>
    Private Const SQLVacinas As String = "SELECT c.NomeCompleto, a.NomeAnimal, a.UltimaVacina1, a.DataDaUltimaVacina1, a.ProximaVacina1, a.DataDaProximaVacina1, " &
        "a.UltimaVacina2, a.DataDaUltimaVacina2, a.ProximaVacina2, a.DataDaProximaVacina2, c.Fone, c.Devedor " &
        "FROM animais AS a INNER JOIN clientes AS c ON a.Codigo_Proprietario = c.Codigo_Proprietario WHERE a.id_assinante = @id_assinante "

    Private Sub Exportar(ByVal SQL As String, ByVal Campos() As String)
        Dim Rotinas As New ClasseRotinasDiversas
        Rotinas.SqlParaExcell(SQL, Campos)
    End Sub

    Private Sub btnVacinas_Click(sender As Object, e As EventArgs) Handles btnVacinas.Click
        Exportar(SQLVacinas & "ORDER BY c.NomeCompleto, a.NomeAnimal", CamposVacinas)
    End Sub

    ''' <summary>Next vaccines overdue or due within 30 days.</summary>
    Private Sub btnVacinasAVencer_Click(sender As Object, e As EventArgs) Handles btnVacinasAVencer.Click
        ' Limite is SQL text, evaluated by the server, not a value. Fixed-width yyyyMMdd strings
        ' compare as text in the same order as dates.
        Dim Limite As String = "DATE_FORMAT(CURDATE() + INTERVAL 30 DAY, '%Y%m%d')"
        ' "> ''" keeps empty dates out, since '' would sort below any limit. Having only an upper
        ' bound also lists overdue vaccines. Rows are ordered by the first vaccine's date only.
        Exportar(SQLVacinas & "AND ((a.DataDaProximaVacina1 > '' AND a.DataDaProximaVacina1 <= " & Limite & ")" &
                 " OR (a.DataDaProximaVacina2 > '' AND a.DataDaProximaVacina2 <= " & Limite & ")) ORDER BY a.DataDaProximaVacina1", CamposVacinas)
    End Sub

    ''' <summary>Grooming appointments from today on; Pg paid, Tp transport, Pr promotion, St status.</summary>
    Private Sub btnBanhoTosa_Click(sender As Object, e As EventArgs) Handles btnBanhoTosa.Click
        ' The LEFT JOINs keep appointments whose animal, owner or groomer row is missing, leaving
        ' those columns empty. The eleven headings follow the column order.
        Exportar("SELECT h.Data, h.Hora, c.NomeCompleto, a.NomeAnimal, h.Procedimento, t.Tosador, h.Pago, h.Transporte, h.Promocao, h.Status, c.Devedor " &
                 "FROM bthorarios AS h LEFT JOIN animais AS a ON h.Codigo_Animal = a.Codigo_Animal " &
                 "LEFT JOIN clientes AS c ON h.Codigo_Proprietario = c.Codigo_Proprietario LEFT JOIN tosadores AS t ON h.Codigo_Tosador = t.Codigo_Tosador " &
                 "WHERE h.id_assinante = @id_assinante AND h.Data >= DATE_FORMAT(CURDATE(), '%Y%m%d') ORDER BY h.Data, h.Hora",
                 {"Data", "Hora", "Proprietário", "Animal", "Procedimento", "Tosador", "Pg", "Tp", "Pr", "St", "Devedor"})
    End Sub

    Private Sub btnReceitas_Click(sender As Object, e As EventArgs) Handles btnReceitas.Click
        ' Show rather than ShowDialog leaves this form usable while the prescriptions report is
        ' open.
        FormReceitasRelatorio.Show()
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

End Class
