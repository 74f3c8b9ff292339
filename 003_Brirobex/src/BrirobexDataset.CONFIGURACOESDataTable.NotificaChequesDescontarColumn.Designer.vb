Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CONFIGURACOESDataTable
        Inherits Global.System.Data.TypedTableBase(Of CONFIGURACOESRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NotificaChequesDescontarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotificaChequesDescontar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NotificaLetrasVencerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotificaLetrasVencer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NotificaLetrasReformarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotificaLetrasReformar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataNotificacaoChequesDepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataNotificacaoChequesDep
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataNotificacaoChequesDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataNotificacaoChequesDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataNotificacaoLetrasVenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataNotificacaoLetrasVen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataNotificacaoLetrasRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataNotificacaoLetrasRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MoedaSecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoedaSec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ChapaStockOrcamentosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChapaStockOrcamentos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property StockFIFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockFIFO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property StockLIFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockLIFO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Usar_Lote_Interno_PecasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsar_Lote_Interno_Pecas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Desconta_Cons_VDuploColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesconta_Cons_VDuplo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Actualiza_Cambio_AutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualiza_Cambio_Auto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vendedor_DefaultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendedor_Default
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CONFIGURACOESRow
            Get
                Return CType(Me.Rows(index),CONFIGURACOESRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CONFIGURACOESRowChanging As CONFIGURACOESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CONFIGURACOESRowChanged As CONFIGURACOESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CONFIGURACOESRowDeleting As CONFIGURACOESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CONFIGURACOESRowDeleted As CONFIGURACOESRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCONFIGURACOESRow(ByVal row As CONFIGURACOESRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCONFIGURACOESRow( _
                    ByVal Usar_Planning As Boolean,  _
                    ByVal Usar_Agravamentos As Boolean,  _
                    ByVal AgrDimensionaisMin As Decimal,  _
                    ByVal Ins_Abrev_Docs As Boolean,  _
                    ByVal Ins_Ano_Docs As Boolean,  _
                    ByVal Var_Peso_Vidro As Decimal,  _
                    ByVal Vd_Duplo_Preco_Base As Decimal,  _
                    ByVal AllowZcut As Boolean,  _
                    ByVal Forca_Vertical As Boolean,  _
                    ByVal Mostra_Medidas As Boolean,  _
                    ByVal Mostra_Posicao As Boolean,  _
                    ByVal Mostra_OP As Boolean,  _
                    ByVal Maquina_Esquerda As Boolean,  _
                    ByVal Forca_Horizontal As Boolean,  _
                    ByVal Horizontal_Vertical As Boolean,  _
                    ByVal Maquina_Direita As Boolean,  _
                    ByVal Forca_Tamanho As Boolean,  _
                    ByVal AgrEnergetico As Decimal,  _
                    ByVal Mostra_Numeracao As Boolean,  _
                    ByVal Vd_Duplo_Base As String,  _
                    ByVal Caixa_base As String,  _
                    ByVal LocReports As String,  _
                    ByVal LocReportsExpress As String,  _
                    ByVal Vd_Triplo_Base As String,  _
                    ByVal Caixa_Trp_Base As String,  _
                    ByVal Vd_Trp_Preco_Base As Decimal,  _
                    ByVal ArtigoLivre As String,  _
                    ByVal LigarContabilidade As Boolean,  _
                    ByVal AreaVSmin As Decimal,  _
                    ByVal AreaVTmin As Decimal,  _
                    ByVal ExportCurso As Boolean,  _
                    ByVal Actualiza_Automatico As Boolean,  _
                    ByVal BuildID As String,  _
                    ByVal Pasta_Actual As String,  _
                    ByVal dta As String,  _
                    ByVal dtv As String,  _
                    ByVal dti As String,  _
                    ByVal Desbloquear As String,  _
                    ByVal DesbloqueiaCurso As Boolean,  _
                    ByVal Contabilidade As String,  _
                    ByVal ContPath As String,  _
                    ByVal Controla_Stock_Compra As Boolean,  _
                    ByVal SDLotes As Boolean,  _
                    ByVal PrintDocSeccao As Boolean,  _
                    ByVal PCorte As Boolean,  _
                    ByVal PDuplo As Boolean,  _
                    ByVal PTempera As Boolean,  _
                    ByVal VID As String,  _
                    ByVal strInforap As String,  _
                    ByVal GravaCurso As Boolean,  _
                    ByVal IIO As Boolean,  _
                    ByVal ArredondaCm As Boolean,  _
                    ByVal TConhece As Boolean,  _
                    ByVal MinTemperado As Decimal,  _
                    ByVal AgrAMVS As Integer,  _
                    ByVal LimAgrAMVS As Decimal,  _
                    ByVal AgrAMVD As Integer,  _
                    ByVal LimAgrAMVD As Decimal,  _
                    ByVal AgrAMVT As Integer,  _
                    ByVal LimAgrAMVT As Decimal,  _
                    ByVal AgrAMVTMP As Integer,  _
                    ByVal LimAgrAMVTMP As Decimal,  _
                    ByVal AgravaWorks As Boolean,  _
                    ByVal DescontosTotais As Boolean,  _
                    ByVal AgravaAcum As Boolean,  _
                    ByVal ArredondaCmWorks As Boolean,  _
                    ByVal GravaLinhaCurso As Boolean,  _
                    ByVal DescontosTProd As Boolean,  _
                    ByVal PrintOpt As Boolean,  _
                    ByVal PdfPrinter As String,  _
                    ByVal CreditPass As String,  _
                    ByVal DesbloqueiaCliente As String,  _
                    ByVal AreaMinPrecoBase As Boolean,  _
                    ByVal BloqCliAutoLmCredito As Boolean,  _
                    ByVal PassConfs As String,  _
                    ByVal PassEditDoc As String,  _
                    ByVal Corta_Vidros_Extra As Boolean,  _
                    ByVal Usar_Lote_Interno As Boolean,  _
                    ByVal Percent_Extra As Integer,  _
                    ByVal PBackup As String,  _
                    ByVal PBackupLocal As String,  _
                    ByVal PPO As Boolean,  _
                    ByVal FS_Paga As Boolean,  _
                    ByVal CGuiasWBS As Boolean,  _
                    ByVal SubUserAT As String,  _
                    ByVal SubUserATpwd As String,  _
                    ByVal pwdCertPFX As String,  _
                    ByVal CGuias_ON As Boolean,  _
                    ByVal ServerAT As String,  _
                    ByVal CntDm As String,  _
                    ByVal QtdActualTotal As Boolean,  _
                    ByVal MarcarFimPedido As Boolean,  _
                    ByVal SimbMoeda As String,  _
                    ByVal ReStockAuto As Boolean,  _
                    ByVal DescStockAuto As Boolean,  _
                    ByVal Desconto_Topos_RT As Integer,  _
                    ByVal Desconto_Topos_INC As Integer,  _
                    ByVal Entidade As String,  _
                    ByVal SubEntidade As String,  _
                    ByVal Gerar_Ref_MB As Boolean,  _
                    ByVal Factura_Multiplos As Boolean,  _
                    ByVal Multiplo_Simples As Decimal,  _
                    ByVal Multiplo_Duplo As Decimal,  _
                    ByVal Multiplo_Triplo As Decimal,  _
                    ByVal Multiplo_Temperado As Decimal,  _
                    ByVal Multiplo_Impresso As Decimal,  _
                    ByVal AreaVImin As Decimal,  _
                    ByVal AgrAMVI As Integer,  _
                    ByVal LimAgrAMVI As Decimal,  _
                    ByVal AreaVLmin As Decimal,  _
                    ByVal AgrAMVL As Integer,  _
                    ByVal LimAgrAMVL As Decimal,  _
                    ByVal Multiplo_Laminado As Decimal,  _
                    ByVal Desconta_Topos_Perfil As Boolean,  _
                    ByVal SMTP As String,  _
                    ByVal FROMEMAIL As String,  _
                    ByVal USERNAME As String,  _
                    ByVal USERPASS As String,  _
                    ByVal EMAILNOTIFICAR As String,  _
                    ByVal NotificaChequesDepositar As Boolean,  _
                    ByVal NotificaChequesDescontar As Boolean,  _
                    ByVal NotificaLetrasVencer As Boolean,  _
                    ByVal NotificaLetrasReformar As Boolean,  _
                    ByVal DataNotificacaoChequesDep As String,  _
                    ByVal DataNotificacaoChequesDesc As String,  _
                    ByVal DataNotificacaoLetrasVen As String,  _
                    ByVal DataNotificacaoLetrasRef As String,  _
                    ByVal MoedaSec As String,  _
                    ByVal ChapaStockOrcamentos As Integer,  _
                    ByVal StockFIFO As Boolean,  _
                    ByVal StockLIFO As Boolean,  _
                    ByVal Usar_Lote_Interno_Pecas As Boolean,  _
                    ByVal Desconta_Cons_VDuplo As Boolean,  _
                    ByVal Actualiza_Cambio_Auto As Boolean,  _
                    ByVal Vendedor_Default As Byte) As CONFIGURACOESRow
            Dim rowCONFIGURACOESRow As CONFIGURACOESRow = CType(Me.NewRow,CONFIGURACOESRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Usar_Planning, Usar_Agravamentos, AgrDimensionaisMin, Ins_Abrev_Docs, Ins_Ano_Docs, Var_Peso_Vidro, Vd_Duplo_Preco_Base, AllowZcut, Forca_Vertical, Mostra_Medidas, Mostra_Posicao, Mostra_OP, Maquina_Esquerda, Forca_Horizontal, Horizontal_Vertical, Maquina_Direita, Forca_Tamanho, AgrEnergetico, Mostra_Numeracao, Vd_Duplo_Base, Caixa_base, LocReports, LocReportsExpress, Vd_Triplo_Base, Caixa_Trp_Base, Vd_Trp_Preco_Base, ArtigoLivre, LigarContabilidade, AreaVSmin, AreaVTmin, ExportCurso, Actualiza_Automatico, BuildID, Pasta_Actual, dta, dtv, dti, Desbloquear, DesbloqueiaCurso, Contabilidade, ContPath, Controla_Stock_Compra, SDLotes, PrintDocSeccao, PCorte, PDuplo, PTempera, VID, strInforap, GravaCurso, IIO, ArredondaCm, TConhece, MinTemperado, AgrAMVS, LimAgrAMVS, AgrAMVD, LimAgrAMVD, AgrAMVT, LimAgrAMVT, AgrAMVTMP, LimAgrAMVTMP, AgravaWorks, DescontosTotais, AgravaAcum, ArredondaCmWorks, GravaLinhaCurso, DescontosTProd, PrintOpt, PdfPrinter, CreditPass, DesbloqueiaCliente, AreaMinPrecoBase, BloqCliAutoLmCredito, PassConfs, PassEditDoc, Corta_Vidros_Extra, Usar_Lote_Interno, Percent_Extra, PBackup, PBackupLocal, PPO, FS_Paga, CGuiasWBS, SubUserAT, SubUserATpwd, pwdCertPFX, CGuias_ON, ServerAT, CntDm, QtdActualTotal, MarcarFimPedido, SimbMoeda, ReStockAuto, DescStockAuto, Desconto_Topos_RT, Desconto_Topos_INC, Entidade, SubEntidade, Gerar_Ref_MB, Factura_Multiplos, Multiplo_Simples, Multiplo_Duplo, Multiplo_Triplo, Multiplo_Temperado, Multiplo_Impresso, AreaVImin, AgrAMVI, LimAgrAMVI, AreaVLmin, AgrAMVL, LimAgrAMVL, Multiplo_Laminado, Desconta_Topos_Perfil, SMTP, FROMEMAIL, USERNAME, USERPASS, EMAILNOTIFICAR, NotificaChequesDepositar, NotificaChequesDescontar, NotificaLetrasVencer, NotificaLetrasReformar, DataNotificacaoChequesDep, DataNotificacaoChequesDesc, DataNotificacaoLetrasVen, DataNotificacaoLetrasRef, MoedaSec, ChapaStockOrcamentos, StockFIFO, StockLIFO, Usar_Lote_Interno_Pecas, Desconta_Cons_VDuplo, Actualiza_Cambio_Auto, Vendedor_Default}
            rowCONFIGURACOESRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCONFIGURACOESRow)
            Return rowCONFIGURACOESRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CONFIGURACOESRow
            Return CType(Me.Rows.Find(New Object() {ID}),CONFIGURACOESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CONFIGURACOESDataTable = CType(MyBase.Clone,CONFIGURACOESDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CONFIGURACOESDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnUsar_Planning = MyBase.Columns("Usar_Planning")
            Me.columnUsar_Agravamentos = MyBase.Columns("Usar_Agravamentos")
            Me.columnAgrDimensionaisMin = MyBase.Columns("AgrDimensionaisMin")
            Me.columnIns_Abrev_Docs = MyBase.Columns("Ins_Abrev_Docs")
            Me.columnIns_Ano_Docs = MyBase.Columns("Ins_Ano_Docs")
            Me.columnVar_Peso_Vidro = MyBase.Columns("Var_Peso_Vidro")
            Me.columnVd_Duplo_Preco_Base = MyBase.Columns("Vd_Duplo_Preco_Base")
            Me.columnAllowZcut = MyBase.Columns("AllowZcut")
            Me.columnForca_Vertical = MyBase.Columns("Forca_Vertical")
            Me.columnMostra_Medidas = MyBase.Columns("Mostra_Medidas")
            Me.columnMostra_Posicao = MyBase.Columns("Mostra_Posicao")
            Me.columnMostra_OP = MyBase.Columns("Mostra_OP")
            Me.columnMaquina_Esquerda = MyBase.Columns("Maquina_Esquerda")
            Me.columnForca_Horizontal = MyBase.Columns("Forca_Horizontal")
            Me.columnHorizontal_Vertical = MyBase.Columns("Horizontal_Vertical")
            Me.columnMaquina_Direita = MyBase.Columns("Maquina_Direita")
            Me.columnForca_Tamanho = MyBase.Columns("Forca_Tamanho")
            Me.columnAgrEnergetico = MyBase.Columns("AgrEnergetico")
            Me.columnMostra_Numeracao = MyBase.Columns("Mostra_Numeracao")
            Me.columnVd_Duplo_Base = MyBase.Columns("Vd_Duplo_Base")
            Me.columnCaixa_base = MyBase.Columns("Caixa_base")
            Me.columnLocReports = MyBase.Columns("LocReports")
            Me.columnLocReportsExpress = MyBase.Columns("LocReportsExpress")
            Me.columnVd_Triplo_Base = MyBase.Columns("Vd_Triplo_Base")
            Me.columnCaixa_Trp_Base = MyBase.Columns("Caixa_Trp_Base")
            Me.columnVd_Trp_Preco_Base = MyBase.Columns("Vd_Trp_Preco_Base")
            Me.columnArtigoLivre = MyBase.Columns("ArtigoLivre")
            Me.columnLigarContabilidade = MyBase.Columns("LigarContabilidade")
            Me.columnAreaVSmin = MyBase.Columns("AreaVSmin")
            Me.columnAreaVTmin = MyBase.Columns("AreaVTmin")
            Me.columnExportCurso = MyBase.Columns("ExportCurso")
            Me.columnActualiza_Automatico = MyBase.Columns("Actualiza_Automatico")
            Me.columnBuildID = MyBase.Columns("BuildID")
            Me.columnPasta_Actual = MyBase.Columns("Pasta_Actual")
            Me.columndta = MyBase.Columns("dta")
            Me.columndtv = MyBase.Columns("dtv")
            Me.columndti = MyBase.Columns("dti")
            Me.columnDesbloquear = MyBase.Columns("Desbloquear")
            Me.columnDesbloqueiaCurso = MyBase.Columns("DesbloqueiaCurso")
            Me.columnContabilidade = MyBase.Columns("Contabilidade")
            Me.columnContPath = MyBase.Columns("ContPath")
            Me.columnControla_Stock_Compra = MyBase.Columns("Controla_Stock_Compra")
            Me.columnSDLotes = MyBase.Columns("SDLotes")
            Me.columnPrintDocSeccao = MyBase.Columns("PrintDocSeccao")
            Me.columnPCorte = MyBase.Columns("PCorte")
            Me.columnPDuplo = MyBase.Columns("PDuplo")
            Me.columnPTempera = MyBase.Columns("PTempera")
            Me.columnVID = MyBase.Columns("VID")
            Me.columnstrInforap = MyBase.Columns("strInforap")
            Me.columnGravaCurso = MyBase.Columns("GravaCurso")
            Me.columnIIO = MyBase.Columns("IIO")
            Me.columnArredondaCm = MyBase.Columns("ArredondaCm")
            Me.columnTConhece = MyBase.Columns("TConhece")
            Me.columnMinTemperado = MyBase.Columns("MinTemperado")
            Me.columnAgrAMVS = MyBase.Columns("AgrAMVS")
            Me.columnLimAgrAMVS = MyBase.Columns("LimAgrAMVS")
            Me.columnAgrAMVD = MyBase.Columns("AgrAMVD")
            Me.columnLimAgrAMVD = MyBase.Columns("LimAgrAMVD")
            Me.columnAgrAMVT = MyBase.Columns("AgrAMVT")
            Me.columnLimAgrAMVT = MyBase.Columns("LimAgrAMVT")
            Me.columnAgrAMVTMP = MyBase.Columns("AgrAMVTMP")
            Me.columnLimAgrAMVTMP = MyBase.Columns("LimAgrAMVTMP")
            Me.columnAgravaWorks = MyBase.Columns("AgravaWorks")
            Me.columnDescontosTotais = MyBase.Columns("DescontosTotais")
            Me.columnAgravaAcum = MyBase.Columns("AgravaAcum")
            Me.columnArredondaCmWorks = MyBase.Columns("ArredondaCmWorks")
            Me.columnGravaLinhaCurso = MyBase.Columns("GravaLinhaCurso")
            Me.columnDescontosTProd = MyBase.Columns("DescontosTProd")
            Me.columnPrintOpt = MyBase.Columns("PrintOpt")
            Me.columnPdfPrinter = MyBase.Columns("PdfPrinter")
            Me.columnCreditPass = MyBase.Columns("CreditPass")
            Me.columnDesbloqueiaCliente = MyBase.Columns("DesbloqueiaCliente")
            Me.columnAreaMinPrecoBase = MyBase.Columns("AreaMinPrecoBase")
            Me.columnBloqCliAutoLmCredito = MyBase.Columns("BloqCliAutoLmCredito")
            Me.columnPassConfs = MyBase.Columns("PassConfs")
            Me.columnPassEditDoc = MyBase.Columns("PassEditDoc")
            Me.columnCorta_Vidros_Extra = MyBase.Columns("Corta_Vidros_Extra")
            Me.columnUsar_Lote_Interno = MyBase.Columns("Usar_Lote_Interno")
            Me.columnPercent_Extra = MyBase.Columns("Percent_Extra")
            Me.columnPBackup = MyBase.Columns("PBackup")
            Me.columnPBackupLocal = MyBase.Columns("PBackupLocal")
            Me.columnPPO = MyBase.Columns("PPO")
            Me.columnFS_Paga = MyBase.Columns("FS_Paga")
            Me.columnCGuiasWBS = MyBase.Columns("CGuiasWBS")
            Me.columnSubUserAT = MyBase.Columns("SubUserAT")
            Me.columnSubUserATpwd = MyBase.Columns("SubUserATpwd")
            Me.columnpwdCertPFX = MyBase.Columns("pwdCertPFX")
            Me.columnCGuias_ON = MyBase.Columns("CGuias_ON")
            Me.columnServerAT = MyBase.Columns("ServerAT")
            Me.columnCntDm = MyBase.Columns("CntDm")
            Me.columnQtdActualTotal = MyBase.Columns("QtdActualTotal")
            Me.columnMarcarFimPedido = MyBase.Columns("MarcarFimPedido")
            Me.columnSimbMoeda = MyBase.Columns("SimbMoeda")
            Me.columnReStockAuto = MyBase.Columns("ReStockAuto")
            Me.columnDescStockAuto = MyBase.Columns("DescStockAuto")
            Me.columnDesconto_Topos_RT = MyBase.Columns("Desconto_Topos_RT")
            Me.columnDesconto_Topos_INC = MyBase.Columns("Desconto_Topos_INC")
            Me.columnEntidade = MyBase.Columns("Entidade")
            Me.columnSubEntidade = MyBase.Columns("SubEntidade")
            Me.columnGerar_Ref_MB = MyBase.Columns("Gerar_Ref_MB")
            Me.columnFactura_Multiplos = MyBase.Columns("Factura_Multiplos")
            Me.columnMultiplo_Simples = MyBase.Columns("Multiplo_Simples")
            Me.columnMultiplo_Duplo = MyBase.Columns("Multiplo_Duplo")
            Me.columnMultiplo_Triplo = MyBase.Columns("Multiplo_Triplo")
            Me.columnMultiplo_Temperado = MyBase.Columns("Multiplo_Temperado")
            Me.columnMultiplo_Impresso = MyBase.Columns("Multiplo_Impresso")
            Me.columnAreaVImin = MyBase.Columns("AreaVImin")
            Me.columnAgrAMVI = MyBase.Columns("AgrAMVI")
            Me.columnLimAgrAMVI = MyBase.Columns("LimAgrAMVI")
            Me.columnAreaVLmin = MyBase.Columns("AreaVLmin")
            Me.columnAgrAMVL = MyBase.Columns("AgrAMVL")
            Me.columnLimAgrAMVL = MyBase.Columns("LimAgrAMVL")
            Me.columnMultiplo_Laminado = MyBase.Columns("Multiplo_Laminado")
            Me.columnDesconta_Topos_Perfil = MyBase.Columns("Desconta_Topos_Perfil")
            Me.columnSMTP = MyBase.Columns("SMTP")
            Me.columnFROMEMAIL = MyBase.Columns("FROMEMAIL")
            Me.columnUSERNAME = MyBase.Columns("USERNAME")
            Me.columnUSERPASS = MyBase.Columns("USERPASS")
            Me.columnEMAILNOTIFICAR = MyBase.Columns("EMAILNOTIFICAR")
            Me.columnNotificaChequesDepositar = MyBase.Columns("NotificaChequesDepositar")
            Me.columnNotificaChequesDescontar = MyBase.Columns("NotificaChequesDescontar")
            Me.columnNotificaLetrasVencer = MyBase.Columns("NotificaLetrasVencer")
            Me.columnNotificaLetrasReformar = MyBase.Columns("NotificaLetrasReformar")
            Me.columnDataNotificacaoChequesDep = MyBase.Columns("DataNotificacaoChequesDep")
            Me.columnDataNotificacaoChequesDesc = MyBase.Columns("DataNotificacaoChequesDesc")
            Me.columnDataNotificacaoLetrasVen = MyBase.Columns("DataNotificacaoLetrasVen")
            Me.columnDataNotificacaoLetrasRef = MyBase.Columns("DataNotificacaoLetrasRef")
            Me.columnMoedaSec = MyBase.Columns("MoedaSec")
            Me.columnChapaStockOrcamentos = MyBase.Columns("ChapaStockOrcamentos")
            Me.columnStockFIFO = MyBase.Columns("StockFIFO")
            Me.columnStockLIFO = MyBase.Columns("StockLIFO")
            Me.columnUsar_Lote_Interno_Pecas = MyBase.Columns("Usar_Lote_Interno_Pecas")
            Me.columnDesconta_Cons_VDuplo = MyBase.Columns("Desconta_Cons_VDuplo")
            Me.columnActualiza_Cambio_Auto = MyBase.Columns("Actualiza_Cambio_Auto")
            Me.columnVendedor_Default = MyBase.Columns("Vendedor_Default")
        End Sub
        
    End Class
    
End Class
