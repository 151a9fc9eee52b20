' Shared helper routines for the application, grouped around database setup, network time and
' small string or UI utilities. Table creation goes through ClasseBancoDados in a fixed order:
' Abrir, set ComandoSQL, CriaComandoSQL, ExecutaSQL, then Fechar, and each routine opens and
' closes its own instance. isCloud gates the hotel table creation. GetNetworkTime asks a public
' NTP server for the current time over UDP and uses SwapEndianness to decode the reply. The
' remaining functions are standalone filters for strings and a loader that fills a ComboBox from a
' query.
Imports System.Net.Sockets

Partial Public Class ClasseRotinasDiversas
    ''' <summary>
    ''' Probes for a table by selecting from it and reading one row. The result is False only if
    ''' opening, querying or reading throws, so an empty table still counts as existing. The name is
    ''' concatenated straight into the SQL, so it must be a bare table name.
    ''' </summary>
    Function ExisteTabela(ByVal tabela As String)
        Dim existe As Boolean
        existe = True
        Dim banco As ClasseBancoDados = Nothing
        Try
            banco = New ClasseBancoDados
            Dim SQL As String

            banco.Abrir()

            SQL = "SELECT * FROM " & tabela
            banco.AtivaRdrRegistro(SQL)
            banco.rdrRegistro.Read()
        Catch ex As Exception
            existe = False
        Finally
            ' Runs whether or not the probe threw, so the connection is released in both cases;
            ' the Nothing check covers a failure inside the constructor.
            If banco IsNot Nothing Then banco.Fechar()
        End Try

        Return existe
    End Function
    Sub CriarTabelaHotel()
        ' Cloud builds skip local schema creation entirely.
        If isCloud() = True Then Exit Sub
        Dim SQL As String
        Dim banco As New ClasseBancoDados

        ' MySQL-style definition, with dates and money stored as short strings. The three
        ' statements below depend on each other in order: the key column is added only after the
        ' table exists, and the primary key only after the column exists.
        SQL = "CREATE TABLE hotel (Codigo_Animal INTEGER NOT NULL," &
        "id_assinante INTEGER NOT NULL," &
        "Entrada varchar(10)," &
        "Saida varchar(10)," &
        "Valor varchar(10)," &
        "Pago varchar(1)) ENGINE=InnoDB DEFAULT CHARSET=utf8;"

        banco.Abrir()
        banco.ComandoSQL = SQL
        banco.CriaComandoSQL()

        ' A failure only shows a message and the next statement still runs, so a partial schema is
        ' possible when the table already exists.
        If banco.ExecutaSQL = False Then
            MsgBox("Falha ao criar tabela hotel")
        End If

        ' The AUTO_INCREMENT column is added together with a UNIQUE KEY because MySQL rejects an
        ' auto-increment column that is not indexed.
        SQL = "ALTER TABLE hotel ADD COLUMN Codigo_Hotel int NOT NULL AUTO_INCREMENT, ADD UNIQUE KEY (Codigo_Hotel)"

        banco.ComandoSQL = SQL
        banco.CriaComandoSQL()

        If banco.ExecutaSQL = False Then
            MsgBox("Falha ao criar o campo Codigo_Hotel")
        End If

        ' Promotes the same column to primary key, which needs the column from the previous step
        ' to be present.
        SQL = "ALTER TABLE hotel ADD CONSTRAINT Codigo_Hotel PRIMARY KEY (Codigo_Hotel)"

        banco.ComandoSQL = SQL
        banco.CriaComandoSQL()

        If banco.ExecutaSQL = False Then
            MsgBox("Falha ao criar chave primária")
        End If

        banco.Fechar()
    End Sub
    ''' <summary>
    ''' Returns the server's transmit time converted to local time, or DateTime.MinValue on any
    ''' failure, such as DNS, send, the 3-second receive timeout or a short reply. Callers must
    ''' treat MinValue as "no time available".
    ''' </summary>
    Function GetNetworkTime() As DateTime
        Try

            ' A 48-byte buffer is the size of a basic NTP packet. The same array is sent as the
            ' request and then overwritten by the reply.
            Dim ntpData(47) As Byte

            ' Setting the Leap Indicator, Version Number and Mode values
            ntpData(0) = &H1B   ' LI = 0 (no warning), VN = 3 (IPv4 only), Mode = 3 (Client Mode)

            ' The UDP port number assigned to NTP is 123
            ' NTP time servers: http://ntp.br/index.php?pag=ntp
            Dim addresses() As System.Net.IPAddress = System.Net.Dns.GetHostEntry("a.ntp.br").AddressList
            ' endpoint = target time server 
            Dim ipEndPoint As New System.Net.IPEndPoint(addresses(0), 123)

            ' Connecting a UDP socket only fixes the default remote endpoint for Send and Receive;
            ' no handshake takes place.
            Dim socket As New System.Net.Sockets.Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
            socket.Connect(ipEndPoint)

            '' Stops code hang if NTP is blocked
            socket.ReceiveTimeout = 3000

            socket.Send(ntpData)
            ' Blocks until a datagram arrives or the timeout set above throws, which drops into
            ' the Catch below.
            socket.Receive(ntpData)
            socket.Close()

            ' The transmit time is at byte 40 
            Dim t1_ofs As UInt64 = BitConverter.ToUInt32(ntpData, 40)
            ' Bytes 40 to 43 hold whole seconds and bytes 44 to 47 the binary fraction of a
            ' second, both big-endian on the wire.
            Dim t2_ofs As UInt64 = BitConverter.ToUInt32(ntpData, 44)

            ' BitConverter read the words in machine order, so the bytes are reversed to recover
            ' the numeric value, for example 0x12345678 read becomes 0x78563412.
            t1_ofs = SwapEndianness(t1_ofs)
            t2_ofs = SwapEndianness(t2_ofs)

            ' Decimal arithmetic avoids overflow and keeps the fraction. The fraction is scaled by
            ' 2^32, so a fraction of 0x80000000 adds 500 ms, and a seconds value of 3 plus that
            ' fraction gives 3500 ms.
            Dim milliseconds As Decimal = (CType(t1_ofs, Decimal) * 1000) + (CType(t2_ofs, Decimal) * 1000 / &H100000000)
            ' NTP counts from the start of 1900 in UTC, so the milliseconds are added to that base
            ' before conversion to local time.
            Dim downLoadDate As DateTime = New DateTime(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddMilliseconds(CType(milliseconds, Long))

            ' Change from UTC to Local Time 
            Return downLoadDate.ToLocalTime()
        Catch
            'Si Windows esta configurado para utilizar un servidor distinto y este no esta disponible
            Return DateTime.MinValue
        End Try
    End Function
    ''' <summary>
    ''' Reverses the four low bytes of x; any bits above 32 are masked off. For example 0xAABBCCDD
    ''' becomes 0xDDCCBBAA.
    ''' </summary>
    Private Function SwapEndianness(ByVal x As UInt64) As UInt32
        Return CType(((x And &HFF) << 24) +
                                      ((x And &HFF00) << 8) +
                                      ((x And &HFF0000) >> 8) +
                                      ((x And &HFF000000UI) >> 24), UInt32)
    End Function
    ''' <summary>
    ''' Collapses runs of spaces into a single space. Each Replace pass turns a run of n spaces into
    ''' about n/2, so 4 spaces become 2 and then 1. Looping length+1 times is more passes than any
    ''' run needs. A Nothing argument throws on Length.
    ''' </summary>
    Function LimpasEspacos(str As String) As String
        Dim x As Integer
        x = str.Length
        For i = 0 To x
            str = Replace(str, "  ", " ")
        Next

        Return str
    End Function
    ''' <summary>
    ''' Detects a cloud build from the assembly name, for example any name containing "Cloud",
    ''' rather than from configuration.
    ''' </summary>
    Function isCloud() As Boolean
        Dim cloudStatus As Boolean = False

        Dim Compilacao As String = My.Application.Info.AssemblyName.ToString
        If Compilacao Like "*Cloud*" Then
            cloudStatus = True
        End If
        Return cloudStatus
    End Function
    ''' <summary>
    ''' Keeps only characters that parse as an integer on their own, so "(11) 98-7" gives "11987".
    ''' Signs and spaces are dropped because a lone "-" or " " does not parse. Nothing input throws
    ''' in the loop.
    ''' </summary>
    Function SoNumero(ByVal S As String) As String
        Dim I As Integer
        Dim ret As String = String.Empty

        For Each c As Char In S
            If Integer.TryParse(c, I) Then ret += c
        Next
        Return ret
    End Function
    ''' <summary>
    ''' The query must return the display text in column 0 and an integer key in column 1; extra
    ''' columns are ignored. A non-numeric column 1 makes Rows.Add throw, which leaves the
    ''' connection open.
    ''' </summary>
    Sub CarregaCombo(combo As ComboBox, Sql As String)
        ' These names must match the DataTable column names added below for binding to resolve.
        combo.DisplayMember = "Text"
        combo.ValueMember = "Value"

        ' TAIS COMO Dictionary<TValue, TKey> neste caso
        ' TValue Text e o Value TKey

        Dim dt As New DataTable
        Dim cliente As ClasseBancoDados = New ClasseBancoDados
        dt.Columns.Add("Text", GetType(String))
        dt.Columns.Add("Value", GetType(Integer))

        cliente.Abrir()
        cliente.AtivaRdrRegistro(Sql)
        While cliente.rdrRegistro.Read()
            dt.Rows.Add(cliente.rdrRegistro.Item(0), cliente.rdrRegistro.Item(1))
        End While
        cliente.Fechar()

        ' Binding happens after the table is fully loaded, so the combo is filled in one step.
        combo.DataSource = dt
    End Sub
    '
    '----------------------------------------TABELAS ADD A APARTIR DA VERSÃO 1.2.0---------------------------------------------
    Sub CriarTabelasOleDB()
        Dim banco As New ClasseBancoDados

        ' The slots are indexed to match banco.Pastas, which supplies the table name for each
        ' message. Entry n here must describe the table named at Pastas(n).
        Dim sql(0 To 36) As String
        banco.Abrir()

        'SQL para gerar a tabela acessos
        sql(0) = "CREATE TABLE acessos (Codigo_Acesso  int IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Codigo_Formulario int,data_hora varchar(30),Cod_Usuario int,acao varchar(1),CodigoDoRegistro int)"

        sql(1) = "CREATE TABLE agendadecompromissos (Codigo_Compromisso int IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Data varchar(10),Compromissos text);"

        'SQL PARA GERAR A TABELA AGENDA TELEFONICA
        sql(2) = "CREATE TABLE agendatelefonica (Codigo_Nome  int IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Nome varchar(50),Fone varchar(50),Endereco varchar(50),Bairro varchar(40),Cidade varchar(40),Estado varchar(2),CEP varchar(10),Email varchar(60));"

        sql(3) = "CREATE TABLE alimentos (Cod_Alimento int IDENTITY NOT NULL PRIMARY KEY,Alimento varchar(20),MatSeca varchar(16),ProtBruta varchar(16),ProtDigest varchar(16),Fibra varchar(16),NDT varchar(16),Tipo varchar(10),LMax varchar(4),PMax varchar(4));"

        'Sql para gerar a tabela animais
        sql(4) = "CREATE TABLE animais (Codigo_Animal int IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Codigo_Proprietario int,Codigo_Raca int,NomeCompleto varchar(50),NomeAnimal varchar(25),Sexo varchar(1),NascDia varchar(2),NascMes varchar(2),NascAno varchar(4),Especie varchar(10),Raca varchar(25),Peso varchar(10),Pelagem varchar(25),Identificacao varchar(15),DataAlteracao varchar(10),RelatorioClinico text,DataRetorno varchar(10),RetornoPara varchar(75),UltimaVacina1 varchar(50),ProximaVacina1 varchar(50),DataDaUltimaVacina1 varchar(10),DataDaProximaVacina1 varchar(10),UltimaVacina2 varchar(50),ProximaVacina2 varchar(50),DataDaUltimaVacina2 varchar(10),DataDaProximaVacina2 varchar(10),RelatorioDeVacinas text,RelatorioBanhoTosa text,RelatorioHospedagem text,HospedagemEntrada varchar(10),HospedagemSaida varchar(10),VacinaAplicadaDomicilio varchar(1),Obito varchar(1),FotoAnimal varchar(50),Inativo varchar(1));"

        'SQL para Gerar a tabela
        sql(5) = "CREATE TABLE assinantes (id_assinante int IDENTITY NOT NULL PRIMARY KEY,vet1 varchar(50),vet2 varchar(50),vet3 varchar(50),crmv1 varchar(13),crmv2 varchar(13),crmv3 varchar(13),endereco varchar(36),bairro varchar(15),cidade varchar(18),id_cidade int,estado varchar(2),cep varchar(10),fone varchar(15),clinica varchar(35),cpf varchar(14),cnpj varchar(14),proprietario varchar(50),data_assinatura varchar(12),email varchar(60),observacoes text,senha varchar(8),aviso varchar(60),gmail_email varchar(60),gmail_senha varchar(15),direitos varchar(1),data_venc_assinatura varchar(12));"

        sql(6) = "CREATE TABLE bthorarios (Codigo_Horarios IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Data varchar(10),Hora varchar(5),Codigo_Tosador int,Promocao varchar(1),Codigo_Animal int,Procedimento varchar(25),Codigo_Proprietario VARCHAR(10),Credito varchar(15),Pago varchar(1),Transporte varchar(1),Status varchar(1),Codigo_Procedimento VARCHAR(10));"

        sql(7) = "CREATE TABLE btlembretes (Codigo_Lembrete IDENTITY NOT NULL PRIMARY KEY,id_assinante int,LEMBRETE text,Data varchar(10),Despesa varchar(15));"

        sql(8) = "CREATE TABLE btprecos (Codigo_Precos IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Codigo_Raca int,Codigo_Procedimento int,Valor varchar(15));"

        'SQL para Gerar a tabela BTPROCEDIMENTOS
        sql(9) = "CREATE TABLE btprocedimentos (Codigo_Procedimento IDENTITY NOT NULL PRIMARY KEY,Antigo_Codigo_Procedimento int,id_assinante int,Procedimento varchar(25));"

        sql(10) = "CREATE TABLE clientes (Codigo_Proprietario IDENTITY NOT NULL PRIMARY KEY,Antigo_Codigo_Proprietario int,id_assinante int,NomeCompleto varchar(50),Categoria varchar(1) DEFAULT 'B',DataAlteracao varchar(10),CPF varchar(14),Cidade varchar(30),Estado varchar(2),Endereco varchar(50),EndComercial varchar(50),Bairro varchar(40),CEP varchar(10),Fone varchar(50),Email varchar(60),Veterinario varchar(30),Credito varchar(15),RelatFinanceiro text,Devedor varchar(1),ClienteBanhoTosa varchar(1),DataDivida varchar(10),SaldoDevedor varchar(15),Lembrete varchar(100),Convenio varchar(50),FormaPag varchar(30));"

        sql(11) = "CREATE TABLE clin_horarios (Codigo_Horarios IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Data varchar(10),Horario varchar(5),Veterinario varchar(30),Codigo_Animal int,Procedimento varchar(50),Codigo_Proprietario int,Valor varchar(15),Pago varchar(1),Domic varchar(1));"

        sql(12) = "CREATE TABLE contaspagar (Codigo_ContasPagar IDENTITY NOT NULL PRIMARY KEY,id_assinante int,DtParaPgto varchar(8),ValorCompra varchar(11),RelCompra text,ValorDespesas varchar(11),RelDespesas text,PagoCompra varchar(1),PagoDespesas varchar(1),Referente text);"

        sql(13) = "CREATE TABLE convenios (Codigo_Convenio IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Convenio varchar(30),Beneficio varchar(50));"

        sql(14) = "CREATE TABLE espfarm (Codigo_EspFarm IDENTITY NOT NULL PRIMARY KEY,Descritivo varchar(50),id_assinante int);"

        sql(15) = "CREATE TABLE estudos (Codigo_Estudo IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Especialidade varchar(15),Titulo varchar(20),Estudo text);"

        'SQL PARA GERAR A EXLAB
        sql(16) = "CREATE TABLE ex_laboratorio (Codigo_exame IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Especie varchar(10),Tipo varchar(50),Nome varchar(50),Minimo double,Maximo double);"

        sql(17) = "CREATE TABLE formularios (Codigo_Formulario IDENTITY NOT NULL PRIMARY KEY,Formulario varchar(25));"

        sql(18) = "CREATE TABLE fornecedores (Codigo_Fornecedor IDENTITY NOT NULL PRIMARY KEY,Antigo_Codigo_Fornecedor int,id_assinante int,Fornecedor varchar(50),Endereco varchar(50),Bairro varchar(50),CEP varchar(10),Cidade varchar(50),Telefone varchar(50),Email varchar(50),Observacoes text);"

        'Sql para gerar a tabela honorarios
        sql(19) = "CREATE TABLE honorarios (Código IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Categoria int,Procedimento varchar(50),Valor varchar(10));"

        'SQL PARA GERAR A TABELA DE IMPRESSOS
        sql(20) = "CREATE TABLE impressos (id_impresso IDENTITY NOT NULL PRIMARY KEY,id_assinante int,nome varchar(50),rtf text);"

        sql(21) = "CREATE TABLE linksinternet (Codigo_Link IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Titulo varchar(50),Link varchar(150));"

        sql(22) = "CREATE TABLE livrocaixa (Codigo_Referente IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Codigo_Proprietario int,Data varchar(10),Cliente varchar(50),Cidade varchar(40),Referente varchar(50),Veterinario varchar(25),Entrada varchar(12),Saida varchar(12),Haver varchar(12),FormaDePgto varchar(30));"

        sql(23) = "CREATE TABLE medicamentos (Codigo_Medicamento IDENTITY NOT NULL PRIMARY KEY,id_assinante int,ESPFARM varchar(50),NOME varchar(100),PRINCATIVO varchar(100),DOSEVALOR varchar(7),DOSEEM varchar(15),APRESENTAC varchar(50),UNIDADE_CONTEM varchar(7),UNIDADE_EM varchar(15),ADMINISTRAR_CADA varchar(5),MEDIDA_TEMPO varchar(15),PERIODO varchar(100),DOSEPRINC varchar(50),DOSEAPRES varchar(200),USO varchar(35),INDICACAO varchar(150),OBSERVACAO varchar(150),LABORATORI varchar(35),LINHA varchar(15),Codigo_EspFarm int);"

        sql(24) = "CREATE TABLE petshop (Codigo_Item IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Produto varchar(30),CodigoDeBarra varchar(20),Data varchar(8),Preco_Compra varchar(11),Codigo_Fornecedor VARCHAR(10),Preco_Venda varchar(11),Estoque varchar(11),Lucro varchar(10),Calculo varchar(6),Fornecedor varchar(50));"

        sql(25) = "CREATE TABLE racas (Codigo_Raca IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Especie varchar(15),Raca varchar(50));"

        'SQL PARA GERAR A TABELA RECEITAS
        sql(26) = "CREATE TABLE receitas (Codigo_Receita IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Nome varchar(50),Receita text);"

        sql(27) = "CREATE TABLE relat_receitas (Codigo_Relat_Rec IDENTITY NOT NULL PRIMARY KEY,Codigo_Medicamento int,Codigo_Animal int,id_assinante int,Data varchar(10));"

        sql(28) = "CREATE TABLE relat_vendas (Codigo_Relat_Venda IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Codigo_Proprietario int,Codigo_Item int,Unidades int,Data varchar(10));"

        'SQL PARA GERAR A TABELA TOSADORES
        sql(29) = "CREATE TABLE tosadores (Codigo_Tosador IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Tosador varchar(30));"

        'SQL PARA GERAR A TABELA DE USUARIOS
        sql(30) = "CREATE TABLE usuarios (Cod_Usuario IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Usuario varchar(50),NivelAcesso varchar(1),Profissao varchar(25),Senha varchar(6));"

        'Sql para gerar a tabela
        sql(31) = "CREATE TABLE vacinas (Codigo_Vacina IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Vacina varchar(50));"

        sql(32) = "CREATE TABLE vacinasaplicadas (Codigo_VacinaAplicada IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Codigo_Animal int,VacinaAplicada varchar(50),Data varchar(10));"

        sql(33) = "CREATE TABLE vendedores (Codigo_Vendedor IDENTITY NOT NULL PRIMARY KEY,id_assinante int,Vendedor varchar(25));"

        sql(34) = "CREATE TABLE castracoes (Codigo_Castracao IDENTITY NOT NULL PRIMARY KEY,id_assinante int,DataCastracao varchar(10),DataPrevista varchar(10),DataCadastro varchar(10),Obs varchar(255));"

        ' Covers entries 0 to 34, the ones filled above. Each statement has its own Try, so one
        ' failed table does not stop the rest.
        For varre = 0 To 34 Step 1
            Try
                Dim SQLCRIA As String
                SQLCRIA = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = " & banco.Pastas(varre) & ") BEGIN " & sql(varre) & " END"

                ' The raw CREATE TABLE is what is sent to the database.
                banco.ComandoSQL = sql(varre)
                banco.CriaComandoSQL()

                If banco.ExecutaSQL = False Then
                    MsgBox("Falha ao criar tabela " & banco.Pastas(varre))
                Else
                    ' A message box appears per table on success as well as on failure, so a full
                    ' run shows one dialog per entry.
                    MsgBox("Criada a tabela " & banco.Pastas(varre))
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Next
        ' Closed only after every statement has been attempted; an exception outside the per-table
        ' Try would leave it open.
        banco.Fechar()
    End Sub
End Class
