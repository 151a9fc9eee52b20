-- Initial data, loaded by the start (ConexaoMySQL) right after it created the tables.
-- Subscriber 2 is the demonstration clinic that the login's "Demonstrativo" button opens.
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
