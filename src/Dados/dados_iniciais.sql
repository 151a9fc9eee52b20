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
