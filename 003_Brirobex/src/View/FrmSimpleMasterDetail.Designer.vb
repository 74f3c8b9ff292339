Namespace View
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSimpleMasterDetail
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

    ' '
    ' ' NOTE: The following procedure is required by the Windows Form Designer
    ' ' It can be modified using the Windows Form Designer.  
    ' ' Do not modify it using the code editor.
    ' ''
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSimpleMasterDetail))
        Me.PnlMaster = New System.Windows.Forms.Panel()
        Me.BtnFormCancel = New System.Windows.Forms.Button()
        Me.BtnFormAccept = New System.Windows.Forms.Button()
        Me.DgvMaster = New System.Windows.Forms.DataGridView()
        Me.TstMasterFilter = New System.Windows.Forms.ToolStrip()
        Me.LblMasterFilter = New System.Windows.Forms.ToolStripLabel()
        Me.TxtMasterFilter = New System.Windows.Forms.ToolStripTextBox()
        Me.LblMasterFilterSeparator1 = New System.Windows.Forms.ToolStripLabel()
        Me.TssMasterFilterSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LblMasterFilterSeparator2 = New System.Windows.Forms.ToolStripLabel()
        Me.LblMasterRows = New System.Windows.Forms.ToolStripLabel()
        Me.CmbRows = New System.Windows.Forms.ToolStripComboBox()
        Me.TstMaster = New System.Windows.Forms.ToolStrip()
        Me.BtnMasterCreate = New System.Windows.Forms.ToolStripButton()
        Me.BtnMasterRefresh = New System.Windows.Forms.ToolStripButton()
        Me.BtnMasterPrint = New System.Windows.Forms.ToolStripButton()
        Me.BtnMasterExit = New System.Windows.Forms.ToolStripButton()
        Me.StaMaster = New System.Windows.Forms.StatusStrip()
        Me.LblMasterICount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMasterCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.PnlDetailControls = New System.Windows.Forms.Panel()
        Me.TstDetail = New System.Windows.Forms.ToolStrip()
        Me.BtnDetailRemove = New System.Windows.Forms.ToolStripButton()
        Me.BtnDetailUpdate = New System.Windows.Forms.ToolStripButton()
        Me.BtnDetailSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnDetailPrint = New System.Windows.Forms.ToolStripButton()
        Me.BtnDetailCancel = New System.Windows.Forms.ToolStripButton()
        Me.StaDetail = New System.Windows.Forms.StatusStrip()
        Me.LblDetailCreated = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblDetailCreatedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblDetailCreatedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblDetailStatusSeparator1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblDetailUpdated = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblDetailUpdatedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblDetailUpdatedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PnlMaster.SuspendLayout()
        CType(Me.DgvMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TstMasterFilter.SuspendLayout()
        Me.TstMaster.SuspendLayout()
        Me.StaMaster.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        Me.TstDetail.SuspendLayout()
        Me.StaDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMaster
        '
        Me.PnlMaster.Controls.Add(Me.BtnFormCancel)
        Me.PnlMaster.Controls.Add(Me.BtnFormAccept)
        Me.PnlMaster.Controls.Add(Me.DgvMaster)
        Me.PnlMaster.Controls.Add(Me.TstMasterFilter)
        Me.PnlMaster.Controls.Add(Me.TstMaster)
        Me.PnlMaster.Controls.Add(Me.StaMaster)
        resources.ApplyResources(Me.PnlMaster, "PnlMaster")
        Me.PnlMaster.Name = "PnlMaster"
        '
        'BtnFormCancel
        '
        Me.BtnFormCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.BtnFormCancel, "BtnFormCancel")
        Me.BtnFormCancel.Name = "BtnFormCancel"
        Me.BtnFormCancel.UseVisualStyleBackColor = True
        '
        'BtnFormAccept
        '
        resources.ApplyResources(Me.BtnFormAccept, "BtnFormAccept")
        Me.BtnFormAccept.Name = "BtnFormAccept"
        Me.BtnFormAccept.UseVisualStyleBackColor = True
        '
        'DgvMaster
        '
        Me.DgvMaster.AllowUserToAddRows = False
        Me.DgvMaster.AllowUserToDeleteRows = False
        Me.DgvMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.DgvMaster, "DgvMaster")
        Me.DgvMaster.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvMaster.MultiSelect = False
        Me.DgvMaster.Name = "DgvMaster"
        Me.DgvMaster.ReadOnly = True
        Me.DgvMaster.RowHeadersVisible = False
        Me.DgvMaster.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'TstMasterFilter
        '
        resources.ApplyResources(Me.TstMasterFilter, "TstMasterFilter")
        Me.TstMasterFilter.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblMasterFilter, Me.TxtMasterFilter, Me.LblMasterFilterSeparator1, Me.TssMasterFilterSeparator1, Me.LblMasterFilterSeparator2, Me.LblMasterRows, Me.CmbRows})
        Me.TstMasterFilter.Name = "TstMasterFilter"
        '
        'LblMasterFilter
        '
        Me.LblMasterFilter.Image = My.Resources.Resources.lc_datafilterspecialfilter
        Me.LblMasterFilter.Name = "LblMasterFilter"
        resources.ApplyResources(Me.LblMasterFilter, "LblMasterFilter")
        '
        'TxtMasterFilter
        '
        Me.TxtMasterFilter.Name = "TxtMasterFilter"
        resources.ApplyResources(Me.TxtMasterFilter, "TxtMasterFilter")
        '
        'LblMasterFilterSeparator1
        '
        resources.ApplyResources(Me.LblMasterFilterSeparator1, "LblMasterFilterSeparator1")
        Me.LblMasterFilterSeparator1.Name = "LblMasterFilterSeparator1"
        '
        'TssMasterFilterSeparator1
        '
        Me.TssMasterFilterSeparator1.Name = "TssMasterFilterSeparator1"
        resources.ApplyResources(Me.TssMasterFilterSeparator1, "TssMasterFilterSeparator1")
        '
        'LblMasterFilterSeparator2
        '
        resources.ApplyResources(Me.LblMasterFilterSeparator2, "LblMasterFilterSeparator2")
        Me.LblMasterFilterSeparator2.Name = "LblMasterFilterSeparator2"
        '
        'LblMasterRows
        '
        Me.LblMasterRows.Image = My.Resources.Resources.database1
        Me.LblMasterRows.Name = "LblMasterRows"
        resources.ApplyResources(Me.LblMasterRows, "LblMasterRows")
        '
        'CmbRows
        '
        Me.CmbRows.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRows.Items.AddRange(New Object() {resources.GetString("CmbRows.Items"), resources.GetString("CmbRows.Items1"), resources.GetString("CmbRows.Items2"), resources.GetString("CmbRows.Items3"), resources.GetString("CmbRows.Items4"), resources.GetString("CmbRows.Items5")})
        Me.CmbRows.Name = "CmbRows"
        resources.ApplyResources(Me.CmbRows, "CmbRows")
        '
        'TstMaster
        '
        resources.ApplyResources(Me.TstMaster, "TstMaster")
        Me.TstMaster.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.TstMaster.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnMasterCreate, Me.BtnMasterRefresh, Me.BtnMasterPrint, Me.BtnMasterExit})
        Me.TstMaster.Name = "TstMaster"
        '
        'BtnMasterCreate
        '
        Me.BtnMasterCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnMasterCreate.Image = My.Resources.Resources.add
        resources.ApplyResources(Me.BtnMasterCreate, "BtnMasterCreate")
        Me.BtnMasterCreate.Name = "BtnMasterCreate"
        '
        'BtnMasterRefresh
        '
        Me.BtnMasterRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnMasterRefresh.Image = My.Resources.Resources.reload
        resources.ApplyResources(Me.BtnMasterRefresh, "BtnMasterRefresh")
        Me.BtnMasterRefresh.Name = "BtnMasterRefresh"
        '
        'BtnMasterPrint
        '
        Me.BtnMasterPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnMasterPrint.Image = My.Resources.Resources.printer1
        resources.ApplyResources(Me.BtnMasterPrint, "BtnMasterPrint")
        Me.BtnMasterPrint.Name = "BtnMasterPrint"
        '
        'BtnMasterExit
        '
        Me.BtnMasterExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnMasterExit.Image = My.Resources.Resources.cancel
        resources.ApplyResources(Me.BtnMasterExit, "BtnMasterExit")
        Me.BtnMasterExit.Name = "BtnMasterExit"
        '
        'StaMaster
        '
        Me.StaMaster.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblMasterICount, Me.LblMasterCount})
        resources.ApplyResources(Me.StaMaster, "StaMaster")
        Me.StaMaster.Name = "StaMaster"
        '
        'LblMasterICount
        '
        Me.LblMasterICount.Image = My.Resources.Resources.About
        Me.LblMasterICount.Name = "LblMasterICount"
        resources.ApplyResources(Me.LblMasterICount, "LblMasterICount")
        '
        'LblMasterCount
        '
        Me.LblMasterCount.Name = "LblMasterCount"
        resources.ApplyResources(Me.LblMasterCount, "LblMasterCount")
        '
        'PnlDetail
        '
        Me.PnlDetail.Controls.Add(Me.PnlDetailControls)
        Me.PnlDetail.Controls.Add(Me.TstDetail)
        Me.PnlDetail.Controls.Add(Me.StaDetail)
        resources.ApplyResources(Me.PnlDetail, "PnlDetail")
        Me.PnlDetail.Name = "PnlDetail"
        '
        'PnlDetailControls
        '
        resources.ApplyResources(Me.PnlDetailControls, "PnlDetailControls")
        Me.PnlDetailControls.Name = "PnlDetailControls"
        '
        'TstDetail
        '
        resources.ApplyResources(Me.TstDetail, "TstDetail")
        Me.TstDetail.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.TstDetail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnDetailRemove, Me.BtnDetailUpdate, Me.BtnDetailSave, Me.BtnDetailPrint, Me.BtnDetailCancel})
        Me.TstDetail.Name = "TstDetail"
        '
        'BtnDetailRemove
        '
        Me.BtnDetailRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDetailRemove.Image = My.Resources.Resources.delete
        resources.ApplyResources(Me.BtnDetailRemove, "BtnDetailRemove")
        Me.BtnDetailRemove.Name = "BtnDetailRemove"
        '
        'BtnDetailUpdate
        '
        Me.BtnDetailUpdate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDetailUpdate.Image = My.Resources.Resources.edit
        resources.ApplyResources(Me.BtnDetailUpdate, "BtnDetailUpdate")
        Me.BtnDetailUpdate.Name = "BtnDetailUpdate"
        '
        'BtnDetailSave
        '
        Me.BtnDetailSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDetailSave.Image = My.Resources.Resources.save
        resources.ApplyResources(Me.BtnDetailSave, "BtnDetailSave")
        Me.BtnDetailSave.Name = "BtnDetailSave"
        '
        'BtnDetailPrint
        '
        Me.BtnDetailPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDetailPrint.Image = My.Resources.Resources.printer1
        resources.ApplyResources(Me.BtnDetailPrint, "BtnDetailPrint")
        Me.BtnDetailPrint.Name = "BtnDetailPrint"
        '
        'BtnDetailCancel
        '
        Me.BtnDetailCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDetailCancel.Image = My.Resources.Resources.cancel
        resources.ApplyResources(Me.BtnDetailCancel, "BtnDetailCancel")
        Me.BtnDetailCancel.Name = "BtnDetailCancel"
        '
        'StaDetail
        '
        Me.StaDetail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblDetailCreated, Me.LblDetailCreatedAt, Me.LblDetailCreatedBy, Me.LblDetailStatusSeparator1, Me.LblDetailUpdated, Me.LblDetailUpdatedAt, Me.LblDetailUpdatedBy})
        resources.ApplyResources(Me.StaDetail, "StaDetail")
        Me.StaDetail.Name = "StaDetail"
        '
        'LblDetailCreated
        '
        Me.LblDetailCreated.Image = My.Resources.Resources.clock
        Me.LblDetailCreated.Name = "LblDetailCreated"
        resources.ApplyResources(Me.LblDetailCreated, "LblDetailCreated")
        '
        'LblDetailCreatedAt
        '
        resources.ApplyResources(Me.LblDetailCreatedAt, "LblDetailCreatedAt")
        Me.LblDetailCreatedAt.Name = "LblDetailCreatedAt"
        '
        'LblDetailCreatedBy
        '
        resources.ApplyResources(Me.LblDetailCreatedBy, "LblDetailCreatedBy")
        Me.LblDetailCreatedBy.Name = "LblDetailCreatedBy"
        '
        'LblDetailStatusSeparator1
        '
        resources.ApplyResources(Me.LblDetailStatusSeparator1, "LblDetailStatusSeparator1")
        Me.LblDetailStatusSeparator1.Name = "LblDetailStatusSeparator1"
        '
        'LblDetailUpdated
        '
        Me.LblDetailUpdated.Image = My.Resources.Resources.edit
        Me.LblDetailUpdated.Name = "LblDetailUpdated"
        resources.ApplyResources(Me.LblDetailUpdated, "LblDetailUpdated")
        '
        'LblDetailUpdatedAt
        '
        resources.ApplyResources(Me.LblDetailUpdatedAt, "LblDetailUpdatedAt")
        Me.LblDetailUpdatedAt.Name = "LblDetailUpdatedAt"
        '
        'LblDetailUpdatedBy
        '
        resources.ApplyResources(Me.LblDetailUpdatedBy, "LblDetailUpdatedBy")
        Me.LblDetailUpdatedBy.Name = "LblDetailUpdatedBy"
        '
        'FrmSimpleMasterDetail
        '
        Me.AcceptButton = Me.BtnFormAccept
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnFormCancel
        Me.Controls.Add(Me.PnlMaster)
        Me.Controls.Add(Me.PnlDetail)
        Me.Name = "FrmSimpleMasterDetail"
        Me.PnlMaster.ResumeLayout(False)
        Me.PnlMaster.PerformLayout()
        CType(Me.DgvMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TstMasterFilter.ResumeLayout(False)
        Me.TstMasterFilter.PerformLayout()
        Me.TstMaster.ResumeLayout(False)
        Me.TstMaster.PerformLayout()
        Me.StaMaster.ResumeLayout(False)
        Me.StaMaster.PerformLayout()
        Me.PnlDetail.ResumeLayout(False)
        Me.PnlDetail.PerformLayout()
        Me.TstDetail.ResumeLayout(False)
        Me.TstDetail.PerformLayout()
        Me.StaDetail.ResumeLayout(False)
        Me.StaDetail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlMaster As System.Windows.Forms.Panel
    Friend WithEvents TstMasterFilter As System.Windows.Forms.ToolStrip
    Friend WithEvents TstMaster As System.Windows.Forms.ToolStrip
    Friend WithEvents StaMaster As System.Windows.Forms.StatusStrip
    Friend WithEvents PnlDetail As System.Windows.Forms.Panel
    Friend WithEvents PnlDetailControls As System.Windows.Forms.Panel
    Friend WithEvents TstDetail As System.Windows.Forms.ToolStrip
    Friend WithEvents StaDetail As System.Windows.Forms.StatusStrip
    Friend WithEvents BtnMasterCreate As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnMasterPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnMasterExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblMasterFilter As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TxtMasterFilter As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents LblMasterRows As System.Windows.Forms.ToolStripLabel
    Friend WithEvents CmbRows As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents BtnMasterRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblMasterCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMasterICount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMasterFilterSeparator1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TssMasterFilterSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblMasterFilterSeparator2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BtnDetailRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnDetailSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnDetailPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnDetailCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblDetailCreated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblDetailCreatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblDetailCreatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblDetailStatusSeparator1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblDetailUpdated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblDetailUpdatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblDetailUpdatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BtnFormCancel As System.Windows.Forms.Button
    Friend WithEvents BtnFormAccept As System.Windows.Forms.Button
    Friend WithEvents DgvMaster As System.Windows.Forms.DataGridView
    Friend WithEvents BtnDetailUpdate As System.Windows.Forms.ToolStripButton
End Class
End Namespace
