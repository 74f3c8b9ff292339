' Part of a stock form that reads the company's tax registration number from the database and,
' after the user confirms, zeroes the closing stock value of active grid rows left blank.
Partial Public Class ComunicaStocks
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The first column of the first EMPRESA row is returned; any exception is swallowed, so a
    ''' failed query yields an empty string.
    ''' </summary>
    Private Function Get_NIF_Empresa() 'nr Identificação Fiscal
        Dim Cn As SqlClient.SqlConnection = Nothing
        Dim ResulReturn As String = String.Empty
        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            Cn = New SqlClient.SqlConnection(Connection)
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = "SELECT TAXREGISTRATIONNUMBER FROM EMPRESA"
            Cmd.Connection = Cn
            Cn.Open()
            ResulReturn = Cmd.ExecuteScalar()
        Catch ex As Exception

        Finally
            Cn.Close()
        End Try
        Return ResulReturn
    End Function

    Private Sub BtnFillEmptyValues_Click(sender As System.Object, e As System.EventArgs) Handles BtnFillEmptyValues.Click
        'Coloca a zero todos os preços indeterminados
        If BrirobexComponents.MessageBox.Show("Pretende colocar a zero todos os preços indeterminados?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            For Each DataRowX As DataGridViewRow In DataGridViewX1.Rows
                ' Only active rows whose closing value is blank or whitespace qualify.
                If DataRowX.Cells("IsActive").Value = True And DataRowX.Cells("ClosingStockValue").Value.ToString.Trim.Length = 0 Then
                    'Atualiza campo
                    If ChkAmount.Checked Then
                        ' The first failed update stops the loop, leaving rows already zeroed as
                        ' they are.
                        If Not UpdateDataGridRowValue(DataRowX.Index, Math.Round(0D, 3)) Then
                            Exit Sub
                        End If
                    End If
                End If
            Next
        End If
    End Sub

End Class
