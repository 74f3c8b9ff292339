' Layout of the Intrastat form. The first commit declares its controls (Intrastat.vb) and calls
' InitializeComponent, but has no body for it; this is the plainest working layout of those
' controls: query and dates on top, the product kinds, the summary grid and its totals, and the
' customer / seller / zone picker on the right (shown by GbConsulta_SelectedIndexChanged, which
' widens the form from 737 to 937 and narrows GroupBox1 and GroupBox4 from 665 to 493).
Partial Public Class Intrastat

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.LOTES_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DOCUMENTO_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DOCUMENTO_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.DOCUMENTO_CBTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.CLIENTESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CLIENTESTableAdapter()
        Me.CLIENTESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GbConsulta = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DtpData_Inicio = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtpData_Fim = New System.Windows.Forms.DateTimePicker()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkVS = New System.Windows.Forms.CheckBox()
        Me.chkVD = New System.Windows.Forms.CheckBox()
        Me.chkVT = New System.Windows.Forms.CheckBox()
        Me.chkPC = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ResumoVendasDataGridView = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtUn = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txtm2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtValor_Total = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CódigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.FiltroDataGridView = New System.Windows.Forms.DataGridView()
        Me.CodigoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeClienteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResumoVendasDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiltroDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Data
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataset"
        Me.CLIENTESBindingSource.DataMember = "CLIENTES"
        Me.CLIENTESBindingSource.DataSource = Me.BrirobexDataSet
        Me.DOCUMENTO_CBBindingSource.DataMember = "DOCUMENTO_CB"
        Me.DOCUMENTO_CBBindingSource.DataSource = Me.BrirobexDataSet
        Me.LOTES_LNBindingSource.DataSource = Me.BrirobexDataSet
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnImprimir})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Text = "Imprimir"
        '
        'Panel1: query and dates
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.GbConsulta, Me.Label3, Me.DtpData_Inicio, Me.Label2, Me.DtpData_Fim, Me.BtnOk})
        Me.Panel1.Location = New System.Drawing.Point(6, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(665, 32)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Text = "Consulta :"
        Me.GbConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GbConsulta.Items.AddRange(New Object() {"Todas as Vendas", "Por Cliente", "Por Vendedor", "Por Zona", "Ordens de Produção", "Por Artigo"})
        Me.GbConsulta.Location = New System.Drawing.Point(70, 4)
        Me.GbConsulta.Name = "GbConsulta"
        Me.GbConsulta.Size = New System.Drawing.Size(150, 21)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(232, 8)
        Me.Label3.Text = "De :"
        Me.DtpData_Inicio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpData_Inicio.Location = New System.Drawing.Point(262, 4)
        Me.DtpData_Inicio.Name = "DtpData_Inicio"
        Me.DtpData_Inicio.Size = New System.Drawing.Size(100, 20)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(372, 8)
        Me.Label2.Text = "Até :"
        Me.DtpData_Fim.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpData_Fim.Location = New System.Drawing.Point(404, 4)
        Me.DtpData_Fim.Name = "DtpData_Fim"
        Me.DtpData_Fim.Size = New System.Drawing.Size(100, 20)
        Me.BtnOk.Location = New System.Drawing.Point(520, 2)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 24)
        Me.BtnOk.Text = "OK"
        '
        'GroupBox4: product kinds
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkVS, Me.chkVD, Me.chkVT, Me.chkPC})
        Me.GroupBox4.Location = New System.Drawing.Point(6, 64)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(665, 44)
        Me.GroupBox4.Text = "Artigos"
        Me.chkVS.AutoSize = True
        Me.chkVS.Checked = True
        Me.chkVS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVS.Location = New System.Drawing.Point(10, 18)
        Me.chkVS.Name = "chkVS"
        Me.chkVS.Text = "VS"
        Me.chkVD.AutoSize = True
        Me.chkVD.Checked = True
        Me.chkVD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVD.Location = New System.Drawing.Point(70, 18)
        Me.chkVD.Name = "chkVD"
        Me.chkVD.Text = "VD"
        Me.chkVT.AutoSize = True
        Me.chkVT.Checked = True
        Me.chkVT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVT.Location = New System.Drawing.Point(130, 18)
        Me.chkVT.Name = "chkVT"
        Me.chkVT.Text = "VT"
        Me.chkPC.AutoSize = True
        Me.chkPC.Checked = True
        Me.chkPC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPC.Location = New System.Drawing.Point(190, 18)
        Me.chkPC.Name = "chkPC"
        Me.chkPC.Text = "PC"
        '
        'GroupBox1: the summary
        '
        Me.GroupBox1.Controls.Add(Me.ResumoVendasDataGridView)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 112)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(665, 380)
        Me.GroupBox1.Text = "Resumo"
        Me.ResumoVendasDataGridView.AllowUserToAddRows = False
        Me.ResumoVendasDataGridView.AllowUserToDeleteRows = False
        Me.ResumoVendasDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResumoVendasDataGridView.Name = "ResumoVendasDataGridView"
        Me.ResumoVendasDataGridView.ReadOnly = True
        Me.Column1.HeaderText = "Produto"
        Me.Column1.Name = "Column1"
        Me.Column2.HeaderText = "Unidade"
        Me.Column2.Name = "Column2"
        Me.Column3.HeaderText = "Quantidade"
        Me.Column3.Name = "Column3"
        Me.Column4.HeaderText = "Valor Vendas"
        Me.Column4.Name = "Column4"
        '
        'GroupBox3: totals
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.TxtUn, Me.Label5, Me.Txtm2, Me.Label6, Me.TxtValor_Total})
        Me.GroupBox3.Location = New System.Drawing.Point(6, 496)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(493, 48)
        Me.GroupBox3.Text = "Totais"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 21)
        Me.Label4.Text = "Un :"
        Me.TxtUn.Location = New System.Drawing.Point(40, 18)
        Me.TxtUn.Name = "TxtUn"
        Me.TxtUn.ReadOnly = True
        Me.TxtUn.Size = New System.Drawing.Size(90, 20)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(140, 21)
        Me.Label5.Text = "m2 :"
        Me.Txtm2.Location = New System.Drawing.Point(172, 18)
        Me.Txtm2.Name = "Txtm2"
        Me.Txtm2.ReadOnly = True
        Me.Txtm2.Size = New System.Drawing.Size(90, 20)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(272, 21)
        Me.Label6.Text = "Valor Total :"
        Me.TxtValor_Total.Location = New System.Drawing.Point(344, 18)
        Me.TxtValor_Total.Name = "TxtValor_Total"
        Me.TxtValor_Total.ReadOnly = True
        Me.TxtValor_Total.Size = New System.Drawing.Size(140, 20)
        '
        'GroupBox2: customers, sellers or zones to filter by
        '
        Me.GroupBox2.Controls.Add(Me.FiltroDataGridView)
        Me.GroupBox2.Controls.Add(Me.ToolStrip2)
        Me.GroupBox2.Location = New System.Drawing.Point(505, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(410, 516)
        Me.GroupBox2.Text = "Clientes"
        Me.GroupBox2.Visible = False
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripTextBox1})
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoToolStripMenuItem, Me.NomeToolStripMenuItem})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "Procurar"
        Me.CódigoToolStripMenuItem.Name = "CódigoToolStripMenuItem"
        Me.CódigoToolStripMenuItem.Text = "Código"
        Me.NomeToolStripMenuItem.Name = "NomeToolStripMenuItem"
        Me.NomeToolStripMenuItem.Text = "Nome"
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.FiltroDataGridView.AllowUserToAddRows = False
        Me.FiltroDataGridView.AllowUserToDeleteRows = False
        Me.FiltroDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FiltroDataGridView.Name = "FiltroDataGridView"
        Me.FiltroDataGridView.ReadOnly = True
        Me.FiltroDataGridView.RowHeadersVisible = False
        Me.FiltroDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CodigoDataGridViewTextBoxColumn.DataPropertyName = "Codigo"
        Me.CodigoDataGridViewTextBoxColumn.HeaderText = "Código"
        Me.CodigoDataGridViewTextBoxColumn.Name = "CodigoDataGridViewTextBoxColumn"
        Me.NomeClienteDataGridViewTextBoxColumn.DataPropertyName = "Nome_Cliente"
        Me.NomeClienteDataGridViewTextBoxColumn.HeaderText = "Nome"
        Me.NomeClienteDataGridViewTextBoxColumn.Name = "NomeClienteDataGridViewTextBoxColumn"
        '
        'Intrastat
        '
        Me.ClientSize = New System.Drawing.Size(921, 550)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Intrastat"
        Me.Text = "Intrastat"
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResumoVendasDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiltroDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
