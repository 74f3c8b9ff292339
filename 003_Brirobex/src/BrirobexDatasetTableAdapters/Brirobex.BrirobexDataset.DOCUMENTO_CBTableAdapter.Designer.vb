Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class DOCUMENTO_CBTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal Codigo As String,  _
                    ByVal Cod_Cliente As String,  _
                    ByVal Data_Pedido As Global.System.Nullable(Of Date),  _
                    ByVal Data_Entrega As Global.System.Nullable(Of Date),  _
                    ByVal Requisicao As String,  _
                    ByVal Area_Total As Global.System.Nullable(Of Decimal),  _
                    ByVal N_Linhas As Global.System.Nullable(Of Integer),  _
                    ByVal Total_PC As Global.System.Nullable(Of Integer),  _
                    ByVal Modificado As String,  _
                    ByVal Observacoes As String,  _
                    ByVal Nome_Cliente As String,  _
                    ByVal CBarras As String,  _
                    ByVal Peso_Total As Global.System.Nullable(Of Decimal),  _
                    ByVal OPrinted As Global.System.Nullable(Of Boolean),  _
                    ByVal Valor_Base As Global.System.Nullable(Of Decimal),  _
                    ByVal Descontos As Global.System.Nullable(Of Decimal),  _
                    ByVal CstTransp As Global.System.Nullable(Of Decimal),  _
                    ByVal ValorTotal As Global.System.Nullable(Of Decimal),  _
                    ByVal ValorIva As Global.System.Nullable(Of Decimal),  _
                    ByVal AgrvEnergetico As Global.System.Nullable(Of Decimal),  _
                    ByVal GrandTotal As Global.System.Nullable(Of Decimal),  _
                    ByVal Desconto_PP As Global.System.Nullable(Of Boolean),  _
                    ByVal PercentDescontoPP As Global.System.Nullable(Of Decimal),  _
                    ByVal ValorDescPP As Global.System.Nullable(Of Decimal),  _
                    ByVal PercentDescontoGlobal As Global.System.Nullable(Of Decimal),  _
                    ByVal DescontosGlobais As Global.System.Nullable(Of Boolean),  _
                    ByVal DataEmissao As Global.System.Nullable(Of Date),  _
                    ByVal CodRecibo As String,  _
                    ByVal Export_GRM As Global.System.Nullable(Of Boolean),  _
                    ByVal CodGRM As String,  _
                    ByVal Export_FT As Global.System.Nullable(Of Boolean),  _
                    ByVal CodFT As String,  _
                    ByVal Export_GT As Global.System.Nullable(Of Boolean),  _
                    ByVal CodGT As String,  _
                    ByVal Export_GTO As Global.System.Nullable(Of Boolean),  _
                    ByVal CodGTO As String,  _
                    ByVal Export_OP As Global.System.Nullable(Of Boolean),  _
                    ByVal CodOP As String,  _
                    ByVal Export_OPNC As Global.System.Nullable(Of Boolean),  _
                    ByVal CodOPNC As String,  _
                    ByVal Export_OPM As Global.System.Nullable(Of Boolean),  _
                    ByVal CodOPM As String,  _
                    ByVal Total_VD As Global.System.Nullable(Of Integer),  _
                    ByVal Cod_Obra As String,  _
                    ByVal Viatura As String,  _
                    ByVal Local_Carga As String,  _
                    ByVal Local_Descarga As String,  _
                    ByVal Data_Carga As Global.System.Nullable(Of Date),  _
                    ByVal Hora_Carga As String,  _
                    ByVal Nome As String,  _
                    ByVal Morada As String,  _
                    ByVal Localidade As String,  _
                    ByVal Cod_Postal As String,  _
                    ByVal Cidade As String,  _
                    ByVal Pais As String,  _
                    ByVal Mesmo_Destino As Global.System.Nullable(Of Boolean),  _
                    ByVal Tipo_Doc As Global.System.Nullable(Of Integer),  _
                    ByVal Criado As String,  _
                    ByVal CodOrc As String,  _
                    ByVal Export_ORC As Global.System.Nullable(Of Boolean),  _
                    ByVal CodOPMT As String,  _
                    ByVal Export_OPMT As Global.System.Nullable(Of Boolean),  _
                    ByVal CodNTD As String,  _
                    ByVal Export_NTD As Global.System.Nullable(Of Boolean),  _
                    ByVal CodNTC As String,  _
                    ByVal Export_NTC As Global.System.Nullable(Of Boolean),  _
                    ByVal CodVND As String,  _
                    ByVal Export_VND As Global.System.Nullable(Of Boolean),  _
                    ByVal Pronto As Global.System.Nullable(Of Boolean),  _
                    ByVal Executing As Global.System.Nullable(Of Boolean),  _
                    ByVal Optimizado As Global.System.Nullable(Of Boolean),  _
                    ByVal AreaOptz As Global.System.Nullable(Of Decimal),  _
                    ByVal CodDEV As String,  _
                    ByVal Export_DEV As Global.System.Nullable(Of Boolean),  _
                    ByVal CodEMP As String,  _
                    ByVal Export_EMP As Global.System.Nullable(Of Boolean),  _
                    ByVal CodENC As String,  _
                    ByVal Export_ENC As Global.System.Nullable(Of Boolean),  _
                    ByVal Liquidado As Global.System.Nullable(Of Boolean),  _
                    ByVal CodDocFor As String,  _
                    ByVal DataDocFor As Global.System.Nullable(Of Date),  _
                    ByVal Vendedor As String,  _
                    ByVal ExportCont As Global.System.Nullable(Of Boolean),  _
                    ByVal Emitir As Global.System.Nullable(Of Boolean),  _
                    ByVal Area_Total_Optz As Global.System.Nullable(Of Decimal),  _
                    ByVal Peso_Total_Optz As Global.System.Nullable(Of Decimal),  _
                    ByVal Cod_NC As String,  _
                    ByVal Export_NC As Global.System.Nullable(Of Boolean),  _
                    ByVal Total_ML As Global.System.Nullable(Of Decimal),  _
                    ByVal Data_Conclusao As Global.System.Nullable(Of Date),  _
                    ByVal Export_FT_FC As Global.System.Nullable(Of Boolean),  _
                    ByVal CodFT_FC As String,  _
                    ByVal Export_GRM_FC As Global.System.Nullable(Of Boolean),  _
                    ByVal CodGRM_FC As String,  _
                    ByVal Export_GT_FC As Global.System.Nullable(Of Boolean),  _
                    ByVal CodGT_FC As String,  _
                    ByVal Export_GTO_FC As Global.System.Nullable(Of Boolean),  _
                    ByVal CodGTO_FC As String,  _
                    ByVal Export_VND_FC As Global.System.Nullable(Of Boolean),  _
                    ByVal CodVND_FC As String,  _
                    ByVal InvoiceStatus As String,  _
                    ByVal Hash As String,  _
                    ByVal HashControl As String,  _
                    ByVal Contencioso As Global.System.Nullable(Of Boolean),  _
                    ByVal VPendente As Global.System.Nullable(Of Decimal),  _
                    ByVal DataVencimento As Global.System.Nullable(Of Date),  _
                    ByVal Export_XML As Global.System.Nullable(Of Boolean),  _
                    ByVal intNumero As Global.System.Nullable(Of Long),  _
                    ByVal InEdit As Global.System.Nullable(Of Boolean),  _
                    ByVal DataPago As Global.System.Nullable(Of Date),  _
                    ByVal PagoPor As String,  _
                    ByVal CodPagamento As String,  _
                    ByVal Taxa_Iva As String,  _
                    ByVal Cond_Pagamento As String,  _
                    ByVal RIsencao As String,  _
                    ByVal NIF As String,  _
                    ByVal TipoDespesa As String,  _
                    ByVal SentAT As Global.System.Nullable(Of Boolean),  _
                    ByVal Serie As String,  _
                    ByVal ATDocCodeID As String,  _
                    ByVal Percent_Retencao As Global.System.Nullable(Of Decimal),  _
                    ByVal Valor_Retencao As Global.System.Nullable(Of Decimal),  _
                    ByVal Total_Sem_Retencao As Global.System.Nullable(Of Decimal),  _
                    ByVal Cod_Contacto As String,  _
                    ByVal Referencia_MB As String,  _
                    ByVal Cambio As Global.System.Nullable(Of Decimal),  _
                    ByVal Moeda As String,  _
                    ByVal MoedaSec As String,  _
                    ByVal Zona_Cliente As Global.System.Nullable(Of Integer),  _
                    ByVal EstOrcamento As String,  _
                    ByVal Original_Codigo_Auto As Long,  _
                    ByVal Codigo_Auto As Long) As Integer
            If (Codigo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Codigo,String)
            End If
            If (Cod_Cliente Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Cod_Cliente,String)
            End If
            If (Data_Pedido.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Data_Pedido.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Data_Entrega.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Data_Entrega.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Requisicao Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Requisicao,String)
            End If
            If (Area_Total.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Area_Total.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (N_Linhas.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(N_Linhas.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Total_PC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Total_PC.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Modificado Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Modificado,String)
            End If
            If (Observacoes Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Observacoes,String)
            End If
            If (Nome_Cliente Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Nome_Cliente,String)
            End If
            If (CBarras Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(CBarras,String)
            End If
            If (Peso_Total.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Peso_Total.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (OPrinted.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(OPrinted.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Valor_Base.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Valor_Base.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Descontos.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Descontos.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (CstTransp.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(CstTransp.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ValorTotal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ValorTotal.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ValorIva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(ValorIva.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (AgrvEnergetico.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(AgrvEnergetico.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (GrandTotal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(GrandTotal.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Desconto_PP.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Desconto_PP.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (PercentDescontoPP.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(PercentDescontoPP.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ValorDescPP.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(ValorDescPP.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (PercentDescontoGlobal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(PercentDescontoGlobal.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (DescontosGlobais.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(DescontosGlobais.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (DataEmissao.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(DataEmissao.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (CodRecibo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(CodRecibo,String)
            End If
            If (Export_GRM.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Export_GRM.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (CodGRM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(CodGRM,String)
            End If
            If (Export_FT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Export_FT.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (CodFT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(CodFT,String)
            End If
            If (Export_GT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Export_GT.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (CodGT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(CodGT,String)
            End If
            If (Export_GTO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Export_GTO.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (CodGTO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(CodGTO,String)
            End If
            If (Export_OP.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Export_OP.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (CodOP Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(CodOP,String)
            End If
            If (Export_OPNC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Export_OPNC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (CodOPNC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(CodOPNC,String)
            End If
            If (Export_OPM.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Export_OPM.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (CodOPM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(CodOPM,String)
            End If
            If (Total_VD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Total_VD.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Cod_Obra Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Cod_Obra,String)
            End If
            If (Viatura Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Viatura,String)
            End If
            If (Local_Carga Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Local_Carga,String)
            End If
            If (Local_Descarga Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Local_Descarga,String)
            End If
            If (Data_Carga.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Data_Carga.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Hora_Carga Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Hora_Carga,String)
            End If
            If (Nome Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Nome,String)
            End If
            If (Morada Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Morada,String)
            End If
            If (Localidade Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Localidade,String)
            End If
            If (Cod_Postal Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Cod_Postal,String)
            End If
            If (Cidade Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Cidade,String)
            End If
            If (Pais Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Pais,String)
            End If
            If (Mesmo_Destino.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Mesmo_Destino.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Tipo_Doc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Tipo_Doc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Criado Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Criado,String)
            End If
            If (CodOrc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(CodOrc,String)
            End If
            If (Export_ORC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Export_ORC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (CodOPMT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(CodOPMT,String)
            End If
            If (Export_OPMT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Export_OPMT.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (CodNTD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(CodNTD,String)
            End If
            If (Export_NTD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Export_NTD.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (CodNTC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(CodNTC,String)
            End If
            If (Export_NTC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Export_NTC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (CodVND Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(CodVND,String)
            End If
            If (Export_VND.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Export_VND.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Pronto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Pronto.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Executing.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Executing.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (Optimizado.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Optimizado.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (AreaOptz.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(AreaOptz.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (CodDEV Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(CodDEV,String)
            End If
            If (Export_DEV.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(Export_DEV.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (CodEMP Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(CodEMP,String)
            End If
            If (Export_EMP.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Export_EMP.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (CodENC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(CodENC,String)
            End If
            If (Export_ENC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Export_ENC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Liquidado.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Liquidado.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (CodDocFor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(CodDocFor,String)
            End If
            If (DataDocFor.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(DataDocFor.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Vendedor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Vendedor,String)
            End If
            If (ExportCont.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(ExportCont.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Emitir.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(Emitir.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Area_Total_Optz.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Area_Total_Optz.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Peso_Total_Optz.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Peso_Total_Optz.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (Cod_NC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Cod_NC,String)
            End If
            If (Export_NC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Export_NC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Total_ML.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Total_ML.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Data_Conclusao.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Data_Conclusao.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Export_FT_FC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Export_FT_FC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (CodFT_FC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(CodFT_FC,String)
            End If
            If (Export_GRM_FC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Export_GRM_FC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (CodGRM_FC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(CodGRM_FC,String)
            End If
            If (Export_GT_FC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Export_GT_FC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (CodGT_FC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(CodGT_FC,String)
            End If
            If (Export_GTO_FC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Export_GTO_FC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (CodGTO_FC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(CodGTO_FC,String)
            End If
            If (Export_VND_FC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Export_VND_FC.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (CodVND_FC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(CodVND_FC,String)
            End If
            If (InvoiceStatus Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(InvoiceStatus,String)
            End If
            If (Hash Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Hash,String)
            End If
            If (HashControl Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(HashControl,String)
            End If
            If (Contencioso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Contencioso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (VPendente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(VPendente.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (DataVencimento.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(DataVencimento.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (Export_XML.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Export_XML.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (intNumero.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(intNumero.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (InEdit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(InEdit.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (DataPago.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(DataPago.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (PagoPor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(PagoPor,String)
            End If
            If (CodPagamento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(CodPagamento,String)
            End If
            If (Taxa_Iva Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Taxa_Iva,String)
            End If
            If (Cond_Pagamento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(Cond_Pagamento,String)
            End If
            If (RIsencao Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(RIsencao,String)
            End If
            If (NIF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(NIF,String)
            End If
            If (TipoDespesa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(TipoDespesa,String)
            End If
            If (SentAT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(SentAT.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (Serie Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Serie,String)
            End If
            If (ATDocCodeID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(ATDocCodeID,String)
            End If
            If (Percent_Retencao.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Percent_Retencao.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Valor_Retencao.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(Valor_Retencao.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (Total_Sem_Retencao.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Total_Sem_Retencao.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Cod_Contacto Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(Cod_Contacto,String)
            End If
            If (Referencia_MB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Referencia_MB,String)
            End If
            If (Cambio.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(Cambio.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (Moeda Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Moeda,String)
            End If
            If (MoedaSec Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(MoedaSec,String)
            End If
            If (Zona_Cliente.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Zona_Cliente.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (EstOrcamento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(EstOrcamento,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_Codigo_Auto,Long)
            Me.Adapter.UpdateCommand.Parameters(131).Value = CType(Codigo_Auto,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
