<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AgrFormas
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CodigoLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AgrFormas))
        Dim DesccricaoLabel As System.Windows.Forms.Label
        Dim VAgravLabel As System.Windows.Forms.Label
        Dim VMinLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset
        Me.AGFORMASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AGFORMASTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.AGFORMASTableAdapter
        Me.AGFORMASBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.AGFORMASBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.AGFORMASDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodigoTextBox = New System.Windows.Forms.TextBox
        Me.DesccricaoTextBox = New System.Windows.Forms.TextBox
        Me.VAgravTextBox = New System.Windows.Forms.TextBox
        Me.VMinTextBox = New System.Windows.Forms.TextBox
        CodigoLabel = New System.Windows.Forms.Label
        DesccricaoLabel = New System.Windows.Forms.Label
        VAgravLabel = New System.Windows.Forms.Label
        VMinLabel = New System.Windows.Forms.Label
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AGFORMASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AGFORMASBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AGFORMASBindingNavigator.SuspendLayout()
        CType(Me.AGFORMASDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodigoLabel
        '
        resources.ApplyResources(CodigoLabel, "CodigoLabel")
        CodigoLabel.BackColor = System.Drawing.Color.Transparent
        CodigoLabel.Name = "CodigoLabel"
        '
        'DesccricaoLabel
        '
        resources.ApplyResources(DesccricaoLabel, "DesccricaoLabel")
        DesccricaoLabel.BackColor = System.Drawing.Color.Transparent
        DesccricaoLabel.Name = "DesccricaoLabel"
        '
        'VAgravLabel
        '
        resources.ApplyResources(VAgravLabel, "VAgravLabel")
        VAgravLabel.BackColor = System.Drawing.Color.Transparent
        VAgravLabel.Name = "VAgravLabel"
        '
        'VMinLabel
        '
        resources.ApplyResources(VMinLabel, "VMinLabel")
        VMinLabel.BackColor = System.Drawing.Color.Transparent
        VMinLabel.Name = "VMinLabel"
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AGFORMASBindingSource
        '
        Me.AGFORMASBindingSource.DataMember = "AGFORMAS"
        Me.AGFORMASBindingSource.DataSource = Me.BrirobexDataSet
        '
        'AGFORMASTableAdapter
        '
        Me.AGFORMASTableAdapter.ClearBeforeFill = True
        '
        'AGFORMASBindingNavigator
        '
        Me.AGFORMASBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        resources.ApplyResources(Me.AGFORMASBindingNavigator, "AGFORMASBindingNavigator")
        Me.AGFORMASBindingNavigator.BindingSource = Me.AGFORMASBindingSource
        Me.AGFORMASBindingNavigator.CountItem = Nothing
        Me.AGFORMASBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.AGFORMASBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.AGFORMASBindingNavigator.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.AGFORMASBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.AGFORMASBindingNavigatorSaveItem, Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripDropDownButton1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3})
        Me.AGFORMASBindingNavigator.MoveFirstItem = Nothing
        Me.AGFORMASBindingNavigator.MoveLastItem = Nothing
        Me.AGFORMASBindingNavigator.MoveNextItem = Nothing
        Me.AGFORMASBindingNavigator.MovePreviousItem = Nothing
        Me.AGFORMASBindingNavigator.Name = "AGFORMASBindingNavigator"
        Me.AGFORMASBindingNavigator.PositionItem = Nothing
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        resources.ApplyResources(Me.BindingNavigatorAddNewItem, "BindingNavigatorAddNewItem")
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = My.Resources.Resources.delete
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        resources.ApplyResources(Me.BindingNavigatorDeleteItem, "BindingNavigatorDeleteItem")
        '
        'AGFORMASBindingNavigatorSaveItem
        '
        Me.AGFORMASBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.AGFORMASBindingNavigatorSaveItem, "AGFORMASBindingNavigatorSaveItem")
        Me.AGFORMASBindingNavigatorSaveItem.Image = My.Resources.Resources.save
        Me.AGFORMASBindingNavigatorSaveItem.Name = "AGFORMASBindingNavigatorSaveItem"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.printer1
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.find
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.reload
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Image = My.Resources.Resources.cancel
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'AGFORMASDataGridView
        '
        Me.AGFORMASDataGridView.AllowUserToAddRows = False
        Me.AGFORMASDataGridView.AllowUserToDeleteRows = False
        Me.AGFORMASDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.AGFORMASDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.AGFORMASDataGridView.AutoGenerateColumns = False
        Me.AGFORMASDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.AGFORMASDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.AGFORMASDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AGFORMASDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.AGFORMASDataGridView.DataSource = Me.AGFORMASBindingSource
        resources.ApplyResources(Me.AGFORMASDataGridView, "AGFORMASDataGridView")
        Me.AGFORMASDataGridView.MultiSelect = False
        Me.AGFORMASDataGridView.Name = "AGFORMASDataGridView"
        Me.AGFORMASDataGridView.ReadOnly = True
        Me.AGFORMASDataGridView.RowHeadersVisible = False
        Me.AGFORMASDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AGFORMASDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Codigo"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Desccricao"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "VAgrav"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "VMin"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'CodigoTextBox
        '
        Me.CodigoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGFORMASBindingSource, "Codigo", True))
        resources.ApplyResources(Me.CodigoTextBox, "CodigoTextBox")
        Me.CodigoTextBox.Name = "CodigoTextBox"
        Me.CodigoTextBox.ReadOnly = True
        '
        'DesccricaoTextBox
        '
        Me.DesccricaoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGFORMASBindingSource, "Desccricao", True))
        resources.ApplyResources(Me.DesccricaoTextBox, "DesccricaoTextBox")
        Me.DesccricaoTextBox.Name = "DesccricaoTextBox"
        '
        'VAgravTextBox
        '
        Me.VAgravTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGFORMASBindingSource, "VAgrav", True))
        resources.ApplyResources(Me.VAgravTextBox, "VAgravTextBox")
        Me.VAgravTextBox.Name = "VAgravTextBox"
        '
        'VMinTextBox
        '
        Me.VMinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AGFORMASBindingSource, "VMin", True))
        resources.ApplyResources(Me.VMinTextBox, "VMinTextBox")
        Me.VMinTextBox.Name = "VMinTextBox"
        '
        'AgrFormas
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AGFORMASDataGridView)
        Me.Controls.Add(VMinLabel)
        Me.Controls.Add(Me.VMinTextBox)
        Me.Controls.Add(VAgravLabel)
        Me.Controls.Add(Me.VAgravTextBox)
        Me.Controls.Add(DesccricaoLabel)
        Me.Controls.Add(Me.DesccricaoTextBox)
        Me.Controls.Add(CodigoLabel)
        Me.Controls.Add(Me.CodigoTextBox)
        Me.Controls.Add(Me.AGFORMASBindingNavigator)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "AgrFormas"
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AGFORMASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AGFORMASBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AGFORMASBindingNavigator.ResumeLayout(False)
        Me.AGFORMASBindingNavigator.PerformLayout()
        CType(Me.AGFORMASDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrirobexDataSet As Brirobex.BrirobexDataset
    Friend WithEvents AGFORMASBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AGFORMASTableAdapter As Brirobex.BrirobexDatasetTableAdapters.AGFORMASTableAdapter
    Friend WithEvents AGFORMASBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents AGFORMASBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents AGFORMASDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CodigoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DesccricaoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VAgravTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VMinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
