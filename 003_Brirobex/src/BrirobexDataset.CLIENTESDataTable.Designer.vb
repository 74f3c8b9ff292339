Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CLIENTESDataTable
        Inherits Global.System.Data.TypedTableBase(Of CLIENTESRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNome_Cliente = New Global.System.Data.DataColumn("Nome_Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome_Cliente)
            Me.columnCod_Postal = New Global.System.Data.DataColumn("Cod_Postal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Postal)
            Me.columnCidade = New Global.System.Data.DataColumn("Cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCidade)
            Me.columnDistrito = New Global.System.Data.DataColumn("Distrito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistrito)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnTelefone_1 = New Global.System.Data.DataColumn("Telefone_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefone_1)
            Me.columnTelefone_2 = New Global.System.Data.DataColumn("Telefone_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefone_2)
            Me.columnTelemovel = New Global.System.Data.DataColumn("Telemovel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelemovel)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnCod_Postal_2 = New Global.System.Data.DataColumn("Cod_Postal_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Postal_2)
            Me.columnCidade_2 = New Global.System.Data.DataColumn("Cidade_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCidade_2)
            Me.columnDistrito_2 = New Global.System.Data.DataColumn("Distrito_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistrito_2)
            Me.columnContacto = New Global.System.Data.DataColumn("Contacto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContacto)
            Me.columnData_Criacao = New Global.System.Data.DataColumn("Data_Criacao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Criacao)
            Me.columnCriado_por = New Global.System.Data.DataColumn("Criado_por", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriado_por)
            Me.columnPais = New Global.System.Data.DataColumn("Pais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPais)
            Me.columnMoeda = New Global.System.Data.DataColumn("Moeda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoeda)
            Me.columnActivo = New Global.System.Data.DataColumn("Activo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActivo)
            Me.columnNome_Banco = New Global.System.Data.DataColumn("Nome_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome_Banco)
            Me.columnNIB = New Global.System.Data.DataColumn("NIB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIB)
            Me.columnMorada_Banco = New Global.System.Data.DataColumn("Morada_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMorada_Banco)
            Me.columnLocalidade_Banco = New Global.System.Data.DataColumn("Localidade_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalidade_Banco)
            Me.columnCod_Postal_Banco = New Global.System.Data.DataColumn("Cod_Postal_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Postal_Banco)
            Me.columnDistrito_Banco = New Global.System.Data.DataColumn("Distrito_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistrito_Banco)
            Me.columnGrupo_Clientes = New Global.System.Data.DataColumn("Grupo_Clientes", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupo_Clientes)
            Me.columnPagamento = New Global.System.Data.DataColumn("Pagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagamento)
            Me.columnTipo_Rappel = New Global.System.Data.DataColumn("Tipo_Rappel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Rappel)
            Me.columnLimite_Credito = New Global.System.Data.DataColumn("Limite_Credito", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimite_Credito)
            Me.columnPreco_Grossista = New Global.System.Data.DataColumn("Preco_Grossista", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreco_Grossista)
            Me.columnDias_Pagamento = New Global.System.Data.DataColumn("Dias_Pagamento", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDias_Pagamento)
            Me.columnDesconto_PP = New Global.System.Data.DataColumn("Desconto_PP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_PP)
            Me.columnTipo_Cliente = New Global.System.Data.DataColumn("Tipo_Cliente", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Cliente)
            Me.columnTipo_IVA = New Global.System.Data.DataColumn("Tipo_IVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_IVA)
            Me.columnSerie_Facturas = New Global.System.Data.DataColumn("Serie_Facturas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerie_Facturas)
            Me.columnNCopias = New Global.System.Data.DataColumn("NCopias", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCopias)
            Me.columnCodigo_Manual = New Global.System.Data.DataColumn("Codigo_Manual", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo_Manual)
            Me.columnIBAN = New Global.System.Data.DataColumn("IBAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBAN)
            Me.columnSWIFT = New Global.System.Data.DataColumn("SWIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSWIFT)
            Me.columnNacional = New Global.System.Data.DataColumn("Nacional", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNacional)
            Me.columnEstrangeiro = New Global.System.Data.DataColumn("Estrangeiro", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstrangeiro)
            Me.columnDesconto_1 = New Global.System.Data.DataColumn("Desconto_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_1)
            Me.columnDesconto_2 = New Global.System.Data.DataColumn("Desconto_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_2)
            Me.columnDesconto_3 = New Global.System.Data.DataColumn("Desconto_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_3)
            Me.columnClientePP = New Global.System.Data.DataColumn("ClientePP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientePP)
            Me.columnwww = New Global.System.Data.DataColumn("www", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwww)
            Me.columnZona_Cliente = New Global.System.Data.DataColumn("Zona_Cliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZona_Cliente)
            Me.columnMorada = New Global.System.Data.DataColumn("Morada", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMorada)
            Me.columnLocalidade = New Global.System.Data.DataColumn("Localidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalidade)
            Me.columnMorada_2 = New Global.System.Data.DataColumn("Morada_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMorada_2)
            Me.columnLocalidade_2 = New Global.System.Data.DataColumn("Localidade_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalidade_2)
            Me.columnNIF = New Global.System.Data.DataColumn("NIF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIF)
            Me.columnNome_Firma = New Global.System.Data.DataColumn("Nome_Firma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome_Firma)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnTb_Precos = New Global.System.Data.DataColumn("Tb_Precos", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTb_Precos)
            Me.columnSelfBillingIndicator = New Global.System.Data.DataColumn("SelfBillingIndicator", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelfBillingIndicator)
            Me.columnRIsencao = New Global.System.Data.DataColumn("RIsencao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIsencao)
            Me.columnDescVS = New Global.System.Data.DataColumn("DescVS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescVS)
            Me.columnDescVD = New Global.System.Data.DataColumn("DescVD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescVD)
            Me.columnDescVT = New Global.System.Data.DataColumn("DescVT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescVT)
            Me.columnDescPC = New Global.System.Data.DataColumn("DescPC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescPC)
            Me.columnDescVTp = New Global.System.Data.DataColumn("DescVTp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescVTp)
            Me.columnVEND = New Global.System.Data.DataColumn("VEND", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEND)
            Me.columnPercent_Retencao = New Global.System.Data.DataColumn("Percent_Retencao", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent_Retencao)
            Me.columnMultiplo_Simples = New Global.System.Data.DataColumn("Multiplo_Simples", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Simples)
            Me.columnMultiplo_Duplo = New Global.System.Data.DataColumn("Multiplo_Duplo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Duplo)
            Me.columnMultiplo_Triplo = New Global.System.Data.DataColumn("Multiplo_Triplo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Triplo)
            Me.columnMultiplo_Temperado = New Global.System.Data.DataColumn("Multiplo_Temperado", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Temperado)
            Me.columnMultiplo_Impresso = New Global.System.Data.DataColumn("Multiplo_Impresso", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Impresso)
            Me.columnAreaVSmin = New Global.System.Data.DataColumn("AreaVSmin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVSmin)
            Me.columnAreaVDmin = New Global.System.Data.DataColumn("AreaVDmin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVDmin)
            Me.columnAreaVTmin = New Global.System.Data.DataColumn("AreaVTmin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVTmin)
            Me.columnAreaVTempMin = New Global.System.Data.DataColumn("AreaVTempMin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVTempMin)
            Me.columnAreaVImin = New Global.System.Data.DataColumn("AreaVImin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVImin)
            Me.columnAgrAMVS = New Global.System.Data.DataColumn("AgrAMVS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVS)
            Me.columnAgrAMVD = New Global.System.Data.DataColumn("AgrAMVD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVD)
            Me.columnAgrAMVT = New Global.System.Data.DataColumn("AgrAMVT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVT)
            Me.columnAgrAMVTMP = New Global.System.Data.DataColumn("AgrAMVTMP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVTMP)
            Me.columnAgrAMVI = New Global.System.Data.DataColumn("AgrAMVI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVI)
            Me.columnLimAgrAMVD = New Global.System.Data.DataColumn("LimAgrAMVD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVD)
            Me.columnLimAgrAMVS = New Global.System.Data.DataColumn("LimAgrAMVS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVS)
            Me.columnLimAgrAMVT = New Global.System.Data.DataColumn("LimAgrAMVT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVT)
            Me.columnLimAgrAMVTMP = New Global.System.Data.DataColumn("LimAgrAMVTMP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVTMP)
            Me.columnLimAgrAMVI = New Global.System.Data.DataColumn("LimAgrAMVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVI)
            Me.columnAreaVLmin = New Global.System.Data.DataColumn("AreaVLmin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVLmin)
            Me.columnAgrAMVL = New Global.System.Data.DataColumn("AgrAMVL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVL)
            Me.columnLimAgrAMVL = New Global.System.Data.DataColumn("LimAgrAMVL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVL)
            Me.columnMultiplo_Laminado = New Global.System.Data.DataColumn("Multiplo_Laminado", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Laminado)
            Me.columnObservacoes = New Global.System.Data.DataColumn("Observacoes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservacoes)
            Me.columnVd_Duplo_Base = New Global.System.Data.DataColumn("Vd_Duplo_Base", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVd_Duplo_Base)
            Me.columnCaixa_Base = New Global.System.Data.DataColumn("Caixa_Base", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaixa_Base)
            Me.columnVd_Duplo_Preco_Base = New Global.System.Data.DataColumn("Vd_Duplo_Preco_Base", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVd_Duplo_Preco_Base)
            Me.columnUsaPBaseCliente = New Global.System.Data.DataColumn("UsaPBaseCliente", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsaPBaseCliente)
            Me.columnGPS1 = New Global.System.Data.DataColumn("GPS1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGPS1)
            Me.columnGPS2 = New Global.System.Data.DataColumn("GPS2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGPS2)
            Me.columnPagAtrasoBloqueiaDocs = New Global.System.Data.DataColumn("PagAtrasoBloqueiaDocs", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagAtrasoBloqueiaDocs)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo}, true))
            Me.columnNome_Cliente.AllowDBNull = false
            Me.columnNome_Cliente.MaxLength = 100
            Me.columnCod_Postal.MaxLength = 15
            Me.columnCidade.MaxLength = 100
            Me.columnDistrito.MaxLength = 100
            Me.columnEmail.MaxLength = 300
            Me.columnTelefone_1.MaxLength = 100
            Me.columnTelefone_2.MaxLength = 100
            Me.columnTelemovel.MaxLength = 100
            Me.columnFax.MaxLength = 100
            Me.columnCod_Postal_2.MaxLength = 8
            Me.columnCidade_2.MaxLength = 50
            Me.columnDistrito_2.MaxLength = 50
            Me.columnContacto.MaxLength = 100
            Me.columnCriado_por.MaxLength = 50
            Me.columnPais.MaxLength = 30
            Me.columnMoeda.MaxLength = 3
            Me.columnActivo.DefaultValue = CType(true,Boolean)
            Me.columnNome_Banco.MaxLength = 30
            Me.columnNIB.MaxLength = 25
            Me.columnMorada_Banco.MaxLength = 100
            Me.columnLocalidade_Banco.MaxLength = 50
            Me.columnCod_Postal_Banco.MaxLength = 8
            Me.columnDistrito_Banco.MaxLength = 50
            Me.columnPagamento.MaxLength = 3
            Me.columnTipo_Rappel.MaxLength = 2
            Me.columnLimite_Credito.DefaultValue = CType(0,Decimal)
            Me.columnPreco_Grossista.DefaultValue = CType(false,Boolean)
            Me.columnDesconto_PP.DefaultValue = CType(0,Decimal)
            Me.columnTipo_IVA.MaxLength = 3
            Me.columnSerie_Facturas.MaxLength = 1
            Me.columnNCopias.DefaultValue = CType(1,Byte)
            Me.columnCodigo_Manual.MaxLength = 10
            Me.columnIBAN.MaxLength = 50
            Me.columnSWIFT.MaxLength = 50
            Me.columnNacional.DefaultValue = CType(true,Boolean)
            Me.columnEstrangeiro.DefaultValue = CType(false,Boolean)
            Me.columnDesconto_1.DefaultValue = CType(0,Decimal)
            Me.columnDesconto_2.DefaultValue = CType(0,Decimal)
            Me.columnDesconto_3.DefaultValue = CType(0,Decimal)
            Me.columnClientePP.DefaultValue = CType(false,Boolean)
            Me.columnwww.MaxLength = 100
            Me.columnMorada.MaxLength = 150
            Me.columnLocalidade.MaxLength = 100
            Me.columnMorada_2.MaxLength = 100
            Me.columnLocalidade_2.MaxLength = 50
            Me.columnNIF.MaxLength = 20
            Me.columnNome_Firma.MaxLength = 100
            Me.columnCodigo.AutoIncrement = true
            Me.columnCodigo.AutoIncrementSeed = -1
            Me.columnCodigo.AutoIncrementStep = -1
            Me.columnCodigo.AllowDBNull = false
            Me.columnCodigo.ReadOnly = true
            Me.columnCodigo.Unique = true
            Me.columnSelfBillingIndicator.DefaultValue = CType(0,Integer)
            Me.columnRIsencao.DefaultValue = CType(" ",String)
            Me.columnRIsencao.MaxLength = 150
            Me.columnDescVS.DefaultValue = CType(0,Decimal)
            Me.columnDescVD.DefaultValue = CType(0,Decimal)
            Me.columnDescVT.DefaultValue = CType(0,Decimal)
            Me.columnDescPC.DefaultValue = CType(0,Decimal)
            Me.columnDescVTp.DefaultValue = CType(0,Decimal)
            Me.columnVEND.MaxLength = 50
            Me.columnPercent_Retencao.DefaultValue = CType(0,Decimal)
            Me.columnMultiplo_Simples.DefaultValue = CType(0,Decimal)
            Me.columnMultiplo_Duplo.DefaultValue = CType(0,Decimal)
            Me.columnMultiplo_Triplo.DefaultValue = CType(0,Decimal)
            Me.columnMultiplo_Temperado.DefaultValue = CType(0,Decimal)
            Me.columnMultiplo_Impresso.DefaultValue = CType(0,Decimal)
            Me.columnAreaVSmin.DefaultValue = CType(0,Decimal)
            Me.columnAreaVDmin.DefaultValue = CType(0,Decimal)
            Me.columnAreaVTmin.DefaultValue = CType(0,Decimal)
            Me.columnAreaVTempMin.DefaultValue = CType(0,Decimal)
            Me.columnAreaVImin.DefaultValue = CType(0,Decimal)
            Me.columnAgrAMVS.DefaultValue = CType(0,Integer)
            Me.columnAgrAMVD.DefaultValue = CType(0,Integer)
            Me.columnAgrAMVT.DefaultValue = CType(0,Integer)
            Me.columnAgrAMVTMP.DefaultValue = CType(0,Integer)
            Me.columnAgrAMVI.DefaultValue = CType(0,Integer)
            Me.columnLimAgrAMVD.DefaultValue = CType(0,Decimal)
            Me.columnLimAgrAMVS.DefaultValue = CType(0,Decimal)
            Me.columnLimAgrAMVT.DefaultValue = CType(0,Decimal)
            Me.columnLimAgrAMVTMP.DefaultValue = CType(0,Decimal)
            Me.columnLimAgrAMVI.DefaultValue = CType(0,Decimal)
            Me.columnAreaVLmin.DefaultValue = CType(0,Decimal)
            Me.columnAgrAMVL.DefaultValue = CType(0,Integer)
            Me.columnLimAgrAMVL.DefaultValue = CType(0,Decimal)
            Me.columnMultiplo_Laminado.DefaultValue = CType(0,Decimal)
            Me.columnObservacoes.MaxLength = 1000
            Me.columnVd_Duplo_Base.MaxLength = 30
            Me.columnCaixa_Base.MaxLength = 30
            Me.columnGPS1.MaxLength = 25
            Me.columnGPS2.MaxLength = 25
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewCLIENTESRow() As CLIENTESRow
            Return CType(Me.NewRow,CLIENTESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CLIENTESRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CLIENTESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CLIENTESRowChangedEvent) Is Nothing) Then
                RaiseEvent CLIENTESRowChanged(Me, New CLIENTESRowChangeEvent(CType(e.Row,CLIENTESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CLIENTESRowChangingEvent) Is Nothing) Then
                RaiseEvent CLIENTESRowChanging(Me, New CLIENTESRowChangeEvent(CType(e.Row,CLIENTESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CLIENTESRowDeletedEvent) Is Nothing) Then
                RaiseEvent CLIENTESRowDeleted(Me, New CLIENTESRowChangeEvent(CType(e.Row,CLIENTESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CLIENTESRowDeletingEvent) Is Nothing) Then
                RaiseEvent CLIENTESRowDeleting(Me, New CLIENTESRowChangeEvent(CType(e.Row,CLIENTESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveCLIENTESRow(ByVal row As CLIENTESRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BrirobexDataset = New BrirobexDataset
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CLIENTESDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
