Option Strict Off
Option Explicit On

Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class DOCUMENTO_CBTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal Codigo As String,  _
                    ByVal Cod_Cliente As String,  _
                    ByVal Data_Pedido As Date,  _
                    ByVal Data_Entrega As Date,  _
                    ByVal Requisicao As String,  _
                    ByVal Area_Total As Decimal,  _
                    ByVal N_Linhas As Integer,  _
                    ByVal Total_PC As Integer,  _
                    ByVal Modificado As String,  _
                    ByVal Observacoes As String,  _
                    ByVal Nome_Cliente As String,  _
                    ByVal CBarras As String,  _
                    ByVal Peso_Total As Decimal,  _
                    ByVal OPrinted As Boolean,  _
                    ByVal Valor_Base As Decimal,  _
                    ByVal Descontos As Decimal,  _
                    ByVal CstTransp As Decimal,  _
                    ByVal ValorTotal As Decimal,  _
                    ByVal ValorIva As Decimal,  _
                    ByVal AgrvEnergetico As Decimal,  _
                    ByVal GrandTotal As Decimal,  _
                    ByVal Desconto_PP As Boolean,  _
                    ByVal PercentDescontoPP As Decimal,  _
                    ByVal ValorDescPP As Decimal,  _
                    ByVal PercentDescontoGlobal As Decimal,  _
                    ByVal DescontosGlobais As Boolean,  _
                    ByVal DataEmissao As Date,  _
                    ByVal CodRecibo As String,  _
                    ByVal Export_GRM As Boolean,  _
                    ByVal CodGRM As String,  _
                    ByVal Export_FT As Boolean,  _
                    ByVal CodFT As String,  _
                    ByVal Export_GT As Boolean,  _
                    ByVal CodGT As String,  _
                    ByVal Export_GTO As Boolean,  _
                    ByVal CodGTO As String,  _
                    ByVal Export_OP As Boolean,  _
                    ByVal CodOP As String,  _
                    ByVal Export_OPNC As Boolean,  _
                    ByVal CodOPNC As String,  _
                    ByVal Export_OPM As Boolean,  _
                    ByVal CodOPM As String,  _
                    ByVal Total_VD As Integer,  _
                    ByVal Cod_Obra As String,  _
                    ByVal Viatura As String,  _
                    ByVal Local_Carga As String,  _
                    ByVal Local_Descarga As String,  _
                    ByVal Data_Carga As Date,  _
                    ByVal Hora_Carga As String,  _
                    ByVal Nome As String,  _
                    ByVal Morada As String,  _
                    ByVal Localidade As String,  _
                    ByVal Cod_Postal As String,  _
                    ByVal Cidade As String,  _
                    ByVal Pais As String,  _
                    ByVal Mesmo_Destino As Boolean,  _
                    ByVal Tipo_Doc As Integer,  _
                    ByVal Criado As String,  _
                    ByVal CodOrc As String,  _
                    ByVal Export_ORC As Boolean,  _
                    ByVal CodOPMT As String,  _
                    ByVal Export_OPMT As Boolean,  _
                    ByVal CodNTD As String,  _
                    ByVal Export_NTD As Boolean,  _
                    ByVal CodNTC As String,  _
                    ByVal Export_NTC As Boolean,  _
                    ByVal CodVND As String,  _
                    ByVal Export_VND As Boolean,  _
                    ByVal Pronto As Boolean,  _
                    ByVal Executing As Boolean,  _
                    ByVal Optimizado As Boolean,  _
                    ByVal AreaOptz As Decimal,  _
                    ByVal CodDEV As String,  _
                    ByVal Export_DEV As Boolean,  _
                    ByVal CodEMP As String,  _
                    ByVal Export_EMP As Boolean,  _
                    ByVal CodENC As String,  _
                    ByVal Export_ENC As Boolean,  _
                    ByVal Liquidado As Boolean,  _
                    ByVal CodDocFor As String,  _
                    ByVal DataDocFor As Date,  _
                    ByVal Vendedor As String,  _
                    ByVal ExportCont As Boolean,  _
                    ByVal Emitir As Boolean,  _
                    ByVal Area_Total_Optz As Decimal,  _
                    ByVal Peso_Total_Optz As Decimal,  _
                    ByVal Cod_NC As String,  _
                    ByVal Export_NC As Boolean,  _
                    ByVal Total_ML As Decimal,  _
                    ByVal Data_Conclusao As Date,  _
                    ByVal Export_FT_FC As Boolean,  _
                    ByVal CodFT_FC As String,  _
                    ByVal Export_GRM_FC As Boolean,  _
                    ByVal CodGRM_FC As String,  _
                    ByVal Export_GT_FC As Boolean,  _
                    ByVal CodGT_FC As String,  _
                    ByVal Export_GTO_FC As Boolean,  _
                    ByVal CodGTO_FC As String,  _
                    ByVal Export_VND_FC As Boolean,  _
                    ByVal CodVND_FC As String,  _
                    ByVal InvoiceStatus As String,  _
                    ByVal Hash As String,  _
                    ByVal HashControl As String,  _
                    ByVal Contencioso As Boolean,  _
                    ByVal VPendente As Decimal,  _
                    ByVal DataVencimento As Date,  _
                    ByVal Export_XML As Boolean,  _
                    ByVal intNumero As Long,  _
                    ByVal InEdit As Boolean,  _
                    ByVal DataPago As Date,  _
                    ByVal PagoPor As String,  _
                    ByVal CodPagamento As String,  _
                    ByVal Taxa_Iva As String,  _
                    ByVal Cond_Pagamento As String,  _
                    ByVal RIsencao As String,  _
                    ByVal NIF As String,  _
                    ByVal TipoDespesa As String,  _
                    ByVal SentAT As Boolean,  _
                    ByVal Serie As String,  _
                    ByVal ATDocCodeID As String,  _
                    ByVal Percent_Retencao As Decimal,  _
                    ByVal Valor_Retencao As Decimal,  _
                    ByVal Total_Sem_Retencao As Decimal,  _
                    ByVal Cod_Contacto As String,  _
                    ByVal Referencia_MB As String,  _
                    ByVal Cambio As Decimal,  _
                    ByVal Moeda As String,  _
                    ByVal MoedaSec As String,  _
                    ByVal Zona_Cliente As Integer,  _
                    ByVal EstOrcamento As String) As Integer
            If (Codigo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Codigo")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Codigo,String)
            End If
            If (Cod_Cliente Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Cod_Cliente")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Cod_Cliente,String)
            End If
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(Data_Pedido,Date)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(Data_Entrega,Date)
            If (Requisicao Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Requisicao")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Requisicao,String)
            End If
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(Area_Total,Decimal)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(N_Linhas,Integer)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(Total_PC,Integer)
            If (Modificado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Modificado")
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Modificado,String)
            End If
            If (Observacoes Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Observacoes")
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Observacoes,String)
            End If
            If (Nome_Cliente Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Nome_Cliente")
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Nome_Cliente,String)
            End If
            If (CBarras Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CBarras")
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(CBarras,String)
            End If
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(Peso_Total,Decimal)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(OPrinted,Boolean)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(Valor_Base,Decimal)
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(Descontos,Decimal)
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(CstTransp,Decimal)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(ValorTotal,Decimal)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(ValorIva,Decimal)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(AgrvEnergetico,Decimal)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(GrandTotal,Decimal)
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(Desconto_PP,Boolean)
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(PercentDescontoPP,Decimal)
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(ValorDescPP,Decimal)
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(PercentDescontoGlobal,Decimal)
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(DescontosGlobais,Boolean)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(DataEmissao,Date)
            If (CodRecibo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodRecibo")
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(CodRecibo,String)
            End If
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(Export_GRM,Boolean)
            If (CodGRM Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodGRM")
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(CodGRM,String)
            End If
            Me.Adapter.InsertCommand.Parameters(30).Value = CType(Export_FT,Boolean)
            If (CodFT Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodFT")
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(CodFT,String)
            End If
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(Export_GT,Boolean)
            If (CodGT Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodGT")
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(CodGT,String)
            End If
            Me.Adapter.InsertCommand.Parameters(34).Value = CType(Export_GTO,Boolean)
            If (CodGTO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodGTO")
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(CodGTO,String)
            End If
            Me.Adapter.InsertCommand.Parameters(36).Value = CType(Export_OP,Boolean)
            If (CodOP Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodOP")
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(CodOP,String)
            End If
            Me.Adapter.InsertCommand.Parameters(38).Value = CType(Export_OPNC,Boolean)
            If (CodOPNC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodOPNC")
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(CodOPNC,String)
            End If
            Me.Adapter.InsertCommand.Parameters(40).Value = CType(Export_OPM,Boolean)
            If (CodOPM Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodOPM")
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(CodOPM,String)
            End If
            Me.Adapter.InsertCommand.Parameters(42).Value = CType(Total_VD,Integer)
            If (Cod_Obra Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Cod_Obra")
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Cod_Obra,String)
            End If
            If (Viatura Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Viatura")
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Viatura,String)
            End If
            If (Local_Carga Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Local_Carga")
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Local_Carga,String)
            End If
            If (Local_Descarga Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Local_Descarga")
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Local_Descarga,String)
            End If
            Me.Adapter.InsertCommand.Parameters(47).Value = CType(Data_Carga,Date)
            If (Hora_Carga Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Hora_Carga")
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Hora_Carga,String)
            End If
            If (Nome Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Nome")
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Nome,String)
            End If
            If (Morada Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Morada")
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Morada,String)
            End If
            If (Localidade Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Localidade")
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Localidade,String)
            End If
            If (Cod_Postal Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Cod_Postal")
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Cod_Postal,String)
            End If
            If (Cidade Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Cidade")
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Cidade,String)
            End If
            If (Pais Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Pais")
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Pais,String)
            End If
            Me.Adapter.InsertCommand.Parameters(55).Value = CType(Mesmo_Destino,Boolean)
            Me.Adapter.InsertCommand.Parameters(56).Value = CType(Tipo_Doc,Integer)
            If (Criado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Criado")
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Criado,String)
            End If
            If (CodOrc Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodOrc")
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(CodOrc,String)
            End If
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(Export_ORC,Boolean)
            If (CodOPMT Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodOPMT")
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(CodOPMT,String)
            End If
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(Export_OPMT,Boolean)
            If (CodNTD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodNTD")
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(CodNTD,String)
            End If
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(Export_NTD,Boolean)
            If (CodNTC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodNTC")
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(CodNTC,String)
            End If
            Me.Adapter.InsertCommand.Parameters(65).Value = CType(Export_NTC,Boolean)
            If (CodVND Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodVND")
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(CodVND,String)
            End If
            Me.Adapter.InsertCommand.Parameters(67).Value = CType(Export_VND,Boolean)
            Me.Adapter.InsertCommand.Parameters(68).Value = CType(Pronto,Boolean)
            Me.Adapter.InsertCommand.Parameters(69).Value = CType(Executing,Boolean)
            Me.Adapter.InsertCommand.Parameters(70).Value = CType(Optimizado,Boolean)
            Me.Adapter.InsertCommand.Parameters(71).Value = CType(AreaOptz,Decimal)
            If (CodDEV Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodDEV")
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(CodDEV,String)
            End If
            Me.Adapter.InsertCommand.Parameters(73).Value = CType(Export_DEV,Boolean)
            If (CodEMP Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodEMP")
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(CodEMP,String)
            End If
            Me.Adapter.InsertCommand.Parameters(75).Value = CType(Export_EMP,Boolean)
            If (CodENC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodENC")
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(CodENC,String)
            End If
            Me.Adapter.InsertCommand.Parameters(77).Value = CType(Export_ENC,Boolean)
            Me.Adapter.InsertCommand.Parameters(78).Value = CType(Liquidado,Boolean)
            If (CodDocFor Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodDocFor")
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(CodDocFor,String)
            End If
            Me.Adapter.InsertCommand.Parameters(80).Value = CType(DataDocFor,Date)
            If (Vendedor Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Vendedor")
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(Vendedor,String)
            End If
            Me.Adapter.InsertCommand.Parameters(82).Value = CType(ExportCont,Boolean)
            Me.Adapter.InsertCommand.Parameters(83).Value = CType(Emitir,Boolean)
            Me.Adapter.InsertCommand.Parameters(84).Value = CType(Area_Total_Optz,Decimal)
            Me.Adapter.InsertCommand.Parameters(85).Value = CType(Peso_Total_Optz,Decimal)
            If (Cod_NC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Cod_NC")
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(Cod_NC,String)
            End If
            Me.Adapter.InsertCommand.Parameters(87).Value = CType(Export_NC,Boolean)
            Me.Adapter.InsertCommand.Parameters(88).Value = CType(Total_ML,Decimal)
            Me.Adapter.InsertCommand.Parameters(89).Value = CType(Data_Conclusao,Date)
            Me.Adapter.InsertCommand.Parameters(90).Value = CType(Export_FT_FC,Boolean)
            If (CodFT_FC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodFT_FC")
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(CodFT_FC,String)
            End If
            Me.Adapter.InsertCommand.Parameters(92).Value = CType(Export_GRM_FC,Boolean)
            If (CodGRM_FC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodGRM_FC")
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(CodGRM_FC,String)
            End If
            Me.Adapter.InsertCommand.Parameters(94).Value = CType(Export_GT_FC,Boolean)
            If (CodGT_FC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodGT_FC")
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(CodGT_FC,String)
            End If
            Me.Adapter.InsertCommand.Parameters(96).Value = CType(Export_GTO_FC,Boolean)
            If (CodGTO_FC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodGTO_FC")
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(CodGTO_FC,String)
            End If
            Me.Adapter.InsertCommand.Parameters(98).Value = CType(Export_VND_FC,Boolean)
            If (CodVND_FC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodVND_FC")
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(CodVND_FC,String)
            End If
            If (InvoiceStatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("InvoiceStatus")
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(InvoiceStatus,String)
            End If
            If (Hash Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Hash")
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(Hash,String)
            End If
            If (HashControl Is Nothing) Then
                Throw New Global.System.ArgumentNullException("HashControl")
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(HashControl,String)
            End If
            Me.Adapter.InsertCommand.Parameters(103).Value = CType(Contencioso,Boolean)
            Me.Adapter.InsertCommand.Parameters(104).Value = CType(VPendente,Decimal)
            Me.Adapter.InsertCommand.Parameters(105).Value = CType(DataVencimento,Date)
            Me.Adapter.InsertCommand.Parameters(106).Value = CType(Export_XML,Boolean)
            Me.Adapter.InsertCommand.Parameters(107).Value = CType(intNumero,Long)
            Me.Adapter.InsertCommand.Parameters(108).Value = CType(InEdit,Boolean)
            Me.Adapter.InsertCommand.Parameters(109).Value = CType(DataPago,Date)
            If (PagoPor Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PagoPor")
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(PagoPor,String)
            End If
            If (CodPagamento Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodPagamento")
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(CodPagamento,String)
            End If
            If (Taxa_Iva Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Taxa_Iva")
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(Taxa_Iva,String)
            End If
            If (Cond_Pagamento Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Cond_Pagamento")
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(Cond_Pagamento,String)
            End If
            If (RIsencao Is Nothing) Then
                Throw New Global.System.ArgumentNullException("RIsencao")
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(RIsencao,String)
            End If
            If (NIF Is Nothing) Then
                Throw New Global.System.ArgumentNullException("NIF")
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(NIF,String)
            End If
            If (TipoDespesa Is Nothing) Then
                Throw New Global.System.ArgumentNullException("TipoDespesa")
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(TipoDespesa,String)
            End If
            Me.Adapter.InsertCommand.Parameters(117).Value = CType(SentAT,Boolean)
            If (Serie Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Serie")
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(Serie,String)
            End If
            If (ATDocCodeID Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ATDocCodeID")
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(ATDocCodeID,String)
            End If
            Me.Adapter.InsertCommand.Parameters(120).Value = CType(Percent_Retencao,Decimal)
            Me.Adapter.InsertCommand.Parameters(121).Value = CType(Valor_Retencao,Decimal)
            Me.Adapter.InsertCommand.Parameters(122).Value = CType(Total_Sem_Retencao,Decimal)
            If (Cod_Contacto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Cod_Contacto")
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(Cod_Contacto,String)
            End If
            If (Referencia_MB Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Referencia_MB")
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(Referencia_MB,String)
            End If
            Me.Adapter.InsertCommand.Parameters(125).Value = CType(Cambio,Decimal)
            If (Moeda Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Moeda")
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(Moeda,String)
            End If
            If (MoedaSec Is Nothing) Then
                Throw New Global.System.ArgumentNullException("MoedaSec")
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(MoedaSec,String)
            End If
            Me.Adapter.InsertCommand.Parameters(128).Value = CType(Zona_Cliente,Integer)
            If (EstOrcamento Is Nothing) Then
                Throw New Global.System.ArgumentNullException("EstOrcamento")
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(EstOrcamento,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
