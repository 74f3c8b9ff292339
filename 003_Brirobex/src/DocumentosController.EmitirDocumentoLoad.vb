' Gathers, in one fixed sequence, every record needed to issue a document: the company, the
' document header and its optional advance-payment process, payment terms, customer or supplier,
' the line and work collections, server dates, the next document code and the ATCUD. Results go
' back through ByRef parameters, and the Boolean return reports success. Each step stops at the
' first failure with a warning box and returns False, so outputs filled by earlier steps stay set
' while later ones are left untouched. A final loop derives the highest VAT rate and writes each
' line's tax region and code back to storage.
Imports System.Data.SqlClient
Imports Brirobex.Model
Imports Brirobex.Utils
Imports System.Web
Imports System.Windows.Forms
Imports System.Net.Mail
Imports System.Security.Cryptography.X509Certificates

Partial Public Class DocumentosController

#Region "Emissão"

    ''' <summary>
    ''' Returns True only when every load succeeds. Callers must check the result before using any
    ''' ByRef output, because a False return can leave some outputs filled and others holding
    ''' whatever the caller passed in. previewMode only affects the code request.
    ''' </summary>
    Public Function EmitirDocumentoLoad(documentoCbId As Long, downPaymentHeaderId As Long, ByRef documentoCb As DocumentoCbTable, ByRef downPaymentHeader As DownPaymentHeaderTable, ByRef downPaymentBody As DownPaymentBodyTable, ByRef empresa As EmpresaTable, ByRef condPagamento As CondPagamentoTable, ByRef cliente As ClientesTable, ByRef fornecedor As FornecedoresTable, ByRef taxaIva As Decimal, ByRef documentoLnList As Dictionary(Of String, DocumentoLnTable), ByRef documentoBList As Dictionary(Of String, DocumentoBTable), ByRef documentoWorkCb As DocumentoWorkCbTable, ByRef documentoWorkLnList As Dictionary(Of String, DocumentoWorkLnTable), ByRef documentoWorkLn2List As Dictionary(Of String, DocumentoWorkLn2Table), ByRef documentoWorkLn3List As Dictionary(Of String, DocumentoWorkLn3Table), ByRef downPaymentBodyList As Dictionary(Of String, DownPaymentBodyTable), ByRef clientDate As Date, ByRef serverDate As Date, ByRef lastDataEmissao As Date, ByRef code As String, ByRef codeNumber As Integer, ByRef atcud As String, previewMode As Boolean) As Boolean

        'Comum
        empresa = LoadEmpresa()
        ' The company is loaded before the document and checked on its own, so a missing company
        ' aborts before any document data is read.
        If IsNothing(empresa) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler empresa!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Ler documentoCb
        documentoCb = New DocumentoCbTable(_modelContext, documentoCbId, Nothing)
        ' The header is built from the id and then refreshed, and only a successful Refresh counts
        ' as loaded. Every later step reads from this object.
        If Not documentoCb.Refresh() Then
            BrirobexComponents.MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Ler adiantamento
        downPaymentHeader = Nothing
        ' An id of zero or below means no advance-payment process, and downPaymentHeader stays
        ' Nothing. The body-list step further down depends on this.
        If downPaymentHeaderId > 0 Then
            downPaymentHeader = New DownPaymentHeaderTable(_modelContext, downPaymentHeaderId, Nothing)
            If Not downPaymentHeader.Refresh() Then
                BrirobexComponents.MessageBox.Show("Erro ao ler processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If

        'Obter a condição de pagamento do documento
        condPagamento = documentoCb.GetCondPagamento()
        ' Payment terms are taken from the loaded header, so this check must follow the successful
        ' Refresh above.
        If IsNothing(condPagamento) Then
            BrirobexComponents.MessageBox.Show("Erro ao obter condições de pagamento do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Obter a entidade do documento
        If DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCb.Tipo_Doc.Value) Then
            ' The customer lists are checked before the supplier lists. Only one of cliente and
            ' fornecedor is assigned, and the other keeps the caller's value.
            cliente = documentoCb.GetCliente()
            If IsNothing(cliente) Then
                BrirobexComponents.MessageBox.Show("Erro ao obter entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        ElseIf DocumentoCbTable.TipoDocumentosFornecedor.Contains(documentoCb.Tipo_Doc.Value) Then
            fornecedor = documentoCb.GetFornecedor()
            If IsNothing(fornecedor) Then
                BrirobexComponents.MessageBox.Show("Erro ao obter entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        Else
            ' A document type found in neither list is rejected here, before any line data is
            ' read.
            BrirobexComponents.MessageBox.Show("Erro ao obter entidade para o tipo de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' The work header is required even though the work line lists are fetched separately
        ' below. A missing one fails the whole load.
        documentoWorkCb = documentoCb.GetDocumentoWorkCb()
        If IsNothing(documentoWorkCb) Then
            BrirobexComponents.MessageBox.Show("Erro ao obter cabeçalho de trabalhos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Ler linhas do documento
        documentoLnList = documentoCb.GetLines()
        If IsNothing(documentoLnList) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Ler linhas do documento
        documentoBList = documentoCb.GetDocumentoBLines()
        If IsNothing(documentoBList) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo do documento <B>!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Ler trabalhos do documento
        documentoWorkLnList = documentoCb.GetWorkLines()
        If IsNothing(documentoWorkLnList) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler trabalhos do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Ler trabalhos do documento (VD)
        documentoWorkLn2List = documentoCb.GetWorkLines2()
        If IsNothing(documentoWorkLn2List) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler trabalhos (VD) do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Ler trabalhos do documento (VT)
        documentoWorkLn3List = documentoCb.GetWorkLines3()
        If IsNothing(documentoWorkLn3List) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler trabalhos (VT) do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Ler linhas de processo de adiantamentos
        downPaymentBodyList = Nothing
        ' The body list is reset to Nothing above and is only filled when a header was loaded, so
        ' callers get Nothing whenever no advance process applies.
        If Not IsNothing(downPaymentHeader) Then
            downPaymentBodyList = downPaymentHeader.GetLines()
            If IsNothing(downPaymentBodyList) Then
                BrirobexComponents.MessageBox.Show("Erro ao ler corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If

        ' clientDate comes from the local clock while serverDate comes from the document's own
        ' query, which lets the caller compare the two.
        clientDate = Date.Now
        Dim serverDateValue As Date? = documentoCb.GetDate()
        If IsNothing(serverDateValue) Then
            BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        ' Value is safe here only because the Nothing check just above returns first.
        serverDate = serverDateValue.Value

        lastDataEmissao = documentoCb.GetLastDataEmissao()
        If IsNothing(lastDataEmissao) Then
            BrirobexComponents.MessageBox.Show("Erro ao obter data do último documento do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Obter código provisório para emissão
        code = documentoCb.GetEmissaoNextCode2(Not previewMode, codeNumber)
        ' The code request runs with its first argument False in preview mode and True otherwise.
        ' It must come before the ATCUD step, which is built from the codeNumber filled by this
        ' call.
        If IsNothing(code) Then
            BrirobexComponents.MessageBox.Show("Erro ao obter código definitivo para emissão do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Obter ATCUD
        atcud = documentoCb.BuildATCUD(codeNumber)

        'Build Taxa IVA
        taxaIva = 0
        ' taxaIva starts at 0 and keeps the largest line rate. For lines at 6, 23 and 13 the steps
        ' are 0→6, 6→23, then 23 stays, giving 23. An empty line list leaves 0.
        For Each line In documentoLnList.Values
            If IsNothing(line.Taxa_Iva) Then
                BrirobexComponents.MessageBox.Show("Erro ao obter taxa de IVA de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' A line with no rate aborts the whole load, even after earlier lines have already
            ' been saved in this loop.
            If line.Taxa_Iva > taxaIva Then
                taxaIva = line.Taxa_Iva
            End If

            'TaxCountryRegion/TaxCode
            Dim message As String = String.Empty
            Dim tipoIva As TiposIvaTable = line.GetTipoIva3(message)
            ' A non-empty message from the VAT-type lookup is shown as is and ends the load. A
            ' Nothing result with no message gets the generic error below.
            If (message.Length > 0) Then
                BrirobexComponents.MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If IsNothing(tipoIva) Then
                BrirobexComponents.MessageBox.Show("Erro ao obter Tipo de IVA de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' The line's tax region and code are copied from the resolved VAT type. TaxCode takes
            ' the type's Tipo field.
            line.TaxCountryRegion = tipoIva.TaxCountryRegion
            line.TaxCode = tipoIva.Tipo
            ' Only these two columns are saved, one line at a time. If a later line fails, the
            ' lines already processed keep their saved values.
            If Not line.Save("TaxCountryRegion", "TaxCode") Then
                BrirobexComponents.MessageBox.Show("Erro ao obter TaxCountryRegion / TaxCode de IVA de linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        Next

        ' Success is reported only after every line has resolved its VAT type and been saved.
        Return True

    End Function

#End Region

End Class
