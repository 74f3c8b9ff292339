' Creates a new DOCUMENTO_CB header by copying an existing one under a freshly reserved code and a
' destination document type. Exporta_Documento_CB reserves the code, reads the server's day,
' month, year, hour and minute to build a stamp, then runs a single INSERT ... SELECT whose value
' list depends on the form's _tpExportacao mode: "EXPORTA" carries over the source's links to
' other exported documents, while "COPIA" clears them. It then stores the new row's identity in
' _codDocAuto, fills supplier document fields when _tpDocDestino is a supplier type, and for
' "EXPORTA" with certain destination types marks the source header and its lines as ready. Finally
' it refreshes the new document's barcode. Results go back to the rest of the form through fields
' such as _novoDocumento, _newCodINT, _contadorDocumento, _dataExported and _codDocAuto, and
' through a 1 / 0 / -1 return with a ByRef message and icon.
Imports System.Data.SqlClient
Imports Control = System.Windows.Forms.Control
Imports FastReport
Imports FastReport.Utils
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.Editors
Imports DevComponents.Tree
Imports Brirobex.Array
Imports WinForms = System.Windows.Forms
Imports System.Web
Imports Brirobex.Utilities
Imports Brirobex.UserInterface
Imports Brirobex.BusinessLogic
Imports Brirobex.Model

Partial Public Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Methods"

#Region "Doc Export"

    ''' <summary>
    ''' Returns 1 when every step succeeds and -1 on any failed query or check. It returns 0 only
    ''' when the destination is a supplier type and the supplier code or date is missing. message
    ''' and messageIcon are set on every non-1 return and left as passed on success. CodDocSelec is
    ''' the source row's Codigo. TpDocExportar is the destination type as numeric text; a
    ''' non-numeric value makes the CType to Integer throw before the INSERT runs.
    ''' </summary>
    Private Function Exporta_Documento_CB(ByVal CodDocSelec As String, ByVal TpDocExportar As String, Optional ByVal supplierDocumentCodeAnswer As String = Nothing, Optional ByVal supplierDocumentDateAnswer As String = Nothing, Optional ByRef message As String = "", Optional ByRef messageIcon As MessageBoxIcon = MessageBoxIcon.None) As Int32
        '*** Get the new doc code
        Dim newCodINT As Int32 = 0
        ' Reserves the next code for the destination type. newCodINT is passed in as the last
        ' argument, and its value after the call is used both for INTNUMERO and for the counter
        ' computed below.
        Dim newDocCode As String = DocumentoCbTable.GetTempNextCode2(_modelContext, TpDocExportar, True, newCodINT)

        ' _newCodINT becomes the @IntNumero parameter of the INSERT. For example, if newCodINT
        ' comes back as 41, INTNUMERO is 41 and _contadorDocumento becomes "42".
        _newCodINT = newCodINT
        ' The code is recorded in _dataExported before any query runs, so it stays in that list
        ' whatever this method later returns.
        _novoDocumento = newDocCode
        ' The destination type's counter holds the next number (Actualiza_Contador_Documento).
        _contadorDocumento = (newCodINT + 1).ToString

        'Add new doc to dataExported
        _dataExported.Add(_novoDocumento)

        ' Stays Nothing for the five date queries, which take no parameters; it is replaced by a
        ' real parameter set only just before the INSERT.
        Dim sqlParams As Dictionary(Of SqlParameter, Object) = Nothing
        ' Each ExecuteScalar/ExecuteNonQuery call overwrites this flag, so it must be checked
        ' right after the call it belongs to, before the next query runs.
        Dim success As Boolean = False
        ' These parts come from the database server's clock rather than the client's, matching the
        ' GetDate() values the INSERT itself writes.
        Dim newDia, newMes, newAno, newHora, newMinuto As String

        '*** Get day
        Dim sqlStr = "SELECT DATEPART(DAY, GetDate())"
        ' On a failed query the last exception is logged and -1 is returned. Date-read failures
        ' use the Information icon, unlike the Error icon used for the insert steps.
        newDia = _modelContext.ExecuteScalar(sqlStr, sqlParams, success)
        If success = False Then
            _modelContext.LogException(_modelContext.LastException)
            message = "Erro ao exportar documento (erro ao obter dia do servidor)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If
        ' A query that runs without error can still yield no value, so that case gets its own
        ' "vazio" message and also returns -1.
        If IsNothing(newDia) Then
            message = "Erro ao exportar documento (erro ao obter dia do servidor - vazio)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If
        ' Pads the day to two digits; for example, "5" becomes "05".
        If newDia.Length = 1 Then
            newDia = "0" + newDia
        End If

        '*** Get month
        sqlStr = "SELECT DATEPART(MONTH, GetDate())"
        ' Month follows the same read, check and pad pattern as the day.
        newMes = _modelContext.ExecuteScalar(sqlStr, sqlParams, success)
        If success = False Then
            _modelContext.LogException(_modelContext.LastException)
            message = "Erro ao exportar documento (erro ao obter mês do servidor)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If
        If IsNothing(newMes) Then
            message = "Erro ao exportar documento (erro ao obter mês do servidor - vazio)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If
        ' For example, month "3" becomes "03".
        If newMes.Length = 1 Then newMes = "0" + newMes

        '*** Get year
        sqlStr = "SELECT DATEPART(YEAR, GetDate())"
        ' The year is not padded, since DATEPART(YEAR) already gives a full year number.
        newAno = _modelContext.ExecuteScalar(sqlStr, sqlParams, success)
        If success = False Then
            _modelContext.LogException(_modelContext.LastException)
            message = "Erro ao exportar documento (erro ao obter ano do servidor)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If
        If IsNothing(newAno) Then
            message = "Erro ao exportar documento (erro ao obter ano do servidor - vazio)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If

        '*** Get hour
        sqlStr = "SELECT DATEPART(HOUR, GetDate())"
        ' DATEPART(HOUR) gives 0 to 23, so the stamp uses a 24-hour clock.
        newHora = _modelContext.ExecuteScalar(sqlStr, sqlParams, success)
        If success = False Then
            _modelContext.LogException(_modelContext.LastException)
            message = "Erro ao exportar documento (erro ao obter hora do servidor)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If
        If IsNothing(newHora) Then
            message = "Erro ao exportar documento (erro ao obter hora do servidor - vazio)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If
        ' For example, hour "9" becomes "09".
        If newHora.Length = 1 Then newHora = "0" + newHora

        '*** Get minute
        sqlStr = "SELECT DATEPART(MINUTE, GetDate())"
        ' Minutes go through the same checks as the other parts.
        newMinuto = _modelContext.ExecuteScalar(sqlStr, sqlParams, success)
        If success = False Then
            _modelContext.LogException(_modelContext.LastException)
            message = "Erro ao exportar documento (erro ao obter minutos do servidor)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If
        If IsNothing(newMinuto) Then
            message = "Erro ao exportar documento (erro ao obter minutos do servidor - vazio)!"
            messageIcon = MessageBoxIcon.Information
            Return -1
        End If
        ' For example, minute "7" becomes "07". With hour "09" this gives newHoraCarga "09:07",
        ' exactly the five characters the Char(5) @HoraCarga parameter holds.
        If newMinuto.Length = 1 Then newMinuto = "0" + newMinuto

        ' The stamp has the shape "<lblUser text> : dd/mm/yyyy - hh:mm". It is written to both
        ' Modificado and Criado of the new row.
        Dim dataFull As String = Principal.lblUser.Text & " : " & newDia & "/" & newMes & "/" & newAno & " - " & newHora & ":" & newMinuto
        Dim newHoraCarga As String = newHora & ":" & newMinuto

        ' sqlStr is reused after the date queries, so it is emptied before the INSERT text is
        ' built.
        sqlStr = String.Empty

        ' INSERT ... SELECT maps columns by position, not by alias. Each entry in this list must
        ' keep the same position in both SELECT branches below, so adding or removing a column
        ' means changing all three lists in step.
        sqlStr += "INSERT INTO DOCUMENTO_CB" & vbNewLine
        sqlStr += "    (" & vbNewLine
        sqlStr += "        Codigo" & vbNewLine
        sqlStr += "        ,Cod_Cliente" & vbNewLine
        sqlStr += "        ,Data_Pedido" & vbNewLine
        sqlStr += "        ,Data_Entrega" & vbNewLine
        sqlStr += "        ,Requisicao" & vbNewLine
        sqlStr += "        ,Area_Total" & vbNewLine
        sqlStr += "        ,N_Linhas" & vbNewLine
        sqlStr += "        ,Total_PC" & vbNewLine
        sqlStr += "        ,Modificado" & vbNewLine
        sqlStr += "        ,Observacoes" & vbNewLine
        sqlStr += "        ,Nome_Cliente" & vbNewLine
        sqlStr += "        ,CBarras" & vbNewLine
        sqlStr += "        ,Peso_Total" & vbNewLine
        sqlStr += "        ,OPrinted" & vbNewLine
        sqlStr += "        ,Valor_Base" & vbNewLine
        sqlStr += "        ,Descontos" & vbNewLine
        sqlStr += "        ,CstTransp" & vbNewLine
        sqlStr += "        ,ValorTotal" & vbNewLine
        sqlStr += "        ,ValorIva" & vbNewLine
        sqlStr += "        ,AgrvEnergetico" & vbNewLine
        sqlStr += "        ,GrandTotal" & vbNewLine
        sqlStr += "        ,Desconto_PP" & vbNewLine
        sqlStr += "        ,PercentDescontoPP" & vbNewLine
        sqlStr += "        ,ValorDescPP" & vbNewLine
        sqlStr += "        ,PercentDescontoGlobal" & vbNewLine
        sqlStr += "        ,DescontosGlobais" & vbNewLine
        sqlStr += "        ,DataEmissao" & vbNewLine
        sqlStr += "        ,CodRecibo" & vbNewLine
        sqlStr += "        ,Export_GRM" & vbNewLine
        sqlStr += "        ,CodGRM" & vbNewLine
        sqlStr += "        ,Export_FT" & vbNewLine
        sqlStr += "        ,CodFT" & vbNewLine
        sqlStr += "        ,Export_GT" & vbNewLine
        sqlStr += "        ,CodGT" & vbNewLine
        sqlStr += "        ,Export_GTO" & vbNewLine
        sqlStr += "        ,CodGTO" & vbNewLine
        sqlStr += "        ,Export_OP" & vbNewLine
        sqlStr += "        ,CodOP" & vbNewLine
        sqlStr += "        ,Export_OPNC" & vbNewLine
        sqlStr += "        ,CodOPNC" & vbNewLine
        sqlStr += "        ,Export_OPM" & vbNewLine
        sqlStr += "        ,CodOPM" & vbNewLine
        sqlStr += "        ,Total_VD" & vbNewLine
        sqlStr += "        ,Cod_Obra" & vbNewLine
        sqlStr += "        ,Viatura" & vbNewLine
        sqlStr += "        ,Local_Carga" & vbNewLine
        sqlStr += "        ,Local_Descarga" & vbNewLine
        sqlStr += "        ,Data_Carga" & vbNewLine
        sqlStr += "        ,Hora_Carga" & vbNewLine
        sqlStr += "        ,Nome" & vbNewLine
        sqlStr += "        ,Morada" & vbNewLine
        sqlStr += "        ,Localidade" & vbNewLine
        sqlStr += "        ,Cod_Postal" & vbNewLine
        sqlStr += "        ,Cidade" & vbNewLine
        sqlStr += "        ,Pais" & vbNewLine
        sqlStr += "        ,Mesmo_Destino" & vbNewLine
        sqlStr += "        ,Tipo_Doc" & vbNewLine
        sqlStr += "        ,Criado" & vbNewLine
        sqlStr += "        ,CodOrc" & vbNewLine
        sqlStr += "        ,Export_ORC" & vbNewLine
        sqlStr += "        ,CodOPMT" & vbNewLine
        sqlStr += "        ,Export_OPMT" & vbNewLine
        sqlStr += "        ,CodNTD" & vbNewLine
        sqlStr += "        ,Export_NTD" & vbNewLine
        sqlStr += "        ,CodNTC" & vbNewLine
        sqlStr += "        ,Export_NTC" & vbNewLine
        sqlStr += "        ,CodVND" & vbNewLine
        sqlStr += "        ,Export_VND" & vbNewLine
        sqlStr += "        ,Pronto" & vbNewLine
        sqlStr += "        ,Executing" & vbNewLine
        sqlStr += "        ,Optimizado" & vbNewLine
        sqlStr += "        ,AreaOptz" & vbNewLine
        sqlStr += "        ,CodDocFor" & vbNewLine
        sqlStr += "        ,DataDocFor" & vbNewLine
        sqlStr += "        ,Vendedor" & vbNewLine
        sqlStr += "        ,ExportCont" & vbNewLine
        sqlStr += "        ,Emitir" & vbNewLine
        sqlStr += "        ,Area_Total_Optz" & vbNewLine
        sqlStr += "        ,Peso_Total_Optz" & vbNewLine
        sqlStr += "        ,Cod_NC" & vbNewLine
        sqlStr += "        ,Export_NC" & vbNewLine
        sqlStr += "        ,Total_ML" & vbNewLine
        sqlStr += "        ,Data_Conclusao" & vbNewLine
        sqlStr += "        ,Export_FT_FC" & vbNewLine
        sqlStr += "        ,CodFT_FC" & vbNewLine
        sqlStr += "        ,Export_GRM_FC" & vbNewLine
        sqlStr += "        ,CodGRM_FC" & vbNewLine
        sqlStr += "        ,Export_GT_FC" & vbNewLine
        sqlStr += "        ,CodGT_FC" & vbNewLine
        sqlStr += "        ,Export_GTO_FC" & vbNewLine
        sqlStr += "        ,CodGTO_FC" & vbNewLine
        sqlStr += "        ,Export_VND_FC" & vbNewLine
        sqlStr += "        ,CodVND_FC" & vbNewLine
        sqlStr += "        ,InvoiceStatus" & vbNewLine
        sqlStr += "        ,Hash" & vbNewLine
        sqlStr += "        ,HashControl" & vbNewLine
        sqlStr += "        ,NIF" & vbNewLine
        sqlStr += "        ,Taxa_Iva" & vbNewLine
        sqlStr += "        ,RIsencao" & vbNewLine
        sqlStr += "        ,DataVencimento" & vbNewLine
        sqlStr += "        ,Serie" & vbNewLine
        sqlStr += "        ,Cond_Pagamento" & vbNewLine
        sqlStr += "        ,Percent_Retencao" & vbNewLine
        sqlStr += "        ,Valor_Retencao" & vbNewLine
        sqlStr += "        ,Total_Sem_Retencao" & vbNewLine
        sqlStr += "        ,Cod_Contacto" & vbNewLine
        sqlStr += "        ,Referencia_MB" & vbNewLine
        sqlStr += "        ,Cambio" & vbNewLine
        sqlStr += "        ,Moeda" & vbNewLine
        sqlStr += "        ,MoedaSec" & vbNewLine
        sqlStr += "        ,Zona_Cliente" & vbNewLine
        sqlStr += "        ,Data_Inicio" & vbNewLine
        sqlStr += "        ,SENTAT" & vbNewLine
        sqlStr += "        ,ATDocCodeID" & vbNewLine
        sqlStr += "        ,INTNUMERO" & vbNewLine
        sqlStr += "        ,CodDEV" & vbNewLine
        sqlStr += "        ,Export_DEV" & vbNewLine
        sqlStr += "        ,CodEMP" & vbNewLine
        sqlStr += "        ,Export_EMP" & vbNewLine
        sqlStr += "        ,CodENC" & vbNewLine
        sqlStr += "        ,Export_ENC" & vbNewLine
        sqlStr += "        ,Liquidado" & vbNewLine
        sqlStr += "        ,Contencioso" & vbNewLine
        sqlStr += "        ,VPendente" & vbNewLine
        sqlStr += "        ,Export_XML" & vbNewLine
        sqlStr += "        ,InEdit" & vbNewLine
        sqlStr += "        ,DataPago" & vbNewLine
        sqlStr += "        ,PagoPor" & vbNewLine
        sqlStr += "        ,CodPagamento" & vbNewLine
        sqlStr += "        ,TipoDespesa" & vbNewLine
        sqlStr += "        ,EstOrcamento" & vbNewLine
        sqlStr += "        ,BLOQUEIA_EXPORTACOES" & vbNewLine
        sqlStr += "        ,HashText" & vbNewLine
        sqlStr += "        ,AddressTo_Name" & vbNewLine
        sqlStr += "        ,AddressTo_Detail" & vbNewLine
        sqlStr += "        ,AddressTo_City" & vbNewLine
        sqlStr += "        ,AddressTo_PostalCode" & vbNewLine
        sqlStr += "        ,AddressTo_Country" & vbNewLine
        sqlStr += "        ,CodFR" & vbNewLine
        sqlStr += "        ,Export_FR" & vbNewLine
        ' The value list that follows is chosen by _tpExportacao; the FROM/WHERE part after it is
        ' shared by both modes.
        sqlStr += "    )" & vbNewLine

        '*** Build query - exporta
        If _tpExportacao = "EXPORTA" Then
            sqlStr += "SELECT" & vbNewLine
            ' The new row gets the reserved code; every other column is copied, reset or
            ' recomputed from the single source row.
            sqlStr += "    @NewCodDocumento AS Codigo" & vbNewLine
            sqlStr += "    ,Cod_Cliente" & vbNewLine
            sqlStr += "    ,Data_Pedido" & vbNewLine
            ' Data_Entrega, and DataEmissao further down, take the server's current date and time
            ' instead of the source values.
            sqlStr += "    ,GetDate() AS Data_Entrega" & vbNewLine
            sqlStr += "    ,Requisicao" & vbNewLine
            sqlStr += "    ,Area_Total" & vbNewLine
            sqlStr += "    ,N_Linhas" & vbNewLine
            sqlStr += "    ,Total_PC" & vbNewLine
            ' Modificado and Criado (further down) both receive the dataFull stamp.
            sqlStr += "    ,@Modificado AS Modificado" & vbNewLine
            sqlStr += "    ,Observacoes" & vbNewLine
            sqlStr += "    ,Nome_Cliente" & vbNewLine
            sqlStr += "    ,CBarras" & vbNewLine
            sqlStr += "    ,Peso_Total" & vbNewLine
            ' The status flags OPrinted, Pronto, Executing, Optimizado, Emitir, SENTAT, Liquidado,
            ' Contencioso, Export_XML, InEdit and BLOQUEIA_EXPORTACOES all start at 0 in the new
            ' row.
            sqlStr += "    ,0 AS OPrinted" & vbNewLine
            sqlStr += "    ,Valor_Base" & vbNewLine
            sqlStr += "    ,Descontos" & vbNewLine
            sqlStr += "    ,CstTransp" & vbNewLine
            sqlStr += "    ,ValorTotal" & vbNewLine
            sqlStr += "    ,ValorIva" & vbNewLine
            sqlStr += "    ,AgrvEnergetico" & vbNewLine
            sqlStr += "    ,GrandTotal" & vbNewLine
            sqlStr += "    ,Desconto_PP" & vbNewLine
            sqlStr += "    ,PercentDescontoPP" & vbNewLine
            sqlStr += "    ,ValorDescPP" & vbNewLine
            sqlStr += "    ,PercentDescontoGlobal" & vbNewLine
            sqlStr += "    ,DescontosGlobais" & vbNewLine
            sqlStr += "    ,GetDate() AS DataEmissao" & vbNewLine
            sqlStr += "    ,CodRecibo" & vbNewLine
            sqlStr += "    ,Export_GRM" & vbNewLine
            sqlStr += "    ,CodGRM" & vbNewLine
            sqlStr += "    ,Export_FT" & vbNewLine
            sqlStr += "    ,CodFT" & vbNewLine
            sqlStr += "    ,Export_GT" & vbNewLine
            sqlStr += "    ,CodGT" & vbNewLine
            sqlStr += "    ,Export_GTO" & vbNewLine
            sqlStr += "    ,CodGTO" & vbNewLine
            sqlStr += "    ,Export_OP" & vbNewLine
            sqlStr += "    ,CodOP" & vbNewLine
            sqlStr += "    ,Export_OPNC" & vbNewLine
            sqlStr += "    ,CodOPNC" & vbNewLine
            sqlStr += "    ,Export_OPM" & vbNewLine
            sqlStr += "    ,CodOPM" & vbNewLine
            sqlStr += "    ,Total_VD" & vbNewLine
            sqlStr += "    ,Cod_Obra" & vbNewLine
            sqlStr += "    ,Viatura" & vbNewLine
            sqlStr += "    ,Local_Carga" & vbNewLine
            sqlStr += "    ,Local_Descarga" & vbNewLine
            ' Today's date at midnight: DateDiff counts whole days from day 0 to now, and DateAdd
            ' adds them back to day 0, which drops the time. The time of day is stored separately
            ' in Hora_Carga.
            sqlStr += "    ,DateAdd(dd,DateDiff(dd,0,GetDate()),0) AS Data_Carga" & vbNewLine
            sqlStr += "    ,@HoraCarga AS Hora_Carga" & vbNewLine
            sqlStr += "    ,Nome" & vbNewLine
            sqlStr += "    ,Morada" & vbNewLine
            sqlStr += "    ,Localidade" & vbNewLine
            sqlStr += "    ,Cod_Postal" & vbNewLine
            sqlStr += "    ,Cidade" & vbNewLine
            sqlStr += "    ,Pais" & vbNewLine
            sqlStr += "    ,Mesmo_Destino" & vbNewLine
            ' Tipo_Doc comes from the TpDocExportar parameter, which is what turns the copy into a
            ' document of the destination type.
            sqlStr += "    ,@TipoDoc AS Tipo_Doc" & vbNewLine
            sqlStr += "    ,@Modificado AS Criado" & vbNewLine
            sqlStr += "    ,CodOrc" & vbNewLine
            sqlStr += "    ,Export_ORC" & vbNewLine
            sqlStr += "    ,CodOPMT" & vbNewLine
            sqlStr += "    ,Export_OPMT" & vbNewLine
            sqlStr += "    ,CodNTD" & vbNewLine
            sqlStr += "    ,Export_NTD" & vbNewLine
            sqlStr += "    ,CodNTC" & vbNewLine
            sqlStr += "    ,Export_NTC" & vbNewLine
            sqlStr += "    ,CodVND" & vbNewLine
            sqlStr += "    ,Export_VND" & vbNewLine
            sqlStr += "    ,0 AS Pronto" & vbNewLine
            sqlStr += "    ,0 AS Executing" & vbNewLine
            sqlStr += "    ,0 AS Optimizado" & vbNewLine
            sqlStr += "    ,AreaOptz" & vbNewLine
            sqlStr += "    ,CodDocFor" & vbNewLine
            sqlStr += "    ,DataDocFor" & vbNewLine
            sqlStr += "    ,Vendedor" & vbNewLine
            sqlStr += "    ,ExportCont" & vbNewLine
            sqlStr += "    ,0 AS Emitir" & vbNewLine
            ' These ISNULL expressions have no alias. That works only because columns are matched
            ' by position; a NULL source value is stored as '0'.
            sqlStr += "    ,ISNULL(Area_Total_Optz,'0')" & vbNewLine
            sqlStr += "    ,ISNULL(Peso_Total_Optz,'0')" & vbNewLine
            sqlStr += "    ,Cod_NC" & vbNewLine
            sqlStr += "    ,Export_NC" & vbNewLine
            sqlStr += "    ,Total_ML" & vbNewLine
            ' A past Data_Conclusao is moved to now and a future one is kept. A NULL makes the
            ' comparison unknown, so the ELSE branch returns NULL.
            sqlStr += "    ,CASE WHEN Data_Conclusao < GetDate() THEN GetDate() ELSE Data_Conclusao END" & vbNewLine
            sqlStr += "    ,Export_FT_FC" & vbNewLine
            sqlStr += "    ,CodFT_FC" & vbNewLine
            sqlStr += "    ,Export_GRM_FC" & vbNewLine
            sqlStr += "    ,CodGRM_FC" & vbNewLine
            sqlStr += "    ,Export_GT_FC" & vbNewLine
            sqlStr += "    ,CodGT_FC" & vbNewLine
            sqlStr += "    ,Export_GTO_FC" & vbNewLine
            sqlStr += "    ,CodGTO_FC" & vbNewLine
            sqlStr += "    ,Export_VND_FC" & vbNewLine
            sqlStr += "    ,CodVND_FC" & vbNewLine
            sqlStr += "    ,InvoiceStatus" & vbNewLine
            ' Hash gets this fixed literal and HashText gets NULL, while HashControl is copied
            ' from the source.
            sqlStr += "    ,'####' AS Hash" & vbNewLine
            sqlStr += "    ,HashControl" & vbNewLine
            sqlStr += "    ,NIF" & vbNewLine
            sqlStr += "    ,Taxa_Iva" & vbNewLine
            sqlStr += "    ,ISNULL(RIsencao,' ')" & vbNewLine
            ' DataVencimento follows the same rule as Data_Conclusao: past dates become now,
            ' future dates and NULL are kept.
            sqlStr += "    ,CASE WHEN DataVencimento < GetDate() THEN GetDate() ELSE DataVencimento END" & vbNewLine
            sqlStr += "    ,Serie" & vbNewLine
            sqlStr += "    ,Cond_Pagamento" & vbNewLine
            ' NULL retention values become '0' in the new row.
            sqlStr += "    ,ISNULL(Percent_Retencao,'0')" & vbNewLine
            sqlStr += "    ,ISNULL(Valor_Retencao,'0')" & vbNewLine
            sqlStr += "    ,ISNULL(Total_Sem_Retencao,'0')" & vbNewLine
            sqlStr += "    ,Cod_Contacto" & vbNewLine
            sqlStr += "    ,Referencia_MB" & vbNewLine
            sqlStr += "    ,Cambio" & vbNewLine
            sqlStr += "    ,Moeda" & vbNewLine
            sqlStr += "    ,MoedaSec" & vbNewLine
            sqlStr += "    ,Zona_Cliente" & vbNewLine
            sqlStr += "    ,Data_Inicio" & vbNewLine
            sqlStr += "    ,0 AS SENTAT" & vbNewLine
            ' ATDocCodeID is set to the literal 'VAZIO' in both modes.
            sqlStr += "    ,'VAZIO' AS ATDocCodeID" & vbNewLine
            ' INTNUMERO is taken from @IntNumero, not from the source row.
            sqlStr += "    ,@IntNumero AS INTNUMERO" & vbNewLine
            ' CodDEV, CodEMP and CodENC, with their Export_ flags, are cleared in both modes,
            ' unlike the other link columns.
            sqlStr += "    ,NULL AS CodDEV" & vbNewLine
            sqlStr += "    ,0 AS Export_DEV" & vbNewLine
            sqlStr += "    ,NULL AS CodEMP" & vbNewLine
            sqlStr += "    ,0 AS Export_EMP" & vbNewLine
            sqlStr += "    ,NULL AS CodENC" & vbNewLine
            sqlStr += "    ,0 AS Export_ENC" & vbNewLine
            sqlStr += "    ,0 AS Liquidado" & vbNewLine
            sqlStr += "    ,0 AS Contencioso" & vbNewLine
            ' VPendente reads the source's Total_Sem_Retencao as stored. A NULL stays NULL here,
            ' even though the Total_Sem_Retencao column itself receives '0' through ISNULL.
            sqlStr += "    ,Total_Sem_Retencao AS VPendente" & vbNewLine
            sqlStr += "    ,0 AS Export_XML" & vbNewLine
            sqlStr += "    ,0 AS InEdit" & vbNewLine
            sqlStr += "    ,NULL AS DataPago" & vbNewLine
            sqlStr += "    ,NULL AS PagoPor" & vbNewLine
            sqlStr += "    ,NULL AS CodPagamento" & vbNewLine
            sqlStr += "    ,TipoDespesa" & vbNewLine
            ' tipo_doc here is the source row's column, not @TipoDoc, so EstOrcamento depends on
            ' the type being copied from.
            sqlStr += "    ,CASE tipo_doc WHEN 12 THEN 'Pendente' ELSE NULL END AS EstOrcamento" & vbNewLine
            sqlStr += "    ,0 AS BLOQUEIA_EXPORTACOES" & vbNewLine
            sqlStr += "    ,NULL AS HashText" & vbNewLine
            sqlStr += "    ,AddressTo_Name" & vbNewLine
            sqlStr += "    ,AddressTo_Detail" & vbNewLine
            sqlStr += "    ,AddressTo_City" & vbNewLine
            sqlStr += "    ,AddressTo_PostalCode" & vbNewLine
            sqlStr += "    ,AddressTo_Country" & vbNewLine
            ' CodFR and Export_FR are carried over in this mode and cleared in "COPIA".
            sqlStr += "    ,CodFR" & vbNewLine
            sqlStr += "    ,Export_FR" & vbNewLine
            '*** Build query - copia
        ElseIf _tpExportacao = "COPIA" Then
            ' "COPIA" matches "EXPORTA" column for column except that the export-link code and
            ' flag pairs become NULL and 0. The new row therefore carries no links to documents
            ' produced from the source.
            sqlStr += "SELECT" & vbNewLine
            sqlStr += "    @NewCodDocumento AS Codigo" & vbNewLine
            sqlStr += "    ,Cod_Cliente" & vbNewLine
            sqlStr += "    ,Data_Pedido" & vbNewLine
            sqlStr += "    ,GetDate() AS Data_Entrega" & vbNewLine
            sqlStr += "    ,Requisicao" & vbNewLine
            sqlStr += "    ,Area_Total" & vbNewLine
            sqlStr += "    ,N_Linhas" & vbNewLine
            sqlStr += "    ,Total_PC" & vbNewLine
            sqlStr += "    ,@Modificado AS Modificado" & vbNewLine
            sqlStr += "    ,Observacoes" & vbNewLine
            sqlStr += "    ,Nome_Cliente" & vbNewLine
            sqlStr += "    ,CBarras" & vbNewLine
            sqlStr += "    ,Peso_Total" & vbNewLine
            sqlStr += "    ,0 AS OPrinted" & vbNewLine
            sqlStr += "    ,Valor_Base" & vbNewLine
            sqlStr += "    ,Descontos" & vbNewLine
            sqlStr += "    ,CstTransp" & vbNewLine
            sqlStr += "    ,ValorTotal" & vbNewLine
            sqlStr += "    ,ValorIva" & vbNewLine
            sqlStr += "    ,AgrvEnergetico" & vbNewLine
            sqlStr += "    ,GrandTotal" & vbNewLine
            sqlStr += "    ,Desconto_PP" & vbNewLine
            sqlStr += "    ,PercentDescontoPP" & vbNewLine
            sqlStr += "    ,ValorDescPP" & vbNewLine
            sqlStr += "    ,PercentDescontoGlobal" & vbNewLine
            sqlStr += "    ,DescontosGlobais" & vbNewLine
            sqlStr += "    ,GetDate() AS DataEmissao" & vbNewLine
            sqlStr += "    ,CodRecibo" & vbNewLine
            ' For example, Export_GRM becomes 0 and CodGRM becomes NULL, whatever the source held.
            sqlStr += "    ,0 AS Export_GRM" & vbNewLine
            sqlStr += "    ,NULL AS CodGRM" & vbNewLine
            sqlStr += "    ,0 AS Export_FT" & vbNewLine
            sqlStr += "    ,NULL AS CodFT" & vbNewLine
            sqlStr += "    ,0 AS Export_GT" & vbNewLine
            sqlStr += "    ,NULL AS CodGT" & vbNewLine
            sqlStr += "    ,0 AS Export_GTO" & vbNewLine
            sqlStr += "    ,NULL AS CodGTO" & vbNewLine
            sqlStr += "    ,0 AS Export_OP" & vbNewLine
            sqlStr += "    ,NULL AS CodOP" & vbNewLine
            sqlStr += "    ,0 AS Export_OPNC" & vbNewLine
            sqlStr += "    ,NULL AS CodOPNC" & vbNewLine
            sqlStr += "    ,0 AS Export_OPM" & vbNewLine
            sqlStr += "    ,NULL AS CodOPM" & vbNewLine
            sqlStr += "    ,Total_VD" & vbNewLine
            sqlStr += "    ,Cod_Obra" & vbNewLine
            sqlStr += "    ,Viatura" & vbNewLine
            sqlStr += "    ,Local_Carga" & vbNewLine
            sqlStr += "    ,Local_Descarga" & vbNewLine
            sqlStr += "    ,DateAdd(dd,DateDiff(dd,0,GetDate()),0) AS Data_Carga" & vbNewLine
            sqlStr += "    ,@HoraCarga AS Hora_Carga" & vbNewLine
            sqlStr += "    ,Nome" & vbNewLine
            sqlStr += "    ,Morada" & vbNewLine
            sqlStr += "    ,Localidade" & vbNewLine
            sqlStr += "    ,Cod_Postal" & vbNewLine
            sqlStr += "    ,Cidade" & vbNewLine
            sqlStr += "    ,Pais" & vbNewLine
            sqlStr += "    ,Mesmo_Destino" & vbNewLine
            sqlStr += "    ,@TipoDoc AS Tipo_Doc" & vbNewLine
            sqlStr += "    ,@Modificado AS Criado" & vbNewLine
            ' The ORC, OPMT, NTD, NTC and VND links are cleared the same way.
            sqlStr += "    ,NULL AS CodOrc" & vbNewLine
            sqlStr += "    ,0 AS Export_ORC" & vbNewLine
            sqlStr += "    ,NULL AS CodOPMT" & vbNewLine
            sqlStr += "    ,0 AS Export_OPMT" & vbNewLine
            sqlStr += "    ,NULL AS CodNTD" & vbNewLine
            sqlStr += "    ,0 AS Export_NTD" & vbNewLine
            sqlStr += "    ,NULL AS CodNTC" & vbNewLine
            sqlStr += "    ,0 AS Export_NTC" & vbNewLine
            sqlStr += "    ,NULL AS CodVND" & vbNewLine
            sqlStr += "    ,0 AS Export_VND" & vbNewLine
            sqlStr += "    ,0 AS Pronto" & vbNewLine
            sqlStr += "    ,0 AS Executing" & vbNewLine
            sqlStr += "    ,0 AS Optimizado" & vbNewLine
            sqlStr += "    ,AreaOptz" & vbNewLine
            sqlStr += "    ,CodDocFor" & vbNewLine
            sqlStr += "    ,DataDocFor" & vbNewLine
            sqlStr += "    ,Vendedor" & vbNewLine
            sqlStr += "    ,ExportCont" & vbNewLine
            sqlStr += "    ,0 AS Emitir" & vbNewLine
            sqlStr += "    ,ISNULL(Area_Total_Optz,'0')" & vbNewLine
            sqlStr += "    ,ISNULL(Peso_Total_Optz,'0')" & vbNewLine
            ' The NC link and the _FC link pairs below are cleared as well.
            sqlStr += "    ,NULL AS Cod_NC" & vbNewLine
            sqlStr += "    ,0 AS Export_NC" & vbNewLine
            sqlStr += "    ,Total_ML" & vbNewLine
            sqlStr += "    ,CASE WHEN Data_Conclusao < GetDate() THEN GetDate() ELSE Data_Conclusao END" & vbNewLine
            sqlStr += "    ,0 AS Export_FT_FC" & vbNewLine
            sqlStr += "    ,NULL AS CodFT_FC" & vbNewLine
            sqlStr += "    ,0 AS Export_GRM_FC" & vbNewLine
            sqlStr += "    ,NULL AS CodGRM_FC" & vbNewLine
            sqlStr += "    ,0 AS Export_GT_FC" & vbNewLine
            sqlStr += "    ,NULL AS CodGT_FC" & vbNewLine
            sqlStr += "    ,0 AS Export_GTO_FC" & vbNewLine
            sqlStr += "    ,NULL AS CodGTO_FC" & vbNewLine
            sqlStr += "    ,0 AS Export_VND_FC" & vbNewLine
            sqlStr += "    ,NULL AS CodVND_FC" & vbNewLine
            sqlStr += "    ,InvoiceStatus" & vbNewLine
            sqlStr += "    ,'####' AS Hash" & vbNewLine
            sqlStr += "    ,HashControl" & vbNewLine
            sqlStr += "    ,NIF" & vbNewLine
            sqlStr += "    ,Taxa_Iva" & vbNewLine
            sqlStr += "    ,ISNULL(RIsencao,' ')" & vbNewLine
            sqlStr += "    ,CASE WHEN DataVencimento < GetDate() THEN GetDate() ELSE DataVencimento END" & vbNewLine
            sqlStr += "    ,Serie" & vbNewLine
            sqlStr += "    ,Cond_Pagamento" & vbNewLine
            sqlStr += "    ,ISNULL(Percent_Retencao,'0')" & vbNewLine
            sqlStr += "    ,ISNULL(Valor_Retencao,'0')" & vbNewLine
            sqlStr += "    ,ISNULL(Total_Sem_Retencao,'0')" & vbNewLine
            sqlStr += "    ,Cod_Contacto" & vbNewLine
            sqlStr += "    ,Referencia_MB" & vbNewLine
            sqlStr += "    ,Cambio" & vbNewLine
            sqlStr += "    ,Moeda" & vbNewLine
            sqlStr += "    ,MoedaSec" & vbNewLine
            sqlStr += "    ,Zona_Cliente" & vbNewLine
            sqlStr += "    ,Data_Inicio" & vbNewLine
            sqlStr += "    ,0 AS SENTAT" & vbNewLine
            sqlStr += "    ,'VAZIO' AS ATDocCodeID" & vbNewLine
            sqlStr += "    ,@IntNumero AS INTNUMERO" & vbNewLine
            sqlStr += "    ,NULL AS CodDEV" & vbNewLine
            sqlStr += "    ,0 AS Export_DEV" & vbNewLine
            sqlStr += "    ,NULL AS CodEMP" & vbNewLine
            sqlStr += "    ,0 AS Export_EMP" & vbNewLine
            sqlStr += "    ,NULL AS CodENC" & vbNewLine
            sqlStr += "    ,0 AS Export_ENC" & vbNewLine
            sqlStr += "    ,0 AS Liquidado" & vbNewLine
            sqlStr += "    ,0 AS Contencioso" & vbNewLine
            sqlStr += "    ,Total_Sem_Retencao AS VPendente" & vbNewLine
            sqlStr += "    ,0 AS Export_XML" & vbNewLine
            sqlStr += "    ,0 AS InEdit" & vbNewLine
            sqlStr += "    ,NULL AS DataPago" & vbNewLine
            sqlStr += "    ,NULL AS PagoPor" & vbNewLine
            sqlStr += "    ,NULL AS CodPagamento" & vbNewLine
            sqlStr += "    ,TipoDespesa" & vbNewLine
            sqlStr += "    ,CASE tipo_doc WHEN 12 THEN 'Pendente' ELSE NULL END AS EstOrcamento" & vbNewLine
            sqlStr += "    ,0 AS BLOQUEIA_EXPORTACOES" & vbNewLine
            sqlStr += "    ,NULL AS HashText" & vbNewLine
            sqlStr += "    ,AddressTo_Name" & vbNewLine
            sqlStr += "    ,AddressTo_Detail" & vbNewLine
            sqlStr += "    ,AddressTo_City" & vbNewLine
            sqlStr += "    ,AddressTo_PostalCode" & vbNewLine
            sqlStr += "    ,AddressTo_Country" & vbNewLine
            ' The FR link is the last pair cleared in this mode.
            sqlStr += "    ,NULL AS CodFR" & vbNewLine
            sqlStr += "    ,0 AS Export_FR" & vbNewLine
        End If

        ' The source row is read from the same table the new row is inserted into.
        sqlStr += "FROM" & vbNewLine
        sqlStr += "    Documento_Cb" & vbNewLine
        sqlStr += "WHERE" & vbNewLine
        ' Selects exactly one source row by its Codigo.
        sqlStr += "    Codigo = @CodDocSelec" + vbNewLine
        ' SCOPE_IDENTITY gives the identity generated by this INSERT in this batch. If the WHERE
        ' matches zero rows, or more than one, the inner SELECT does not run and no value comes
        ' back.
        sqlStr += "IF @@ROWCOUNT = 1 SELECT SCOPE_IDENTITY()"

        ' The date queries used no parameters; this is the first parameter set, built for the
        ' INSERT.
        sqlParams = New Dictionary(Of SqlParameter, Object)
        sqlParams.Add(New SqlParameter("@NewCodDocumento", SqlDbType.VarChar, 20), newDocCode)
        sqlParams.Add(New SqlParameter("@Modificado", SqlDbType.VarChar, 50), dataFull)
        sqlParams.Add(New SqlParameter("@HoraCarga", SqlDbType.Char, 5), newHoraCarga)
        ' For example, TpDocExportar "7" is sent as integer 7 for Tipo_Doc.
        sqlParams.Add(New SqlParameter("@TipoDoc", SqlDbType.Int), CType(TpDocExportar, Integer))
        ' _newCodINT here is the same value reserved by GetTempNextCode2 at the start.
        sqlParams.Add(New SqlParameter("@IntNumero", SqlDbType.Int), CType(_newCodINT, Integer))
        ' CodDocSelec is only used in the WHERE clause to pick the source row.
        sqlParams.Add(New SqlParameter("@CodDocSelec", SqlDbType.VarChar, 20), CodDocSelec)

        ' The result is the new row's identity in text form, or nothing when no row was copied.
        Dim scalarResult As String = _modelContext.ExecuteScalar(sqlStr, sqlParams, success)
        If success = False Then
            _modelContext.LogException(_modelContext.LastException)
            message = "Erro ao exportar documento (cabeçalho de documento)!"
            messageIcon = MessageBoxIcon.Error
            Return -1
        End If

        ' Nothing here means the source code matched no single row. Otherwise the identity is
        ' converted with CLng and kept in _codDocAuto for the supplier update below.
        If IsNothing(scalarResult) Then
            message = "Erro ao exportar documento (cabeçalho de documento)!"
            messageIcon = MessageBoxIcon.Error
            Return -1
        End If

        '*** OK - get doc id AUTO
        _codDocAuto = CLng(scalarResult)

        '*** FORNECEDOR
        If DocumentoCbTable.TipoDocumentosFornecedor.Contains(_tpDocDestino) Then
            ' The check uses the form field _tpDocDestino rather than TpDocExportar. The header
            ' row already exists when this returns 0, and the barcode step is not reached.
            If IsNothing(supplierDocumentCodeAnswer) = True Or String.Empty.Equals(supplierDocumentCodeAnswer) = True Or IsNothing(supplierDocumentDateAnswer) = True Or String.Empty.Equals(supplierDocumentDateAnswer) = True Then
                message = "Tem que inserir o Código e Data de Documento de Fornecedor!"
                messageIcon = MessageBoxIcon.Warning
                Return 0
            End If

            '* escapar do FORMAT
            Dim sqlSupplier As String = "UPDATE Documento_Cb SET CodDocFor = @CodDocFor, DataDocFor = CONVERT(SMALLDATETIME,@DataDocFor,105) WHERE " & "Codigo_Auto = '" & _codDocAuto & "'"
            ' Both values go in as VarChar parameters; the date conversion happens on the server.
            Dim supplierParams As New Dictionary(Of SqlParameter, Object)
            supplierParams.Add(New SqlParameter("@CodDocFor", SqlDbType.VarChar), supplierDocumentCodeAnswer)
            supplierParams.Add(New SqlParameter("@DataDocFor", SqlDbType.VarChar), supplierDocumentDateAnswer)

            ' The affected-row count comes back as a string and is compared with 1 below.
            Dim sqlResult As String = _modelContext.ExecuteNonQuery(sqlSupplier, supplierParams, success)
            If success = False Then
                _modelContext.LogException(_modelContext.LastException)
                message = "Erro ao exportar documento (fornecedor)!"
                messageIcon = MessageBoxIcon.Error
                Return -1
            End If

            ' Exactly one row must be updated, namely the one just inserted.
            If sqlResult <> 1 Then
                message = "Erro ao exportar documento (fornecedor)!"
                messageIcon = MessageBoxIcon.Error
                Return -1
            End If
        End If

        '*** Marcar documento como pronto - Se for exportação
        If _tpExportacao = "EXPORTA" Then
            ' Only "EXPORTA" to one of the listed destination types changes the source document;
            ' "COPIA" and any other type leave it untouched.
            Select Case TpDocExportar
                Case "1", "7", "8", "9", "10", "11", "13", "14", "16", "17", "18", "19", "20", "21", "22", "23", "45"
                    ' Looks up the source document's id from its code; the new row's id is not
                    ' used here. A value of 0 or less is treated as not found.
                    Dim cabIdent As Object = GetDocumentoCbId(CodDocSelec)
                    If cabIdent <= 0 Then
                        message = "Erro ao ler ID de documento!"
                        messageIcon = MessageBoxIcon.Error
                        Return -1
                    End If

                    ' The source header is marked ready before its lines. If marking the header
                    ' fails, the lines are left unchanged.
                    If Ordem_Set_Pronta(cabIdent) = False Then
                        message = "Erro ao marcar documento pronto!"
                        messageIcon = MessageBoxIcon.Error
                        Return -1
                    End If

                    '*** Marcar Todas as Linhas deste Documento como PRONTAS
                    If Set_All_Linhas_Prontas(cabIdent) = False Then
                        message = "Erro ao marcar linhas de documento prontas!"
                        messageIcon = MessageBoxIcon.Error
                        Return -1
                    End If
            End Select
        End If

        ' Runs for both modes and targets the new document by its reserved code.
        If Actualiza_CodBarras_Documento(newDocCode) = False Then
            message = "Erro ao actualizar código de barras do documento!"
            messageIcon = MessageBoxIcon.Error
            Return -1
        End If

        ' Reached only when every step has passed; message and messageIcon keep their incoming
        ' values.
        Return 1
    End Function


#End Region


#End Region

End Class
