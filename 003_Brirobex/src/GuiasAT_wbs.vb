' Lists the transport documents in DOCFINAL_CB that are still to be sent: types 7, 8, 9, 15, 19
' and 20, status not A, EMITIR = 1 and SENTAT = 0. It then lets the user send them one at a time
' and stores the codes that come back. The send button builds an At.StockMovement for each
' document with GetStockMovementRequest and passes it to envioDocumentoTransporte, using the
' credentials and certificate that Verifica_AT chose on load. Each answer goes into dgDocs and the
' guide log. Numeric codes are copied into column 4 of DataGridViewX1, then Atualiza_Codigo_AT
' writes them to DOCUMENTO_CB and DOCFINAL_CB, and SetDocSentAT_True marks both rows sent. Closing
' the form, leaving it or pressing the second button clears CGUIAS_ON in CONFIGURACOES.
Imports DevComponents.DotNetBar
Imports System.Net.NetworkInformation
Imports System.Text.RegularExpressions
Imports System.IO.StringReader


Public Class GuiasAT_wbs

    ''' <summary>
    ''' Credentials and certificate path are filled by Verifica_AT during Load and read for every
    ''' send in ToolStripButton1_Click; they stay empty strings until Load has run.
    ''' </summary>
    Dim strUserFinancas As String = String.Empty
    Dim strPwdFinancas As String = String.Empty
    Dim strPwdFilePFX As String = String.Empty
    Dim strPFXFile As String = String.Empty

    ''' <summary>
    ''' Picks one of two credential sets. When Funcoes_Partilhadas.Verifica_Server_AT returns "701",
    ''' fixed values and TesteWebServices.pfx are used. Otherwise the user, password and certificate
    ''' password come from Funcoes_Partilhadas, with the other .pfx file in the startup folder.
    ''' </summary>
    Private Sub Verifica_AT()

        If Funcoes_Partilhadas.Verifica_Server_AT() = "701" Then
            Me.strUserFinancas = "500000000/1"
            Me.strPwdFinancas = "YOUR_AT_PASSWORD"
            Me.strPwdFilePFX = "YOUR_PFX_PASSWORD"
            Me.strPFXFile = Application.StartupPath & "\TesteWebServices.pfx"
        Else
            Me.strUserFinancas = Funcoes_Partilhadas.GetSubUserAT()
            Me.strPwdFinancas = Funcoes_Partilhadas.GetSubUserATpwd()
            Me.strPwdFilePFX = Funcoes_Partilhadas.GetPWDCertPFX()
            Me.strPFXFile = Application.StartupPath & "\500000000_0914.pfx"
        End If

    End Sub

    ''' <summary>
    ''' Clears CGUIAS_ON whenever the form closes; ToolStripButton2 already clears it before calling
    ''' Close, so on that path the same UPDATE to 0 simply runs twice.
    ''' </summary>
    Private Sub GuiasAT_wbs_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Comunica_Guias_False()
    End Sub

    ''' <summary>
    ''' Leave also clears the flag, so it can be reset before the form is actually closed.
    ''' </summary>
    Private Sub GuiasAT_wbs_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        Me.Comunica_Guias_False()
    End Sub

    ''' <summary>
    ''' Verifica_AT must run first, because the send button builds its client from the fields it
    ''' sets.
    ''' </summary>
    Private Sub GuiasAT_wbs_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Verifica_AT()
        Dim ConnString As String = My.Settings.BrirobexConnectionString
        Dim CnDocs As SqlClient.SqlConnection = New SqlClient.SqlConnection(ConnString)
        Dim ds As DataSet = New DataSet 'criar um dataset
        ' The SELECT order fixes the grid column indexes used everywhere: 0 Codigo, 1 DataEmissao,
        ' 2 Cod_Cliente, 3 Nome_Cliente, 4 ATDocCodeID. Reordering these columns breaks every
        ' Cells(n) lookup in this class.
        Dim da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter("SELECT Codigo, DataEmissao, Cod_Cliente, Nome_Cliente, ATDocCodeID  FROM DOCFINAL_CB WHERE TIPO_DOC IN ('7','8','9','15','19','20') AND INVOICESTATUS <> 'A' AND EMITIR = 1 AND SENTAT = 0", CnDocs)
        ' Fill opens and closes CnDocs by itself, which is why the connection is never opened
        ' here.
        da.Fill(ds, "DOCFINAL_CB")
        Me.DataGridViewX1.DataSource = ds.Tables("DOCFINAL_CB")

        Me.DataGridViewX1.Columns(0).Width = 90
        Me.DataGridViewX1.Columns(1).Width = 70
        Me.DataGridViewX1.Columns(2).Width = 90
        Me.DataGridViewX1.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Me.DataGridViewX1.Columns(1).DefaultCellStyle.Format = "d"
        Me.DataGridViewX1.Columns(0).HeaderText = "Codigo"
        Me.DataGridViewX1.Columns(1).HeaderText = "Emissão"
        Me.DataGridViewX1.Columns(2).HeaderText = "Cod. Cliente"
        Me.DataGridViewX1.Columns(3).HeaderText = "Cliente"
        Me.DataGridViewX1.Columns(4).HeaderText = "Código AT"

        ' Only the AT code column stays editable, so a code can be typed by hand; CellEndEdit and
        ' both save loops read it from column 4.
        Me.DataGridViewX1.Columns(0).ReadOnly = True
        Me.DataGridViewX1.Columns(1).ReadOnly = True
        Me.DataGridViewX1.Columns(2).ReadOnly = True
        Me.DataGridViewX1.Columns(3).ReadOnly = True
        Me.DataGridViewX1.Columns(4).ReadOnly = False

    End Sub

    ''' <summary>
    ''' After any edit, rescans every row and writes VAZIO into code cells that are blank or
    ''' whitespace only, so the save loops see VAZIO instead of an empty string. A DBNull cell gives
    ''' an empty ToString and so also becomes VAZIO.
    ''' </summary>
    Private Sub DataGridViewX1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellEndEdit
        Dim i As Integer
        Dim y As Integer

        y = Me.DataGridViewX1.RowCount - 1

        For i = 0 To y
            If Not Me.DataGridViewX1.Rows(i).Cells(4).Value.ToString = "VAZIO" Then
                If Trim(Me.DataGridViewX1.Rows(i).Cells(4).Value.ToString) = "" Then
                    Me.DataGridViewX1.Rows(i).Cells(4).Value = "VAZIO"
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes CodDocAT into ATDocCodeID of DOCUMENTO_CB and then DOCFINAL_CB for the row whose
    ''' CODIGO is CodDoc. Both statements share one open connection. There is no transaction, so the
    ''' first UPDATE stays applied if the second throws; in that case a warning is shown and the
    ''' document is not marked sent.
    ''' </summary>
    Private Sub Atualiza_Codigo_AT(ByVal CodDoc As String, ByVal CodDocAT As String)

        Dim DbConn As SqlClient.SqlConnection = Nothing
        Dim DbCmd As SqlClient.SqlCommand
        Dim strSQL As String = String.Empty
        Dim liRet As String
        Dim vbErro As Boolean = False
        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try
            DbConn = New SqlClient.SqlConnection(ConnString)
            DbCmd = New SqlClient.SqlCommand
            With DbCmd
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_CB SET ATDocCodeID = @CodDocAT WHERE CODIGO = @CodDoc"
                .Parameters.AddWithValue("@CodDocAT", CodDocAT)
                .Parameters.AddWithValue("@CodDoc", CodDoc)
                .Connection = DbConn
            End With
            DbConn.Open()
            liRet = DbCmd.ExecuteNonQuery
            ' The parameters added for the first UPDATE stay on the command, so only the text has
            ' to change for the second table.
            With DbCmd
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCFINAL_CB SET ATDocCodeID = @CodDocAT WHERE CODIGO = @CodDoc"
                .Connection = DbConn
            End With
            liRet = DbCmd.ExecuteNonQuery

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao atualizar codigo AT no documento & " & CodDoc, _
                                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            vbErro = True
        Finally
            DbConn.Close()

            ' vbErro is set only in Catch, so the sent mark follows two updates that did not
            ' throw; an UPDATE that matches zero rows still counts as success.
            If vbErro = False Then
                Me.SetDocSentAT_True(CodDoc)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Sets SentAT = 1 in both tables for CodDoc. The Load query filters on SENTAT = 0, so a marked
    ''' document is no longer listed the next time the form opens.
    ''' </summary>
    Private Sub SetDocSentAT_True(ByVal CodDoc As String)
        Dim DbConn As SqlClient.SqlConnection = Nothing
        Dim DbCmd As SqlClient.SqlCommand
        Dim strSql As String = String.Empty
        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try
            DbConn = New SqlClient.SqlConnection(ConnString)
            DbCmd = New SqlClient.SqlCommand
            With DbCmd
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_CB SET SentAT = 1 WHERE CODIGO = @CodDoc"
                .Parameters.AddWithValue("@CodDoc", CodDoc)
                .Connection = DbConn
            End With
            DbConn.Open()
            strSql = DbCmd.ExecuteNonQuery
            With DbCmd
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCFINAL_CB SET SentAT = 1 WHERE CODIGO = @CodDoc"
                .Connection = DbConn
            End With
            strSql = DbCmd.ExecuteNonQuery
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao marcar documento " & CodDoc & " como enviado à AT!", _
                                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            DbConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sets CGUIAS_ON to 0 on every CONFIGURACOES row, since there is no WHERE clause, and returns
    ''' the affected-row count. On error it shows a warning and returns 0, because liRet keeps its
    ''' default.
    ''' </summary>
    Private Function Comunica_Guias_False()
        Dim DbConn As SqlClient.SqlConnection = Nothing
        Dim DbCmd As SqlClient.SqlCommand
        Dim liRet As Integer
        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try
            DbConn = New SqlClient.SqlConnection(ConnString)
            DbCmd = New SqlClient.SqlCommand
            With DbCmd
                .CommandType = CommandType.Text
                .CommandText = "UPDATE CONFIGURACOES SET CGUIAS_ON = 0"
                .Connection = DbConn
            End With
            DbConn.Open()
            liRet = DbCmd.ExecuteNonQuery
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao desmarcar comunicação de guias à AT em curso!", _
                                             Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            DbConn.Close()
        End Try

        Return liRet
    End Function

    ''' <summary>
    ''' Saves the codes held in column 4 and closes the form. A row is saved only when its code is
    ''' not VAZIO and passes IsNumeric. For example "123456789" goes to Atualiza_Codigo_AT, while
    ''' "VAZIO" or "ABC" is skipped. With no rows it only clears the flag and closes.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2.Click

        If (Me.DataGridViewX1.RowCount > 0) Then
            Dim i As Integer
            Dim y As Integer

            y = Me.DataGridViewX1.RowCount - 1

            For i = 0 To y
                If Me.DataGridViewX1.Rows(i).Cells(4).Value.ToString <> "VAZIO" And _
                    IsNumeric(Me.DataGridViewX1.Rows(i).Cells(4).Value) = True Then
                    Me.Atualiza_Codigo_AT(Me.DataGridViewX1.Rows(i).Cells(0).Value.ToString, Me.DataGridViewX1.Rows(i).Cells(4).Value.ToString)
                End If
            Next
            Me.Comunica_Guias_False()
            Me.Close()
        Else
            Me.Comunica_Guias_False()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sends each listed document in turn and adds one dgDocs row per answer. It then copies the
    ''' returned codes into the main grid and saves every row that holds a numeric code.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1.Click

        Dim CodDocumento As String

        ' dgDocs is emptied first so that the matching loop below sees only the answers from this
        ' run.
        Me.dgDocs.Rows.Clear()
        Dim i As Integer
        Dim y As Integer

        y = Me.DataGridViewX1.RowCount - 1

        For i = 0 To y
            Me.Cursor = Cursors.WaitCursor
            CodDocumento = Me.DataGridViewX1.Rows(i).Cells(0).Value.ToString()

            Try
                ' A new certificate and client are built for each document inside Using, so the
                ' client is disposed after each send. A wrong .pfx path or password throws here,
                ' and the Catch below handles it for that document only.
                Using finStockMovements = New At.DocumentosTransporte(Me.strUserFinancas, Me.strPwdFinancas, New Security.Cryptography.X509Certificates.X509Certificate2(Me.strPFXFile, Me.strPwdFilePFX))
                    ' GetStockMovementRequest can prompt for postal codes and throws when a prompt
                    ' is cancelled; that message is shown and the loop moves on to the next
                    ' document.
                    Dim result = finStockMovements.envioDocumentoTransporte(Me.GetStockMovementRequest(CodDocumento))

                    ' Only the first ResponseStatus entry is read. A ReturnMessage of exactly "OK"
                    ' is the success case, and its row holds "OK", the document code and the
                    ' returned ATDocCodeID.
                    If result.ResponseStatus(0).ReturnMessage = "OK" Then
                        Me.dgDocs.Rows.Add()
                        ' The header of column 2 follows the last answer added, and it is set back
                        ' to Código AT after the loop.
                        Me.dgDocs.Columns(2).HeaderText = "Código AT"
                        Me.dgDocs.Rows(Me.dgDocs.RowCount - 1).Cells(0).Value = "OK"
                        Me.dgDocs.Rows(Me.dgDocs.RowCount - 1).Cells(1).Value = CodDocumento
                        Me.dgDocs.Rows(Me.dgDocs.RowCount - 1).Cells(2).Value = result.ATDocCodeID

                        Funcoes_Partilhadas.Escreve_Log_Guias(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " : " & CodDocumento & " - OK" & " : " & result.ATDocCodeID)
                    Else
                        ' On failure, column 0 holds ReturnCode and column 2 holds the message
                        ' text; the matching loop later tells this apart from a real code with
                        ' IsNumeric.
                        Me.dgDocs.Rows.Add()
                        Me.dgDocs.Rows(Me.dgDocs.RowCount - 1).Cells(0).Value = result.ResponseStatus(0).ReturnCode
                        Me.dgDocs.Rows(Me.dgDocs.RowCount - 1).Cells(1).Value = CodDocumento
                        Me.dgDocs.Columns(2).HeaderText = "Erro"
                        Me.dgDocs.Rows(Me.dgDocs.RowCount - 1).Cells(2).Value = result.ResponseStatus(0).ReturnMessage

                        Funcoes_Partilhadas.Escreve_Log_Guias(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " : " & CodDocumento & " - Erro" & " : " & result.ResponseStatus(0).ReturnCode & " : " & result.ResponseStatus(0).ReturnMessage)
                    End If
                End Using
            Catch ex As Exception
                ' When an exception occurs, no dgDocs row is added, so that document keeps
                ' whatever code its grid row already had.
                Me.Cursor = Cursors.Arrow
                MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
            End Try

            Me.Cursor = Cursors.Arrow
            ' DoEvents lets the grids repaint between sends and the 500 ms sleep spaces the calls;
            ' the whole loop still runs on the UI thread.
            Application.DoEvents()
            Threading.Thread.Sleep(500)
        Next

        If (Me.dgDocs.RowCount > 0) Then

            Me.dgDocs.Columns(0).HeaderText = "R"
            Me.dgDocs.Columns(1).HeaderText = "Documento"
            Me.dgDocs.Columns(2).HeaderText = "Código AT"

            Me.dgDocs.Columns(1).Width = 120
            Me.dgDocs.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Dim i2 As Integer
            Dim y2 As Integer
            Dim a As Integer
            Dim b As Integer

            y2 = Me.dgDocs.RowCount - 1
            b = Me.DataGridViewX1.RowCount - 1

            ' Matches each answer to grid rows by document code. A numeric column 2 becomes the AT
            ' code. A ReturnCode of "-100" sets "000000000" instead, which then passes the numeric
            ' check below, so that document is also saved and marked sent.
            For i2 = 0 To y2
                For a = 0 To b
                    If Me.dgDocs.Rows(i2).Cells(1).Value.ToString() = Me.DataGridViewX1.Rows(a).Cells(0).Value.ToString() And IsNumeric(Me.dgDocs.Rows(i2).Cells(2).Value) = True Then
                        Me.DataGridViewX1.Rows(a).Cells(4).Value = Me.dgDocs.Rows(i2).Cells(2).Value
                    ElseIf Me.dgDocs.Rows(i2).Cells(1).Value.ToString() = Me.DataGridViewX1.Rows(a).Cells(0).Value.ToString() And _
                            Me.dgDocs.Rows(i2).Cells(0).Value = "-100" Then
                        Me.DataGridViewX1.Rows(a).Cells(4).Value = "000000000"
                    End If
                Next
            Next
        End If

        ' Saves every row holding a numeric code, not only those answered in this run. A code
        ' typed by hand, or one loaded from ATDocCodeID, is therefore written again and its
        ' document is marked sent.
        If Me.DataGridViewX1.RowCount > 0 Then
            Dim i7 As Integer
            Dim y7 As Integer

            y7 = Me.DataGridViewX1.RowCount - 1

            For i7 = 0 To y7
                If Me.DataGridViewX1.Rows(i7).Cells(4).Value.ToString <> "VAZIO" And _
                    IsNumeric(Me.DataGridViewX1.Rows(i7).Cells(4).Value) = True Then
                    Me.Atualiza_Codigo_AT(Me.DataGridViewX1.Rows(i7).Cells(0).Value.ToString, Me.DataGridViewX1.Rows(i7).Cells(4).Value.ToString)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the At.StockMovement for one document from three reads: the company row from EMPRESA,
    ''' the header row from DOCFINAL_CB by Codigo, and its lines from DOCFINAL_LN. Along the way it
    ''' may show InputBox prompts and write corrected postal codes back. It throws
    ''' ApplicationException when a prompt is cancelled.
    ''' </summary>
    Public Function GetStockMovementRequest(ByVal CodDocumento As String) As At.StockMovement

        Dim ConnString As String = My.Settings.BrirobexConnectionString
        Dim CnDocs As SqlClient.SqlConnection = New SqlClient.SqlConnection(ConnString)
        Dim vbEmpresa As String = "SELECT COMPANYNAME,TAXREGISTRATIONNUMBER,ADDRESSDETAIL,CITY,POSTALCODE FROM EMPRESA"
        Dim strCompanyName As String = String.Empty
        Dim strTaxRegistrationNumber As String = String.Empty
        Dim strAddress As String = String.Empty
        Dim strCity As String = String.Empty
        Dim strPostalCode As String = String.Empty

        Dim da2 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(vbEmpresa, CnDocs)

        Dim ds2 As DataSet = New DataSet 'criar um dataset
        da2.Fill(ds2, "EMPRESA")

        ' If EMPRESA holds several rows the last one wins; with no rows the company fields stay
        ' empty strings.
        For Each rowx As DataRow In ds2.Tables("EMPRESA").Rows
            strCompanyName = rowx("COMPANYNAME").ToString
            strTaxRegistrationNumber = rowx("TAXREGISTRATIONNUMBER").ToString.Replace(" ", "")
            strAddress = rowx("ADDRESSDETAIL").ToString
            strCity = rowx("CITY").ToString
            strPostalCode = rowx("POSTALCODE").ToString
        Next

        ' Tipo_Doc comes back twice. TpDoc keeps the raw number, while Tipo_Doc holds a letter
        ' code, e.g. 8 or 9 gives GT and 19 or 20 gives GD. Any other type gives Unknown and
        ' leaves MovementType unset. The ISNULL calls turn missing delivery fields into empty
        ' strings so that Trim and Length work on them.
        Dim strsql As String = "SELECT Codigo_Auto, Codigo, Cod_Cliente, Nome_Cliente, DataEmissao, Nif, Tipo_Doc as TpDoc, " & _
            " CASE Tipo_Doc WHEN 7 THEN 'GR' WHEN 8 THEN 'GT' WHEN 9 THEN 'GT' WHEN 15 THEN 'GA' WHEN 19 THEN 'GD' WHEN 20 THEN 'GD' ELSE 'Unknown' END AS Tipo_Doc, DataEmissao, InvoiceStatus, Morada, Cod_Postal, Cidade, Data_Carga, Hora_Carga, ATCUD, " & _
            " ISNULL(Viatura, '') AS Viatura, ISNULL(AddressTo_Name, '') AS AddressTo_Name, ISNULL(AddressTo_Detail, '') AS AddressTo_Detail, " & _
            " ISNULL(AddressTo_City, '') AS AddressTo_City, ISNULL(AddressTo_PostalCode, '') AS AddressTo_PostalCode, ISNULL(AddressTo_Country, '') AS AddressTo_Country " & _
            " FROM DOCFINAL_CB WHERE CODIGO = @CodDocumento"
        Dim da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(strsql, CnDocs)
        da.SelectCommand.Parameters.AddWithValue("@CodDocumento", CodDocumento)
        Dim ds As DataSet = New DataSet
        Dim dw_CB As DataRow
        Dim CodPostal As String = String.Empty
        Dim AddressTo_PostalCode As String = String.Empty


        da.Fill(ds, "DOCFINAL_CB")
        Dim dsm = New At.StockMovement

        ' With no header row matching CodDocumento the loop body never runs and an empty
        ' StockMovement is returned.
        For Each dw_CB In ds.Tables("DOCFINAL_CB").Rows
            With dsm
                .TaxRegistrationNumber = strTaxRegistrationNumber
                .CompanyName = strCompanyName
                .CompanyAddress = New At.AddressStructurePT() With {.Addressdetail = strAddress, .City = strCity, .PostalCode = strPostalCode, .Country = "PT"}
                .DocumentNumber = CodDocumento
                .ATCUD = dw_CB("ATCUD").ToString

                ' Only N and A set MovementStatus; any other status leaves the default value.
                Select Case dw_CB("InvoiceStatus").ToString

                    Case "N"
                        .MovementStatus = At.MovementStatus.N

                    Case "A"
                        .MovementStatus = At.MovementStatus.A
                End Select

                ' Takes the first 10 characters of the date's string form. This assumes the
                ' current culture prints a 10-character date first, as in dd/MM/yyyy; a shorter
                ' string throws.
                .MovementDate = dw_CB("DataEmissao").ToString.Substring(0, 10)

                Select Case dw_CB("Tipo_Doc").ToString

                    Case "GA"
                        .MovementType = At.MovementType.GA
                    Case "GC"
                        .MovementType = At.MovementType.GC
                    Case "GD"
                        .MovementType = At.MovementType.GD
                    Case "GT"
                        .MovementType = At.MovementType.GT
                    Case "GR"
                        .MovementType = At.MovementType.GR
                End Select

                ' The raw type decides whose tax ID Item holds: types 7, 8, 9 and 19 mark it as
                ' CustomerTaxID, and types 15 and 20 as SupplierTaxID.
                Select Case dw_CB("TpDoc").ToString

                    Case "7", "8", "9", "19"
                        .ItemElementName = At.ItemChoiceType.CustomerTaxID
                    Case "15", "20"
                        .ItemElementName = At.ItemChoiceType.SupplierTaxID
                End Select

                .Item = dw_CB("Nif").ToString.Replace(" ", "")

                CodPostal = Trim(dw_CB("Cod_Postal").ToString)

                ' This loop only ends with a valid code: a cancelled InputBox returns an empty
                ' string, which stops the request for this document with an exception. Only a
                ' valid code is written to both tables.
                While IsValidZip(CodPostal) = False
                    ' The prompt starts with the current value so it can be edited in place;
                    ' entering a value such as 4000-123 ends the loop.
                    CodPostal = InputBox("O Código Postal tem estar no formato 9999-999." & ControlChars.Lf & ControlChars.Cr & "Se não souber o código postal completo termine de preencher com Zeros.", Application.ProductName, CodPostal)
                    If CodPostal = "" Then
                        Throw New ApplicationException("Código postal inválido no documento " & CodDocumento)
                    End If
                    If IsValidZip(CodPostal) Then
                        Me.ActualizaCodPostalDocumento(CodDocumento, CodPostal, "Cod_Postal")
                    End If
                End While

                AddressTo_PostalCode = Trim(dw_CB("AddressTo_PostalCode").ToString)

                ' The delivery postal code is checked only when one is stored. An empty value
                ' skips the prompt, and if AddressTo_Detail is filled the destination is then sent
                ' with an empty postal code.
                If AddressTo_PostalCode.Length > 0 Then
                    While IsValidZip(AddressTo_PostalCode) = False
                        AddressTo_PostalCode = InputBox("O Código Postal tem estar no formato 9999-999." & ControlChars.Lf & ControlChars.Cr & "Se não souber o código postal completo termine de preencher com Zeros.", Application.ProductName, AddressTo_PostalCode)
                        If AddressTo_PostalCode = "" Then
                            Throw New ApplicationException("Código postal inválido no documento " & CodDocumento)
                        End If
                        If IsValidZip(AddressTo_PostalCode) Then
                            Me.ActualizaCodPostalDocumento(CodDocumento, AddressTo_PostalCode, "AddressTo_PostalCode")
                        End If
                    End While
                End If

                .CustomerAddress = New At.AddressStructurePT() With {.Addressdetail = dw_CB("Morada").ToString, .City = dw_CB("Cidade").ToString, .PostalCode = CodPostal, .Country = "PT"}

                ' Only the customer-side types 7, 8, 9 and 19 set CustomerName; types 15 and 20
                ' leave it unset.
                Select Case dw_CB("TpDoc").ToString

                    Case "7", "8", "9", "19"
                        .CustomerName = dw_CB("Nome_Cliente").ToString
                    Case "20"

                End Select

                ' A blank AddressTo_Detail makes the destination the customer address with the
                ' validated CodPostal; otherwise the stored delivery fields are used.
                If dw_CB("AddressTo_Detail").ToString.Trim.Length = 0 Then
                    .AddressTo = New At.AddressStructurePT() With {.Addressdetail = dw_CB("Morada").ToString, .City = dw_CB("Cidade").ToString, .PostalCode = CodPostal, .Country = "PT"}
                Else
                    .AddressTo = New At.AddressStructurePT() With {.Addressdetail = dw_CB("AddressTo_Detail").ToString, .City = dw_CB("AddressTo_City").ToString, .PostalCode = AddressTo_PostalCode, .Country = "PT"}
                End If

                ' The origin is always the company address read from EMPRESA.
                .AddressFrom = New At.AddressStructurePT() With {.Addressdetail = strAddress, .City = strCity, .PostalCode = strPostalCode, .Country = "PT"}

                ' The start time joins the first 10 characters of Data_Carga with Hora_Carga plus
                ' ":00", so Hora_Carga is expected as HH:mm, e.g. 14:30 becomes "... 14:30:00".
                ' CDate parses the result in the current culture and throws if it cannot.
                Dim vbDataInicio As String = dw_CB("Data_Carga").ToString.Substring(0, 10) & " " & dw_CB("Hora_Carga").ToString & ":00"

                Dim dt As DateTime = CDate(vbDataInicio)
                ' The end time is the start plus 24 hours, turned into a string by implicit
                ' conversion in the current culture's date format.
                Dim vbDataFim As String = dt.AddHours(24)

                .MovementStartTime = vbDataInicio
                .MovementEndTime = vbDataFim

                Dim dsLinha As List(Of At.Line) = New List(Of At.Line)

                ' Lines are found through the header's Codigo_Auto. In SQL Server, SUBSTRING
                ' starting at position 0 with length 200 returns at most 199 characters.
                Dim strsqlLinha As String = "SELECT Quantidade, SUBSTRING(Descricao, 0, 200) AS Descricao, UMedida, Altura, Largura, Area " & _
                        " FROM DOCFINAL_LN " & _
                        " WHERE Codigo = (SELECT Codigo_Auto FROM DOCFINAL_CB WHERE Codigo = @CodDocumento)"

                Dim daLinha As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(strsqlLinha, CnDocs)
                daLinha.SelectCommand.Parameters.AddWithValue("@CodDocumento", CodDocumento)
                Dim dsLinha2 As DataSet = New DataSet
                Dim dwLinha_LN As DataRow

                daLinha.Fill(dsLinha2, "DOCFINAL_LN")

                For Each dwLinha_LN In dsLinha2.Tables("DOCFINAL_LN").Rows
                    Dim objLinha = New At.Line

                    With objLinha
                        .ProductDescription = dwLinha_LN("Descricao").ToString
                        ' Quantity is rounded to 2 decimals away from zero, e.g. 2.345 gives 2.35,
                        ' and the unit defaults to UN.
                        .Quantity = Math.Round(CDec(dwLinha_LN("Quantidade").ToString), 2, MidpointRounding.AwayFromZero)
                        .UnitOfMeasure = "UN"

                        ' M2 lines with numeric, positive width and height report area instead.
                        ' The description gets Largura and Altura divided by 1000, e.g. Quantidade
                        ' 2, Largura 1500 and Altura 800 append "[ 2 x ( 1.500 x 0.800 ) ]", with
                        ' the decimal separator set by the culture. Quantity becomes Area rounded
                        ' to 3 decimals, and the unit becomes M2.
                        If dwLinha_LN("UMedida") = "M2" And IsNumeric(dwLinha_LN("Largura")) And IsNumeric(dwLinha_LN("Altura")) Then
                            If dwLinha_LN("Altura") > 0 And dwLinha_LN("Largura") > 0 Then
                                .ProductDescription = dwLinha_LN("Descricao").ToString & " [ " & CInt(dwLinha_LN("Quantidade")) & " x ( " & (CDec(dwLinha_LN("Largura") / 1000).ToString("0.000")) & " x " & CDec(dwLinha_LN("Altura") / 1000).ToString("0.000") & " ) ]"
                                .Quantity = Math.Round(CDec(dwLinha_LN("Area").ToString), 3, MidpointRounding.AwayFromZero)
                                .UnitOfMeasure = dwLinha_LN("UMedida")
                            End If
                        End If
                        ' Every line is sent with a unit price of 0.
                        .UnitPrice = 0

                    End With

                    dsLinha.Add(objLinha)
                Next

                ' A document with no DOCFINAL_LN rows gets an empty Line array rather than
                ' Nothing.
                .Line = dsLinha.ToArray()

            End With
        Next

        Return dsm
    End Function

    ''' <summary>
    ''' True only for four digits, a hyphen and three digits, e.g. 4000-123; values such as 4000123
    ''' or 4000-12 fail. The result is a Boolean even though the function declares no return type.
    ''' </summary>
    Public Function IsValidZip(ByVal sZipCode As String)

        Return Regex.IsMatch(sZipCode, "^\d{4}-\d{3}$")

    End Function

    ''' <summary>
    ''' Writes CodPostal into the column named by Field, first in DOCUMENTO_CB and then in
    ''' DOCFINAL_CB. Field becomes part of the SQL text as a column name, and the callers pass only
    ''' Cod_Postal or AddressTo_PostalCode. Errors are shown but not rethrown, so the request still
    ''' goes on with the corrected value when this save fails.
    ''' </summary>
    Private Sub ActualizaCodPostalDocumento(ByVal CodDoc As String, ByVal CodPostal As String, ByVal Field As String)

        Dim DbConn As SqlClient.SqlConnection = Nothing
        Dim DbCmd As SqlClient.SqlCommand
        Dim strSQL As String = String.Empty
        Dim liRet As String
        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try
            DbConn = New SqlClient.SqlConnection(ConnString)
            DbCmd = New SqlClient.SqlCommand
            With DbCmd
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_CB SET " & Field & " = @CodPostal WHERE CODIGO = @CodDoc"
                .Parameters.AddWithValue("@CodPostal", CodPostal)
                .Parameters.AddWithValue("@CodDoc", CodDoc)
                .Connection = DbConn
            End With
            DbConn.Open()
            liRet = DbCmd.ExecuteNonQuery
            With DbCmd
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCFINAL_CB SET " & Field & " = @CodPostal WHERE CODIGO = @CodDoc"
                .Connection = DbConn
            End With
            liRet = DbCmd.ExecuteNonQuery

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao marcar documento actualizar código postal do documento!", _
                                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            DbConn.Close()
        End Try

    End Sub

End Class
