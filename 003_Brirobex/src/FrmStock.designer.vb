<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStock
    Inherits System.Windows.Forms.Form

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
        Me.TstStock = New System.Windows.Forms.ToolStrip()
        Me.BtnToolbarCancel = New System.Windows.Forms.ToolStripButton()
        Me.MnuStock = New System.Windows.Forms.MenuStrip()
        Me.LblStockFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmbStockMaxRowsFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.CmbStockTypeFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.BtnManualStockAdjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.SgcStockHeader = New DevComponents.DotNetBar.SuperGrid.SuperGridControl()
        Me.TstStock.SuspendLayout()
        Me.MnuStock.SuspendLayout()
        Me.SuspendLayout()
        '
        'TstStock
        '
        Me.TstStock.AllowMerge = False
        Me.TstStock.BackColor = System.Drawing.Color.Transparent
        Me.TstStock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TstStock.Dock = System.Windows.Forms.DockStyle.Left
        Me.TstStock.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TstStock.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TstStock.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnToolbarCancel})
        Me.TstStock.Location = New System.Drawing.Point(0, 0)
        Me.TstStock.Name = "TstStock"
        Me.TstStock.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TstStock.Size = New System.Drawing.Size(37, 598)
        Me.TstStock.TabIndex = 14
        Me.TstStock.Text = "ToolStrip1"
        '
        'BtnToolbarCancel
        '
        Me.BtnToolbarCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarCancel.Image = Global.Brirobex.My.Resources.Resources.cancel
        Me.BtnToolbarCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnToolbarCancel.Name = "BtnToolbarCancel"
        Me.BtnToolbarCancel.Size = New System.Drawing.Size(34, 36)
        Me.BtnToolbarCancel.Text = "Cancelar"
        '
        'MnuStock
        '
        Me.MnuStock.AllowMerge = False
        Me.MnuStock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MnuStock.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblStockFind, Me.CmbStockMaxRowsFilter, Me.CmbStockTypeFilter, Me.BtnManualStockAdjustment})
        Me.MnuStock.Location = New System.Drawing.Point(37, 571)
        Me.MnuStock.Name = "MnuStock"
        Me.MnuStock.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MnuStock.Size = New System.Drawing.Size(981, 27)
        Me.MnuStock.TabIndex = 15
        Me.MnuStock.Text = "MenuStrip2"
        '
        'LblStockFind
        '
        Me.LblStockFind.Image = Global.Brirobex.My.Resources.Resources.find1
        Me.LblStockFind.Name = "LblStockFind"
        Me.LblStockFind.Size = New System.Drawing.Size(81, 23)
        Me.LblStockFind.Text = "&Pesquisa"
        '
        'CmbStockMaxRowsFilter
        '
        Me.CmbStockMaxRowsFilter.Name = "CmbStockMaxRowsFilter"
        Me.CmbStockMaxRowsFilter.Size = New System.Drawing.Size(121, 23)
        '
        'CmbStockTypeFilter
        '
        Me.CmbStockTypeFilter.Name = "CmbStockTypeFilter"
        Me.CmbStockTypeFilter.Size = New System.Drawing.Size(121, 23)
        '
        'BtnManualStockAdjustment
        '
        Me.BtnManualStockAdjustment.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BtnManualStockAdjustment.Image = Global.Brirobex.My.Resources.Resources.agt_business
        Me.BtnManualStockAdjustment.Name = "BtnManualStockAdjustment"
        Me.BtnManualStockAdjustment.Size = New System.Drawing.Size(159, 23)
        Me.BtnManualStockAdjustment.Text = "Ajuste Manual de Stock"
        '
        'SgcStockHeader
        '
        Me.SgcStockHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SgcStockHeader.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.SgcStockHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SgcStockHeader.LicenseKey = "YOUR-SUPERGRID-LICENSE-KEY"
        Me.SgcStockHeader.Location = New System.Drawing.Point(37, 0)
        Me.SgcStockHeader.Name = "SgcStockHeader"
        '
        '
        '
        Me.SgcStockHeader.PrimaryGrid.AllowEdit = False
        Me.SgcStockHeader.PrimaryGrid.AllowNullCellMerge = False
        Me.SgcStockHeader.PrimaryGrid.EnableColumnFiltering = True
        Me.SgcStockHeader.PrimaryGrid.EnableFiltering = True
        Me.SgcStockHeader.PrimaryGrid.EnableRowFiltering = True
        Me.SgcStockHeader.PrimaryGrid.Filter.Visible = True
        Me.SgcStockHeader.PrimaryGrid.FilterMatchType = DevComponents.DotNetBar.SuperGrid.FilterMatchType.RowContains
        Me.SgcStockHeader.PrimaryGrid.Footer.Visible = False
        Me.SgcStockHeader.PrimaryGrid.GroupByRow.Visible = True
        Me.SgcStockHeader.PrimaryGrid.GroupByRow.WatermarkText = "Arrastar para aqui a coluna a agrupar"
        Me.SgcStockHeader.PrimaryGrid.PrimaryColumnIndex = 35
        Me.SgcStockHeader.PrimaryGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.Cell
        Me.SgcStockHeader.PrimaryGrid.ShowTreeButtons = True
        Me.SgcStockHeader.PrimaryGrid.ShowTreeLines = True
        Me.SgcStockHeader.PrimaryGrid.UseAlternateRowStyle = True
        Me.SgcStockHeader.Size = New System.Drawing.Size(981, 571)
        Me.SgcStockHeader.TabIndex = 30
        Me.SgcStockHeader.Text = "SuperGridControl1"
        '
        'FrmStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 598)
        Me.Controls.Add(Me.SgcStockHeader)
        Me.Controls.Add(Me.MnuStock)
        Me.Controls.Add(Me.TstStock)
        Me.Name = "FrmStock"
        Me.Text = "Movimentações de Stock"
        Me.TstStock.ResumeLayout(False)
        Me.TstStock.PerformLayout()
        Me.MnuStock.ResumeLayout(False)
        Me.MnuStock.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TstStock As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnToolbarCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents MnuStock As System.Windows.Forms.MenuStrip
    Friend WithEvents LblStockFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmbStockMaxRowsFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CmbStockTypeFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents SgcStockHeader As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents BtnManualStockAdjustment As System.Windows.Forms.ToolStripMenuItem
End Class
