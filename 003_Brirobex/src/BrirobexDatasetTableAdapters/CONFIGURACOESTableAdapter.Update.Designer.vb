Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class CONFIGURACOESTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overridable Overloads Function Update(ByVal Usar_Planning As Global.System.Nullable(Of Boolean), ByVal Usar_Agravamentos As Global.System.Nullable(Of Boolean), ByVal AgrDimensionaisMin As Global.System.Nullable(Of Decimal), ByVal Ins_Abrev_Docs As Global.System.Nullable(Of Boolean), ByVal Ins_Ano_Docs As Global.System.Nullable(Of Boolean), ByVal Var_Peso_Vidro As Global.System.Nullable(Of Decimal), ByVal Vd_Duplo_Base As String, ByVal Caixa_base As String, ByVal Vd_Duplo_Preco_Base As Global.System.Nullable(Of Decimal), ByVal AllowZcut As Global.System.Nullable(Of Boolean), ByVal Forca_Vertical As Global.System.Nullable(Of Boolean), ByVal Forca_Horizontal As Global.System.Nullable(Of Boolean), ByVal Horizontal_Vertical As Global.System.Nullable(Of Boolean), ByVal Mostra_Medidas As Global.System.Nullable(Of Boolean), ByVal Mostra_Posicao As Global.System.Nullable(Of Boolean), ByVal Mostra_OP As Global.System.Nullable(Of Boolean), ByVal Mostra_Numeracao As Global.System.Nullable(Of Boolean), ByVal Maquina_Esquerda As Global.System.Nullable(Of Boolean), ByVal Maquina_Direita As Global.System.Nullable(Of Boolean), ByVal Forca_Tamanho As Global.System.Nullable(Of Boolean), ByVal AgrEnergetico As Global.System.Nullable(Of Decimal), ByVal LocReports As String, ByVal LocReportsExpress As String, ByVal Vd_Triplo_Base As String, ByVal Caixa_Trp_Base As String, ByVal Vd_Trp_Preco_Base As Global.System.Nullable(Of Decimal), ByVal ArtigoLivre As String, ByVal LigarContabilidade As Global.System.Nullable(Of Boolean), ByVal AreaVSmin As Global.System.Nullable(Of Decimal), ByVal AreaVTmin As Global.System.Nullable(Of Decimal), ByVal ExportCurso As Global.System.Nullable(Of Boolean), ByVal Actualiza_Automatico As Global.System.Nullable(Of Boolean), ByVal BuildID As String, ByVal Pasta_Actual As String, ByVal dta As String, ByVal dtv As String, ByVal dti As String, ByVal Desbloquear As String, ByVal DesbloqueiaCurso As Global.System.Nullable(Of Boolean), ByVal Contabilidade As String, ByVal ContPath As String, ByVal Controla_Stock_Compra As Global.System.Nullable(Of Boolean), ByVal SDLotes As Global.System.Nullable(Of Boolean), ByVal PrintDocSeccao As Global.System.Nullable(Of Boolean), ByVal PCorte As Global.System.Nullable(Of Boolean), ByVal PDuplo As Global.System.Nullable(Of Boolean), ByVal PTempera As Global.System.Nullable(Of Boolean), ByVal VID As String, ByVal strInforap As String, ByVal GravaCurso As Global.System.Nullable(Of Boolean), ByVal IIO As Global.System.Nullable(Of Boolean), ByVal ArredondaCm As Global.System.Nullable(Of Boolean), ByVal TConhece As Global.System.Nullable(Of Boolean), ByVal MinTemperado As Global.System.Nullable(Of Decimal), ByVal AgrAMVS As Global.System.Nullable(Of Integer), ByVal LimAgrAMVS As Global.System.Nullable(Of Decimal), ByVal AgrAMVD As Global.System.Nullable(Of Integer), ByVal LimAgrAMVD As Global.System.Nullable(Of Decimal), ByVal AgrAMVT As Global.System.Nullable(Of Integer), ByVal LimAgrAMVT As Global.System.Nullable(Of Decimal), ByVal AgrAMVTMP As Global.System.Nullable(Of Integer), ByVal LimAgrAMVTMP As Global.System.Nullable(Of Decimal), ByVal AgravaWorks As Global.System.Nullable(Of Boolean), ByVal DescontosTotais As Global.System.Nullable(Of Boolean), ByVal AgravaAcum As Global.System.Nullable(Of Boolean), ByVal ArredondaCmWorks As Global.System.Nullable(Of Boolean), ByVal GravaLinhaCurso As Global.System.Nullable(Of Boolean), ByVal DescontosTProd As Global.System.Nullable(Of Boolean), ByVal PrintOpt As Global.System.Nullable(Of Boolean), ByVal PdfPrinter As String, ByVal CreditPass As String, ByVal DesbloqueiaCliente As String, ByVal AreaMinPrecoBase As Global.System.Nullable(Of Boolean), ByVal BloqCliAutoLmCredito As Global.System.Nullable(Of Boolean), ByVal PassConfs As String, ByVal PassEditDoc As String, ByVal Corta_Vidros_Extra As Global.System.Nullable(Of Boolean), ByVal Usar_Lote_Interno As Global.System.Nullable(Of Boolean), ByVal Percent_Extra As Global.System.Nullable(Of Integer), ByVal PBackup As String, ByVal PBackupLocal As String, ByVal PPO As Global.System.Nullable(Of Boolean), ByVal FS_Paga As Global.System.Nullable(Of Boolean), ByVal CGuiasWBS As Global.System.Nullable(Of Boolean), ByVal SubUserAT As String, ByVal SubUserATpwd As String, ByVal pwdCertPFX As String, ByVal CGuias_ON As Global.System.Nullable(Of Boolean), ByVal ServerAT As String, ByVal CntDm As String, ByVal QtdActualTotal As Global.System.Nullable(Of Boolean), ByVal MarcarFimPedido As Global.System.Nullable(Of Boolean), ByVal SimbMoeda As String, ByVal ReStockAuto As Global.System.Nullable(Of Boolean), ByVal DescStockAuto As Global.System.Nullable(Of Boolean), ByVal Desconto_Topos_RT As Global.System.Nullable(Of Integer), ByVal Desconto_Topos_INC As Global.System.Nullable(Of Integer), ByVal Entidade As String, ByVal SubEntidade As String, ByVal Gerar_Ref_MB As Global.System.Nullable(Of Boolean), ByVal Factura_Multiplos As Global.System.Nullable(Of Boolean), ByVal Multiplo_Simples As Global.System.Nullable(Of Decimal), ByVal Multiplo_Duplo As Global.System.Nullable(Of Decimal), ByVal Multiplo_Triplo As Global.System.Nullable(Of Decimal), ByVal Multiplo_Temperado As Global.System.Nullable(Of Decimal), ByVal Multiplo_Impresso As Global.System.Nullable(Of Decimal), ByVal AreaVImin As Global.System.Nullable(Of Decimal), ByVal AgrAMVI As Global.System.Nullable(Of Integer), ByVal LimAgrAMVI As Global.System.Nullable(Of Decimal), ByVal AreaVLmin As Global.System.Nullable(Of Decimal), ByVal AgrAMVL As Global.System.Nullable(Of Integer), ByVal LimAgrAMVL As Global.System.Nullable(Of Decimal), ByVal Multiplo_Laminado As Global.System.Nullable(Of Decimal), ByVal Desconta_Topos_Perfil As Global.System.Nullable(Of Boolean), ByVal SMTP As String, ByVal FROMEMAIL As String, ByVal USERNAME As String, ByVal USERPASS As String, ByVal EMAILNOTIFICAR As String, ByVal NotificaChequesDepositar As Global.System.Nullable(Of Boolean), ByVal NotificaChequesDescontar As Global.System.Nullable(Of Boolean), ByVal NotificaLetrasVencer As Global.System.Nullable(Of Boolean), ByVal NotificaLetrasReformar As Global.System.Nullable(Of Boolean), ByVal DataNotificacaoChequesDep As String, ByVal DataNotificacaoChequesDesc As String, ByVal DataNotificacaoLetrasVen As String, ByVal DataNotificacaoLetrasRef As String, ByVal MoedaSec As String, ByVal ChapaStockOrcamentos As Global.System.Nullable(Of Integer), ByVal StockFIFO As Global.System.Nullable(Of Boolean), ByVal StockLIFO As Global.System.Nullable(Of Boolean), ByVal Usar_Lote_Interno_Pecas As Global.System.Nullable(Of Boolean), ByVal Desconta_Cons_VDuplo As Global.System.Nullable(Of Boolean), ByVal Vendedor_Default As Global.System.Nullable(Of Byte), ByVal Actualiza_Cambio_Auto As Global.System.Nullable(Of Boolean), ByVal Original_ID As Integer, ByVal ID As Integer) As Integer
            If (Usar_Planning.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Usar_Planning.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Usar_Agravamentos.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Usar_Agravamentos.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (AgrDimensionaisMin.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(AgrDimensionaisMin.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Ins_Abrev_Docs.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Ins_Abrev_Docs.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Ins_Ano_Docs.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Ins_Ano_Docs.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Var_Peso_Vidro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Var_Peso_Vidro.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Vd_Duplo_Base Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Vd_Duplo_Base,String)
            End If
            If (Caixa_base Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Caixa_base,String)
            End If
            If (Vd_Duplo_Preco_Base.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Vd_Duplo_Preco_Base.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (AllowZcut.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(AllowZcut.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Forca_Vertical.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Forca_Vertical.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Forca_Horizontal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Forca_Horizontal.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Horizontal_Vertical.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Horizontal_Vertical.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Mostra_Medidas.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Mostra_Medidas.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Mostra_Posicao.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Mostra_Posicao.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Mostra_OP.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Mostra_OP.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Mostra_Numeracao.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Mostra_Numeracao.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Maquina_Esquerda.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Maquina_Esquerda.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Maquina_Direita.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Maquina_Direita.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Forca_Tamanho.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Forca_Tamanho.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (AgrEnergetico.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(AgrEnergetico.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (LocReports Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(LocReports,String)
            End If
            If (LocReportsExpress Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(LocReportsExpress,String)
            End If
            If (Vd_Triplo_Base Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Vd_Triplo_Base,String)
            End If
            If (Caixa_Trp_Base Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Caixa_Trp_Base,String)
            End If
            If (Vd_Trp_Preco_Base.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Vd_Trp_Preco_Base.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ArtigoLivre Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(ArtigoLivre,String)
            End If
            If (LigarContabilidade.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(LigarContabilidade.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (AreaVSmin.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(AreaVSmin.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (AreaVTmin.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(AreaVTmin.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ExportCurso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(ExportCurso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Actualiza_Automatico.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Actualiza_Automatico.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (BuildID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(BuildID,String)
            End If
            If (Pasta_Actual Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Pasta_Actual,String)
            End If
            If (dta Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(dta,String)
            End If
            If (dtv Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(dtv,String)
            End If
            If (dti Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(dti,String)
            End If
            If (Desbloquear Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Desbloquear,String)
            End If
            If (DesbloqueiaCurso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(DesbloqueiaCurso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Contabilidade Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Contabilidade,String)
            End If
            If (ContPath Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(ContPath,String)
            End If
            If (Controla_Stock_Compra.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Controla_Stock_Compra.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (SDLotes.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(SDLotes.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (PrintDocSeccao.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(PrintDocSeccao.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (PCorte.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(PCorte.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (PDuplo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(PDuplo.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (PTempera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(PTempera.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (VID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(VID,String)
            End If
            If (strInforap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(strInforap,String)
            End If
            If (GravaCurso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(GravaCurso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (IIO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(IIO.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ArredondaCm.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(ArredondaCm.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (TConhece.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(TConhece.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (MinTemperado.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(MinTemperado.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (AgrAMVS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(AgrAMVS.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (LimAgrAMVS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(LimAgrAMVS.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (AgrAMVD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(AgrAMVD.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (LimAgrAMVD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(LimAgrAMVD.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (AgrAMVT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(AgrAMVT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (LimAgrAMVT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(LimAgrAMVT.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (AgrAMVTMP.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(AgrAMVTMP.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (LimAgrAMVTMP.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(LimAgrAMVTMP.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (AgravaWorks.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(AgravaWorks.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (DescontosTotais.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(DescontosTotais.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (AgravaAcum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(AgravaAcum.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ArredondaCmWorks.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(ArredondaCmWorks.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (GravaLinhaCurso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(GravaLinhaCurso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (DescontosTProd.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(DescontosTProd.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (PrintOpt.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(PrintOpt.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (PdfPrinter Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(PdfPrinter,String)
            End If
            If (CreditPass Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(CreditPass,String)
            End If
            If (DesbloqueiaCliente Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(DesbloqueiaCliente,String)
            End If
            If (AreaMinPrecoBase.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(AreaMinPrecoBase.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (BloqCliAutoLmCredito.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(BloqCliAutoLmCredito.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (PassConfs Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(PassConfs,String)
            End If
            If (PassEditDoc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(PassEditDoc,String)
            End If
            If (Corta_Vidros_Extra.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Corta_Vidros_Extra.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Usar_Lote_Interno.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Usar_Lote_Interno.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Percent_Extra.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Percent_Extra.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (PBackup Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(PBackup,String)
            End If
            If (PBackupLocal Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(PBackupLocal,String)
            End If
            If (PPO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(PPO.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (FS_Paga.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(FS_Paga.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (CGuiasWBS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(CGuiasWBS.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (SubUserAT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(SubUserAT,String)
            End If
            If (SubUserATpwd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(SubUserATpwd,String)
            End If
            If (pwdCertPFX Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(pwdCertPFX,String)
            End If
            If (CGuias_ON.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(CGuias_ON.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (ServerAT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(ServerAT,String)
            End If
            If (CntDm Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(CntDm,String)
            End If
            If (QtdActualTotal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(QtdActualTotal.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (MarcarFimPedido.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(MarcarFimPedido.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (SimbMoeda Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(SimbMoeda,String)
            End If
            If (ReStockAuto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(ReStockAuto.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (DescStockAuto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(DescStockAuto.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Desconto_Topos_RT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Desconto_Topos_RT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (Desconto_Topos_INC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Desconto_Topos_INC.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Entidade Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(Entidade,String)
            End If
            If (SubEntidade Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(SubEntidade,String)
            End If
            If (Gerar_Ref_MB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Gerar_Ref_MB.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (Factura_Multiplos.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Factura_Multiplos.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Multiplo_Simples.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Multiplo_Simples.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (Multiplo_Duplo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Multiplo_Duplo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Multiplo_Triplo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Multiplo_Triplo.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (Multiplo_Temperado.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Multiplo_Temperado.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Multiplo_Impresso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(Multiplo_Impresso.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (AreaVImin.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(AreaVImin.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (AgrAMVI.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(AgrAMVI.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (LimAgrAMVI.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(LimAgrAMVI.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (AreaVLmin.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(AreaVLmin.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (AgrAMVL.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(AgrAMVL.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (LimAgrAMVL.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(LimAgrAMVL.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (Multiplo_Laminado.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Multiplo_Laminado.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Desconta_Topos_Perfil.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(Desconta_Topos_Perfil.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (SMTP Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(SMTP,String)
            End If
            If (FROMEMAIL Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(FROMEMAIL,String)
            End If
            If (USERNAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(USERNAME,String)
            End If
            If (USERPASS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(USERPASS,String)
            End If
            If (EMAILNOTIFICAR Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(EMAILNOTIFICAR,String)
            End If
            If (NotificaChequesDepositar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(NotificaChequesDepositar.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (NotificaChequesDescontar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(NotificaChequesDescontar.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (NotificaLetrasVencer.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(NotificaLetrasVencer.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (NotificaLetrasReformar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(NotificaLetrasReformar.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (DataNotificacaoChequesDep Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(DataNotificacaoChequesDep,String)
            End If
            If (DataNotificacaoChequesDesc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(DataNotificacaoChequesDesc,String)
            End If
            If (DataNotificacaoLetrasVen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(DataNotificacaoLetrasVen,String)
            End If
            If (DataNotificacaoLetrasRef Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(DataNotificacaoLetrasRef,String)
            End If
            If (MoedaSec Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(MoedaSec,String)
            End If
            If (ChapaStockOrcamentos.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(ChapaStockOrcamentos.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (StockFIFO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(StockFIFO.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (StockLIFO.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(StockLIFO.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Usar_Lote_Interno_Pecas.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(Usar_Lote_Interno_Pecas.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (Desconta_Cons_VDuplo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Desconta_Cons_VDuplo.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Vendedor_Default.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(Vendedor_Default.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (Actualiza_Cambio_Auto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Actualiza_Cambio_Auto.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(135).Value = CType(Original_ID,Integer)
            Me.Adapter.UpdateCommand.Parameters(136).Value = CType(ID,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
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
