' Layout of the stock file form (AT stock inventory). The first commit has the form's code but no
' designer file; this is its plainest working layout, built from the controls the code uses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ComunicaStocks
    Inherits DevComponents.DotNetBar.OfficeForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents LblEndDate As System.Windows.Forms.Label
    Friend WithEvents LblAnoFiscal As System.Windows.Forms.Label
    Friend WithEvents LblXSDVersion As System.Windows.Forms.Label
    Friend WithEvents BtnFilter As System.Windows.Forms.Button
    Friend WithEvents BtnExportXML As System.Windows.Forms.Button
    Friend WithEvents BtnExportCSV As System.Windows.Forms.Button
    Friend WithEvents StaMain As System.Windows.Forms.StatusStrip

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.LblEndDate = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.LblAnoFiscal = New System.Windows.Forms.Label()
        Me.txtAnoFiscal = New System.Windows.Forms.TextBox()
        Me.LblXSDVersion = New System.Windows.Forms.Label()
        Me.CmbXSDVersion = New System.Windows.Forms.ComboBox()
        Me.BtnFilter = New System.Windows.Forms.Button()
        Me.GrpDataFilter = New System.Windows.Forms.GroupBox()
        Me.ChkGroup = New System.Windows.Forms.CheckBox()
        Me.ChkAmount = New System.Windows.Forms.CheckBox()
        Me.BtnLock = New System.Windows.Forms.Button()
        Me.BtnFillEmptyValues = New System.Windows.Forms.Button()
        Me.GrpExport = New System.Windows.Forms.GroupBox()
        Me.BtnExportXML = New System.Windows.Forms.Button()
        Me.BtnExportCSV = New System.Windows.Forms.Button()
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.StaMain = New System.Windows.Forms.StatusStrip()
        Me.LblStatusValue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblStatusSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblProducts0Title = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblProducts0Value = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblProducts0Separator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblClosingStockValueTitle = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblClosingStockValueValue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblLegendInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTop.SuspendLayout()
        Me.GrpDataFilter.SuspendLayout()
        Me.GrpExport.SuspendLayout()
        Me.StaMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.LblEndDate)
        Me.PnlTop.Controls.Add(Me.dtpEndDate)
        Me.PnlTop.Controls.Add(Me.LblAnoFiscal)
        Me.PnlTop.Controls.Add(Me.txtAnoFiscal)
        Me.PnlTop.Controls.Add(Me.LblXSDVersion)
        Me.PnlTop.Controls.Add(Me.CmbXSDVersion)
        Me.PnlTop.Controls.Add(Me.BtnFilter)
        Me.PnlTop.Controls.Add(Me.GrpDataFilter)
        Me.PnlTop.Controls.Add(Me.GrpExport)
        Me.PnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(984, 64)
        '
        Me.LblEndDate.AutoSize = True
        Me.LblEndDate.Location = New System.Drawing.Point(8, 8)
        Me.LblEndDate.Name = "LblEndDate"
        Me.LblEndDate.Text = "Data Fim :"
        '
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpEndDate.Location = New System.Drawing.Point(8, 28)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(100, 20)
        '
        Me.LblAnoFiscal.AutoSize = True
        Me.LblAnoFiscal.Location = New System.Drawing.Point(116, 8)
        Me.LblAnoFiscal.Name = "LblAnoFiscal"
        Me.LblAnoFiscal.Text = "Ano Fiscal :"
        '
        Me.txtAnoFiscal.Location = New System.Drawing.Point(116, 28)
        Me.txtAnoFiscal.MaxLength = 4
        Me.txtAnoFiscal.Name = "txtAnoFiscal"
        Me.txtAnoFiscal.Size = New System.Drawing.Size(60, 20)
        '
        Me.LblXSDVersion.AutoSize = True
        Me.LblXSDVersion.Location = New System.Drawing.Point(184, 8)
        Me.LblXSDVersion.Name = "LblXSDVersion"
        Me.LblXSDVersion.Text = "Versão :"
        '
        Me.CmbXSDVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbXSDVersion.Items.AddRange(New Object() {"1.02", "1.03"})
        Me.CmbXSDVersion.Location = New System.Drawing.Point(184, 28)
        Me.CmbXSDVersion.Name = "CmbXSDVersion"
        Me.CmbXSDVersion.Size = New System.Drawing.Size(60, 21)
        '
        Me.BtnFilter.Location = New System.Drawing.Point(252, 26)
        Me.BtnFilter.Name = "BtnFilter"
        Me.BtnFilter.Size = New System.Drawing.Size(75, 24)
        Me.BtnFilter.Text = "Filtrar"
        '
        'GrpDataFilter
        '
        Me.GrpDataFilter.Controls.Add(Me.ChkGroup)
        Me.GrpDataFilter.Controls.Add(Me.ChkAmount)
        Me.GrpDataFilter.Controls.Add(Me.BtnLock)
        Me.GrpDataFilter.Controls.Add(Me.BtnFillEmptyValues)
        Me.GrpDataFilter.Location = New System.Drawing.Point(336, 2)
        Me.GrpDataFilter.Name = "GrpDataFilter"
        Me.GrpDataFilter.Size = New System.Drawing.Size(420, 56)
        Me.GrpDataFilter.Text = "Dados"
        Me.GrpDataFilter.Visible = False
        '
        Me.ChkGroup.AutoSize = True
        Me.ChkGroup.Location = New System.Drawing.Point(8, 24)
        Me.ChkGroup.Name = "ChkGroup"
        Me.ChkGroup.Text = "Agrupar"
        Me.ChkGroup.Visible = False
        '
        Me.ChkAmount.AutoSize = True
        Me.ChkAmount.Location = New System.Drawing.Point(80, 24)
        Me.ChkAmount.Name = "ChkAmount"
        Me.ChkAmount.Text = "Contagem"
        Me.ChkAmount.Visible = False
        '
        Me.BtnLock.Location = New System.Drawing.Point(168, 20)
        Me.BtnLock.Name = "BtnLock"
        Me.BtnLock.Size = New System.Drawing.Size(110, 24)
        Me.BtnLock.Text = "Gravar Contagem"
        Me.BtnLock.Visible = False
        '
        Me.BtnFillEmptyValues.Location = New System.Drawing.Point(286, 20)
        Me.BtnFillEmptyValues.Name = "BtnFillEmptyValues"
        Me.BtnFillEmptyValues.Size = New System.Drawing.Size(126, 24)
        Me.BtnFillEmptyValues.Text = "Preços Vazios a Zero"
        Me.BtnFillEmptyValues.Visible = False
        '
        'GrpExport
        '
        Me.GrpExport.Controls.Add(Me.BtnExportXML)
        Me.GrpExport.Controls.Add(Me.BtnExportCSV)
        Me.GrpExport.Location = New System.Drawing.Point(764, 2)
        Me.GrpExport.Name = "GrpExport"
        Me.GrpExport.Size = New System.Drawing.Size(210, 56)
        Me.GrpExport.Text = "Exportar"
        Me.GrpExport.Visible = False
        '
        Me.BtnExportXML.Location = New System.Drawing.Point(8, 20)
        Me.BtnExportXML.Name = "BtnExportXML"
        Me.BtnExportXML.Size = New System.Drawing.Size(94, 24)
        Me.BtnExportXML.Text = "XML"
        '
        Me.BtnExportCSV.Location = New System.Drawing.Point(108, 20)
        Me.BtnExportCSV.Name = "BtnExportCSV"
        Me.BtnExportCSV.Size = New System.Drawing.Size(94, 24)
        Me.BtnExportCSV.Text = "CSV"
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.ReadOnly = True
        '
        'StaMain
        '
        Me.StaMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblStatusValue, Me.LblStatusSeparator, Me.LblProducts0Title, Me.LblProducts0Value, Me.LblProducts0Separator, Me.LblClosingStockValueTitle, Me.LblClosingStockValueValue, Me.LblLegendInfo})
        Me.StaMain.Name = "StaMain"
        '
        Me.LblStatusValue.Name = "LblStatusValue"
        Me.LblStatusValue.Text = "-"
        Me.LblStatusSeparator.Name = "LblStatusSeparator"
        Me.LblStatusSeparator.Text = "|"
        Me.LblStatusSeparator.Visible = False
        Me.LblProducts0Title.Name = "LblProducts0Title"
        Me.LblProducts0Title.Text = "Artigos a zero :"
        Me.LblProducts0Title.Visible = False
        Me.LblProducts0Value.Name = "LblProducts0Value"
        Me.LblProducts0Value.Text = "0"
        Me.LblProducts0Value.Visible = False
        Me.LblProducts0Separator.Name = "LblProducts0Separator"
        Me.LblProducts0Separator.Text = "|"
        Me.LblProducts0Separator.Visible = False
        Me.LblClosingStockValueTitle.Name = "LblClosingStockValueTitle"
        Me.LblClosingStockValueTitle.Text = "Valor em stock :"
        Me.LblClosingStockValueTitle.Visible = False
        Me.LblClosingStockValueValue.Name = "LblClosingStockValueValue"
        Me.LblClosingStockValueValue.Text = "0"
        Me.LblClosingStockValueValue.Visible = False
        Me.LblLegendInfo.Name = "LblLegendInfo"
        Me.LblLegendInfo.Text = "Duplo clique numa linha para alterar o valor"
        Me.LblLegendInfo.Visible = False
        '
        'ComunicaStocks
        '
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.StaMain)
        Me.Name = "ComunicaStocks"
        Me.Text = "Comunicação de Inventário (Stocks)"
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        Me.GrpDataFilter.ResumeLayout(False)
        Me.GrpDataFilter.PerformLayout()
        Me.GrpExport.ResumeLayout(False)
        Me.StaMain.ResumeLayout(False)
        Me.StaMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
