' Finds the country record for a customer or supplier by looking its country name up in the
' countries table. The private function checks the entity, then the ID and country of the customer
' or supplier, then runs the lookup and checks the country row it finds. Each failed check returns
' Nothing and reports the reason through errorMessage. On success errorMessage is left as the
' caller passed it.
Imports QRCoder
Imports System.Drawing.Imaging

Imports System.Security.Cryptography


Imports Brirobex.Model

Partial Public Class AtQrCode

    ''' <summary>
    ''' The entity must be exactly a ClientesTable or FornecedoresTable. Because GetType is compared
    ''' with Is, an instance of a derived type passes neither test and ends as "Invalid Entity".
    ''' </summary>
    Private Function _loadDatabasePais(modelContext As Model.ModelContext, _
                                       entity As Object, _
                                       ByRef errorMessage As String) As Brirobex.Model.PaisesTable

        If IsNothing(modelContext) Then
            errorMessage = "Empty Model Context (PaisesTable)"
            Return Nothing
        End If

        If IsNothing(entity) Then
            errorMessage = "Empty Entity"
            Return Nothing
        End If

        Dim customer As Brirobex.Model.ClientesTable = Nothing
        Dim supplier As Brirobex.Model.FornecedoresTable = Nothing

        ' The two branches are exclusive, so at most one of customer and supplier is set when this
        ' If block ends.
        If entity.GetType() Is GetType(Brirobex.Model.ClientesTable) Then
            customer = CType(entity, Brirobex.Model.ClientesTable)

            If IsNothing(customer) Then
                errorMessage = "Empty Customer"
                Return Nothing
            Else
                ' The ID and country are tested in two steps: first for Nothing, then for a value
                ' that trims to an empty string. A single space therefore counts as empty.
                If IsNothing(customer.EntityId) Then
                    errorMessage = "Empty Customer ID"
                    Return Nothing
                Else
                    If customer.EntityId.ToString().Trim.Length = 0 Then
                        errorMessage = "Empty Customer ID"
                        Return Nothing
                    End If
                End If

                If IsNothing(customer.Pais) Then
                    errorMessage = "Empty Customer Country"
                    Return Nothing
                Else
                    If customer.Pais.ToString().Trim.Length = 0 Then
                        errorMessage = "Empty Customer Country"
                        Return Nothing
                    End If
                End If

            End If

        ElseIf entity.GetType() Is GetType(Brirobex.Model.FornecedoresTable) Then
            supplier = CType(entity, Brirobex.Model.FornecedoresTable)

            If IsNothing(supplier) Then
                errorMessage = "Empty Supplier"
                Return Nothing
            Else

                If IsNothing(supplier.EntityId) Then
                    errorMessage = "Empty Supplier ID"
                    Return Nothing
                Else
                    If supplier.EntityId.ToString().Trim.Length = 0 Then
                        errorMessage = "Empty Supplier ID"
                        Return Nothing
                    End If
                End If

                If IsNothing(supplier.Pais) Then
                    errorMessage = "Empty Supplier Country"
                    Return Nothing
                Else
                    If supplier.Pais.ToString().Trim.Length = 0 Then
                        errorMessage = "Empty Supplier Country"
                        Return Nothing
                    End If
                End If

            End If

        End If

        ' This is reached with both still Nothing only when the entity's exact type matched
        ' neither branch.
        If IsNothing(customer) And IsNothing(supplier) Then
            errorMessage = "Invalid Entity"
            Return Nothing
        End If

        ' The country name comes from whichever entity was set. For a customer whose Pais is
        ' "Portugal", the lookup below filters on Nome = "Portugal".
        Dim entityName As String = If(IsNothing(customer), supplier.Pais, customer.Pais)

        ' The context is built over a new PaisesTable created only from the model context, with
        ' its other two arguments as Nothing.
        Dim paisesContext As Brirobex.Model.EntityContext(Of Brirobex.Model.PaisesTable) = _
            New Brirobex.Model.EntityContext(Of Brirobex.Model.PaisesTable)(modelContext, New Brirobex.Model.PaisesTable(modelContext, Nothing, Nothing))

        Dim criteria As New Dictionary(Of String, Object)
        ' "Nome" is the only criterion, so the country name must match the table's Nome value for
        ' a row to be found.
        criteria.Add("Nome", entityName)

        Dim paises As Dictionary(Of String, Brirobex.Model.PaisesTable) = _
            paisesContext.List(criteria, Nothing, Nothing)

        If IsNothing(paises) Then
            errorMessage = "Empty Countries List"
            Return Nothing
        Else
            ' A Nothing result and an empty result are reported separately, so callers can tell a
            ' failed list from a name that matched no row.
            If paises.Count = 0 Then
                errorMessage = "No Countries in Countries List"
                Return Nothing
            End If
        End If

        ' If more than one row matches the name, the one returned is the last value in the
        ' dictionary's enumeration order.
        Dim paisTable As Brirobex.Model.PaisesTable = paises.Values.Last()

        If IsNothing(paisTable) Then
            errorMessage = "Empty Country"
            Return Nothing
        Else

            ' A country is returned only when it has both a non-blank ID and a non-blank
            ' abbreviation. Otherwise the caller gets Nothing even though a row was found.
            If IsNothing(paisTable.EntityId) Then
                errorMessage = "Empty Country ID"
                Return Nothing
            Else
                If paisTable.EntityId.ToString().Trim.Length = 0 Then
                    errorMessage = "Empty Country ID"
                    Return Nothing
                End If
            End If

            If IsNothing(paisTable.Abrv) Then
                errorMessage = "Empty Company Abrv"
                Return Nothing
            End If

            If paisTable.Abrv.ToString().Trim.Length = 0 Then
                errorMessage = "Empty Company Abrv"
                Return Nothing
            End If

        End If

        Return paisTable

    End Function

End Class
