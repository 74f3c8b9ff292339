<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickCliente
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
        Me.CLIENTESDataGridView = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContribuinteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TelefoneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtPesqCliente = New System.Windows.Forms.ToolStripTextBox()
        CType(Me.CLIENTESDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CLIENTESDataGridView
        '
        Me.CLIENTESDataGridView.AllowUserToAddRows = False
        Me.CLIENTESDataGridView.AllowUserToDeleteRows = False
        Me.CLIENTESDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.CLIENTESDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.CLIENTESDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        Me.CLIENTESDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CLIENTESDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.CLIENTESDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CLIENTESDataGridView.Location = New System.Drawing.Point(0, 27)
        Me.CLIENTESDataGridView.MultiSelect = False
        Me.CLIENTESDataGridView.Name = "CLIENTESDataGridView"
        Me.CLIENTESDataGridView.ReadOnly = True
        Me.CLIENTESDataGridView.RowHeadersVisible = False
        Me.CLIENTESDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.CLIENTESDataGridView.RowTemplate.Height = 24
        Me.CLIENTESDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CLIENTESDataGridView.Size = New System.Drawing.Size(528, 353)
        Me.CLIENTESDataGridView.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13, Me.txtPesqCliente})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(528, 27)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoToolStripMenuItem1, Me.NomeToolStripMenuItem1, Me.ContribuinteToolStripMenuItem1, Me.TelefoneToolStripMenuItem1})
        Me.ToolStripMenuItem13.Image = My.Resources.Resources.find1
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(85, 23)
        Me.ToolStripMenuItem13.Text = "Pesquisar"
        '
        'CódigoToolStripMenuItem1
        '
        Me.CódigoToolStripMenuItem1.CheckOnClick = True
        Me.CódigoToolStripMenuItem1.Name = "CódigoToolStripMenuItem1"
        Me.CódigoToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.CódigoToolStripMenuItem1.Text = "Código"
        '
        'NomeToolStripMenuItem1
        '
        Me.NomeToolStripMenuItem1.Checked = True
        Me.NomeToolStripMenuItem1.CheckOnClick = True
        Me.NomeToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NomeToolStripMenuItem1.Name = "NomeToolStripMenuItem1"
        Me.NomeToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.NomeToolStripMenuItem1.Text = "Nome"
        '
        'ContribuinteToolStripMenuItem1
        '
        Me.ContribuinteToolStripMenuItem1.CheckOnClick = True
        Me.ContribuinteToolStripMenuItem1.Name = "ContribuinteToolStripMenuItem1"
        Me.ContribuinteToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.ContribuinteToolStripMenuItem1.Text = "Contribuinte"
        '
        'TelefoneToolStripMenuItem1
        '
        Me.TelefoneToolStripMenuItem1.CheckOnClick = True
        Me.TelefoneToolStripMenuItem1.Name = "TelefoneToolStripMenuItem1"
        Me.TelefoneToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.TelefoneToolStripMenuItem1.Text = "Telefone"
        '
        'txtPesqCliente
        '
        Me.txtPesqCliente.Name = "txtPesqCliente"
        Me.txtPesqCliente.Size = New System.Drawing.Size(420, 23)
        '
        'PickCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 380)
        Me.Controls.Add(Me.CLIENTESDataGridView)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PickCliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Escolher Entidade"
        CType(Me.CLIENTESDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CLIENTESDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NomeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContribuinteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TelefoneToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtPesqCliente As System.Windows.Forms.ToolStripTextBox
End Class
