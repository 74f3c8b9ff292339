Imports System.Data.SqlClient
Imports Brirobex.Model

' Helpers of DocumentosController that its issue, credit-note and external-code code calls
' (DocumentosController.EmitirDocumento, .EmitirDocumentoValidation, .EmitirDocumentoCreateNCA and
' .AdicionarCodigoExternoCliente, Documentos.CodigosExternos).
Partial Public Class DocumentosController

    Private Const ColunasDocFinalCb As String = "Codigo,Cod_Cliente,Data_Pedido,Data_Entrega,Requisicao,Area_Total,N_Linhas,Total_PC,Modificado,Observacoes,Nome_Cliente,CBarras,Peso_Total,OPrinted,Valor_Base,Descontos,CstTransp,ValorTotal,ValorIva,AgrvEnergetico,GrandTotal,Desconto_PP,PercentDescontoPP,ValorDescPP,PercentDescontoGlobal,DescontosGlobais,DataEmissao,CodRecibo,Export_GRM,CodGRM,Export_FT,CodFT,Export_GT,CodGT,Export_GTO,CodGTO,Export_OP,CodOP,Export_OPNC,CodOPNC,Export_OPM,CodOPM,Total_VD,Cod_Obra,Viatura,Local_Carga,Local_Descarga,Data_Carga,Hora_Carga,Nome,Morada,Localidade,Cod_Postal,Cidade,Pais,Mesmo_Destino,Tipo_Doc,Criado,CodOrc,Export_ORC,CodOPMT,Export_OPMT,CodNTD,Export_NTD,CodNTC,Export_NTC,CodVND,Export_VND,Pronto,Executing,Optimizado,AreaOptz,CodDEV,Export_DEV,CodEMP,Export_EMP,CodENC,Export_ENC,Liquidado,CodDocFor,DataDocFor,Vendedor,ExportCont,Emitir,Area_Total_Optz,Peso_Total_Optz,Cod_NC,Export_NC,Total_ML,Data_Conclusao,Export_FT_FC,CodFT_FC,Export_GRM_FC,CodGRM_FC,Export_GT_FC,CodGT_FC,Export_GTO_FC,CodGTO_FC,Export_VND_FC,CodVND_FC,InvoiceStatus,Hash,HashControl,Contencioso,VPendente,DataVencimento,Export_XML,RIsencao,NIF,SentAT,Serie,ATDocCodeID,Percent_Retencao,Valor_Retencao,Total_Sem_Retencao,Cambio,Moeda,MoedaSec,intNumero,Cond_Pagamento,HashText,RSHA1,Export_FTA,CodFTA,Export_NTCA,CodNTCA,GrandTotal3D,DownPaymentHeaderID,DownPaymentHeaderCode,DownPaymentBodyID,ATCUD,TempCode,AddressTo_Name,AddressTo_Detail,AddressTo_City,AddressTo_PostalCode,AddressTo_Country,CodFR,Export_FR,Extenso"

    Private Const ColunasDocFinalLn As String = "Cod_Prod,Quantidade,Largura,Altura,VLargura,VAltura,CBarras,Area,Peso_Unit,Peso_TL,CodWork,Notas,TpProd,CaixaDp,Cod_Prod_Dp,CaixaTrp,Cod_Prod_Trp,Descricao,ArestaMM,Area_Unit,Preco_M2,Preco_Unit,Descontos,Preco_Total,Desconto_1,Desconto_2,Desconto_3,NArestasLarg,NArestasAlt,Instalacao,NPerfilAlt,NPerfilLarg,Forma,Pronto,Executing,Optimizado,Optimizado2,Optimizado3,Linha,AreaOptz,Export_GRM,Export_GT,Export_GTO,Export_OP,Export_OPNC,Export_OPM,Export_FT,Export_ORC,Export_OPMT,Export_NTD,Export_NTC,Export_VND,CodGRM,CodGT,CodGTO,CodOP,CodOPNC,CodOPM,CodFT,CodORC,CodOPMT,CodNTD,CodNTC,CodVND,Prioritario,Export_DEV,Export_ENC,Export_EMP,CodDEV,CodENC,CodEMP,QuantProduzir,ArestaMM_2,ArestaMM_3,QuantProduzido,UMedida,Valor1,Valor2,Valor3,PrecoBase,ValorCXDP,ValorCXTP,PrecoManual,Taxa_Iva,Valor_Iva,Referencia,Agravamentos,LargOpti_1,LargOpti_2,AltOpti_1,AltOpti_2,LargOpti_3,AltOpti_3,Decalado,Area_Unit_Optz,Area_Total_Optz,Peso_Unit_Optz,Peso_Total_Optz,Cod_NC,Export_NC,CodFornecedor,Export_FT_FC,CodFT_FC,Export_GRM_FC,CodGRM_FC,Export_GT_FC,CodGT_FC,Export_GTO_FC,CodGTO_FC,Export_VND_FC,CodVND_FC,MdCalc,ChMdCalc,CPrdDesc,QtCPrd,Export_FTA,CodFTA,Export_NTCA,CodNTCA"

    ''' <summary>
    ''' Reads pares as name/value pairs, so the names sit at even indexes. With an odd count, the
    ''' last element is never read. A Nothing value is sent as DBNull.Value.
    ''' </summary>
    Private Shared Function Parametros(ByVal ParamArray pares() As Object) As Dictionary(Of SqlParameter, Object)
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        For i As Integer = 0 To pares.Length - 2 Step 2
            Dim value As Object = If(pares(i + 1), DBNull.Value)
            parameters.Add(New SqlParameter(CStr(pares(i)), value), value)
        Next
        Return parameters
    End Function

    ''' <summary>
    ''' Keeps the issued document as it was issued: copies its header (as saved, with its final
    ''' code and signature) to DOCFINAL_CB and its lines to DOCFINAL_LN, inside the issue's
    ''' transaction. An earlier copy of the same code is replaced.
    ''' </summary>
    Private Function _EmitirDocumentoCopyToDocFinal(ByVal documentoCb As DocumentoCbTable, ByVal serverDateTime As DateTime) As Boolean
        Dim success As Boolean = False
        ' The batch deletes the lines before the header, because the lines are found through the
        ' old header's Codigo_Auto and that link is gone once the header row is deleted. The
        ' SELECT is the only statement that returns a row set, so the scalar result is the new
        ' DOCFINAL_CB identity.
        Dim id As Object = _modelContext.ExecuteScalar(
            "DELETE FROM DOCFINAL_LN WHERE Codigo IN (SELECT Codigo_Auto FROM DOCFINAL_CB WHERE Codigo = @Codigo) " &
            "DELETE FROM DOCFINAL_CB WHERE Codigo = @Codigo " &
            "INSERT INTO DOCFINAL_CB (" & ColunasDocFinalCb & ") SELECT " & ColunasDocFinalCb & " FROM DOCUMENTO_CB WHERE Codigo_Auto = @Id " &
            "SELECT CAST(SCOPE_IDENTITY() AS BIGINT)",
            Parametros("@Codigo", documentoCb.Codigo, "@Id", documentoCb.Codigo_Auto), success)
        ' If no DOCUMENTO_CB row has Codigo_Auto = @Id, the INSERT adds nothing and SCOPE_IDENTITY
        ' yields NULL, so this also returns False for a missing source header.
        If Not success OrElse id Is Nothing OrElse IsDBNull(id) Then
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        ' Each copied line takes the new DOCFINAL_CB identity as its Codigo instead of the
        ' DOCUMENTO_CB one, and lines are inserted in LineOrder, then Codigo_Auto, order. A
        ' document with no lines copies zero rows and still succeeds.
        _modelContext.ExecuteNonQuery(
            "INSERT INTO DOCFINAL_LN (Codigo," & ColunasDocFinalLn & ") SELECT @Final," & ColunasDocFinalLn & " FROM DOCUMENTO_LN WHERE Codigo = @Id ORDER BY LineOrder, Codigo_Auto",
            Parametros("@Final", CLng(id), "@Id", documentoCb.Codigo_Auto), success)
        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Turns a simplified invoice (type 13) that goes over its legal limits into an ordinary
    ''' invoice (type 1), before it is issued; returns the document's code, or Nothing on error.
    ''' </summary>
    Private Function FS2FT(ByVal documentoCbId As Long) As String
        Dim success As Boolean = False
        ' The UPDATE changes only a type 13 row that is not yet issued. The SELECT then returns
        ' the code only if the row now has type 1. A row that already had type 1 also yields its
        ' code, while an issued type 13 row yields nothing and goes to the error path.
        Dim codigo As Object = _modelContext.ExecuteScalar(
            "UPDATE DOCUMENTO_CB SET Tipo_Doc = 1 WHERE Codigo_Auto = @Id AND Tipo_Doc = 13 AND ISNULL(Emitir, 0) = 0 " &
            "SELECT Codigo FROM DOCUMENTO_CB WHERE Codigo_Auto = @Id AND Tipo_Doc = 1",
            Parametros("@Id", documentoCbId), success)
        If Not success OrElse codigo Is Nothing OrElse IsDBNull(codigo) Then
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao transformar o documento em Factura!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If
        Return codigo.ToString
    End Function

    ''' <summary>
    ''' The down-payment processes associated with a credit note: those of its own header and
    ''' those of the invoice it credits (CodFT). Same columns as DownPaymentsAvailable (ID,
    ''' TaxCode, TaxExemptionCode, Amount, Summary); Nothing on error.
    ''' </summary>
    Public Function DownPaymentsAssociated(ByVal documentoCbId As Long) As DataTable
        Dim success As Boolean = False
        ' The INNER JOIN on @Id makes a missing document return an empty table rather than
        ' Nothing. DISTINCT keeps a header once when it matches through more than one route.
        ' Summary joins the invoice amount, tax and total, then the code and name.
        Dim result As DataTable = _modelContext.ExecuteReader(
            "SELECT DISTINCT dph.ID, dph.TaxCode, dph.TaxExemptionCode, dph.InvoiceAmount AS Amount, " &
            "CAST(dph.InvoiceAmount AS VARCHAR(15)) + ' - ' + CAST(dph.InvoiceTaxAmount AS VARCHAR(15)) + ' - ' + CAST(dph.InvoiceTotal AS VARCHAR(15)) + ' - ' + ' | ' + CAST(dph.Code AS VARCHAR(10)) + ' - ' + dph.Name AS Summary " &
            "FROM DownPaymentHeader dph INNER JOIN DOCUMENTO_CB cb ON cb.Codigo_Auto = @Id " &
            "WHERE ISNULL(dph.IsDeleted, 0) = 0 AND (dph.ID = cb.DownPaymentHeaderID " &
            "OR dph.ID IN (SELECT ft.DownPaymentHeaderID FROM DOCUMENTO_CB ft WHERE ft.Codigo = cb.CodFT) " &
            "OR dph.ID IN (SELECT dpb.HeaderID FROM DownPaymentBody dpb WHERE dpb.DocumentCode = cb.CodFT AND ISNULL(dpb.IsDeleted, 0) = 0)) " &
            "ORDER BY dph.ID",
            Parametros("@Id", documentoCbId), success)
        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            Return Nothing
        End If
        Return result
    End Function

    ''' <summary>
    ''' Unit price of a line from its price per calculation unit (Preco_M2): times the unit
    ''' weight for weight pricing (mode 1), as is for unit pricing (mode 2), times the unit area
    ''' otherwise; then the line's three successive discounts. Rounded to 2 decimals.
    ''' </summary>
    Private Function CalculaPrecoUnit(ByVal configuracao As ConfiguracoesTable, ByVal cliente As ClientesTable, ByVal documentoCb As DocumentoCbTable, ByVal documentoLn As DocumentoLnTable) As Decimal
        ' A missing Preco_M2 prices the line at 0.
        Dim preco As Decimal = If(documentoLn.Preco_M2, 0D)
        ' Val of an empty or missing MdCalc gives 0, which falls to Case Else and uses area
        ' pricing.
        Select Case Val(If(documentoLn.MdCalc, ""))
            Case 1
                preco *= If(documentoLn.Peso_Unit, 0D)
            ' Mode 2 leaves the price per unit unchanged.
            Case 2
            Case Else
                preco *= If(documentoLn.Area_Unit, 0D)
        End Select
        ' The discounts compound rather than add. Preco_M2 10 and Area_Unit 2.5 give 25; discounts
        ' of 10, 5 and 0 give 22.5, then 21.375, which rounds to 21.38, not the 21.25 that a flat
        ' 15% would give.
        preco = preco * (100D - If(documentoLn.Desconto_1, 0D)) / 100D
        preco = preco * (100D - If(documentoLn.Desconto_2, 0D)) / 100D
        preco = preco * (100D - If(documentoLn.Desconto_3, 0D)) / 100D
        Return Math.Round(preco, 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' When a grouped external code has a fixed amount above the sum of its lines, the
    ''' difference goes on an extra service line of the group (the header's
    ''' ExtraServiceProductCode): created after the group's lines, or updated when the group's
    ''' lines are being changed. Returns the line, or Nothing on error.
    ''' </summary>
    Private Function AdicionarCodigosExternosAgrupadosClienteServicoExtra(ByVal documentoLnModelo As DocumentoLnTable, ByVal header As GroupedExternalCodeHeaderTable, ByVal valor As Decimal, ByVal alteracao As Boolean) As DocumentoLnTable
        ' A header without an extra service product gets no line, and Nothing is returned just as
        ' on error.
        If String.IsNullOrWhiteSpace(header.ExtraServiceProductCode) Then Return Nothing

        Dim linha As DocumentoLnTable = Nothing
        If alteracao Then
            Dim success As Boolean = False
            ' In change mode, the existing extra line is found by document, group and product
            ' code, so it is updated in place rather than duplicated. If none exists, one is
            ' created below.
            Dim id As Object = _modelContext.ExecuteScalar("SELECT TOP 1 Codigo_Auto FROM DOCUMENTO_LN WHERE Codigo = @Doc AND GroupedExternalCodeHeaderId = @Grupo AND Cod_Prod = @Prod",
                                                           Parametros("@Doc", documentoLnModelo.Codigo, "@Grupo", header.ID, "@Prod", header.ExtraServiceProductCode), success)
            ' A failed query aborts instead of creating a second extra line.
            If Not success Then Return Nothing
            If id IsNot Nothing AndAlso Not IsDBNull(id) Then
                linha = New DocumentoLnTable(_modelContext, CLng(id), Nothing)
                If Not linha.Refresh() Then Return Nothing
            End If
        End If

        If linha Is Nothing Then
            ' Tax rate and exemption are copied from the model line, so the difference is taxed
            ' like the group's lines.
            linha = New DocumentoLnTable(_modelContext, Nothing, Nothing)
            linha.Init()
            linha.Codigo = documentoLnModelo.Codigo
            linha.Cod_Prod = header.ExtraServiceProductCode
            linha.Descricao = If(header.Description, header.ExtraServiceProductCode)
            linha.TpProd = "PC"
            linha.Instalacao = "A"
            linha.Forma = "0"
            linha.CPrdDesc = "0"
            linha.QtCPrd = "0"
            linha.Taxa_Iva = documentoLnModelo.Taxa_Iva
            linha.RIsencao = documentoLnModelo.RIsencao
            linha.RIsencaoCode = documentoLnModelo.RIsencaoCode
            linha.GroupedExternalCodeHeaderId = header.ID
            linha.GroupedExternalCodeHeaderCode = header.Code
            linha.GroupedExternalCodeHeaderQuantity = documentoLnModelo.GroupedExternalCodeHeaderQuantity
            ' A new extra line has quantity 1, so its total equals valor. An existing line keeps
            ' its own quantity.
            linha.Quantidade = 1
            ' GetLinhaNumero signals failure with -1.
            linha.Linha = linha.GetLinhaNumero()
            If linha.Linha = -1 Then Return Nothing
        End If

        ' All three price fields carry the same valor, because the line is priced per unit with no
        ' area, weight or discount.
        linha.Preco_M2 = valor
        linha.PrecoBase = valor
        linha.Preco_Unit = valor
        ' valor 12.345 gives a total of 12.35 with AwayFromZero rounding. At a 23% rate the VAT is
        ' 12.35 * 23 / 100 = 2.8405, which rounds to 2.84.
        linha.Preco_Total = Math.Round(valor * If(linha.Quantidade, 1D), 2, MidpointRounding.AwayFromZero)
        linha.Valor_Iva = Math.Round(CDec(linha.Preco_Total * If(linha.Taxa_Iva, 0D) / 100), 2, MidpointRounding.AwayFromZero)
        If linha.Save(Nothing) = False Then Return Nothing

        ' EntityId exists only after the first save, so LineOrder and CBarras need a second save
        ' of just those two columns. For EntityId 512, CBarras becomes "*L-512*" and LineOrder
        ' becomes 512, which orders the line by creation. A line reloaded in change mode that
        ' already has both values skips this step.
        If linha.LineOrder Is Nothing OrElse String.IsNullOrEmpty(linha.CBarras) Then
            linha.LineOrder = linha.EntityId
            linha.CBarras = "*L-" & linha.EntityId & "*"
            If linha.Save({"LineOrder", "CBarras"}) = False Then Return Nothing
        End If
        Return linha
    End Function

End Class
