' Validation and loaders of AtQrCode that _loadAndValidateDatabase (AtQrCode.SaveMessageToDatabase)
' calls, in the manner of _validateDocumentoCb and _loadDatabasePais.
Partial Public Class AtQrCode

    ''' <summary>
    ''' A customer receipt can carry a QR code when it has an id, a code and a customer.
    ''' </summary>
    Private Function _validatePagamentoAutoCliCb(ByVal pagamentoAutoCliCb As Model.PagamentoAutoCliCbTable, ByRef errorMessage As String) As Boolean
        ' The checks run in order and stop at the first failure, setting errorMessage. On success
        ' errorMessage is left as the caller passed it.
        If IsNothing(pagamentoAutoCliCb) Then
            errorMessage = "Empty Receipt"
            Return False
        End If

        ' GetDate returns a nullable value, and a receipt without a date is rejected before its
        ' fields are looked at.
        If Not pagamentoAutoCliCb.GetDate().HasValue Then
            errorMessage = "Unknown Server Date"
            Return False
        End If

        ' IsNothing comes first and OrElse short-circuits, so ToString is never called on Nothing.
        ' A value that is only spaces counts as empty.
        If IsNothing(pagamentoAutoCliCb.EntityId) OrElse pagamentoAutoCliCb.EntityId.ToString().Trim().Length = 0 Then
            errorMessage = "Empty Receipt ID"
            Return False
        End If

        If IsNothing(pagamentoAutoCliCb.Codigo) OrElse pagamentoAutoCliCb.Codigo.ToString().Trim().Length = 0 Then
            errorMessage = "Empty Receipt Code"
            Return False
        End If

        If IsNothing(pagamentoAutoCliCb.Cod_Cliente) OrElse pagamentoAutoCliCb.Cod_Cliente.ToString().Trim().Length = 0 Then
            errorMessage = "Empty Receipt Customer Code"
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The company (the last EMPRESA row).
    ''' </summary>
    Private Function _loadDatabaseEmpresa(ByVal modelContext As Model.ModelContext, ByRef errorMessage As String) As Model.EmpresaTable
        If IsNothing(modelContext) Then
            errorMessage = "Empty Model Context (EmpresaTable)"
            Return Nothing
        End If

        ' List with three Nothing arguments is called with no filter, and the rows come back keyed
        ' by string.
        Dim empresas As Dictionary(Of String, Model.EmpresaTable) = New Model.EntityContext(Of Model.EmpresaTable)(modelContext, New Model.EmpresaTable(modelContext, Nothing, Nothing)).List(Nothing, Nothing, Nothing)
        If IsNothing(empresas) OrElse empresas.Count = 0 Then
            errorMessage = "Empty Company"
            Return Nothing
        End If

        ' The check above guarantees at least one entry, so Last does not throw. It takes the
        ' final entry in the dictionary's enumeration order.
        Return empresas.Values.Last
    End Function

    ''' <summary>
    ''' Every VAT type (TIPOS_IVA).
    ''' </summary>
    Private Function _loadIipoIvas(ByVal modelContext As Model.ModelContext, ByRef errorMessage As String) As Dictionary(Of String, Model.TiposIvaTable)
        If IsNothing(modelContext) Then
            errorMessage = "Empty Model Context (TiposIvaTable)"
            Return Nothing
        End If

        Dim tiposIva As Dictionary(Of String, Model.TiposIvaTable) = New Model.EntityContext(Of Model.TiposIvaTable)(modelContext, New Model.TiposIvaTable(modelContext, Nothing, Nothing)).List(Nothing, Nothing, Nothing)
        ' Only Nothing is an error here: an empty dictionary is returned as it is, unlike the
        ' company check.
        If IsNothing(tiposIva) Then
            errorMessage = "Error Loading VAT Types"
            Return Nothing
        End If

        Return tiposIva
    End Function

    ''' <summary>
    ''' The customer of a customer document or of a receipt; Nothing, without error, for a
    ''' supplier document.
    ''' </summary>
    Private Function _loadDatabaseCliente(ByVal documentoCb As Model.DocumentoCbTable, ByVal pagamentoAutoCliCb As Model.PagamentoAutoCliCbTable, ByRef errorMessage As String) As Model.ClientesTable
        Dim cliente As Model.ClientesTable = Nothing

        ' When both a receipt and a document are given, the receipt is used and the document is
        ' ignored.
        If Not IsNothing(pagamentoAutoCliCb) Then
            cliente = pagamentoAutoCliCb.GetCliente()
        ElseIf Not IsNothing(documentoCb) AndAlso Model.DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCb.Tipo_Doc.Value) Then
            cliente = documentoCb.GetCliente()
        Else
            ' Supplier documents, and a call with neither argument, return Nothing without
            ' touching errorMessage. A caller tells this apart from a failure only by
            ' errorMessage.
            Return Nothing
        End If

        If IsNothing(cliente) Then
            errorMessage = "Error Loading Customer"
            Return Nothing
        End If

        Return cliente
    End Function

    ''' <summary>
    ''' The supplier of a supplier document; Nothing, without error, otherwise.
    ''' </summary>
    Private Function _loadDatabaseFornecedor(ByVal documentoCb As Model.DocumentoCbTable, ByVal pagamentoAutoCliCb As Model.PagamentoAutoCliCbTable, ByRef errorMessage As String) As Model.FornecedoresTable
        ' Mirrors _loadDatabaseCliente: no document, or a document whose type is not a supplier
        ' type, returns Nothing with errorMessage unchanged.
        If IsNothing(documentoCb) OrElse Not Model.DocumentoCbTable.TipoDocumentosFornecedor.Contains(documentoCb.Tipo_Doc.Value) Then
            Return Nothing
        End If

        Dim fornecedor As Model.FornecedoresTable = documentoCb.GetFornecedor()
        If IsNothing(fornecedor) Then
            errorMessage = "Error Loading Supplier"
            Return Nothing
        End If

        Return fornecedor
    End Function

End Class
