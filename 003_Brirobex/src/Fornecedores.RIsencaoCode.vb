' Partial form code that stores and loads a supplier's exemption-regime code through _modelContext
' using parameterized SQL keyed on Codigo_Manual, and syncs RIsencaoComboBox with the stored
' value. RIsencaoCodeDatabaseUpdate writes the code, and RIsencaoCodeDatabaseRead reads it back
' and picks the matching combo item. The NewFornecedor flag decides whether that item comes from
' the database or from a fixed default. Both methods treat tError being True as success.
Partial Public Class Fornecedores
    Inherits DevComponents.DotNetBar.Office2007Form

    Private NewFornecedor As Boolean
    Private _modelContext As Model.ModelContext
#Region "RIsencao"

    ''' <summary>
    ''' A trimmed Codigo_ManualTextBox value of 1–10 characters that is numeric and between 1 and
    ''' 999999999 replaces the codigoManual argument; for example " 0042 " becomes "0042".
    ''' </summary>
    Public Function RIsencaoCodeDatabaseUpdate(Optional ByVal codigoManual As String = Nothing, Optional ByVal rIsencaoCode As String = Nothing) As Boolean
        If (Me.Codigo_ManualTextBox.Text.Trim.Length > 0 And Me.Codigo_ManualTextBox.Text.Trim.Length <= 10) _
        AndAlso IsNumeric(Me.Codigo_ManualTextBox.Text.Trim) AndAlso (CLng(Me.Codigo_ManualTextBox.Text.Trim) > 0 And CLng(Me.Codigo_ManualTextBox.Text.Trim) <= 999999999) Then
            codigoManual = Me.Codigo_ManualTextBox.Text.Trim
        End If
        ' Otherwise the argument is kept, and if it is not numeric nothing is written.
        If Not IsNumeric(codigoManual) Then Return False
        Dim sqlString As String
        Dim sqlParameters As Dictionary(Of SqlClient.SqlParameter, Object)
        'Actualiza Codigo RIsencao
        sqlString = "UPDATE Fornecedores SET RIsencaoCode = @rIsencaoCode WHERE Codigo_Manual = @Codigo_Manual"
        sqlParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        sqlParameters.Add(New SqlClient.SqlParameter("@rIsencaoCode", SqlDbType.VarChar, 4), rIsencaoCode)
        sqlParameters.Add(New SqlClient.SqlParameter("@Codigo_Manual", SqlDbType.VarChar, 10), codigoManual)
        Dim tError As Boolean = False
        Dim result As Long = _modelContext.ExecuteNonQuery(sqlString, sqlParameters, tError)
        ' Returns True only when the call succeeds and exactly one row changed, so both no match
        ' and duplicate Codigo_Manual rows give False.
        If tError And result = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function RIsencaoCodeDatabaseRead(Optional ByVal codigoManual As String = Nothing) As Boolean
        Dim sqlString As String
        Dim sqlParameters As Dictionary(Of SqlClient.SqlParameter, Object)
        ' Nulls become '' and ' ', so a code "M05" with a null RIsencao yields "M05 =>  " (two
        ' spaces after the arrow).
        sqlString = "SELECT TOP 1 ISNULL(RIsencaoCode, '') + ' => ' + ISNULL(RIsencao, ' ') FROM Fornecedores WHERE Codigo_Manual = @Codigo_Manual"
        sqlParameters = New Dictionary(Of SqlClient.SqlParameter, Object)
        sqlParameters.Add(New SqlClient.SqlParameter("@Codigo_Manual", SqlDbType.VarChar, 10), codigoManual)
        Dim tError As Boolean = False
        Dim result As Object = _modelContext.ExecuteScalar(sqlString, sqlParameters, tError)
        If Not tError Then
            BrirobexComponents.MessageBox.Show("Erro ao ler código de Regime de Isenção!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Dim tResult As Boolean = False
        ' New suppliers ignore the query result and default to the item with Codigo "M17".
        If NewFornecedor Then
            For Each it As Object In Me.RIsencaoComboBox.Items
                If CType(it, DataRowView)("Codigo") = "M17" Then
                    Me.RIsencaoComboBox.SelectedItem = it
                    tResult = True
                    Exit For
                End If
            Next
        Else
            For Each it As Object In Me.RIsencaoComboBox.Items
                Dim vt As DataRowView = CType(it, DataRowView)
                ' Rebuilds the same "Codigo => Mencao_Doc" text to compare, so a Nothing result or
                ' no match leaves the selection unchanged and returns False.
                If Not IsNothing(result) AndAlso result.ToString.Equals(vt("Codigo") & " => " & vt("Mencao_Doc")) Then
                    Me.RIsencaoComboBox.SelectedItem = it
                    tResult = True
                    Exit For
                End If
            Next
        End If
        Return tResult
    End Function

#End Region
End Class
