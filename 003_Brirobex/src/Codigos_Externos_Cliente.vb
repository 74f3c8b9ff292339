Imports FastReport
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports Brirobex.Model

Partial Public Class Codigos_Externos_Cliente
    Inherits DevComponents.DotNetBar.Office2007Form

    Private CodCliente As String
    Private _modelContext As ModelContext
    Friend WithEvents Cod_AutoTextBox As DevComponents.DotNetBar.Controls.TextBoxX

    Private Function GetDxfStateIds(rows As DataGridViewRowCollection, idColumnName As String) As Dictionary(Of Long, Boolean)
        Dim ids As New Dictionary(Of Long, Boolean)
        For Each row As DataGridViewRow In rows
            Dim entity As New CodExtCliDxfDrawTable(_modelContext, row.Cells(idColumnName).Value, Nothing)
            If (entity.CheckIfExists(False)) Then
                ' Dictionary.Add throws if two rows carry the same id.
                ids.Add(row.Cells(idColumnName).Value, True)
            Else
                ids.Add(row.Cells(idColumnName).Value, False)
            End If
        Next
        Return ids
    End Function

    Private Sub LoadGridDxfStates(rows As DataGridViewRowCollection, idColumnName As String, dxfColumnName As String, dxfStateIds As Dictionary(Of Long, Boolean))
        For Each row As DataGridViewRow In rows
            ' Rows whose id is absent from the map keep their current DXF cell value.
            If (dxfStateIds.ContainsKey(row.Cells(idColumnName).Value)) Then
                row.Cells(dxfColumnName).Value = dxfStateIds(row.Cells(idColumnName).Value)
            End If
        Next
    End Sub

    Private Function GetExternalCodeInUse() As Long
        Dim sqlConnection1 As SqlClient.SqlConnection = Nothing
        Dim cmd As SqlClient.SqlCommand
        Dim result As Long = 0
        Dim connectionString As String = My.Settings.BrirobexConnectionString

        Try
            sqlConnection1 = New SqlClient.SqlConnection(connectionString)

            cmd = New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT COUNT(*) FROM documento_ln dln WHERE dln.CodigoExternoClienteCbId = @CodigoExternoClienteCbId"
            cmd.Parameters.AddWithValue("@CodigoExternoClienteCbId", Cod_AutoTextBox.Text)
            cmd.Connection = sqlConnection1
            sqlConnection1.Open()
            result = cmd.ExecuteScalar()
        Catch ex As Exception
            ' -1 marks a failed query, so callers can tell it apart from a real count of zero.
            result = -1
        Finally
            sqlConnection1.Close()
        End Try
        Return result
    End Function

    Private Sub BtnPriceAdjustmentByGlassType_Click(sender As Object, e As EventArgs) Handles BtnPriceAdjustmentByGlassType.Click

        Dim form As Brirobex.FrmExternalCodesPriceAdjustment
        ' With no customer code, or only blanks, the click does nothing.
        If (Not IsNothing(CodCliente) AndAlso CodCliente.Trim.Length() <> 0) Then
            form = New FrmExternalCodesPriceAdjustment(FrmExternalCodesPriceAdjustment.ExternalCodesType.Simple, CodCliente)
            form.ShowDialog(Me)
        End If

    End Sub
    Private Sub BtnReportsPrice_Click(sender As Object, e As EventArgs) Handles BtnReportsPrice.Click
        Dim report As New Report
        Dim sqlString As String = String.Empty
        ' Single quotes in the customer code are doubled so the value stays inside the SQL string
        ' literal.
        sqlString = "SELECT * FROM Codigos_Externos_Cliente_Cb WHERE Cod_Cliente = '" & Replace(CodCliente, "'", "''") & "' ORDER BY Cod_Cliente, Cod_Externo"

        Try
            report.Load(My.Settings.Reports.ToString & "\Codigos_Externos_Precos.frx")
            ' Every connection stored in the report file is pointed at the application's database,
            ' overriding what the file holds.
            For f As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections(f).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        ' This must run after Load, which would otherwise restore the query saved in the file; it
        ' limits the report to this customer's codes.
        CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = sqlString

        FastReport.Utils.Config.PreviewSettings.Buttons = CType(8191, FastReport.PreviewButtons)
        report.Show()
        report.Dispose()
    End Sub


End Class
