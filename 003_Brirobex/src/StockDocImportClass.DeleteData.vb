' Implements the deletion side of the stock document import. DeleteData marks every row loaded in
' _data as inactive inside a transaction, and opens or closes that transaction only when the
' context is not already in one. RevertDocument undoes the stock effect of one batch or one
' document. It reads that batch's or document's StockBody lines, reverses each line's quantities
' on the product record, and then deletes the StockBody and StockDocImport rows for the same ID.
' RevertDocument opens no transaction of its own, so grouping its statements is left to the
' context it is given.
Option Explicit On
Option Infer Off
Option Compare Binary


Imports System.Data.SqlClient

Imports Brirobex.Dal
Imports Brirobex.Model
Imports Brirobex.Tools

Partial Public Class StockDocImportClass

#Region "Private Variables"

#End Region

#Region "Methods"

#Region "Data"

#Region "Delete"

    ''' <summary>
    ''' Returns False with ex set on any failure, so callers must check the result and not expect a
    ''' thrown exception.
    ''' </summary>
    Public Function DeleteData(Optional ByRef ex As Exception = Nothing) As Boolean

        ex = Nothing

        ' _isStateSuccess must already be True, or nothing is touched.
        If Not _isStateSuccess Then

            ex = New Exception("Erro: A classe de importação não foi inicializada corretamente!")

            Return False

        End If

        Dim sqlCmdParamsValues As Dictionary(Of SqlParameter, Object)

        '---------------------------------------------------
        ' Begin Transaction
        '---------------------------------------------------

        Dim existingTrans As Boolean = False
        Dim isSuccess As Boolean
        Dim sql As String

        sql = String.Empty

        ' The statement is built once and reused for every row, and only the @ID value changes per
        ' row.
        sql += "UPDATE StockDocImport" & vbCrLf
        sql += "SET" & vbCrLf
        sql += "    IsActive = 0" & vbCrLf
        sql += "WHERE" & vbCrLf
        sql += "    ID = @ID" & vbCrLf

        ' When the caller already holds a transaction, this method neither begins, commits nor
        ' rolls back, so the caller keeps control of the outcome.
        existingTrans = _modelContext.IsInTransaction

        If Not existingTrans Then
            If Not _modelContext.BeginTransaction Then
                ex = New Exception("Erro ao iniciar transação!")
                Return False
            End If
        End If

        ' If _data has no rows, an empty transaction is committed and the method returns True.
        For Each row As DataRow In _data.Rows

            ' Built anew per row, so each execution carries only that row's @ID.
            sqlCmdParamsValues = New Dictionary(Of SqlParameter, Object)

            sqlCmdParamsValues.Add(New SqlParameter("@ID", SqlDbType.BigInt), If(IsNothing(row("ID")), DBNull.Value, row("ID")))

            _modelContext.ExecuteNonQuery(sql, sqlCmdParamsValues, isSuccess)

            ' Stops at the first failed row. Rolling back its own transaction also undoes the rows
            ' already marked inactive in this call.
            If Not isSuccess Then

                _modelContext.LogException(_modelContext.LastException)

                If Not existingTrans Then
                    _modelContext.RollbackTransaction()
                End If

                ex = New Exception("Erro ao eliminar importação de documento para Stock!")

                Return False

            End If

        Next

        '---------------------------------------------------
        ' Submit Changes
        '---------------------------------------------------

        If Not existingTrans Then
            ' If the commit fails, the rollback keeps the context from being left inside an open
            ' transaction.
            If Not _modelContext.CommitTransaction Then

                _modelContext.RollbackTransaction()

                ex = New Exception("Erro ao submeter transação!")

                Return False

            End If
        End If

        Return True

    End Function

#End Region

#End Region

#Region "Misc"

    ''' <summary>
    ''' Exactly one of BatchID or DocID must be positive, and -1 means not given. For example,
    ''' BatchID = 5 with DocID = -1 filters on BatchID = 5, while 5 and 7 together are rejected.
    ''' </summary>
    Public Function RevertDocument(ByVal modelContext As ModelContext, Optional ByVal BatchID As Int64 = -1, Optional ByVal DocID As Int64 = -1, Optional ByRef ex As Exception = Nothing) As Boolean

        If BatchID <= 0 And DocID <= 0 Then
            ex = New Exception("Erro: Nenhum ID Fornecido!")
            Return False
        End If

        If BatchID > 0 And DocID > 0 Then
            ex = New Exception("Erro: Dois IDs Fornecidos!")
            Return False
        End If

        Dim sql As String = "SELECT ID, Type, ProductID, ProductType, ProductCode, Garbage, StockIn, StockOut FROM StockBody WHERE "

        If BatchID > 0 Then
            sql += "BatchID = @ID"
        Else
            sql += "DocID = @ID"
        End If

        Dim sqlCmdParamsValues As New Dictionary(Of SqlParameter, Object)

        ' Both filters share the parameter name @ID, with a type chosen per filter.
        If BatchID > 0 Then
            sqlCmdParamsValues.Add(New SqlParameter("@ID", SqlDbType.Int), BatchID)
        Else
            sqlCmdParamsValues.Add(New SqlParameter("@ID", SqlDbType.BigInt), DocID)
        End If

        Dim isSuccess As Boolean

        Dim data As DataTable = modelContext.ExecuteReader(sql, sqlCmdParamsValues, isSuccess)

        If Not isSuccess Then
            ex = New Exception("Erro a ler registos de Stock")
            Return False
        End If

        For Each row As DataRow In data.Rows

            ' Values that are not numeric become sentinels: -1 for IDs and quantities, -10 for the
            ' type. A negative quantity then fails the "> 0" tests below and is never applied.
            Dim lineId As Int64 = If(Not IsNumeric(row("ID")), -1, row("ID"))
            Dim lineType As Int16 = If(Not IsNumeric(row("Type")), -10, row("Type"))
            Dim productId As Int64 = If(Not IsNumeric(row("ProductID")), -1, row("ProductID"))
            Dim productType As String = If(IsNothing(row("ProductType")), String.Empty, row("ProductType")).ToString.Trim
            Dim productCode As String = If(IsNothing(row("ProductCode")), String.Empty, row("ProductCode")).ToString.Trim
            Dim garbage As Decimal = If(Not IsNumeric(row("Garbage")), -1D, row("Garbage"))
            Dim stockIn As Decimal = If(Not IsNumeric(row("StockIn")), -1D, row("StockIn"))
            Dim stockOut As Decimal = If(Not IsNumeric(row("StockOut")), -1D, row("StockOut"))

            ' Each check aborts the whole revert at the first bad line. Product changes already
            ' saved for earlier lines are not undone by this method.
            If lineId < 0 Then
                ex = New Exception("Erro ao obter ID de linha")
                Return False
            End If

            ' Type 0 passes this check but later adds or subtracts nothing.
            If Not New Int16() {-1, 0, 1}.Contains(lineType) Then
                ex = New Exception("Erro ao obter Tipo de linha válido")
                Return False
            End If

            If productType = String.Empty Then
                ex = New Exception("Erro ao obter Tipo de Produto")
                Return False
            End If

            If productCode = String.Empty Then
                ex = New Exception("Erro ao obter Código de Produto")
                Return False
            End If

            ' A line with a product ID loads and updates the product record. A line without one
            ' only has its garbage subtracted by product code.
            If productId > 0 Then

                Dim product As New Brirobex.Model.ProdutosTable(modelContext, productId)

                If Not product.Refresh Then
                    ex = New Exception("Erro ao obter produto de base de dados!")
                    Return False
                End If

                ' The sign is reversed by line type: -1 adds the quantity back and 1 subtracts it.
                ' For example, lineType = 1, stockIn = 5 and Existencias = 12 gives 7.
                If garbage > 0 Then

                    ' Products of type "VS" never have their Lixo adjusted.
                    If productType <> "VS" Then

                        If lineType = -1 Then
                            product.Lixo += garbage
                        ElseIf lineType = 1 Then
                            product.Lixo -= garbage
                        End If

                        ' Checked before saving, so a negative Lixo leaves this product unsaved.
                        If product.Lixo < 0 Then
                            ex = New Exception("Erro: o lixo não pode ser inferior a zero (" & product.EntityId & " | " & product.EntityId2 & ")")
                            Return False
                        End If

                    End If

                End If

                If stockIn > 0 Then
                    If lineType = -1 Then
                        product.Existencias += stockIn
                    ElseIf lineType = 1 Then
                        product.Existencias -= stockIn
                    End If
                End If

                ' StockOut takes the same sign as StockIn, so on a type -1 line both are added
                ' back.
                If stockOut > 0 Then
                    If lineType = -1 Then
                        product.Existencias += stockOut
                    ElseIf lineType = 1 Then
                        product.Existencias -= stockOut
                    End If
                End If

                ' Existencias is always saved. Lixo is saved only when it was adjusted above, and
                ' OrElse skips that second save once the first has failed.
                If product.Save("Existencias") = False OrElse (garbage > 0 AndAlso productType <> "VS" AndAlso product.Save("Lixo") = False) Then
                    ex = New Exception("Erro ao gravar existências do produto (" & product.EntityId & " | " & product.EntityId2 & ")!")
                    Return False
                End If

            Else

                ' In this path garbage is subtracted whatever the line type or product type, and
                ' all products with that code are affected.
                If garbage > 0 Then

                    sql = "UPDATE PRODUTOS SET Lixo = Lixo - @Garbage WHERE Codigo = @ProductCode"

                    isSuccess = False

                    sqlCmdParamsValues = New Dictionary(Of SqlParameter, Object)
                    sqlCmdParamsValues.Add(New SqlParameter("@Garbage", SqlDbType.Decimal), garbage)
                    ' Precision 18 and scale 3 send, for example, 2.5 as 2.500.
                    sqlCmdParamsValues.Last.Key.Precision = 18
                    sqlCmdParamsValues.Last.Key.Scale = 3
                    sqlCmdParamsValues.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 50), productCode)

                    modelContext.ExecuteNonQuery(sql, sqlCmdParamsValues, isSuccess)

                    If Not isSuccess Then
                        ex = New Exception("Erro a actualizar registos de Stock (desperdícios)")
                        Return False
                    End If

                End If

            End If

        Next

        ' Runs only after every line has been reversed, because the rows read above are the only
        ' record of the quantities to undo.
        sql = "DELETE StockBody WHERE  "

        If BatchID > 0 Then
            sql += "BatchID = @ID"
        Else
            sql += "DocID = @ID"
        End If

        isSuccess = False

        sqlCmdParamsValues = New Dictionary(Of SqlParameter, Object)

        If BatchID > 0 Then
            sqlCmdParamsValues.Add(New SqlParameter("@ID", SqlDbType.Int), BatchID)
        Else
            sqlCmdParamsValues.Add(New SqlParameter("@ID", SqlDbType.BigInt), DocID)
        End If

        modelContext.ExecuteNonQuery(sql, sqlCmdParamsValues, isSuccess)

        If Not isSuccess Then
            ex = New Exception("Erro a actualizar registos de Stock")
            Return False
        End If

        ' The import rows go last and use the same BatchID or DocID filter as the stock lines.
        sql = "DELETE StockDocImport WHERE  "

        If BatchID > 0 Then
            sql += "BatchID = @ID"
        Else
            sql += "DocID = @ID"
        End If

        isSuccess = False

        sqlCmdParamsValues = New Dictionary(Of SqlParameter, Object)

        If BatchID > 0 Then
            sqlCmdParamsValues.Add(New SqlParameter("@ID", SqlDbType.Int), BatchID)
        Else
            sqlCmdParamsValues.Add(New SqlParameter("@ID", SqlDbType.BigInt), DocID)
        End If

        modelContext.ExecuteNonQuery(sql, sqlCmdParamsValues, isSuccess)

        If Not isSuccess Then
            ex = New Exception("Erro a actualizar registos de Stock")
            Return False
        End If

        Return True

    End Function

#End Region

#End Region

End Class
