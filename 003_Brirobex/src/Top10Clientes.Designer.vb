<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Top10Clientes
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
        Me.DataInicial = New System.Windows.Forms.DateTimePicker()
        Me.DataFinal = New System.Windows.Forms.DateTimePicker()
        Me.txtNClientes = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ComGráficoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SemGráficoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CbVendedor = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DGVendedores = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DGVendedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataInicial
        '
        Me.DataInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataInicial.Location = New System.Drawing.Point(150, 36)
        Me.DataInicial.Name = "DataInicial"
        Me.DataInicial.Size = New System.Drawing.Size(90, 20)
        Me.DataInicial.TabIndex = 0
        '
        'DataFinal
        '
        Me.DataFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataFinal.Location = New System.Drawing.Point(150, 74)
        Me.DataFinal.Name = "DataFinal"
        Me.DataFinal.Size = New System.Drawing.Size(90, 20)
        Me.DataFinal.TabIndex = 1
        '
        'txtNClientes
        '
        Me.txtNClientes.Location = New System.Drawing.Point(150, 114)
        Me.txtNClientes.Name = "txtNClientes"
        Me.txtNClientes.Size = New System.Drawing.Size(66, 20)
        Me.txtNClientes.TabIndex = 2
        Me.txtNClientes.Text = "10"
        Me.txtNClientes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(78, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Data Inicial :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(78, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Data Final :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(78, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Nº Clientes :"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImage = Nothing
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(46, 196)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComGráficoToolStripMenuItem, Me.SemGráficoToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.printer1
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(43, 36)
        Me.ToolStripDropDownButton1.Text = "Imprimir"
        '
        'ComGráficoToolStripMenuItem
        '
        Me.ComGráficoToolStripMenuItem.Name = "ComGráficoToolStripMenuItem"
        Me.ComGráficoToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ComGráficoToolStripMenuItem.Text = "Com Gráfico"
        '
        'SemGráficoToolStripMenuItem
        '
        Me.SemGráficoToolStripMenuItem.Name = "SemGráficoToolStripMenuItem"
        Me.SemGráficoToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SemGráficoToolStripMenuItem.Text = "Sem Gráfico"
        '
        'CbVendedor
        '
        Me.CbVendedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbVendedor.FormattingEnabled = True
        Me.CbVendedor.Items.AddRange(New Object() {"--"})
        Me.CbVendedor.Location = New System.Drawing.Point(150, 153)
        Me.CbVendedor.Name = "CbVendedor"
        Me.CbVendedor.Size = New System.Drawing.Size(223, 21)
        Me.CbVendedor.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(78, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Vendedor :"
        '
        'DGVendedores
        '
        Me.DGVendedores.AllowUserToAddRows = False
        Me.DGVendedores.AllowUserToDeleteRows = False
        Me.DGVendedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVendedores.Location = New System.Drawing.Point(298, 33)
        Me.DGVendedores.Name = "DGVendedores"
        Me.DGVendedores.ReadOnly = True
        Me.DGVendedores.RowHeadersVisible = False
        Me.DGVendedores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVendedores.Size = New System.Drawing.Size(174, 81)
        Me.DGVendedores.TabIndex = 9
        Me.DGVendedores.Visible = False
        '
        'Top10Clientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(497, 196)
        Me.Controls.Add(Me.DGVendedores)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CbVendedor)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNClientes)
        Me.Controls.Add(Me.DataFinal)
        Me.Controls.Add(Me.DataInicial)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Top10Clientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Top 10 Clientes"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DGVendedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNClientes As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ComGráficoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SemGráficoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CbVendedor As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DGVendedores As System.Windows.Forms.DataGridView
End Class
