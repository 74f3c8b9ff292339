<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSecurityAppAccess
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
        Me.DgvGroups = New System.Windows.Forms.DataGridView()
        Me.DgcGroupID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcGroupName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvAccess = New System.Windows.Forms.DataGridView()
        Me.DgcAccessRoleID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcAccessSectionID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcAccessSectionName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcAccessL = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgcAccessD = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgcAccessC = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgcAccessU = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgcAccessR = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgcAccessA = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.CmbAccessCategory = New System.Windows.Forms.ComboBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        CType(Me.DgvGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvAccess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgvGroups
        '
        Me.DgvGroups.AllowUserToAddRows = False
        Me.DgvGroups.AllowUserToDeleteRows = False
        Me.DgvGroups.AllowUserToResizeColumns = False
        Me.DgvGroups.AllowUserToResizeRows = False
        Me.DgvGroups.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvGroups.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcGroupID, Me.DgcGroupName})
        Me.DgvGroups.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvGroups.Location = New System.Drawing.Point(12, 50)
        Me.DgvGroups.MultiSelect = False
        Me.DgvGroups.Name = "DgvGroups"
        Me.DgvGroups.ReadOnly = True
        Me.DgvGroups.RowHeadersVisible = False
        Me.DgvGroups.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvGroups.Size = New System.Drawing.Size(101, 499)
        Me.DgvGroups.TabIndex = 0
        '
        'DgcGroupID
        '
        Me.DgcGroupID.DataPropertyName = "Key"
        Me.DgcGroupID.HeaderText = "ID"
        Me.DgcGroupID.Name = "DgcGroupID"
        Me.DgcGroupID.ReadOnly = True
        Me.DgcGroupID.Visible = False
        Me.DgcGroupID.Width = 50
        '
        'DgcGroupName
        '
        Me.DgcGroupName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgcGroupName.DataPropertyName = "Value"
        Me.DgcGroupName.HeaderText = "Grupo"
        Me.DgcGroupName.Name = "DgcGroupName"
        Me.DgcGroupName.ReadOnly = True
        '
        'DgvAccess
        '
        Me.DgvAccess.AllowUserToAddRows = False
        Me.DgvAccess.AllowUserToDeleteRows = False
        Me.DgvAccess.AllowUserToResizeColumns = False
        Me.DgvAccess.AllowUserToResizeRows = False
        Me.DgvAccess.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvAccess.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAccess.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcAccessRoleID, Me.DgcAccessSectionID, Me.DgcAccessSectionName, Me.DgcAccessL, Me.DgcAccessD, Me.DgcAccessC, Me.DgcAccessU, Me.DgcAccessR, Me.DgcAccessA})
        Me.DgvAccess.Location = New System.Drawing.Point(119, 50)
        Me.DgvAccess.MultiSelect = False
        Me.DgvAccess.Name = "DgvAccess"
        Me.DgvAccess.ReadOnly = True
        Me.DgvAccess.RowHeadersVisible = False
        Me.DgvAccess.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvAccess.Size = New System.Drawing.Size(853, 499)
        Me.DgvAccess.TabIndex = 1
        '
        'DgcAccessRoleID
        '
        Me.DgcAccessRoleID.DataPropertyName = "RoleID"
        Me.DgcAccessRoleID.HeaderText = "RoleID"
        Me.DgcAccessRoleID.Name = "DgcAccessRoleID"
        Me.DgcAccessRoleID.ReadOnly = True
        Me.DgcAccessRoleID.Visible = False
        '
        'DgcAccessSectionID
        '
        Me.DgcAccessSectionID.DataPropertyName = "SectionID"
        Me.DgcAccessSectionID.HeaderText = "SectionID"
        Me.DgcAccessSectionID.Name = "DgcAccessSectionID"
        Me.DgcAccessSectionID.ReadOnly = True
        Me.DgcAccessSectionID.Visible = False
        '
        'DgcAccessSectionName
        '
        Me.DgcAccessSectionName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgcAccessSectionName.DataPropertyName = "Name"
        Me.DgcAccessSectionName.HeaderText = "Secção"
        Me.DgcAccessSectionName.Name = "DgcAccessSectionName"
        Me.DgcAccessSectionName.ReadOnly = True
        '
        'DgcAccessL
        '
        Me.DgcAccessL.DataPropertyName = "L"
        Me.DgcAccessL.HeaderText = "Geral"
        Me.DgcAccessL.Name = "DgcAccessL"
        Me.DgcAccessL.ReadOnly = True
        Me.DgcAccessL.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcAccessL.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcAccessL.Width = 65
        '
        'DgcAccessD
        '
        Me.DgcAccessD.DataPropertyName = "D"
        Me.DgcAccessD.HeaderText = "Detalhe"
        Me.DgcAccessD.Name = "DgcAccessD"
        Me.DgcAccessD.ReadOnly = True
        Me.DgcAccessD.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcAccessD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcAccessD.Visible = False
        Me.DgcAccessD.Width = 65
        '
        'DgcAccessC
        '
        Me.DgcAccessC.DataPropertyName = "C"
        Me.DgcAccessC.HeaderText = "Criar"
        Me.DgcAccessC.Name = "DgcAccessC"
        Me.DgcAccessC.ReadOnly = True
        Me.DgcAccessC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcAccessC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcAccessC.Visible = False
        Me.DgcAccessC.Width = 65
        '
        'DgcAccessU
        '
        Me.DgcAccessU.DataPropertyName = "U"
        Me.DgcAccessU.HeaderText = "Modificar"
        Me.DgcAccessU.Name = "DgcAccessU"
        Me.DgcAccessU.ReadOnly = True
        Me.DgcAccessU.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcAccessU.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcAccessU.Visible = False
        Me.DgcAccessU.Width = 65
        '
        'DgcAccessR
        '
        Me.DgcAccessR.DataPropertyName = "R"
        Me.DgcAccessR.HeaderText = "Remover"
        Me.DgcAccessR.Name = "DgcAccessR"
        Me.DgcAccessR.ReadOnly = True
        Me.DgcAccessR.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcAccessR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcAccessR.Visible = False
        Me.DgcAccessR.Width = 65
        '
        'DgcAccessA
        '
        Me.DgcAccessA.DataPropertyName = "A"
        Me.DgcAccessA.HeaderText = "Próprio"
        Me.DgcAccessA.Name = "DgcAccessA"
        Me.DgcAccessA.ReadOnly = True
        Me.DgcAccessA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcAccessA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcAccessA.Visible = False
        Me.DgcAccessA.Width = 65
        '
        'BtnEdit
        '
        Me.BtnEdit.BackgroundImage = My.Resources.Resources.edit
        Me.BtnEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnEdit.Location = New System.Drawing.Point(81, 12)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(32, 32)
        Me.BtnEdit.TabIndex = 2
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'CmbAccessCategory
        '
        Me.CmbAccessCategory.FormattingEnabled = True
        Me.CmbAccessCategory.Location = New System.Drawing.Point(119, 19)
        Me.CmbAccessCategory.Name = "CmbAccessCategory"
        Me.CmbAccessCategory.Size = New System.Drawing.Size(302, 21)
        Me.CmbAccessCategory.TabIndex = 3
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.BackgroundImage = My.Resources.Resources.agt_action_success
        Me.BtnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnSave.Location = New System.Drawing.Point(940, 12)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(32, 32)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.UseVisualStyleBackColor = True
        Me.BtnSave.Visible = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.BackgroundImage = My.Resources.Resources.button_cancel
        Me.BtnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCancel.Location = New System.Drawing.Point(902, 12)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(32, 32)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.UseVisualStyleBackColor = True
        Me.BtnCancel.Visible = False
        '
        'BtnRefresh
        '
        Me.BtnRefresh.BackgroundImage = My.Resources.Resources.reload
        Me.BtnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnRefresh.Location = New System.Drawing.Point(12, 12)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(32, 32)
        Me.BtnRefresh.TabIndex = 6
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'FrmSecurityAppAccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.BtnRefresh)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.CmbAccessCategory)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.DgvAccess)
        Me.Controls.Add(Me.DgvGroups)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmSecurityAppAccess"
        Me.Text = "Utilizadores .: Acessos e Permissões"
        CType(Me.DgvGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvAccess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DgvGroups As System.Windows.Forms.DataGridView
    Friend WithEvents DgvAccess As System.Windows.Forms.DataGridView
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents CmbAccessCategory As System.Windows.Forms.ComboBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents DgcGroupID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcGroupName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcAccessRoleID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcAccessSectionID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcAccessSectionName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgcAccessL As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgcAccessD As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgcAccessC As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgcAccessU As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgcAccessR As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgcAccessA As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
