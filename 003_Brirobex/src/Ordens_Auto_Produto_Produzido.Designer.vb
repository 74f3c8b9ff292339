<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ordens_Auto_Produto_Produzido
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.Produto_ProduzidoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Produto_ProduzidoTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.Produto_ProduzidoTableAdapter()
        CType(Me.Produto_ProduzidoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Produto_ProduzidoBindingSource
        '
        Me.Produto_ProduzidoBindingSource.DataMember = "Produto_Produzido"
        Me.Produto_ProduzidoBindingSource.DataSource = Me.BrirobexDataSet
        '
        'BrirobexDataSet
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataSet"
        Me.BrirobexDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "BrirobexDataSet_Produto_Produzido"
        ReportDataSource1.Value = Me.Produto_ProduzidoBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Brirobex.Mapa_Produto_Produzido.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ShowBackButton = False
        Me.ReportViewer1.ShowContextMenu = False
        Me.ReportViewer1.ShowCredentialPrompts = False
        Me.ReportViewer1.ShowDocumentMapButton = False
        Me.ReportViewer1.ShowFindControls = False
        Me.ReportViewer1.ShowParameterPrompts = False
        Me.ReportViewer1.ShowPromptAreaButton = False
        Me.ReportViewer1.ShowStopButton = False
        Me.ReportViewer1.Size = New System.Drawing.Size(742, 497)
        Me.ReportViewer1.TabIndex = 0
        '
        'Produto_ProduzidoTableAdapter
        '
        Me.Produto_ProduzidoTableAdapter.ClearBeforeFill = True
        '
        'Ordens_Auto_Produto_Produzido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 497)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "Ordens_Auto_Produto_Produzido"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordens_Auto_Produto_Produzido"
        CType(Me.Produto_ProduzidoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Produto_ProduzidoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BrirobexDataSet As Brirobex.BrirobexDataset
    Friend WithEvents Produto_ProduzidoTableAdapter As Brirobex.BrirobexDatasetTableAdapters.Produto_ProduzidoTableAdapter
End Class
