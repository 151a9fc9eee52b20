' Adicionar / Editar of the owners' and animals' listing.
Partial Public Class FormClientesListagem
    Private Sub LigarCadastro()
        AbrirCadastro = Function(id, acao) If(acao = "ADICIONAR", New FormAnimaisCadastro("0", "0", "ADICIONARNOVOPROPRIETARIO"), New FormAnimaisCadastro(id, Valor(1), "EDITAR"))
    End Sub
End Class
