' The program's listings: FormListagem set up for one table each.

Public Class FormHonorariosListagem
    Inherits FormListagem
    Public Sub New()
        MyBase.New("Tabela de Honorários", "SELECT Código, Categoria, Procedimento, Valor FROM honorarios WHERE id_assinante = @id_assinante ORDER BY Procedimento",
                   "Procedimento", Function(id, acao) New FormHonorariosCadastro(id, acao))
    End Sub
End Class

Public Class FormEstudosListagem
    Inherits FormListagem
    Public Sub New()
        ' The search uses the column Titulo rather than its alias Título, because the LIKE clause
        ' is inserted into the WHERE, where MySQL does not accept SELECT aliases.
        MyBase.New("Estudos", "SELECT Codigo_Estudo AS Código, Especialidade, Titulo AS Título FROM estudos WHERE id_assinante = @id_assinante ORDER BY Especialidade, Titulo",
                   "Titulo", Function(id, acao) New FormEstudosCadastro(id, acao))
    End Sub
End Class

''' <summary>No dialog exists for medicines: list and export only.</summary>
Public Class FormmedicamentosListagem
    Inherits FormListagem
    Public Sub New()
        ' With no dialog to open, a double-click on a row does nothing either, since Escolher
        ' stays False.
        MyBase.New("Medicamentos", "SELECT Codigo_Medicamento AS Código, NOME AS Nome, PRINCATIVO AS Princípio_Ativo, ESPFARM AS Esp_Farm, APRESENTAC AS Apresentação, " &
                   "DOSEPRINC AS Dose, USO AS Uso, INDICACAO AS Indicação, LABORATORI AS Laboratório FROM medicamentos WHERE id_assinante = @id_assinante ORDER BY NOME",
                   "NOME", Nothing)
    End Sub
End Class

''' <summary>The subscriber's prescriptions, opened for the animal CodigoAnimal.</summary>
Public Class FormReceitaListagem
    Inherits FormListagem
    Public Sub New(ByVal CodigoAnimal As String)
        ' The query lists all of the subscriber's prescriptions. CodigoAnimal reaches only the
        ' dialog, through the lambda that captures it.
        MyBase.New("Receituário", "SELECT Codigo_Receita AS Código, Nome FROM receitas WHERE id_assinante = @id_assinante ORDER BY Nome",
                   "Nome", Function(id, acao) New FormreceitasCadastro(id, CodigoAnimal, acao))
    End Sub
End Class

''' <summary>Owner picker: after ShowDialog, strCodigoDoProprietario holds the chosen owner's code, "" when none.</summary>
Public Class FormClientesLocalizar
    Inherits FormListagem
    Public Sub New()
        MyBase.New("Localizar proprietário", "SELECT Codigo_Proprietario AS Código, NomeCompleto AS Proprietário, Fone, Endereco AS Endereço, Cidade " &
                   "FROM clientes WHERE id_assinante = @id_assinante ORDER BY NomeCompleto", "NomeCompleto", Nothing)
        ' Escolher = True shows btnEscolher and makes a double-click choose the row. With
        ' AbrirCadastro Nothing, Adicionar and Editar stay hidden.
        Escolher = True
    End Sub
    Public ReadOnly Property strCodigoDoProprietario As String
        Get
            Return CodigoEscolhido
        End Get
    End Property
End Class

''' <summary>
''' The animals with their owners (key Codigo_Animal, column 1 the owner's code). Adicionar / Editar
''' open FormAnimaisCadastro.
''' </summary>
Public Class FormClientesListagem
    Inherits FormListagem
    Public Sub New()
        ' The search column is qualified as c.NomeCompleto because two joined tables are in the
        ' WHERE. The INNER JOIN drops animals with no matching owner row, and owners without
        ' animals.
        MyBase.New("Proprietários / Animais", "SELECT a.Codigo_Animal AS Código, a.Codigo_Proprietario AS Cód_Prop, c.NomeCompleto AS Proprietário, a.NomeAnimal AS Animal, " &
                   "a.Especie AS Espécie, a.Raca AS Raça, c.Fone FROM animais AS a INNER JOIN clientes AS c ON a.Codigo_Proprietario = c.Codigo_Proprietario " &
                   "WHERE a.id_assinante = @id_assinante ORDER BY c.NomeCompleto, a.NomeAnimal", "c.NomeCompleto", Nothing)
        ' This is set after MyBase.New because Me cannot be used in the base constructor's
        ' arguments, and the lambda calls Valor(1), the selected row's Cód_Prop. Adding passes "0"
        ' for both the animal and the owner.
        AbrirCadastro = Function(id, acao) If(acao = "ADICIONAR", New FormAnimaisCadastro("0", "0", "ADICIONARNOVOPROPRIETARIO"), New FormAnimaisCadastro(id, Valor(1), "EDITAR"))
    End Sub
End Class
