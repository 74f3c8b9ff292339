Partial Class fmOptiview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmOptiview))
        Me.OptimizacoesDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Optimizacoes_N_Chapas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OptimizacoesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.SheetInfoDataGridView = New System.Windows.Forms.DataGridView()
        Me.SheetInfo_ID_Sheet_Info = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_ID_Lote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_Num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_lngSheetIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_length = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_width = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_dblCoveredSurface = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_intNoCuttings = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_intNoPieces = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_intNoWastes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_cnc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_EsbX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfo_EsbY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SheetInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PieceDataGridView = New System.Windows.Forms.DataGridView()
        Me.Piece_ID_Piece = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piece_Id_SheetInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piece_Num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piece_TopX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piece_TopY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piece_BottomX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piece_BottomY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piece_DemandIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Piece_ExternalIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PieceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.WasteDataGridView = New System.Windows.Forms.DataGridView()
        Me.Waste_Id_Waste = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Waste_Num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Waste_TopX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Waste_TopY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Waste_BottomX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Waste_BottomY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Waste_Id_Sheet_Info = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WasteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CutDataGridView = New System.Windows.Forms.DataGridView()
        Me.Cut_ID_Cut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cut_Num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cut_ID_Lote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cut_Sheet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cut_TopX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cut_TopY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cut_BottomX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cut_BottomY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cut_Thickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cut_Id_Sheet_Info = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbWaste = New System.Windows.Forms.ListBox()
        Me.txtCnc = New System.Windows.Forms.Label()
        Me.GridFormaLinha = New System.Windows.Forms.DataGridView()
        Me.LOTES_LNDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lotes_LN_Cod_OP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lotes_LN_Cod_Linha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lotes_LN_Med_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lotes_LN_Med_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lotes_LN_QuantVD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lotes_LN_CodForma = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTES_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblLote = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblchapa = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblLenxWid = New System.Windows.Forms.Label()
        Me.tbUtilizedSurface = New System.Windows.Forms.Label()
        Me.lblProduto = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RotatingLabel1 = New WindowsControlLibrary1.RotatingLabel()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnFirst = New System.Windows.Forms.ToolStripButton()
        Me.btnPrevious = New System.Windows.Forms.ToolStripButton()
        Me.btnNext = New System.Windows.Forms.ToolStripButton()
        Me.btnLast = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.btnTerminar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.IdAutoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdLoteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChapaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PecaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CncTXDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CncTYDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CncBXDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CncBYDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OptimizacoesTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.OptimizacoesTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.CutTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.CutTableAdapter()
        Me.LOTES_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.LOTES_LNTableAdapter()
        Me.PieceTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.PieceTableAdapter()
        Me.SheetInfoTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.SheetInfoTableAdapter()
        Me.WasteTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.WasteTableAdapter()
        Me.BtnExportOpt = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.OptimizacoesDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptimizacoesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SheetInfoDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SheetInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PieceDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PieceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WasteDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WasteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CutDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CutBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFormaLinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_LNDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTES_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OptimizacoesDataGridView
        '
        Me.OptimizacoesDataGridView.AllowUserToAddRows = False
        Me.OptimizacoesDataGridView.AllowUserToDeleteRows = False
        Me.OptimizacoesDataGridView.AutoGenerateColumns = False
        Me.OptimizacoesDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OptimizacoesDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Optimizacoes_N_Chapas, Me.DataGridViewTextBoxColumn4})
        Me.OptimizacoesDataGridView.DataSource = Me.OptimizacoesBindingSource
        Me.OptimizacoesDataGridView.Location = New System.Drawing.Point(12, 12)
        Me.OptimizacoesDataGridView.Name = "OptimizacoesDataGridView"
        Me.OptimizacoesDataGridView.ReadOnly = True
        Me.OptimizacoesDataGridView.Size = New System.Drawing.Size(475, 104)
        Me.OptimizacoesDataGridView.TabIndex = 1
        Me.OptimizacoesDataGridView.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID_Lote"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID_Lote"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Rendimento_Global"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Rendimento_Global"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'Optimizacoes_N_Chapas
        '
        Me.Optimizacoes_N_Chapas.DataPropertyName = "N_Chapas"
        Me.Optimizacoes_N_Chapas.HeaderText = "N_Chapas"
        Me.Optimizacoes_N_Chapas.Name = "Optimizacoes_N_Chapas"
        Me.Optimizacoes_N_Chapas.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "N_Total_Vidros"
        Me.DataGridViewTextBoxColumn4.HeaderText = "N_Total_Vidros"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'OptimizacoesBindingSource
        '
        Me.OptimizacoesBindingSource.DataMember = "Optimizacoes"
        Me.OptimizacoesBindingSource.DataSource = Me.BrirobexDataset
        '
        'BrirobexDataset
        '
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SheetInfoDataGridView
        '
        Me.SheetInfoDataGridView.AllowUserToAddRows = False
        Me.SheetInfoDataGridView.AllowUserToDeleteRows = False
        Me.SheetInfoDataGridView.AutoGenerateColumns = False
        Me.SheetInfoDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SheetInfoDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SheetInfo_ID_Sheet_Info, Me.SheetInfo_ID_Lote, Me.SheetInfo_Num, Me.SheetInfo_lngSheetIndex, Me.SheetInfo_length, Me.SheetInfo_width, Me.SheetInfo_dblCoveredSurface, Me.SheetInfo_intNoCuttings, Me.SheetInfo_intNoPieces, Me.SheetInfo_intNoWastes, Me.SheetInfo_cnc, Me.SheetInfo_EsbX, Me.SheetInfo_EsbY})
        Me.SheetInfoDataGridView.DataSource = Me.SheetInfoBindingSource
        Me.SheetInfoDataGridView.Location = New System.Drawing.Point(12, 122)
        Me.SheetInfoDataGridView.Name = "SheetInfoDataGridView"
        Me.SheetInfoDataGridView.ReadOnly = True
        Me.SheetInfoDataGridView.Size = New System.Drawing.Size(1024, 125)
        Me.SheetInfoDataGridView.TabIndex = 1
        Me.SheetInfoDataGridView.Visible = False
        '
        'SheetInfo_ID_Sheet_Info
        '
        Me.SheetInfo_ID_Sheet_Info.DataPropertyName = "ID_Sheet_Info"
        Me.SheetInfo_ID_Sheet_Info.HeaderText = "ID_Sheet_Info"
        Me.SheetInfo_ID_Sheet_Info.Name = "SheetInfo_ID_Sheet_Info"
        Me.SheetInfo_ID_Sheet_Info.ReadOnly = True
        '
        'SheetInfo_ID_Lote
        '
        Me.SheetInfo_ID_Lote.DataPropertyName = "ID_Lote"
        Me.SheetInfo_ID_Lote.HeaderText = "ID_Lote"
        Me.SheetInfo_ID_Lote.Name = "SheetInfo_ID_Lote"
        Me.SheetInfo_ID_Lote.ReadOnly = True
        '
        'SheetInfo_Num
        '
        Me.SheetInfo_Num.DataPropertyName = "Num"
        Me.SheetInfo_Num.HeaderText = "Num"
        Me.SheetInfo_Num.Name = "SheetInfo_Num"
        Me.SheetInfo_Num.ReadOnly = True
        '
        'SheetInfo_lngSheetIndex
        '
        Me.SheetInfo_lngSheetIndex.DataPropertyName = "lngSheetIndex"
        Me.SheetInfo_lngSheetIndex.HeaderText = "lngSheetIndex"
        Me.SheetInfo_lngSheetIndex.Name = "SheetInfo_lngSheetIndex"
        Me.SheetInfo_lngSheetIndex.ReadOnly = True
        '
        'SheetInfo_length
        '
        Me.SheetInfo_length.DataPropertyName = "length"
        Me.SheetInfo_length.HeaderText = "length"
        Me.SheetInfo_length.Name = "SheetInfo_length"
        Me.SheetInfo_length.ReadOnly = True
        '
        'SheetInfo_width
        '
        Me.SheetInfo_width.DataPropertyName = "width"
        Me.SheetInfo_width.HeaderText = "width"
        Me.SheetInfo_width.Name = "SheetInfo_width"
        Me.SheetInfo_width.ReadOnly = True
        '
        'SheetInfo_dblCoveredSurface
        '
        Me.SheetInfo_dblCoveredSurface.DataPropertyName = "dblCoveredSurface"
        Me.SheetInfo_dblCoveredSurface.HeaderText = "dblCoveredSurface"
        Me.SheetInfo_dblCoveredSurface.Name = "SheetInfo_dblCoveredSurface"
        Me.SheetInfo_dblCoveredSurface.ReadOnly = True
        '
        'SheetInfo_intNoCuttings
        '
        Me.SheetInfo_intNoCuttings.DataPropertyName = "intNoCuttings"
        Me.SheetInfo_intNoCuttings.HeaderText = "intNoCuttings"
        Me.SheetInfo_intNoCuttings.Name = "SheetInfo_intNoCuttings"
        Me.SheetInfo_intNoCuttings.ReadOnly = True
        '
        'SheetInfo_intNoPieces
        '
        Me.SheetInfo_intNoPieces.DataPropertyName = "intNoPieces"
        Me.SheetInfo_intNoPieces.HeaderText = "intNoPieces"
        Me.SheetInfo_intNoPieces.Name = "SheetInfo_intNoPieces"
        Me.SheetInfo_intNoPieces.ReadOnly = True
        '
        'SheetInfo_intNoWastes
        '
        Me.SheetInfo_intNoWastes.DataPropertyName = "intNoWastes"
        Me.SheetInfo_intNoWastes.HeaderText = "intNoWastes"
        Me.SheetInfo_intNoWastes.Name = "SheetInfo_intNoWastes"
        Me.SheetInfo_intNoWastes.ReadOnly = True
        '
        'SheetInfo_cnc
        '
        Me.SheetInfo_cnc.DataPropertyName = "cnc"
        Me.SheetInfo_cnc.HeaderText = "cnc"
        Me.SheetInfo_cnc.Name = "SheetInfo_cnc"
        Me.SheetInfo_cnc.ReadOnly = True
        '
        'SheetInfo_EsbX
        '
        Me.SheetInfo_EsbX.DataPropertyName = "EsbX"
        Me.SheetInfo_EsbX.HeaderText = "EsbX"
        Me.SheetInfo_EsbX.Name = "SheetInfo_EsbX"
        Me.SheetInfo_EsbX.ReadOnly = True
        '
        'SheetInfo_EsbY
        '
        Me.SheetInfo_EsbY.DataPropertyName = "EsbY"
        Me.SheetInfo_EsbY.HeaderText = "EsbY"
        Me.SheetInfo_EsbY.Name = "SheetInfo_EsbY"
        Me.SheetInfo_EsbY.ReadOnly = True
        '
        'SheetInfoBindingSource
        '
        Me.SheetInfoBindingSource.DataMember = "FK_SheetInfo_Optimizacoes"
        Me.SheetInfoBindingSource.DataSource = Me.OptimizacoesBindingSource
        '
        'PieceDataGridView
        '
        Me.PieceDataGridView.AllowUserToAddRows = False
        Me.PieceDataGridView.AllowUserToDeleteRows = False
        Me.PieceDataGridView.AutoGenerateColumns = False
        Me.PieceDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PieceDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Piece_ID_Piece, Me.Piece_Id_SheetInfo, Me.Piece_Num, Me.Piece_TopX, Me.Piece_TopY, Me.Piece_BottomX, Me.Piece_BottomY, Me.Piece_DemandIndex, Me.Piece_ExternalIndex})
        Me.PieceDataGridView.DataSource = Me.PieceBindingSource
        Me.PieceDataGridView.Location = New System.Drawing.Point(12, 253)
        Me.PieceDataGridView.Name = "PieceDataGridView"
        Me.PieceDataGridView.ReadOnly = True
        Me.PieceDataGridView.Size = New System.Drawing.Size(1024, 80)
        Me.PieceDataGridView.TabIndex = 2
        Me.PieceDataGridView.Visible = False
        '
        'Piece_ID_Piece
        '
        Me.Piece_ID_Piece.DataPropertyName = "ID_Piece"
        Me.Piece_ID_Piece.HeaderText = "ID_Piece"
        Me.Piece_ID_Piece.Name = "Piece_ID_Piece"
        Me.Piece_ID_Piece.ReadOnly = True
        '
        'Piece_Id_SheetInfo
        '
        Me.Piece_Id_SheetInfo.DataPropertyName = "Id_SheetInfo"
        Me.Piece_Id_SheetInfo.HeaderText = "Id_SheetInfo"
        Me.Piece_Id_SheetInfo.Name = "Piece_Id_SheetInfo"
        Me.Piece_Id_SheetInfo.ReadOnly = True
        '
        'Piece_Num
        '
        Me.Piece_Num.DataPropertyName = "Num"
        Me.Piece_Num.HeaderText = "Num"
        Me.Piece_Num.Name = "Piece_Num"
        Me.Piece_Num.ReadOnly = True
        '
        'Piece_TopX
        '
        Me.Piece_TopX.DataPropertyName = "TopX"
        Me.Piece_TopX.HeaderText = "TopX"
        Me.Piece_TopX.Name = "Piece_TopX"
        Me.Piece_TopX.ReadOnly = True
        '
        'Piece_TopY
        '
        Me.Piece_TopY.DataPropertyName = "TopY"
        Me.Piece_TopY.HeaderText = "TopY"
        Me.Piece_TopY.Name = "Piece_TopY"
        Me.Piece_TopY.ReadOnly = True
        '
        'Piece_BottomX
        '
        Me.Piece_BottomX.DataPropertyName = "BottomX"
        Me.Piece_BottomX.HeaderText = "BottomX"
        Me.Piece_BottomX.Name = "Piece_BottomX"
        Me.Piece_BottomX.ReadOnly = True
        '
        'Piece_BottomY
        '
        Me.Piece_BottomY.DataPropertyName = "BottomY"
        Me.Piece_BottomY.HeaderText = "BottomY"
        Me.Piece_BottomY.Name = "Piece_BottomY"
        Me.Piece_BottomY.ReadOnly = True
        '
        'Piece_DemandIndex
        '
        Me.Piece_DemandIndex.DataPropertyName = "DemandIndex"
        Me.Piece_DemandIndex.HeaderText = "DemandIndex"
        Me.Piece_DemandIndex.Name = "Piece_DemandIndex"
        Me.Piece_DemandIndex.ReadOnly = True
        '
        'Piece_ExternalIndex
        '
        Me.Piece_ExternalIndex.DataPropertyName = "ExternalIndex"
        Me.Piece_ExternalIndex.HeaderText = "ExternalIndex"
        Me.Piece_ExternalIndex.Name = "Piece_ExternalIndex"
        Me.Piece_ExternalIndex.ReadOnly = True
        '
        'PieceBindingSource
        '
        Me.PieceBindingSource.DataMember = "FK_Piece_Optimizacoes"
        Me.PieceBindingSource.DataSource = Me.SheetInfoBindingSource
        '
        'WasteDataGridView
        '
        Me.WasteDataGridView.AllowUserToAddRows = False
        Me.WasteDataGridView.AllowUserToDeleteRows = False
        Me.WasteDataGridView.AutoGenerateColumns = False
        Me.WasteDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.WasteDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Waste_Id_Waste, Me.Waste_Num, Me.Waste_TopX, Me.Waste_TopY, Me.Waste_BottomX, Me.Waste_BottomY, Me.Waste_Id_Sheet_Info})
        Me.WasteDataGridView.DataSource = Me.WasteBindingSource
        Me.WasteDataGridView.Location = New System.Drawing.Point(12, 339)
        Me.WasteDataGridView.Name = "WasteDataGridView"
        Me.WasteDataGridView.ReadOnly = True
        Me.WasteDataGridView.Size = New System.Drawing.Size(1024, 80)
        Me.WasteDataGridView.TabIndex = 3
        Me.WasteDataGridView.Visible = False
        '
        'Waste_Id_Waste
        '
        Me.Waste_Id_Waste.DataPropertyName = "Id_Waste"
        Me.Waste_Id_Waste.HeaderText = "Id_Waste"
        Me.Waste_Id_Waste.Name = "Waste_Id_Waste"
        Me.Waste_Id_Waste.ReadOnly = True
        '
        'Waste_Num
        '
        Me.Waste_Num.DataPropertyName = "Num"
        Me.Waste_Num.HeaderText = "Num"
        Me.Waste_Num.Name = "Waste_Num"
        Me.Waste_Num.ReadOnly = True
        '
        'Waste_TopX
        '
        Me.Waste_TopX.DataPropertyName = "TopX"
        Me.Waste_TopX.HeaderText = "TopX"
        Me.Waste_TopX.Name = "Waste_TopX"
        Me.Waste_TopX.ReadOnly = True
        '
        'Waste_TopY
        '
        Me.Waste_TopY.DataPropertyName = "TopY"
        Me.Waste_TopY.HeaderText = "TopY"
        Me.Waste_TopY.Name = "Waste_TopY"
        Me.Waste_TopY.ReadOnly = True
        '
        'Waste_BottomX
        '
        Me.Waste_BottomX.DataPropertyName = "BottomX"
        Me.Waste_BottomX.HeaderText = "BottomX"
        Me.Waste_BottomX.Name = "Waste_BottomX"
        Me.Waste_BottomX.ReadOnly = True
        '
        'Waste_BottomY
        '
        Me.Waste_BottomY.DataPropertyName = "BottomY"
        Me.Waste_BottomY.HeaderText = "BottomY"
        Me.Waste_BottomY.Name = "Waste_BottomY"
        Me.Waste_BottomY.ReadOnly = True
        '
        'Waste_Id_Sheet_Info
        '
        Me.Waste_Id_Sheet_Info.DataPropertyName = "Id_Sheet_Info"
        Me.Waste_Id_Sheet_Info.HeaderText = "Id_Sheet_Info"
        Me.Waste_Id_Sheet_Info.Name = "Waste_Id_Sheet_Info"
        Me.Waste_Id_Sheet_Info.ReadOnly = True
        '
        'WasteBindingSource
        '
        Me.WasteBindingSource.DataMember = "FK_Waste_SheetInfo"
        Me.WasteBindingSource.DataSource = Me.SheetInfoBindingSource
        '
        'CutDataGridView
        '
        Me.CutDataGridView.AllowUserToAddRows = False
        Me.CutDataGridView.AllowUserToDeleteRows = False
        Me.CutDataGridView.AutoGenerateColumns = False
        Me.CutDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CutDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Cut_ID_Cut, Me.Cut_Num, Me.Cut_ID_Lote, Me.Cut_Sheet, Me.Cut_TopX, Me.Cut_TopY, Me.Cut_BottomX, Me.Cut_BottomY, Me.Cut_Thickness, Me.Cut_Id_Sheet_Info})
        Me.CutDataGridView.DataSource = Me.CutBindingSource
        Me.CutDataGridView.Location = New System.Drawing.Point(12, 425)
        Me.CutDataGridView.Name = "CutDataGridView"
        Me.CutDataGridView.ReadOnly = True
        Me.CutDataGridView.Size = New System.Drawing.Size(488, 85)
        Me.CutDataGridView.TabIndex = 4
        Me.CutDataGridView.Visible = False
        '
        'Cut_ID_Cut
        '
        Me.Cut_ID_Cut.DataPropertyName = "ID_Cut"
        Me.Cut_ID_Cut.HeaderText = "ID_Cut"
        Me.Cut_ID_Cut.Name = "Cut_ID_Cut"
        Me.Cut_ID_Cut.ReadOnly = True
        '
        'Cut_Num
        '
        Me.Cut_Num.DataPropertyName = "Num"
        Me.Cut_Num.HeaderText = "Num"
        Me.Cut_Num.Name = "Cut_Num"
        Me.Cut_Num.ReadOnly = True
        '
        'Cut_ID_Lote
        '
        Me.Cut_ID_Lote.DataPropertyName = "ID_Lote"
        Me.Cut_ID_Lote.HeaderText = "ID_Lote"
        Me.Cut_ID_Lote.Name = "Cut_ID_Lote"
        Me.Cut_ID_Lote.ReadOnly = True
        '
        'Cut_Sheet
        '
        Me.Cut_Sheet.DataPropertyName = "Sheet"
        Me.Cut_Sheet.HeaderText = "Sheet"
        Me.Cut_Sheet.Name = "Cut_Sheet"
        Me.Cut_Sheet.ReadOnly = True
        '
        'Cut_TopX
        '
        Me.Cut_TopX.DataPropertyName = "TopX"
        Me.Cut_TopX.HeaderText = "TopX"
        Me.Cut_TopX.Name = "Cut_TopX"
        Me.Cut_TopX.ReadOnly = True
        '
        'Cut_TopY
        '
        Me.Cut_TopY.DataPropertyName = "TopY"
        Me.Cut_TopY.HeaderText = "TopY"
        Me.Cut_TopY.Name = "Cut_TopY"
        Me.Cut_TopY.ReadOnly = True
        '
        'Cut_BottomX
        '
        Me.Cut_BottomX.DataPropertyName = "BottomX"
        Me.Cut_BottomX.HeaderText = "BottomX"
        Me.Cut_BottomX.Name = "Cut_BottomX"
        Me.Cut_BottomX.ReadOnly = True
        '
        'Cut_BottomY
        '
        Me.Cut_BottomY.DataPropertyName = "BottomY"
        Me.Cut_BottomY.HeaderText = "BottomY"
        Me.Cut_BottomY.Name = "Cut_BottomY"
        Me.Cut_BottomY.ReadOnly = True
        '
        'Cut_Thickness
        '
        Me.Cut_Thickness.DataPropertyName = "Thickness"
        Me.Cut_Thickness.HeaderText = "Thickness"
        Me.Cut_Thickness.Name = "Cut_Thickness"
        Me.Cut_Thickness.ReadOnly = True
        '
        'Cut_Id_Sheet_Info
        '
        Me.Cut_Id_Sheet_Info.DataPropertyName = "Id_Sheet_Info"
        Me.Cut_Id_Sheet_Info.HeaderText = "Id_Sheet_Info"
        Me.Cut_Id_Sheet_Info.Name = "Cut_Id_Sheet_Info"
        Me.Cut_Id_Sheet_Info.ReadOnly = True
        '
        'CutBindingSource
        '
        Me.CutBindingSource.DataMember = "FK_Cut_SheetInfo"
        Me.CutBindingSource.DataSource = Me.SheetInfoBindingSource
        '
        'lbWaste
        '
        Me.lbWaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbWaste.FormattingEnabled = True
        Me.lbWaste.Location = New System.Drawing.Point(534, 2)
        Me.lbWaste.Name = "lbWaste"
        Me.lbWaste.Size = New System.Drawing.Size(91, 43)
        Me.lbWaste.TabIndex = 8
        '
        'txtCnc
        '
        Me.txtCnc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCnc.Location = New System.Drawing.Point(577, 27)
        Me.txtCnc.Name = "txtCnc"
        Me.txtCnc.Size = New System.Drawing.Size(36, 13)
        Me.txtCnc.TabIndex = 10
        Me.txtCnc.Text = "txtcnc"
        '
        'GridFormaLinha
        '
        Me.GridFormaLinha.AllowUserToAddRows = False
        Me.GridFormaLinha.AllowUserToDeleteRows = False
        Me.GridFormaLinha.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridFormaLinha.Location = New System.Drawing.Point(773, 425)
        Me.GridFormaLinha.Name = "GridFormaLinha"
        Me.GridFormaLinha.ReadOnly = True
        Me.GridFormaLinha.Size = New System.Drawing.Size(263, 85)
        Me.GridFormaLinha.TabIndex = 12
        Me.GridFormaLinha.Visible = False
        '
        'LOTES_LNDataGridView
        '
        Me.LOTES_LNDataGridView.AllowUserToAddRows = False
        Me.LOTES_LNDataGridView.AllowUserToDeleteRows = False
        Me.LOTES_LNDataGridView.AutoGenerateColumns = False
        Me.LOTES_LNDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LOTES_LNDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Lotes_LN_Cod_OP, Me.Lotes_LN_Cod_Linha, Me.Lotes_LN_Med_X, Me.Lotes_LN_Med_Y, Me.Lotes_LN_QuantVD, Me.Lotes_LN_CodForma})
        Me.LOTES_LNDataGridView.DataSource = Me.LOTES_LNBindingSource
        Me.LOTES_LNDataGridView.Location = New System.Drawing.Point(39, 512)
        Me.LOTES_LNDataGridView.Name = "LOTES_LNDataGridView"
        Me.LOTES_LNDataGridView.ReadOnly = True
        Me.LOTES_LNDataGridView.Size = New System.Drawing.Size(890, 90)
        Me.LOTES_LNDataGridView.TabIndex = 13
        Me.LOTES_LNDataGridView.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Cod_Auto"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cod_Auto"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Cod_Lote"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cod_Lote"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'Lotes_LN_Cod_OP
        '
        Me.Lotes_LN_Cod_OP.DataPropertyName = "Cod_OP"
        Me.Lotes_LN_Cod_OP.HeaderText = "Cod_OP"
        Me.Lotes_LN_Cod_OP.Name = "Lotes_LN_Cod_OP"
        Me.Lotes_LN_Cod_OP.ReadOnly = True
        '
        'Lotes_LN_Cod_Linha
        '
        Me.Lotes_LN_Cod_Linha.DataPropertyName = "Cod_Linha"
        Me.Lotes_LN_Cod_Linha.HeaderText = "Cod_Linha"
        Me.Lotes_LN_Cod_Linha.Name = "Lotes_LN_Cod_Linha"
        Me.Lotes_LN_Cod_Linha.ReadOnly = True
        '
        'Lotes_LN_Med_X
        '
        Me.Lotes_LN_Med_X.DataPropertyName = "Med_X"
        Me.Lotes_LN_Med_X.HeaderText = "Med_X"
        Me.Lotes_LN_Med_X.Name = "Lotes_LN_Med_X"
        Me.Lotes_LN_Med_X.ReadOnly = True
        '
        'Lotes_LN_Med_Y
        '
        Me.Lotes_LN_Med_Y.DataPropertyName = "Med_Y"
        Me.Lotes_LN_Med_Y.HeaderText = "Med_Y"
        Me.Lotes_LN_Med_Y.Name = "Lotes_LN_Med_Y"
        Me.Lotes_LN_Med_Y.ReadOnly = True
        '
        'Lotes_LN_QuantVD
        '
        Me.Lotes_LN_QuantVD.DataPropertyName = "Quantidade"
        Me.Lotes_LN_QuantVD.HeaderText = "Quantidade"
        Me.Lotes_LN_QuantVD.Name = "Lotes_LN_QuantVD"
        Me.Lotes_LN_QuantVD.ReadOnly = True
        '
        'Lotes_LN_CodForma
        '
        Me.Lotes_LN_CodForma.DataPropertyName = "CodForma"
        Me.Lotes_LN_CodForma.HeaderText = "CodForma"
        Me.Lotes_LN_CodForma.Name = "Lotes_LN_CodForma"
        Me.Lotes_LN_CodForma.ReadOnly = True
        '
        'LOTES_LNBindingSource
        '
        Me.LOTES_LNBindingSource.DataMember = "LOTES_LN"
        Me.LOTES_LNBindingSource.DataSource = Me.BrirobexDataset
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lblLote)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblchapa)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblLenxWid)
        Me.Panel1.Controls.Add(Me.tbUtilizedSurface)
        Me.Panel1.Controls.Add(Me.lblProduto)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lbWaste)
        Me.Panel1.Controls.Add(Me.txtCnc)
        Me.Panel1.Controls.Add(Me.RotatingLabel1)
        Me.Panel1.Location = New System.Drawing.Point(266, 608)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(630, 49)
        Me.Panel1.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(164, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Lote :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLote
        '
        Me.lblLote.AutoSize = True
        Me.lblLote.Location = New System.Drawing.Point(210, 27)
        Me.lblLote.Name = "lblLote"
        Me.lblLote.Size = New System.Drawing.Size(39, 13)
        Me.lblLote.TabIndex = 28
        Me.lblLote.Text = "Label1"
        Me.lblLote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Produto :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(318, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Chapa Actual"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Aproveitamento :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblchapa
        '
        Me.lblchapa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblchapa.AutoSize = True
        Me.lblchapa.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblchapa.Location = New System.Drawing.Point(315, 21)
        Me.lblchapa.Name = "lblchapa"
        Me.lblchapa.Size = New System.Drawing.Size(97, 25)
        Me.lblchapa.TabIndex = 21
        Me.lblchapa.Text = "999/999"
        Me.lblchapa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(170, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Medidas :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLenxWid
        '
        Me.lblLenxWid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLenxWid.AutoSize = True
        Me.lblLenxWid.Location = New System.Drawing.Point(232, 5)
        Me.lblLenxWid.Name = "lblLenxWid"
        Me.lblLenxWid.Size = New System.Drawing.Size(66, 13)
        Me.lblLenxWid.TabIndex = 19
        Me.lblLenxWid.Text = "6000 x 3210"
        Me.lblLenxWid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbUtilizedSurface
        '
        Me.tbUtilizedSurface.AutoSize = True
        Me.tbUtilizedSurface.Location = New System.Drawing.Point(106, 27)
        Me.tbUtilizedSurface.Name = "tbUtilizedSurface"
        Me.tbUtilizedSurface.Size = New System.Drawing.Size(39, 13)
        Me.tbUtilizedSurface.TabIndex = 20
        Me.tbUtilizedSurface.Text = "Label1"
        Me.tbUtilizedSurface.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProduto
        '
        Me.lblProduto.AutoSize = True
        Me.lblProduto.Location = New System.Drawing.Point(62, 5)
        Me.lblProduto.Name = "lblProduto"
        Me.lblProduto.Size = New System.Drawing.Size(54, 13)
        Me.lblProduto.TabIndex = 25
        Me.lblProduto.Text = "lblProduto"
        Me.lblProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(442, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Desperdicios :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RotatingLabel1
        '
        Me.RotatingLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RotatingLabel1.Location = New System.Drawing.Point(550, 27)
        Me.RotatingLabel1.Name = "RotatingLabel1"
        Me.RotatingLabel1.quadrantMode = False
        Me.RotatingLabel1.rotationAngle = 0
        Me.RotatingLabel1.Size = New System.Drawing.Size(21, 12)
        Me.RotatingLabel1.TabIndex = 27
        Me.RotatingLabel1.Text = "RotatingLabel1"
        '
        'Picture1
        '
        Me.Picture1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(1064, 606)
        Me.Picture1.TabIndex = 6
        Me.Picture1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources.Menu
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnFirst, Me.btnPrevious, Me.btnNext, Me.btnLast, Me.ToolStripButton5, Me.btnTerminar, Me.btnCancelar, Me.BtnExportOpt})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 606)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1064, 55)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnFirst
        '
        Me.btnFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFirst.Image = My.Resources.Resources._1uparrow
        Me.btnFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(52, 52)
        Me.btnFirst.Text = "Primeira Chapa"
        '
        'btnPrevious
        '
        Me.btnPrevious.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrevious.Image = My.Resources.Resources.left
        Me.btnPrevious.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(52, 52)
        Me.btnPrevious.Text = "Anterior"
        '
        'btnNext
        '
        Me.btnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNext.Image = My.Resources.Resources.right2
        Me.btnNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(52, 52)
        Me.btnNext.Text = "Seguinte"
        '
        'btnLast
        '
        Me.btnLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnLast.Image = My.Resources.Resources._1downarrow
        Me.btnLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(52, 52)
        Me.btnLast.Text = "Ultima Chapa"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.configure
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(52, 52)
        Me.ToolStripButton5.Text = "Configurações"
        '
        'btnTerminar
        '
        Me.btnTerminar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnTerminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTerminar.Image = My.Resources.Resources.agt_action_success
        Me.btnTerminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTerminar.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.btnTerminar.Name = "btnTerminar"
        Me.btnTerminar.Size = New System.Drawing.Size(52, 52)
        Me.btnTerminar.Text = "Terminar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Image = My.Resources.Resources.button_cancel
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(52, 52)
        Me.btnCancelar.Text = "Cancelar"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'IdAutoDataGridViewTextBoxColumn
        '
        Me.IdAutoDataGridViewTextBoxColumn.DataPropertyName = "Id_Auto"
        Me.IdAutoDataGridViewTextBoxColumn.HeaderText = "Id_Auto"
        Me.IdAutoDataGridViewTextBoxColumn.Name = "IdAutoDataGridViewTextBoxColumn"
        Me.IdAutoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'IdLoteDataGridViewTextBoxColumn
        '
        Me.IdLoteDataGridViewTextBoxColumn.DataPropertyName = "Id_Lote"
        Me.IdLoteDataGridViewTextBoxColumn.HeaderText = "Id_Lote"
        Me.IdLoteDataGridViewTextBoxColumn.Name = "IdLoteDataGridViewTextBoxColumn"
        '
        'ChapaDataGridViewTextBoxColumn
        '
        Me.ChapaDataGridViewTextBoxColumn.DataPropertyName = "Chapa"
        Me.ChapaDataGridViewTextBoxColumn.HeaderText = "Chapa"
        Me.ChapaDataGridViewTextBoxColumn.Name = "ChapaDataGridViewTextBoxColumn"
        '
        'PecaDataGridViewTextBoxColumn
        '
        Me.PecaDataGridViewTextBoxColumn.DataPropertyName = "Peca"
        Me.PecaDataGridViewTextBoxColumn.HeaderText = "Peca"
        Me.PecaDataGridViewTextBoxColumn.Name = "PecaDataGridViewTextBoxColumn"
        '
        'CncTXDataGridViewTextBoxColumn
        '
        Me.CncTXDataGridViewTextBoxColumn.DataPropertyName = "cncTX"
        Me.CncTXDataGridViewTextBoxColumn.HeaderText = "cncTX"
        Me.CncTXDataGridViewTextBoxColumn.Name = "CncTXDataGridViewTextBoxColumn"
        '
        'CncTYDataGridViewTextBoxColumn
        '
        Me.CncTYDataGridViewTextBoxColumn.DataPropertyName = "cncTY"
        Me.CncTYDataGridViewTextBoxColumn.HeaderText = "cncTY"
        Me.CncTYDataGridViewTextBoxColumn.Name = "CncTYDataGridViewTextBoxColumn"
        '
        'CncBXDataGridViewTextBoxColumn
        '
        Me.CncBXDataGridViewTextBoxColumn.DataPropertyName = "cncBX"
        Me.CncBXDataGridViewTextBoxColumn.HeaderText = "cncBX"
        Me.CncBXDataGridViewTextBoxColumn.Name = "CncBXDataGridViewTextBoxColumn"
        '
        'CncBYDataGridViewTextBoxColumn
        '
        Me.CncBYDataGridViewTextBoxColumn.DataPropertyName = "cncBY"
        Me.CncBYDataGridViewTextBoxColumn.HeaderText = "cncBY"
        Me.CncBYDataGridViewTextBoxColumn.Name = "CncBYDataGridViewTextBoxColumn"
        '
        'OptimizacoesTableAdapter
        '
        Me.OptimizacoesTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.ABRVDOCSTableAdapter = Nothing
        Me.TableAdapterManager.AGDIMENSIONAISTableAdapter = Nothing
        Me.TableAdapterManager.AGFORMASTableAdapter = Nothing
        Me.TableAdapterManager.AGRAVAMENTOS_LINHATableAdapter = Nothing
        Me.TableAdapterManager.ARMAZENSTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.BANCOSTableAdapter = Nothing
        Me.TableAdapterManager.CAPACIDADES_PRODTableAdapter = Nothing
        Me.TableAdapterManager.CATEGORIASTableAdapter = Nothing
        Me.TableAdapterManager.CAVALETESTableAdapter = Nothing
        Me.TableAdapterManager.CENTROSCUSTOSTableAdapter = Nothing
        Me.TableAdapterManager.CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter = Nothing
        Me.TableAdapterManager.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter = Nothing
        Me.TableAdapterManager.COND_PAGAMENTOTableAdapter = Nothing
        Me.TableAdapterManager.CONFIGURACOESTableAdapter = Nothing
        Me.TableAdapterManager.CONTACTOSTableAdapter = Nothing
        Me.TableAdapterManager.CONTAS_SNCTableAdapter = Nothing
        Me.TableAdapterManager.CORESTableAdapter = Nothing
        Me.TableAdapterManager.CutTableAdapter = Me.CutTableAdapter
        Me.TableAdapterManager.DELETEPASSTableAdapter = Nothing
        Me.TableAdapterManager.DEPARTAMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.DESCONTOS_CLIENTES_WORKSTableAdapter = Nothing
        Me.TableAdapterManager.DOCFINAL_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCFINAL_LNTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_BTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_LNTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_2TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_3TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LNTableAdapter = Nothing
        Me.TableAdapterManager.EMPRESA1TableAdapter = Nothing
        Me.TableAdapterManager.EMPRESATableAdapter = Nothing
        Me.TableAdapterManager.ESTORCAMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.FABRICANTES_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.FUNCIONARIOSTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_TRABALHOSTableAdapter = Nothing
        Me.TableAdapterManager.ISENCOES_IVATableAdapter = Nothing
        Me.TableAdapterManager.LETRAS_CBTableAdapter = Nothing
        Me.TableAdapterManager.LETRAS_FOR_CBTableAdapter = Nothing
        Me.TableAdapterManager.LETRAS_FOR_LNTableAdapter = Nothing
        Me.TableAdapterManager.LETRAS_LNTableAdapter = Nothing
        Me.TableAdapterManager.LINHA_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_LNTableAdapter = Me.LOTES_LNTableAdapter
        Me.TableAdapterManager.LOTES_TEMP_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_TEMP_LNTableAdapter = Nothing
        Me.TableAdapterManager.Lotes_Tempera_CBTableAdapter = Nothing
        Me.TableAdapterManager.Lotes_Tempera_LNTableAdapter = Nothing
        Me.TableAdapterManager.MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.MODO_CALCULOTableAdapter = Nothing
        Me.TableAdapterManager.ModulosTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.NEW_TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.NEW_TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.OBRASTableAdapter = Nothing
        Me.TableAdapterManager.ON_USERS2TableAdapter = Nothing
        Me.TableAdapterManager.OptimizacoesTableAdapter = Me.OptimizacoesTableAdapter
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTOS_COMISSOES_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTOS_COMISSOES_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAISESTableAdapter = Nothing
        Me.TableAdapterManager.PERFIL_VD_DOCUMENTOTableAdapter = Nothing
        Me.TableAdapterManager.PieceTableAdapter = Me.PieceTableAdapter
        Me.TableAdapterManager.PRODUTOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOS_FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOSTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_LNTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_LNTableAdapter = Nothing
        Me.TableAdapterManager.RINCAO_VD_DOCUMENTOTableAdapter = Nothing
        Me.TableAdapterManager.SERIES_DOCTableAdapter = Nothing
        Me.TableAdapterManager.SheetInfoTableAdapter = Me.SheetInfoTableAdapter
        Me.TableAdapterManager.SMSSTableAdapter = Nothing
        Me.TableAdapterManager.STOCKLOTESTableAdapter = Nothing
        Me.TableAdapterManager.SUB_MOLDESTableAdapter = Nothing
        Me.TableAdapterManager.TABELA_MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.TABELA_MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.TALAO_DEPOSITO_CBTableAdapter = Nothing
        Me.TableAdapterManager.TALAO_DEPOSITO_LNTableAdapter = Nothing
        Me.TableAdapterManager.TBPRECOS_CBTableAdapter = Nothing
        Me.TableAdapterManager.TBPRECOS_LNTableAdapter = Nothing
        Me.TableAdapterManager.TIPO_MOEDATableAdapter = Nothing
        Me.TableAdapterManager.TIPO_RAPPELTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_CLIENTETableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DESCONTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DESPESASTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DOCUMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_IVATableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_PRODUTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_TRANSFORMTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.UMEDIDATableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.VIATURASTableAdapter = Nothing
        Me.TableAdapterManager.WasteTableAdapter = Me.WasteTableAdapter
        Me.TableAdapterManager.ZONASTableAdapter = Nothing
        '
        'CutTableAdapter
        '
        Me.CutTableAdapter.ClearBeforeFill = True
        '
        'LOTES_LNTableAdapter
        '
        Me.LOTES_LNTableAdapter.ClearBeforeFill = True
        '
        'PieceTableAdapter
        '
        Me.PieceTableAdapter.ClearBeforeFill = True
        '
        'SheetInfoTableAdapter
        '
        Me.SheetInfoTableAdapter.ClearBeforeFill = True
        '
        'WasteTableAdapter
        '
        Me.WasteTableAdapter.ClearBeforeFill = True
        '
        'BtnExportOpt
        '
        Me.BtnExportOpt.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BtnExportOpt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExportOpt.Image = My.Resources.Resources.exportOpti
        Me.BtnExportOpt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExportOpt.Name = "BtnExportOpt"
        Me.BtnExportOpt.Size = New System.Drawing.Size(52, 52)
        Me.BtnExportOpt.Text = "Exportar Optimização"
        '
        'fmOptiview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1064, 661)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LOTES_LNDataGridView)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.CutDataGridView)
        Me.Controls.Add(Me.WasteDataGridView)
        Me.Controls.Add(Me.PieceDataGridView)
        Me.Controls.Add(Me.SheetInfoDataGridView)
        Me.Controls.Add(Me.OptimizacoesDataGridView)
        Me.Controls.Add(Me.GridFormaLinha)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fmOptiview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optiview"
        CType(Me.OptimizacoesDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptimizacoesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SheetInfoDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SheetInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PieceDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PieceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WasteDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WasteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CutDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFormaLinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_LNDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTES_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
