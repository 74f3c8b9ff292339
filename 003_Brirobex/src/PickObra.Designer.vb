<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickObra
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
        Me.OBRASDataGridView = New System.Windows.Forms.DataGridView()
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
        Me.PesquisarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResponsávelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TituloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox()
        CType(Me.OBRASDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'OBRASDataGridView
        '
        Me.OBRASDataGridView.AllowUserToAddRows = False
        Me.OBRASDataGridView.AllowUserToDeleteRows = False
        Me.OBRASDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.OBRASDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.OBRASDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.OBRASDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OBRASDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.OBRASDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OBRASDataGridView.Location = New System.Drawing.Point(0, 27)
        Me.OBRASDataGridView.MultiSelect = False
        Me.OBRASDataGridView.Name = "OBRASDataGridView"
        Me.OBRASDataGridView.ReadOnly = True
        Me.OBRASDataGridView.RowHeadersVisible = False
        Me.OBRASDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.OBRASDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OBRASDataGridView.Size = New System.Drawing.Size(464, 365)
        Me.OBRASDataGridView.TabIndex = 2
        '
        'MenuStrip3
        '
        Me.MenuStrip3.AllowMerge = False
        Me.MenuStrip3.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesquisarToolStripMenuItem, Me.ToolStripTextBox3})
        Me.MenuStrip3.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip3.Size = New System.Drawing.Size(464, 27)
        Me.MenuStrip3.TabIndex = 97
        Me.MenuStrip3.Text = "MenuStrip3"
        '
        'PesquisarToolStripMenuItem
        '
        Me.PesquisarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoToolStripMenuItem2, Me.ResponsávelToolStripMenuItem, Me.TituloToolStripMenuItem})
        Me.PesquisarToolStripMenuItem.Image = My.Resources.Resources.find1
        Me.PesquisarToolStripMenuItem.Name = "PesquisarToolStripMenuItem"
        Me.PesquisarToolStripMenuItem.Size = New System.Drawing.Size(85, 23)
        Me.PesquisarToolStripMenuItem.Text = "Pesquisar"
        '
        'CódigoToolStripMenuItem2
        '
        Me.CódigoToolStripMenuItem2.CheckOnClick = True
        Me.CódigoToolStripMenuItem2.Name = "CódigoToolStripMenuItem2"
        Me.CódigoToolStripMenuItem2.Size = New System.Drawing.Size(139, 22)
        Me.CódigoToolStripMenuItem2.Text = "Código"
        '
        'ResponsávelToolStripMenuItem
        '
        Me.ResponsávelToolStripMenuItem.CheckOnClick = True
        Me.ResponsávelToolStripMenuItem.Name = "ResponsávelToolStripMenuItem"
        Me.ResponsávelToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ResponsávelToolStripMenuItem.Text = "Responsável"
        '
        'TituloToolStripMenuItem
        '
        Me.TituloToolStripMenuItem.Checked = True
        Me.TituloToolStripMenuItem.CheckOnClick = True
        Me.TituloToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TituloToolStripMenuItem.Name = "TituloToolStripMenuItem"
        Me.TituloToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.TituloToolStripMenuItem.Text = "Titulo"
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(360, 23)
        '
        'PickObra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 392)
        Me.Controls.Add(Me.OBRASDataGridView)
        Me.Controls.Add(Me.MenuStrip3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PickObra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Escolher obra"
        CType(Me.OBRASDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OBRASDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip3 As System.Windows.Forms.MenuStrip
    Friend WithEvents PesquisarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResponsávelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TituloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripTextBox
End Class
