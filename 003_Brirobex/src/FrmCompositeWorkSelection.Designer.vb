<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompositeWorkSelection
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtCompositeWorkHeaderFind = New System.Windows.Forms.TextBox()
        Me.DgvCompositeWorkHeader = New System.Windows.Forms.DataGridView()
        Me.ColHeaderID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColHeaderCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColHeaderDescription = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.GrpCompositeWorkBody = New System.Windows.Forms.GroupBox()
        Me.DgvCompositeWorkBody = New System.Windows.Forms.DataGridView()
        Me.ColBodyID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyHeaderID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyWorkID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyWorkCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyWorkDescription = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.ColBodyQuantity = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        CType(Me.DgvCompositeWorkHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCompositeWorkBody.SuspendLayout()
        CType(Me.DgvCompositeWorkBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtCompositeWorkHeaderFind
        '
        Me.TxtCompositeWorkHeaderFind.Location = New System.Drawing.Point(12, 12)
        Me.TxtCompositeWorkHeaderFind.Name = "TxtCompositeWorkHeaderFind"
        Me.TxtCompositeWorkHeaderFind.Size = New System.Drawing.Size(760, 20)
        Me.TxtCompositeWorkHeaderFind.TabIndex = 1
        '
        'DgvCompositeWorkHeader
        '
        Me.DgvCompositeWorkHeader.AllowUserToAddRows = False
        Me.DgvCompositeWorkHeader.AllowUserToDeleteRows = False
        Me.DgvCompositeWorkHeader.AllowUserToResizeColumns = False
        Me.DgvCompositeWorkHeader.AllowUserToResizeRows = False
        Me.DgvCompositeWorkHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompositeWorkHeader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColHeaderID, Me.ColHeaderCode, Me.ColHeaderDescription})
        Me.DgvCompositeWorkHeader.Location = New System.Drawing.Point(12, 38)
        Me.DgvCompositeWorkHeader.MultiSelect = False
        Me.DgvCompositeWorkHeader.Name = "DgvCompositeWorkHeader"
        Me.DgvCompositeWorkHeader.ReadOnly = True
        Me.DgvCompositeWorkHeader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompositeWorkHeader.Size = New System.Drawing.Size(760, 218)
        Me.DgvCompositeWorkHeader.TabIndex = 2
        '
        'ColHeaderID
        '
        Me.ColHeaderID.DataPropertyName = "ID"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColHeaderID.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColHeaderID.Frozen = True
        Me.ColHeaderID.HeaderText = "ID"
        Me.ColHeaderID.Name = "ColHeaderID"
        Me.ColHeaderID.ReadOnly = True
        Me.ColHeaderID.Visible = False
        '
        'ColHeaderCode
        '
        Me.ColHeaderCode.DataPropertyName = "Code"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColHeaderCode.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColHeaderCode.Frozen = True
        Me.ColHeaderCode.HeaderText = "Código"
        Me.ColHeaderCode.Name = "ColHeaderCode"
        Me.ColHeaderCode.ReadOnly = True
        '
        'ColHeaderDescription
        '
        Me.ColHeaderDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColHeaderDescription.DataPropertyName = "Description"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColHeaderDescription.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColHeaderDescription.HeaderText = "Descrição"
        Me.ColHeaderDescription.Name = "ColHeaderDescription"
        Me.ColHeaderDescription.ReadOnly = True
        '
        'GrpCompositeWorkBody
        '
        Me.GrpCompositeWorkBody.Controls.Add(Me.DgvCompositeWorkBody)
        Me.GrpCompositeWorkBody.Location = New System.Drawing.Point(12, 262)
        Me.GrpCompositeWorkBody.Name = "GrpCompositeWorkBody"
        Me.GrpCompositeWorkBody.Size = New System.Drawing.Size(760, 187)
        Me.GrpCompositeWorkBody.TabIndex = 6
        Me.GrpCompositeWorkBody.TabStop = False
        Me.GrpCompositeWorkBody.Text = "Trabalhos"
        '
        'DgvCompositeWorkBody
        '
        Me.DgvCompositeWorkBody.AllowUserToAddRows = False
        Me.DgvCompositeWorkBody.AllowUserToDeleteRows = False
        Me.DgvCompositeWorkBody.AllowUserToResizeColumns = False
        Me.DgvCompositeWorkBody.AllowUserToResizeRows = False
        Me.DgvCompositeWorkBody.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompositeWorkBody.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColBodyID, Me.ColBodyHeaderID, Me.ColBodyWorkID, Me.ColBodyWorkCode, Me.ColBodyWorkDescription, Me.ColBodyQuantity})
        Me.DgvCompositeWorkBody.Location = New System.Drawing.Point(6, 19)
        Me.DgvCompositeWorkBody.MultiSelect = False
        Me.DgvCompositeWorkBody.Name = "DgvCompositeWorkBody"
        Me.DgvCompositeWorkBody.ReadOnly = True
        Me.DgvCompositeWorkBody.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompositeWorkBody.Size = New System.Drawing.Size(748, 162)
        Me.DgvCompositeWorkBody.TabIndex = 3
        '
        'ColBodyID
        '
        Me.ColBodyID.DataPropertyName = "ID"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColBodyID.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColBodyID.Frozen = True
        Me.ColBodyID.HeaderText = "ID"
        Me.ColBodyID.Name = "ColBodyID"
        Me.ColBodyID.ReadOnly = True
        Me.ColBodyID.Visible = False
        '
        'ColBodyHeaderID
        '
        Me.ColBodyHeaderID.DataPropertyName = "CompositeWorkHeaderID"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColBodyHeaderID.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColBodyHeaderID.Frozen = True
        Me.ColBodyHeaderID.HeaderText = "HeaderID"
        Me.ColBodyHeaderID.Name = "ColBodyHeaderID"
        Me.ColBodyHeaderID.ReadOnly = True
        Me.ColBodyHeaderID.Visible = False
        '
        'ColBodyWorkID
        '
        Me.ColBodyWorkID.DataPropertyName = "WorkID"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColBodyWorkID.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColBodyWorkID.Frozen = True
        Me.ColBodyWorkID.HeaderText = "WorkID"
        Me.ColBodyWorkID.Name = "ColBodyWorkID"
        Me.ColBodyWorkID.ReadOnly = True
        Me.ColBodyWorkID.Visible = False
        '
        'ColBodyWorkCode
        '
        Me.ColBodyWorkCode.DataPropertyName = "WorkCode"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColBodyWorkCode.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColBodyWorkCode.Frozen = True
        Me.ColBodyWorkCode.HeaderText = "Código"
        Me.ColBodyWorkCode.Name = "ColBodyWorkCode"
        Me.ColBodyWorkCode.ReadOnly = True
        '
        'ColBodyWorkDescription
        '
        Me.ColBodyWorkDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColBodyWorkDescription.DataPropertyName = "WorkDescription"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColBodyWorkDescription.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColBodyWorkDescription.HeaderText = "Descrição"
        Me.ColBodyWorkDescription.Name = "ColBodyWorkDescription"
        Me.ColBodyWorkDescription.ReadOnly = True
        '
        'ColBodyQuantity
        '
        Me.ColBodyQuantity.DataPropertyName = "Quantity"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColBodyQuantity.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColBodyQuantity.HeaderText = "Quantidade"
        Me.ColBodyQuantity.Name = "ColBodyQuantity"
        Me.ColBodyQuantity.ReadOnly = True
        Me.ColBodyQuantity.Width = 75
        '
        'FrmCompositeWorkSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.GrpCompositeWorkBody)
        Me.Controls.Add(Me.DgvCompositeWorkHeader)
        Me.Controls.Add(Me.TxtCompositeWorkHeaderFind)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCompositeWorkSelection"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Escolha de Trabalho Composto"
        CType(Me.DgvCompositeWorkHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCompositeWorkBody.ResumeLayout(False)
        CType(Me.DgvCompositeWorkBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtCompositeWorkHeaderFind As System.Windows.Forms.TextBox
    Friend WithEvents DgvCompositeWorkHeader As System.Windows.Forms.DataGridView
    Friend WithEvents GrpCompositeWorkBody As System.Windows.Forms.GroupBox
    Friend WithEvents DgvCompositeWorkBody As System.Windows.Forms.DataGridView
    Friend WithEvents ColHeaderID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColHeaderCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColHeaderDescription As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyHeaderID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyWorkID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyWorkCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyWorkDescription As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ColBodyQuantity As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
End Class
