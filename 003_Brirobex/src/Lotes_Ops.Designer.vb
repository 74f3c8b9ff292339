<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lotes_Ops
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lotes_Ops))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.LOTES_CBDataGridView = New System.Windows.Forms.DataGridView
        Me.Optz = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Cod_Lote = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cod_Produto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ParentID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctxMnuLotes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.JuntarLotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ApagarLoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LOTES_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.PesquisaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DescriçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CódigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.LOTES_LNDataGridView = New System.Windows.Forms.DataGridView
        Me.CodOP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodLinha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MedX = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MedY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quant = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quant_Seguranca = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodForma = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cod_Auto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LOTES_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.LOTES_CBBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.BtnManualStockDiscount = New System.Windows.Forms.ToolStripButton
        Me.LOTES_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.LOTES_CBTableAdapter
        Me.LOTES_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.LOTES_LNTableAdapter
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.LOTES_CBDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxMnuLotes.SuspendLayout()
        CType(Me.LOTES_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.LOTES_LNDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_CBBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LOTES_CBBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.LOTES_CBDataGridView)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MenuStrip1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.LOTES_LNDataGridView)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView1)
        '
        'LOTES_CBDataGridView
        '
        Me.LOTES_CBDataGridView.AllowUserToAddRows = False
        Me.LOTES_CBDataGridView.AllowUserToDeleteRows = False
        Me.LOTES_CBDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.LOTES_CBDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.LOTES_CBDataGridView.AutoGenerateColumns = False
        Me.LOTES_CBDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.LOTES_CBDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LOTES_CBDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.LOTES_CBDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Optz, Me.Cod_Lote, Me.Cod_Produto, Me.DataGridViewTextBoxColumn3, Me.ParentID})
        Me.LOTES_CBDataGridView.ContextMenuStrip = Me.ctxMnuLotes
        Me.LOTES_CBDataGridView.DataSource = Me.LOTES_CBBindingSource
        resources.ApplyResources(Me.LOTES_CBDataGridView, "LOTES_CBDataGridView")
        Me.LOTES_CBDataGridView.Name = "LOTES_CBDataGridView"
        Me.LOTES_CBDataGridView.ReadOnly = True
        Me.LOTES_CBDataGridView.RowHeadersVisible = False
        Me.LOTES_CBDataGridView.RowTemplate.Height = 24
        Me.LOTES_CBDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Optz
        '
        Me.Optz.DataPropertyName = "Optz"
        resources.ApplyResources(Me.Optz, "Optz")
        Me.Optz.Name = "Optz"
        Me.Optz.ReadOnly = True
        '
        'Cod_Lote
        '
        Me.Cod_Lote.DataPropertyName = "Cod_Lote"
        resources.ApplyResources(Me.Cod_Lote, "Cod_Lote")
        Me.Cod_Lote.Name = "Cod_Lote"
        Me.Cod_Lote.ReadOnly = True
        '
        'Cod_Produto
        '
        Me.Cod_Produto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Cod_Produto.DataPropertyName = "Cod_Produto"
        resources.ApplyResources(Me.Cod_Produto, "Cod_Produto")
        Me.Cod_Produto.Name = "Cod_Produto"
        Me.Cod_Produto.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Data"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'ParentID
        '
        Me.ParentID.DataPropertyName = "ParentID"
        resources.ApplyResources(Me.ParentID, "ParentID")
        Me.ParentID.Name = "ParentID"
        Me.ParentID.ReadOnly = True
        '
        'ctxMnuLotes
        '
        Me.ctxMnuLotes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JuntarLotesToolStripMenuItem, Me.ToolStripMenuItem1, Me.ApagarLoteToolStripMenuItem})
        Me.ctxMnuLotes.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ctxMnuLotes, "ctxMnuLotes")
        '
        'JuntarLotesToolStripMenuItem
        '
        Me.JuntarLotesToolStripMenuItem.Image = My.Resources.Resources.db_add
        Me.JuntarLotesToolStripMenuItem.Name = "JuntarLotesToolStripMenuItem"
        resources.ApplyResources(Me.JuntarLotesToolStripMenuItem, "JuntarLotesToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ApagarLoteToolStripMenuItem
        '
        Me.ApagarLoteToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.ApagarLoteToolStripMenuItem.Name = "ApagarLoteToolStripMenuItem"
        resources.ApplyResources(Me.ApagarLoteToolStripMenuItem, "ApagarLoteToolStripMenuItem")
        '
        'LOTES_CBBindingSource
        '
        Me.LOTES_CBBindingSource.DataMember = "LOTES_CB"
        Me.LOTES_CBBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesquisaToolStripMenuItem, Me.ToolStripTextBox1})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'PesquisaToolStripMenuItem
        '
        Me.PesquisaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DescriçãoToolStripMenuItem, Me.CódigoToolStripMenuItem})
        Me.PesquisaToolStripMenuItem.Image = My.Resources.Resources.find1
        Me.PesquisaToolStripMenuItem.Name = "PesquisaToolStripMenuItem"
        resources.ApplyResources(Me.PesquisaToolStripMenuItem, "PesquisaToolStripMenuItem")
        '
        'DescriçãoToolStripMenuItem
        '
        Me.DescriçãoToolStripMenuItem.Name = "DescriçãoToolStripMenuItem"
        resources.ApplyResources(Me.DescriçãoToolStripMenuItem, "DescriçãoToolStripMenuItem")
        '
        'CódigoToolStripMenuItem
        '
        Me.CódigoToolStripMenuItem.Checked = True
        Me.CódigoToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CódigoToolStripMenuItem.Name = "CódigoToolStripMenuItem"
        resources.ApplyResources(Me.CódigoToolStripMenuItem, "CódigoToolStripMenuItem")
        '
        'ToolStripTextBox1
        '
        resources.ApplyResources(Me.ToolStripTextBox1, "ToolStripTextBox1")
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        '
        'LOTES_LNDataGridView
        '
        Me.LOTES_LNDataGridView.AllowUserToAddRows = False
        Me.LOTES_LNDataGridView.AllowUserToDeleteRows = False
        Me.LOTES_LNDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Beige
        Me.LOTES_LNDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.LOTES_LNDataGridView.AutoGenerateColumns = False
        Me.LOTES_LNDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.LOTES_LNDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LOTES_LNDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.LOTES_LNDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodOP, Me.CodLinha, Me.MedX, Me.MedY, Me.Quant, Me.Quant_Seguranca, Me.CodForma, Me.Cod_Auto})
        Me.LOTES_LNDataGridView.DataSource = Me.LOTES_LNBindingSource
        resources.ApplyResources(Me.LOTES_LNDataGridView, "LOTES_LNDataGridView")
        Me.LOTES_LNDataGridView.MultiSelect = False
        Me.LOTES_LNDataGridView.Name = "LOTES_LNDataGridView"
        Me.LOTES_LNDataGridView.RowHeadersVisible = False
        Me.LOTES_LNDataGridView.RowTemplate.Height = 24
        Me.LOTES_LNDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'CodOP
        '
        Me.CodOP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CodOP.DataPropertyName = "Cod_OP"
        resources.ApplyResources(Me.CodOP, "CodOP")
        Me.CodOP.Name = "CodOP"
        Me.CodOP.ReadOnly = True
        '
        'CodLinha
        '
        Me.CodLinha.DataPropertyName = "Cod_Linha"
        resources.ApplyResources(Me.CodLinha, "CodLinha")
        Me.CodLinha.Name = "CodLinha"
        Me.CodLinha.ReadOnly = True
        '
        'MedX
        '
        Me.MedX.DataPropertyName = "Med_X"
        resources.ApplyResources(Me.MedX, "MedX")
        Me.MedX.Name = "MedX"
        Me.MedX.ReadOnly = True
        '
        'MedY
        '
        Me.MedY.DataPropertyName = "Med_Y"
        resources.ApplyResources(Me.MedY, "MedY")
        Me.MedY.Name = "MedY"
        Me.MedY.ReadOnly = True
        '
        'Quant
        '
        Me.Quant.DataPropertyName = "Quantidade"
        resources.ApplyResources(Me.Quant, "Quant")
        Me.Quant.Name = "Quant"
        Me.Quant.ReadOnly = True
        '
        'Quant_Seguranca
        '
        Me.Quant_Seguranca.DataPropertyName = "Quant_Seguranca"
        resources.ApplyResources(Me.Quant_Seguranca, "Quant_Seguranca")
        Me.Quant_Seguranca.Name = "Quant_Seguranca"
        Me.Quant_Seguranca.ReadOnly = True
        '
        'CodForma
        '
        Me.CodForma.DataPropertyName = "CodForma"
        resources.ApplyResources(Me.CodForma, "CodForma")
        Me.CodForma.Name = "CodForma"
        Me.CodForma.ReadOnly = True
        '
        'Cod_Auto
        '
        Me.Cod_Auto.DataPropertyName = "Cod_Auto"
        resources.ApplyResources(Me.Cod_Auto, "Cod_Auto")
        Me.Cod_Auto.Name = "Cod_Auto"
        Me.Cod_Auto.ReadOnly = True
        '
        'LOTES_LNBindingSource
        '
        Me.LOTES_LNBindingSource.DataMember = "FK__LOTES_LN__Cod_Lo__03BB8E22"
        Me.LOTES_LNBindingSource.DataSource = Me.LOTES_CBBindingSource
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5, Me.ToolStripButton4})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.add_16
        resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
        Me.ToolStripButton5.Name = "ToolStripButton5"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
        Me.ToolStripButton4.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        '
        'LOTES_CBBindingNavigator
        '
        Me.LOTES_CBBindingNavigator.AddNewItem = Nothing
        resources.ApplyResources(Me.LOTES_CBBindingNavigator, "LOTES_CBBindingNavigator")
        Me.LOTES_CBBindingNavigator.BindingSource = Me.LOTES_CBBindingSource
        Me.LOTES_CBBindingNavigator.CountItem = Nothing
        Me.LOTES_CBBindingNavigator.DeleteItem = Nothing
        Me.LOTES_CBBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.LOTES_CBBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.LOTES_CBBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton3, Me.ToolStripButton2, Me.ToolStripButton6, Me.BtnManualStockDiscount})
        Me.LOTES_CBBindingNavigator.MoveFirstItem = Nothing
        Me.LOTES_CBBindingNavigator.MoveLastItem = Nothing
        Me.LOTES_CBBindingNavigator.MoveNextItem = Nothing
        Me.LOTES_CBBindingNavigator.MovePreviousItem = Nothing
        Me.LOTES_CBBindingNavigator.Name = "LOTES_CBBindingNavigator"
        Me.LOTES_CBBindingNavigator.PositionItem = Nothing
        Me.LOTES_CBBindingNavigator.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.package_system
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.reload
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources.printer1
        resources.ApplyResources(Me.ToolStripButton6, "ToolStripButton6")
        Me.ToolStripButton6.Name = "ToolStripButton6"
        '
        'BtnManualStockDiscount
        '
        Me.BtnManualStockDiscount.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnManualStockDiscount.Image = My.Resources.Resources.lotes
        resources.ApplyResources(Me.BtnManualStockDiscount, "BtnManualStockDiscount")
        Me.BtnManualStockDiscount.Name = "BtnManualStockDiscount"
        '
        'LOTES_CBTableAdapter
        '
        Me.LOTES_CBTableAdapter.ClearBeforeFill = True
        '
        'LOTES_LNTableAdapter
        '
        Me.LOTES_LNTableAdapter.ClearBeforeFill = True
        '
        'Lotes_Ops
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.LOTES_CBBindingNavigator)
        Me.DoubleBuffered = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Lotes_Ops"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.LOTES_CBDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxMnuLotes.ResumeLayout(False)
        CType(Me.LOTES_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.LOTES_LNDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_CBBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LOTES_CBBindingNavigator.ResumeLayout(False)
        Me.LOTES_CBBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrirobexDataSet As BrirobexDataset
    Friend WithEvents LOTES_CBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LOTES_CBTableAdapter As BrirobexDatasetTableAdapters.LOTES_CBTableAdapter
    Friend WithEvents LOTES_CBBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents LOTES_LNBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LOTES_LNTableAdapter As BrirobexDatasetTableAdapters.LOTES_LNTableAdapter
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LOTES_CBDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents LOTES_LNDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ctxMnuLotes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents JuntarLotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApagarLoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PesquisaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents DescriçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Optz As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Cod_Lote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cod_Produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ParentID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnManualStockDiscount As System.Windows.Forms.ToolStripButton
    Friend WithEvents CodOP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodLinha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MedX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MedY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quant_Seguranca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodForma As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cod_Auto As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
