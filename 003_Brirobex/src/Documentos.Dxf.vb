' Handles DXF drawings, contacts, export status and issue checks for the document form. Three
' functions read on/off flags from the first row of the configuracoes table, each falling back to
' a fixed default. HasDxf and RemoveDxf take the line code from Codigo_AutoTextBox2 and ask
' DxfDrawTable whether DXF data exists; RemoveDxf then loads the drawing into a temporary FormDxf
' and deletes it. Other routines show the client's or supplier's contacts, copy cached
' export-status rows into the document grid, and show a line's virtual dimensions.
' isDocumentIssued checks the document against its final record before reporting whether it is
' issued.
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.Environment
Imports System.Runtime.Serialization.Formatters.Binary
Imports ADODB
Imports DevComponents.DotNetBar
Imports BrirobexComponents.BaseClasses
Imports AppFTR.UtilsFTR
Imports Brirobex.BrirobexDXF
Imports Brirobex.BrirobexDXFLib.Dxf
Imports Brirobex.Model
Imports BrirobexComponents
Imports BrirobexComponents.BaseApp
Imports FensaRia
Imports FensaRia.Draw
Imports BrirobexInternetServices
Imports GarvaNix
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Function GetConfiguracoesHasDxf() As Boolean
        ' The connection is declared outside the Try so that the Finally block can close it on
        ' both success and failure.
        Dim sqlConn As SqlClient.SqlConnection = Nothing
        ' Defaults to False, so a failed query leaves the DXF feature off; the exception is
        ' swallowed by the empty Catch.
        Dim result As Boolean = False

        Dim connStr As String = My.Settings.BrirobexConnectionString
        Try
            sqlConn = New SqlClient.SqlConnection(connStr)
            'populate default value
            Dim sqlComm As New SqlClient.SqlCommand
            sqlComm.CommandType = CommandType.Text
            ' ISNULL(hasDxf, 1) makes a NULL column count as enabled. If the table has no rows,
            ' ExecuteScalar returns Nothing, which converts to False.
            sqlComm.CommandText = "SELECT TOP 1 ISNULL(hasDxf, 1) FROM configuracoes"
            sqlComm.Connection = sqlConn
            sqlConn.Open()
            ' The scalar is converted implicitly to Boolean, so a bit column gives True/False
            ' directly.
            result = sqlComm.ExecuteScalar
        Catch ex As Exception
        Finally
            sqlConn.Close()
        End Try

        Return result
    End Function

    Private Function GetConfiguracoesHasExternalCodes() As Boolean
        Dim sqlConn As SqlClient.SqlConnection = Nothing
        ' Defaults to True, unlike the DXF flag: if the query throws, external codes are treated
        ' as enabled. A NULL column still reads as disabled because of ISNULL(..., 0).
        Dim result As Boolean = True

        Dim connStr As String = My.Settings.BrirobexConnectionString
        Try
            sqlConn = New SqlClient.SqlConnection(connStr)
            'populate default value
            Dim sqlComm As New SqlClient.SqlCommand
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "SELECT TOP 1 ISNULL(HasExternalCodes, 0) FROM configuracoes"
            sqlComm.Connection = sqlConn
            sqlConn.Open()
            result = sqlComm.ExecuteScalar
        Catch ex As Exception
        Finally
            sqlConn.Close()
        End Try

        Return result
    End Function

    Private Function GetConfiguracoesHasGroupedExternalCodes() As Boolean
        Dim sqlConn As SqlClient.SqlConnection = Nothing
        ' Same pattern as the external-codes flag: True when the query fails, False when the
        ' column is NULL.
        Dim result As Boolean = True

        Dim connStr As String = My.Settings.BrirobexConnectionString
        Try
            sqlConn = New SqlClient.SqlConnection(connStr)
            'populate default value
            Dim sqlComm As New SqlClient.SqlCommand
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "SELECT TOP 1 ISNULL(HasGroupedExternalCodes, 0) FROM configuracoes"
            sqlComm.Connection = sqlConn
            sqlConn.Open()
            result = sqlComm.ExecuteScalar
        Catch ex As Exception
        Finally
            sqlConn.Close()
        End Try

        Return result
    End Function

    ''' <returns> 0: no; 1: yes; -1: error; </returns>
    Private Function HasDxf() As Integer
        ' Returns 0 without touching the database when the DXF flag from configuracoes is off, so
        ' callers see "no DXF" rather than an error.
        If _configuracoesHasDxf = False Then Return 0

        'OLD NEW
        Dim strOCOld As String = If(CodigoTextBox2.Text.Trim.Length > 0, CodigoTextBox2.Text.Trim, Nothing)
        ' A blank line-code box yields 0, and the check below returns 0 for that case.
        Dim lngOC As Long = If(Codigo_AutoTextBox2.Text.Trim.Length > 0, Codigo_AutoTextBox2.Text.Trim, 0)

        'se já foi emitido tem que fazer na mesma, porque não se vão querer repetir dxf :)
        Dim result As Boolean = Me.isDocumentIssued(Codigo_AutoTextBox.Text)

        ' A line with no auto code has no DXF rows to look up, so it counts as "no".
        If lngOC = 0 Then Return 0

        Dim ctx As New Model.ModelContext(My.Settings.BrirobexConnectionString)
        ' On a failed open a message is shown and -1 is returned, matching the documented error
        ' code.
        If Not ctx.Open Then
            MessageBox.Show("Erro ao aceder a base de dados!", _
                                                Application.ProductName, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxIcon.Exclamation)
            Return -1
        End If

        Dim dxfT As New DxfDrawTable(ctx, lngOC, Nothing)
        ' CheckIfExists returns -1 on error, 0 when absent and a nonzero status otherwise. That
        ' status is passed through unchanged, so callers may see values other than 1.
        Dim dxfStatus As Integer = dxfT.CheckIfExists(False)
        ' The context is closed before any message box is shown, so the connection is not held
        ' open while the user reads the dialog.
        ctx.Close()

        ctx = Nothing

        Dim r As Integer = 0

        If dxfStatus = -1 Then
            MessageBox.Show("Erro ao verificar dados de DXF da linha!", _
                                                Application.ProductName, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxIcon.Exclamation)
            r = -1
        Else
            r = dxfStatus
        End If

        Return r
    End Function

    ''' <summary>
    ''' Returns 0 when there is nothing to remove or the feature is off, -1 on any failure, and 1
    ''' after a successful delete. Messages are shown at each outcome.
    ''' </summary>
    Private Function RemoveDxf() As Integer
        If _configuracoesHasDxf = False Then Return 0

        'OLD NEW
        Dim strOCOld As String = If(CodigoTextBox2.Text.Trim.Length > 0, CodigoTextBox2.Text.Trim, "0")
        Dim lngOC As Long = If(Codigo_AutoTextBox2.Text.Trim.Length > 0, Codigo_AutoTextBox2.Text.Trim, 0)

        Dim withMessages As Boolean = True

        If lngOC > 0 Then
            Dim ctx As New Model.ModelContext(My.Settings.BrirobexConnectionString)
            Dim dxfStatus As Integer = -1
            If Not ctx.Open Then
                MessageBox.Show("Erro ao aceder a base de dados!", _
                                                Application.ProductName, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxIcon.Exclamation)
                Return -1
            End If

            Dim dxfT As New DxfDrawTable(ctx, lngOC, Nothing)
            ' The existence check runs first so the drawing form is only built when there is
            ' something to delete.
            dxfStatus = dxfT.CheckIfExists(False)
            ctx.Close()

            ctx = Nothing

            Dim r As Integer = -1

            If dxfStatus = -1 Then
                MessageBox.Show("Erro ao verificar dados de DXF da linha!", _
                                                Application.ProductName, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxIcon.Exclamation)
                Return -1
            ElseIf dxfStatus = 0 Then
                Return 0
            Else
                ' remove dxf
                _formDxf = New FormDxf(Me, lngOC, strOCOld, dxfStatus <> 0, withMessages, "DxfDraw", "DxfDrawDetail")
                ' The load uses the fixed machine name "Default Machine". If it fails, the delete
                ' is not attempted.
                Dim ret As Boolean = _formDxf.BrirobexDXFCanvas.loadDatabase(lngOC, "Default Machine", "C"c, "M"c, 1, 1, False)

                If Not ret Then
                    MessageBox.Show("Erro ao ler DXF!", _
                                                        Application.ProductName, _
                                                        MessageBoxButtons.OK, _
                                                        MessageBoxIcon.Exclamation)
                    r = -1
                ElseIf Not CType(_formDxf.BrirobexDXFCanvas.DxfMachineDraw, BrirobexDXFLib.Dxf.DxfDraw).DatabaseDelete Then
                    MessageBox.Show("Erro ao remover DXF!", _
                                                        Application.ProductName, _
                                                        MessageBoxButtons.OK, _
                                                        MessageBoxIcon.Exclamation)
                    r = -1
                Else
                    MessageBox.Show("Dxf removido!", _
                                                        Application.ProductName, _
                                                        MessageBoxButtons.OK, _
                                                        MessageBoxIcon.Information)
                    r = 1
                End If

                ' The temporary form is closed, disposed and released on every branch after the
                ' load, whether or not the delete succeeded.
                _formDxf.Close()
                _formDxf.Dispose()
                _formDxf = Nothing

                ' The DXF button's colour is reset to the default after any attempt, including a
                ' failed one.
                BtnDxf.BackColor = Control.DefaultBackColor

                Return r

            End If
        Else

            Return 0
        End If

    End Function

    ''' <summary>
    ''' apresentar contactos do cliente
    ''' </summary>
    Private Sub BtnEntityForm_Click(sender As System.Object, e As System.EventArgs) Handles BtnEntityForm.Click
        'apresentar contactos do cliente
        If Tipo_DocTextBox.Text.Trim.Length = 0 Then Return
        ' Both the document type and the entity code are needed to pick and read the contact
        ' record, so the click does nothing if either is blank.
        If Cod_ClienteTextBox.Text.Trim.Length = 0 Then Return

        ' The click toggles the panel: a visible contacts box is hidden without reloading
        ' anything.
        If TxtContactsCliente.Visible = True Then
            TxtContactsCliente.Visible = False
        Else
            Dim ctTipo As Integer = CInt(Tipo_DocTextBox.Text)
            Dim ctCodigo As Long = CLng(Cod_ClienteTextBox.Text)
            Dim email As String = ""
            Dim telemovel As String = ""
            Dim telefone1 As String = ""
            Dim telefone2 As String = ""
            Dim contacto As String = ""
            ' The document type decides which table supplies the contacts: client types read
            ' ClientesTable and supplier types read FornecedoresTable. A type in neither list
            ' leaves every field empty, so an empty box is shown.
            If Brirobex.Model.DocumentoCbTable.TipoDocumentosCliente.Contains(ctTipo) = True Then
                'CLIENTES CLIENTES CLIENTES CLIENTES CLIENTES
                'caso seja cliente contact in clientes table
                Dim cliente As New Brirobex.Model.ClientesTable(Me._modelContext, Nothing, ctCodigo)

                ' A failed read returns silently and leaves the box hidden.
                If cliente.Refresh = False Then
                    'erro ao ler cliente
                    Return
                Else
                    email = cliente.Email
                    telemovel = cliente.Telemovel
                    telefone1 = cliente.Telefone_1
                    telefone2 = cliente.Telefone_2
                    contacto = cliente.Contacto
                End If

            ElseIf Brirobex.Model.DocumentoCbTable.TipoDocumentosFornecedor.Contains(ctTipo) = True Then
                'FORNECEDORES FORNECEDORES FORNECEDORES FORNECEDORES
                'caso seja fornecedor contact in fornecedores
                Dim fornecedor As New Brirobex.Model.FornecedoresTable(Me._modelContext, Nothing, ctCodigo)

                If fornecedor.Refresh = False Then
                    'erro ao ler fornecedor
                    Return
                Else
                    email = fornecedor.Email
                    telemovel = fornecedor.Telemovel
                    telefone1 = fornecedor.Telefone_1
                    telefone2 = fornecedor.Telefone_2
                    contacto = fornecedor.Contacto
                End If

            End If

            'update contacts textbox
            TxtContactsCliente.Text = ""
            ' Each field is added only when non-empty. Contacto and e-mail each take their own
            ' line, while the phone numbers share one line separated by five spaces.
            If IsNothing(contacto) = False AndAlso contacto.Trim.Length > 0 Then
                TxtContactsCliente.Text &= "Contacto: " & contacto & vbCrLf
            End If
            If IsNothing(email) = False AndAlso email.Trim.Length > 0 Then
                TxtContactsCliente.Text &= "e-Mail: " & email & vbCrLf
            End If
            If IsNothing(telemovel) = False AndAlso telemovel.Trim.Length > 0 Then
                TxtContactsCliente.Text &= "Telem: " & telemovel & "     "
            End If
            If IsNothing(telefone1) = False AndAlso telefone1.Trim.Length > 0 Then
                TxtContactsCliente.Text &= "Telef: " & telefone1 & "     "
            End If
            If IsNothing(telefone2) = False AndAlso telefone2.Trim.Length > 0 Then
                TxtContactsCliente.Text &= "Telef2: " & telefone2 & "     "
            End If
            TxtContactsCliente.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Copies per-document export status into the OP, GRM, GT, GTO, FT and NTC grid columns. The
    ''' status table is cached in _documentExportedStatusDataTable and only re-queried when refresh
    ''' is True or no cache exists.
    ''' </summary>
    Private Sub DocumentExportListDataTableUpdate(ByVal refresh As Boolean)
        ' Skipped until the form has finished loading, so load-time events do not query the
        ' database or touch a grid that is not ready.
        If Not _isFormLoaded Then Return

        If refresh = True Or IsNothing(_documentExportedStatusDataTable) = True Then

            ' The default range, 2000-01-01 00:00:00 to 2100-12-31 23:59:59, applies when both
            ' year and month are "+", meaning all.
            Dim intAnoF As Integer = 2000
            Dim intMesF As Integer = 1
            Dim intDiaF As Integer = 1
            Dim intHoursF As Integer = 0
            Dim intMinutesF As Integer = 0
            Dim intSecondsF As Integer = 0

            Dim intAnoT As Integer = 2100
            Dim intMesT As Integer = 12
            Dim intDiaT As Integer = 31
            Dim intHoursT As Integer = 23
            Dim intMinutesT As Integer = 59
            Dim intSecondsT As Integer = 59

            If Not cboAnos1.Text = "+" Then
                ' A chosen year narrows both ends to that year. Month "+" then gives 1 January to
                ' 31 December.
                intAnoF = CInt(Me.cboAnos1.Text)
                intAnoT = CInt(Me.cboAnos1.Text)
            End If

            If Not cboMeses1.Text = "+" Then
                ' The combo's SelectedIndex is used directly as the month number, so building the
                ' Date needs an index from 1 to 12.
                intMesF = cboMeses1.SelectedIndex
                intMesT = cboMeses1.SelectedIndex
            End If

            If Not cboMeses1.Text = "+" Then
                ' Sets the last day of the chosen month: 30 for April, June, September and
                ' November, a leap-year test for February, and 31 otherwise.
                If cboMeses1.SelectedIndex = "4" Or _
                    cboMeses1.SelectedIndex = "6" Or _
                    cboMeses1.SelectedIndex = "9" Or _
                    cboMeses1.SelectedIndex = "11" Then
                    intDiaT = 30

                ElseIf cboMeses1.SelectedIndex = "2" Then
                    ' Gregorian leap rule: 2024 gives 29, 1900 gives 28 (divisible by 100) and
                    ' 2000 gives 29 (divisible by 400). With year "+", intAnoT is 2100, so
                    ' February ends on the 28th and the range runs from 2000-02-01 to 2100-02-28.
                    If intAnoT Mod 4 = 0 And _
                    (intAnoT Mod 100 <> 0 Or _
                     intAnoT Mod 400 = 0) Then
                        intDiaT = 29
                    Else
                        intDiaT = 28
                    End If
                End If
            End If

            Dim dateFrom As New Date(intAnoF, intMesF, intDiaF, intHoursF, intMinutesF, intSecondsF)
            Dim dateTo As New Date(intAnoT, intMesT, intDiaT, intHoursT, intMinutesT, intSecondsT)

            Dim docExportTable As New Brirobex.Model.DocumentExportTable(_modelContext, Nothing, Nothing)
            docExportTable.Init()

            ' The query is limited to the form's current document type (TpDoc) and the date range.
            ' A Nothing result is reported below and leaves the cache empty, so the next call
            ' queries again.
            _documentExportedStatusDataTable = docExportTable.DocumentExportedStatus2(dateFrom, dateTo, CType(Me.TpDoc, Brirobex.Model.DocumentoCbTable.TipoDocumento))

            If IsNothing(_documentExportedStatusDataTable) = True Then
                MessageBox.Show("Erro ao verificar exportações - os dados relativos a exportações poderão estar incompletos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

        End If

        ' Every status row is compared with every grid row, matching the status Id to the grid's
        ' auto code. The work therefore grows with the product of the two row counts.
        For Each row As System.Data.DataRow In _documentExportedStatusDataTable.Rows
            For Each rowX As DataGridViewRow In DOCUMENTO_CBDataGridView.Rows
                If row("Id") = rowX.Cells("CodigoAutoDataGridViewTextBoxColumn").Value Then
                    ' Each export kind maps to three states: fully exported gives True, no
                    ' exported lines gives False, and a partial export gives DBNull, which is
                    ' neither checked nor unchecked.
                    If CBool(row("IsExportedOP")) = True Then
                        rowX.Cells("Export_OP").Value = True
                    Else
                        If row("ExportedOPLinesCount") = 0 Then
                            rowX.Cells("Export_OP").Value = False
                        Else
                            rowX.Cells("Export_OP").Value = DBNull.Value
                        End If
                    End If
                    ' Same three-state mapping for GRM.
                    If CBool(row("IsExportedGRM")) = True Then
                        rowX.Cells("Export_GRM").Value = True
                    Else
                        If row("ExportedGRMLinesCount") = 0 Then
                            rowX.Cells("Export_GRM").Value = False
                        Else
                            rowX.Cells("Export_GRM").Value = DBNull.Value
                        End If
                    End If
                    ' Same three-state mapping for GT.
                    If CBool(row("IsExportedGT")) = True Then
                        rowX.Cells("Export_GT").Value = True
                    Else
                        If row("ExportedGTLinesCount") = 0 Then
                            rowX.Cells("Export_GT").Value = False
                        Else
                            rowX.Cells("Export_GT").Value = DBNull.Value
                        End If
                    End If
                    ' Same three-state mapping for GTO.
                    If CBool(row("IsExportedGTO")) = True Then
                        rowX.Cells("Export_GTO").Value = True
                    Else
                        If row("ExportedGTOLinesCount") = 0 Then
                            rowX.Cells("Export_GTO").Value = False
                        Else
                            rowX.Cells("Export_GTO").Value = DBNull.Value
                        End If
                    End If
                    ' Same three-state mapping for FT.
                    If CBool(row("IsExportedFT")) = True Then
                        rowX.Cells("Export_FT").Value = True
                    Else
                        If row("ExportedFTLinesCount") = 0 Then
                            rowX.Cells("Export_FT").Value = False
                        Else
                            rowX.Cells("Export_FT").Value = DBNull.Value
                        End If
                    End If
                    ' Same three-state mapping for NTC.
                    If CBool(row("IsExportedNTC")) = True Then
                        rowX.Cells("Export_NTC").Value = True
                    Else
                        If row("ExportedNTCLinesCount") = 0 Then
                            rowX.Cells("Export_NTC").Value = False
                        Else
                            rowX.Cells("Export_NTC").Value = DBNull.Value
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Loads the selected line's virtual width and height and shows the dimension controls only
    ''' when at least one is set.
    ''' </summary>
    Private Sub fillDocumentLineVirtualDimensions()
        'clear
        VLarguraTextBox.Text = String.Empty
        ' Both boxes are cleared before the lookup, so a non-numeric line code or a read error
        ' leaves them blank. Control visibility stays as it was in those cases.
        VAlturaTextBox.Text = String.Empty

        'only for framed window
        If IsNumeric(Codigo_AutoTextBox3.Text.Trim) Then
            ' The line is looked up by the numeric auto code in Codigo_AutoTextBox3.
            Dim docLn As New Brirobex.Model.DocumentoLnTable(_modelContext, Codigo_AutoTextBox3.Text.Trim, Nothing)
            If docLn.Refresh = False Then
                'erro ao ler linha
                MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If IsNothing(docLn.EntityId) Then
                'erro ao ler linha
                MessageBox.Show("Erro ao ler linha de documento (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' Only positive values are shown. A zero or missing dimension leaves its box empty.
            If IsNothing(docLn.VLargura) = False AndAlso docLn.VLargura > 0 Then
                VLarguraTextBox.Text = docLn.VLargura
            End If
            If IsNothing(docLn.VAltura) = False AndAlso docLn.VAltura > 0 Then
                VAlturaTextBox.Text = docLn.VAltura
            End If

            ' Both label/box/mm groups are shown or hidden together, even if only one dimension
            ' has a value.
            If VLarguraTextBox.Text.Trim.Length > 0 Or VAlturaTextBox.Text.Trim.Length > 0 Then
                VLarguraLabel.Visible = True
                VLarguraTextBox.Visible = True
                VLarguraMMLabel.Visible = True

                VAlturaLabel.Visible = True
                VAlturaTextBox.Visible = True
                VAlturaMMLabel.Visible = True
            Else
                VLarguraLabel.Visible = False
                VLarguraTextBox.Visible = False
                VLarguraMMLabel.Visible = False
                VAlturaLabel.Visible = False
                VAlturaTextBox.Visible = False
                VAlturaMMLabel.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns whether the document with this id counts as issued. Any read failure or mismatch
    ''' with its final record shows a message and returns True. A new, unsaved record returns False
    ''' without reading.
    ''' </summary>
    Private Function isDocumentIssued(ByVal id As Long) As Boolean
        If NewReg Then
            Return False
        End If

        ' The document header is reloaded from the database rather than read from the form, so the
        ' check reflects stored state.
        Dim doc As New Brirobex.Model.DocumentoCbTable(_modelContext, id, Nothing)
        If doc.Refresh = False Then
            'erro ao ler doc
            MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End If

        If IsNothing(doc.EntityId) Then
            'erro ao ler doc
            MessageBox.Show("Erro ao ler documento (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End If

        If IsNothing(doc.EntityId2) Then
            'erro ao ler doc
            MessageBox.Show("Erro ao ler documento (código vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End If

        ' An EntityId2 that is present but blank after trimming is treated the same as a missing
        ' one.
        If doc.EntityId2.ToString.Trim.Length = 0 Then
            'erro ao ler doc
            MessageBox.Show("Erro ao ler documento (código vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End If

        ' A Nothing result from GetDocFinalCb counts as an error. A final record with no EntityId
        ' means the document was never finalised, and the consistency checks are skipped.
        Dim docFinal As Brirobex.Model.DocFinalCbTable = doc.GetDocFinalCb

        If IsNothing(docFinal) Then
            'erro ao ler doc
            MessageBox.Show("Erro ao ler documento final!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End If

        If IsNothing(docFinal.EntityId) Then
            'doc not issued
        Else
            ' The final record must match the document on code, issue flag, issue date, base value
            ' and hash. The first difference found shows a message and returns True.
            If doc.EntityId2 <> docFinal.EntityId2 Then
                'Erro CODIGO
                MessageBox.Show("Erro: o código do documento e o código do documento final são diferentes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If

            If doc.Emitir <> docFinal.Emitir Then
                'Erro EMITIR
                MessageBox.Show("Erro: o estado de emissão do documento e o estado de emissão do documento final são diferentes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If

            If doc.DataEmissao <> docFinal.DataEmissao Then
                'Erro DATA EMISSAO 
                MessageBox.Show("Erro: a data de emissão do documento e a data de emissão do documento final são diferentes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If

            If doc.Valor_Base <> docFinal.Valor_Base Then
                'Erro VALOR_BASE 
                MessageBox.Show("Erro: o valor do documento e o valor do documento final são diferentes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If

            If doc.Hash <> docFinal.Hash Then
                'Erro HASH 
                MessageBox.Show("Erro: o hash de emissão do documento e o hash de emissão do documento final são diferentes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If

        End If

        ' While the header panel Painel_DocCB is visible, the stored Emitir flag is returned as
        ' is.
        If Me.Painel_DocCB.Visible = True Then
            'docs not issued
            Return doc.Emitir

        Else
            'doc issued
            If doc.Emitir <> EmitirCheckBox.Checked Then
                'Erro EMITIR
                MessageBox.Show("Erro: o estado de emissão do documento e o estado de emissão no formulário são diferentes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If

            Return EmitirCheckBox.Checked
        End If

    End Function

End Class
