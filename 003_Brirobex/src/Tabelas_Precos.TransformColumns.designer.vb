Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodigoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescricaoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MdCalculoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoTRDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModificadoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AutomaticoDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PAgravarDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AutomaticoDPDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IDTBPrecosDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboModoCalculo_TR As System.Windows.Forms.ComboBox
    Friend WithEvents TIPOS_TRANSFORMBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TIPOS_TRANSFORMTableAdapter As Brirobex.BrirobexDatasetTableAdapters.TIPOS_TRANSFORMTableAdapter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CategoriaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents IDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodigoCBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EspessuraMinDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EspessuraMaxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescricaoDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodProdutoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTBPrecosDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CATEGORIASBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CATEGORIASTableAdapter As Brirobex.BrirobexDatasetTableAdapters.CATEGORIASTableAdapter
    Friend WithEvents GrpArestaOmissao As System.Windows.Forms.GroupBox
    Friend WithEvents ChkArestaOmissao As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumArestaAltura As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumArestaLargura As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumArestaMMV3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumArestaMMV2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumArestaMMV1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ctxMenuAlteraPrecos As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AlterarPreçoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlterarPreçoDuploToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlterarPreçoTriploToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlterarPreçoChapaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
