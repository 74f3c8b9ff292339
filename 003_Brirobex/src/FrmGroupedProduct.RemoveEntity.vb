' Deletes a grouped product and edits its three nested levels on the form: body lines, detail
' lines under each body, and work lines under each detail. RemoveEntity deletes the stored header
' and all of its descendants inside one ModelContext transaction, removing the deepest level
' first. The three private _Remove methods work only on the in-memory dictionaries and grids. Each
' one removes the child lines whose STag equals the parent's SUUID, then reselects a row.
' UpdateEntity and the private _Update methods set which groups, buttons and inputs are enabled or
' visible, so only one level is edited at a time.
Imports System.Collections.Specialized
Imports Brirobex.BLL
Imports Brirobex.Model
Imports Brirobex.View
Imports Brirobex.Controller
Imports BrirobexComponents

Partial Public Class FrmGroupedProduct
    Inherits FrmSimpleMasterDetail

    ''' <summary>
    ''' Returns False when the licence check fails or the user declines, before any transaction is
    ''' opened. It returns Nothing on any failure after BeginTransaction, and True once the commit
    ''' succeeds.
    ''' </summary>
    Protected Overrides Function RemoveEntity() As Boolean?


        'Validar licença de utilização
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' The default button is No (Button2), so pressing Enter does not delete.
        If Not (MessageBox.Show(_locRM.GetString("Remove_Current_Entity"), Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then
            Return False
        End If

        Dim bodyDictionary As OrderedDictionary = Nothing
        Dim detailDictionary As OrderedDictionary = Nothing
        Dim workDictionary As OrderedDictionary = Nothing

        'Begining transaction
        If Not ModelContext.BeginTransaction Then
            MessageAndLog(_locRM.GetString("Error_Begining_Transaction"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            Return Nothing
        End If

        ' Entity is cast directly to GroupedProductHeaderTable, so this override expects the
        ' form's entity to be of that type.
        bodyDictionary = CType(Entity, GroupedProductHeaderTable).GetLinesAsOrderedDictionary()

        If IsNothing(bodyDictionary) Then
            ModelContext.RollbackTransaction()
            MessageAndLog(_locRM.GetString("Error_Loading_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            Return Nothing
        End If

        ' Deletion goes bottom-up: works, then the detail that owns them, then the body, and the
        ' header last. Each lower level is loaded and deleted before its parent's Delete call.
        ' Every failure path calls RollbackTransaction before returning, so a partial cascade is
        ' not committed.
        For Each tableBody As GroupedProductBodyTable In bodyDictionary.Values

            detailDictionary = tableBody.GetLinesAsOrderedDictionary()
            If IsNothing(detailDictionary) Then
                ModelContext.RollbackTransaction()
                MessageAndLog(_locRM.GetString("Error_Loading_Products"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                Return Nothing
            End If

            For Each tableDetail As GroupedProductDetailTable In detailDictionary.Values
                workDictionary = tableDetail.GetLinesAsOrderedDictionary()
                If IsNothing(workDictionary) Then
                    ModelContext.RollbackTransaction()
                    MessageAndLog(_locRM.GetString("Error_Loading_Works"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                    Return Nothing
                End If

                For Each tableWork As GroupedProductWorkTable In workDictionary.Values()
                    If Not tableWork.Delete Then
                        ModelContext.RollbackTransaction()
                        MessageAndLog(_locRM.GetString("Error_Deleting_Work"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                        Return Nothing
                    End If
                Next

                If Not tableDetail.Delete Then
                    ModelContext.RollbackTransaction()
                    MessageAndLog(_locRM.GetString("Error_Deleting_Product"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                    Return Nothing
                End If
            Next

            If Not tableBody.Delete Then
                ModelContext.RollbackTransaction()
                MessageAndLog(_locRM.GetString("Error_Deleting_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                Return Nothing
            End If
        Next

        If Not Entity.Delete() Then
            ModelContext.RollbackTransaction()
            MessageAndLog(_locRM.GetString("Error_Deleting_Entity"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            Return Nothing
        End If

        'Commit transaction
        If Not ModelContext.CommitTransaction() Then
            ' Rollback is still requested after a failed commit, so the transaction does not stay
            ' open.
            ModelContext.RollbackTransaction()
            MessageAndLog(_locRM.GetString("Error_Committing_Transaction"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            Return Nothing
        End If

        Return True
    End Function

    ''' <summary>
    ''' Removes the selected body line from _bodyEntities and DgvBodyMaster. It also removes every
    ''' detail whose STag is the body's SUUID, and every work whose STag is one of those details'
    ''' SUUIDs. These removals happen only in memory and in the grids.
    ''' </summary>
    Private Function _RemoveBodyEntity() As Boolean

        Dim removeRow As DataGridViewRow = DgvBodyMaster.CurrentRow
        If IsNothing(removeRow) Then
            Return False
        End If

        Dim removeRowIndex As Integer = removeRow.Index
        If (removeRowIndex < 0) Then
            Return False
        End If

        'Get the SUUID in the selected Row
        Dim removeSUUID As Object = GetIDFromDataGridView(DgvBodyMaster, "GroupedProductBodySUUID", Nothing)
        If (IsNothing(removeSUUID)) Then
            Return False
        End If

        For Each entityPair As DictionaryEntry In _bodyEntities

            ' Values are compared late-bound through DictionaryEntry.Value, so each stored value
            ' must expose SUUID and STag members.
            If (entityPair.Value.SUUID = removeSUUID) Then

                ' Despite the name, this list collects keys of detail entries. They are removed
                ' after the enumeration of _detailEntities ends, because removing an entry during
                ' For Each would invalidate the enumerator.
                Dim workTagList As List(Of String) = New List(Of String)

                For Each work As DictionaryEntry In _detailEntities

                    If (work.Value.STag = entityPair.Value.SUUID) Then
                        ' Keys of works belonging to the current detail are gathered first and
                        ' removed afterwards, for the same enumerator reason.
                        Dim workList As List(Of String) = New List(Of String)
                        For Each workWork As DictionaryEntry In _workEntities
                            If (workWork.Value.STag = work.Value.SUUID) Then
                                workList.Add(workWork.Key)
                            End If
                        Next

                        For Each workItem As String In workList
                            _workEntities.Remove(workItem)
                        Next

                        ' Grid rows are also collected before removal, because removing from
                        ' DgvWorkMaster.Rows while iterating it would skip or break rows.
                        Dim rowListToDeleteWorkMaster As List(Of DataGridViewRow) = New List(Of DataGridViewRow)

                        For Each rowWork As DataGridViewRow In DgvWorkMaster.Rows

                            Dim WorkSTag As Object = GetIDFromDataGridView(DgvWorkMaster, "GroupedProductWorkSTag", rowWork)
                            If (IsNothing(WorkSTag)) Then
                                ' A work row without a tag ends the method here with False.
                                ' Removals already made stay in place, and the grid is not
                                ' reselected.
                                Return False
                            End If

                            If (WorkSTag = work.Value.SUUID) Then
                                rowListToDeleteWorkMaster.Add(rowWork)
                            End If

                        Next

                        For Each rowDelete As DataGridViewRow In rowListToDeleteWorkMaster
                            DgvWorkMaster.Rows.Remove(rowDelete)
                        Next

                        workTagList.Add(work.Key)

                    End If
                Next

                For Each workToDelete As String In workTagList
                    _detailEntities.Remove(workToDelete)
                Next

                Dim rowListToDeleteDetailMaster As List(Of DataGridViewRow) = New List(Of DataGridViewRow)

                ' Detail rows are matched against the body's SUUID, the same parent link used for
                ' the dictionary removal above.
                For Each rowDetail As DataGridViewRow In DgvDetailMaster.Rows

                    Dim detailSTag As Object = GetIDFromDataGridView(DgvDetailMaster, "GroupedProductDetailSTag", rowDetail)
                    If (IsNothing(detailSTag)) Then
                        Return False
                    End If

                    If (detailSTag = entityPair.Value.SUUID) Then
                        rowListToDeleteDetailMaster.Add(rowDetail)
                    End If

                Next

                For Each rowDelete As DataGridViewRow In rowListToDeleteDetailMaster
                    DgvDetailMaster.Rows.Remove(rowDelete)
                Next

                ' Removing from _bodyEntities inside its own For Each is followed immediately by
                ' Exit For, so the enumerator is never advanced after the change.
                _bodyEntities.Remove(entityPair.Key)
                DgvBodyMaster.Rows.Remove(DgvBodyMaster.CurrentRow)
                Exit For
            End If
        Next

        'Update grid

        DgvBodyMaster.ClearSelection()

        If DgvBodyMaster.Rows.Count = 0 Then
            _ClearBodyEntityForm()
        Else
            ' This reduces to removeRowIndex < remaining count. Example with 4 rows: removing
            ' index 1 leaves 3 rows, 0 < 2 holds, and the first row is selected. Removing index 3
            ' leaves 3 rows, 2 < 2 fails, and row 2 (the new last row) is selected. So only
            ' removing the last row moves the selection to its predecessor.
            If ((removeRowIndex - 1) < DgvBodyMaster.Rows.Count - 1) Then
                DgvBodyMaster.CurrentCell = DgvBodyMaster.Rows(0).Cells("GroupedProductBodyProductType")
                DgvBodyMaster.Rows(0).Selected = True
            Else
                DgvBodyMaster.CurrentCell = DgvBodyMaster.Rows(removeRowIndex - 1).Cells("GroupedProductBodyProductType")
                DgvBodyMaster.Rows(removeRowIndex - 1).Selected = True
            End If
        End If


        Return True

    End Function


    ''' <summary>
    ''' Removes the selected detail from _detailEntities and DgvDetailMaster, together with its
    ''' works (works whose STag equals the detail's SUUID). The same collect-then-remove pattern and
    ''' reselection rule as _RemoveBodyEntity apply.
    ''' </summary>
    Private Function _RemoveDetailEntity() As Boolean

        Dim removeRow As DataGridViewRow = DgvDetailMaster.CurrentRow
        If IsNothing(removeRow) Then
            Return False
        End If

        Dim removeRowIndex As Integer = removeRow.Index
        If (removeRowIndex < 0) Then
            Return False
        End If

        'Get the SUUID in the selected Row
        Dim removeSUUID As Object = GetIDFromDataGridView(DgvDetailMaster, "GroupedProductDetailSUUID", Nothing)
        If (IsNothing(removeSUUID)) Then
            Return False
        End If

        For Each entityPair As DictionaryEntry In _detailEntities

            If (entityPair.Value.SUUID = removeSUUID) Then

                ' Holds keys of work entries. They are removed only after enumeration of
                ' _workEntities finishes.
                Dim workTagList As List(Of String) = New List(Of String)

                For Each work As DictionaryEntry In _workEntities
                    If (work.Value.STag = entityPair.Value.SUUID) Then
                        workTagList.Add(work.Key)
                    End If
                Next

                For Each workToDelete As String In workTagList
                    _workEntities.Remove(workToDelete)
                Next

                Dim rowListToDeleteWorkMaster As List(Of DataGridViewRow) = New List(Of DataGridViewRow)

                For Each rowWork As DataGridViewRow In DgvWorkMaster.Rows

                    Dim WorkSTag As Object = GetIDFromDataGridView(DgvWorkMaster, "GroupedProductWorkSTag", rowWork)
                    If (IsNothing(WorkSTag)) Then
                        ' A work row without a tag returns False at once. Dictionary entries
                        ' already removed stay removed.
                        Return False
                    End If

                    If (WorkSTag = entityPair.Value.SUUID) Then
                        rowListToDeleteWorkMaster.Add(rowWork)
                    End If

                Next

                For Each rowDelete As DataGridViewRow In rowListToDeleteWorkMaster
                    DgvWorkMaster.Rows.Remove(rowDelete)
                Next

                _detailEntities.Remove(entityPair.Key)
                ' The grid row removed is the current one, not a row found by SUUID. The
                ' dictionary entry and the grid row stay paired only if the current row is the one
                ' whose SUUID was read.
                DgvDetailMaster.Rows.Remove(DgvDetailMaster.CurrentRow)
                Exit For

            End If

        Next

        'Update grid

        DgvDetailMaster.ClearSelection()

        If DgvDetailMaster.Rows.Count = 0 Then
            _ClearDetailEntityForm()
        Else
            ' Same rule as for bodies. For example, removing index 2 of 3 leaves 2 rows; 1 < 1
            ' fails, so row 1 is selected.
            If ((removeRowIndex - 1) < DgvDetailMaster.Rows.Count - 1) Then
                DgvDetailMaster.CurrentCell = DgvDetailMaster.Rows(0).Cells("GroupedProductDetailProductType")
                DgvDetailMaster.Rows(0).Selected = True
            Else
                DgvDetailMaster.CurrentCell = DgvDetailMaster.Rows(removeRowIndex - 1).Cells("GroupedProductDetailProductType")
                DgvDetailMaster.Rows(removeRowIndex - 1).Selected = True
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Removes only the selected work line. Works have no children, so there is nothing to cascade.
    ''' </summary>
    Private Function _RemoveWorkEntity() As Boolean

        Dim removeRow As DataGridViewRow = DgvWorkMaster.CurrentRow
        If IsNothing(removeRow) Then
            Return False
        End If

        Dim removeRowIndex As Integer = removeRow.Index
        If (removeRowIndex < 0) Then
            Return False
        End If


        'Get the SUUID in the selected Row
        Dim removeSUUID As Object = GetIDFromDataGridView(DgvWorkMaster, "GroupedProductWorkSUUID", Nothing)
        If (IsNothing(removeSUUID)) Then
            Return False
        End If

        For Each entityPair As DictionaryEntry In _workEntities

            If (entityPair.Value.SUUID = removeSUUID) Then

                ' The grid row is removed before the dictionary entry, and Exit For follows right
                ' away, so _workEntities is not enumerated after it changes.
                DgvWorkMaster.Rows.Remove(DgvWorkMaster.CurrentRow)
                _workEntities.Remove(entityPair.Key)
                Exit For
            End If

        Next

        'Update grid

        DgvWorkMaster.ClearSelection()

        If DgvWorkMaster.Rows.Count = 0 Then
            _ClearWorkEntityForm()
        Else
            If ((removeRowIndex - 1) < DgvWorkMaster.Rows.Count - 1) Then
                DgvWorkMaster.CurrentCell = DgvWorkMaster.Rows(0).Cells("GroupedProductWorkWorkCode")
                DgvWorkMaster.Rows(0).Selected = True
            Else
                DgvWorkMaster.CurrentCell = DgvWorkMaster.Rows(removeRowIndex - 1).Cells("GroupedProductWorkWorkCode")
                DgvWorkMaster.Rows(removeRowIndex - 1).Selected = True
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Runs the base update, then sets the create and remove buttons for each level from the
    ''' current grid rows and selected product types.
    ''' </summary>
    Protected Overrides Sub UpdateEntity()

        'Validar licença de utilização
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        'Updating Master
        MyBase.UpdateEntity()

        'Body
        GrpHeader.Enabled = True
        BtnBodyCreate.Visible = True

        If Not IsNothing(DgvBodyMaster.CurrentRow) Then

            BtnBodyRemove.Visible = True

            ' The body's product type caps how many details can be created. PC allows none, VS
            ' one, VD three and VT five, and any other non-empty type has no cap. For example,
            ' with VD and 3 detail rows, the create button is hidden.
            If CmbBodyProductType.SelectedItem = String.Empty Then
                BtnDetailCreate.Visible = False
            Else
                If (CmbBodyProductType.SelectedItem = "PC") Or ((CmbBodyProductType.SelectedItem = "VS") And (DgvDetailMaster.Rows.Count >= 1)) Then
                    BtnDetailCreate.Visible = False
                ElseIf ((CmbBodyProductType.SelectedItem = "VD") And (DgvDetailMaster.Rows.Count >= 3)) Then
                    BtnDetailCreate.Visible = False
                ElseIf ((CmbBodyProductType.SelectedItem = "VT") And (DgvDetailMaster.Rows.Count >= 5)) Then
                    BtnDetailCreate.Visible = False
                Else
                    BtnDetailCreate.Visible = True
                End If
            End If

        Else
            ' With no body row, BtnDetailCreate keeps whatever visibility it already had.
            BtnBodyRemove.Visible = False
        End If

        'Detail
        If Not IsNothing(DgvDetailMaster.CurrentRow) Then
            BtnDetailRemove.Visible = True
            ' Works can be added only under a detail whose own product type is VS.
            If CmbDetailProductType.SelectedItem = "VS" Then
                BtnWorkCreate.Visible = True
            Else
                BtnWorkCreate.Visible = False
            End If
        Else
            BtnDetailRemove.Visible = False
        End If

        'Work
        If Not IsNothing(DgvWorkMaster.CurrentRow) Then
            BtnWorkRemove.Visible = True
        Else
            BtnWorkRemove.Visible = False
        End If

        TxtHeaderDescription.Select()


    End Sub

    ''' <summary>
    ''' Switches the form into editing a single body line. The body grid and type selector are
    ''' locked, save/cancel replace create/remove, and the detail and work groups are disabled.
    ''' Nothing happens unless DataMode is Create or Update.
    ''' </summary>
    Private Sub _UpdateBodyEntity()

        If Not (DataMode = DataModeEnum.Create Or DataMode = DataModeEnum.Update) Then
            Return
        End If

        DgvBodyMaster.Enabled = False

        GrpBodyDetails.Enabled = True

        ' The product type is fixed while the line is edited, because it decides which dimension
        ' inputs are enabled and how many details are allowed.
        CmbBodyProductType.Enabled = False

        BtnBodyCreate.Visible = False
        BtnBodyRemove.Visible = False
        BtnBodySave.Visible = True
        BtnBodyCancel.Visible = True

        GrpDetail.Enabled = False
        GrpWork.Enabled = False

        ' PC lines have no width, height or edge counts, so those inputs are disabled and focus
        ' goes to quantity.
        If (CmbBodyProductType.SelectedItem = "PC") Then
            NumBodyWidth.Enabled = False
            NumBodyHeight.Enabled = False
            NumBodyEdgesNumberWidth.Enabled = False
            NumBodyEdgesNumberHeight.Enabled = False
            NumBodyQuantity.Select()
        Else
            NumBodyWidth.Enabled = True
            NumBodyHeight.Enabled = True
            NumBodyEdgesNumberWidth.Enabled = True
            NumBodyEdgesNumberHeight.Enabled = True
            NumBodyWidth.Select()
        End If

        ' Focus is requested on the width box after the type-specific choice above, in every case.
        NumBodyWidth.Select()

        ' BlockSave is raised while this sub-editor is open. The same flag is set by the detail
        ' and work editors.
        BlockSave = True

    End Sub


    ''' <summary>
    ''' Opens editing of a detail line. It locks its grid and type selector, shows save/cancel, and
    ''' disables the body and work groups so only this level changes.
    ''' </summary>
    Private Sub _UpdateDetailEntity()

        If Not (DataMode = DataModeEnum.Create Or DataMode = DataModeEnum.Update) Then
            Return
        End If

        DgvDetailMaster.Enabled = False

        GrpDetailDetails.Enabled = True

        CmbDetailProductType.Enabled = False

        BtnDetailCreate.Visible = False
        BtnDetailRemove.Visible = False
        BtnDetailSave.Visible = True
        BtnDetailCancel.Visible = True

        GrpBody.Enabled = False
        GrpWork.Enabled = False

        CmbDetailProductCode.Select()

        BlockSave = True

    End Sub


    ''' <summary>
    ''' Opens editing of a work line the same way, with the body and detail groups disabled. Unlike
    ''' the other levels, it does not disable a type selector.
    ''' </summary>
    Private Sub _UpdateWorkEntity()

        If Not (DataMode = DataModeEnum.Create Or DataMode = DataModeEnum.Update) Then
            Return
        End If

        DgvWorkMaster.Enabled = False

        GrpWorkDetails.Enabled = True


        BtnWorkCreate.Visible = False
        BtnWorkRemove.Visible = False
        BtnWorkSave.Visible = True
        BtnWorkCancel.Visible = True

        GrpBody.Enabled = False
        GrpDetail.Enabled = False

        CmbWorkCode.Select()

        BlockSave = True

    End Sub


End Class
