' Declares a settings form built on the DotNetBar Office2007Form base. It holds references to its
' tabs, check boxes, text boxes, combo boxes, grid, picture boxes, buttons and navigator, plus
' BindingSource and table-adapter pairs for currency types and client groups. Every control field
' is declared WithEvents, so handlers bound through Handles clauses are attached and detached
' automatically each time a field is reassigned. Four private string fields at the end hold state
' for the form's own code.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Configuracoes
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the Brirobex assembly read or change these controls, not only
    ''' this form. Renaming one breaks every Handles clause that names it, because those clauses
    ''' bind to the field name.
    ''' </summary>
    Friend WithEvents chkDesctonta_Topos_Perfil As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents BindingNavigator7 As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents NotificaLetrasReformarCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NotificaLetrasVencerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NotificaChequesDescontarCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NotificaChequesDepositarCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EMAILNOTIFICARTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FROMEMAILTextBox As System.Windows.Forms.TextBox
    Friend WithEvents USERPASSTextBox As System.Windows.Forms.TextBox
    Friend WithEvents USERNAMETextBox As System.Windows.Forms.TextBox
    Friend WithEvents SMTPTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MoedaSecComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The adapter fills the TIPO_MOEDA table of the typed dataset, and the BindingSource is the
    ''' layer controls bind through to read that table. The GRUPOS_CLIENTES pair further down
    ''' repeats the same arrangement.
    ''' </summary>
    Friend WithEvents TIPO_MOEDABindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TIPO_MOEDATableAdapter As Brirobex.BrirobexDatasetTableAdapters.TIPO_MOEDATableAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The grid is the DotNetBar DataGridViewX variant, so it takes that library's styling while
    ''' keeping the standard DataGridView column model used by the DataGridViewTextBoxColumn fields
    ''' below.
    ''' </summary>
    Friend WithEvents dgvOptPwds As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Windows Forms makes radio buttons sharing one parent container mutually exclusive, so
    ''' checking FIFO clears LIFO and the reverse, but only while both stay in the same parent.
    ''' </summary>
    Friend WithEvents StockFIFORadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents StockLIFORadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Vendedor_DefaultComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GRUPOS_CLIENTESBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GRUPOS_CLIENTESTableAdapter As Brirobex.BrirobexDatasetTableAdapters.GRUPOS_CLIENTESTableAdapter
    Friend WithEvents ChapaStockOrcamentosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Actualiza_Cambio_AutoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents ChkDescStockAuto As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnSerials As System.Windows.Forms.Button
    Friend WithEvents BtnSecurityAppAccess As System.Windows.Forms.Button

    ''' <summary>
    ''' A class-level Dim declares Private fields. These strings are Nothing until first assigned:
    ''' VB's = operator treats Nothing and an empty string as equal, but calling a member such as
    ''' Length on them throws.
    ''' </summary>
    Dim Caixa_Ant As String
    Dim Vidro_Ant As String
    Dim Preco_Ant As String

    ''' <summary>
    ''' The same Private, Nothing-until-assigned rule applies to this field as to the three strings
    ''' above.
    ''' </summary>
    Dim UseAgrv_Ant As String

End Class
