Imports Brirobex.Funcoes_Partilhadas
Imports Brirobex.Globals
Partial Public Class Fornecedores
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Every field here is declared Friend WithEvents, so other code in the assembly can reach the
    ''' controls, and any method of this class with a Handles clause on one of these fields is
    ''' unhooked from the old object and hooked to the new one whenever that field is reassigned.
    ''' </summary>
    Friend WithEvents TIPOS_IVATableAdapter As Brirobex.BrirobexDatasetTableAdapters.TIPOS_IVATableAdapter
    Friend WithEvents SWIFTTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IBANTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EstrangeiroRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents NacionalRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Desconto_2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Desconto_1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Desconto_3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Codigo_ManualTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ContactoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WwwTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents PesquisaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NomeClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents GeralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeleccionadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ObservacoesTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The TableAdapterManager and the typed adapters for TIPOS_IVA and ISENCOES_IVA all come from
    ''' the generated BrirobexDatasetTableAdapters namespace, so their queries and commands are
    ''' defined with that typed dataset.
    ''' </summary>
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EtiquetasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CartasTipoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Regime_IVAComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PagamentoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MoedaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PaisComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CodigoManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RIsencaoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ISENCOES_IVABindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ISENCOES_IVATableAdapter As Brirobex.BrirobexDatasetTableAdapters.ISENCOES_IVATableAdapter
    Friend WithEvents Percent_RetencaoTextbox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Tells whether a supplier with this tax number already exists, ignoring spaces on both sides.
    ''' With no return type the Boolean comes back as Object.
    ''' </summary>
    Private Function Verifica_NIF_FOR(ByVal NIFFor As String)
        ' Existe receives the count of matching rows. For example, stored NIFs "123456789" and
        ' "123 456 789" and the argument " 123456789" all reduce to "123456789", so Existe is 2.
        ' Rows whose NIF is NULL never match, because replace of NULL gives NULL and an equality
        ' with NULL is never true; count over the replace expression also skips NULLs.
        Dim Existe As Integer

        ' Spaces are stripped from the stored NIF and from the argument, so "123 456 789" matches
        ' a stored "123456789". Single quotes in the argument are doubled so the value stays
        ' inside its SQL string literal.
        Existe = Executa_Query_Retorna_Scalar_Integer("select count (replace(NIF,' ','')) from fornecedores where (replace(NIF,' ','')) = (replace('" & Replace(NIFFor, "'", "''") & "',' ',''))", "", "Erro ao verificar NIF do fornecedor!", 0)

        ' Any count above zero means found, so two or more suppliers already sharing the number
        ' still give True.
        If Existe = 0 Then
            ' This branch is taken only when the helper's result is exactly 0. Any other value,
            ' positive or not, goes to the Else branch.
            Return False

        Else
            ' The function has no As clause, so it compiles only under Option Strict Off. A caller
            ' that tests the result as a condition relies on the boxed Boolean being converted
            ' back at run time.
            Return True

        End If
    End Function

End Class
