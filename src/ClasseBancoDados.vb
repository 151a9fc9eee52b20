' Wraps one MySQL connection together with the command, data adapter and reader built on it, and
' carries name tables: Pastas lists table names, ids holds each table's key column at the same
' position (ids(10) "Codigo_Proprietario" pairs with Pastas(10) "clientes"), and the CamposN
' arrays list column names. A caller sets ComandoSQL, calls CriaComandoSQL, adds parameters, then
' runs ExecutaSQL or hands the command to DataAdapter. The reader helpers need the connection
' opened by Abrir first. Comandos and rdrRegistro are shared fields, so each helper that creates
' them replaces what the previous call left there.
Imports MySql.Data.MySqlClient

Public Class ClasseBancoDados

    ''' <summary>
    ''' The single connection used by every helper; AbrirCEP replaces it, and nothing in this class
    ''' switches it back.
    ''' </summary>
    Dim ConexaoBD As MySqlConnection
    ''' <summary>
    ''' Backing field for ComandoSQL; CriaComandoSQL reads it, and RetornaTable also writes it
    ''' directly.
    ''' </summary>
    Dim strComandoSQL As String
    ''' <summary>
    ''' Shared current command, replaced by CriaComandoSQL, RetornaTable, AtivaRdrRegistro and
    ''' TotalDeRegistros; AdicionaParametros adds to whichever command is here at the time.
    ''' </summary>
    Public Comandos As MySqlCommand
    Public DataAdapter As MySqlDataAdapter
    ''' <summary>
    ''' Shared reader set by AtivaRdrRegistro and TotalDeRegistros; it must be disposed before
    ''' another command runs on the same connection.
    ''' </summary>
    Public rdrRegistro As MySqlDataReader
    Dim strChavePesquisa As String

    'String com os nomes das pastas do BD
    Public Pastas() As String = {"acessos", "agendadecompromissos", "agendatelefonica", "alimentos", "animais", "assinantes",
                                 "bthorarios", "btlembretes", "btprecos", "btprocedimentos", "clientes", "clin_horarios",
                                 "contaspagar", "convenios", "espfarm", "estudos", "ex_laboratorio", "formularios",
                                 "fornecedores", "honorarios", "impressos", "linksinternet", "livrocaixa", "medicamentos",
                                 "petshop", "racas", "receitas", "relat_receitas", "relat_vendas", "tosadores",
                                 "usuarios", "vacinas", "vacinasaplicadas", "vendedores"}

    '    *** ÍNDICES(CAMPO PRIMÁRIO) DAS PASTAS ***
    Public ids() As String = {"Codigo_Acesso", "Codigo_Compromisso", "Codigo_Nome", "Cod_Alimento", "Codigo_Animal", "id_assinante",
                              "Codigo_Horarios", "Codigo_Lembrete", "Codigo_Precos", "Codigo_Procedimento", "Codigo_Proprietario",
                              "Codigo_Horarios", "Codigo_ContasPagar", "Codigo_Convenio", "Codigo_EspFarm", "Codigo_Estudo",
                              "Codigo_exame", "Codigo_Formulario", "Codigo_Fornecedor", "Código", "id_impresso", "Codigo_Link",
                              "Codigo_Referente", "Codigo_Medicamento", "Codigo_Item", "Codigo_Raca", "Codigo_Receita",
                              "Codigo_Relat_Rec", "Codigo_Relat_venda", "Codigo_Tosador", "Cod_Usuario", "Codigo_Vacina",
                              "Codigo_VacinaAplicada", "Codigo_Vendedor"}
    '    *** CAMPOS DAS PASTAS ***
    '#PASTA AGENDADECOMPROMISSOS *****************************************
    Public Campos0() As String = {"codigo_compromisso", "data", "compromissos"}

    '#PASTA AGENDATELEFONICA *********************************************
    Public Campos1() As String = {"codigo_nome", "nome", "fone", "endereco", "bairro",
                                  "cidade", "estado", "cep", "email"}

    '#PASTA ANIMAIS ******************************************************
    Public Campos2() As String = {"codigo_animal", "codigo_proprietario", "nomecompleto", "nomeanimal", "sexo",
                                  "nascdia", "nascmes", "nascano", "especie", "raca", "peso", "pelagem", "identificacao",
                                  "dataalteracao", "relatorioclinico", "dataretorno", "retornopara", "ultimavacina1",
                                  "proximavacina1", "datadaultimavacina1", "datadaproximavacina1", "ultimavacina2",
                                  "proximavacina2", "datadaultimavacina2", "datadaproximavacina2", "relatoriodevacinas",
                                  "relatoriobanhotosa", "relatoriohospedagem", "hospedagementrada", "hospedagemsaida",
                                  "vacinaaplicadadomicilio", "obito", "fotoanimal"}

    '#PASTA BTHORARIOS ***************************************************
    Public Campos3() As String = {"codigo_horarios", "data", "hora", "codigo_tosador",
                                  "promocao", "codigo_animal",
                                  "procedimento", "codigo_proprietario", "credito", "pago",
                                  "transporte", "status"}

    '#PASTA BTLEMBRETES **************************************************
    Public Campos4() As String = {"codigo_lembrete", "lembrete", "data", "despesa"}

    '#PASTA BTPRECOS *****************************************************
    Public Campos5() As String = {"codigo_precos", "codigo_raca", "codigo_procedimento", "valor"}

    '#PASTA BTPROCEDIMENTOS **********************************************
    Public Campos6() As String = {"codigo_procedimento", "procedimento"}

    '#PASTA CEPS *********************************************************
    Public Campos7() As String = {"codigo_cep", "endereco", "bairro", "cidade", "estado", "cep", "tipo"}

    '#PASTA CLIENTES *****************************************************
    Public Campos8() As String = {"codigo_proprietario", "nomecompleto", "categoria", "dataalteracao", "cpf",
                                  "cidade", "estado", "endereco", "endcomercial", "bairro", "cep", "fone", "email",
                                  "veterinario", "credito", "relatfinanceiro",
                                  "devedor", "clientebanhotosa", "datadivida", "saldodevedor",
                                  "lembrete", "convenio", "formapag"}
    '#PASTA CLIN_HORARIOS ***************************************************
    Public Campos9() As String = {"codigo_horarios", "data", "horario", "veterinario",
                                  "codigo_animal",
                                  "procedimento", "codigo_proprietario", "valor", "pago", "domic"}

    '#PASTA CONVENIO ****************************************************
    Public Campos10() As String = {"codigo_convenio", "convenio", "beneficio"}

    '#PASTA ESTUDOS ****************************************************
    Public Campos11() As String = {"codigo_estudo", "especialidade", "titulo", "estudo"}

    '#PASTA EX_LABORATORIO ****************************************************
    Public Campos12() As String = {"codigo_exame", "especie", "tipo", "nome", "minimo", "maximo"}

    '#PASTA FORNECEDORES *************************************************
    Public Campos13() As String = {"Codigo_Fornecedor", "Fornecedor", "Endereco", "Bairro",
                                   "CEP", "Cidade", "Telefone", "Email", "Observacoes"}

    '#PASTA EXAMES ****************************************************
    Public Campos14() As String = {"Codigo_Hemograma", "Especie", "EritrocitosMinimo", "HemoglobinaMinimo",
                              "HematocritoMinimo", "VGMMinimo", "HGMMinimo", "EritrocitosMaximo",
                              "HematocritoMaximo", "HemoglobinaMaximo", "VGMMaximo", "HGMMaximo",
                              "CHGMMinimo", "CHGMMaximo",
                              "LeucocitosMinimo", "LeucocitosMaximo", "NeutrofilosMinimo",
                              "NeutrofilosMaximo", "BastonetesMinimo", "BastonetesMaximo",
                              "SegmentadosMinimo", "SegmentadosMaximo", "EosinofilosMinimo",
                              "EosinofilosMaximo", "BasofilosMinimo", "BasofilosMaximo",
                              "LinfocitosMinimo", "LinfocitosMaximo", "MonocitosMinimo",
                              "MonocitosMaximo", "UreiaMinimo", "UreiaMaximo", "GlicoseMinimo",
                              "GlicoseMaximo", "TGPMinimo", "TGPMaximo", "PlaquetasMinimo",
                              "PlaquetasMaximo"}

    '#PASTA FORMULARIOS *************************************************
    Public Campos15() As String = {"Código", "Categoria", "Procedimento", "Valor"}

    '#PASTA LINKSINTERNET *************************************************
    Public Campos16() As String = {"codigo_link", "titulo", "link"}

    '#PASTA LIVROCAIXA *****************************************************
    Public Campos17() As String = {"codigo_referente", "data", "cliente", "cidade", "referente",
                                 "veterinario", "entrada", "saida", "haver", "formadepgto"}

    '#PASTA MEDICAMENTOS **************************************************
    Public Campos18() As String = {"Codigo_Medicamento", "ESPFARM", "NOME", "PRINCATIVO", "DOSEVALOR",
                                   "DOSEEM", "APRESENTAC", "UNIDADE_CONTEM", "UNIDADE_EM",
                                   "ADMINISTRAR_CADA", "MEDIDA_TEMPO", "PERIODO",
                                   "DOSEPRINC", "DOSEAPRES", "USO", "INDICACAO",
                                   "OBSERVACAO", "LABORATORI", "LINHA"}

    '#PASTA PETSHOP *****************************************************
    Public Campos19() As String = {"codigo_item", "produto", "codigodebarra", "data",
                                   "preco_compra", "codigo_fornecedor",
                                   "preco_venda", "estoque", "lucro", "calculo",
                                   "fornecedor"}

    '#PASTA RACAS *******************************************************
    Public Campos20() As String = {"codigo_raca", "especie", "raca"}


    '#PASTA RECEITAS ****************************************************
    Public Campos21() As String = {"codigo_receita", "nome", "receita"}

    '#PASTA TOSADOR *****************************************************
    Public Campos22() As String = {"codigo_tosador", "tosador"}

    '#PASTA USUARIOS ****************************************************
    Public Campos23() As String = {"cod_usuario", "usuario", "nivelacesso",
                                   "profissao", "senha"}

    '#PASTA VACINAS *****************************************************
    Public Campos24() As String = {"codigo_vacina", "vacina"}

    '#PASTA VENDEDOR *****************************************************
    Public Campos25() As String = {"codigo_vendedor", "vendedor"}


    'CONSTRUTOR DO PROGRAMA
    Public Sub New()

        ' The connection is only created here, not opened, so Abrir must be called before any
        ' reader-based helper.
        Dim str As String = strConexao
        ConexaoBD = New MySqlConnection(str)

    End Sub

    ''' <summary>
    ''' Returns True only when Open succeeds; a MySqlException is swallowed and becomes False, while
    ''' other exception types propagate to the caller.
    ''' </summary>
    Public Function Abrir() As Boolean

        Dim blnAberta As Boolean = False

        Try
            ConexaoBD.Open()
            blnAberta = True
        Catch exBD As MySqlException
        End Try

        Return blnAberta

    End Function
    ''' <summary>
    ''' Closes the current connection, replaces it with one built from strCEPConexao and opens it;
    ''' errors in the close and construction steps are ignored, and only a MySqlException from Open
    ''' turns into False.
    ''' </summary>
    Public Function AbrirCEP() As Boolean

        Dim blnAberta As Boolean = False

        Try
            ' Closing first stops the old connection from staying open once the field is
            ' reassigned below.
            Call Fechar()
        Catch ex As Exception

        End Try

        Try
            Dim str As String = strCEPConexao
            ConexaoBD = New MySqlConnection(str)
        Catch ex As Exception

        End Try

        Try
            ConexaoBD.Open()
            blnAberta = True
        Catch exBD As MySqlException
        End Try

        Return blnAberta

    End Function
    ''' <summary>
    ''' Close on a connection that is already closed does nothing, so repeated calls are harmless.
    ''' </summary>
    Public Sub Fechar()
        ConexaoBD.Close()
    End Sub

    'Property que retorna ou atribui alguma valor ao variável strComandoSQL
    Public Property ComandoSQL As String
        Get
            Return strComandoSQL
        End Get
        Set(ByVal value As String)
            strComandoSQL = value
        End Set
    End Property

    'Método Construtor de Comandos SQL que retornará um objeto MySqlCommand
    Public Sub CriaComandoSQL()
        ' Binds the current SQL text to ConexaoBD as a new command, so parameters on the previous
        ' command are left behind; add parameters only after this call.
        Comandos = New MySqlCommand(strComandoSQL, ConexaoBD)
    End Sub

    'Método para limpar parâmetros
    Public Sub LimparParametros()
        Try
            ' The Try absorbs the exception raised when no command has been built yet.
            Comandos.Parameters.Clear()
        Catch ex As Exception

        End Try
    End Sub

    'Método para criar Parâmetros para o MySqlCommand
    Public Sub AdicionaParametros(ByVal strNomeParametro As String,
                                  ByVal strValor As String)

        Try
            ' The value is added as a String, so the provider sends text and the server converts
            ' it to the column's type. Only a MySqlException is caught here.
            Comandos.Parameters.AddWithValue(strNomeParametro, strValor)
        Catch exBD As MySqlException

            MsgBox("Erro em tempo de execução: " & exBD.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Runs the current command and swallows any MySqlException without reporting it; unlike
    ''' ExecutaSQL, the caller gets no result.
    ''' </summary>
    Public Sub ExecutaSQLRecupVersaoAnt()
        Try
            Comandos.ExecuteNonQuery()
        Catch exBD As MySqlException
        End Try

        ' Disposed in both outcomes, so a new command should be built with CriaComandoSQL before
        ' the next run.
        Comandos.Dispose()

    End Sub

    'Método para executar algum comando SQL (Inserção ou exclusão)
    Public Function ExecutaSQL() As Boolean
        ' Becomes True only after ExecuteNonQuery returns, so any MySqlException yields False.
        Dim blnExecutado As Boolean = False
        Try
            Comandos.ExecuteNonQuery()
            blnExecutado = True
        Catch exBD As MySqlException

            ' The SQL text is shown with the server message so the failing statement can be
            ' identified.
            MsgBox(exBD.Message & vbNewLine & Comandos.CommandText,
                   , "Erro em tempo de execução")

        End Try
        Comandos.Dispose()
        Return blnExecutado
    End Function


    ''' <summary>
    ''' Has no declared return type, so it returns Object, which the MySqlCommand constructors in
    ''' this class convert back to a connection implicitly.
    ''' </summary>
    Public Function ConexaoAtiva()
        Return ConexaoBD
    End Function


    Public Sub CriaDataAdapter()
        DataAdapter = New MySqlDataAdapter
    End Sub


    ''' <summary>
    ''' Copies the command present at this moment into the adapter; CriaDataAdapter and
    ''' CriaComandoSQL must run first, and a command built later does not reach the adapter.
    ''' </summary>
    Public Sub DataAdapterComando()
        DataAdapter.SelectCommand = Comandos
    End Sub


    ''' <summary>
    ''' LAST_INSERT_ID is tracked per connection, so this returns the key generated by the latest
    ''' insert on ConexaoBD, or "0" when no insert has run on it.
    ''' </summary>
    Public Function UltimoId() As String
        Dim tmpValor As String
        AtivaRdrRegistro("SELECT LAST_INSERT_ID()")
        ' Read is not checked because this SELECT always returns exactly one row.
        rdrRegistro.Read()
        tmpValor = rdrRegistro(0).ToString
        rdrRegistro.Dispose()
        Return tmpValor
    End Function

    Public Function Proximo_Maior_Id(ByVal tabela As String, ByVal id As String) As String
        Dim num As Integer

        ' Example: a MAX of 41 returns "42". On an empty table MAX gives NULL, and "1" is
        ' returned.
        AtivaRdrRegistro("SELECT MAX(" & id & ") FROM " & tabela)
        ' Finally releases the reader even when Read or the conversion throws, so the connection
        ' stays usable for the next command.
        Try
            rdrRegistro.Read()
            ' The key passes through its string form into an Integer; a value above
            ' Integer.MaxValue throws OverflowException.
            If Not IsDBNull(rdrRegistro(0)) Then num = rdrRegistro(0).ToString
        Finally
            rdrRegistro.Dispose()
        End Try
        num += 1
        Return num.ToString

    End Function
    Public Function Maior_Id(ByVal tabela As String, ByVal id As String) As String
        Dim num As Integer

        ' The same query as Proximo_Maior_Id without the increment. On an empty table MAX gives
        ' NULL, and "0" is returned.
        AtivaRdrRegistro("SELECT MAX(" & id & ") FROM " & tabela)
        rdrRegistro.Read()
        If Not IsDBNull(rdrRegistro(0)) Then num = rdrRegistro(0).ToString
        rdrRegistro.Dispose()
        Return num.ToString

    End Function


    'Método para Preencher um objeto DataTable
    Public Sub PreencherDataSet(ByVal MeuDataSet As DataTable)

        Try

            ' Fill adds rows to the given table, merging by primary key if one is set, so a table
            ' that already holds rows is not emptied; SelectCommand must be set first.
            DataAdapter.Fill(MeuDataSet)

        Catch ex As Exception

            ' The error is shown and swallowed, so the caller can receive a table that is empty or
            ' only partly filled.
            MsgBox(ex.ToString)

        End Try


    End Sub

    'Método para retornar uma Tabela
    Public Function RetornaTable(sql) As Data.DataTable

        ' Each call builds a new adapter and command for sql, replacing the shared DataAdapter and
        ' Comandos; exceptions from Fill are not caught here.
        Dim DT1 As New DataTable

        DT1.Clear()

        CriaDataAdapter()
        ' Writing the field directly has the same effect as setting ComandoSQL, so the SQL stays
        ' there after the call.
        strComandoSQL = sql
        CriaComandoSQL()
        DataAdapter.SelectCommand = Comandos
        ' Fill opens a closed connection and closes it again afterwards, so this works without
        ' Abrir; an open connection is left open.
        DataAdapter.Fill(DT1)
        Return DT1

    End Function

    'Métodos para criação do objeto DataReader

    Public Sub AtivaRdrRegistro(ByVal str As String)

        ' Replaces the shared command without carrying over any parameters, so it only fits SQL
        ' that needs none.
        Comandos = New MySqlCommand(str, ConexaoAtiva)
        ' Needs an open connection with no other reader on it; the caller must dispose rdrRegistro
        ' after reading.
        rdrRegistro = Comandos.ExecuteReader

    End Sub

    ''' <summary>
    ''' Counts only the rows whose id_assinante equals Id_do_Assinante, so the table must have that
    ''' column; with 3 rows for the current subscriber and 5 for others it returns 3.
    ''' </summary>
    Function TotalDeRegistros(ByVal Tabela As String) As Integer

        Dim total As Integer = 0

        Comandos = New MySqlCommand("SELECT COUNT(*) FROM " & Tabela & " WHERE id_assinante = @id_assinante", ConexaoAtiva)
        Comandos.Parameters.AddWithValue("@id_assinante", Id_do_Assinante)
        rdrRegistro = Comandos.ExecuteReader

        Try
            rdrRegistro.Read()
            ' COUNT(*) always returns one row; a read error is shown and 0 is returned.
            total = rdrRegistro(0).ToString

        Catch ex As Exception
            MsgBox(ex.ToString, , "Função TotalDeRegistros")
        End Try
        ' Sits outside the Try so the reader is released in both outcomes; an error from
        ' ExecuteReader itself is not caught and propagates.
        rdrRegistro.Dispose()
        Return total

    End Function

    ''' <summary>
    ''' Loads the whole result only to count its rows; any error yields 0, so 0 cannot tell an empty
    ''' result from a failure.
    ''' </summary>
    Function NumeroDeRegistros(ByVal sql As String) As Integer

        Dim tempTB As New Data.DataTable

        Dim NumReg As Integer = 0

        Try

            tempTB = RetornaTable(sql)
            NumReg = tempTB.Rows.Count

        Catch ex As Exception

        End Try

        Return NumReg
    End Function

    ''' <summary>
    ''' Refuses when TotalDeRegistros finds rows for the current subscriber in Pasta; otherwise
    ''' sends a statement that restarts the id column's counter at ProxValId with step 1, and
    ''' reports the outcome in a message box.
    ''' </summary>
    Private Sub ZerarId(ByVal Pasta As String, ByVal id As String, ByVal ProxValId As String)
        Dim strSQL As String

        If TotalDeRegistros(Pasta) > 0 Then

            MsgBox("A pasta " & Pasta & " não está vazia.", , "Ação não permitida")

        Else


            ' With Pasta "racas", id "Codigo_Raca" and ProxValId "1" this gives ALTER TABLE
            ' [racas] ALTER COLUMN [Codigo_Raca] COUNTER(1, 1);
            strSQL = "ALTER TABLE [" & Pasta & "] ALTER COLUMN [" & id & "] COUNTER(" & ProxValId & ", 1);"
            ComandoSQL = strSQL
            CriaComandoSQL()

            ' ExecutaSQL already shows its own error box on a MySqlException, so the user sees
            ' that message before this one.
            If Not ExecutaSQL() Then
                MsgBox("Falha ao zerar id de " & Pasta)
            Else
                MsgBox("Zerado id de " & Pasta)
            End If

        End If

    End Sub

End Class
