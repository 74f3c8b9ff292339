Imports System.Data.SqlClient

' Start, filter and helpers of the stock file form, written from the calls in its other pieces.
Partial Public Class ComunicaStocks
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The context is only created here; it is opened in Shown, which closes the form when it
    ''' cannot be opened.
    ''' </summary>
    Private Sub ComunicaStocks_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        _modelContext = New Brirobex.Model.ModelContext(My.Settings.BrirobexConnectionString)
        ' The stock file is sent for the last day of a month: the previous month by default.
        dtpEndDate.Value = DateSerial(Now.Year, Now.Month, 1).AddDays(-1)
        txtAnoFiscal.Text = dtpEndDate.Value.Year.ToString
        CmbXSDVersion.SelectedIndex = 0
    End Sub

    Private Sub ComunicaStocks_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not _modelContext.Open() Then
            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Close does not stop this handler, so Return is needed to skip the start-of-session
            ' log entry.
            Me.Close()
            Return
        End If
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")
    End Sub

    Private Sub ComunicaStocks_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")
        ' The context is closed only when Load created it, then released so it is not reused.
        If Not IsNothing(_modelContext) Then _modelContext.Close()
        _modelContext = Nothing
    End Sub

    ''' <summary>
    ''' The communication of a date is keyed yyyymmdd (as BtnLock_Click checks). A stored one is
    ''' shown as stored; otherwise the stock at that date is computed.
    ''' </summary>
    Private Sub BtnFilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFilter.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnFilter.Name)

        Dim d As Date = dtpEndDate.Value
        ' The key joins the year with the zero-padded month and day: month 3 and day 5 give the
        ' suffix 0305, so the key is the year times 10000 plus 305.
        _headerID = CInt(d.Year & d.Month.ToString().PadLeft(2, "0") & d.Day.ToString().PadLeft(2, "0"))
        txtAnoFiscal.Text = d.Year.ToString

        Dim message As String = String.Empty
        Dim ex As Exception = Nothing
        ' Nothing means the check itself failed; message then holds the text to show, and ex may
        ' hold the exception to log.
        Dim exists As Boolean? = _ExistsInDatabase(message, ex)
        If IsNothing(exists) Then
            If Not IsNothing(ex) Then _modelContext.LogException(ex)
            BrirobexComponents.MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        _exists = exists.Value

        Cursor = Cursors.WaitCursor
        ' Lock, fill-values and export stay hidden while the data loads; the loading code decides
        ' which of them to show.
        BtnLock.Visible = False
        BtnFillEmptyValues.Visible = False
        GrpExport.Visible = False
        If _exists Then
            ChkAmount.Checked = False
            ' A stored communication keeps its amounts, so the amount option is cleared and
            ' locked.
            ChkAmount.Enabled = False
            ' Stored communications open grouped, ready to export.
            If ChkGroup.Checked Then
                ' Assigning True to a box that is already checked raises no CheckedChanged event,
                ' which is why this branch calls _LoadStoredData itself.
                _LoadStoredData()
            Else
                ChkGroup.Checked = True
            End If
        Else
            ChkAmount.Enabled = True
            ' Grouping is hidden for a communication that is still to be computed.
            ChkGroup.Visible = False
            _LoadData()
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Posts a manual stock note (NotaStock) with one line per product whose counted quantity
    ''' differs from the computed one: positive differences enter stock, negative ones leave it,
    ''' and the product's Existencias follow. All in one transaction.
    ''' </summary>
    Private Function _CreateManualStockNote(ByVal differences As Dictionary(Of Long, Decimal)) As Boolean

        ' The transaction starts before anything is read or written, and every later failure
        ' leaves through _RollbackManualStockNote, so the note, its lines and the stock changes
        ' are kept together or dropped together.
        If Not _modelContext.BeginTransaction() Then
            _modelContext.LogException(_modelContext.LastException)
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Dim tipoDoc As New Brirobex.Model.TiposDocumentosTable(_modelContext, Brirobex.Model.DocumentoCbTable.TipoDocumento.NotaStock, Nothing)
        If Not tipoDoc.Refresh() Then
            Return _RollbackManualStockNote("Erro ao ler tipo de documento para cabeçalho de nota de stock!")
        End If

        Dim serieParams As New Dictionary(Of SqlParameter, Object)
        serieParams.Add(New SqlParameter("@DocTypeID", SqlDbType.Int), CInt(Brirobex.Model.DocumentoCbTable.TipoDocumento.NotaStock))
        ' Among the default series of the stock note type, the one with the highest ID is taken.
        Dim serie As Object = _modelContext.ExecuteScalar("SELECT TOP 1 SerialCode FROM SerialDocType WHERE IsDefault = 1 AND DocTypeID = @DocTypeID ORDER BY ID DESC", serieParams)
        ' A missing row, a NULL or a blank series all stop the note.
        If IsNothing(serie) OrElse IsDBNull(serie) OrElse CStr(serie).Trim.Length = 0 Then
            Return _RollbackManualStockNote("Erro ao obter série de documento para de Nota de Stock!")
        End If

        ' The server date read through the document type is used for every date of the header and
        ' lines, so they all agree.
        Dim serverDate As Date = tipoDoc.GetDate()
        Dim user As String = Principal.lblUser.Text

        Dim header As New Brirobex.Model.StockHeaderTable(_modelContext, Nothing, Nothing)
        Dim serieLast As Integer = 0
        With header
            .Init()
            .DocTypeID = CInt(tipoDoc.EntityId)
            .Code = .GetEmissaoNextCode2(True, CStr(serie), serieLast)
            .DocDate = serverDate
            .SourceDocID = Nothing
            .SourceBatchID = Nothing
            .SourceDate = serverDate
            .Lines = differences.Count
            .IsActive = True
            .CreatedAt = serverDate
            .CreatedBy = user
        End With
        If Not header.Save(Nothing) Then
            Return _RollbackManualStockNote("Erro ao criar cabeçalho de nota de stock!")
        End If

        For Each difference As KeyValuePair(Of Long, Decimal) In differences
            ' A zero difference gets no line and leaves the product's stock untouched.
            If difference.Value = 0 Then Continue For

            Dim product As New Brirobex.Model.ProdutosTable(_modelContext, difference.Key, Nothing)
            If Not product.Refresh() Then
                Return _RollbackManualStockNote("Erro ao obter produto para atualização de stock (" & difference.Key & ")!")
            End If

            Dim typeParams As New Dictionary(Of SqlParameter, Object)
            typeParams.Add(New SqlParameter("@ID", SqlDbType.BigInt), difference.Key)
            ' The WHEN branches are tried in order: the three listed codes give TR whatever their
            ' flags, then Tipo_Prod_4 gives CX before any VS flag is looked at, so a product with
            ' both Tipo_Prod_4 and Tipo_Prod_1 set is CX.
            Dim productType As Object = _modelContext.ExecuteScalar("SELECT CASE WHEN Codigo IN ('BUTYL', 'MONTAGEM', 'SILICA') THEN 'TR' WHEN Tipo_Prod_4 = 1 THEN 'CX' WHEN Tipo_Prod_1 = 1 THEN 'VS' WHEN Tipo_Prod_2 = 1 THEN 'VS' WHEN Tipo_Prod_3 = 1 THEN 'VS' WHEN Tipo_Prod_6 = 1 THEN 'VS' ELSE 'PC' END FROM Produtos WHERE Cod_Auto = @ID", typeParams)

            ' Quantities are positive and rounded to three decimals with halves away from zero: a
            ' difference of -2.0005 becomes 2.001 going out.
            Dim quantity As Decimal = Math.Round(Math.Abs(difference.Value), 3, MidpointRounding.AwayFromZero)
            Dim isIn As Boolean = difference.Value > 0

            Dim line As New Brirobex.Model.StockBodyTable(_modelContext, Nothing, Nothing)
            With line
                .Init()
                .StockHeaderID = CInt(header.EntityId)
                .StockDocImportID = Nothing
                ' The sign of the difference picks the line's direction (1 or -1) and its stock
                ' type code, and exactly one of StockIn or StockOut gets the quantity.
                .Type = CShort(If(isIn, 1, -1))
                .StockTypeID = If(isIn, "E=0A.ACE", "S=A0.ACE")
                .BatchID = Nothing
                .BatchLineID = Nothing
                .DocID = Nothing
                .DocLineID = Nothing
                .ProductID = difference.Key
                .MeasurementUnitID = product.ModoCalculo
                ' The CASE always yields a value, so Nothing comes only when no product row
                ' matches, and then the type defaults to PC.
                .ProductType = If(IsNothing(productType), "PC", CStr(productType))
                .ProductCode = product.Codigo
                .Height = If(IsNothing(product.Med_Y), CType(Nothing, Integer?), CInt(product.Med_Y))
                .Width = If(IsNothing(product.Med_X), CType(Nothing, Integer?), CInt(product.Med_X))
                .Produced = Nothing
                .Garbage = Nothing
                .StockIn = If(isIn, quantity, CType(Nothing, Decimal?))
                .StockOut = If(isIn, CType(Nothing, Decimal?), quantity)
                ' The comment ties the line to the inventory key of the date being communicated.
                .Comments = "Ajuste de contagem de inventário " & _headerID
                .IsArchived = False
                .IsActive = True
                .CreatedAt = serverDate
                .CreatedBy = user
            End With
            If Not line.Save(Nothing) Then
                Return _RollbackManualStockNote("Erro ao criar linha de nota de stock!")
            End If

            ' An empty Existencias counts as 0: stock 10 with a difference of -2.5 becomes 7.5.
            product.Existencias = If(product.Existencias, 0) + If(isIn, quantity, -quantity)
            ' Only the Existencias column is named for saving.
            If Not product.Save(New String() {"Existencias"}) Then
                Return _RollbackManualStockNote("Erro ao actualizar existências de produto (" & product.Codigo & ")!")
            End If
        Next

        ' A failed commit goes through the same rollback path.
        If Not _modelContext.CommitTransaction() Then
            Return _RollbackManualStockNote("Erro ao submeter transação!")
        End If

        Escreve_Log(user & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Nota de Stock " & header.Code & " criada para ajuste de inventário " & _headerID)
        Return True

    End Function

    ''' <summary>
    ''' Rolls back, logs the context's last exception and shows the message, then returns False so
    ''' each failure in _CreateManualStockNote can end in a single Return.
    ''' </summary>
    Private Function _RollbackManualStockNote(ByVal message As String) As Boolean
        _modelContext.RollbackTransaction()
        _modelContext.LogException(_modelContext.LastException)
        BrirobexComponents.MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return False
    End Function

    ''' <summary>
    ''' Text for the stock file: characters that XML does not allow are dropped, as RCE does for
    ''' the other XML exports.
    ''' </summary>
    Private Function RCE2(ByVal text As String) As String
        ' The stock file's text goes through the same RCE filter as the other XML exports.
        Return Funcoes_Partilhadas.RCE(text)
    End Function

    ''' <summary>
    ''' Drops control characters (line breaks, tabs) and the CSV separator ";" from a description,
    ''' and collapses repeated spaces, so each product stays on one line and in one field.
    ''' </summary>
    Private Function retiraCaracteresEspeciais(ByVal text As String) As String
        ' Nothing and the empty string both give an empty string.
        If String.IsNullOrEmpty(text) Then Return String.Empty
        Dim result As New System.Text.StringBuilder(text.Length)
        For Each c As Char In text
            ' Control characters and semicolons become a space rather than being removed, so the
            ' words on either side stay apart; the Regex then collapses each run of two or more
            ' spaces and trims: "A;" followed by a line break and "B" becomes "A B".
            If Char.IsControl(c) OrElse c = ";"c Then
                result.Append(" "c)
            Else
                result.Append(c)
            End If
        Next
        Return System.Text.RegularExpressions.Regex.Replace(result.ToString, " {2,}", " ").Trim
    End Function

End Class
