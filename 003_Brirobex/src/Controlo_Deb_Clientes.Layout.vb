' Layout of the customer debt control form. The first commit declares its controls
' (Controlo_Deb_Clientes.designer.vb) and calls InitializeComponent, but has no body for it;
' this is the plainest working layout of those controls: query and dates on top, the debts
' within and past their term, the totals, and the customer / seller picker on the right
' (shown by GbConsulta_SelectedIndexChanged, which widens the form from 738 to 1024).
Partial Class Controlo_Deb_Clientes

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BrirobexDataSet = New Brirobex.BrirobexDataset()
        Me.DOCUMENTO_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.DOCUMENTO_CBTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.CLIENTESTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CLIENTESTableAdapter()
        Me.CLIENTESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvisoDeCobrançaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AAvisoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BAvisoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CAvisoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AvisoDeCobrançaEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AAvisoEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BAvisoEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CAvisoEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GbConsulta = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DtpData_Inicio = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtpData_Fim = New System.Windows.Forms.DateTimePicker()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.chkContencioso = New System.Windows.Forms.CheckBox()
        Me.ChkClientesBloqueados = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controlo_DEbitos_Dentro_ValidadeDataGridView = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controlo_DEbitos_Fora_ValidadeDataGridView = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TDebitosPen = New System.Windows.Forms.TextBox()
        Me.TPagoPen = New System.Windows.Forms.TextBox()
        Me.TDividaPen = New System.Windows.Forms.TextBox()
        Me.TCreditosPen = New System.Windows.Forms.TextBox()
        Me.TDebitosAtr = New System.Windows.Forms.TextBox()
        Me.TPagoAtr = New System.Windows.Forms.TextBox()
        Me.TDividaAtr = New System.Windows.Forms.TextBox()
        Me.TCreditosAtr = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CódigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.FiltroDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Controlo_DEbitos_Dentro_ValidadeDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Controlo_DEbitos_Fora_ValidadeDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiltroDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BrirobexDataSet / adapters
        '
        Me.BrirobexDataSet.DataSetName = "BrirobexDataset"
        Me.CLIENTESBindingSource.DataMember = "CLIENTES"
        Me.CLIENTESBindingSource.DataSource = Me.BrirobexDataSet
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton3})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NormalToolStripMenuItem, Me.AvisoDeCobrançaToolStripMenuItem})
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Text = "Imprimir"
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Text = "Normal"
        Me.AvisoDeCobrançaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AAvisoToolStripMenuItem, Me.BAvisoToolStripMenuItem, Me.CAvisoToolStripMenuItem})
        Me.AvisoDeCobrançaToolStripMenuItem.Name = "AvisoDeCobrançaToolStripMenuItem"
        Me.AvisoDeCobrançaToolStripMenuItem.Text = "Aviso de Cobrança"
        Me.AAvisoToolStripMenuItem.Name = "AAvisoToolStripMenuItem"
        Me.AAvisoToolStripMenuItem.Text = "1º Aviso"
        Me.BAvisoToolStripMenuItem.Name = "BAvisoToolStripMenuItem"
        Me.BAvisoToolStripMenuItem.Text = "2º Aviso"
        Me.CAvisoToolStripMenuItem.Name = "CAvisoToolStripMenuItem"
        Me.CAvisoToolStripMenuItem.Text = "3º Aviso"
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AvisoDeCobrançaEmailToolStripMenuItem})
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Text = "Email"
        Me.AvisoDeCobrançaEmailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AAvisoEmailToolStripMenuItem, Me.BAvisoEmailToolStripMenuItem, Me.CAvisoEmailToolStripMenuItem})
        Me.AvisoDeCobrançaEmailToolStripMenuItem.Name = "AvisoDeCobrançaEmailToolStripMenuItem"
        Me.AvisoDeCobrançaEmailToolStripMenuItem.Text = "Aviso de Cobrança"
        Me.AAvisoEmailToolStripMenuItem.Name = "AAvisoEmailToolStripMenuItem"
        Me.AAvisoEmailToolStripMenuItem.Text = "1º Aviso"
        Me.BAvisoEmailToolStripMenuItem.Name = "BAvisoEmailToolStripMenuItem"
        Me.BAvisoEmailToolStripMenuItem.Text = "2º Aviso"
        Me.CAvisoEmailToolStripMenuItem.Name = "CAvisoEmailToolStripMenuItem"
        Me.CAvisoEmailToolStripMenuItem.Text = "3º Aviso"
        '
        'Panel1: query, dates and options
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.GbConsulta, Me.Label3, Me.DtpData_Inicio, Me.Label2, Me.DtpData_Fim, Me.BtnOk, Me.chkContencioso, Me.ChkClientesBloqueados})
        Me.Panel1.Location = New System.Drawing.Point(6, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(710, 58)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Text = "Consulta :"
        Me.GbConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GbConsulta.Items.AddRange(New Object() {"Por Data", "Por Cliente", "Por Vendedor", "Em Contencioso"})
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
        Me.chkContencioso.AutoSize = True
        Me.chkContencioso.Location = New System.Drawing.Point(70, 32)
        Me.chkContencioso.Name = "chkContencioso"
        Me.chkContencioso.Text = "Incluir contencioso"
        Me.ChkClientesBloqueados.AutoSize = True
        Me.ChkClientesBloqueados.Location = New System.Drawing.Point(232, 32)
        Me.ChkClientesBloqueados.Name = "ChkClientesBloqueados"
        Me.ChkClientesBloqueados.Text = "Clientes bloqueados"
        '
        'GroupBox1 / GroupBox3: debts within and past their term
        '
        Me.GroupBox1.Controls.Add(Me.Controlo_DEbitos_Dentro_ValidadeDataGridView)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(710, 220)
        Me.GroupBox1.Text = "Dentro do Prazo"
        Me.Controlo_DEbitos_Dentro_ValidadeDataGridView.AllowUserToAddRows = False
        Me.Controlo_DEbitos_Dentro_ValidadeDataGridView.AllowUserToDeleteRows = False
        Me.Controlo_DEbitos_Dentro_ValidadeDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controlo_DEbitos_Dentro_ValidadeDataGridView.Name = "Controlo_DEbitos_Dentro_ValidadeDataGridView"
        Me.Controlo_DEbitos_Dentro_ValidadeDataGridView.ReadOnly = True
        Me.Controlo_DEbitos_Dentro_ValidadeDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GroupBox3.Controls.Add(Me.Controlo_DEbitos_Fora_ValidadeDataGridView)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 314)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(710, 220)
        Me.GroupBox3.Text = "Fora do Prazo"
        Me.Controlo_DEbitos_Fora_ValidadeDataGridView.AllowUserToAddRows = False
        Me.Controlo_DEbitos_Fora_ValidadeDataGridView.AllowUserToDeleteRows = False
        Me.Controlo_DEbitos_Fora_ValidadeDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controlo_DEbitos_Fora_ValidadeDataGridView.Name = "Controlo_DEbitos_Fora_ValidadeDataGridView"
        Me.Controlo_DEbitos_Fora_ValidadeDataGridView.ReadOnly = True
        Me.Controlo_DEbitos_Fora_ValidadeDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'TableLayoutPanel1: totals, one row within the term and one past it
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 538)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(710, 78)
        For i As Integer = 0 To 4
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Next
        For i As Integer = 0 To 2
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Next
        Me.Label4.Text = "Débitos"
        Me.Label5.Text = "Pago"
        Me.Label6.Text = "Dívida"
        Me.Label7.Text = "Créditos"
        Me.Label8.Text = "Dentro do Prazo"
        Me.Label9.Text = "Em Atraso"
        Me.Label10.Text = ""
        Me.Label11.Text = ""
        For Each lbl As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11}
            lbl.Dock = System.Windows.Forms.DockStyle.Fill
            lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Next
        For Each txt As System.Windows.Forms.TextBox In New System.Windows.Forms.TextBox() {Me.TDebitosPen, Me.TPagoPen, Me.TDividaPen, Me.TCreditosPen, Me.TDebitosAtr, Me.TPagoAtr, Me.TDividaAtr, Me.TCreditosAtr}
            txt.Dock = System.Windows.Forms.DockStyle.Fill
            txt.ReadOnly = True
            txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Next
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TDebitosPen, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TPagoPen, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TDividaPen, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TCreditosPen, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TDebitosAtr, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TPagoAtr, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TDividaAtr, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TCreditosAtr, 4, 2)
        '
        'GroupBox2: customers or sellers to filter by
        '
        Me.GroupBox2.Controls.Add(Me.FiltroDataGridView)
        Me.GroupBox2.Controls.Add(Me.ToolStrip2)
        Me.GroupBox2.Location = New System.Drawing.Point(722, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 588)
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
        '
        'Controlo_Deb_Clientes
        '
        Me.ClientSize = New System.Drawing.Size(1008, 622)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Controlo_Deb_Clientes"
        Me.Text = "Controlo de Débitos de Clientes"
        CType(Me.BrirobexDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLIENTESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Controlo_DEbitos_Dentro_ValidadeDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Controlo_DEbitos_Fora_ValidadeDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiltroDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Codes (Codigo_Manual, the Codigo column of both grids) of the customers the user may see:
    ''' those of the user's customer group, through the same row filter the customer picker uses.
    ''' Nothing when they cannot be read.
    ''' </summary>
    Private Function LoadSellerClientCodes() As String()
        ' The query text is built before the Try, so an exception from
        ' SecurityFilterRowsAccessSqlFilter1 reaches the caller rather than being logged here.
        Dim sql As String = SecurityFilterRowsAccessSqlFilter1("SELECT Codigo_Manual FROM CLIENTES ORDER BY Codigo_Manual")
        Try
            Dim codes As New List(Of String)
            Using connection As New System.Data.SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                connection.Open()
                Using command As New System.Data.SqlClient.SqlCommand(sql, connection)
                    Using reader As System.Data.SqlClient.SqlDataReader = command.ExecuteReader()
                        While reader.Read()
                            ' NULL codes are skipped and each value is turned into text. No
                            ' matching rows, or only NULL codes, give an empty array rather than
                            ' Nothing. Repeated codes are kept.
                            If Not reader.IsDBNull(0) Then codes.Add(reader.GetValue(0).ToString())
                        End While
                    End Using
                End Using
            End Using
            Return codes.ToArray()
        Catch ex As Exception
            Funcoes_Partilhadas.LogException(ex)
            ' Any failure while connecting, querying or reading is logged and then gives Nothing.
            ' Callers must therefore tell Nothing apart from an empty array.
            Return Nothing
        End Try
    End Function

End Class
