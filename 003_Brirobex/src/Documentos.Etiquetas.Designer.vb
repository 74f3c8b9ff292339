Partial Class Documentos
    Inherits System.Windows.Forms.Form

    Friend WithEvents PermitirReexportarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EtiquetasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArtigosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinhaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Peso_Total_OptzTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Area_Total_OptzTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Area_Total_OptzTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Area_Unit_OptzTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Peso_Total_OptzTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Peso_Unit_OptzTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtPesquisa As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents cboMeses1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cboAnos1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CódigoDaFacturaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoClienteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NomeClienteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataDeEmissaoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DuplicarLinhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RequisiçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrntDoc3 As Brirobex.PrntDoc
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Public WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents EtiquetaGrandeNãoCertificadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkRecto As System.Windows.Forms.RadioButton
    Friend WithEvents chkInclinado As System.Windows.Forms.RadioButton
    Friend WithEvents Export_NCCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Cod_NCTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PrntDoc1 As Brirobex.PrntDoc
    Friend WithEvents OrdemDeProduçãoManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesbloquearDocumentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EtiquetaPorLinhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtiquetaPorArtigoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VIATURASTableAdapter As Brirobex.BrirobexDatasetTableAdapters.VIATURASTableAdapter
    Friend WithEvents VIATURASBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VendedorComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FUNCIONARIOSTableAdapter As Brirobex.BrirobexDatasetTableAdapters.FUNCIONARIOSTableAdapter
    Friend WithEvents FUNCIONARIOSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FacturaFornecedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViaturaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Total_MLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SubDividirLinhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
