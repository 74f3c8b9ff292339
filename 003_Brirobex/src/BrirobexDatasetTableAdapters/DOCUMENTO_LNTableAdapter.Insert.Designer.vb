Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class DOCUMENTO_LNTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Codigo As Global.System.Nullable(Of Long), ByVal Cod_Prod As String, ByVal Quantidade As Global.System.Nullable(Of Decimal), ByVal Largura As Global.System.Nullable(Of Integer), ByVal Altura As Global.System.Nullable(Of Integer), ByVal VLargura As Global.System.Nullable(Of Integer), ByVal VAltura As Global.System.Nullable(Of Integer), ByVal CBarras As String, ByVal Area As Global.System.Nullable(Of Decimal), ByVal Peso_Unit As Global.System.Nullable(Of Decimal), ByVal Peso_TL As Global.System.Nullable(Of Decimal), ByVal CodWork As Global.System.Nullable(Of Integer), ByVal Notas As String, ByVal TpProd As String, ByVal CaixaDp As String, ByVal Cod_Prod_Dp As String, ByVal CaixaTrp As String, ByVal Cod_Prod_Trp As String, ByVal Descricao As String, ByVal ArestaMM As Global.System.Nullable(Of Integer), ByVal Area_Unit As Global.System.Nullable(Of Decimal), ByVal Preco_M2 As Global.System.Nullable(Of Decimal), ByVal Preco_Unit As Global.System.Nullable(Of Decimal), ByVal Descontos As Global.System.Nullable(Of Decimal), ByVal Preco_Total As Global.System.Nullable(Of Decimal), ByVal Desconto_1 As Global.System.Nullable(Of Decimal), ByVal Desconto_2 As Global.System.Nullable(Of Decimal), ByVal Desconto_3 As Global.System.Nullable(Of Decimal), ByVal NArestasLarg As Global.System.Nullable(Of Integer), ByVal NArestasAlt As Global.System.Nullable(Of Integer), ByVal Instalacao As String, ByVal NPerfilAlt As Global.System.Nullable(Of Integer), ByVal NPerfilLarg As Global.System.Nullable(Of Integer), ByVal Forma As String, ByVal Pronto As Global.System.Nullable(Of Boolean), ByVal Executing As Global.System.Nullable(Of Boolean), ByVal Optimizado As Global.System.Nullable(Of Boolean), ByVal Optimizado2 As Global.System.Nullable(Of Boolean), ByVal Optimizado3 As Global.System.Nullable(Of Boolean), ByVal Linha As Global.System.Nullable(Of Integer), ByVal AreaOptz As Global.System.Nullable(Of Decimal), ByVal Export_GRM As Global.System.Nullable(Of Boolean), ByVal Export_GT As Global.System.Nullable(Of Boolean), ByVal Export_GTO As Global.System.Nullable(Of Boolean), ByVal Export_OP As Global.System.Nullable(Of Boolean), ByVal Export_OPNC As Global.System.Nullable(Of Boolean), ByVal Export_OPM As Global.System.Nullable(Of Boolean), ByVal Export_FT As Global.System.Nullable(Of Boolean), ByVal Export_ORC As Global.System.Nullable(Of Boolean), ByVal Export_OPMT As Global.System.Nullable(Of Boolean), ByVal Export_NTD As Global.System.Nullable(Of Boolean), ByVal Export_NTC As Global.System.Nullable(Of Boolean), ByVal Export_VND As Global.System.Nullable(Of Boolean), ByVal CodGRM As String, ByVal CodGT As String, ByVal CodGTO As String, ByVal CodOP As String, ByVal CodOPNC As String, ByVal CodOPM As String, ByVal CodFT As String, ByVal CodORC As String, ByVal CodOPMT As String, ByVal CodNTD As String, ByVal CodNTC As String, ByVal CodVND As String, ByVal Prioritario As Global.System.Nullable(Of Boolean), ByVal Export_DEV As Global.System.Nullable(Of Boolean), ByVal Export_ENC As Global.System.Nullable(Of Boolean), ByVal Export_EMP As Global.System.Nullable(Of Boolean), ByVal CodDEV As String, ByVal CodENC As String, ByVal CodEMP As String, ByVal QuantProduzir As Global.System.Nullable(Of Integer), ByVal ArestaMM_2 As Global.System.Nullable(Of Integer), ByVal ArestaMM_3 As Global.System.Nullable(Of Integer), ByVal QuantProduzido As Global.System.Nullable(Of Integer), ByVal UMedida As String, ByVal Valor1 As Global.System.Nullable(Of Decimal), ByVal Valor2 As Global.System.Nullable(Of Decimal), ByVal Valor3 As Global.System.Nullable(Of Decimal), ByVal PrecoBase As Global.System.Nullable(Of Decimal), ByVal ValorCXDP As Global.System.Nullable(Of Decimal), ByVal ValorCXTP As Global.System.Nullable(Of Decimal), ByVal PrecoManual As Global.System.Nullable(Of Boolean), ByVal Taxa_Iva As Global.System.Nullable(Of Decimal), ByVal Valor_Iva As Global.System.Nullable(Of Decimal), ByVal Referencia As String, ByVal Agravamentos As Global.System.Nullable(Of Boolean), ByVal LargOpti_1 As Global.System.Nullable(Of Integer), ByVal LargOpti_2 As Global.System.Nullable(Of Integer), ByVal AltOpti_1 As Global.System.Nullable(Of Integer), ByVal AltOpti_2 As Global.System.Nullable(Of Integer), ByVal LargOpti_3 As Global.System.Nullable(Of Integer), ByVal AltOpti_3 As Global.System.Nullable(Of Integer), ByVal Decalado As Global.System.Nullable(Of Boolean), ByVal Area_Unit_Optz As Global.System.Nullable(Of Decimal), ByVal Area_Total_Optz As Global.System.Nullable(Of Decimal), ByVal Peso_Unit_Optz As Global.System.Nullable(Of Decimal), ByVal Peso_Total_Optz As Global.System.Nullable(Of Decimal), ByVal Cod_NC As String, ByVal Export_NC As Global.System.Nullable(Of Boolean), ByVal CodFornecedor As String, ByVal Export_FT_FC As Global.System.Nullable(Of Boolean), ByVal CodFT_FC As String, ByVal Export_GRM_FC As Global.System.Nullable(Of Boolean), ByVal CodGRM_FC As String, ByVal Export_GT_FC As Global.System.Nullable(Of Boolean), ByVal CodGT_FC As String, ByVal Export_GTO_FC As Global.System.Nullable(Of Boolean), ByVal CodGTO_FC As String, ByVal Export_VND_FC As Global.System.Nullable(Of Boolean), ByVal CodVND_FC As String, ByVal MdCalc As String, ByVal ChMdCalc As Global.System.Nullable(Of Boolean), ByVal CPrdDesc As String, ByVal QtCPrd As String, ByVal Quant_Seguranca As Global.System.Nullable(Of Integer), ByVal Cod_Lote As String, ByVal RIsencao As String, ByVal Orig_Retalhos As String, ByVal VChapa As Global.System.Nullable(Of Boolean), ByVal CtrCustos As String, ByVal BLOQUEIA_EXPORTACOES As Global.System.Nullable(Of Boolean), ByVal CodigoExternoClienteCbId As Global.System.Nullable(Of Long), ByVal CodigoExternoClienteCbCode As String, ByVal GroupedExternalCodeHeaderId As Global.System.Nullable(Of Integer), ByVal GroupedExternalCodeHeaderCode As String, ByVal GroupedExternalCodeHeaderQuantity As Global.System.Nullable(Of Decimal), ByVal LineOrder As Global.System.Nullable(Of Long), ByVal UniqueProductID As Global.System.Nullable(Of Long), ByVal UniqueProductCode As String) As Integer
            If (Codigo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Codigo.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Cod_Prod Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Cod_Prod,String)
            End If
            If (Quantidade.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Quantidade.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Largura.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Largura.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Altura.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Altura.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (VLargura.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(VLargura.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (VAltura.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(VAltura.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (CBarras Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(CBarras,String)
            End If
            If (Area.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Area.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Peso_Unit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Peso_Unit.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Peso_TL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Peso_TL.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (CodWork.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(CodWork.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Notas Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Notas,String)
            End If
            If (TpProd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(TpProd,String)
            End If
            If (CaixaDp Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(CaixaDp,String)
            End If
            If (Cod_Prod_Dp Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Cod_Prod_Dp,String)
            End If
            If (CaixaTrp Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(CaixaTrp,String)
            End If
            If (Cod_Prod_Trp Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Cod_Prod_Trp,String)
            End If
            If (Descricao Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Descricao,String)
            End If
            If (ArestaMM.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ArestaMM.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Area_Unit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Area_Unit.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Preco_M2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Preco_M2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Preco_Unit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Preco_Unit.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Descontos.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Descontos.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Preco_Total.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Preco_Total.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Desconto_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Desconto_1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Desconto_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Desconto_2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Desconto_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Desconto_3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (NArestasLarg.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(NArestasLarg.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (NArestasAlt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(NArestasAlt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Instalacao Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Instalacao,String)
            End If
            If (NPerfilAlt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(NPerfilAlt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (NPerfilLarg.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(NPerfilLarg.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Forma Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Forma,String)
            End If
            If (Pronto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Pronto.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Executing.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Executing.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Optimizado.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Optimizado.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Optimizado2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Optimizado2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Optimizado3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Optimizado3.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Linha.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Linha.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (AreaOptz.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(AreaOptz.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Export_GRM.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Export_GRM.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Export_GT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Export_GT.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Export_GTO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Export_GTO.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Export_OP.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Export_OP.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Export_OPNC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Export_OPNC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Export_OPM.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Export_OPM.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Export_FT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Export_FT.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Export_ORC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Export_ORC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Export_OPMT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Export_OPMT.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Export_NTD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Export_NTD.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Export_NTC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Export_NTC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Export_VND.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Export_VND.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (CodGRM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(CodGRM,String)
            End If
            If (CodGT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(CodGT,String)
            End If
            If (CodGTO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(CodGTO,String)
            End If
            If (CodOP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(CodOP,String)
            End If
            If (CodOPNC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(CodOPNC,String)
            End If
            If (CodOPM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(CodOPM,String)
            End If
            If (CodFT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(CodFT,String)
            End If
            If (CodORC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(CodORC,String)
            End If
            If (CodOPMT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(CodOPMT,String)
            End If
            If (CodNTD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(CodNTD,String)
            End If
            If (CodNTC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(CodNTC,String)
            End If
            If (CodVND Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(CodVND,String)
            End If
            If (Prioritario.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(Prioritario.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Export_DEV.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(Export_DEV.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Export_ENC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(Export_ENC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Export_EMP.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(Export_EMP.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (CodDEV Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(CodDEV,String)
            End If
            If (CodENC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(CodENC,String)
            End If
            If (CodEMP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(CodEMP,String)
            End If
            If (QuantProduzir.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(QuantProduzir.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (ArestaMM_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(ArestaMM_2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (ArestaMM_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(ArestaMM_3.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (QuantProduzido.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(QuantProduzido.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (UMedida Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(UMedida,String)
            End If
            If (Valor1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(Valor1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Valor2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(Valor2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Valor3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(Valor3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (PrecoBase.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(PrecoBase.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (ValorCXDP.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(ValorCXDP.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (ValorCXTP.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(ValorCXTP.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (PrecoManual.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(PrecoManual.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Taxa_Iva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(Taxa_Iva.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Valor_Iva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(Valor_Iva.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (Referencia Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(Referencia,String)
            End If
            If (Agravamentos.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(Agravamentos.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (LargOpti_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(LargOpti_1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (LargOpti_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(LargOpti_2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (AltOpti_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(AltOpti_1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (AltOpti_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(AltOpti_2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (LargOpti_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(LargOpti_3.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (AltOpti_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(AltOpti_3.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Decalado.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(Decalado.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Area_Unit_Optz.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(Area_Unit_Optz.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (Area_Total_Optz.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(Area_Total_Optz.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Peso_Unit_Optz.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(Peso_Unit_Optz.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Peso_Total_Optz.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(Peso_Total_Optz.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Cod_NC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(Cod_NC,String)
            End If
            If (Export_NC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(Export_NC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (CodFornecedor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(CodFornecedor,String)
            End If
            If (Export_FT_FC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(Export_FT_FC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (CodFT_FC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(CodFT_FC,String)
            End If
            If (Export_GRM_FC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(Export_GRM_FC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (CodGRM_FC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(CodGRM_FC,String)
            End If
            If (Export_GT_FC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(Export_GT_FC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (CodGT_FC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(CodGT_FC,String)
            End If
            If (Export_GTO_FC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(Export_GTO_FC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (CodGTO_FC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(CodGTO_FC,String)
            End If
            If (Export_VND_FC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(Export_VND_FC.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (CodVND_FC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(CodVND_FC,String)
            End If
            If (MdCalc Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(MdCalc,String)
            End If
            If (ChMdCalc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(ChMdCalc.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (CPrdDesc Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(CPrdDesc,String)
            End If
            If (QtCPrd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(QtCPrd,String)
            End If
            If (Quant_Seguranca.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(Quant_Seguranca.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Cod_Lote Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(Cod_Lote,String)
            End If
            If (RIsencao Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(RIsencao,String)
            End If
            If (Orig_Retalhos Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(Orig_Retalhos,String)
            End If
            If (VChapa.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(VChapa.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (CtrCustos Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(CtrCustos,String)
            End If
            If (BLOQUEIA_EXPORTACOES.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(BLOQUEIA_EXPORTACOES.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (CodigoExternoClienteCbId.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(CodigoExternoClienteCbId.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (CodigoExternoClienteCbCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(CodigoExternoClienteCbCode,String)
            End If
            If (GroupedExternalCodeHeaderId.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(GroupedExternalCodeHeaderId.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (GroupedExternalCodeHeaderCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(GroupedExternalCodeHeaderCode,String)
            End If
            If (GroupedExternalCodeHeaderQuantity.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(GroupedExternalCodeHeaderQuantity.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (LineOrder.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(LineOrder.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (UniqueProductID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(UniqueProductID.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (UniqueProductCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(UniqueProductCode,String)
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
