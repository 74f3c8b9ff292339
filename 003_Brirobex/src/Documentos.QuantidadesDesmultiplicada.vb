' Splits a document line's quantity. The lines listed in LinhasDivididas receive the quantity
' NMax, and the document's newest line receives what is left of the quantity in QuantidadeTextBox.
' Each quantity-dependent value on a line is rescaled in proportion before the quantity itself is
' overwritten. The work-line values in the three DOCUMENTO_WORK_LN tables are then recomputed with
' the new multipliers. All statements share one command, connection and transaction, and the form
' reloads lines and totals whether or not the updates succeed.
Imports BrirobexComponents
Imports System.Data.SqlClient

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Sub Actualiza_Quantidades_Linha_DES_Multiplicada(ByVal NMax As String, ByVal L As String)

        Dim myConnection As System.Data.SqlClient.SqlConnection = Nothing
        Dim myCommand As SqlCommand
        ' Declared outside the Try so the Catch can tell whether a transaction was begun before
        ' the failure, and roll back only when one exists.
        Dim myTrans As SqlTransaction = Nothing
        Dim sConnString As String = My.Settings.BrirobexConnectionString

        Try
            myConnection = New System.Data.SqlClient.SqlConnection(sConnString)
            myCommand = New SqlCommand
            myCommand.Parameters.AddWithValue("@Codigo", CodigoTextBox1.Text)
            ' Parameters stay on the command across every later CommandText change, so each
            ' statement below can use @Codigo and @NMax without adding them again. CDbl reads NMax
            ' using the current culture's decimal separator.
            myCommand.Parameters.AddWithValue("@NMax", CDbl(NMax))

            With myCommand
                .CommandType = CommandType.Text
                ' Rescales each stored total by the ratio of new to old quantity, using the row's
                ' Quantidade before it changes. For example, Area 10 with Quantidade 5 and NMax 2
                ' becomes 10/5*2 = 4. This must run before Quantidade is set, or every factor
                ' would be 1. LinhasDivididas is placed directly inside the IN clause, so it must
                ' be a comma-separated list of CODIGO_AUTO values.
                .CommandText = "UPDATE DOCUMENTO_LN SET Area = Area/Quantidade*@NMax, Peso_TL = Peso_TL/Quantidade*@NMax," &
                               "Preco_Total = Preco_Total/Quantidade*@NMax,AreaOptz = AreaOptz/Quantidade*@NMax,Valor_Iva = Valor_Iva/Quantidade*@NMax," &
                               "Area_Total_Optz = Area_Total_Optz/Quantidade*@NMax,Peso_Total_Optz = Peso_Total_Optz/Quantidade*@NMax,Descontos = Descontos/Quantidade*@NMax WHERE CODIGO = @Codigo AND CODIGO_AUTO IN (" & LinhasDivididas & ")"
                .Connection = myConnection
            End With

            myConnection.Open()
            myTrans = myConnection.BeginTransaction()
            myCommand.Transaction = myTrans
            myCommand.ExecuteNonQuery()

            With myCommand
                .CommandType = CommandType.Text
                ' By default only QuantProduzir follows the new quantity. VD also sets
                ' QuantProduzir_2, and VT also sets QuantProduzir_2 and QuantProduzir_3. Because
                ' the VT test runs last, VT wins when TProd and TpProdTextBox disagree between VD
                ' and VT.
                .CommandText = "UPDATE DOCUMENTO_LN SET Quantidade = @NMax, QuantProduzir = @NMax, QuantProduzir_2 = 0, QuantProduzir_3 = 0 WHERE CODIGO = @Codigo AND CODIGO_AUTO IN (" & LinhasDivididas & ")"
                If TProd = "VD" Or TpProdTextBox.Text = "VD" Then
                    .CommandText = "UPDATE DOCUMENTO_LN SET Quantidade = @NMax, QuantProduzir = @NMax, QuantProduzir_2 = @NMax, QuantProduzir_3 = 0 WHERE CODIGO = @Codigo AND CODIGO_AUTO IN (" & LinhasDivididas & ")"
                End If
                If TProd = "VT" Or TpProdTextBox.Text = "VT" Then
                    .CommandText = "UPDATE DOCUMENTO_LN SET Quantidade = @NMax, QuantProduzir = @NMax, QuantProduzir_2 = @NMax, QuantProduzir_3 = @NMax WHERE CODIGO = @Codigo AND CODIGO_AUTO IN (" & LinhasDivididas & ")"
                End If
                .Connection = myConnection
            End With
            myCommand.ExecuteNonQuery()

            ' The remainder is the full quantity typed on the form minus NMax. Commas become
            ' periods because Val only recognises a period as the decimal separator. For example,
            ' "5" with NMax 2 gives 3.
            Dim Quantidade As Double = Val(QuantidadeTextBox.Text.Replace(",", ".")) - NMax
            myCommand.Parameters.AddWithValue("@Quantidade", Quantidade)

            With myCommand
                .CommandType = CommandType.Text
                ' Applies the same proportional rescaling to the document's highest CODIGO_AUTO
                ' row. With Area 10 and Quantidade 5, a remainder of 3 gives 10/5*3 = 6. The
                ' subquery limits the choice to this document's rows.
                .CommandText = "UPDATE DOCUMENTO_LN SET Area = Area/Quantidade*@Quantidade, Peso_TL = Peso_TL/Quantidade*@Quantidade," &
                               "Preco_Total = Preco_Total/Quantidade*@Quantidade,AreaOptz = AreaOptz/Quantidade*@Quantidade,Valor_Iva = Valor_Iva/Quantidade*@Quantidade," &
                               "Area_Total_Optz = Area_Total_Optz/Quantidade*@Quantidade,Peso_Total_Optz = Peso_Total_Optz/Quantidade*@Quantidade,Descontos = Descontos/Quantidade*@Quantidade WHERE CODIGO_AUTO = (SELECT TOP 1 CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo ORDER BY CODIGO_AUTO DESC)"
                .Connection = myConnection
            End With

            myCommand.ExecuteNonQuery()

            With myCommand
                .CommandType = CommandType.Text
                ' Follows the same VD/VT rules as the divided lines, but uses the remainder
                ' quantity.
                .CommandText = "UPDATE DOCUMENTO_LN SET Quantidade = @Quantidade, QuantProduzir = @Quantidade, QuantProduzir_2 = 0, QuantProduzir_3 = 0 WHERE CODIGO_AUTO = (SELECT TOP 1 CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo ORDER BY CODIGO_AUTO DESC)"
                If TProd = "VD" Or TpProdTextBox.Text = "VD" Then
                    .CommandText = "UPDATE DOCUMENTO_LN SET Quantidade = @Quantidade, QuantProduzir = @Quantidade, QuantProduzir_2 = @Quantidade, QuantProduzir_3 = 0 WHERE CODIGO_AUTO = (SELECT TOP 1 CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo ORDER BY CODIGO_AUTO DESC)"
                End If
                If TProd = "VT" Or TpProdTextBox.Text = "VT" Then
                    .CommandText = "UPDATE DOCUMENTO_LN SET Quantidade = @Quantidade, QuantProduzir = @Quantidade, QuantProduzir_2 = @Quantidade, QuantProduzir_3 = @Quantidade WHERE CODIGO_AUTO = (SELECT TOP 1 CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo ORDER BY CODIGO_AUTO DESC)"
                End If
                .Connection = myConnection
            End With
            myCommand.ExecuteNonQuery()
            Dim NumLN As Integer

            With myCommand
                .CommandType = CommandType.Text
                ' Counts every row of this document, including both the divided lines and the
                ' remainder line.
                .CommandText = "SELECT count(*) FROM DOCUMENTO_LN WHERE CODIGO = @Codigo"
                .Connection = myConnection
            End With

            NumLN = CInt(myCommand.ExecuteScalar())
            ' Leaves out the remainder line, which is always the highest CODIGO_AUTO.
            NumLN = NumLN - 1

            'Linhas de Processamentos (imputações)

            With myCommand
                .CommandType = CommandType.Text
                ' Each work line's VALOR is recomputed from its own PRECO and QUANTIDADE times the
                ' new line quantity. Rows whose CODWORK is CORTE, DOBRAGEM or MONTAGEM keep their
                ' current VALOR. The next two statements repeat this rule for DOCUMENTO_WORK_LN_2
                ' and DOCUMENTO_WORK_LN_3.
                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR=PRECO*QUANTIDADE*@NMax WHERE CODLINHADOCUMENTO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo AND CODIGO_AUTO IN (" & LinhasDivididas & "))" & " AND ((CODWORK <> 'CORTE') AND (CODWORK <> 'DOBRAGEM') AND (CODWORK <> 'MONTAGEM'))"
                .Connection = myConnection
            End With
            myCommand.ExecuteNonQuery()

            With myCommand
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR=PRECO*QUANTIDADE*@NMax WHERE CODLINHADOCUMENTO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo AND CODIGO_AUTO IN (" & LinhasDivididas & "))" & " AND ((CODWORK <> 'CORTE') AND (CODWORK <> 'DOBRAGEM') AND (CODWORK <> 'MONTAGEM'))"
                .Connection = myConnection
            End With
            myCommand.ExecuteNonQuery()

            With myCommand
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR=PRECO*QUANTIDADE*@NMax WHERE CODLINHADOCUMENTO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo AND CODIGO_AUTO IN (" & LinhasDivididas & "))" & " AND ((CODWORK <> 'CORTE') AND (CODWORK <> 'DOBRAGEM') AND (CODWORK <> 'MONTAGEM'))"
                .Connection = myConnection
            End With
            myCommand.ExecuteNonQuery()

            With myCommand
                .CommandType = CommandType.Text
                ' These three updates apply @Quantidade to the work lines of the remainder row,
                ' which is found by the same highest-CODIGO_AUTO subquery.
                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR=PRECO*QUANTIDADE*@Quantidade WHERE CODLINHADOCUMENTO IN (SELECT TOP 1 CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo ORDER BY CODIGO_AUTO DESC)" & " AND ((CODWORK <> 'CORTE') AND (CODWORK <> 'DOBRAGEM') AND (CODWORK <> 'MONTAGEM'))"
                .Connection = myConnection
            End With
            myCommand.ExecuteNonQuery()

            With myCommand
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR=PRECO*QUANTIDADE*@Quantidade WHERE CODLINHADOCUMENTO IN (SELECT TOP 1 CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo ORDER BY CODIGO_AUTO DESC)" & " AND ((CODWORK <> 'CORTE') AND (CODWORK <> 'DOBRAGEM') AND (CODWORK <> 'MONTAGEM'))"
                .Connection = myConnection
            End With
            myCommand.ExecuteNonQuery()

            With myCommand
                .CommandType = CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR=PRECO*QUANTIDADE*@Quantidade WHERE CODLINHADOCUMENTO IN (SELECT TOP 1 CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo ORDER BY CODIGO_AUTO DESC)" & " AND ((CODWORK <> 'CORTE') AND (CODWORK <> 'DOBRAGEM') AND (CODWORK <> 'MONTAGEM'))"
                .Connection = myConnection
            End With
            myCommand.ExecuteNonQuery()
            ' Nothing is committed until every statement above has run without error.
            myTrans.Commit()

        Catch ex As Exception
            ' Any error rolls back the whole set. If Rollback itself fails, for example because
            ' the connection has dropped, that error is swallowed so the warning still appears.
            If myTrans IsNot Nothing Then
                Try
                    myTrans.Rollback()
                Catch
                End Try
            End If
            BrirobexComponents.MessageBox.Show("Erro ao actualizar quantidades da linha duplicada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Exit Sub still runs the Finally block, so the reload and the totals recalculation
            ' happen after a failure too.
            Exit Sub
        Finally
            myConnection.Close()
            ' Reloads DOCUMENTO_LN for the current document from the database so the form shows
            ' the stored rows. Actualiza_Linhas and Calcula_Totais_Documento are called only after
            ' this reload.
            Me.DOCUMENTO_LNTableAdapter.FillLinhasDoc(Me.BrirobexDataSet.DOCUMENTO_LN, CLng(Me.Codigo_AutoTextBox.Text))

            Actualiza_Linhas()

            Calcula_Totais_Documento(Me.Codigo_AutoTextBox.Text, Me.Cod_ClienteTextBox.Text)
        End Try

    End Sub
End Class
