<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickProduto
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PRODUTOSDataGridView = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescricaoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtPesqProduto = New System.Windows.Forms.ToolStripTextBox()
        CType(Me.PRODUTOSDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PRODUTOSDataGridView
        '
        Me.PRODUTOSDataGridView.AllowUserToAddRows = False
        Me.PRODUTOSDataGridView.AllowUserToDeleteRows = False
        Me.PRODUTOSDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.PRODUTOSDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.PRODUTOSDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.PRODUTOSDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PRODUTOSDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PRODUTOSDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PRODUTOSDataGridView.Location = New System.Drawing.Point(0, 27)
        Me.PRODUTOSDataGridView.MultiSelect = False
        Me.PRODUTOSDataGridView.Name = "PRODUTOSDataGridView"
        Me.PRODUTOSDataGridView.ReadOnly = True
        Me.PRODUTOSDataGridView.RowHeadersVisible = False
        Me.PRODUTOSDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.PRODUTOSDataGridView.RowTemplate.Height = 24
        Me.PRODUTOSDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PRODUTOSDataGridView.Size = New System.Drawing.Size(784, 434)
        Me.PRODUTOSDataGridView.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13, Me.txtPesqProduto})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 27)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoToolStripMenuItem1, Me.DescricaoToolStripMenuItem1})
        Me.ToolStripMenuItem13.Image = My.Resources.Resources.find1
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(85, 23)
        Me.ToolStripMenuItem13.Text = "Pesquisar"
        '
        'CódigoToolStripMenuItem1
        '
        Me.CódigoToolStripMenuItem1.CheckOnClick = True
        Me.CódigoToolStripMenuItem1.Name = "CódigoToolStripMenuItem1"
        Me.CódigoToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.CódigoToolStripMenuItem1.Text = "Código"
        '
        'DescricaoToolStripMenuItem1
        '
        Me.DescricaoToolStripMenuItem1.Checked = True
        Me.DescricaoToolStripMenuItem1.CheckOnClick = True
        Me.DescricaoToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DescricaoToolStripMenuItem1.Name = "DescricaoToolStripMenuItem1"
        Me.DescricaoToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.DescricaoToolStripMenuItem1.Text = "Descrição"
        '
        'txtPesqProduto
        '
        Me.txtPesqProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPesqProduto.Name = "txtPesqProduto"
        Me.txtPesqProduto.Size = New System.Drawing.Size(420, 23)
        '
        'PickProduto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.PRODUTOSDataGridView)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PickProduto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Escolher Entidade"
        CType(Me.PRODUTOSDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PRODUTOSDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescricaoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtPesqProduto As System.Windows.Forms.ToolStripTextBox
End Class
