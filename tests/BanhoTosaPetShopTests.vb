Imports MySql.Data.MySqlClient

''' <summary>Grooming (banho e tosa) and pet shop screens, on the demonstration clinic (subscriber 2).</summary>
Public Class BanhoTosaPetShopTests

    ''' <summary>Runs an INSERT with the values as @p0, @p1... and returns the new row's id.</summary>
    Private Function Inserir(sql As String, ParamArray valores() As Object) As Long
        Using c As New MySqlConnection(Conexao)
            c.Open()
            Dim cmd As New MySqlCommand(sql, c)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Using
    End Function

    Private Function Botao(f As Form, nome As String) As Button
        Return CType(f.Controls.Find(nome, True)(0), Button)
    End Function

    ''' <summary>A fresh clinic with owner Maria Teste, her dog Rex and the groomers Ana and Bia.</summary>
    Private Sub Clinica(ByRef Prop As Long, ByRef Rex As Long, ByRef Bia As Long)
        NovoBanco()
        Id_do_Assinante = 2
        Prop = Inserir("INSERT INTO clientes (id_assinante, NomeCompleto, Cidade) VALUES (2, @p0, @p1)", "Maria Teste", "São Paulo")
        Rex = Inserir("INSERT INTO animais (id_assinante, Codigo_Proprietario, NomeCompleto, NomeAnimal, Especie) VALUES (2, @p0, @p1, @p2, @p3)", Prop, "Maria Teste", "Rex", "CANINA")
        Inserir("INSERT INTO tosadores (id_assinante, Tosador) VALUES (2, @p0)", "Ana")
        Bia = Inserir("INSERT INTO tosadores (id_assinante, Tosador) VALUES (2, @p0)", "Bia")
    End Sub

    <Fact>
    Public Sub SelecionarHandsBackTheChosenGroomer()
        Dim Prop, Rex, Bia As Long
        Clinica(Prop, Rex, Bia)
        Dim Retorno As String = ""
        Executar(Sub()
                     Dim f As New FormBtSelecionar(Prop.ToString, "15/03/2026")
                     f.Show()
                     f.TosadorCheckBox.Checked = True
                     f.TosadorComboBox.SelectedIndex = 1
                     Botao(f, "btnOk").PerformClick()
                     Retorno = f.strValorRetorno
                 End Sub)
        Assert.Equal("d20260315t" & Bia, Retorno)
    End Sub

    <Fact>
    Public Sub AgAutoInsertsOneAppointmentPerIntervalOfThePeriod()
        Dim Prop, Rex, Bia As Long
        Clinica(Prop, Rex, Bia)
        Resposta = DialogResult.Yes
        Executar(Sub()
                     Dim f As New FormBtAgAuto(Rex.ToString, #3/2/2026#, "10:00", "Banho", "40,00", "N", "N", Bia.ToString, Prop.ToString)
                     f.Show()
                     f.ComboBoxACada.SelectedIndex = 1
                     f.ComboBoxDurante.SelectedIndex = 0
                     f.btnOk.PerformClick()
                 End Sub)
        Resposta = DialogResult.OK
        Assert.Contains("a cada 14 dias", Mensagens(0))
        Assert.Equal("20260316,20260330", Consultar("SELECT GROUP_CONCAT(Data ORDER BY Data) FROM bthorarios WHERE id_assinante = 2 AND Codigo_Animal = " & Rex & " AND Codigo_Tosador = " & Bia & " AND Hora = '10:00'"))
    End Sub

End Class
