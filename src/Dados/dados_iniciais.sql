-- Initial data, loaded by the start (ConexaoMySQL) right after it created the tables.
-- Subscriber 2 is the demonstration clinic that the login's "Demonstrativo" button opens.
INSERT INTO assinantes (id_assinante, vet1, vet2, vet3, crmv1, crmv2, crmv3, endereco, bairro, cidade, id_cidade, estado, cep, fone,
  clinica, cpf, cnpj, proprietario, data_assinatura, observacoes, aviso, direitos)
VALUES (2, 'Dra. Ana Demonstração', 'Dr. Bruno Exemplo', '', 'CRMV-SP 12345', 'CRMV-SP 23456', '', 'Rua das Flores, 100', 'Centro',
  'São Paulo', 3550308, 'SP', '01000-000', '(11) 3000-0000', 'Clínica Veterinária Demonstração', '123.456.789-00', '',
  'Dra. Ana Demonstração', '01/01/2026', 'Clínica de demonstração', 'Atendimento de segunda a sábado', 'N');

-- The demonstration clinic's print header (impressos 'Cabeçalho', read by RetornaTextoCabecalho; no screen adds it).
-- Stored as the program stores RTF: "\" as "~" and "'" as "¨".
INSERT INTO impressos (id_assinante, nome, rtf) VALUES (2, 'Cabeçalho',
  '{~rtf1~ansi~ansicpg1252~deff0{~fonttbl{~f0~fnil~fcharset0 Courier New;}}~qc~b Cl~¨ednica Veterin~¨e1ria Demonstra~¨e7~¨e3o~b0~par Dra. Ana Demonstra~¨e7~¨e3o - CRMV-SP 12345~par Rua das Flores, 100 - Centro - S~¨e3o Paulo-SP - (11) 3000-0000~par~pard~par}');
