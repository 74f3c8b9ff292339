' Part of the ComunicaStocks form that locks a month-end stock communication and exports the grid
' as a stock file. Locking checks the date picker against the form's _headerID, the local and
' server clocks and the grid's IsActive and ClosingStockValue cells. It then rebuilds that ID's
' data in a fixed order: it deletes the old body and detail rows, saves the header, writes one
' detail row per active grid row, and finally groups those details into StockComBody. The grouping
' needs the details already saved. Both export buttons read DataGridViewX1 cells by position and
' accept only the "1.02" choice in CmbXSDVersion, writing XML through XmlTextWriter or
' semicolon-separated text through StreamWriter.
Partial Public Class ComunicaStocks
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Shared by both export handlers, each of which sets FileName and Filter before showing it, so
    ''' neither depends on what the other left behind.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Drives the lock date, the header ID check and the EndDate written to the XML file, so
    ''' changing it between locking and exporting changes what is checked and what is written.
    ''' </summary>
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Written verbatim as FiscalYear in the XML; no check ties it to the picker's year.
    ''' </summary>
    Friend WithEvents txtAnoFiscal As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its text selects the stock file version; both exports stop unless the text is exactly
    ''' "1.02".
    ''' </summary>
    Friend WithEvents CmbXSDVersion As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Every failed check shows a message and leaves with Exit Sub, so the database steps run only
    ''' after all checks pass, and each database step runs only if the previous one succeeded.
    ''' </summary>
    Private Sub BtnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLock.Click

        ' Disabled before any check and never re-enabled in this method, on success or on any
        ' early exit.
        BtnLock.Enabled = False

        Dim y = dtpEndDate.Value.Year, m = dtpEndDate.Value.Month, d = dtpEndDate.Value.Day
        ' Built at the last second of the chosen day, so the comparisons with the local and server
        ' clocks below reject any day that has not fully ended, including today.
        Dim startDate As New Date(y, m, d, 23, 59, 59)

        ' The ID is the year followed by the month and day, each padded to two digits: month 3 and
        ' day 5 give the year digits followed by "0305". The form's _headerID must already equal
        ' this value.
        Dim compositeHeaderId As Integer = CInt(startDate.Year & startDate.Month.ToString().PadLeft(2, "0") & startDate.Day.ToString().PadLeft(2, "0"))
        If _headerID <> compositeHeaderId Then
            Brirobex.BrirobexComponents.MessageBox.Show("Código de Cabeçalho diferente de Código de Data!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim header As New Model.StockComHeaderTable(_modelContext, _headerID, Nothing)
        header.Init()

        ' Only the last day of a month is accepted: in a leap year month 2 passes only on day 29,
        ' since DaysInMonth returns 29.
        If d <> Date.DaysInMonth(y, m) Then
            Brirobex.BrirobexComponents.MessageBox.Show("O dia escolhido não é o último do mês!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If startDate > DateTime.Now Then
            Brirobex.BrirobexComponents.MessageBox.Show("A data não pode ser superior à data actual (posto)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A Nothing from GetDate is turned into Date.MinValue, so a missing server date and a real
        ' MinValue both count as a read failure.
        Dim serverDate As Date = If(header.GetDate(), Date.MinValue)
        If serverDate = Date.MinValue Then
            Brirobex.BrirobexComponents.MessageBox.Show("Erro ao obter data de servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If startDate > serverDate Then
            Brirobex.BrirobexComponents.MessageBox.Show("A data não pode ser superior à data actual (servidor)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim activeQty As Integer = 0
        ' First pass over the grid, before anything is written: a DBNull IsActive cell in any row,
        ' or a DBNull ClosingStockValue in an active row, aborts the lock. It also counts the
        ' active rows.
        For Each dr As DataGridViewRow In DataGridViewX1.Rows
            If IsDBNull(dr.Cells("IsActive").Value) Then
                Brirobex.BrirobexComponents.MessageBox.Show("Existem registos indefinidos para comunicação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If CBool(dr.Cells("IsActive").Value) Then
                activeQty += 1

                If IsDBNull(dr.Cells("ClosingStockValue").Value) Then
                    Brirobex.BrirobexComponents.MessageBox.Show("Existem valores indefinidos para comunicação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        Next
        If activeQty = 0 Then
            Brirobex.BrirobexComponents.MessageBox.Show("Não Existem produtos selecionados para comunicação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The result is treated as a row count for this header: -1 means the lookup failed, more
        ' than 1 means duplicates, and 1 means the stored header is reloaded.
        Dim qty = header.IsInDatabase()
        Select Case qty

            Case -1
                _modelContext.LogException(_modelContext.LastException)
                Brirobex.BrirobexComponents.MessageBox.Show("Erro ao verificar existência de comunicação de stock anterior!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Case Is > 1
                Brirobex.BrirobexComponents.MessageBox.Show("Existe uma duplicação de comunicações anteriores!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            Case 1
                If Not header.Refresh() Then
                    Brirobex.BrirobexComponents.MessageBox.Show("Erro ao ler cabeçalho de comunicação de stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

            ' Reached for 0 and for any negative value other than -1. A fresh header object is
            ' built with no ID; its ID is assigned from _headerID before saving.
            Case Else
                header = New Model.StockComHeaderTable(_modelContext, Nothing, Nothing)
                header.Init()

        End Select

        ' isOk is passed to ExecuteNonQuery and read back afterwards as its success flag, which is
        ' why it is reset to False before each call.
        Dim sqlText As String = String.Empty, isOk As Boolean = False, sqlParameters As Dictionary(Of SqlClient.SqlParameter, Object) = Nothing

        isOk = False
        ' Existing body and detail rows for this header ID are removed first, so running the lock
        ' again rebuilds them from the current grid instead of adding to them.
        sqlText = "DELETE FROM StockComBody WHERE StockComHeaderID = @StockComHeaderID"
        sqlParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        sqlParameters.Add(New SqlClient.SqlParameter("@StockComHeaderID", SqlDbType.Int), _headerID)
        _modelContext.ExecuteNonQuery(sqlText, sqlParameters, isOk)
        If Not isOk Then
            _modelContext.LogException(_modelContext.LastException)
            Brirobex.BrirobexComponents.MessageBox.Show("Erro ao eliminar registos temporários de base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        isOk = False
        sqlText = "DELETE FROM StockComBodyDetail WHERE StockComHeaderID = @StockComHeaderID"
        sqlParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        sqlParameters.Add(New SqlClient.SqlParameter("@StockComHeaderID", SqlDbType.Int), _headerID)
        _modelContext.ExecuteNonQuery(sqlText, sqlParameters, isOk)
        If Not isOk Then
            _modelContext.LogException(_modelContext.LastException)
            Brirobex.BrirobexComponents.MessageBox.Show("Erro ao eliminar registos temporários de base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The header is overwritten with the date-derived ID, the chosen day at 23:59:59 and the
        ' server time. Lines and ClosingStockValue are stored as zero here, and nothing in this
        ' method updates them.
        header.ID = _headerID
        header.DocDate = startDate
        header.Lines = 0
        header.ClosingStockValue = 0D
        header.Comments = Nothing
        header.IsActive = True
        header.CreatedAt = serverDate
        ' The creator name is taken from the text of Principal's lblUser label, here and on each
        ' detail row.
        header.CreatedBy = Principal.lblUser.Text
        If header.Save(Nothing) = False Then
            _modelContext.LogException(_modelContext.LastException)
            Brirobex.BrirobexComponents.MessageBox.Show("Erro ao gravar cabeçalho do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim detail As Model.StockComBodyDetailTable, productId As Long, productCode As String
        ' Second pass writes one StockComBodyDetail row per active grid row. DBNull IsActive cells
        ' were already rejected by the first pass, so CBool is not given DBNull here.
        For Each dr As DataGridViewRow In DataGridViewX1.Rows
            If CBool(dr.Cells("IsActive").Value) Then
                detail = New Model.StockComBodyDetailTable(_modelContext, Nothing, Nothing)
                detail.Init()

                detail.StockComHeaderID = _headerID
                productId = dr.Cells("ProductID").Value
                productCode = dr.Cells("ProductCode").Value
                detail.ProductID = productId
                detail.ProductCode = productCode
                ' Height and width are kept only when the cell is numeric; otherwise they are
                ' stored as Nothing, and the grouping query then handles that row as a non-area
                ' product.
                detail.ProductHeight = If(IsNumeric(dr.Cells("ProductHeight").Value), dr.Cells("ProductHeight").Value.ToString(), Nothing)
                detail.ProductWidth = If(IsNumeric(dr.Cells("ProductWidth").Value), dr.Cells("ProductWidth").Value.ToString(), Nothing)
                detail.ProductNumberCode = dr.Cells("ProductNumberCode").Value
                detail.ProductDescription = dr.Cells("ProductDescription").Value
                detail.ProductCategory = dr.Cells("ProductCategory").Value
                detail.UnitOfMeasure = dr.Cells("UnitOfMeasure").Value
                detail.ClosingStockQuantity = dr.Cells("ClosingStockQuantity").Value
                detail.ClosingStockValue = dr.Cells("ClosingStockValue").Value
                detail.ClosingStockData = dr.Cells("ClosingStockData").Value
                detail.ClosingStockDataOperation = dr.Cells("ClosingStockDataOperation").Value
                detail.IsActive = CBool(dr.Cells("IsActive").Value)
                detail.CreatedAt = serverDate
                detail.CreatedBy = Principal.lblUser.Text
                ' A failed detail save stops the loop, leaving the header and any details saved
                ' before it in the database.
                If detail.Save(Nothing) = False Then
                    _modelContext.LogException(_modelContext.LastException)
                    Brirobex.BrirobexComponents.MessageBox.Show("Erro ao gravar detalhes de comunicação na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        Next

        isOk = False
        ' Sums the just-saved details per product code into StockComBody in two branches joined by
        ' UNION. The first takes M2 rows with positive height and width and converts quantity to
        ' area: height 2000, width 1000 and quantity 3 give 6,000,000 / 1,000,000 = 6. The second
        ' sums the quantity unchanged for rows with a missing or non-positive dimension or a unit
        ' other than M2.
        sqlText = "INSERT INTO StockComBody" & vbCrLf
        sqlText += "SELECT" & vbCrLf
        sqlText += "    MAX(scbd.StockComHeaderID) AS StockComHeaderID" & vbCrLf
        sqlText += "    , scbd.ProductCode" & vbCrLf
        ' Descriptive columns and CreatedBy come from a single StockComBodyDetail row with the
        ' same product code, picked by TOP 1 with no ORDER BY.
        sqlText += "    , (SELECT TOP 1 scbd2.ProductNumberCode FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS ProductNumberCode" & vbCrLf
        sqlText += "    , (SELECT TOP 1 scbd2.ProductDescription FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS ProductDescription" & vbCrLf
        sqlText += "    , (SELECT TOP 1 scbd2.ProductCategory FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS ProductCategory" & vbCrLf
        sqlText += "    , (SELECT TOP 1 scbd2.UnitOfMeasure FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS UnitOfMeasure" & vbCrLf
        sqlText += "    , SUM((scbd.ProductHeight * scbd.ProductWidth * scbd.ClosingStockQuantity)) / 1000000.0 AS ClosingStockQuantity" & vbCrLf
        sqlText += "    , SUM(scbd.ClosingStockValue) AS ClosingStockValue" & vbCrLf
        sqlText += "    , 1 AS IsActive" & vbCrLf
        sqlText += "    , MAX(scbd.CreatedAt) AS CreatedAt" & vbCrLf
        sqlText += "    , (SELECT TOP 1 scbd2.CreatedBy FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS CreatedBy" & vbCrLf
        sqlText += "FROM StockComBodyDetail scbd" & vbCrLf
        sqlText += "WHERE scbd.StockComHeaderID = @StockComHeaderID AND scbd.ProductHeight > 0 AND scbd.ProductWidth > 0 AND scbd.UnitOfMeasure = 'M2'" & vbCrLf
        sqlText += "GROUP BY" & vbCrLf
        sqlText += "    scbd.StockComHeaderID" & vbCrLf
        sqlText += "    , scbd.ProductCode" & vbCrLf
        sqlText += "HAVING" & vbCrLf
        sqlText += "    scbd.StockComHeaderID = MAX(scbd.StockComHeaderID)" & vbCrLf
        ' UNION drops only rows identical across both branches, so a product code with details in
        ' both branches yields one body row from each.
        sqlText += "UNION" & vbCrLf
        sqlText += "SELECT" & vbCrLf
        sqlText += "    MAX(scbd.StockComHeaderID) AS StockComHeaderID" & vbCrLf
        sqlText += "    , scbd.ProductCode" & vbCrLf
        sqlText += "    , (SELECT TOP 1 scbd2.ProductNumberCode FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS ProductNumberCode" & vbCrLf
        sqlText += "    , (SELECT TOP 1 scbd2.ProductDescription FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS ProductDescription" & vbCrLf
        sqlText += "    , (SELECT TOP 1 scbd2.ProductCategory FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS ProductCategory" & vbCrLf
        sqlText += "    , (SELECT TOP 1 scbd2.UnitOfMeasure FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS UnitOfMeasure" & vbCrLf
        sqlText += "    , SUM(scbd.ClosingStockQuantity) AS ClosingStockQuantity" & vbCrLf
        sqlText += "    , SUM(scbd.ClosingStockValue) AS ClosingStockValue" & vbCrLf
        sqlText += "    , 1 AS IsActive" & vbCrLf
        sqlText += "    , MAX(scbd.CreatedAt) AS CreatedAt" & vbCrLf
        sqlText += "    , (SELECT TOP 1 scbd2.CreatedBy FROM StockComBodyDetail scbd2 WHERE scbd2.ProductCode = scbd.ProductCode) AS CreatedBy" & vbCrLf
        sqlText += "FROM StockComBodyDetail scbd" & vbCrLf
        ' ISNULL maps a missing height or width to 0, which sends that row here rather than to the
        ' area branch.
        sqlText += "WHERE scbd.StockComHeaderID = @StockComHeaderID AND (ISNULL(scbd.ProductHeight, 0) <= 0 OR ISNULL(scbd.ProductWidth, 0) <= 0 OR scbd.UnitOfMeasure NOT IN ('M2'))" & vbCrLf
        sqlText += "GROUP BY" & vbCrLf
        sqlText += "    scbd.StockComHeaderID" & vbCrLf
        sqlText += "    , scbd.ProductCode" & vbCrLf
        sqlText += "HAVING" & vbCrLf
        sqlText += "    scbd.StockComHeaderID = MAX(scbd.StockComHeaderID)" & vbCrLf
        sqlParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        sqlParameters.Add(New SqlClient.SqlParameter("@StockComHeaderID", SqlDbType.Int), _headerID)
        _modelContext.ExecuteNonQuery(sqlText, sqlParameters, isOk)
        If Not isOk Then
            _modelContext.LogException(_modelContext.LastException)
            Brirobex.BrirobexComponents.MessageBox.Show("Erro ao agrupar registos na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Reached only after every check and every database step above has succeeded.
        ChkGroup.Checked = True

    End Sub

    ''' <summary>
    ''' Writes one ns:Stock element per grid row. Cells are read by position: 0 category, 1 code, 2
    ''' description, 3 number code, 4 quantity, 5 unit, 6 value, so the grid's column order must
    ''' match.
    ''' </summary>
    Private Sub BtnExportXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportXML.Click

        ' An empty grid stops before the dialog is shown, so no file is created.
        If (DataGridViewX1.RowCount = 0) Then
            Brirobex.BrirobexComponents.MessageBox.Show("Não filtrou os artigos com existencias em stock.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim hadError As Boolean = False
        ' Default name offered in the save dialog; the user can change it.
        Dim filePath As String = "Stock_1_02.xml"

        ' Only "1.02" continues past this check.
        If CmbXSDVersion.Text <> "1.02" Then
            Brirobex.BrirobexComponents.MessageBox.Show("Versão de Ficheiro de Stock Inválida.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If CmbXSDVersion.Text = "1.03" Then
            filePath = "Stock_1_03.xml"
        End If

        SaveFileDialog1.FileName = filePath
        SaveFileDialog1.Filter = "xml files (*.xml)|*.xml|All files (*.*)|*.*"

        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            filePath = SaveFileDialog1.FileName

            Dim xmlWriter As System.Xml.XmlTextWriter = Nothing
            Try

                xmlWriter = New System.Xml.XmlTextWriter(filePath, Nothing)
                ' The XML declaration and the root element are written as raw text, so the writer
                ' does not track the root; its closing tag must also be written raw after the last
                ' ns:Stock element.
                xmlWriter.WriteRaw("<?xml version= ""1.0"" encoding=""UTF-8""?>")
                xmlWriter.Formatting = System.Xml.Formatting.Indented
                xmlWriter.WriteString("")

                If CmbXSDVersion.Text = "1.02" Then
                    xmlWriter.WriteRaw("<ns:StockFile xmlns:doc=""urn:schemas-basda-org:schema-extensions:documentation"" xmlns:ns=""urn:StockFile:PT_1_02"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"">")
                ElseIf CmbXSDVersion.Text = "1.03" Then
                    xmlWriter.WriteRaw("<ns:StockFile xmlns:doc=""urn:schemas-basda-org:schema-extensions:documentation"" xmlns:ns=""urn:StockFile:PT_1_03"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"">")
                End If

                ' Element names carry the ns prefix inside the name text itself, matching the ns
                ' namespace declared on the raw root element.
                xmlWriter.WriteStartElement("ns:StockHeader")
                If CmbXSDVersion.Text = "1.02" Then
                    xmlWriter.WriteElementString("ns:FileVersion", "1_02")
                ElseIf CmbXSDVersion.Text = "1.03" Then
                    xmlWriter.WriteElementString("ns:FileVersion", "1_03")
                End If
                xmlWriter.WriteElementString("ns:TaxRegistrationNumber", Get_NIF_Empresa())
                ' Day and month are padded to two digits so EndDate reads year-month-day: day 5
                ' becomes "05".
                Dim diaxml As String = dtpEndDate.Value.Day
                If diaxml.Length = 1 Then
                    diaxml = "0" & diaxml
                End If
                Dim mesxml As String = dtpEndDate.Value.Month
                If mesxml.Length = 1 Then
                    mesxml = "0" & mesxml
                End If
                Dim anoxml As String = dtpEndDate.Value.Year
                xmlWriter.WriteElementString("ns:FiscalYear", txtAnoFiscal.Text)
                xmlWriter.WriteElementString("ns:EndDate", anoxml & "-" & mesxml & "-" & diaxml)
                xmlWriter.WriteElementString("ns:NoStock", "false")
                xmlWriter.WriteEndElement()

                For i = 0 To DataGridViewX1.RowCount - 1
                    xmlWriter.WriteStartElement("ns:Stock")
                    ' A DBNull cell converts to an empty string, while a cell holding Nothing
                    ' throws on ToString and sends control to the Catch below.
                    xmlWriter.WriteElementString("ns:ProductCategory", DataGridViewX1.Rows(i).Cells(0).Value.ToString())
                    xmlWriter.WriteElementString("ns:ProductCode", DataGridViewX1.Rows(i).Cells(1).Value.ToString())
                    Dim descricao As String = RCE2(retiraCaracteresEspeciais(Trim(DataGridViewX1.Rows(i).Cells(2).Value.ToString())))
                    ' Descriptions longer than 60 characters are cut to their first 59.
                    If descricao.Length > 60 Then
                        descricao = descricao.Substring(0, 59)
                    End If
                    xmlWriter.WriteElementString("ns:ProductDescription", descricao)
                    xmlWriter.WriteElementString("ns:ProductNumberCode", DataGridViewX1.Rows(i).Cells(3).Value.ToString())

                    ' An empty quantity becomes "0" through the implicit integer-to-string
                    ' conversion.
                    Dim aString As String = DataGridViewX1.Rows(i).Cells(4).Value.ToString()
                    If aString.Length = 0 Then
                        aString = 0
                    End If
                    ' Rounded to two places away from zero and fixed at two decimals; the comma is
                    ' swapped for a dot, so 2.345 gives "2.35" even where the culture writes
                    ' "2,35".
                    Dim strPreco As String = Math.Round(CDec(aString), 2, MidpointRounding.AwayFromZero).ToString("0.00").Replace(",", ".")
                    xmlWriter.WriteElementString("ns:ClosingStockQuantity", strPreco)

                    Dim prodUN As String = Trim(DataGridViewX1.Rows(i).Cells(5).Value.ToString())
                    ' A blank unit is written as "Un", and a warning box appears for each such
                    ' row, pausing the export until it is dismissed.
                    If prodUN.Length = 0 Then
                        prodUN = "Un"
                        Brirobex.BrirobexComponents.MessageBox.Show("Atenção, produto x sem unidade de medida na ficha de produto." & vbLf & vbCr & "Vai gerado ficheiro com a unidade : UN", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                    xmlWriter.WriteElementString("ns:UnitOfMeasure", prodUN)

                    ' The value is read and defaulted for every row but is written only for the
                    ' 1.03 layout.
                    Dim bString As String = DataGridViewX1.Rows(i).Cells(6).Value.ToString()
                    If bString.Length = 0 Then
                        bString = 0
                    End If

                    If CmbXSDVersion.Text = "1.03" Then
                        Dim strv As String
                        strv = Math.Round(CDec(bString), 2, MidpointRounding.AwayFromZero).ToString("0.00").Replace(",", ".")
                        xmlWriter.WriteElementString("ns:ClosingStockValue", strv)
                    End If

                    xmlWriter.WriteEndElement()
                Next

                xmlWriter.WriteRaw("</ns:StockFile>")
                xmlWriter.Close()

            Catch
                ' Any exception closes the writer if it was opened, reports the error and sets
                ' hadError. The file may be left partly written.
                If xmlWriter IsNot Nothing Then xmlWriter.Close()
                Brirobex.BrirobexComponents.MessageBox.Show("Erro ao gerar ficheiro de stocks.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                hadError = True
            Finally
                ' Finally runs on both paths, so the success message appears only when hadError
                ' was not set.
                If (hadError = False) Then
                    Brirobex.BrirobexComponents.MessageBox.Show("Ficheiro de stocks gerado com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Writes the grid as semicolon-separated text using the same cell positions as the XML export.
    ''' The version is checked before the grid, which is the reverse of the XML handler's order.
    ''' </summary>
    Private Sub BtnExportCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportCSV.Click

        If CmbXSDVersion.Text <> "1.02" Then
            Brirobex.BrirobexComponents.MessageBox.Show("Versão de Ficheiro de Stock Inválida.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If (DataGridViewX1.RowCount = 0) Then
            Brirobex.BrirobexComponents.MessageBox.Show("Não filtrou os artigos com existencias em stock.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim hadError As Boolean = False
        ' The default file name offered is the version text itself.
        Dim filePath As String = CmbXSDVersion.Text

        SaveFileDialog1.FileName = filePath
        SaveFileDialog1.Filter = "csv files (*.csv)|*.csv|All files (*.*)|*.*"

        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            filePath = SaveFileDialog1.FileName

            Dim aStreamWriter As IO.StreamWriter = Nothing
            Try

                ' The second argument False makes the writer replace any existing file instead of
                ' appending to it.
                aStreamWriter = New IO.StreamWriter(filePath, False)

                ' The header row has six columns for 1.02 and adds ClosingStockValue only for
                ' 1.03.
                If CmbXSDVersion.Text = "1.03" Then
                    aStreamWriter.WriteLine("ProductCategory;ProductCode;ProductDescription;ProductNumberCode;ClosingStockQuantity;UnitOfMeasure;ClosingStockValue")
                Else
                    aStreamWriter.WriteLine("ProductCategory;ProductCode;ProductDescription;ProductNumberCode;ClosingStockQuantity;UnitOfMeasure")
                End If

                For i = 0 To DataGridViewX1.RowCount - 1

                    ' Category, code and number code are written as they are, with no quoting.
                    aStreamWriter.Write(DataGridViewX1.Rows(i).Cells(0).Value.ToString() + ";")
                    aStreamWriter.Write(DataGridViewX1.Rows(i).Cells(1).Value.ToString() + ";")

                    Dim descricao As String = RCE2(retiraCaracteresEspeciais(Trim(DataGridViewX1.Rows(i).Cells(2).Value.ToString())))
                    If descricao.Length > 60 Then
                        descricao = descricao.Substring(0, 59)
                    End If
                    ' A description containing a double quote has its quotes doubled and is
                    ' wrapped in quotes: He said "x" becomes "He said ""x""".
                    If (descricao.IndexOf("""") >= 0) Then
                        descricao = descricao.Replace("""", """""")
                        descricao = """" + descricao + """"
                    End If
                    aStreamWriter.Write(descricao + ";")
                    aStreamWriter.Write(DataGridViewX1.Rows(i).Cells(3).Value.ToString() + ";")

                    Dim aString As String = DataGridViewX1.Rows(i).Cells(4).Value.ToString()
                    If aString.Length = 0 Then
                        aString = 0
                    End If
                    ' Unlike the XML export, the number uses the default ToString with a comma as
                    ' decimal separator and no fixed places: 2.5 gives "2,5" and 3 gives "3".
                    Dim strPreco As String = Math.Round(CDbl(aString), 2, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")
                    aStreamWriter.Write(strPreco + ";")

                    Dim prodUN As String = Trim(DataGridViewX1.Rows(i).Cells(5).Value.ToString())
                    If prodUN.Length = 0 Then
                        prodUN = "Un"
                        Brirobex.BrirobexComponents.MessageBox.Show("Atenção, produto x sem unidade de medida na ficha de produto." & vbLf & vbCr & "Vai gerado ficheiro com a unidade : UN", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                    ' For 1.02 the unit ends the line; for 1.03 a semicolon follows and the value
                    ' closes the line.
                    If CmbXSDVersion.Text = "1.03" Then
                        aStreamWriter.Write(prodUN + ";")
                    Else
                        aStreamWriter.WriteLine(prodUN)
                    End If

                    If CmbXSDVersion.Text = "1.03" Then
                        Dim bString As String = DataGridViewX1.Rows(i).Cells(6).Value.ToString()
                        If bString.Length = 0 Then
                            bString = 0
                        End If
                        Dim strv As String
                        strv = Math.Round(CDec(bString), 2, MidpointRounding.AwayFromZero).ToString("0.00").Replace(",", ".")
                        aStreamWriter.WriteLine(strv)
                    End If

                Next

                aStreamWriter.Close()

            Catch
                ' Same error path as the XML export: close the writer if open, report the error,
                ' and let Finally skip the success message.
                If aStreamWriter IsNot Nothing Then aStreamWriter.Close()
                Brirobex.BrirobexComponents.MessageBox.Show("Erro ao gerar ficheiro de stocks.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                hadError = True
            Finally

                If (hadError = False) Then
                    Brirobex.BrirobexComponents.MessageBox.Show("Ficheiro de stocks gerado com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Try

        End If

    End Sub

End Class
