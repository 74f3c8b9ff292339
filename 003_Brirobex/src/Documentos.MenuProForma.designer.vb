Partial Class Documentos
    Inherits System.Windows.Forms.Form

    Friend WithEvents DesmultiplicarLinhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProformaAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComLogotipoToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SemLogotipoToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProFormaBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComLogotipoToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SemLogotipoToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DocumentosDeVendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendaADinheiroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacturaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuiasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuiaDeRemessaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuiaDeTransporteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuiaDeTransporteObraToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MdCalcComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ChMdCalcCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPrdDescTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QtCPrdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ValorDoTrabalhoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TDocs As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Remover2ªViaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BloquearExportaçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoverAgravamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents treeTrabalhos As WinControls.ListView.TreeListView
    Friend WithEvents ContainerColumnHeader14 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader15 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents DesbloquaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtiquetaPequenaBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCalculaLinhas As System.Windows.Forms.ToolStripButton
    Friend WithEvents MarcaDocumentoEmContenciosoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarDocumentoDeContenciosoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DescricaoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantidadeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LarguraDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlturaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListagemDeDocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
