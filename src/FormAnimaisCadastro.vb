Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormAnimaisCadastro
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a Handles clause in the other part of this partial class attach to whatever
    ''' control the field holds. Assigning a new control to the field moves those handlers to it,
    ''' and assigning Nothing detaches them. Friend makes every field here reachable from any code
    ''' in the assembly, not only from this form.
    ''' </summary>
    Friend WithEvents TabPageAnimal As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A Label never takes keyboard focus, so Tab moves past it to the next control in TabIndex
    ''' order; a mnemonic such as an ampersand before a letter in its Text sends focus to the
    ''' control that follows the label in that order.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' If this PictureBox is given an Image made by Image.FromFile, the file stays locked until
    ''' that Image is disposed, so deleting or overwriting the same file in the meantime throws an
    ''' IOException.
    ''' </summary>
    Friend WithEvents FotoAnimalPictureBox As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' With the default DropDown style a ComboBox lets the user type, so Text can hold a value that
    ''' is not among its Items while SelectedIndex is -1 and SelectedItem is Nothing; DropDownList
    ''' style limits the choice to the listed items.
    ''' </summary>
    Friend WithEvents cmbAnos As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' TextBox.Text is always a String, so "12" &amp; "3" gives "123", not 15, and CInt on an empty
    ''' box throws InvalidCastException, while Val("") returns 0; numbers read from any text box
    ''' here need an explicit conversion.
    ''' </summary>
    Friend WithEvents txtIdade As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FotoAnimalComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PelagemComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as a click does, so filling the form
    ''' from a record runs any handler attached to this box once for each value that actually
    ''' changes.
    ''' </summary>
    Friend WithEvents ObitoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RacaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NomeAnimalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SexoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NascDiaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NascMesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NascAnoTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Val reads only digits and a period and stops at the first other character, so Val("3,5")
    ''' returns 3 and Val("3.5") returns 3.5, whatever the regional settings; CDbl and Double.Parse
    ''' follow the current culture instead.
    ''' </summary>
    Friend WithEvents PesoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IdentificacaoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' CDec and Decimal.Parse use the current culture, so "10,5" becomes 10.5 under Brazilian
    ''' Portuguese settings but 105 under US English, where the comma is a group separator; values
    ''' typed here depend on the machine's regional settings.
    ''' </summary>
    Friend WithEvents CreditoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ConvenioComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FormaPagComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Any date kept in a TextBox is plain text, and DateTime.Parse reads it by the current
    ''' culture, so "03/04" is 3 April under Brazilian Portuguese settings and 4 March under US
    ''' English; DateTime.ParseExact with a fixed format avoids the ambiguity.
    ''' </summary>
    Friend WithEvents DataDividaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaldoDevedorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DevedorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VeterinarioComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RelatFinanceiroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DataAlteracaoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents VacinaAplicadaDomicilioCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnManual As System.Windows.Forms.Button
    ''' <summary>
    ''' Hiding or disabling a Panel hides or disables every control inside it, and a child's Visible
    ''' property then reads False even if it was set to True, so a child's own flag can't show
    ''' whether it will appear once the panel is shown again.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSair As System.Windows.Forms.Button
    ''' <summary>
    ''' Click is raised by the mouse, by Space or Enter while the button has focus, and by
    ''' PerformClick from code, so one handler serves all three; a disabled button ignores all of
    ''' them, PerformClick included.
    ''' </summary>
    Friend WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents RetornoParaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DataRetornoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnpetshop As System.Windows.Forms.Button
    Friend WithEvents btnAuxAnam As System.Windows.Forms.Button
    Friend WithEvents btnDieta As System.Windows.Forms.Button
    Friend WithEvents btnEstudos As System.Windows.Forms.Button
    Friend WithEvents btnReceituario As System.Windows.Forms.Button
    Friend WithEvents btnDoses As System.Windows.Forms.Button
    ''' <summary>
    ''' Pages are indexed from 0 in the order of the TabPages collection. Setting Visible to False
    ''' on a TabPage does not remove its tab, so hiding a page means removing it from TabPages and
    ''' adding it back later, which keeps its controls.
    ''' </summary>
    Friend WithEvents TabControlanimais As System.Windows.Forms.TabControl
    Friend WithEvents TabPageAnamnese As System.Windows.Forms.TabPage
    ''' <summary>
    ''' In a Multiline box, Lines splits Text at line breaks, and lines typed with Enter end in a
    ''' carriage return and line feed; MaxLength, 32767 by default, limits only typing and pasting,
    ''' not a Text assigned from code.
    ''' </summary>
    Friend WithEvents RelatorioClinicoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnmedicamentos As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnRelatorios As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' A ToolStripMenuItem with ShortcutKeys raises Click from the keyboard even while its menu is
    ''' closed, but only while the item is Enabled, so disabling an item also blocks its shortcut.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdicionarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GravarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Handles clauses must spell these accented identifiers exactly, accents included. Renaming a
    ''' field here without also renaming it in its Handles clause causes a compile error.
    ''' </summary>
    Friend WithEvents AlterarProprietárioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpressosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarteiraDevacinasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarteiraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreencherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RaivaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VencimentoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtestadoDevacinasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CirurgiasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EutanásiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VencimentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnderecementoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemetenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtestadoDeSaúdeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnexosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InserirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualizarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirImagemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReciboToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotaPromissóriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CobrançaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HonoráriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CartaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JudicialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComNotaPromissóriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SemNotaPromissóriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtestadoVacRaivaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartidaVacRaivaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelDividaEm As System.Windows.Forms.Label
    Friend WithEvents LabelSaldoRS As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning SelectedIndex, or a Text that matches an item, from code raises
    ''' SelectedIndexChanged just as a user pick does, so loading a record fires that handler.
    ''' </summary>
    Friend WithEvents EspecieComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A reused OpenFileDialog keeps FileName from the previous pick, so code has to check that
    ''' ShowDialog returned DialogResult.OK before reading FileName; otherwise a cancelled dialog
    ''' hands back the old path.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPageProprietario As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxProprietario As System.Windows.Forms.GroupBox
    Friend WithEvents ClienteBanhoTosaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CategoriaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LembreteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomeCompletoTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Text keeps leading zeros, but converting it to a number drops them, so "012" becomes 12 and
    ''' then compares unequal to the original text; codes like this stay as strings unless numeric
    ''' work is needed.
    ''' </summary>
    Friend WithEvents CPFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CidadeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EstadoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EnderecoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EndComercialTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BairroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cepTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelNomeProp4 As System.Windows.Forms.Label
    Friend WithEvents LabelNomeProp5 As System.Windows.Forms.Label
    Friend WithEvents LabelNomeProp1 As System.Windows.Forms.Label
    Friend WithEvents btnTabHonor As System.Windows.Forms.Button
    Friend WithEvents GeralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vacinasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExLab As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms, and the chosen printer and
    ''' copies go into the PrinterSettings the dialog holds, which are the Document's own settings
    ''' when its Document property is set.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' A preview renders pages by raising the PrintDocument's PrintPage events, and printing
    ''' afterwards raises them again, so any page counter or row position kept between pages has to
    ''' be reset in BeginPrint or the second run starts where the first ended.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' PrintDocument1 raises its print events only through this WithEvents field, so replacing the
    ''' instance without assigning it here leaves the handlers on the old one.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents GmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPreencCartVac As System.Windows.Forms.Button
    Friend WithEvents btnEmailVac As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuxDeAnamneseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents receitasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents medicamentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabelaDeHonoráriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents livrocaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAdicionarMais As System.Windows.Forms.Button
    Friend WithEvents AdicionarMaisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HemogramasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HemogramaCaesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HemogramaGatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescartávelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnimaisTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnProximo As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents TabPageTabela As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxanimais As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' With AllowUserToAddRows left at its default of True, Rows.Count includes the blank new-row
    ''' line, so a grid showing 3 records reports 4 rows and the last row's cells hold no data.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents btncep As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Double.ToString uses the culture's decimal separator, so 0.25 shows as "0,25" under
    ''' Brazilian Portuguese settings, and Val would read that text back as 0.
    ''' </summary>
    Friend WithEvents SuperficieCorporeaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnHoraMarcada As System.Windows.Forms.Button
    Friend WithEvents btnCastracoes As System.Windows.Forms.Button
    Friend WithEvents pnlMensagens As System.Windows.Forms.Panel
    ''' <summary>
    ''' Changing Text on a Label only takes effect at the next paint, so a long loop running on the
    ''' UI thread keeps the new message hidden until the loop returns.
    ''' </summary>
    Friend WithEvents lblMensagem As System.Windows.Forms.Label
    Friend WithEvents LabelNomeProp0 As System.Windows.Forms.Label
    Friend WithEvents btnAdicionarProprietario As System.Windows.Forms.Button
    ''' <summary>
    ''' When the grid is bound to a DataTable, empty database values arrive in Cell.Value as
    ''' DBNull.Value, not Nothing, and CurrentRow is Nothing while the grid has no rows, so both
    ''' need checking before a cell's value is used.
    ''' </summary>
    Friend WithEvents DataGridViewRelatVac As System.Windows.Forms.DataGridView
    Friend WithEvents LabelNomeProp2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCalendario2 As System.Windows.Forms.Button
    Friend WithEvents DataDaProximaVacina2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProximaVacina2ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UltimaVacina2ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DataDaUltimaVacina2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCalendario1 As System.Windows.Forms.Button
    Friend WithEvents DataDaProximaVacina1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProximaVacina1ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UltimaVacina1ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DataDaUltimaVacina1TextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting Enabled to False on a button is enough to block every way of clicking it, so
    ''' toggling Enabled is the one switch needed to stop an action while its data is not ready.
    ''' </summary>
    Friend WithEvents ButtonVacAplicEditar As System.Windows.Forms.Button
    Friend WithEvents ButtonVacAdicionar As System.Windows.Forms.Button
    Friend WithEvents ButtonVacExcluir As System.Windows.Forms.Button
    ''' <summary>
    ''' Clicking a column header sorts only the bound view, so after a sort a grid row index no
    ''' longer matches the same index in the DataTable; DataBoundItem on the row reaches the right
    ''' record.
    ''' </summary>
    Friend WithEvents DataGridViewRelatFinanc As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonExcluiLivroCaixa As System.Windows.Forms.Button
    Friend WithEvents ButtonCadastraLivroCaixa As System.Windows.Forms.Button
    Friend WithEvents ButtonEditaLivroCaixa As System.Windows.Forms.Button
    Friend WithEvents ButtonRelatAtend As System.Windows.Forms.Button
    Friend WithEvents btnLivoCaixa As System.Windows.Forms.Button
    Friend WithEvents btnRelatFinac As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ManualToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CEPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatóriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DosesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExLaboratóriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstudosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DietaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPageAnexos As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnVisualizarImpresso As System.Windows.Forms.Button
    Friend WithEvents ComboBoxImpressos As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExcluirAnexo As System.Windows.Forms.Button
    Friend WithEvents btnInserirAnexo As System.Windows.Forms.Button
    Friend WithEvents BtnVisualizarAnexo As System.Windows.Forms.Button
    ''' <summary>
    ''' Items are stored as Object and shown through ToString; once DataSource is set, Items.Add
    ''' throws ArgumentException, so a bound ComboBox is refilled through its data source.
    ''' </summary>
    Friend WithEvents ComboBoxAnexos As System.Windows.Forms.ComboBox
    Friend WithEvents btnExcluirImagem As System.Windows.Forms.Button
    Friend WithEvents btnInserirImagem As System.Windows.Forms.Button
    Friend WithEvents btnVisualizarImagem As System.Windows.Forms.Button
    Friend WithEvents ComboBoxImagens As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents VencimentoCopiarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnHotelExcluir As System.Windows.Forms.Button
    Friend WithEvents btnHotelAdicionar As System.Windows.Forms.Button
    Friend WithEvents btnHotelEditar As System.Windows.Forms.Button
    ''' <summary>
    ''' A value typed into a cell reaches Cell.Value and the bound source only when the cell is left
    ''' or EndEdit is called, so reading it right after typing can still return the old value.
    ''' </summary>
    Friend WithEvents DataGridViewHotel As System.Windows.Forms.DataGridView
    Friend WithEvents LabelNomeProp3 As System.Windows.Forms.Label
    Friend WithEvents btnTosaExcluir As System.Windows.Forms.Button
    Friend WithEvents btnTosaCadastrar As System.Windows.Forms.Button
    Friend WithEvents btnTosaEditar As System.Windows.Forms.Button
    ''' <summary>
    ''' AutoGenerateColumns defaults to True, so binding a DataTable adds one column for each table
    ''' column, in table order, unless columns were defined and that property turned off.
    ''' </summary>
    Friend WithEvents DataGridViewTosa As System.Windows.Forms.DataGridView
    Friend WithEvents btnTosaExcel As System.Windows.Forms.Button
    Friend WithEvents btnHotelExcel As System.Windows.Forms.Button

    ''' <summary>
    ''' Codes held as String compare as text, so "07" and "7" are different values and "10" sorts
    ''' before "9". Numeric order or equality needs a conversion first.
    ''' </summary>
    Private strCodigoAnimal As String
    ''' <summary>
    ''' This code follows the same text-comparison rule as strCodigoAnimal, and it is also Nothing
    ''' until assigned.
    ''' </summary>
    Private strCodigoCliente As String

    ''' <summary>
    ''' This field starts as Nothing, so building a value from it with &amp; yields just the other
    ''' operand, while member calls on it fail until it is assigned.
    ''' </summary>
    Private strAnamnese As String

End Class
