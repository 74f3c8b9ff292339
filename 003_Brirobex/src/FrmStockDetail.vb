' Shows the header of a stock document in a Windows form, either loading an existing one by id or
' starting a blank one. The constructor only stores the document type and optional id. Load builds
' a ModelContext and blanks every control, and Shown then opens that context, checks the type,
' reads the type and header records and fills the screen. The entity button lets the user pick a
' code in a PickCliente dialog and loads the matching FornecedoresTable or ClientesTable through
' the same context, which stays open until Closed closes it.
Imports Brirobex.Classes
Imports Brirobex.Model

Public Class FrmStockDetail

#Region "Class Member Declarations"
    ''' <summary>
    ''' Created in Load, opened in Shown, and closed then cleared in Closed; every table object in
    ''' this form reads through it.
    ''' </summary>
    Private _modelContext As ModelContext
    Private _documentTypeID As DocumentoCbTable.TipoDocumento
    ''' <summary>
    ''' Nothing means a new document; a value names an existing header to load and also locks the
    ''' entity buttons.
    ''' </summary>
    Private _entityID As Integer?
    Private _stockHeader As StockHeaderTable
    ''' <summary>
    ''' Set only by the entity button; Shown reads it to fill the entity code and name boxes.
    ''' </summary>
    Private _supplier As FornecedoresTable = Nothing
    Private _customer As ClientesTable = Nothing

#End Region

#Region "Constructors"
    Public Sub New(ByVal documentTypeID As DocumentoCbTable.TipoDocumento, ByVal entityID As Integer?)

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent so the designer's tool strips already exist when it is
        ' applied to them.
        TransparentToolStrips.Fill(Me)

        ' Initializations.
        _modelContext = Nothing
        _documentTypeID = documentTypeID
        _entityID = entityID
        _stockHeader = Nothing
    End Sub
#End Region

#Region "Form Event Handlers"
    Private Sub FrmStockDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The context is only built here; opening it waits until Shown, where a failure can be
        ' reported and the form closed.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
        ' Starts from a known state: all header and body controls are blanked and hidden before
        ' Shown decides what to show for the document type.
        ClearScreen()
    End Sub
    Private Sub FrmStockDetail_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Parameter checks...
        If IsNothing(_entityID) Then
            Me.BtnStockHeaderEntityCode0.Enabled = True
            Me.BtnStockHeaderEntityCode9.Enabled = True
        Else
            Me.BtnStockHeaderEntityCode0.Enabled = False
            Me.BtnStockHeaderEntityCode9.Enabled = False
        End If
        If IsNothing(_documentTypeID) Then
            BrirobexComponents.MessageBox.Show("Tipo de Documento Não Definido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        Else
            ' Accepts only type values 33 through 38 inclusive; for example 32 or 39 shows the
            ' message and closes the form before the database is touched.
            If _documentTypeID < 33 Or _documentTypeID > 38 Then ' Only prepared for these document types!
                BrirobexComponents.MessageBox.Show("Tipo de Documento Não Permitido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
                Exit Sub
            End If
        End If

        ' The context must open before any table is read; if it does not, the form closes.
        If _modelContext.Open = False Then
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If
        ' The type record supplies the description shown in the header label.
        Dim documentType As New TiposDocumentosTable(_modelContext, _documentTypeID, Nothing)
        If Not documentType.Refresh Then
            ' Log lines follow one layout: user, short date, long time, form title, then ERRO and
            ' the message.
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler Tipo de Documento!")
            BrirobexComponents.MessageBox.Show("Erro ao ler Tipo de Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Ler Header
        If Not IsNothing(_entityID) Then
            ' Existing document: the header is read by id, and if that read fails the method stops
            ' after the message, leaving the form open with the blanked controls.
            _stockHeader = New StockHeaderTable(_modelContext, _entityID, Nothing)
            If Not _stockHeader.Refresh Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler Documento!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Else
            ' New document: a header with no id is set up by Init and supplies the values shown
            ' below.
            _stockHeader = New StockHeaderTable(_modelContext, Nothing, Nothing)
            _stockHeader.Init()
        End If
        Me.TxtStockHeaderCode.Text = If(IsNothing(_stockHeader.EntityId2), String.Empty, _stockHeader.EntityId2)
        ' The date is shown only when the header has a primary id, so a header without one shows
        ' empty text even if DocDate holds a value.
        Me.LblStockHeaderDocDate.Text = If(IsNothing(_stockHeader.EntityId), String.Empty, _stockHeader.DocDate)
        ' The label appears only for an inactive header.
        Me.LblStockHeaderIsActive.Visible = Not _stockHeader.IsActive
        Me.LblStockHeaderDocTypeDescription.Text = documentType.Descricao
        Me.TxtStockBodyLineCode.Text = String.Empty
        Me.TxtStockBodyDocCode.Text = String.Empty
        Me.TxtStockBodyDocLineCode.Text = String.Empty

        If Me._documentTypeID = DocumentoCbTable.TipoDocumento.NotaStock Then
            If Not IsNothing(_entityID) Then
                Me._supplier = Nothing
                If IsNothing(_supplier) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                    Exit Sub
                End If
                If IsNothing(_supplier.EntityId) Then
                    BrirobexComponents.MessageBox.Show("Fornecedor Desconhecido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                    Exit Sub
                End If
            End If
        ElseIf Me._documentTypeID = DocumentoCbTable.TipoDocumento.NotaStock Or Me._documentTypeID = DocumentoCbTable.TipoDocumento.NotaStock Then
            If Not IsNothing(_entityID) Then
                Me._customer = Nothing
                If IsNothing(_customer) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                    Exit Sub
                End If
                If IsNothing(_customer.EntityId) Then
                    BrirobexComponents.MessageBox.Show("Cliente Desconhecido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If

        ' Only NotaStock gets colours, images and entity fields; for any other accepted type the
        ' entity controls stay hidden as ClearScreen left them.
        Select Case Me._documentTypeID


            Case DocumentoCbTable.TipoDocumento.NotaStock
                LblStockHeaderDocTypeDescription.BackColor = Color.Green
                LblStockHeaderDocTypeDescription.ForeColor = Color.White
                ' The images are assigned crosswise: MapPoint9 goes on the left picture beside the
                ' supplier, and MapPoint0 on the right picture beside stock.
                PicStockHeaderMapPoint0.Image = My.Resources.MapPoint9
                PicStockHeaderMapPoint9.Image = My.Resources.MapPoint0
                LblStockHeaderEntity0.Text = "Fornecedor"
                LblStockHeaderEntity9.Text = "Stock"
                BtnStockHeaderEntityCode0.Visible = True
                TxtStockHeaderEntityCode0.Visible = True
                ' Code and name fall back to empty text when no supplier has been picked yet.
                TxtStockHeaderEntityCode0.Text = If(IsNothing(_supplier), String.Empty, _supplier.EntityId2)
                ' Only the left picker is shown for this type; the right side is a fixed stock
                ' label with no code box.
                BtnStockHeaderEntityCode9.Visible = False
                TxtStockHeaderEntityCode9.Visible = False
                TxtStockHeaderEntityCode9.Text = String.Empty
                TxtStockHeaderEntityName.Visible = True
                TxtStockHeaderEntityName.TextAlign = HorizontalAlignment.Left
                TxtStockHeaderEntityName.Text = If(IsNothing(_supplier), String.Empty, _supplier.Nome)

        End Select
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    Private Sub FrmStockDetail_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Logs the close with the same layout as the error lines, tagged FECHO; this runs before
        ' Closed releases the context.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHO")
    End Sub
    Private Sub FrmStockDetail_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Closes the connection opened in Shown and drops the reference so the form keeps none
        ' after closing.
        _modelContext.Close()
        _modelContext = Nothing
    End Sub
#End Region
    ''' <summary>
    ''' Resets every header and body control to empty and hidden; Load calls it once before Shown
    ''' fills in values.
    ''' </summary>
    Private Sub ClearScreen()
        ' Header
        Me.TxtStockHeaderCode.Text = String.Empty
        Me.LblStockHeaderDocDate.Text = String.Empty
        Me.LblStockHeaderIsActive.Visible = False
        Me.LblStockHeaderDocTypeDescription.Text = String.Empty
        Me.LblStockHeaderDocTypeDescription.BackColor = Color.Empty
        Me.LblStockHeaderDocTypeDescription.ForeColor = Color.Empty
        Me.PicStockHeaderMapPoint0.Image = Nothing
        Me.LblStockHeaderEntity0.Text = String.Empty
        Me.LblStockHeaderEntity9.Text = String.Empty
        Me.PicStockHeaderMapPoint9.Image = Nothing
        Me.BtnStockHeaderEntityCode0.Visible = False
        Me.TxtStockHeaderEntityCode0.Text = String.Empty
        Me.TxtStockHeaderEntityCode0.Visible = False
        Me.TxtStockHeaderEntityName.Visible = False
        Me.TxtStockHeaderEntityName.Text = String.Empty
        Me.TxtStockHeaderEntityCode9.Text = String.Empty
        Me.BtnStockHeaderEntityCode9.Visible = False
        Me.TxtStockHeaderEntityCode9.Visible = False
        ' Body
        ' Editing etc
        Me.TxtStockBodyLineCode.Text = String.Empty
        Me.TxtStockBodyDocCode.Text = String.Empty
        ' The binding is removed first and the text emptied after, so no list stays attached to
        ' the box once it is cleared.
        Me.TxtStockBodyDocLineCode.DataSource = Nothing
        Me.TxtStockBodyDocLineCode.Text = String.Empty
        Me.TxtStockBodyProductCode.Text = String.Empty
        Me.TxtStockBodyProductDescription.Text = String.Empty
        Me.LblStockBodyProductMeasureUnit.Text = String.Empty
        Me.TxtStockBodyQuantity.Text = String.Empty
        Me.CmbStockBodyStock.DataSource = Nothing
        Me.CmbStockBodyStock.Text = String.Empty
        Me.TxtStockBodyComments.Text = String.Empty

        ' Source
        Me.DgvStockBodySource.DataSource = Nothing
        Me.DgvStockBodySource.Visible = False
        ' Rows
        Me.DgvStockBodyRows.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Lets the user pick an entity in a modal PickCliente dialog, validates the chosen code, then
    ''' loads the supplier or customer by that code and shows its code and name.
    ''' </summary>
    Private Sub BtnStockHeaderEntityCode0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStockHeaderEntityCode0.Click

        ' The picker's argument depends on the document type: 14 in the first branch, 1 in the
        ' second.
        Dim entidadeForm As PickCliente = Nothing
        If Me._documentTypeID = DocumentoCbTable.TipoDocumento.NotaStock Then
            entidadeForm = New PickCliente(14)
        ElseIf Me._documentTypeID = DocumentoCbTable.TipoDocumento.NotaStock Then
            entidadeForm = New PickCliente(1)
        End If
        Dim entityCOde As String = Nothing
        ' Any result other than OK disposes the dialog and leaves the current entity and boxes
        ' unchanged.
        If Not entidadeForm.ShowDialog = Windows.Forms.DialogResult.OK Then 'CLIENTES
            entidadeForm.Dispose()
            Exit Sub
        Else
            ' The code is read from the first cell of the dialog's current row; a Nothing or
            ' DBNull value is logged and rejected.
            If IsNothing(entidadeForm.CLIENTESDataGridView.CurrentRow.Cells(0).Value) Or IsDBNull(entidadeForm.CLIENTESDataGridView.CurrentRow.Cells(0).Value) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao obter código de entidade!")
                BrirobexComponents.MessageBox.Show("Erro ao obter código de entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                entidadeForm.Dispose()
                Exit Sub
            Else
                ' After trimming, a code of "0" or an empty string is also rejected; for example "
                ' 0 " trims to "0" and fails, while " 12 " is kept as "12".
                If entidadeForm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString.Trim = "0" Or entidadeForm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString.Trim = "" Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao obter código de entidade (vazio)!")
                    BrirobexComponents.MessageBox.Show("Erro ao obter código de entidade (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    entidadeForm.Dispose()
                    Exit Sub
                Else
                    entityCOde = entidadeForm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString.Trim
                End If
            End If
        End If
        ' The dialog is closed and disposed only after the code has been copied out, because the
        ' code is read from its grid.
        entidadeForm.Close()
        ' Get Rid of this form
        entidadeForm.Dispose()
        entidadeForm = Nothing


        If Me._documentTypeID = DocumentoCbTable.TipoDocumento.NotaStock Then
            ' The supplier is looked up by code, passed as the second key, not by id; if the read
            ' fails the code and name boxes keep their previous text.
            Me._supplier = New FornecedoresTable(Me._modelContext, Nothing, entityCOde)
            If Not Me._supplier.Refresh Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler entidade!")
                BrirobexComponents.MessageBox.Show("Erro ao ler entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Me.TxtStockHeaderEntityCode0.Text = Me._supplier.EntityId2
            Me.TxtStockHeaderEntityName.Text = Me._supplier.Nome
        ElseIf Me._documentTypeID = DocumentoCbTable.TipoDocumento.NotaStock Then
            ' Customers are looked up the same way, but the name comes from Nome_Cliente instead
            ' of Nome.
            Me._customer = New ClientesTable(Me._modelContext, Nothing, entityCOde)
            If Not Me._customer.Refresh Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler entidade!")
                BrirobexComponents.MessageBox.Show("Erro ao ler entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Me.TxtStockHeaderEntityCode0.Text = Me._customer.EntityId2
            Me.TxtStockHeaderEntityName.Text = Me._customer.Nome_Cliente
        End If
    End Sub

End Class
