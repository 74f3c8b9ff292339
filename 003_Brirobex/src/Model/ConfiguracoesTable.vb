' Holds one row of the "configuracoes" table as a large set of settings properties and describes
' that table's layout to the AbstractEntity base class. The constructor hands the model context
' and up to two identifying values straight to the base. The TableMetaSetup override supplies the
' table name, the ID key, a text length for every String property and a decimal size for every
' Decimal property, each keyed by the property name written as a string. The settings properties
' hold no logic: most start as Nothing and a few start at False or 0. Clone returns a shallow
' field-by-field copy of the whole instance.
Namespace Model
''' <summary>
''' Only the ID property and the three methods have behaviour of their own; everything else is a
''' plain auto-property whose column metadata is registered in TableMetaSetup.
''' </summary>
Public Class ConfiguracoesTable

    Inherits AbstractEntity
    ''' <summary>
    ''' Backing field for ID, kept explicit so the getter can stay public while the setter is
    ''' Protected.
    ''' </summary>
    Private _ID As Integer
    ''' <summary>
    ''' Any caller can read ID, but only this class or a class deriving from it can assign it, so
    ''' outside code cannot renumber a loaded row.
    ''' </summary>
    Public Property ID As Integer
        Get
            Return _ID
        End Get
        Protected Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property
    ''' <summary>
    ''' Each Nullable(Of Boolean) here is three-state, and Nothing is not False: with Usar_Planning
    ''' left as Nothing, both "If cfg.Usar_Planning = True" and "If cfg.Usar_Planning = False" skip
    ''' their bodies. GetValueOrDefault() returns False in that case.
    ''' </summary>
    Public Property Usar_Planning As Nullable(Of Boolean)
    Public Property Usar_Agravamentos As Nullable(Of Boolean)
    Public Property AgrDimensionaisMin As Nullable(Of Decimal)
    Public Property Ins_Abrev_Docs As Nullable(Of Boolean)
    Public Property Ins_Ano_Docs As Nullable(Of Boolean)
    Public Property Var_Peso_Vidro As Nullable(Of Decimal)
    Public Property Vd_Duplo_Base As String
    Public Property Caixa_base As String
    Public Property Vd_Duplo_Preco_Base As Nullable(Of Decimal)
    Public Property AllowZcut As Nullable(Of Boolean)
    Public Property Forca_Vertical As Nullable(Of Boolean)
    Public Property Forca_Horizontal As Nullable(Of Boolean)
    Public Property Horizontal_Vertical As Nullable(Of Boolean)
    Public Property Mostra_Medidas As Nullable(Of Boolean)
    Public Property Mostra_Posicao As Nullable(Of Boolean)
    Public Property Mostra_OP As Nullable(Of Boolean)
    Public Property Mostra_Numeracao As Nullable(Of Boolean)
    Public Property Maquina_Esquerda As Nullable(Of Boolean)
    Public Property Maquina_Direita As Nullable(Of Boolean)
    Public Property Forca_Tamanho As Nullable(Of Boolean)
    Public Property AgrEnergetico As Nullable(Of Decimal)
    Public Property LocReports As String
    Public Property LocReportsExpress As String
    Public Property Vd_Triplo_Base As String
    Public Property Caixa_Trp_Base As String
    Public Property Vd_Trp_Preco_Base As Nullable(Of Decimal)
    Public Property ArtigoLivre As String
    Public Property LigarContabilidade As Nullable(Of Boolean)
    Public Property AreaVSmin As Nullable(Of Decimal)
    Public Property AreaVTmin As Nullable(Of Decimal)
    Public Property ExportCurso As Nullable(Of Boolean)
    Public Property Actualiza_Automatico As Nullable(Of Boolean)
    Public Property BuildID As String
    Public Property Pasta_Actual As String
    ''' <summary>
    ''' These date-like values are kept as String and limited to 10 characters in TableMetaSetup;
    ''' this class does no parsing or format checking on them.
    ''' </summary>
    Public Property dta As String
    Public Property dtv As String
    Public Property dti As String
    Public Property Desbloquear As String
    ''' <summary>
    ''' A property with an initializer, like this one, starts at False instead of Nothing. VB runs
    ''' such initializers right after MyBase.New returns, so any value the base constructor put into
    ''' this property would be replaced by the initializer.
    ''' </summary>
    Public Property DesbloqueiaCurso As Nullable(Of Boolean) = False
    Public Property Contabilidade As String
    Public Property ContPath As String
    Public Property Controla_Stock_Compra As Nullable(Of Boolean) = False
    Public Property SDLotes As Nullable(Of Boolean)
    Public Property PrintDocSeccao As Nullable(Of Boolean)
    Public Property PCorte As Nullable(Of Boolean)
    Public Property PDuplo As Nullable(Of Boolean)
    Public Property PTempera As Nullable(Of Boolean)
    Public Property VID As String
    Public Property strInforap As String
    Public Property GravaCurso As Nullable(Of Boolean)
    Public Property IIO As Nullable(Of Boolean)
    Public Property ArredondaCm As Nullable(Of Boolean) = False
    Public Property TConhece As Nullable(Of Boolean) = False
    ''' <summary>
    ''' MinTemperado starts at 0, so HasValue is True on a new instance. The same holds for
    ''' Multiplo_Simples through Multiplo_Laminado and for the VI and VL area and limit settings.
    ''' </summary>
    Public Property MinTemperado As Nullable(Of Decimal) = 0
    ''' <summary>
    ''' Each AgrAMV* value is an Integer, while its LimAgrAMV* partner is a Decimal. Only the
    ''' Decimal partners get an entry in TableFieldDecimalSizes.
    ''' </summary>
    Public Property AgrAMVS As Nullable(Of Integer)
    Public Property LimAgrAMVS As Nullable(Of Decimal)
    Public Property AgrAMVD As Nullable(Of Integer)
    Public Property LimAgrAMVD As Nullable(Of Decimal)
    Public Property AgrAMVT As Nullable(Of Integer)
    Public Property LimAgrAMVT As Nullable(Of Decimal)
    Public Property AgrAMVTMP As Nullable(Of Integer)
    Public Property LimAgrAMVTMP As Nullable(Of Decimal)
    Public Property AgravaWorks As Nullable(Of Boolean)
    Public Property DescontosTotais As Nullable(Of Boolean)
    Public Property AgravaAcum As Nullable(Of Boolean)
    Public Property ArredondaCmWorks As Nullable(Of Boolean)
    Public Property GravaLinhaCurso As Nullable(Of Boolean)
    Public Property DescontosTProd As Nullable(Of Boolean)
    Public Property PrintOpt As Nullable(Of Boolean)
    Public Property PdfPrinter As String
    Public Property CreditPass As String
    Public Property DesbloqueiaCliente As String
    Public Property AreaMinPrecoBase As Nullable(Of Boolean)
    Public Property BloqCliAutoLmCredito As Nullable(Of Boolean)
    Public Property PassConfs As String
    Public Property PassEditDoc As String
    Public Property Corta_Vidros_Extra As Nullable(Of Boolean) = False
    Public Property Usar_Lote_Interno As Nullable(Of Boolean) = False
    Public Property Percent_Extra As Nullable(Of Integer)
    Public Property PBackup As String
    Public Property PBackupLocal As String
    Public Property PPO As Nullable(Of Boolean)
    Public Property FS_Paga As Nullable(Of Boolean)
    Public Property CGuiasWBS As Nullable(Of Boolean)
    Public Property SubUserAT As String
    Public Property SubUserATpwd As String
    Public Property pwdCertPFX As String
    Public Property CGuias_ON As Nullable(Of Boolean)
    Public Property ServerAT As String
    Public Property CntDm As String
    Public Property QtdActualTotal As Nullable(Of Boolean)
    Public Property MarcarFimPedido As Nullable(Of Boolean)
    Public Property SimbMoeda As String
    Public Property ReStockAuto As Nullable(Of Boolean)
    Public Property DescStockAuto As Nullable(Of Boolean)
    Public Property Desconto_Topos_RT As Nullable(Of Integer)
    Public Property Desconto_Topos_INC As Nullable(Of Integer)
    Public Property Entidade As String
    Public Property SubEntidade As String
    Public Property Gerar_Ref_MB As Nullable(Of Boolean)
    Public Property Factura_Multiplos As Nullable(Of Boolean)
    Public Property Multiplo_Simples As Nullable(Of Decimal) = 0
    Public Property Multiplo_Duplo As Nullable(Of Decimal) = 0
    Public Property Multiplo_Triplo As Nullable(Of Decimal) = 0
    Public Property Multiplo_Temperado As Nullable(Of Decimal) = 0
    Public Property Multiplo_Impresso As Nullable(Of Decimal) = 0
    Public Property AreaVImin As Nullable(Of Decimal) = 0
    Public Property AgrAMVI As Nullable(Of Integer) = 0
    Public Property LimAgrAMVI As Nullable(Of Decimal) = 0
    Public Property AreaVLmin As Nullable(Of Decimal) = 0
    Public Property AgrAMVL As Nullable(Of Integer) = 0
    Public Property LimAgrAMVL As Nullable(Of Decimal) = 0
    Public Property Multiplo_Laminado As Nullable(Of Decimal) = 0
    Public Property Desconta_Topos_Perfil As Nullable(Of Boolean)
    Public Property SMTP As String
    Public Property FROMEMAIL As String
    Public Property USERNAME As String
    Public Property USERPASS As String
    Public Property EMAILNOTIFICAR As String
    Public Property NotificaChequesDepositar As Nullable(Of Boolean)
    Public Property NotificaChequesDescontar As Nullable(Of Boolean)
    Public Property NotificaLetrasVencer As Nullable(Of Boolean)
    Public Property NotificaLetrasReformar As Nullable(Of Boolean)
    ''' <summary>
    ''' Like dta above, these are plain Strings with a registered length, here 12, and no conversion
    ''' or checking happens in this class.
    ''' </summary>
    Public Property DataNotificacaoChequesDep As String
    Public Property DataNotificacaoChequesDesc As String
    Public Property DataNotificacaoLetrasVen As String
    Public Property DataNotificacaoLetrasRef As String
    Public Property MoedaSec As String
    Public Property ChapaStockOrcamentos As Nullable(Of Integer)
    Public Property StockFIFO As Nullable(Of Boolean)
    Public Property StockLIFO As Nullable(Of Boolean)
    Public Property Usar_Lote_Interno_Pecas As Nullable(Of Boolean)
    Public Property Desconta_Cons_VDuplo As Nullable(Of Boolean)
    ''' <summary>
    ''' Nullable(Of Byte) only holds 0 to 255, so converting a larger number with CByte before
    ''' assigning it throws an OverflowException.
    ''' </summary>
    Public Property Vendedor_Default As Nullable(Of Byte)
    Public Property Actualiza_Cambio_Auto As Nullable(Of Boolean)
    Public Property BD_updateServer As String
    Public Property BD_updateFileName As String
    Public Property BD_changesFileName As String
    Public Property BD_updateUserName As String
    Public Property BD_updatePassword As String
    Public Property Actualiza_Optiview As Nullable(Of Boolean)
    Public Property BD_updateFileNameOptiview As String
    Public Property BD_changesFileNameOptiview As String
    Public Property RincaoTotal As Nullable(Of Boolean)
    ''' <summary>
    ''' Nullable(Of Short) only holds -32768 to 32767, so any value stored here must fit that range.
    ''' </summary>
    Public Property SmtpPort As Nullable(Of Short)
    Public Property SmtpSsl As Nullable(Of Boolean)
    Public Property BccEmail As String
    Public Property HasMolde As Nullable(Of Boolean)
    Public Property HasDxf As Nullable(Of Boolean)
    Public Property HasDownPayments As Nullable(Of Boolean)
    Public Property HasExternalCodes As Nullable(Of Boolean)
    Public Property HasGroupedExternalCodes As Nullable(Of Boolean)
    Public Property HasInvoiceReceipt As Nullable(Of Boolean)

    ''' <summary>
    ''' Both id and id2 are typed Object and default to Nothing, so New ConfiguracoesTable(ctx)
    ''' passes Nothing for each. All three arguments go to AbstractEntity unchanged.
    ''' </summary>
    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

    ''' <summary>
    ''' Every key added below is a property name written as a string literal. A property rename that
    ''' skips these strings leaves the metadata naming a property that no longer exists.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        ' Together these lines name the table, name ID as its key column and set TableIsKeyAuto
        ' for that key. The key string must spell the ID property's name exactly.
        TableName = "configuracoes"
        TableKey = "ID"
        TableIsKeyAuto = True

        ' Registers a maximum text length for each of the 50 String properties, ranging from 3
        ' (CntDm, MoedaSec) up to 255 (Pasta_Actual). A new String property needs its own entry
        ' here.
        TableFieldTextSizes.Add("Vd_Duplo_Base", 30)
        TableFieldTextSizes.Add("Caixa_base", 30)
        TableFieldTextSizes.Add("LocReports", 160)
        TableFieldTextSizes.Add("LocReportsExpress", 160)
        TableFieldTextSizes.Add("Vd_Triplo_Base", 30)
        TableFieldTextSizes.Add("Caixa_Trp_Base", 30)
        TableFieldTextSizes.Add("ArtigoLivre", 30)
        TableFieldTextSizes.Add("BuildID", 25)
        TableFieldTextSizes.Add("Pasta_Actual", 255)
        TableFieldTextSizes.Add("dta", 10)
        TableFieldTextSizes.Add("dtv", 10)
        TableFieldTextSizes.Add("dti", 10)
        TableFieldTextSizes.Add("Desbloquear", 100)
        TableFieldTextSizes.Add("Contabilidade", 50)
        TableFieldTextSizes.Add("ContPath", 200)
        TableFieldTextSizes.Add("VID", 50)
        TableFieldTextSizes.Add("strInforap", 150)
        TableFieldTextSizes.Add("PdfPrinter", 150)
        TableFieldTextSizes.Add("CreditPass", 30)
        TableFieldTextSizes.Add("DesbloqueiaCliente", 30)
        TableFieldTextSizes.Add("PassConfs", 30)
        TableFieldTextSizes.Add("PassEditDoc", 30)
        TableFieldTextSizes.Add("PBackup", 150)
        TableFieldTextSizes.Add("PBackupLocal", 150)
        TableFieldTextSizes.Add("SubUserAT", 15)
        TableFieldTextSizes.Add("SubUserATpwd", 50)
        TableFieldTextSizes.Add("pwdCertPFX", 50)
        TableFieldTextSizes.Add("ServerAT", 6)
        TableFieldTextSizes.Add("CntDm", 3)
        TableFieldTextSizes.Add("SimbMoeda", 4)
        TableFieldTextSizes.Add("Entidade", 6)
        TableFieldTextSizes.Add("SubEntidade", 4)
        TableFieldTextSizes.Add("SMTP", 150)
        TableFieldTextSizes.Add("FROMEMAIL", 150)
        TableFieldTextSizes.Add("USERNAME", 150)
        TableFieldTextSizes.Add("USERPASS", 50)
        TableFieldTextSizes.Add("EMAILNOTIFICAR", 150)
        TableFieldTextSizes.Add("DataNotificacaoChequesDep", 12)
        TableFieldTextSizes.Add("DataNotificacaoChequesDesc", 12)
        TableFieldTextSizes.Add("DataNotificacaoLetrasVen", 12)
        TableFieldTextSizes.Add("DataNotificacaoLetrasRef", 12)
        TableFieldTextSizes.Add("MoedaSec", 3)
        TableFieldTextSizes.Add("BD_updateServer", 50)
        TableFieldTextSizes.Add("BD_updateFileName", 150)
        TableFieldTextSizes.Add("BD_changesFileName", 150)
        TableFieldTextSizes.Add("BD_updateUserName", 50)
        TableFieldTextSizes.Add("BD_updatePassword", 50)
        TableFieldTextSizes.Add("BD_updateFileNameOptiview", 150)
        TableFieldTextSizes.Add("BD_changesFileNameOptiview", 150)
        TableFieldTextSizes.Add("BccEmail", 150)

        ' Each of the 22 Decimal properties gets a size built with the Decimal(Int32())
        ' constructor from the same four-integer bits array, so all share one value. A new Decimal
        ' property needs its own entry here.
        TableFieldDecimalSizes.Add("AgrDimensionaisMin", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("Var_Peso_Vidro", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("Vd_Duplo_Preco_Base", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("AgrEnergetico", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("Vd_Trp_Preco_Base", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("AreaVSmin", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("AreaVTmin", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("MinTemperado", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("LimAgrAMVS", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("LimAgrAMVD", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("LimAgrAMVT", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("LimAgrAMVTMP", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("Multiplo_Simples", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("Multiplo_Duplo", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("Multiplo_Triplo", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("Multiplo_Temperado", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("Multiplo_Impresso", New Decimal(New Integer() {182, 0, 0, 65536}))
        TableFieldDecimalSizes.Add("AreaVImin", New Decimal(New Integer() {182, 0, 0, 65536}))


        ' This and the following separated entries continue the same list for the VI and VL limit
        ' and area settings and for Multiplo_Laminado, all with the identical size.
        TableFieldDecimalSizes.Add("LimAgrAMVI", New Decimal(New Integer() {182, 0, 0, 65536}))

        TableFieldDecimalSizes.Add("AreaVLmin", New Decimal(New Integer() {182, 0, 0, 65536}))

        TableFieldDecimalSizes.Add("LimAgrAMVL", New Decimal(New Integer() {182, 0, 0, 65536}))

        TableFieldDecimalSizes.Add("Multiplo_Laminado", New Decimal(New Integer() {182, 0, 0, 65536}))


    End Sub


    ''' <summary>
    ''' MemberwiseClone copies every field one for one, including _ID, so the copy keeps the
    ''' original's key. Every property declared here is a String or a Nullable value, so changing a
    ''' setting on the copy leaves the original's settings untouched. The result is typed Object, so
    ''' callers cast it, for example DirectCast(cfg.Clone(), ConfiguracoesTable).
    ''' </summary>
    Public Overrides Function Clone() As Object
        Return Me.MemberwiseClone()
    End Function

    
End Class
End Namespace
