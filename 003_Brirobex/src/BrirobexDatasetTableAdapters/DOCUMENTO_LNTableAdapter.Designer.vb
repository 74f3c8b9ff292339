Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class DOCUMENTO_LNTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.BrirobexConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(8) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      SELECT        Codigo_Auto, Codigo, Cod_Prod, Quantidade, Largura, Altura, VLargura, VAltura, CBarras, Area, Peso_Unit, Peso_TL, CodWork, Notas, TpProd, CaixaDp, Cod_Prod_Dp, CaixaTrp, Cod_Prod_Trp, Descricao, ArestaMM, Area_Unit," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      Preco_M2, Preco_Unit, Descontos, Preco_Total, Desconto_1, Desconto_2, Desconto_3, NArestasLarg, NArestasAlt, Instalacao, NPerfilAlt, NPerfilLarg, Forma, Pronto, Executing, Optimizado, Optimizado2," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      Optimizado3, Linha, AreaOptz, Export_GRM, Export_GT, Export_GTO, Export_OP, Export_OPNC, Export_OPM, Export_FT, Export_ORC, Export_OPMT, Export_NTD, Export_NTC, Export_VND, CodGRM, CodGT," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      CodGTO, CodOP, CodOPNC, CodOPM, CodFT, CodORC, CodOPMT, CodNTD, CodNTC, CodVND, Prioritario, Export_DEV, Export_ENC, Export_EMP, CodDEV, CodENC, CodEMP, QuantProduzir, ArestaMM_2," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      ArestaMM_3, QuantProduzido, UMedida, Valor1, Valor2, Valor3, PrecoBase, ValorCXDP, ValorCXTP, PrecoManual, Taxa_Iva, Valor_Iva, Referencia, Agravamentos, LargOpti_1, LargOpti_2, AltOpti_1, AltOpti_2," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      LargOpti_3, AltOpti_3, Decalado, Area_Unit_Optz, Area_Total_Optz, Peso_Unit_Optz, Peso_Total_Optz, Cod_NC, Export_NC, CodFornecedor, Export_FT_FC, CodFT_FC, Export_GRM_FC, CodGRM_FC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      Export_GT_FC, CodGT_FC, Export_GTO_FC, CodGTO_FC, Export_VND_FC, CodVND_FC, MdCalc, ChMdCalc, CPrdDesc, QtCPrd, Quant_Seguranca, Cod_Lote, RIsencao, Orig_Retalhos, VChapa, CtrCustos," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      BLOQUEIA_EXPORTACOES, CodigoExternoClienteCbId, CodigoExternoClienteCbCode, GroupedExternalCodeHeaderId, GroupedExternalCodeHeaderCode, GroupedExternalCodeHeaderQuantity, LineOrder, UniqueProductID, UniqueProductCode " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      FROM            DOCUMENTO_LN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                      ORDER BY Linha"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Agravamentos, AltOpti_1, AltOpti_2, AltOpti_3, Altura, VAltura, Area, AreaOptz, Area_Total_Optz, Area_Unit, Area_Unit_Optz, ArestaMM, ArestaMM_2, ArestaMM_3, " & _
                "BLOQUEIA_EXPORTACOES, CBarras, CPrdDesc, CaixaDp, CaixaTrp, ChMdCalc, CodDEV, CodEMP, CodENC, CodFT, CodFT_FC, CodFornecedor, CodGRM, CodGRM_FC, CodGT, CodGTO, " & _
                "CodGTO_FC, CodGT_FC, CodNTC, CodNTD, CodOP, CodOPM, CodOPMT, CodOPNC, CodORC, CodVND, CodVND_FC, CodWork, Cod_Lote, Cod_NC, Cod_Prod, Cod_Prod_Dp, Cod_Prod_Trp, " & _
                "Codigo, CodigoExternoClienteCbCode, CodigoExternoClienteCbId, GroupedExternalCodeHeaderCode, GroupedExternalCodeHeaderId, GroupedExternalCodeHeaderQuantity, " & _
                "Codigo_Auto, CtrCustos, Decalado, Desconto_1, Desconto_2, Desconto_3, Descontos, Descricao, Executing, Export_DEV, Export_EMP, Export_ENC, Export_FT, Export_FT_FC, " & _
                "Export_GRM, Export_GRM_FC, Export_GT, Export_GTO, Export_GTO_FC, Export_GT_FC, Export_NC, Export_NTC, Export_NTD, Export_OP, Export_OPM, Export_OPMT, Export_OPNC, " & _
                "Export_ORC, Export_VND, Export_VND_FC, Forma, Instalacao, LargOpti_1, LargOpti_2, LargOpti_3, Largura, VLargura, LineOrder, Linha, MdCalc, NArestasAlt, NArestasLarg, " & _
                "NPerfilAlt, NPerfilLarg, Notas, Optimizado, Optimizado2, Optimizado3, Orig_Retalhos, Peso_TL, Peso_Total_Optz, Peso_Unit, Peso_Unit_Optz, PrecoBase, PrecoManual, " & _
                "Preco_M2, Preco_Total, Preco_Unit, Prioritario, Pronto, QtCPrd, QuantProduzido, QuantProduzir, Quant_Seguranca, Quantidade, RIsencao, Referencia, Taxa_Iva, " & _
                "TpProd, UMedida, VChapa, Valor1, Valor2, Valor3, ValorCXDP, ValorCXTP, Valor_Iva, UniqueProductID, UniqueProductCode FROM DOCUMENTO_LN WHERE (Codigo_Auto = @CodSelec)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodSelec", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo_Auto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT dln.* FROM DOCUMENTO_LN dln LEFT OUTER JOIN DOCUMENTO_CB dcb ON dln.Codigo = dcb.Codigo_Auto WHERE (dcb.InvoiceStatus <> 'A') AND (dcb.Pronto = 0) AND " & _
                "((dcb.Tipo_Doc = @TipoDoc_3) OR (dcb.Tipo_Doc = @TipoDoc_5)) AND ((MONTH(dcb.DataEmissao) >=@Month AND YEAR(dcb.DataEmissao) >=@Year) OR YEAR(dcb.DataEmissao) >@Year) " & _
                "AND LEN(LTRIM(RTRIM(dcb.Codigo))) > 0 AND dcb.Emitir = 1 ORDER BY dcb.DataEmissao DESC, intNumero DESC, Linha ASC"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TipoDoc_3", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Doc", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TipoDoc_5", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Doc", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Month", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "MONTH(DataEmissao)", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Year", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "YEAR(DataEmissao)", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT Agravamentos, AltOpti_1, AltOpti_2, AltOpti_3, Altura, VAltura, Area, AreaOptz, Area_Total_Optz, Area_Unit, Area_Unit_Optz, ArestaMM, ArestaMM_2, ArestaMM_3, " & _
                "CBarras, CPrdDesc, CaixaDp, CaixaTrp, ChMdCalc, CodDEV, CodEMP, CodENC, CodFT, CodFT_FC, CodFornecedor, CodGRM, CodGRM_FC, CodGT, CodGTO, CodGTO_FC, CodGT_FC, " & _
                "CodNTC, CodNTD, CodOP, CodOPM, CodOPMT, CodOPNC, CodORC, CodVND, CodVND_FC, CodWork, Cod_Lote, Cod_NC, Cod_Prod, Cod_Prod_Dp, Cod_Prod_Trp, Codigo, Codigo_Auto, " & _
                "CtrCustos, Decalado, Desconto_1, Desconto_2, Desconto_3, Descontos, Descricao, Executing, Export_DEV, Export_EMP, Export_ENC, Export_FT, Export_FT_FC, Export_GRM, " & _
                "Export_GRM_FC, Export_GT, Export_GTO, Export_GTO_FC, Export_GT_FC, Export_NC, Export_NTC, Export_NTD, Export_OP, Export_OPM, Export_OPMT, Export_OPNC, Export_ORC, " & _
                "Export_VND, Export_VND_FC, Forma, Instalacao, LargOpti_1, LargOpti_2, LargOpti_3, Largura, VLargura, Linha, MdCalc, NArestasAlt, NArestasLarg, NPerfilAlt, " & _
                "NPerfilLarg, Notas, Optimizado, Optimizado2, Optimizado3, Orig_Retalhos, Peso_TL, Peso_Total_Optz, Peso_Unit, Peso_Unit_Optz, PrecoBase, PrecoManual, Preco_M2, " & _
                "Preco_Total, Preco_Unit, Prioritario, Pronto, QtCPrd, QuantProduzido, QuantProduzir, Quant_Seguranca, Quantidade, RIsencao, Referencia, Taxa_Iva, TpProd, UMedida, " & _
                "VChapa, Valor1, Valor2, Valor3, ValorCXDP, ValorCXTP, Valor_Iva FROM DOCUMENTO_LN WHERE (Codigo = @Codigo) ORDER BY LineOrder, Codigo_Auto"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT        SUM(Area) AS AreaTotal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            dbo.DOCUMENTO_LN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (Codigo = @CodigoLN)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodigoLN", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT        SUM(AreaOptz) AS AreaTotalOptz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            dbo.DOCUMENTO_LN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (Cod"& _ 
                "igo = @CodigoLN)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodigoLN", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT     SUM(Quantidade) AS TotalPC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         DOCUMENTO_LN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WH"& _ 
                "ERE     (Codigo = @Codigo) AND (TpProd = 'PC')"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(7) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT     SUM(Quantidade) AS TotalVD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         DOCUMENTO_LN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WH"& _ 
                "ERE     (Codigo = @Codigo) AND (TpProd <> 'PC')"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(8) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "SELECT        SUM(Peso_TL) AS PesoTL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            dbo.DOCUMENTO_LN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (Codigo = @CodigoLN)"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodigoLN", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As BrirobexDataset.DOCUMENTO_LNDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Overloads Function GetData() As BrirobexDataset.DOCUMENTO_LNDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As BrirobexDataset.DOCUMENTO_LNDataTable = New BrirobexDataset.DOCUMENTO_LNDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function FillByCodSelec(ByVal dataTable As BrirobexDataset.DOCUMENTO_LNDataTable, ByVal CodSelec As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodSelec,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function FillByOrdensParadas(ByVal dataTable As BrirobexDataset.DOCUMENTO_LNDataTable, ByVal TipoDoc_3 As Global.System.Nullable(Of Integer), ByVal TipoDoc_5 As Global.System.Nullable(Of Integer), ByVal Month As Global.System.Nullable(Of Integer), ByVal Year As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (TipoDoc_3.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(TipoDoc_3.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TipoDoc_5.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(TipoDoc_5.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Month.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(Month.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Year.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(Year.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function FillLinhasDoc(ByVal dataTable As BrirobexDataset.DOCUMENTO_LNDataTable, ByVal Codigo As Global.System.Nullable(Of Long)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Codigo.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Codigo.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataTable As BrirobexDataset.DOCUMENTO_LNDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataSet As BrirobexDataset) As Integer
            Return Me.Adapter.Update(dataSet, "DOCUMENTO_LN")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overridable Overloads Function Delete(ByVal Original_Codigo_Auto As Long) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Codigo_Auto,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
