-- Initial data, loaded by the start (ConexaoMySQL) right after it created the tables.
-- Subscriber 2 is the demonstration clinic that the login's "Demonstrativo" button opens.
INSERT INTO assinantes (id_assinante, vet1, vet2, vet3, crmv1, crmv2, crmv3, endereco, bairro, cidade, id_cidade, estado, cep, fone,
  clinica, cpf, cnpj, proprietario, data_assinatura, observacoes, aviso, direitos)
VALUES (2, 'Dra. Ana Demonstração', 'Dr. Bruno Exemplo', '', 'CRMV-SP 12345', 'CRMV-SP 23456', '', 'Rua das Flores, 100', 'Centro',
  'São Paulo', 3550308, 'SP', '01000-000', '(11) 3000-0000', 'Clínica Veterinária Demonstração', '123.456.789-00', '',
  'Dra. Ana Demonstração', '01/01/2026', 'Clínica de demonstração', 'Atendimento de segunda a sábado', 'N');
