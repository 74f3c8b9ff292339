' Saves a grouped product edited on the form as a tree: a header, body (structure) lines, detail
' (product) lines under each body, and work lines under each detail. SaveEntity does all of its
' writes inside one ModelContext transaction. It first deletes stored children that are no longer
' in the in-memory dictionaries, then saves the header, bodies, details and works in that order so
' each child can take its parent's EntityId, then recounts children and commits. The three private
' editor save routines copy control values into the entity being edited and give new rows a
' negative position key in the shared dictionaries. They also set STag to the parent's SUUID,
' which is the link SaveEntity later resolves into real parent IDs.
Partial Public Class FrmGroupedProduct
    Inherits View.FrmSimpleMasterDetail

#Region "Declarations"

#End Region

#Region "Save"

    ''' <summary>
    ''' Returns True only after a successful commit. Every failure path after the transaction has
    ''' begun calls RollbackTransaction, shows and logs a localized message, and returns False.
    ''' </summary>
    Protected Overrides Function SaveEntity() As Boolean

        ' If the transaction could not start there is nothing to roll back, so this is the one
        ' failure path that returns without calling RollbackTransaction.
        If Not ModelContext.BeginTransaction() Then
            MessageAndLog(_locRM.GetString("Error_Begining_Transaction"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

            Return False
        End If

        ' The server date is read once, and every existing row updated in this save gets it as
        ' UpdatedAt, so all rows of one save share a single timestamp. A Nothing result is
        ' coalesced to MinValue and then treated as a failure.
        Dim dteServer As DateTime = If(Entity.GetDate, DateTime.MinValue)

        If dteServer = DateTime.MinValue Then
            ModelContext.RollbackTransaction()

            MessageAndLog(_locRM.GetString("Error_Getting_Server_Date"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

            Return False
        End If

        Dim intPosition As Short

        ' The deletion pass runs only for a header that already has an EntityId, since a new
        ' header has no stored children. The three lists are loaded before anything is deleted.
        ' Each deletion loop below removes stored rows whose EntityId matches no entry in the
        ' matching grid dictionary, going from works to products to structures, so deeper rows go
        ' first.
        If Not IsNothing(Entity.EntityId) Then
            Dim collToDeleteWorks As Specialized.OrderedDictionary = DirectCast(Entity, Model.GroupedProductHeaderTable).GetWorkLinesAsOrderedDictionary

            If IsNothing(collToDeleteWorks) Then
                ModelContext.RollbackTransaction()

                MessageAndLog(_locRM.GetString("Error_Loading_Works"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                Return False
            End If

            Dim collToDeleteProducts As Specialized.OrderedDictionary = DirectCast(Entity, Model.GroupedProductHeaderTable).GetDetailLinesAsOrderedDictionary

            If IsNothing(collToDeleteProducts) Then
                ModelContext.RollbackTransaction()

                MessageAndLog(_locRM.GetString("Error_Loading_Products"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                Return False
            End If

            Dim collToDeleteStructures As Specialized.OrderedDictionary = DirectCast(Entity, Model.GroupedProductHeaderTable).GetLinesAsOrderedDictionary

            If IsNothing(collToDeleteStructures) Then
                ModelContext.RollbackTransaction()

                MessageAndLog(_locRM.GetString("Error_Loading_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                Return False
            End If

            ' Nested linear search: each stored work is compared against every work held for the
            ' grid, so the cost grows as stored count times grid count.
            For Each workDeleted As Model.GroupedProductWorkTable In collToDeleteWorks.Values
                Dim boolIsInGrid As Boolean = False

                For Each workInGrid As Model.GroupedProductWorkTable In _workEntities.Values

                    If workDeleted.EntityId = workInGrid.EntityId Then
                        boolIsInGrid = True

                        Exit For
                    End If
                Next

                ' A stored work that still appears in the grid is kept here and is updated by the
                ' save loops further down.
                If Not boolIsInGrid Then
                    If Not workDeleted.Delete Then
                        ModelContext.RollbackTransaction()

                        MessageAndLog(_locRM.GetString("Error_Deleting_Work"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                        Return False
                    End If
                End If
            Next

            ' Same keep-or-delete rule as for works, applied to stored product lines against
            ' _detailEntities.
            For Each productDeleted As Model.GroupedProductDetailTable In collToDeleteProducts.Values
                Dim boolIsInGrid As Boolean = False

                For Each productInGrid As Model.GroupedProductDetailTable In _detailEntities.Values

                    If productDeleted.EntityId = productInGrid.EntityId Then
                        boolIsInGrid = True

                        Exit For
                    End If
                Next

                If Not boolIsInGrid Then
                    If Not productDeleted.Delete Then
                        ModelContext.RollbackTransaction()

                        MessageAndLog(_locRM.GetString("Error_Deleting_Product"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                        Return False
                    End If
                End If
            Next

            ' Same rule for stored structure lines against _bodyEntities; this pass runs after
            ' works and products have been removed.
            For Each bodyDeleted As Model.GroupedProductBodyTable In collToDeleteStructures.Values
                Dim boolIsInGrid As Boolean = False

                For Each bodyInGrid As Model.GroupedProductBodyTable In _bodyEntities.Values

                    If bodyDeleted.EntityId = bodyInGrid.EntityId Then
                        boolIsInGrid = True

                        Exit For
                    End If
                Next

                If Not boolIsInGrid Then
                    If Not bodyDeleted.Delete Then
                        ModelContext.RollbackTransaction()

                        MessageAndLog(_locRM.GetString("Error_Deleting_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                        Return False
                    End If
                End If
            Next
        End If

        ' The code is trimmed and upper-cased before saving. CreatedBy is set only for a new
        ' header; an existing one gets UpdatedAt and UpdatedBy instead.
        With DirectCast(Entity, Model.GroupedProductHeaderTable)
            .Code = TxtHeaderCode.Text.Trim.ToUpper
            .Description = TxtHeaderDescription.Text.Trim
            .Comments = TxtHeaderComments.Text.Trim
            .IsActive = ChkHeaderIsActive.Checked

            If IsNothing(.EntityId) Then
                .CreatedBy = Principal.lblUser.Text.Trim
            Else
                .UpdatedAt = dteServer
                .UpdatedBy = Principal.lblUser.Text.Trim
            End If
        End With

        ' Called with no field list, unlike the later Save calls near the end that name only
        ' ChildsCount.
        If Entity.Save(Nothing) = False Then
            ModelContext.RollbackTransaction()

            MessageAndLog(_locRM.GetString("Error_Saving_Entity"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

            Return False
        End If

        ' The header is reloaded because all children below take their HeaderID from
        ' Entity.EntityId, which must be current for a header that was just created.
        If Not Entity.Refresh Then
            ModelContext.RollbackTransaction()

            MessageAndLog(_locRM.GetString("Error_Loading_Entity"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

            Return False
        End If

        ' Bodies are renumbered 1..n in the order the dictionary yields them, whatever Position
        ' they had in the editor. For example, three bodies that held positions 2, 5 and 6 are
        ' saved as 1, 2 and 3.
        intPosition = 1
        For Each bodyEntity As Model.GroupedProductBodyTable In _bodyEntities.Values
            With bodyEntity
                .HeaderID = Entity.EntityId

                If IsNothing(.EntityId) Then
                    .CreatedBy = Principal.lblUser.Text.Trim
                Else
                    .UpdatedAt = dteServer
                    .UpdatedBy = Principal.lblUser.Text.Trim
                End If

                .Position = intPosition
            End With

            ' A body must be saved here before its details are processed, because the detail loop
            ' reads bodyEntity.EntityId as BodyID.
            If bodyEntity.Save(Nothing) = False Then
                ModelContext.RollbackTransaction()

                MessageAndLog(_locRM.GetString("Error_Saving_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                Return False
            End If

            ' CShort raises an OverflowException if the count passes 32767.
            intPosition = CShort(intPosition + 1)
        Next

        ' Each detail is linked to its body by STag equal to the body's SUUID, and numbering
        ' restarts at 1 for each body. For example, body A with two details and body B with one
        ' gives positions 1, 2 and 1. A detail whose STag matches no body is not saved by this
        ' loop.
        For Each bodyEntity As Model.GroupedProductBodyTable In _bodyEntities.Values
            Dim shoordenProduct As Short = 1

            For Each detailEntity As Model.GroupedProductDetailTable In _detailEntities.Values
                If detailEntity.STag = bodyEntity.SUUID Then
                    With detailEntity
                        .HeaderID = Entity.EntityId
                        .BodyID = bodyEntity.EntityId

                        If IsNothing(.EntityId) Then
                            .CreatedBy = Principal.lblUser.Text.Trim
                        Else
                            .UpdatedAt = dteServer
                            .UpdatedBy = Principal.lblUser.Text.Trim
                        End If

                        .Position = CShort(shoordenProduct)
                    End With

                    If detailEntity.Save(Nothing) = False Then
                        ModelContext.RollbackTransaction()

                        MessageAndLog(_locRM.GetString("Error_Saving_Products"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                        Return False
                    End If

                    shoordenProduct = CShort(shoordenProduct + 1)
                End If
            Next
        Next

        ' Each work is matched to its detail by STag equal to the detail's SUUID. The inner body
        ' loop finds that detail's body so BodyID can be set. The work counter restarts at 1 for
        ' every detail and advances once per save.
        For Each detailEntity As Model.GroupedProductDetailTable In _detailEntities.Values
            Dim shoordenWork As Short = 1

            For Each workEntity As Model.GroupedProductWorkTable In _workEntities.Values
                If workEntity.STag = detailEntity.SUUID Then
                    For Each bodyEntity As Model.GroupedProductBodyTable In _bodyEntities.Values
                        If detailEntity.STag = bodyEntity.SUUID Then
                            With workEntity
                                .HeaderID = Entity.EntityId
                                .BodyID = bodyEntity.EntityId
                                .DetailID = detailEntity.EntityId

                                If IsNothing(.EntityId) Then
                                    .CreatedBy = Principal.lblUser.Text.Trim
                                Else
                                    .UpdatedAt = dteServer
                                    .UpdatedBy = Principal.lblUser.Text.Trim
                                End If

                                .Position = CShort(shoordenWork)
                            End With

                            ' Saving needs detailEntity.EntityId from the detail save above, so
                            ' this loop must stay after the detail loop.
                            If workEntity.Save(Nothing) = False Then
                                ModelContext.RollbackTransaction()

                                MessageAndLog(_locRM.GetString("Error_Saving_Works"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                                Return False
                            End If

                            shoordenWork = CShort(shoordenWork + 1)
                        End If
                    Next
                End If
            Next
        Next

        ' Child counts are taken from what is stored now, after the deletions and saves, rather
        ' than from the in-memory dictionaries. The header's ChildsCount is the number of its
        ' structure lines.
        Dim collChildrens As Specialized.OrderedDictionary = DirectCast(Entity, Model.GroupedProductHeaderTable).GetLinesAsOrderedDictionary

        If IsNothing(collChildrens) Then
            ModelContext.RollbackTransaction()

            MessageAndLog(_locRM.GetString("Error_Loading_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

            Return False
        End If

        DirectCast(Entity, Model.GroupedProductHeaderTable).ChildsCount = CShort(collChildrens.Count)

        ' The field-name array limits this save to the ChildsCount column.
        If DirectCast(Entity, Model.GroupedProductHeaderTable).Save(New String() {"ChildsCount"}) = False Then
            ModelContext.RollbackTransaction()

            MessageAndLog(_locRM.GetString("Error_Saving_Entity"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

            Return False
        End If

        ' For each stored body, its stored product lines are counted into the body's ChildsCount.
        ' The inner loop then counts each product's stored work lines into that product's
        ' ChildsCount, each time saving only that one field.
        For Each bodyEntity As Model.GroupedProductBodyTable In collChildrens.Values
            Dim collProductChildrens As Specialized.OrderedDictionary = bodyEntity.GetLinesAsOrderedDictionary

            If IsNothing(collProductChildrens) Then
                ModelContext.RollbackTransaction()

                MessageAndLog(_locRM.GetString("Error_Loading_Products"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                Return False
            End If

            ' CShort raises an OverflowException if a count exceeds the Short range, and the
            ' resulting exception is not turned into a rollback here.
            bodyEntity.ChildsCount = CShort(collProductChildrens.Count)

            If bodyEntity.Save(New String() {"ChildsCount"}) = False Then
                ModelContext.RollbackTransaction()

                MessageAndLog(_locRM.GetString("Error_Saving_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                Return False
            End If

            For Each detailEntity As Model.GroupedProductDetailTable In collProductChildrens.Values
                Dim collWorkChildrens As Specialized.OrderedDictionary = detailEntity.GetLinesAsOrderedDictionary

                If IsNothing(collWorkChildrens) Then
                    ModelContext.RollbackTransaction()

                    MessageAndLog(_locRM.GetString("Error_Loading_Works"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                    Return False
                End If

                detailEntity.ChildsCount = CShort(collWorkChildrens.Count)

                If detailEntity.Save(New String() {"ChildsCount"}) = False Then
                    ModelContext.RollbackTransaction()

                    MessageAndLog(_locRM.GetString("Error_Saving_Product"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

                    Return False
                End If
            Next
        Next

        ' A failed commit still calls RollbackTransaction before reporting the error.
        If Not ModelContext.CommitTransaction Then
            ModelContext.RollbackTransaction()

            MessageAndLog(_locRM.GetString("Error_Committing_Transaction"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)

            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Copies the body editor controls into _bodyEntity and restores the grid and buttons to browse
    ''' mode. A new body is added to _bodyEntities and to the grid's DataTable; an existing body
    ''' only has its grid cells refreshed.
    ''' </summary>
    Private Sub _SaveBodyEntity()
        With _bodyEntity
            .HeaderID = Entity.EntityId
            .ProductType = CmbBodyProductType.SelectedItem
            .Width = Convert.ToInt32(NumBodyWidth.Value)
            .Height = Convert.ToInt32(NumBodyHeight.Value)
            .EdgesWidthNumber = Convert.ToInt16(NumBodyEdgesNumberWidth.Value)
            .EdgesHeightNumber = Convert.ToInt16(NumBodyEdgesNumberHeight.Value)
            .Quantity = NumBodyQuantity.Value
            .Notes = TxtBodyNotes.Text.Trim

            ' Position starts at the dictionary count plus one, and for a new body it is raised
            ' until its negative value is not already a key. Example: keys -1 and -3 remain after
            ' a removal, so the count is 2 and the start is 3. Because -3 is taken, Position
            ' becomes 4 and the key -4.
            .Position = CShort(_bodyEntities.Count + 1)

            If IsNothing(.EntityId) Then
                While _bodyEntities.Contains(-1 * .Position)
                    .Position = CShort(.Position + 1)
                End While

                ' CreatedBy is not trimmed here, unlike in SaveEntity. For an existing body,
                ' Position is still overwritten with count plus one, and SaveEntity renumbers it
                ' anyway.
                .CreatedBy = Principal.lblUser.Text
            End If
        End With

        DgvBodyMaster.Enabled = True
        GrpBodyDetails.Enabled = False

        BtnBodyCreate.Visible = True

        ' The remove button is shown only when the grid has a selected row.
        If IsNothing(DgvBodyMaster.CurrentRow) Then
            BtnBodyRemove.Visible = False
        Else
            BtnBodyRemove.Visible = True
        End If

        BtnBodySave.Visible = False
        BtnBodyCancel.Visible = False

        GrpDetail.Enabled = True
        GrpWork.Enabled = True

        ' A new body gets its negative-key entry and a grid row built from ToArray, and the
        ' current cell moves to that last row. For an existing body, only the Width and Height
        ' cells of the current row are written back.
        If IsNothing(_bodyEntity.EntityId) Then
            _bodyEntities.Add(-1 * _bodyEntity.Position, _bodyEntity)

            DirectCast(DgvBodyMaster.DataSource, DataTable).Rows.Add(_bodyEntity.ToArray)

            DgvBodyMaster.CurrentCell = DgvBodyMaster.Rows(DgvBodyMaster.Rows.Count - 1).Cells("GroupedProductBodyProductType")
        Else
            DirectCast(DgvBodyMaster.DataSource, DataTable).Rows(DgvBodyMaster.CurrentRow.Index).Item("Width") = _bodyEntity.Width

            DirectCast(DgvBodyMaster.DataSource, DataTable).Rows(DgvBodyMaster.CurrentRow.Index).Item("Height") = _bodyEntity.Height
        End If

        _DetailBodyEntity()

        BlockSave = False
    End Sub

    ''' <summary>
    ''' Uses the same pattern as the body routine, one level down. STag is set to the current body's
    ''' SUUID, which ties the detail to its body even while that body has no EntityId. SaveEntity
    ''' uses that match to set the real BodyID.
    ''' </summary>
    Private Sub _SaveDetailEntity()
        With _detailEntity
            .BodyID = _bodyEntity.ID
            .HeaderID = Entity.EntityId
            .ProductType = CmbDetailProductType.SelectedItem
            .ProductCode = CmbDetailProductCode.SelectedValue
            ' Uses the same free-negative-key search as for bodies, over _detailEntities.
            .Position = CShort(_detailEntities.Count + 1)
            If IsNothing(.EntityId) Then
                While _detailEntities.Contains(-1 * .Position)
                    .Position = CShort(.Position + 1)
                End While

                .CreatedBy = Principal.lblUser.Text
            End If
            .STag = _bodyEntity.SUUID
        End With

        DgvDetailMaster.Enabled = True
        GrpDetailDetails.Enabled = False

        BtnDetailCreate.Visible = True

        If IsNothing(DgvDetailMaster.CurrentRow) Then
            BtnDetailRemove.Visible = False
        Else
            BtnDetailRemove.Visible = True
        End If

        BtnDetailSave.Visible = False
        BtnDetailCancel.Visible = False

        GrpBody.Enabled = True
        GrpWork.Enabled = True

        ' For an existing detail, only the ProductCode cell of the current grid row is refreshed.
        If IsNothing(_detailEntity.EntityId) Then
            _detailEntities.Add(-1 * _detailEntity.Position, _detailEntity)

            DirectCast(DgvDetailMaster.DataSource, DataTable).Rows.Add(_detailEntity.ToArray)

            DgvDetailMaster.CurrentCell = DgvDetailMaster.Rows(DgvDetailMaster.Rows.Count - 1).Cells("GroupedProductDetailProductType")
        Else
            DirectCast(DgvDetailMaster.DataSource, DataTable).Rows(DgvDetailMaster.CurrentRow.Index).Item("ProductCode") = _detailEntity.ProductCode
        End If

        LoadControlCmbDetailProductType()

        _DetailDetailEntity()

        BlockSave = False
    End Sub

    ''' <summary>
    ''' Uses the same pattern for a work line. WorkID comes from the combo's SelectedValue, while
    ''' WorkCode is the Value of the selected KeyValuePair. STag holds the current detail's SUUID
    ''' for SaveEntity to match.
    ''' </summary>
    Private Sub _SaveWorkEntity()
        With _workEntity
            .DetailID = _detailEntity.ID
            .BodyID = _bodyEntity.ID
            .HeaderID = Entity.EntityId
            .WorkID = CmbWorkCode.SelectedValue
            ' DirectCast raises an InvalidCastException if the combo's selected item is not a
            ' KeyValuePair(Of Object, Object).
            .WorkCode = DirectCast(CmbWorkCode.SelectedItem, KeyValuePair(Of Object, Object)).Value
            .Quantity = NumWorkQuantity.Value
            ' Uses the same free-negative-key search, over _workEntities.
            .Position = CShort(_workEntities.Count + 1)
            If IsNothing(.EntityId) Then
                While _workEntities.Contains(-1 * .Position)
                    .Position = CShort(.Position + 1)
                End While

                .CreatedBy = Principal.lblUser.Text
            End If
            .STag = _detailEntity.SUUID
        End With

        DgvWorkMaster.Enabled = True
        GrpWorkDetails.Enabled = False

        BtnWorkCreate.Visible = True

        If IsNothing(DgvWorkMaster.CurrentRow) Then
            BtnWorkRemove.Visible = False
        Else
            BtnWorkRemove.Visible = True
        End If

        BtnWorkSave.Visible = False
        BtnWorkCancel.Visible = False

        GrpBody.Enabled = True
        GrpDetail.Enabled = True

        ' For an existing work, only the WorkCode and Quantity cells of the current grid row are
        ' refreshed.
        If IsNothing(_workEntity.EntityId) Then
            _workEntities.Add(-1 * _workEntity.Position, _workEntity)

            DirectCast(DgvWorkMaster.DataSource, DataTable).Rows.Add(_workEntity.ToArray)

            DgvWorkMaster.CurrentCell = DgvWorkMaster.Rows(DgvWorkMaster.Rows.Count - 1).Cells("GroupedProductWorkWorkCode")
        Else
            DirectCast(DgvWorkMaster.DataSource, DataTable).Rows(DgvWorkMaster.CurrentRow.Index).Item("WorkCode") = _workEntity.WorkCode

            DirectCast(DgvWorkMaster.DataSource, DataTable).Rows(DgvWorkMaster.CurrentRow.Index).Item("Quantity") = _workEntity.Quantity
        End If

        _DetailWorkEntity()

        BlockSave = False
    End Sub

#End Region

End Class
