Namespace My.Resources

    ''' <summary>
    ''' The images of the program's buttons and windows, read from My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("SolvaNix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property AdicionarAnimal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AdicionarAnimal", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cancelar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cancelar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CartVacPreenc() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CartVacPreenc", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ContasPagar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ContasPagar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ControleEstoque() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ControleEstoque", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EditorDeTexto() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EditorDeTexto", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Excluir() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Excluir", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Excluir1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Excluir1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FundoBarra() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FundoBarra", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Imprimir() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Imprimir", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OK", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OK1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OK1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OK2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OK2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sair1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sair1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sair3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sair3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Selecionado1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Selecionado1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TodosDireita() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TodosDireita", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TodosEsq() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TodosEsq", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property adicionar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("adicionar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property anterior() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("anterior", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property auxiliar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("auxiliar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clientes1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clientes1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property compromisso() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("compromisso", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contabilidade() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contabilidade", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contabilidade1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contabilidade1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property estudante() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("estudante", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("excel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fat_dog() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fat_dog", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fonecedores() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fonecedores", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gota_dagua() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gota_dagua", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_icon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_icon1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_icon1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_icon2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_icon2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property livrocaixa() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("livrocaixa", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property man_and_dog() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("man_and_dog", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property man_and_dog_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("man_and_dog_2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property medicamentos() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("medicamentos", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property proximo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("proximo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property raioG2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("raioG2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property raioG3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("raioG3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property receitaDr() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("receitaDr", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property relatorios() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("relatorios", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tabela() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tabela", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property telefone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("telefone", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vacinas() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vacinas", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vendas() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vendas", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vender2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vender2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
