' Deletes one document line from the database and restores or reverses the stock that line moved,
' all inside a single transaction held by _modelContext. Apaga_Linha_OP opens the transaction,
' checks that the line can be loaded and reads its OFM_StockOut_IDs value. It then removes the
' line's profile through Apaga_Perfil and deletes its work, surcharge, image and line rows. Next
' it adjusts stock according to the document type in lblTipoDoc and the product type in
' TpProdTextBox, and commits only if every step succeeded. Each failure path rolls back, shows a
' message and returns False.
Imports BrirobexComponents
Imports Brirobex.Controllers
Imports Brirobex.Model
Imports Brirobex.Utilities

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LinhaOP is the line's Codigo_Auto as text. The function returns True only after a successful
    ''' commit. It reads product type, material, size and quantity from the form's controls, so
    ''' those controls must still show the line being deleted when it is called.
    ''' </summary>
    Private Function Apaga_Linha_OP(ByVal LinhaOP As String)
        ' Every later step relies on this transaction. All the exits below after this point call
        ' RollbackTransaction before returning False.
        Dim transactionCreated As Boolean = _modelContext.BeginTransaction()
        If Not transactionCreated Then

            ' Write error to log and show the user a friendly message.
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False

        End If

        ' Loading the line through DocumentoLnTable only checks that it exists and can be read.
        ' The loaded object is not used again after Refresh succeeds.
        Dim documentoLnTable As New DocumentoLnTable(_modelContext, LinhaOP, Nothing)
        Dim lineRefreshed As Boolean = documentoLnTable.Refresh()
        If Not lineRefreshed Then

            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler linha de documento de origem para sinalizar como disponível para reexportação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False

        End If

        Dim sConnection As SqlClient.SqlConnection = Nothing
        Dim sConnectionString As String = My.Settings.BrirobexConnectionString
        Dim sErrorMessage As String = String.Empty

        Dim sSegundaPassagem As SqlClient.SqlCommand
        Dim sSegundaPassagemVerniz As SqlClient.SqlCommand

        Dim Result As Boolean = True

        Dim nProdutoStockAcerto As String = ""

        ' These values are captured before any row is deleted. The stock calls below use them to
        ' rebuild the quantities that the deleted line had moved.
        Dim strReference As String = TpProdTextBox.Text
        Dim strMaterial As String = Vd1.SelectedValue

        Dim strWidth As String = LarguraTextBox.Text
        Dim strHeight As String = AlturaTextBox.Text
        Dim strQty As String = QuantidadeTextBox.Text

        ' Cx1 and Cx2 supply the materials that the VD and VT product types adjust, instead of
        ' Vd1.
        Dim strMaterialCx1 As String = Cx1.SelectedValue
        Dim strMaterialCx2 As String = Cx2.SelectedValue

        Dim m2 As Double

        Dim Stock_Retirado As String = String.Empty
        Dim Msg_Erro As String = ""

        Dim hasResults As Boolean

        Try
            ' This is twice the width plus twice the height, divided by 1000 and rounded to three
            ' decimals. For example, 1250 and 800 give 2.5 + 1.6 = 4.1. Non-numeric text makes
            ' CInt throw, which the outer Catch turns into a rollback and a False result.
            m2 = Math.Round((((CInt(LarguraTextBox.Text) * 2) / 1000) + ((CInt(AlturaTextBox.Text) * 2) / 1000)), 3, MidpointRounding.AwayFromZero)
            hasResults = False
            ' hasResults is reset first and read after the call to detect a failed query. ISNULL
            ' turns a missing value into an empty string. The CLng conversion throws on a
            ' non-numeric LinhaOP before any row is deleted.
            Stock_Retirado = _modelContext.ExecuteScalar("SELECT ISNULL(OFM_StockOut_IDs, '') FROM Documento_Ln WHERE Codigo_Auto = " & CLng(LinhaOP), Nothing, hasResults)

            If Not hasResults Then

                ' Write error to log and show the user a friendly message.
                _modelContext.LogException(_modelContext.LastException)
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter Stock Retirado pela Linha", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            End If

            Dim sqlCmd As SqlClient.SqlCommand
            Dim sqlCmd1 As SqlClient.SqlCommand


            ' The commands reuse the context's own connection, and each is given its transaction,
            ' so their deletes stay inside the transaction opened above.
            sConnection = _modelContext.SqlConnection

            sqlCmd = New SqlClient.SqlCommand
            sqlCmd1 = New SqlClient.SqlCommand

            ' Each command gets the @LinhaOP parameter once. It stays attached while CommandText
            ' is swapped, so the same line key is applied to every statement run by that command.
            sqlCmd.Parameters.AddWithValue("@LinhaOP", If(LinhaOP, String.Empty))
            sqlCmd1.Parameters.AddWithValue("@LinhaOP", If(LinhaOP, String.Empty))

            Msg_Erro = ""
            ' The profile removal runs first, inside the same context and transaction. Its error
            ' text comes back through Msg_Erro and is shown to the user as it is.
            If Not Apaga_Perfil(LinhaOP, _modelContext, Msg_Erro) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show(Msg_Erro, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' The first command runs the deletes keyed on CodLinhaDocumento and Codigo. These
            ' cover the three work-line tables and AGRAVAMENTOS_LINHA.
            sqlCmd.Transaction = _modelContext.SqlTransaction
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = ("DELETE FROM DOCUMENTO_WORK_LN WHERE (CodLinhaDocumento = @LinhaOP)")
            sqlCmd.Connection = sConnection
            sqlCmd.ExecuteNonQuery()

            sqlCmd.Transaction = _modelContext.SqlTransaction
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = ("DELETE FROM DOCUMENTO_WORK_LN_2 WHERE (CodLinhaDocumento = @LinhaOP)")
            sqlCmd.Connection = sConnection
            sqlCmd.ExecuteNonQuery()

            sqlCmd.Transaction = _modelContext.SqlTransaction
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = ("DELETE FROM DOCUMENTO_WORK_LN_3 WHERE (CodLinhaDocumento = @LinhaOP)")
            sqlCmd.Connection = sConnection
            sqlCmd.ExecuteNonQuery()

            sqlCmd.Transaction = _modelContext.SqlTransaction
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = ("DELETE FROM AGRAVAMENTOS_LINHA WHERE (Codigo = @LinhaOP)")
            sqlCmd.Connection = sConnection
            sqlCmd.ExecuteNonQuery()

            sqlCmd1.Transaction = _modelContext.SqlTransaction
            sqlCmd1.CommandType = CommandType.Text
            ' The second command deletes the line row itself and its images. It then flags the
            ' line's export records.
            sqlCmd1.CommandText = ("DELETE FROM DOCUMENTO_LN WHERE (Codigo_Auto = @LinhaOP)")
            sqlCmd1.Connection = sConnection
            sqlCmd1.ExecuteNonQuery()


            sqlCmd1.Transaction = _modelContext.SqlTransaction
            sqlCmd1.CommandType = CommandType.Text
            sqlCmd1.CommandText = ("DELETE FROM IMAGENS_LINHA WHERE (ID_LINHA = @LinhaOP)")
            sqlCmd1.Connection = sConnection
            sqlCmd1.ExecuteNonQuery()


            sqlCmd1.Transaction = _modelContext.SqlTransaction
            sqlCmd1.CommandType = CommandType.Text
            ' Export rows are flagged rather than removed. Only rows that are active and not yet
            ' flagged are touched, so running this again changes nothing.
            sqlCmd1.CommandText = ("UPDATE DocumentExport SET IsDeleted = 1 WHERE (IsActive = 1 AND IsDeleted = 0 AND DLineID = @LinhaOP)")
            sqlCmd1.Connection = sConnection
            sqlCmd1.ExecuteNonQuery()


            If Result = True Then


                Try


                    ' Document types 1, 7, 8, 9, 13, 19, 21, 25 and 45 add stock back. Types 14,
                    ' 16, 20, 22 and 24 subtract it. Type 23 subtracts ordered and available
                    ' stock, and types 3, 5 and 6 add only available stock. Type 4 restores OFM
                    ' stock, and any other type leaves stock unchanged.
                    Select Case lblTipoDoc.Text
                        Case "1", "7", "8", "9", "13", "19", "21", "25", "45"

                            ' PC always moves stock by width, height and quantity. VS does so only
                            ' when VChapaCheckBox is checked, and any other product type changes
                            ' no stock.
                            Select Case strReference
                                Case "PC"
                                    Adicionar_Stock_Fisico(strMaterial, strWidth, strHeight, strQty, strReference)
                                    Adicionar_Stock_Disponivel(strMaterial, strWidth, strHeight, strQty, strReference, LinhaOP)
                                Case "VS"
                                    If VChapaCheckBox.Checked = True Then
                                        Adicionar_Stock_Fisico(strMaterial, strWidth, strHeight, strQty, strReference)
                                        Adicionar_Stock_Disponivel(strMaterial, strWidth, strHeight, strQty, strReference, LinhaOP)
                                    End If
                                ' For VD, the Cx1 material is adjusted with zero dimensions and
                                ' the computed m2 in place of the quantity.
                                Case "VD"
                                    Adicionar_Stock_Fisico(strMaterialCx1, "0", "0", m2, strReference)

                                    Adicionar_Stock_Disponivel(strMaterialCx1, "0", "0", m2, strReference, LinhaOP)

                                ' VT applies the same m2 adjustment to both the Cx1 and Cx2
                                ' materials.
                                Case "VT"

                                    Adicionar_Stock_Fisico(strMaterialCx1, "0", "0", m2, strReference)
                                    Adicionar_Stock_Disponivel(strMaterialCx1, "0", "0", m2, strReference, LinhaOP)

                                    Adicionar_Stock_Fisico(strMaterialCx2, "0", "0", m2, strReference)
                                    Adicionar_Stock_Disponivel(strMaterialCx2, "0", "0", m2, strReference, LinhaOP)

                            End Select

                        Case "14", "16", "20", "22", "24"

                            Select Case strReference
                                Case "PC"
                                    Descontar_Stock_Fisico(strMaterial, strWidth, strHeight, strQty, strReference)
                                    Descontar_Stock_Disponivel(strMaterial, strWidth, strHeight, strQty, strReference, LinhaOP)

                                Case "VS"
                                    If VChapaCheckBox.Checked = True Then
                                        Descontar_Stock_Fisico(strMaterial, strWidth, strHeight, strQty, strReference)
                                        Descontar_Stock_Disponivel(strMaterial, strWidth, strHeight, strQty, strReference, LinhaOP)
                                    End If
                                Case "VD"
                                    ' In this group, VD and VT pass the typed quantity, not m2,
                                    ' unlike the groups that add stock.
                                    Descontar_Stock_Fisico(strMaterialCx1, "0", "0", strQty, strReference)
                                    Descontar_Stock_Disponivel(strMaterialCx1, "0", "0", strQty, strReference, LinhaOP)
                                Case "VT"

                                    Descontar_Stock_Fisico(strMaterialCx1, "0", "0", strQty, strReference)
                                    Descontar_Stock_Disponivel(strMaterialCx1, "0", "0", strQty, strReference, LinhaOP)

                                    Descontar_Stock_Fisico(strMaterialCx2, "0", "0", strQty, strReference)
                                    Descontar_Stock_Disponivel(strMaterialCx2, "0", "0", strQty, strReference, LinhaOP)

                            End Select

                        ' Type 23 does not branch on the product type. It always uses Vd1's
                        ' material and the typed dimensions.
                        Case "23"

                            Descontar_Stock_Encomendado(strMaterial, strWidth, strHeight, strQty)
                            Descontar_Stock_Disponivel(strMaterial, strWidth, strHeight, strQty, strReference, LinhaOP)

                        ' These types restore only available stock. Physical stock is left
                        ' unchanged.
                        Case "3", "5", "6"

                            Select Case strReference
                                Case "PC"

                                    Adicionar_Stock_Disponivel(strMaterial, strWidth, strHeight, strQty, strReference, LinhaOP)
                                Case "VS"
                                    If VChapaCheckBox.Checked = True Then

                                        Adicionar_Stock_Disponivel(strMaterial, strWidth, strHeight, strQty, strReference, LinhaOP)
                                    End If

                                Case "VD"

                                    Adicionar_Stock_Disponivel(strMaterialCx1, "0", "0", m2, strReference, LinhaOP)
                                Case "VT"

                                    Adicionar_Stock_Disponivel(strMaterialCx1, "0", "0", m2, strReference, LinhaOP)

                                    Adicionar_Stock_Disponivel(strMaterialCx2, "0", "0", m2, strReference, LinhaOP)
                            End Select

                        ' The OFM restore runs only when NotasTextBox has text. It uses the
                        ' Stock_Retirado IDs read before the deletes, because the line row no
                        ' longer exists at this point.
                        Case "4"

                            If NotasTextBox.Text.Length > 0 Then

                                Msg_Erro = ""
                                If Not Adicionar_Stock_Fisico_OFM(Stock_Retirado, CLng(LinhaOP), _modelContext, Msg_Erro) Then
                                    _modelContext.LogException(_modelContext.LastException)
                                    _modelContext.RollbackTransaction()
                                    MessageBox.Show(Msg_Erro, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return False
                                End If


                            End If

                    End Select

                Catch ex As Exception

                    ' Write error to log and show the user a friendly message.
                    _modelContext.LogException(ex)
                    ' Any exception thrown by a stock helper lands here. The helper's partial
                    ' changes are then rolled back together with the deletes above.
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Ocorreram erros a atualizar stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False

                End Try


            End If

            ' Deletes and stock changes become permanent only here. A failed commit still attempts
            ' a rollback before returning.
            If Not _modelContext.CommitTransaction() Then

                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            End If

            ' The success message appears only after the commit has succeeded.
            MessageBox.Show("Linha apagada com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            ' This catches failures outside the stock block, such as bad numeric text or a failing
            ' delete, and undoes everything done so far.
            _modelContext.RollbackTransaction()
            MessageBox.Show("Ocorreu um erro ao apagar a linha.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        ' This point is reached only after a successful commit.
        Return True

    End Function


End Class
