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
