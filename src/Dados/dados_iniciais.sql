-- Initial data, loaded by the start (ConexaoMySQL) right after it created the tables.
-- Subscriber 2 is the demonstration clinic that the login's "Demonstrativo" button opens.

-- The postal-code table (ceps) that FormPesqcep searches through the CEPConexao connection, which
-- names this same database; it is shared by all subscribers.
CREATE TABLE IF NOT EXISTS ceps (
  codigo_cep int(10) NOT NULL AUTO_INCREMENT,
  endereco varchar(60) DEFAULT NULL,
  bairro varchar(40) DEFAULT NULL,
  cidade varchar(40) DEFAULT NULL,
  estado varchar(2) DEFAULT NULL,
  cep varchar(9) DEFAULT NULL,
  tipo varchar(20) DEFAULT NULL,
  PRIMARY KEY (codigo_cep),
  KEY cep (cep)
) ENGINE=InnoDB DEFAULT CHARSET=utf8;
INSERT INTO ceps (endereco, bairro, cidade, estado, cep, tipo) VALUES
  ('da Sé', 'Sé', 'São Paulo', 'SP', '01001-000', 'Praça'),
  ('Paulista', 'Bela Vista', 'São Paulo', 'SP', '01310-100', 'Avenida'),
  ('Augusta', 'Consolação', 'São Paulo', 'SP', '01304-001', 'Rua'),
  ('Atlântica', 'Copacabana', 'Rio de Janeiro', 'RJ', '22021-001', 'Avenida'),
  ('Afonso Pena', 'Centro', 'Belo Horizonte', 'MG', '30130-001', 'Avenida'),
  ('XV de Novembro', 'Centro', 'Curitiba', 'PR', '80020-310', 'Rua'),
  ('Major Prado', 'Centro', 'Jaú', 'SP', '17201-010', 'Rua'),
  ('Barão do Rio Branco', 'Centro', 'Bocaina', 'SP', '17240-000', 'Rua');

INSERT INTO assinantes (id_assinante, vet1, vet2, vet3, crmv1, crmv2, crmv3, endereco, bairro, cidade, id_cidade, estado, cep, fone,
  clinica, cpf, cnpj, proprietario, data_assinatura, observacoes, aviso, direitos)
VALUES (2, 'Dra. Ana Demonstração', 'Dr. Bruno Exemplo', '', 'CRMV-SP 12345', 'CRMV-SP 23456', '', 'Rua das Flores, 100', 'Centro',
  'São Paulo', 3550308, 'SP', '01000-000', '(11) 3000-0000', 'Clínica Veterinária Demonstração', '123.456.789-00', '',
  'Dra. Ana Demonstração', '01/01/2026', 'Clínica de demonstração', 'Atendimento de segunda a sábado', 'N');

-- Printed documents of the patient record (FormAnimaisCadastro, Impressos menu) and the header put
-- above them. RTF with "~" for the backslash; X<FIELD> markers (animais, clientes), Vdados<n>
-- (the clinic) and XVARIAVEL1 (today) are filled when printed.
INSERT INTO impressos (id_assinante, nome, rtf) VALUES
  (2, 'Cabeçalho', '{~rtf1~ansi~deff0{~fonttbl{~f0~fswiss Arial;}}~f0~fs20~qc~b Cl~''ednica Veterin~''e1ria Demonstra~''e7~''e3o~b0~par Dra. Ana Demonstra~''e7~''e3o - CRMV-SP 12345~par Rua das Flores, 100 - Centro - S~''e3o Paulo/SP - Fone: (11) 3000-0000~par~pard~par}'),
  (2, 'Atestado de Saúde', '~qc~b ATESTADO DE SA~''daDE~b0~par~par~qj Atesto que examinei o animal XNOMEANIMAL, esp~''e9cie XESPECIE, ra~''e7a XRACA, sexo XSEXO, pelagem XPELAGEM, de XNOMECOMPLETO, residente em XENDERECO, XCIDADE/XESTADO, e que ele se encontra em bom estado de sa~''fade, sem sinais de doen~''e7as infectocontagiosas.~par~par~qr Vdados4, XVARIAVEL1~par~par~qc ______________________________~par Vdados1 - Vdados9~par'),
  (2, 'Atestado Vacinação Antirrábica', '~qc~b ATESTADO DE VACINA~''c7~''c3O ANTIRR~''c1BICA~b0~par~par~qj Atesto que o animal XNOMEANIMAL, esp~''e9cie XESPECIE, ra~''e7a XRACA, de XNOMECOMPLETO, foi vacinado contra a raiva. Vacinas aplicadas:~par XRELATORIODEVACINAS~par~qr Vdados4, XVARIAVEL1~par~par~qc ______________________________~par Vdados1 - Vdados9~par'),
  (2, 'Aviso de Vencimento de Vacinas', '~b AVISO DE VENCIMENTO DE VACINAS~b0~par~par Prezado(a) XNOMECOMPLETO,~par~par lembramos que a vacina XPROXIMAVACINA1 de XNOMEANIMAL vence em XDATADAPROXIMAVACINA1. Agende pelo telefone Vdados7.~par~par Vacinas aplicadas:~par XRELATORIODEVACINAS~par Vdados4, XVARIAVEL1~par'),
  (2, 'Recibo', '~qc~b RECIBO~b0~par~par~qj Recebi de XNOMECOMPLETO, CPF XCPF, a import~''e2ncia de R$ XCREDITO (XFORMAPAG) pelos servi~''e7os veterin~''e1rios prestados ao animal XNOMEANIMAL.~par~par~qr Vdados4, XVARIAVEL1~par~par~qc ______________________________~par Vdados8~par'),
  (2, 'Nota Promissória', '~qc~b NOTA PROMISS~''d3RIA - R$ XSALDODEVEDOR~b0~par~par~qj No dia XDATADIVIDA pagarei por esta nota promiss~''f3ria a Vdados8 a quantia de R$ XSALDODEVEDOR.~par~par Emitente: XNOMECOMPLETO - CPF XCPF~par Endere~''e7o: XENDERECO, XBAIRRO, XCIDADE/XESTADO~par~par~qr Vdados4, XVARIAVEL1~par~par~qc ______________________________~par XNOMECOMPLETO~par'),
  (2, 'Aviso de Honorários', '~b AVISO DE HONOR~''c1RIOS~b0~par~par Prezado(a) XNOMECOMPLETO,~par~par consta em aberto o valor de R$ XSALDODEVEDOR, desde XDATADIVIDA, pelos servi~''e7os prestados a XNOMEANIMAL.~par~par Vdados4, XVARIAVEL1~par Vdados8 - Fone: Vdados7~par'),
  (2, 'Carta de Cobrança', '~b CARTA DE COBRAN~''c7A~b0~par~par Prezado(a) XNOMECOMPLETO,~par~par n~''e3o identificamos o pagamento de R$ XSALDODEVEDOR, vencido em XDATADIVIDA. Pedimos a gentileza de regularizar o d~''e9bito.~par~par Vdados4, XVARIAVEL1~par Vdados8~par'),
  (2, 'Cobrança com Nota', '~b NOTIFICA~''c7~''c3O DE COBRAN~''c7A~b0~par~par A XNOMECOMPLETO, CPF XCPF, XENDERECO, XCIDADE/XESTADO:~par~par fica notificado(a) do d~''e9bito de R$ XSALDODEVEDOR, vencido em XDATADIVIDA e representado por nota promiss~''f3ria, sob pena de cobran~''e7a judicial.~par~par Vdados4, XVARIAVEL1~par Vdados8~par'),
  (2, 'Cobrança sem Nota', '~b NOTIFICA~''c7~''c3O DE COBRAN~''c7A~b0~par~par A XNOMECOMPLETO, CPF XCPF, XENDERECO, XCIDADE/XESTADO:~par~par fica notificado(a) do d~''e9bito de R$ XSALDODEVEDOR, vencido em XDATADIVIDA, pelos servi~''e7os prestados ao animal XNOMEANIMAL, sob pena de cobran~''e7a judicial.~par~par Vdados4, XVARIAVEL1~par Vdados8~par'),
  (2, 'Termo de Responsabilidade', '~qc~b TERMO DE RESPONSABILIDADE - CIRURGIA~b0~par~par~qj Eu, XNOMECOMPLETO, CPF XCPF, respons~''e1vel pelo animal XNOMEANIMAL (XESPECIE, XRACA), autorizo Vdados1 a realizar o procedimento cir~''fargico necess~''e1rio, ciente dos riscos da anestesia e da cirurgia.~par~par~qr Vdados4, XVARIAVEL1~par~par~qc ______________________________~par XNOMECOMPLETO~par'),
  (2, 'Eutanásia', '~qc~b AUTORIZA~''c7~''c3O DE EUTAN~''c1SIA~b0~par~par~qj Eu, XNOMECOMPLETO, CPF XCPF, respons~''e1vel pelo animal XNOMEANIMAL (XESPECIE, XRACA), autorizo Vdados1 a realizar a eutan~''e1sia do animal, ciente de que o procedimento ~''e9 irrevers~''edvel.~par~par~qr Vdados4, XVARIAVEL1~par~par~qc ______________________________~par XNOMECOMPLETO~par'),
  (2, 'Endereçamento', '~fs28 XNOMECOMPLETO~par XENDERECO~par XBAIRRO~par XCEP - XCIDADE/XESTADO~par'),
  (2, 'Remetente', '~fs20 Remetente:~par Vdados8~par Vdados2 - Vdados3~par Vdados6 - Vdados4/Vdados5~par'),
  (2, 'Ficha', '~b FICHA CL~''cdNICA~b0~par~par Propriet~''e1rio: XNOMECOMPLETO - CPF: XCPF - Fone: XFONE~par Endere~''e7o: XENDERECO - XBAIRRO - XCIDADE/XESTADO~par~par Animal: XNOMEANIMAL - Esp~''e9cie: XESPECIE - Ra~''e7a: XRACA - Sexo: XSEXO~par Nascimento: XNASCDIA/XNASCMES/XNASCANO - Peso: XPESO kg - Pelagem: XPELAGEM - Microchip: XIDENTIFICACAO~par~par Relat~''f3rio cl~''ednico:~par XRELATORIOCLINICO~par~par Vacinas aplicadas:~par XRELATORIODEVACINAS~par');

-- Species and breeds, shared by all subscribers.
INSERT INTO racas (Especie, Raca) VALUES
  ('CANINA', 'SRD'), ('CANINA', 'Labrador'), ('CANINA', 'Poodle'), ('CANINA', 'Pastor Alemão'), ('CANINA', 'Yorkshire'),
  ('FELINA', 'SRD'), ('FELINA', 'Siamês'), ('FELINA', 'Persa');

-- A groomer of the demonstration clinic, for the Tosa tab.
INSERT INTO tosadores (id_assinante, Tosador) VALUES (2, 'Carla Tosadora');

-- A few medicines of the demonstration clinic (no screen adds them); decimal values with a comma.
INSERT INTO medicamentos (id_assinante, ESPFARM, NOME, PRINCATIVO, DOSEVALOR, DOSEEM, APRESENTAC, UNIDADE_CONTEM, UNIDADE_EM,
  ADMINISTRAR_CADA, MEDIDA_TEMPO, PERIODO, DOSEPRINC, DOSEAPRES, USO, INDICACAO, OBSERVACAO, LABORATORI, LINHA)
VALUES
  (2, 'Antibiótico', 'Amoxicilina 250 mg', 'Amoxicilina', '20', 'MG/KG', 'comprimido', '250', 'MG', '12', 'horas', 'durante 7 dias.',
   '20 mg/kg', '', 'Oral', 'Infecções bacterianas', '', 'Genérico', 'Vet'),
  (2, 'Anti-inflamatório', 'Meloxicam 0,5 mg/ml', 'Meloxicam', '0,1', 'MG/KG', 'ml', '0,5', 'MG', '24', 'horas', 'por 5 dias.',
   '0,1 mg/kg', '', 'Oral', 'Dor e inflamação', 'Dar após a refeição', 'Genérico', 'Vet'),
  (2, 'Analgésico', 'Dipirona gotas 500 mg/ml', 'Dipirona sódica', '25', 'MG/KG', 'gota', '25', 'MG', '8', 'horas', 'por 3 dias.',
   '25 mg/kg', '', 'Oral', 'Dor e febre', '', 'Genérico', 'Humana'),
  (2, 'Dermatológico', 'Pomada cicatrizante', 'Sulfadiazina de prata', '0', '', 'pomada', '0', '', '0', '', 'duas vezes ao dia.',
   '', 'Aplique uma fina camada sobre a lesão ', 'Tópico', 'Feridas e queimaduras', '', 'Genérico', 'Vet');

-- Pet shop products of the demonstration clinic (no screen adds them). Prices keep the decimal comma that
-- the sales screen reads.
INSERT INTO petshop (id_assinante, Produto, CodigoDeBarra, Data, Preco_Compra, Preco_Venda, Estoque, Fornecedor) VALUES
  (2, 'Ração Premium Cães 15kg', '7890000000017', '20260101', '85,00', '120,00', '20', 'Distribuidora Exemplo'),
  (2, 'Shampoo Neutro 500ml', '7890000000024', '20260101', '18,00', '35,90', '30', 'Distribuidora Exemplo'),
  (2, 'Coleira Antipulgas', '7890000000031', '20260101', '28,00', '49,90', '15', 'Distribuidora Exemplo'),
  (2, 'Petisco Bifinho 65g', '7890000000048', '20260101', '4,50', '9,50', '50', 'Distribuidora Exemplo');
