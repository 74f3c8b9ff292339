' Computes a butyl or a silica quantity for one Documento_Ln row and records it as a new
' DOCUMENTO_WORK_LN row linked to the line's Documento_Work_Cb record, then stores a barcode built
' from the new row's identity. Both functions run the same steps on the form's shared
' _modelContext: read and validate the line, compute a rounded quantity, insert it, update the
' barcode, and optionally call Actualiza_Linhas. The only differences are the Produtos factor
' column read (CxButylKgM or CxSilicaKgM) and the literal written to Codwork and to the barcode
' suffix. Each failure shows a message box and returns False, and some paths also log
' _modelContext.LastException.
Option Explicit On
Imports Brirobex.Utils
Imports Brirobex.Model

Imports BrirobexDXF
Imports FensaRia

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Métodos de Inserção de Produção"
    ''' <summary>
    ''' Linha is the Codigo_Auto of a Documento_Ln row, passed as text. Returns True when the line
    ''' needs no butyl (types PC and VS) or when both the insert and the barcode update succeed.
    ''' Returns False after showing a message for read, validation or database errors. It also
    ''' returns False with no message when a needed factor is zero, so a caller cannot tell that
    ''' case apart from a failure by the return value alone.
    ''' </summary>
    Private Function Inserir_Butyl(ByVal Linha As String, Optional ByVal actualizaLinhas As Boolean = True) As Boolean

        '######################################################################
        '###   CONFIRMA QUE O CABEÇALHO DE TRABALHO FOI CRIADO              ###
        '######################################################################
        Dim Sucesso As Boolean
        ' The query walks Documento_Ln to Documento_Cb to Documento_Work_Cb, and joins Produtos
        ' twice, once for the double box (CaixaDp) and once for the triple box (CaixaTrp). LEFT
        ' joins keep the line even when a linked row is missing, so a missing link shows up as
        ' NULL columns, not as zero rows.
        Dim strSQL As String = String.Empty
        strSQL &= "SELECT TOP 1" & vbNewLine
        strSQL &= "    dln.Codigo AS DocumentoCbID, dcb.Codigo AS DocumentoCbCode, dwcb.Codigo AS WorkCbID, dln.TpProd, dln.CaixaDp, dln.CaixaTrp, dln.Altura, dln.Largura, dln.Quantidade, p2.CxButylKgM AS 'DpCxButylKgM', p3.CxButylKgM AS 'TrpCxButylKgM'" & vbNewLine
        strSQL &= "FROM Documento_Ln dln" & vbNewLine
        strSQL &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbNewLine
        strSQL &= "LEFT OUTER JOIN Documento_Work_Cb dwcb ON dcb.Codigo = dwcb.CodDocumento" & vbNewLine
        strSQL &= "LEFT OUTER JOIN Produtos p2 ON dln.CaixaDp = p2.Codigo" & vbNewLine
        strSQL &= "LEFT OUTER JOIN Produtos p3 ON dln.CaixaTrp = p3.Codigo" & vbNewLine
        strSQL &= "WHERE" & vbNewLine
        strSQL &= "    dln.Codigo_Auto = @Codigo_Auto" & vbNewLine
        Dim listOfParam As New Dictionary(Of SqlClient.SqlParameter, Object)
        ' The trimmed text is bound as BigInt, so Linha must hold a whole number for the parameter
        ' value to convert.
        listOfParam.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), Linha.ToString.Trim)
        Dim TblItem As DataTable = _modelContext.ExecuteReader(strSQL, listOfParam, Sucesso)
        ' Sucesso is set by ExecuteReader. Only this database-error path logs LastException. The
        ' two checks after it show the same message without logging.
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (Leitura da Linha)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If
        If IsNothing(TblItem) Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (Leitura da Linha)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' TOP 1 caps the result at one row, so in practice this check rejects a Linha that matches
        ' no Documento_Ln row.
        If TblItem.Rows.Count <> 1 Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (Leitura da Linha)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Each NULL becomes 0, an empty string or 0.0 here, so an absent Documento_Cb, work header
        ' or Produtos match turns into a zero or empty value that one of the checks below rejects.
        Dim CodDocumentoID As Integer = If(IsDBNull(TblItem.Rows(0).Item("DocumentoCbID")) = False, CType(TblItem.Rows(0).Item("DocumentoCbID"), Integer), 0)
        Dim CodWorkID As Integer = If(IsDBNull(TblItem.Rows(0).Item("WorkCbID")) = False, CType(TblItem.Rows(0).Item("WorkCbID"), Integer), 0)
        Dim TipoProd As String = If(IsDBNull(TblItem.Rows(0).Item("TpProd")) = False, CType(TblItem.Rows(0).Item("TpProd"), String), String.Empty)
        Dim CxDp As String = If(IsDBNull(TblItem.Rows(0).Item("CaixaDp")) = False, CType(TblItem.Rows(0).Item("CaixaDp"), String), String.Empty)
        Dim CxTrp As String = If(IsDBNull(TblItem.Rows(0).Item("CaixaTrp")) = False, CType(TblItem.Rows(0).Item("CaixaTrp"), String), String.Empty)
        ' The value passes through CDec and then CDbl, so the Decimal stored here has gone through
        ' a Double conversion.
        Dim Altura As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("Altura")) = False, CDbl(CDec(TblItem.Rows(0).Item("Altura"))), 0.0))
        Dim Largura As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("Largura")) = False, CDbl(CDec(TblItem.Rows(0).Item("Largura"))), 0.0))
        Dim Quantidade As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("Quantidade")) = False, CDbl(CDec(TblItem.Rows(0).Item("Quantidade"))), 0.0))
        ' When CaixaDp or CaixaTrp matches no Produtos row, the joined factor is NULL and falls
        ' back to 0.
        Dim DpCxButylKgM As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("DpCxButylKgM")) = False, TblItem.Rows(0).Item("DpCxButylKgM"), 0.0))
        Dim TrpCxButylKgM As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("TrpCxButylKgM")) = False, TblItem.Rows(0).Item("TrpCxButylKgM"), 0.0))

        ' The order of checks matters: the document and work-header IDs and the product type are
        ' required for every line, even PC and VS lines that are accepted right after.
        If CodDocumentoID = 0 Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (verificação - ID de Documento)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If CodWorkID = 0 Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (verificação - ID de Cabeçalho de Trabalho)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If TipoProd = String.Empty Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (verificação - Tipo de Produto)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' PC and VS lines end here with True. Nothing is inserted, no barcode is written and
        ' Actualiza_Linhas is not called.
        If TipoProd = "PC" Or TipoProd = "VS" Then
            Return True
        End If
        ' Every other product type, including VT, needs a double box code.
        If CxDp = String.Empty Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (verificação - Caixa Duplo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' Only VT also requires a triple box code. Uses non-short-circuit And, which is harmless
        ' here because both sides are plain comparisons.
        If TipoProd = "VT" And CxTrp = String.Empty Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (verificação - Caixa Triplo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If Altura = 0D Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (verificação - Altura=0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            ' Dimensions are scaled by 1/1000 before use, so an Altura of 1200 becomes 1.2.
            Altura = CDec(CDbl(Altura) / 1000)
        End If
        If Largura = 0D Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (verificação - Largura=0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            Largura = CDec(CDbl(Largura) / 1000)
        End If
        ' A zero quantity is rejected with a message. A negative quantity passes and would give a
        ' negative total.
        If Quantidade = 0D Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (verificação - Quantidade=0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' A zero double-box factor stops the method without a message or an insert. The double
        ' factor is checked for every type that reached this point.
        If DpCxButylKgM = 0D Then
            '#   Não necessita de ir para Stock (NÃO faz nada)
            Return False
        End If
        ' The triple-box factor is only required to be non-zero for VT lines.
        If TipoProd = "VT" And TrpCxButylKgM = 0D Then
            '#   Não necessita de ir para Stock (NÃO faz nada)
            Return False
        End If

        ' Quantity times the factor applied to height plus width. For example, Altura 1200,
        ' Largura 800, Quantidade 2 and factor 0.05 give 2 × (0.05 × 1.2 + 0.05 × 0.8) = 0.2.
        Dim QtdeDp As Decimal = Quantidade * ((DpCxButylKgM * Altura) + (DpCxButylKgM * Largura))
        ' This term is computed for every type and is zero whenever the triple factor is 0. For
        ' the VT example with a triple factor of 0.05, it adds another 0.2, for a total of 0.4.
        Dim QtdeTrp As Decimal = Quantidade * ((TrpCxButylKgM * Altura) + (TrpCxButylKgM * Largura))
        ' Rounds to three decimals with halves away from zero, so 0.1235 becomes 0.124. This
        ' matches the scale 3 given to @Quantidade below.
        Dim QtdeTotal As Decimal = Math.Round(QtdeDp + QtdeTrp, 3, MidpointRounding.AwayFromZero)

        '######################################################################
        '###   INSERIR REGISTO NO DOCUMENTO_WORK_LN                         ###
        '######################################################################
        strSQL = String.Empty
        ' The new row gets CodigoCB from the work header, Codwork fixed to 'BUTYL', and fixed
        ' values Valor 0, Pronto 1, Executing 0, Preco 0 and Cod_Lote NULL. CodBarras is filled by
        ' the separate update that follows.
        strSQL &= "INSERT INTO DOCUMENTO_WORK_LN" & vbNewLine
        strSQL &= "(" & vbNewLine
        strSQL &= "    CodigoCB, Codwork, Quantidade, CodLinhaDocumento, Valor, Pronto, Executing, Preco, Cod_Lote" & vbNewLine
        strSQL &= ")" & vbNewLine
        strSQL &= "VALUES" & vbNewLine
        strSQL &= "(" & vbNewLine
        strSQL &= "    @CodigoCB, 'BUTYL', @Quantidade, @CodLinhaDocumento, 0, 1, 0, 0, NULL" & vbNewLine
        ' SCOPE_IDENTITY gives the identity issued by this insert in this session and scope, and
        ' that value is taken as the CodAuto of the new row and used for its barcode.
        strSQL &= ") SELECT SCOPE_IDENTITY()" & vbNewLine
        Dim listOfParam4 As New Dictionary(Of SqlClient.SqlParameter, Object)
        ' Each dictionary key is the SqlParameter and each value is the value to bind. The trimmed
        ' Linha is bound here as Int, while the SELECT bound it as BigInt.
        listOfParam4.Add(New SqlClient.SqlParameter("@CodigoCB", SqlDbType.Int), CodWorkID)
        listOfParam4.Add(New SqlClient.SqlParameter("@Quantidade", SqlDbType.Decimal), QtdeTotal)
        ' Last returns the most recently added pair, so Precision 18 and Scale 3 apply to
        ' @Quantidade only.
        listOfParam4.Last.Key.Precision = 18
        listOfParam4.Last.Key.Scale = 3
        listOfParam4.Add(New SqlClient.SqlParameter("@CodLinhaDocumento", SqlDbType.Int), Linha.ToString.Trim)

        Dim Result As Object = Nothing
        ' ExecuteScalar returns the first column of the first row, which is the SCOPE_IDENTITY
        ' value selected after the INSERT.
        Result = _modelContext.ExecuteScalar(strSQL, listOfParam4, Sucesso)
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (Criação de Registo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If
        If IsNothing(Result) Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (Criação de Registo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' A value that is not positive is treated as a failed insert, even though the INSERT
        ' statement itself raised no error.
        If Result <= 0 Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir butyl (Criação de Registo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        '######################################################################
        '###   ATRIBUIR CODIGO DE BARRAS                                    ###
        '######################################################################
        Dim CodBarras As String = "*W-1-" & Result.ToString.Trim & "-BUTYL*"
        ' The barcode must be written in a second statement because it embeds the identity, which
        ' is only known after the insert. For identity 57 the barcode is "*W-1-57-BUTYL*".
        strSQL = String.Empty
        strSQL &= "UPDATE DOCUMENTO_WORK_LN" & vbNewLine
        strSQL &= "SET" & vbNewLine
        strSQL &= "    CodBarras = @CodBarras" & vbNewLine
        strSQL &= "WHERE" & vbNewLine
        strSQL &= "    CodAuto = @CodAuto" & vbNewLine
        listOfParam4 = New Dictionary(Of SqlClient.SqlParameter, Object)
        ' The barcode is bound as VarChar with size 100, so the identity text plus its fixed
        ' affixes must fit in that length.
        listOfParam4.Add(New SqlClient.SqlParameter("@CodBarras", SqlDbType.VarChar, 100), CodBarras)
        listOfParam4.Add(New SqlClient.SqlParameter("@CodAuto", SqlDbType.Int), Result.ToString.Trim)
        ' The row is located by the identity returned from the insert, converted back from its
        ' trimmed text.
        Dim Result2 As Long = _modelContext.ExecuteNonQuery(strSQL, listOfParam4, Sucesso)
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao actualizar Código de Barras de butyl!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If
        If IsNothing(Result2) Then
            BrirobexComponents.MessageBox.Show("Erro ao actualizar Código de Barras de butyl!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If Result <= 0 Then
            BrirobexComponents.MessageBox.Show("Erro ao actualizar Código de Barras de butyl!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Callers can pass False to skip the refresh, for example when inserting several lines and
        ' refreshing once afterwards. The refresh runs only after both statements have succeeded.
        If actualizaLinhas = True Then
            Call Actualiza_Linhas()
        End If

        ' Reached only when the row was inserted and its barcode update reported success.
        Return True

    End Function
    ''' <summary>
    ''' Same flow, checks and return rules as Inserir_Butyl, but it reads the CxSilicaKgM factor,
    ''' writes 'SILICA' to Codwork and ends the barcode with -SILICA. PC and VS lines return True
    ''' without inserting anything.
    ''' </summary>
    Private Function Inserir_Silica(ByVal Linha As String, Optional ByVal actualizaLinhas As Boolean = True) As Boolean

        '######################################################################
        '###   CONFIRMA QUE O CABEÇALHO DE TRABALHO FOI CRIADO              ###
        '######################################################################
        Dim Sucesso As Boolean
        Dim strSQL As String = String.Empty
        strSQL &= "SELECT TOP 1" & vbNewLine
        ' Only the factor columns differ from the butyl query. Both box products are still joined
        ' by CaixaDp and CaixaTrp.
        strSQL &= "    dln.Codigo AS DocumentoCbID, dcb.Codigo AS DocumentoCbCode, dwcb.Codigo AS WorkCbID, dln.TpProd, dln.CaixaDp, dln.CaixaTrp, dln.Altura, dln.Largura, dln.Quantidade, p2.CxSilicaKgM AS 'DpCxSilicaKgM', p3.CxSilicaKgM AS 'TrpCxSilicaKgM'" & vbNewLine
        strSQL &= "FROM Documento_Ln dln" & vbNewLine
        strSQL &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbNewLine
        strSQL &= "LEFT OUTER JOIN Documento_Work_Cb dwcb ON dcb.Codigo = dwcb.CodDocumento" & vbNewLine
        strSQL &= "LEFT OUTER JOIN Produtos p2 ON dln.CaixaDp = p2.Codigo" & vbNewLine
        strSQL &= "LEFT OUTER JOIN Produtos p3 ON dln.CaixaTrp = p3.Codigo" & vbNewLine
        strSQL &= "WHERE" & vbNewLine
        strSQL &= "    dln.Codigo_Auto = @Codigo_Auto" & vbNewLine
        Dim listOfParam As New Dictionary(Of SqlClient.SqlParameter, Object)
        listOfParam.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), Linha.ToString.Trim)
        Dim TblItem As DataTable = _modelContext.ExecuteReader(strSQL, listOfParam, Sucesso)
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (Leitura da Linha)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If
        If IsNothing(TblItem) Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (Leitura da Linha)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If TblItem.Rows.Count <> 1 Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (Leitura da Linha)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' As with butyl, a NULL in any joined column becomes a zero or empty value that the
        ' following checks reject.
        Dim CodDocumentoID As Integer = If(IsDBNull(TblItem.Rows(0).Item("DocumentoCbID")) = False, CType(TblItem.Rows(0).Item("DocumentoCbID"), Integer), 0)
        Dim CodWorkID As Integer = If(IsDBNull(TblItem.Rows(0).Item("WorkCbID")) = False, CType(TblItem.Rows(0).Item("WorkCbID"), Integer), 0)
        Dim TipoProd As String = If(IsDBNull(TblItem.Rows(0).Item("TpProd")) = False, CType(TblItem.Rows(0).Item("TpProd"), String), String.Empty)
        Dim CxDp As String = If(IsDBNull(TblItem.Rows(0).Item("CaixaDp")) = False, CType(TblItem.Rows(0).Item("CaixaDp"), String), String.Empty)
        Dim CxTrp As String = If(IsDBNull(TblItem.Rows(0).Item("CaixaTrp")) = False, CType(TblItem.Rows(0).Item("CaixaTrp"), String), String.Empty)
        Dim Altura As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("Altura")) = False, CDbl(CDec(TblItem.Rows(0).Item("Altura"))), 0.0))
        Dim Largura As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("Largura")) = False, CDbl(CDec(TblItem.Rows(0).Item("Largura"))), 0.0))
        Dim Quantidade As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("Quantidade")) = False, CDbl(CDec(TblItem.Rows(0).Item("Quantidade"))), 0.0))
        Dim DpCxSilicaKgM As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("DpCxSilicaKgM")) = False, TblItem.Rows(0).Item("DpCxSilicaKgM"), 0.0))
        Dim TrpCxSilicaKgM As Decimal = CDec(If(IsDBNull(TblItem.Rows(0).Item("TrpCxSilicaKgM")) = False, TblItem.Rows(0).Item("TrpCxSilicaKgM"), 0.0))

        If CodDocumentoID = 0 Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (verificação - ID de Documento)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If CodWorkID = 0 Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (verificação - ID de Cabeçalho de Trabalho)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If TipoProd = String.Empty Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (verificação - Tipo de Produto)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' PC and VS lines need no silica and succeed without any database write.
        If TipoProd = "PC" Or TipoProd = "VS" Then
            Return True
        End If
        If CxDp = String.Empty Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (verificação - Caixa Duplo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' A VT line needs both box codes. Other types need only CaixaDp.
        If TipoProd = "VT" And CxTrp = String.Empty Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (verificação - Caixa Triplo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If Altura = 0D Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (verificação - Altura=0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            ' Same 1/1000 scaling as for butyl, so a Largura of 800 becomes 0.8.
            Altura = CDec(CDbl(Altura) / 1000)
        End If
        If Largura = 0D Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (verificação - Largura=0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            Largura = CDec(CDbl(Largura) / 1000)
        End If
        If Quantidade = 0D Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (verificação - Quantidade=0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' A zero factor returns False silently, exactly as in the butyl path.
        If DpCxSilicaKgM = 0D Then
            '#   Não necessita de ir para Stock (NÃO faz nada)
            Return False
        End If
        If TipoProd = "VT" And TrpCxSilicaKgM = 0D Then
            '#   Não necessita de ir para Stock (NÃO faz nada)
            Return False
        End If

        ' With Altura 1000, Largura 500, Quantidade 4 and factor 0.02, the result is 4 × (0.02 ×
        ' 1.0 + 0.02 × 0.5) = 0.12.
        Dim QtdeDp As Decimal = Quantidade * ((DpCxSilicaKgM * Altura) + (DpCxSilicaKgM * Largura))
        Dim QtdeTrp As Decimal = Quantidade * ((TrpCxSilicaKgM * Altura) + (TrpCxSilicaKgM * Largura))
        ' Rounded to three decimals to match the decimal(18,3) parameter.
        Dim QtdeTotal As Decimal = Math.Round(QtdeDp + QtdeTrp, 3, MidpointRounding.AwayFromZero)

        '######################################################################
        '###   INSERIR REGISTO NO DOCUMENTO_WORK_LN                         ###
        '######################################################################
        strSQL = String.Empty
        strSQL &= "INSERT INTO DOCUMENTO_WORK_LN" & vbNewLine
        strSQL &= "(" & vbNewLine
        strSQL &= "    CodigoCB, Codwork, Quantidade, CodLinhaDocumento, Valor, Pronto, Executing, Preco, Cod_Lote" & vbNewLine
        strSQL &= ")" & vbNewLine
        strSQL &= "VALUES" & vbNewLine
        strSQL &= "(" & vbNewLine
        ' Codwork is fixed to 'SILICA', and the other fixed values match the butyl insert.
        strSQL &= "    @CodigoCB, 'SILICA', @Quantidade, @CodLinhaDocumento, 0, 1, 0, 0, NULL" & vbNewLine
        strSQL &= ") SELECT SCOPE_IDENTITY()" & vbNewLine
        Dim listOfParam4 As New Dictionary(Of SqlClient.SqlParameter, Object)
        listOfParam4.Add(New SqlClient.SqlParameter("@CodigoCB", SqlDbType.Int), CodWorkID)
        listOfParam4.Add(New SqlClient.SqlParameter("@Quantidade", SqlDbType.Decimal), QtdeTotal)
        listOfParam4.Last.Key.Precision = 18
        listOfParam4.Last.Key.Scale = 3
        listOfParam4.Add(New SqlClient.SqlParameter("@CodLinhaDocumento", SqlDbType.Int), Linha.ToString.Trim)

        Dim Result As Object = Nothing
        Result = _modelContext.ExecuteScalar(strSQL, listOfParam4, Sucesso)
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (Criação de Registo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If
        If IsNothing(Result) Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (Criação de Registo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' As with butyl, the identity must be positive before it is used to build the barcode.
        If Result <= 0 Then
            BrirobexComponents.MessageBox.Show("Erro ao inserir silica (Criação de Registo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        '######################################################################
        '###   ATRIBUIR CODIGO DE BARRAS                                    ###
        '######################################################################
        Dim CodBarras As String = "*W-1-" & Result.ToString.Trim & "-SILICA*"
        ' For identity 58 the stored barcode is "*W-1-58-SILICA*".
        strSQL = String.Empty
        strSQL &= "UPDATE DOCUMENTO_WORK_LN" & vbNewLine
        strSQL &= "SET" & vbNewLine
        strSQL &= "    CodBarras = @CodBarras" & vbNewLine
        strSQL &= "WHERE" & vbNewLine
        strSQL &= "    CodAuto = @CodAuto" & vbNewLine
        listOfParam4 = New Dictionary(Of SqlClient.SqlParameter, Object)
        listOfParam4.Add(New SqlClient.SqlParameter("@CodBarras", SqlDbType.VarChar, 100), CodBarras)
        listOfParam4.Add(New SqlClient.SqlParameter("@CodAuto", SqlDbType.Int), Result.ToString.Trim)
        Dim Result2 As Long = _modelContext.ExecuteNonQuery(strSQL, listOfParam4, Sucesso)
        If Sucesso = False Then
            BrirobexComponents.MessageBox.Show("Erro ao actualizar Código de Barras de silica!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If
        If IsNothing(Result2) Then
            BrirobexComponents.MessageBox.Show("Erro ao actualizar Código de Barras de silica!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If Result <= 0 Then
            BrirobexComponents.MessageBox.Show("Erro ao actualizar Código de Barras de silica!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' The refresh runs only when requested and only after the barcode update.
        If actualizaLinhas = True Then
            Call Actualiza_Linhas()
        End If

        ' Success means one new DOCUMENTO_WORK_LN row exists for the line, with its barcode set.
        Return True

    End Function
#End Region

End Class
