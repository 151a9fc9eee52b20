Public Class FormEstudosCadastro

    ' ****************************************************************************
    '       Definição de Variáveis e Constantes Privadas
    ' ****************************************************************************

    Private strValorCodRegistro As String = ""      ' Valor PK do registro selecionado
    Private acao As String = ""                     ' EDITAR ou ADICIONAR - Define que ação está sendo realizada

    ' ****************************************************************************
    '         Definição de Rotinas Privadas
    ' ****************************************************************************

    Private Sub FormEstudosCadastro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim xRotinas As ClasseRotinasDiversas = New ClasseRotinasDiversas
        Dim EspecialidadeCampoVetor() As String

        '=====================================================================================================
        ' 01. Inicializações
        '=====================================================================================================

        EspecialidadeCampoVetor = xRotinas.CriaVetorCampo("estudos", "Especialidade", True)

        '=====================================================================================================
        ' 02. Inserir vetores na ComboBox
        '=====================================================================================================

        Try
            EspecialidadeComboBox.Items.AddRange(EspecialidadeCampoVetor)               ' Coloca os valores na ComboBox ESPECIALIDADE
        Catch ex As Exception

        End Try

        '=====================================================================================================
        ' 03. Verifica Ação e executa a devida rotina 
        '=====================================================================================================

        If acao = "EDITAR" Then
            Call PreencherCampos()                              ' Preenche o formulário com os valores do registro a ser editado
        Else
            EspecialidadeComboBox.Text = ""
            TituloTextBox.Text = ""
            EstudoRichTextBox.Text = ""
        End If

    End Sub


    Private Sub PreencherCampos()

        Dim xRotinas As ClasseRotinasDiversas = New ClasseRotinasDiversas
        Dim EspecialidadeCampoVetor() As String
        Dim SQL As String
        Dim strtextoEstudo As String = ""

        '=====================================================================================================
        ' 01. Inicializações
        '=====================================================================================================

        EspecialidadeCampoVetor = xRotinas.CriaVetorCampo("estudos", "Especialidade", True)

        '=====================================================================================================
        ' 02. Preenchimento dos campos
        '=====================================================================================================

        Try
            xRotinas.LimparCampos(Me)                           ' Esvazia os campos do formulário
            EstudoRichTextBox.Rtf = ""
            EspecialidadeComboBox.Items.Clear()                 ' Esvazia o combobox
            EspecialidadeComboBox.Items.AddRange(EspecialidadeCampoVetor)               ' Coloca os valores na ComboBox ESPECIALIDADE
        Catch ex As Exception

        End Try

        If strValorCodRegistro <> "" Then
            Dim xBanco As New ClasseBancoDados
            Try
                SQL = "SELECT * FROM estudos WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Estudo = " & strValorCodRegistro
                xBanco.Abrir()
                xBanco.AtivaRdrRegistro(SQL)
                xBanco.rdrRegistro.Read()
                TituloTextBox.Text = xBanco.rdrRegistro.Item("Titulo").ToString
                EspecialidadeComboBox.Text = xBanco.rdrRegistro.Item("Especialidade").ToString
                strtextoEstudo = xBanco.rdrRegistro.Item("Estudo").ToString
                strtextoEstudo = Replace(strtextoEstudo, "¨", "'")
                strtextoEstudo = Replace(strtextoEstudo, "~", "\")
                EstudoRichTextBox.Rtf = strtextoEstudo
            Catch ex As Exception
                MsgBox(ex.ToString, , "Erro ao carregar campos")
            Finally
                xBanco.Fechar()
            End Try
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim xBanco As New ClasseBancoDados
        xBanco.Abrir()
        Dim Rotinas As New ClasseRotinasDiversas
        Dim SQLTxt As String
        Dim SaveEstado As Boolean = False
        Dim StringTextoEstudo As String
        Dim strFinalRichText As String

        ' A typed "~" (not RTF's own "\~") is first written as the RTF escape \'7e, so that only the
        ' "~" that stand for "\" become "\" again when the study is loaded.
        StringTextoEstudo = System.Text.RegularExpressions.Regex.Replace(EstudoRichTextBox.Rtf, "(?<!\\)~", "\'7e")
        strFinalRichText = Replace(StringTextoEstudo, "\", "~")
        strFinalRichText = Replace(strFinalRichText, "'", "¨")


        '=====================================================================================================
        ' 01. Monta Comando SQL
        '=====================================================================================================

        Try

            If acao = "ADICIONAR" Then

                SQLTxt = "INSERT INTO estudos ("
                SQLTxt = SQLTxt & "id_assinante, Estudo, Titulo, Especialidade"
                SQLTxt = SQLTxt & ") VALUES ("
                SQLTxt = SQLTxt & Id_do_Assinante & ", "
                SQLTxt = SQLTxt & "'" & Rotinas.SanitizaCampo(strFinalRichText) & "', "
                SQLTxt = SQLTxt & "'" & Rotinas.SanitizaCampo(TituloTextBox.Text) & "', "
                SQLTxt = SQLTxt & "'" & Rotinas.SanitizaCampo(EspecialidadeComboBox.Text) & "' "
                SQLTxt = SQLTxt & ")"

                xBanco.ComandoSQL = SQLTxt

            ElseIf acao = "EDITAR" Then

                SQLTxt = "UPDATE estudos SET "
                SQLTxt = SQLTxt & "Especialidade = '" & Rotinas.SanitizaCampo(EspecialidadeComboBox.Text) & "', "
                SQLTxt = SQLTxt & "Titulo = '" & Rotinas.SanitizaCampo(TituloTextBox.Text) & "', "
                SQLTxt = SQLTxt & "Estudo = '" & Rotinas.SanitizaCampo(strFinalRichText) & "' "
                SQLTxt = SQLTxt & " WHERE id_assinante = " & Id_do_Assinante & " AND Codigo_Estudo = " & strValorCodRegistro

                xBanco.ComandoSQL = SQLTxt

            End If

            xBanco.CriaComandoSQL()                     ' Cria o comando para executar no banco

            If xBanco.ExecutaSQL() Then                 ' Insere os dados no banco

                If acao = "ADICIONAR" Then
                    MsgBox("Registro adicionado com sucesso", , "Raças - Cadastro")
                ElseIf acao = "EDITAR" Then
                    MsgBox("Registro editado com sucesso", , "Raças - Cadastro")
                End If

                SaveEstado = True

            Else
                MsgBox("Falha ao executar comando.")

            End If

        Catch ex As Exception                           ' Erro em tentar inserir a transação no banco
            MsgBox(ex.ToString)
        End Try

        xBanco.Fechar()

        '=====================================================================================================
        ' 02. Fecha Formulário se Foi inserido com sucesso
        '=====================================================================================================

        If SaveEstado Then Close()                      ' Se OK, fecha a tela de cadastro


    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Close()

    End Sub

    ' ****************************************************************************
    '         Definição de Rotinas Públicas
    ' ****************************************************************************

    Public Sub New(ByVal id As String, ByVal xAcao As String)

        ' Essa chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adiciona qualquer inicialização após a chamada InitializeComponent().
        strValorCodRegistro = id                        ' Pega o valor que veio da outra tela
        acao = xAcao

    End Sub

End Class
