' Declares the controls and private fields of a product form built on the DotNetBar Office2007Form
' base. It holds grid columns for two measures, check box columns for product types and a tempered
' flag, and three kg-per-metre values. It also holds a calculation-mode combo box, a BindingSource
' and a typed MODO_CALCULO TableAdapter, and stock-related inputs. WithEvents lets handlers attach
' to these controls through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Produtos
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Med_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Med_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tipo_Prod_1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Tipo_Prod_2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Tipo_Prod_3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Tipo_Prod_6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TpTemperado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Tipo_Prod_4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Tipo_Prod_5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Text box columns keep cell values as text or objects, so these per-metre figures need
    ''' converting before any arithmetic.
    ''' </summary>
    Friend WithEvents CxButylKgM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CxMontagemKgM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CxSilicaKgM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModoCalculoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MODO_CALCULOBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MODO_CALCULOTableAdapter As Brirobex.BrirobexDatasetTableAdapters.MODO_CALCULOTableAdapter
    Friend WithEvents GrpStock As System.Windows.Forms.GroupBox
    Friend WithEvents ChkPesoAuto As System.Windows.Forms.CheckBox
    Friend WithEvents DesperdicioRetCh_XTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DesperdicioRetCh_YTextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Dim at class level makes these fields Private; Booleans start False and the String starts
    ''' Nothing until assigned.
    ''' </summary>
    Dim m_blnCloseEnabled As Boolean
    Dim m_filter As String
    Private _modelContext As Model.ModelContext
    Dim Medida As Boolean
    ''' <summary>
    ''' DataGridView.HitTest returns this structure, which gives the row, column and area under a
    ''' point.
    ''' </summary>
    Private hit As DataGridView.HitTestInfo

End Class
