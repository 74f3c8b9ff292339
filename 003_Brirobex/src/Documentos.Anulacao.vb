Imports System.Data.SqlClient

' Checks and actions of the document deletion (Documentos.DeleteFactura): whether a document was
' exported onward or paid, the voiding of an issued document and the deletion of one that was not
' issued. The export checks follow Verifica_ORC_Exportada (Documentos.Exportadas): each counts the
' documents of that code exported to any type other than their own.
Partial Public Class Documentos

    Private Shared ReadOnly ExportFlags() As String = {"GRM", "GT", "GTO", "OP", "OPNC", "OPM", "OPMT", "NTD", "NTC", "VND", "FR", "DEV", "EMP", "ENC", "FT", "NC", "FTA", "NTCA"}

    ''' <summary>
    ''' How many documents with this code have an export flag set other than the one named.
    ''' </summary>
    Private Function Conta_Exportacoes(ByVal CodDocumento As String, ByVal ProprioTipo As String) As Integer
        Dim flags As New List(Of String)
        For Each flag As String In ExportFlags
            If flag <> ProprioTipo Then flags.Add("ISNULL(EXPORT_" & flag & ", 0) = 1")
        Next
        Return CInt(Doc_Double(Doc_Scalar("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE CODIGO = @p0 AND (" & String.Join(" OR ", flags.ToArray) & ")", If(CodDocumento, ""))))
    End Function

    Private Function Verifica_FAC_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "FT")
    End Function

    Private Function Verifica_FTAD_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "FTA")
    End Function

    Private Function Verifica_NCAD_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "NTCA")
    End Function

    Private Function Verifica_OPA_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "OP")
    End Function

    Private Function Verifica_OPM_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "OPM")
    End Function

    Private Function Verifica_OPNC_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "OPNC")
    End Function

    Private Function Verifica_OPMT_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "OPMT")
    End Function

    Private Function Verifica_GRM_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "GRM")
    End Function

    Private Function Verifica_GT_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "GT")
    End Function

    Private Function Verifica_GTO_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "GTO")
    End Function

    Private Function Verifica_NTD_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "NTD")
    End Function

    Private Function Verifica_NTC_Exportada(ByVal CodDocumento As String) As Integer
        Return Conta_Exportacoes(CodDocumento, "NTC")
    End Function

    ''' <summary>
    ''' True when the invoice is settled (DOCUMENTO_CB.Liquidado).
    ''' </summary>
    Private Function Verifica_Recibo_Pago(ByVal CodDocumento As String) As Boolean
        Return Doc_Boolean(Doc_Scalar("SELECT TOP 1 Liquidado FROM DOCUMENTO_CB WHERE Codigo = @p0", If(CodDocumento, "")))
    End Function

    ''' <summary>
    ''' How many receipt lines have paid part of the invoice.
    ''' </summary>
    Private Function Verifica_Sub_Recibo_Pago(ByVal CodDocumento As String) As Integer
        Return CInt(Doc_Double(Doc_Scalar("SELECT COUNT(*) FROM PAGAMENTO_AUTO_CLI_LN WHERE Cod_Recibo = @p0 AND ISNULL(VPago, 0) > 0", If(CodDocumento, ""))))
    End Function

    ''' <summary>
    ''' Voids an issued document: it stays, with the state "A" (anulado), and the list is
    ''' refreshed.
    ''' </summary>
    Private Sub Anula_Documento(ByVal CodDocumento As String)
        If Doc_Execute("UPDATE DOCUMENTO_CB SET InvoiceStatus = 'A' WHERE Codigo = @p0", If(CodDocumento, "")) < 0 Then
            MessageBox.Show("Erro ao anular documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ToolStripButton2_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Deletes a document that was never issued, with its lines, their jobs, surcharges,
    ''' profiles and the document's job header, in one transaction; then refreshes the list.
    ''' </summary>
    Private Sub Apaga_Ordem(ByVal CodDocumento As String, ByVal CodigoAuto As String)
        Try
            Using connection As New SqlConnection(My.Settings.BrirobexConnectionString)
                connection.Open()
                Using transaction As SqlTransaction = connection.BeginTransaction()
                    Using command As New SqlCommand(
                        "DELETE FROM DOCUMENTO_WORK_LN WHERE CodLinhaDocumento IN (SELECT Codigo_Auto FROM DOCUMENTO_LN WHERE Codigo = @Id) " &
                        "DELETE FROM DOCUMENTO_WORK_LN_2 WHERE CodLinhaDocumento IN (SELECT Codigo_Auto FROM DOCUMENTO_LN WHERE Codigo = @Id) " &
                        "DELETE FROM DOCUMENTO_WORK_LN_3 WHERE CodLinhaDocumento IN (SELECT Codigo_Auto FROM DOCUMENTO_LN WHERE Codigo = @Id) " &
                        "DELETE FROM AGRAVAMENTOS_LINHA WHERE Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_LN WHERE Codigo = @Id) " &
                        "DELETE FROM PERFIL_VD_DOCUMENTO WHERE Codigo IN (SELECT Codigo_Auto FROM DOCUMENTO_LN WHERE Codigo = @Id) " &
                        "DELETE FROM DOCUMENTO_WORK_CB WHERE CodDocumento = @Codigo " &
                        "DELETE FROM DOCUMENTO_B WHERE Codigo = @Id " &
                        "DELETE FROM DOCUMENTO_LN WHERE Codigo = @Id " &
                        "DELETE FROM DOCUMENTO_CB WHERE Codigo_Auto = @Id AND ISNULL(Emitir, 0) = 0", connection, transaction)
                        command.Parameters.AddWithValue("@Id", CLng(Val(CodigoAuto)))
                        command.Parameters.AddWithValue("@Codigo", If(CodDocumento, ""))
                        command.ExecuteNonQuery()
                    End Using
                    transaction.Commit()
                End Using
            End Using
        Catch ex As Exception
            LogException(ex)
            MessageBox.Show("Erro ao eliminar documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        ToolStripButton2_Click(Nothing, Nothing)
    End Sub

End Class
