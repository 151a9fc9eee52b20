' Shared routines that build the MySQL schema, enforce per-table record limits in demo mode, count
' and read values scoped to a subscriber id, compute body surface area, and screen or escape user
' text before it is placed in SQL. Each database routine creates its own ClasseBancoDados, opens
' it, runs one query or a batch, and closes it, so no connection is shared between calls. Most
' tables are keyed by an auto-increment code together with id_assinante, which is the column the
' counting routines filter on. PodeCadastrar reads EDemo and Id_do_Assinante, which are defined
' outside this file.
Partial Public Class ClasseRotinasDiversas
    '-----------------------------------------------------------------
    Sub CriarTabelasMySQL()
        ' One connection serves all 35 CREATE statements and is closed only after the loop. None
        ' of the statements uses IF NOT EXISTS, so running this against a database that already
        ' has the tables makes every statement fail.
        Dim xBanco As New ClasseBancoDados
        xBanco.Abrir()
        ' SQL(34) holds 35 elements, indices 0 to 34. The loop bound further down is the literal
        ' 34, so adding a table means enlarging this array and changing that bound together.
        Dim SQL(34) As String
        ' This is the only statement without ENGINE and CHARSET clauses, so this table takes the
        ' server's default engine and character set. Each row records a subscriber, form, user,
        ' action and record code, all as plain integers with no foreign keys.
        SQL(0) = "CREATE TABLE acessos (" &
          "Codigo_Acesso int(8) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) DEFAULT NULL," &
          "Codigo_Formulario int(3) DEFAULT NULL," &
          "data_hora datetime DEFAULT NULL," &
          "Cod_Usuario int(3) DEFAULT NULL," &
          "acao int(1) DEFAULT NULL," &
          "CodigoDoRegistro int(8) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Acesso))"
        ' This is the pattern most tables follow. The primary key pairs the auto-increment code
        ' with id_assinante, and a separate UNIQUE KEY on the code alone keeps codes distinct
        ' across subscribers. The date is stored as varchar(10), so ordering and comparison are
        ' textual.
        SQL(1) = "CREATE TABLE agendadecompromissos (" &
          "Codigo_Compromisso int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Data varchar(10) DEFAULT NULL," &
          "Compromissos text," &
          "PRIMARY KEY (Codigo_Compromisso,id_assinante)," &
          "UNIQUE KEY Codigo_Compromisso (Codigo_Compromisso)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(2) = "CREATE TABLE agendatelefonica (" &
          "Codigo_Nome int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Nome varchar(50) DEFAULT NULL," &
          "Fone varchar(50) DEFAULT NULL," &
          "Endereco varchar(50) DEFAULT NULL," &
          "Bairro varchar(40) DEFAULT NULL," &
          "Cidade varchar(40) DEFAULT NULL," &
          "Estado varchar(2) DEFAULT NULL," &
          "CEP varchar(10) DEFAULT NULL," &
          "Email varchar(60) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Nome,id_assinante)," &
          "UNIQUE KEY Codigo_Nome (Codigo_Nome)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' This table has no id_assinante and no AUTO_INCREMENT. Cod_Alimento defaults to 0, so a
        ' second insert that omits the code collides on the primary key. All nutrient values are
        ' varchar and must be converted before any arithmetic.
        SQL(3) = "CREATE TABLE alimentos (" &
          "Alimento varchar(20) DEFAULT NULL," &
          "MatSeca varchar(16) DEFAULT NULL," &
          "ProtBruta varchar(16) DEFAULT NULL," &
          "ProtDigest varchar(16) DEFAULT NULL," &
          "Fibra varchar(16) DEFAULT NULL," &
          "NDT varchar(16) DEFAULT NULL," &
          "Tipo varchar(10) DEFAULT NULL," &
          "LMax varchar(4) DEFAULT NULL," &
          "PMax varchar(4) DEFAULT NULL," &
          "Cod_Alimento int(12) NOT NULL DEFAULT '0'," &
          "PRIMARY KEY (Cod_Alimento)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' The key order here is (id_assinante, Codigo_Animal), the reverse of most tables, so
        ' lookups by subscriber alone can use the primary key's leftmost column. The birth date is
        ' split into three varchar columns. The separate Codigo_Proprietario index serves lookups
        ' of animals by owner.
        SQL(4) = "CREATE TABLE animais (" &
          "Codigo_Animal int(10) unsigned NOT NULL AUTO_INCREMENT," &
"id_assinante int(4) unsigned NOT NULL DEFAULT '0'," &
"Codigo_Proprietario int(10) DEFAULT NULL," &
"Codigo_Raca int(10) DEFAULT '876'," &
"NomeCompleto varchar(50) DEFAULT NULL," &
"NomeAnimal varchar(25) DEFAULT NULL," &
"Sexo varchar(1) DEFAULT NULL," &
"NascDia varchar(2) DEFAULT NULL," &
"NascMes varchar(2) DEFAULT NULL," &
"NascAno varchar(4) DEFAULT NULL," &
"Especie varchar(10) DEFAULT NULL," &
"Raca varchar(25) DEFAULT NULL," &
"Peso varchar(10) DEFAULT NULL," &
"Pelagem varchar(25) DEFAULT NULL," &
"Identificacao varchar(15) DEFAULT NULL," &
"DataAlteracao varchar(10) DEFAULT NULL," &
"RelatorioClinico text," &
"DataRetorno varchar(10) DEFAULT NULL," &
"RetornoPara varchar(75) DEFAULT NULL," &
"UltimaVacina1 varchar(50) DEFAULT NULL," &
"ProximaVacina1 varchar(50) DEFAULT NULL," &
"DataDaUltimaVacina1 varchar(10) DEFAULT NULL," &
"DataDaProximaVacina1 varchar(10) DEFAULT NULL," &
"UltimaVacina2 varchar(50) DEFAULT NULL," &
"ProximaVacina2 varchar(50) DEFAULT NULL," &
"DataDaUltimaVacina2 varchar(10) DEFAULT NULL," &
"DataDaProximaVacina2 varchar(10) DEFAULT NULL," &
"RelatorioDeVacinas text," &
"RelatorioBanhoTosa text," &
"RelatorioHospedagem text," &
"HospedagemEntrada varchar(10) DEFAULT NULL," &
"HospedagemSaida varchar(10) DEFAULT NULL," &
"VacinaAplicadaDomicilio varchar(1) DEFAULT NULL," &
"Obito varchar(1) DEFAULT NULL," &
"FotoAnimal varchar(50) DEFAULT NULL," &
"Inativo varchar(1) DEFAULT NULL," &
"PRIMARY KEY (id_assinante,Codigo_Animal)," &
"UNIQUE KEY Codigo_Animal (Codigo_Animal)," &
"KEY AnimaisCodigo_Proprietario (Codigo_Proprietario)" &
        ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' The auto-increment id_assinante is the sole primary key here, and the other tables carry
        ' a column of the same name. Most text columns repeat CHARACTER SET utf8 explicitly even
        ' though the table default is already utf8.
        SQL(5) = "CREATE TABLE assinantes (" &
          "id_assinante int(4) NOT NULL AUTO_INCREMENT," &
"vet1 varchar(50) CHARACTER SET utf8 DEFAULT NULL," &
"vet2 varchar(50) CHARACTER SET utf8 DEFAULT NULL," &
"vet3 varchar(50) CHARACTER SET utf8 DEFAULT NULL," &
"crmv1 varchar(13) CHARACTER SET utf8 DEFAULT NULL," &
"crmv2 varchar(13) CHARACTER SET utf8 DEFAULT NULL," &
"crmv3 varchar(13) CHARACTER SET utf8 DEFAULT NULL," &
"endereco varchar(36) CHARACTER SET utf8 DEFAULT NULL," &
"bairro varchar(15) CHARACTER SET utf8 DEFAULT NULL," &
"cidade varchar(18) CHARACTER SET utf8 DEFAULT NULL," &
"id_cidade int(10) unsigned DEFAULT NULL," &
"estado varchar(2) CHARACTER SET utf8 DEFAULT NULL," &
"cep varchar(10) CHARACTER SET utf8 DEFAULT NULL," &
"fone varchar(15) CHARACTER SET utf8 DEFAULT NULL," &
"clinica varchar(35) CHARACTER SET utf8 DEFAULT NULL," &
"cpf varchar(14) CHARACTER SET utf8 DEFAULT NULL," &
"cnpj varchar(14) CHARACTER SET utf8 DEFAULT NULL," &
"proprietario varchar(50) CHARACTER SET utf8 DEFAULT NULL," &
"data_assinatura varchar(12) DEFAULT NULL," &
"email varchar(60) CHARACTER SET utf8 DEFAULT NULL," &
"observacoes text CHARACTER SET utf8," &
"senha varchar(8) CHARACTER SET utf8 DEFAULT NULL," &
"aviso varchar(60) CHARACTER SET utf8 DEFAULT NULL," &
"gmail_email varchar(60) CHARACTER SET utf8 DEFAULT NULL," &
"gmail_senha varchar(15) CHARACTER SET utf8 COLLATE utf8_persian_ci DEFAULT NULL," &
"direitos varchar(1) DEFAULT NULL," &
"data_venc_assinatura varchar(12) DEFAULT NULL," &
"PRIMARY KEY (id_assinante)" &
") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Despite its name, the unique key IndiceData covers Codigo_Horarios. The date is indexed
        ' separately by btHorariosData. Credito is kept as varchar(15), so any amounts must be
        ' parsed from text.
        SQL(6) = "CREATE TABLE bthorarios (" &
          "Codigo_Horarios int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Data varchar(10) DEFAULT NULL," &
          "Hora varchar(5) DEFAULT NULL," &
          "Codigo_Tosador int(10) DEFAULT NULL," &
          "Promocao varchar(1) DEFAULT NULL," &
          "Codigo_Animal int(10) DEFAULT NULL," &
          "Procedimento varchar(25) DEFAULT NULL," &
          "Codigo_Proprietario int(10) DEFAULT NULL," &
          "Credito varchar(15) DEFAULT NULL," &
          "Pago varchar(1) DEFAULT NULL," &
          "Transporte varchar(1) DEFAULT NULL," &
          "Status varchar(1) DEFAULT NULL," &
          "Codigo_Procedimento int(10) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Horarios,id_assinante)," &
          "UNIQUE KEY IndiceData (Codigo_Horarios)," &
          "KEY btHorariosData (Data)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(7) = "CREATE TABLE btlembretes (" &
"Codigo_Lembrete int(10) unsigned NOT NULL AUTO_INCREMENT," &
"id_assinante int(4) NOT NULL DEFAULT '0'," &
"LEMBRETE text," &
"Data varchar(10) DEFAULT NULL," &
"Despesa varchar(15) DEFAULT NULL," &
"PRIMARY KEY (Codigo_Lembrete,id_assinante)," &
"UNIQUE KEY Codigo_Lembrete (Codigo_Lembrete)" &
") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' The secondary keys on Codigo_Raca and Codigo_Procedimento support finding a price by
        ' breed and procedure. Valor is text.
        SQL(8) = "CREATE TABLE btprecos (" &
          "Codigo_Precos int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Codigo_Raca smallint(5) DEFAULT NULL," &
          "Codigo_Procedimento int(10) DEFAULT NULL," &
          "Valor varchar(15) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Precos,id_assinante)," &
          "UNIQUE KEY Codigo_Precos (Codigo_Precos)," &
          "KEY COD_RACA (Codigo_Raca)," &
          "KEY PROCEDIMENTO (Codigo_Procedimento)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Antigo_Codigo_Procedimento is a plain nullable integer, kept alongside the
        ' auto-increment code with no index.
        SQL(9) = "CREATE TABLE btprocedimentos (" &
          "Codigo_Procedimento int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Procedimento varchar(25) DEFAULT NULL," &
          "Antigo_Codigo_Procedimento int(10) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Procedimento,id_assinante)," &
          "UNIQUE KEY Codigo_Procedimento (Codigo_Procedimento)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Categoria defaults to 'B' when an insert omits it. Money fields such as Credito and
        ' SaldoDevedor are varchar(15), and DataDivida is varchar(10).
        SQL(10) = "CREATE TABLE clientes (" &
          "Codigo_Proprietario int(10) NOT NULL AUTO_INCREMENT," &
          "Antigo_Codigo_Proprietario int(10) DEFAULT NULL," &
          "id_assinante int(4) NOT NULL," &
          "NomeCompleto varchar(50) DEFAULT NULL," &
          "Categoria varchar(1) DEFAULT 'B'," &
          "DataAlteracao varchar(10) DEFAULT NULL," &
          "CPF varchar(14) DEFAULT NULL," &
          "Cidade varchar(30) DEFAULT NULL," &
          "Estado varchar(2) DEFAULT NULL," &
          "Endereco varchar(50) DEFAULT NULL," &
          "EndComercial varchar(50) DEFAULT NULL," &
          "Bairro varchar(40) DEFAULT NULL," &
          "CEP varchar(10) DEFAULT NULL," &
          "Fone varchar(50) DEFAULT NULL," &
          "Email varchar(60) DEFAULT NULL," &
          "Veterinario varchar(30) DEFAULT NULL," &
          "Credito varchar(15) DEFAULT NULL," &
          "RelatFinanceiro text," &
          "Devedor varchar(1) DEFAULT NULL," &
          "ClienteBanhoTosa varchar(1) DEFAULT NULL," &
          "DataDivida varchar(10) DEFAULT NULL," &
          "SaldoDevedor varchar(15) DEFAULT NULL," &
          "Lembrete varchar(100) DEFAULT NULL," &
          "Convenio varchar(50) DEFAULT NULL," &
          "FormaPag varchar(30) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Proprietario,id_assinante)," &
          "UNIQUE KEY Codigo_Proprietario (Codigo_Proprietario)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(11) = "CREATE TABLE clin_horarios (" &
          "Codigo_Horarios int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Data varchar(10) DEFAULT NULL," &
          "Horario varchar(5) DEFAULT NULL," &
          "Veterinario varchar(30) DEFAULT NULL," &
          "Codigo_Animal int(10) DEFAULT NULL," &
          "Procedimento varchar(50) DEFAULT NULL," &
          "Codigo_Proprietario int(10) DEFAULT NULL," &
          "Valor varchar(15) DEFAULT NULL," &
          "Pago varchar(1) DEFAULT NULL," &
          "Domic varchar(1) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Horarios,id_assinante)," &
          "UNIQUE KEY Codigo_Horarios (Codigo_Horarios)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Unlike most tables before it, this one has no separate UNIQUE KEY on its code; only the
        ' composite primary key constrains it. DtParaPgto is varchar(8), shorter than the
        ' 10-character dates used elsewhere.
        SQL(12) = "CREATE TABLE contaspagar (" &
          "Codigo_ContasPagar int(6) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "DtParaPgto varchar(8) DEFAULT NULL," &
          "ValorCompra varchar(11) DEFAULT NULL," &
          "RelCompra text," &
          "ValorDespesas varchar(11) DEFAULT NULL," &
          "RelDespesas text," &
          "PagoCompra varchar(1) DEFAULT NULL," &
          "PagoDespesas varchar(1) DEFAULT NULL," &
          "Referente text," &
          "PRIMARY KEY (Codigo_ContasPagar,id_assinante)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(13) = "CREATE TABLE convenios (" &
          "Codigo_Convenio int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Convenio varchar(30) DEFAULT NULL," &
          "Beneficio varchar(50) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Convenio,id_assinante)," &
          "UNIQUE KEY Codigo_Convenio (Codigo_Convenio)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Here the primary key is the code alone, and id_assinante is a nullable int(3), so a row
        ' need not belong to a subscriber.
        SQL(14) = "CREATE TABLE espfarm (" &
          "Codigo_EspFarm int(5) NOT NULL AUTO_INCREMENT," &
          "Descritivo varchar(50) DEFAULT NULL," &
          "id_assinante int(3) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_EspFarm)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(15) = "CREATE TABLE estudos (" &
          "Codigo_Estudo int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Especialidade varchar(15) DEFAULT NULL," &
          "Titulo varchar(20) DEFAULT NULL," &
          "Estudo text," &
          "PRIMARY KEY (Codigo_Estudo,id_assinante)," &
          "UNIQUE KEY Codigo_Estudo (Codigo_Estudo)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Minimo and Maximo are the only double columns in the schema; every other numeric-looking
        ' value is text.
        SQL(16) = "CREATE TABLE ex_laboratorio (" &
          "Codigo_exame int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Especie varchar(10) DEFAULT NULL," &
          "Tipo varchar(50) DEFAULT NULL," &
          "Nome varchar(50) DEFAULT NULL," &
          "Minimo double DEFAULT NULL," &
          "Maximo double DEFAULT NULL," &
          "PRIMARY KEY (Codigo_exame,id_assinante)," &
          "UNIQUE KEY Codigo_exame (Codigo_exame)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' This table has no id_assinante column. Its Codigo_Formulario has the same name and width
        ' as the column logged in acessos.
        SQL(17) = "CREATE TABLE formularios (" &
          "Codigo_Formulario int(3) NOT NULL AUTO_INCREMENT," &
          "Formulario varchar(25) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Formulario)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(18) = "CREATE TABLE fornecedores (" &
          "Codigo_Fornecedor int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Fornecedor varchar(50) DEFAULT NULL," &
          "Endereco varchar(50) DEFAULT NULL," &
          "Bairro varchar(50) DEFAULT NULL," &
          "CEP varchar(10) DEFAULT NULL," &
          "Cidade varchar(50) DEFAULT NULL," &
          "Telefone varchar(50) DEFAULT NULL," &
          "Email varchar(50) DEFAULT NULL," &
          "Observacoes text," &
          "PRIMARY KEY (Codigo_Fornecedor,id_assinante)," &
          "UNIQUE KEY Codigo_Fornecedor (Codigo_Fornecedor)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' The key column is spelled with an accented character, Código. Every query that names it
        ' must use exactly that spelling.
        SQL(19) = "CREATE TABLE honorarios (" &
          "Código int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Categoria smallint(5) DEFAULT NULL," &
          "Procedimento varchar(50) DEFAULT NULL," &
          "Valor varchar(10) DEFAULT NULL," &
          "PRIMARY KEY (Código,id_assinante)," &
          "UNIQUE KEY Código (Código)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' The rtf column is a MySQL TEXT, which caps each stored document at 65,535 bytes.
        SQL(20) = "CREATE TABLE impressos (" &
          "id_impresso int(5) unsigned NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) unsigned NOT NULL," &
          "nome varchar(50) CHARACTER SET utf8 DEFAULT NULL," &
          "rtf text," &
          "PRIMARY KEY (id_impresso,id_assinante)," &
          "UNIQUE KEY id_impresso (id_impresso)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(21) = "CREATE TABLE linksinternet (" &
          "Codigo_Link int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Titulo varchar(50) DEFAULT NULL," &
          "Link varchar(150) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Link,id_assinante)," &
          "UNIQUE KEY Codigo_Link (Codigo_Link)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Entrada, Saida and Haver are varchar(12), so a cash-book total has to convert each value
        ' from text before summing.
        SQL(22) = "CREATE TABLE livrocaixa (" &
          "Codigo_Referente int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Codigo_Proprietario int(10) DEFAULT NULL," &
          "Data varchar(10) DEFAULT NULL," &
          "Cliente varchar(50) DEFAULT NULL," &
          "Cidade varchar(40) DEFAULT NULL," &
          "Referente varchar(50) DEFAULT NULL," &
          "Veterinario varchar(25) DEFAULT NULL," &
          "Entrada varchar(12) DEFAULT NULL," &
          "Saida varchar(12) DEFAULT NULL," &
          "Haver varchar(12) DEFAULT NULL," &
          "FormaDePgto varchar(30) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Referente,id_assinante)," &
          "UNIQUE KEY Codigo_Referente (Codigo_Referente)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Both the text ESPFARM and the numeric Codigo_EspFarm are stored; the numeric one,
        ' int(2), matches the code column of espfarm by name.
        SQL(23) = "CREATE TABLE medicamentos (" &
          "Codigo_Medicamento int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "ESPFARM varchar(50) DEFAULT NULL," &
          "NOME varchar(100) DEFAULT NULL," &
          "PRINCATIVO varchar(100) DEFAULT NULL," &
          "DOSEVALOR varchar(7) DEFAULT NULL," &
          "DOSEEM varchar(15) DEFAULT NULL," &
          "APRESENTAC varchar(50) DEFAULT NULL," &
          "UNIDADE_CONTEM varchar(7) DEFAULT NULL," &
          "UNIDADE_EM varchar(15) DEFAULT NULL," &
          "ADMINISTRAR_CADA varchar(5) DEFAULT NULL," &
          "MEDIDA_TEMPO varchar(15) DEFAULT NULL," &
          "PERIODO varchar(100) DEFAULT NULL," &
          "DOSEPRINC varchar(50) DEFAULT NULL," &
          "DOSEAPRES varchar(200) DEFAULT NULL," &
          "USO varchar(35) DEFAULT NULL," &
          "INDICACAO varchar(150) DEFAULT NULL," &
          "OBSERVACAO varchar(150) DEFAULT NULL," &
          "LABORATORI varchar(35) DEFAULT NULL," &
          "LINHA varchar(15) DEFAULT NULL," &
          "Codigo_EspFarm int(2) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Medicamento,id_assinante)," &
          "UNIQUE KEY Codigo_Medicamento (Codigo_Medicamento)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Prices, stock and profit are all text. The secondary key on Codigo_Fornecedor serves
        ' lookups of items by supplier, and the supplier name is also copied into the Fornecedor
        ' column.
        SQL(24) = "CREATE TABLE petshop (" &
          "Codigo_Item int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Produto varchar(30) DEFAULT NULL," &
          "CodigoDeBarra varchar(20) DEFAULT NULL," &
          "Data varchar(8) DEFAULT NULL," &
          "Preco_Compra varchar(11) DEFAULT NULL," &
          "Codigo_Fornecedor int(10) DEFAULT NULL," &
          "Preco_Venda varchar(11) DEFAULT NULL," &
          "Estoque varchar(11) DEFAULT NULL," &
          "Lucro varchar(10) DEFAULT NULL," &
          "Calculo varchar(6) DEFAULT NULL," &
          "Fornecedor varchar(50) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Item,id_assinante)," &
          "UNIQUE KEY Codigo_Item (Codigo_Item)," &
          "KEY PetShopCodigo_Fornecedor (Codigo_Fornecedor)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' The primary key is the code alone and id_assinante is nullable, so rows do not have to
        ' belong to a subscriber.
        SQL(25) = "CREATE TABLE racas (" &
          "Codigo_Raca int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) DEFAULT NULL," &
          "Especie varchar(15) DEFAULT NULL," &
          "Raca varchar(50) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Raca)," &
          "KEY RacasCodigo_Raca (Codigo_Raca)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(26) = "CREATE TABLE receitas (" &
          "Codigo_Receita int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Nome varchar(50) DEFAULT NULL," &
          "Receita text," &
          "PRIMARY KEY (Codigo_Receita,id_assinante)," &
          "UNIQUE KEY Codigo_Receita (Codigo_Receita)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' This table and the next have single-column keys and nullable subscriber columns. Each
        ' row only links codes and a textual date.
        SQL(27) = "CREATE TABLE relat_receitas (" &
          "Codigo_Relat_Rec int(10) NOT NULL AUTO_INCREMENT," &
          "Codigo_Medicamento int(10) DEFAULT NULL," &
          "Codigo_Animal int(10) DEFAULT NULL," &
          "id_assinante int(4) DEFAULT NULL," &
          "Data varchar(10) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Relat_Rec)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(28) = "CREATE TABLE relat_vendas (" &
          "Codigo_Relat_Venda int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) DEFAULT NULL," &
          "Codigo_Proprietario int(10) DEFAULT NULL," &
          "Codigo_Item int(10) DEFAULT NULL," &
          "Unidades int(4) DEFAULT NULL," &
          "Data varchar(10) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Relat_Venda)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(29) = "CREATE TABLE tosadores (" &
          "Codigo_Tosador int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Tosador varchar(30) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Tosador,id_assinante)," &
          "UNIQUE KEY Codigo_Tosador (Codigo_Tosador)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' NivelAcesso holds one character, and the key follows the usual code-plus-subscriber
        ' pattern.
        SQL(30) = "CREATE TABLE usuarios (" &
          "Cod_Usuario int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Usuario varchar(50) DEFAULT NULL," &
          "NivelAcesso varchar(1) DEFAULT NULL," &
          "Profissao varchar(25) DEFAULT NULL," &
          "Senha varchar(6) DEFAULT NULL," &
          "PRIMARY KEY (Cod_Usuario,id_assinante)," &
          "UNIQUE KEY Cod_Usuario (Cod_Usuario)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(31) = "CREATE TABLE vacinas (" &
"Codigo_Vacina int(5) NOT NULL AUTO_INCREMENT," &
"id_assinante int(3) NOT NULL," &
"Vacina varchar(50) CHARACTER SET utf8 DEFAULT NULL," &
"PRIMARY KEY (Codigo_Vacina,id_assinante)," &
"UNIQUE KEY Codigo_Vacina (Codigo_Vacina)" &
") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Here id_assinante is a nullable int(10), wider than the int(4) used in most tables.
        SQL(32) = "CREATE TABLE vacinasaplicadas (" &
"Codigo_VacinaAplicada int(10) unsigned NOT NULL AUTO_INCREMENT," &
"id_assinante int(10) DEFAULT NULL," &
"Codigo_Animal int(10) DEFAULT NULL," &
"VacinaAplicada varchar(50) CHARACTER SET utf8 DEFAULT NULL," &
"Data varchar(10) CHARACTER SET utf8 DEFAULT NULL," &
"PRIMARY KEY (Codigo_VacinaAplicada)" &
") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        SQL(33) = "CREATE TABLE vendedores (" &
          "Codigo_Vendedor int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "Vendedor varchar(25) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Vendedor,id_assinante)," &
          "UNIQUE KEY Codigo_Vendedor (Codigo_Vendedor)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' castracoes sits at the last index, 34, which the loop's upper bound must still reach.
        SQL(34) = "CREATE TABLE castracoes (" &
          "Codigo_Castracao int(10) NOT NULL AUTO_INCREMENT," &
          "id_assinante int(4) NOT NULL," &
          "DataCastracao varchar(10) DEFAULT NULL," &
          "DataPrevista varchar(10) DEFAULT NULL," &
          "DataCadastro varchar(10) DEFAULT NULL," &
          "Obs varchar(255) DEFAULT NULL," &
          "PRIMARY KEY (Codigo_Castracao,id_assinante)," &
          "UNIQUE KEY Codigo_Castracao (Codigo_Castracao)" &
          ") ENGINE=InnoDB DEFAULT CHARSET=utf8;"
        ' Each statement runs in its own Try, so a failure on one table does not stop the rest
        ' from being attempted.
        For i As Integer = 0 To 34
            Try
                xBanco.ComandoSQL = SQL(i)
                xBanco.CriaComandoSQL()
                ' Failures reported either by a False return or by an exception get a box naming
                ' only the index i. A full run asks for 35 confirmations.
                If xBanco.ExecutaSQL() = False Then
                    MsgBox("Falha ao criar tabela " & i.ToString)
                Else
                    MsgBox("Criada a tabela " & i.ToString)
                End If
            Catch ex As Exception
                ' The exception text is shown without the index i, so the failing table can only
                ' be told apart by the order in which the boxes appear.
                MsgBox(ex.Message)
            End Try
        Next
        ' Fechar is reached after all iterations, because every exception inside the loop is
        ' caught there.
        xBanco.Fechar()
    End Sub
    '-----------------------------------------------------------------
    Function PodeCadastrar(ByVal pasta As String) As Boolean
        ' Outside demo mode the function returns True without touching the database. Only when
        ' EDemo() is true does it count the subscriber's rows in the named table and compare them
        ' with a per-table limit.
        Dim Pode As Boolean = True
        ' The value 10 is never used. In demo mode the Select below always overwrites it (Case
        ' Else gives 20), and outside demo mode no comparison is made.
        Dim QtdeMaxRegistros As Integer = 10
        If EDemo() Then
            ' The table name is lowercased before matching, so "Clientes" and "clientes" get the
            ' same limit. Any table not listed gets 20.
            Select Case pasta.ToLower
                Case "clientes"
                    QtdeMaxRegistros = 50
                Case "animais"
                    QtdeMaxRegistros = 100
                Case "fornecedores"
                    QtdeMaxRegistros = 3
                Case "petshop"
                    QtdeMaxRegistros = 30
                Case "bthorarios"
                    QtdeMaxRegistros = 100
                Case Else
                    QtdeMaxRegistros = 20
            End Select
            Dim xB As New ClasseBancoDados
            xB.Abrir()
            Dim TotalRegistros As Integer = 0
            Try
                ' If counting throws, the error is swallowed and TotalRegistros stays 0, which is
                ' below every limit, so registration is allowed. For example, a missing table in
                ' demo mode returns True.
                TotalRegistros = xB.NumeroDeRegistros("SELECT * FROM " & pasta.ToLower & " WHERE id_assinante = " & Id_do_Assinante)
            Catch ex As Exception
            End Try
            ' The test is >=, so the limit is the largest count allowed to exist. With
            ' "fornecedores" at 3 rows, 3 >= 3 blocks the next insert; at 2 rows it is allowed.
            If TotalRegistros >= QtdeMaxRegistros Then
                Pode = False
            End If
            xB.Fechar()
        End If
        ' The user is warned here, so callers only need to test the returned value.
        If Pode = False Then MsgBox("Atingido número máximo de registros permitidos", MsgBoxStyle.Information, "Ralsanex Demonstrativo")
        Return Pode
    End Function
    '-----------------------------------------------------------------
    Function TotalDeRegistroAssinante(ByVal tabela As String, ByVal id As Integer) As Integer
        ' Only id_assinante is selected, and the rows are counted after loading them all into a
        ' DataTable. The table name is used as given; unlike PodeCadastrar, it is not lowercased.
        Dim Sql As String = "SELECT id_assinante FROM " & tabela & " WHERE id_assinante = " & id.ToString
        Dim Dt As New DataTable
        Dim Qtde As Integer = 0
        Dim xB As New ClasseBancoDados
        xB.Abrir()
        Try
            Dt = xB.RetornaTable(Sql)
            Qtde = Dt.Rows.Count
        Catch ex As Exception
            ' On failure the full exception text is shown and 0 is returned, so a result of 0 may
            ' mean no rows or a failed query.
            MsgBox(ex.ToString, , "Total de Registros")
        End Try
        xB.Fechar()
        Return Qtde
    End Function
    '------------------------------------------------------------------
    Function RetornaUltimoId(ByVal Pasta As String, ByVal Nome_Id As String) As String
        ' MAX is taken over the whole table with no id_assinante filter, so the result is the
        ' highest code across all subscribers, returned as text. There is no Try here, so a
        ' failing query propagates to the caller.
        Dim B As New ClasseBancoDados
        B.Abrir()
        Dim Sql As String = "SELECT MAX(" & Nome_Id & ") FROM " & Pasta
        B.AtivaRdrRegistro(Sql)
        ' An aggregate MAX always yields exactly one row, even on an empty table, so Read's result
        ' is not checked.
        B.rdrRegistro.Read()
        Dim Id As String = B.rdrRegistro.Item(0).ToString
        B.Fechar()
        ' On an empty table MAX returns NULL. DBNull's ToString gives "", which is turned into "0"
        ' here so callers can parse the result as a number.
        If Id.Length = 0 Then
            Id = "0"
        End If
        Return Id
    End Function
    '------------------------------------------------------------------
    Function RetornaConteudoCampo(ByVal sql As String) As String
        Dim R As String = ""
        ' Returns the first column of the first row as text. An empty result makes Item(0) throw,
        ' and a NULL makes CStr throw; both are caught and leave "". So "" covers no row, a NULL,
        ' an empty value, or a read error. AtivaRdrRegistro runs outside the Try, so its failures
        ' reach the caller.
        Dim B As New ClasseBancoDados
        B.Abrir()
        B.AtivaRdrRegistro(sql)
        Try
            B.rdrRegistro.Read()
            R = CStr(B.rdrRegistro.Item(0))
        Catch ex As Exception
        End Try
        B.Fechar()

        Return R
    End Function
    '------------------------------------------------------------------
    Function SuperficeCorporea(ByVal especie As String, ByVal peso As Double)
        ' Obtém a superficie corporea em metros quadrados
        Dim Superficie As Double = 0
        ' The weight is taken in kilograms and turned into grams before the power is applied. The
        ' function has no As clause, so the Double is returned as Object.
        Dim Constante As Double = 0
        Dim Peso_em_gr As Double = peso * 1000

        ' The species is matched exactly and is case-sensitive. Any other value, including
        ' "canina" in lowercase, leaves Constante at 0, and the result is 0.
        Select Case especie
            Case "CANINA"
                ' superficie = 10.1x(peso^0.6666)x0.0001
                Constante = 10.1
            Case "FELINA"
                ' superficie = 10x(peso^0.6666)x0.0001
                Constante = 10.0
        End Select
        ' Worked example: CANINA at 10 kg gives 10000 g; 10000^0.6666 ≈ 463.8; × 10.1 ≈ 4684.8; ×
        ' 0.0001 ≈ 0.468 m². FELINA at 4 kg gives 4000^0.6666 ≈ 251.8; × 10 × 0.0001 ≈ 0.252 m².
        Superficie = Constante * (Peso_em_gr ^ 0.6666) * 0.0001
        Return Superficie
    End Function
    '------------------------------------------------------------------
    Function SanitizaCampo(ByVal texto As String) As String
        ' Single quotes are doubled first, so they survive as literal quotes inside a '...' SQL
        ' string. This step must come before the double-quote replacement; otherwise the '' it
        ' produces would be doubled again to ''''.
        texto = Replace(texto, "'", "''")
        ' A double quote becomes two single quotes, which read back as one apostrophe. For
        ' example, O"Neil is stored as O'Neil.
        texto = Replace(texto, Chr(34), "''")
        ' Semicolons become commas and backslashes become pipes, so a;b\c is returned as a,b|c.
        ' The change cannot be undone when the text is read back.
        texto = Replace(texto, ";", ",")
        texto = Replace(texto, "\", "|")
        Return texto
    End Function
    '---------------------------------------------------------
    Function String_Ok(ByVal X_input As String) As Boolean

        ' Nine entries, 0 to 8. The keywords carry a trailing space, so "selected" passes while
        ' "select x" fails, and a keyword at the very end of the text with no space after it
        ' passes. vbTextCompare makes the match case-insensitive.
        Dim zInvalido(8) As String
        Dim i As Integer
        Dim strValido As Boolean = True

        zInvalido(0) = "select "
        zInvalido(1) = "insert "
        zInvalido(2) = "update "
        zInvalido(3) = "delete "
        zInvalido(4) = "drop "
        zInvalido(5) = "'"
        zInvalido(6) = ";"
        zInvalido(7) = Chr(34)
        zInvalido(8) = "{"

        For i = LBound(zInvalido) To UBound(zInvalido)
            If InStr(1, X_input, zInvalido(i), vbTextCompare) <> 0 Then
                strValido = False
                ' The warning sits inside the loop, which has no Exit For, so one box appears per
                ' forbidden item found. For example, "Drop ;" shows two boxes and returns False.
                MsgBox("Não utilize no texto: " & vbNewLine &
                       "select, insert, update, delete, drop, aspas simples ou duplas, ponto e vírgula e chaves.",
                       MsgBoxStyle.Information, "Palavras ou caracteres não aceitos")
            End If
        Next i

        Return strValido
    End Function
    '---------------------------------------------------------

End Class
