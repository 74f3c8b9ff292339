' Handles three things for the document form: the VAT exemption-regime combo on document lines,
' the delivery address of the current document, and a recursive walk over tree nodes. Exemptions
' are compared as text in the form code + " => " + mention, and every database read builds its
' result in that same shape. A read selects an exemption by finding the combo item whose formatted
' text is equal to the result. Choosing a tree node fills the lines table and then selects that
' line's stored exemption. SelectCmbAddressTo and SaveAddressTo read and write the five AddressTo
' fields of the row under DOCUMENTO_CBBindingSource.Current, and the country list must already be
' loaded before a stored country can be selected.
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each item is shown as "Codigo =&gt; Mencao_Doc", for example "M07 =&gt; " followed by its
    ''' mention text. This is the exact text that the read functions compare against. The M17 row is
    ''' left with the combo's default display.
    ''' </summary>
    Private Sub RIsencaoComboBox_Format(sender As Object, e As System.Windows.Forms.ListControlConvertEventArgs) Handles RIsencaoComboBox.Format
        Dim DataRowView As DataRowView = DirectCast(e.ListItem, DataRowView)
        Dim DataRow As DataRow = DataRowView.Row
        ' Codigo comes back from the row as Object, so a DBNull code does not equal "M17" and is
        ' formatted like any other row.
        If Not DataRow("Codigo").Equals("M17") Then
            e.Value = DataRow("Codigo") & " => " & DataRow("Mencao_Doc")
        End If
    End Sub

    Private Sub AdvTree1_AfterNodeSelect(ByVal sender As Object, ByVal e As DevComponents.AdvTree.AdvTreeNodeEventArgs) Handles AdvTree1.AfterNodeSelect
        ' A selection that was cleared (no node) reads nothing and shows nothing.
        If IsNothing(AdvTree1.SelectedNode) Then Return
        ' RIsencaoCodeDatabaseRead reports its own query failures with a message and returns
        ' False. Because of that, only a thrown exception, such as a cast of non-numeric cell
        ' text, moves the search up one level.
        Try
            ' Cell 11 of the selected node is tried first, then its parent, then its grandparent.
            ' A missing or non-numeric cell throws and moves up one level. If all three fail, the
            ' grid and exemption selection are cleared and an error message is shown.
            DOCUMENTO_LNTableAdapter.FillByCodSelec(Me.BrirobexDataSet.DOCUMENTO_LN, CType(AdvTree1.SelectedNode.Cells.Item(11).Text.ToString(), Long))
            RIsencaoCodeDatabaseRead(CLng(AdvTree1.SelectedNode.Cells(11).Text.ToString))
        Catch
            Try
                DOCUMENTO_LNTableAdapter.FillByCodSelec(Me.BrirobexDataSet.DOCUMENTO_LN, CType(AdvTree1.SelectedNode.Parent.Cells.Item(11).Text.ToString(), Long))
                RIsencaoCodeDatabaseRead(CLng(AdvTree1.SelectedNode.Parent.Cells(11).Text.ToString))
            Catch
                Try
                    DOCUMENTO_LNTableAdapter.FillByCodSelec(Me.BrirobexDataSet.DOCUMENTO_LN, CType(AdvTree1.SelectedNode.Parent.Parent.Cells.Item(11).Text.ToString(), Long))
                    RIsencaoCodeDatabaseRead(CLng(AdvTree1.SelectedNode.Parent.Parent.Cells(11).Text.ToString))
                Catch
                    ' Clearing the table empties the lines shown, and an index of -1 leaves no
                    ' exemption chosen, so no stale values remain after a failed read.
                    Me.BrirobexDataSet.DOCUMENTO_LN.Clear()
                    RIsencaoComboBox.SelectedIndex = -1
                    BrirobexComponents.MessageBox.Show("Erro ao ler linhas do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Selects the default exemption from the client or supplier record, depending on which list
    ''' contains the document type in lblTipoDoc.Text. Returns True only when a combo item matches
    ''' the stored text.
    ''' </summary>
    Private Function SetDefaultRIsencaoComboBoxSelectedValue() As Boolean
        Dim SqlAux As String = String.Empty
        If Brirobex.Model.DocumentoCbTable.TipoDocumentosCliente.Contains(lblTipoDoc.Text) = True Then
            ' The ISNULL calls keep the concatenation from becoming NULL, so any row found gives
            ' text in the item format. A record with no code starts with " => ".
            SqlAux = "SELECT TOP 1 ISNULL(RIsencaoCode, '') + ' => ' + ISNULL(RIsencao, ' ') FROM Clientes WHERE Codigo_Manual = @Codigo_Manual"
        ElseIf Brirobex.Model.DocumentoCbTable.TipoDocumentosFornecedor.Contains(lblTipoDoc.Text) = True Then
            SqlAux = "SELECT TOP 1 ISNULL(RIsencaoCode, '') + ' => ' + ISNULL(RIsencao, ' ') FROM Fornecedores WHERE Codigo_Manual = @Codigo_Manual"
        Else
            BrirobexComponents.MessageBox.Show("Erro ao obter Tipo de Documento para verificação de Regime de Isenção de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        ' CLng runs before the query, so empty or non-numeric client code text throws here instead
        ' of returning False. The number is then passed to a VarChar parameter.
        parameters.Add(New SqlClient.SqlParameter("@Codigo_Manual", SqlDbType.VarChar, 10), CLng(Cod_ClienteTextBox.Text))
        Dim ok As Boolean = False
        Dim result As Object = _modelContext.ExecuteScalar(SqlAux, parameters, ok)
        ' When the query fails or returns no value, the current selection is left untouched.
        If ok = False Or IsNothing(result) = True Then
            BrirobexComponents.MessageBox.Show("Erro ao ler código de Regime de Isenção!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Dim selectedFound As Boolean = False
        ' The match needs the stored RIsencao text to equal the item's Mencao_Doc, not only the
        ' code. For example, "M10 => abc" matches only the item with Codigo "M10" and Mencao_Doc
        ' "abc". With no match, the selection stays as it was and the function returns False.
        For Each e As Object In RIsencaoComboBox.Items
            Dim drv As DataRowView = e
            If result.ToString.Equals(CStr(drv("Codigo")) & " => " & CStr(drv("Mencao_Doc"))) = True Then
                RIsencaoComboBox.SelectedItem = e
                selectedFound = True
                Exit For
            End If
        Next

        Return selectedFound
    End Function

    ''' <summary>
    ''' Returns the selected exemption code only after it is confirmed against Isencoes_Iva; in
    ''' every other case it returns Nothing.
    ''' </summary>
    Public Function RIsencaoCodeFromRIsencaoComboBox() As String
        Dim RIsencaoCode As String = Nothing
        Dim RIsencaoCheckedCode As String = Nothing

        If IsNothing(RIsencaoComboBox.SelectedValue) = False Then
            ' A SelectedValue of a single space stands directly for code M17.
            If RIsencaoComboBox.SelectedValue.ToString = " " Then
                RIsencaoCode = "M17"
            ElseIf RIsencaoComboBox.Text.IndexOf("=>") > 1 Then
                Dim test As String() = RIsencaoComboBox.Text.Split("=")
                If test.Length = 2 AndAlso test(0).Trim.Length <= 4 Then
                    RIsencaoCode = test(0).Trim
                End If
            End If
        End If

        ' Check user selected Option
        If IsNothing(RIsencaoCode) = False AndAlso RIsencaoCode.Trim.Length > 0 Then
            ' The code is accepted only if its stored Mencao_Doc, trimmed, equals the combo's
            ' trimmed SelectedValue. For M17, SelectedValue " " trims to empty text, so it is
            ' confirmed only when that row's Mencao_Doc is blank.
            Dim SqlAux As String = "SELECT TOP 1 Mencao_Doc FROM Isencoes_Iva WHERE Codigo = @Codigo"
            Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
            parameters.Add(New SqlClient.SqlParameter("@Codigo", SqlDbType.VarChar, 4), RIsencaoCode)
            Dim ok As Boolean = False
            Dim result As Object = Me._modelContext.ExecuteScalar(SqlAux, parameters, ok)
            If ok = True AndAlso IsNothing(result) = False AndAlso RIsencaoComboBox.SelectedValue.ToString.Trim.Equals(result.ToString.Trim) = True Then
                RIsencaoCheckedCode = RIsencaoCode
            End If
        End If

        If IsNothing(RIsencaoCheckedCode) = True Then
            Return Nothing
        ElseIf RIsencaoCheckedCode.Trim.Length = 0 Then
            Return Nothing
        Else
            Return RIsencaoCheckedCode.Trim
        End If
    End Function


    ''' <summary>
    ''' Writes the code to one document line chosen by Codigo_Auto. Returns True only when exactly
    ''' one row is affected, so an unknown id or a failed command returns False.
    ''' </summary>
    Public Function RIsencaoCodeDatabaseUpdate(ByVal documentoLnID As Long, ByVal rIsencaoCode As String) As Boolean
        Dim SqlAux As String = "UPDATE Documento_Ln SET RIsencaoCode = @rIsencaoCode WHERE Codigo_Auto = @Codigo_Auto"
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("@rIsencaoCode", SqlDbType.VarChar, 4), rIsencaoCode)
        parameters.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt, 10), documentoLnID)
        Dim ok As Boolean = False
        Dim affectedRows As Long = Me._modelContext.ExecuteNonQuery(SqlAux, parameters, ok)
        If ok = True And affectedRows = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Works like SetDefaultRIsencaoComboBoxSelectedValue, but reads the code and text stored on
    ''' the document line itself.
    ''' </summary>
    Public Function RIsencaoCodeDatabaseRead(ByVal documentoLnID As Long) As Boolean
        Dim SqlAux As String = "SELECT TOP 1 ISNULL(RIsencaoCode, '') + ' => ' + ISNULL(RIsencao, ' ') FROM Documento_Ln WHERE Codigo_Auto = @Codigo_Auto"
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameters.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), documentoLnID)
        Dim ok As Boolean = False
        Dim resultQry As Object = Me._modelContext.ExecuteScalar(SqlAux, parameters, ok)
        If ok = False Or IsNothing(resultQry) = True Then
            BrirobexComponents.MessageBox.Show("Erro ao ler código de Regime de Isenção!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Dim selectedFound As Boolean = False
        For Each e As Object In RIsencaoComboBox.Items
            Dim drv As DataRowView = e
            If resultQry.ToString.Equals(CStr(drv("Codigo")) & " => " & CStr(drv("Mencao_Doc"))) = True Then
                RIsencaoComboBox.SelectedItem = e
                selectedFound = True
                Exit For
            End If
        Next

        Return selectedFound
    End Function

#Region "Dados de Envio"

    ''' <summary>
    ''' The data source is cleared first, so a failed or empty country list leaves the combo empty
    ''' and returns False.
    ''' </summary>
    Private Function LoadCmbCmbAddressToCountries() As Boolean
        Me.CmbAddressTo_Country.DataSource = Nothing
        Dim contextPaises As New Model.EntityContext(Of Model.PaisesTable)(Me._modelContext, New Model.PaisesTable(Me._modelContext, Nothing, Nothing))
        Dim listPaises As Dictionary(Of String, Model.PaisesTable) = contextPaises.List(New Dictionary(Of String, Object), New Dictionary(Of String, String) From {{"Nome", "ASC"}}, Nothing)
        If IsNothing(listPaises) = True Then
            Return False
        ElseIf listPaises.Count = 0 Then
            Return False
        End If

        ' Countries are keyed by ISO because that key is what SaveAddressTo stores. Rows with a
        ' blank ISO are dropped, and a duplicate ISO would make Dictionary.Add throw.
        Dim listPaisesFiltered As New Dictionary(Of String, Model.PaisesTable)
        For Each pais As Model.PaisesTable In listPaises.Values
            If String.IsNullOrWhiteSpace(pais.ISO) = False Then
                listPaisesFiltered.Add(pais.ISO, pais)
            End If
        Next

        With Me.CmbAddressTo_Country
            ' The combo shows "Value" and returns "Key" as SelectedValue, and that key is what
            ' gets saved as AddressTo_Country.
            .DataSource = Model.EntityContext(Of Model.PaisesTable).KeyValueDataSource(listPaisesFiltered, "ISO", "Nome", True)
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
        Return True
    End Function

    ''' <summary>
    ''' All fields are blanked before the guards run, so a missing context, row or document leaves
    ''' an empty form. Codigo is checked for DBNull, but the id that is read is Codigo_Auto.
    ''' </summary>
    Private Function SelectCmbAddressTo() As Boolean
        Me.TxtAddressTo_Name.Text = String.Empty
        Me.TxtAddressTo_Detail.Text = String.Empty
        Me.TxtAddressTo_City.Text = String.Empty
        Me.TxtAddressTo_PostalCode.Text = String.Empty
        Me.CmbAddressTo_Country.SelectedValue = String.Empty

        If IsNothing(Me._modelContext) = True Then
            Return False
        ElseIf IsNothing(Me.DOCUMENTO_CBBindingSource.Current) = True Then
            Return False
        ElseIf IsDBNull(Me.DOCUMENTO_CBBindingSource.Current("Codigo")) = True Then
            Return False
        End If

        Dim documentoId As Long = CLng(Me.DOCUMENTO_CBBindingSource.Current("Codigo_Auto").ToString)
        Dim Documento As New Model.DocumentoCbTable(Me._modelContext, documentoId, Nothing)
        If Documento.Refresh() = False Then
            BrirobexComponents.MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Only non-blank stored values overwrite the cleared fields.
        If String.IsNullOrWhiteSpace(Documento.AddressTo_Name) = False Then
            Me.TxtAddressTo_Name.Text = Documento.AddressTo_Name
        End If

        If String.IsNullOrWhiteSpace(Documento.AddressTo_Detail) = False Then
            Me.TxtAddressTo_Detail.Text = Documento.AddressTo_Detail
        End If

        If String.IsNullOrWhiteSpace(Documento.AddressTo_City) = False Then
            Me.TxtAddressTo_City.Text = Documento.AddressTo_City
        End If

        If String.IsNullOrWhiteSpace(Documento.AddressTo_PostalCode) = False Then
            Me.TxtAddressTo_PostalCode.Text = Documento.AddressTo_PostalCode
        End If

        If String.IsNullOrWhiteSpace(Documento.AddressTo_Country) = False Then
            Me.CmbAddressTo_Country.SelectedValue = Documento.AddressTo_Country
        End If

        Return True
    End Function

    ''' <summary>
    ''' Uses the same guards and reload as SelectCmbAddressTo. All five fields are reset to Nothing
    ''' and then refilled with trimmed non-empty input, so a blank box is stored as Nothing, never
    ''' as empty text.
    ''' </summary>
    Private Function SaveAddressTo() As Boolean
        If IsNothing(Me._modelContext) = True Then
            Return False
        ElseIf IsNothing(Me.DOCUMENTO_CBBindingSource.Current) = True Then
            Return False
        ElseIf IsDBNull(Me.DOCUMENTO_CBBindingSource.Current("Codigo")) = True Then
            Return False
        End If

        Dim documentoId As Long = CLng(Me.DOCUMENTO_CBBindingSource.Current("Codigo_Auto").ToString)
        Dim Documento As New Model.DocumentoCbTable(Me._modelContext, documentoId, Nothing)
        If Documento.Refresh() = False Then
            BrirobexComponents.MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Documento.AddressTo_Name = Nothing
        Documento.AddressTo_Detail = Nothing
        Documento.AddressTo_PostalCode = Nothing
        Documento.AddressTo_City = Nothing
        Documento.AddressTo_Country = Nothing

        If Me.TxtAddressTo_Name.Text.Trim.Length > 0 Then
            Documento.AddressTo_Name = Me.TxtAddressTo_Name.Text.Trim
        End If
        If Me.TxtAddressTo_Detail.Text.Trim.Length > 0 Then
            Documento.AddressTo_Detail = Me.TxtAddressTo_Detail.Text.Trim
        End If
        If Me.TxtAddressTo_PostalCode.Text.Trim.Length > 0 Then
            Documento.AddressTo_PostalCode = Me.TxtAddressTo_PostalCode.Text.Trim
        End If
        If Me.TxtAddressTo_City.Text.Trim.Length > 0 Then
            Documento.AddressTo_City = Me.TxtAddressTo_City.Text.Trim
        End If

        ' The country is taken from the ISO key set up in LoadCmbCmbAddressToCountries. With
        ' nothing selected, it stays Nothing.
        If String.IsNullOrWhiteSpace(CType(Me.CmbAddressTo_Country.SelectedValue, String)) = False Then
            Documento.AddressTo_Country = CType(Me.CmbAddressTo_Country.SelectedValue, String)
        End If

        ' Only the five named address fields are passed to Save, so no other column of the
        ' reloaded document is listed for writing.
        Dim resultSave As Object = Documento.Save("AddressTo_Name", "AddressTo_Detail", "AddressTo_PostalCode", "AddressTo_City", "AddressTo_Country")
        If resultSave = False Then
            BrirobexComponents.MessageBox.Show("Erro ao Gravar Dados de Envio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Venda Funcs"

    Structure LastWorks
        Public CodWrk As String
        Public CodVd As String
        Public PrecoWrk As Double
    End Structure

    ''' <summary>
    ''' Walks the tree depth-first, yielding each node before its children, at any depth. For root A
    ''' with children B and C, where B has child D, the order is A, B, D, C. Nodes are produced
    ''' lazily as the caller enumerates.
    ''' </summary>
    Private Shared Iterator Function AllNodes(ByVal nodes As DevComponents.AdvTree.NodeCollection) As System.Collections.IEnumerable
        For i As Integer = 0 To nodes.Count - 1
            Dim node As DevComponents.AdvTree.Node = nodes(i)
            Yield node
            ' The count check skips starting a recursive enumerator for a node that has no
            ' children.
            If node.Nodes.Count > 0 Then
                For Each child As DevComponents.AdvTree.Node In AllNodes(node.Nodes)
                    Yield child
                Next
            End If
        Next
    End Function

#End Region

End Class
