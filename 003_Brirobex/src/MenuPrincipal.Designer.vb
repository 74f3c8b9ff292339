<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuPrincipal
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.DataGridViewX6 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DgcCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcIssueDate = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcIssueDays = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBilledLinesPercent = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.TmrDataRefresh = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.cashbox
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.shopping1
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(88, 12)
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.industria
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.Location = New System.Drawing.Point(164, 12)
        Me.PictureBox3.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.Image = My.Resources.Resources.products_gl
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox15.Location = New System.Drawing.Point(240, 12)
        Me.PictureBox15.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox14.Location = New System.Drawing.Point(316, 12)
        Me.PictureBox14.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox16.Location = New System.Drawing.Point(392, 12)
        Me.PictureBox16.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = False
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label17.Location = New System.Drawing.Point(10, 10)
        Me.Label17.Size = New System.Drawing.Size(220, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Faturas"
        '
        'Label19
        '
        Me.Label19.AutoSize = False
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label19.Location = New System.Drawing.Point(10, 38)
        Me.Label19.Size = New System.Drawing.Size(220, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Notas de Crédito"
        '
        'Label21
        '
        Me.Label21.AutoSize = False
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label21.Location = New System.Drawing.Point(10, 66)
        Me.Label21.Size = New System.Drawing.Size(220, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Notas de Débito"
        '
        'Label20
        '
        Me.Label20.AutoSize = False
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label20.Location = New System.Drawing.Point(10, 94)
        Me.Label20.Size = New System.Drawing.Size(220, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Faturas Simplificadas"
        '
        'Label32
        '
        Me.Label32.AutoSize = False
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label32.Location = New System.Drawing.Point(10, 122)
        Me.Label32.Size = New System.Drawing.Size(220, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Faturas Simplificadas"
        '
        'Label4
        '
        Me.Label4.AutoSize = False
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label4.Location = New System.Drawing.Point(10, 150)
        Me.Label4.Size = New System.Drawing.Size(220, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Recebimentos"
        '
        'Label18
        '
        Me.Label18.AutoSize = False
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label18.Location = New System.Drawing.Point(10, 178)
        Me.Label18.Size = New System.Drawing.Size(220, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Guias"
        '
        'Label15
        '
        Me.Label15.AutoSize = False
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label15.Location = New System.Drawing.Point(10, 10)
        Me.Label15.Size = New System.Drawing.Size(220, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Encomendas a Fornecedores"
        '
        'Label11
        '
        Me.Label11.AutoSize = False
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label11.Location = New System.Drawing.Point(10, 38)
        Me.Label11.Size = New System.Drawing.Size(220, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Faturas de Fornecedores"
        '
        'Label12
        '
        Me.Label12.AutoSize = False
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label12.Location = New System.Drawing.Point(10, 66)
        Me.Label12.Size = New System.Drawing.Size(220, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Pagamentos a Fornecedores"
        '
        'Label30
        '
        Me.Label30.AutoSize = False
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.Label30.Location = New System.Drawing.Point(10, 10)
        Me.Label30.Size = New System.Drawing.Size(220, 20)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Ordens de Produção"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Location = New System.Drawing.Point(12, 88)
        Me.Panel1.Size = New System.Drawing.Size(250, 230)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Visible = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Location = New System.Drawing.Point(12, 88)
        Me.Panel2.Size = New System.Drawing.Size(250, 230)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Location = New System.Drawing.Point(12, 88)
        Me.Panel3.Size = New System.Drawing.Size(250, 230)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Location = New System.Drawing.Point(12, 88)
        Me.Panel4.Size = New System.Drawing.Size(250, 230)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Location = New System.Drawing.Point(12, 88)
        Me.Panel5.Size = New System.Drawing.Size(250, 230)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Visible = False
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = False
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Location = New System.Drawing.Point(8, 6)
        Me.LabelX2.Size = New System.Drawing.Size(380, 20)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Text = " "
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = False
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Location = New System.Drawing.Point(8, 28)
        Me.LabelX3.Size = New System.Drawing.Size(380, 20)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Text = " "
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = False
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.LabelX1.Location = New System.Drawing.Point(320, 50)
        Me.LabelX1.Size = New System.Drawing.Size(70, 20)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Text = "detalhes"
        Me.LabelX1.Visible = False
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Location = New System.Drawing.Point(280, 12)
        Me.GroupPanel1.Size = New System.Drawing.Size(400, 94)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Text = "Cheques a Depositar"
        Me.GroupPanel1.Visible = False
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = False
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Location = New System.Drawing.Point(8, 6)
        Me.LabelX5.Size = New System.Drawing.Size(380, 20)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Text = " "
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = False
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Location = New System.Drawing.Point(8, 28)
        Me.LabelX4.Size = New System.Drawing.Size(380, 20)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Text = " "
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = False
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.LabelX6.Location = New System.Drawing.Point(320, 50)
        Me.LabelX6.Size = New System.Drawing.Size(70, 20)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Text = "detalhes"
        Me.LabelX6.Visible = False
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.Controls.Add(Me.LabelX5)
        Me.GroupPanel2.Controls.Add(Me.LabelX4)
        Me.GroupPanel2.Controls.Add(Me.LabelX6)
        Me.GroupPanel2.Location = New System.Drawing.Point(280, 114)
        Me.GroupPanel2.Size = New System.Drawing.Size(400, 94)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Text = "Cheques a Descontar"
        Me.GroupPanel2.Visible = False
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = False
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.Location = New System.Drawing.Point(8, 6)
        Me.LabelX8.Size = New System.Drawing.Size(380, 20)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Text = " "
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = False
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.Location = New System.Drawing.Point(8, 28)
        Me.LabelX7.Size = New System.Drawing.Size(380, 20)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Text = " "
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = False
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.Location = New System.Drawing.Point(8, 50)
        Me.LabelX13.Size = New System.Drawing.Size(380, 20)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Text = " "
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = False
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.LabelX9.Location = New System.Drawing.Point(320, 72)
        Me.LabelX9.Size = New System.Drawing.Size(70, 20)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Text = "detalhes"
        Me.LabelX9.Visible = False
        '
        'GroupPanel3
        '
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.Controls.Add(Me.LabelX8)
        Me.GroupPanel3.Controls.Add(Me.LabelX7)
        Me.GroupPanel3.Controls.Add(Me.LabelX13)
        Me.GroupPanel3.Controls.Add(Me.LabelX9)
        Me.GroupPanel3.Location = New System.Drawing.Point(280, 216)
        Me.GroupPanel3.Size = New System.Drawing.Size(400, 116)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Text = "Letras a Vencer"
        Me.GroupPanel3.Visible = False
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = False
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.Location = New System.Drawing.Point(8, 6)
        Me.LabelX11.Size = New System.Drawing.Size(380, 20)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Text = " "
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = False
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.Location = New System.Drawing.Point(8, 28)
        Me.LabelX10.Size = New System.Drawing.Size(380, 20)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Text = " "
        '
        'LabelX16
        '
        Me.LabelX16.AutoSize = False
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        Me.LabelX16.Location = New System.Drawing.Point(8, 50)
        Me.LabelX16.Size = New System.Drawing.Size(380, 20)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Text = " "
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = False
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        Me.LabelX12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.LabelX12.Location = New System.Drawing.Point(320, 72)
        Me.LabelX12.Size = New System.Drawing.Size(70, 20)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Text = "detalhes"
        Me.LabelX12.Visible = False
        '
        'GroupPanel4
        '
        Me.GroupPanel4.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.Controls.Add(Me.LabelX11)
        Me.GroupPanel4.Controls.Add(Me.LabelX10)
        Me.GroupPanel4.Controls.Add(Me.LabelX16)
        Me.GroupPanel4.Controls.Add(Me.LabelX12)
        Me.GroupPanel4.Location = New System.Drawing.Point(280, 340)
        Me.GroupPanel4.Size = New System.Drawing.Size(400, 116)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Text = "Letras a Reformar"
        Me.GroupPanel4.Visible = False
        '
        'LabelX14
        '
        Me.LabelX14.AutoSize = False
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.Location = New System.Drawing.Point(8, 6)
        Me.LabelX14.Size = New System.Drawing.Size(380, 20)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Text = " "
        '
        'LabelX15
        '
        Me.LabelX15.AutoSize = False
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        Me.LabelX15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.LabelX15.Location = New System.Drawing.Point(320, 28)
        Me.LabelX15.Size = New System.Drawing.Size(70, 20)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Text = "detalhes"
        Me.LabelX15.Visible = False
        '
        'GroupPanel5
        '
        Me.GroupPanel5.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.Controls.Add(Me.LabelX14)
        Me.GroupPanel5.Controls.Add(Me.LabelX15)
        Me.GroupPanel5.Location = New System.Drawing.Point(280, 464)
        Me.GroupPanel5.Size = New System.Drawing.Size(400, 72)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Text = "Stock Mínimo"
        Me.GroupPanel5.Visible = False
        '
        'LabelX17
        '
        Me.LabelX17.AutoSize = False
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        Me.LabelX17.Location = New System.Drawing.Point(8, 6)
        Me.LabelX17.Size = New System.Drawing.Size(200, 20)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Text = "Guias de remessa por faturar:"
        '
        'LabelX18
        '
        Me.LabelX18.AutoSize = False
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        Me.LabelX18.Location = New System.Drawing.Point(210, 6)
        Me.LabelX18.Size = New System.Drawing.Size(60, 20)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Text = "0"
        '
        'LabelX19
        '
        Me.LabelX19.AutoSize = False
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        Me.LabelX19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.LabelX19.Location = New System.Drawing.Point(320, 6)
        Me.LabelX19.Size = New System.Drawing.Size(70, 20)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Text = "detalhes"
        '
        'DgcCode
        '
        Me.DgcCode.DataPropertyName = "Codigo"
        Me.DgcCode.HeaderText = "Documento"
        Me.DgcCode.Name = "DgcCode"
        Me.DgcCode.ReadOnly = True
        Me.DgcCode.Width = 110
        '
        'DgcIssueDate
        '
        Me.DgcIssueDate.DataPropertyName = "DataEmissao"
        Me.DgcIssueDate.HeaderText = "Data"
        Me.DgcIssueDate.Name = "DgcIssueDate"
        Me.DgcIssueDate.ReadOnly = True
        Me.DgcIssueDate.Width = 90
        '
        'DgcIssueDays
        '
        Me.DgcIssueDays.DataPropertyName = "Dias"
        Me.DgcIssueDays.HeaderText = "Dias"
        Me.DgcIssueDays.Name = "DgcIssueDays"
        Me.DgcIssueDays.ReadOnly = True
        Me.DgcIssueDays.Width = 60
        '
        'DgcBilledLinesPercent
        '
        Me.DgcBilledLinesPercent.DataPropertyName = "PercentFaturado"
        Me.DgcBilledLinesPercent.HeaderText = "% Faturado"
        Me.DgcBilledLinesPercent.Name = "DgcBilledLinesPercent"
        Me.DgcBilledLinesPercent.ReadOnly = True
        Me.DgcBilledLinesPercent.Width = 90
        '
        'DataGridViewX6
        '
        Me.DataGridViewX6.AllowUserToAddRows = False
        Me.DataGridViewX6.AllowUserToDeleteRows = False
        Me.DataGridViewX6.AutoGenerateColumns = False
        Me.DataGridViewX6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcCode, Me.DgcIssueDate, Me.DgcIssueDays, Me.DgcBilledLinesPercent})
        Me.DataGridViewX6.ReadOnly = True
        Me.DataGridViewX6.RowHeadersVisible = False
        Me.DataGridViewX6.Location = New System.Drawing.Point(8, 30)
        Me.DataGridViewX6.Size = New System.Drawing.Size(380, 150)
        Me.DataGridViewX6.Name = "DataGridViewX6"
        '
        'GroupPanel6
        '
        Me.GroupPanel6.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.Controls.Add(Me.LabelX17)
        Me.GroupPanel6.Controls.Add(Me.LabelX18)
        Me.GroupPanel6.Controls.Add(Me.LabelX19)
        Me.GroupPanel6.Controls.Add(Me.DataGridViewX6)
        Me.GroupPanel6.Location = New System.Drawing.Point(280, 544)
        Me.GroupPanel6.Size = New System.Drawing.Size(400, 200)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Text = "Guias de Remessa por Faturar"
        Me.GroupPanel6.Visible = False
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.Location = New System.Drawing.Point(700, 12)
        Me.Chart1.Size = New System.Drawing.Size(520, 330)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Title1.Name = "Title1"
        Title1.Text = "VENDAS MENSAIS"
        Me.Chart1.Titles.Add(Title1)
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'Timer3
        '
        '
        'TmrDataRefresh
        '
        Me.TmrDataRefresh.Interval = 300000
        '
        'MenuPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1240, 720)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.GroupPanel6)
        Me.Controls.Add(Me.GroupPanel5)
        Me.Controls.Add(Me.GroupPanel4)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox16)
        Me.DoubleBuffered = True
        Me.Name = "MenuPrincipal"
        Me.Text = "Menu Principal"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart

End Class
