' Loads one grouped product and drives its read-only detail view across three nested levels: body
' lines, the detail lines under the selected body, and the work lines under the selected detail.
' DetailEntity fills the header controls and three ordered dictionaries from the header entity. It
' then links each child line to its parent through tag values. Selecting a row then cascades from
' _DetailBodyEntity to _DetailDetailEntity to _DetailWorkEntity. Each level resets the buttons and
' panels of the levels below it, then fills its own grid from the dictionary entries whose STag
' matches the selected parent's SUUID.
Imports Brirobex.Common
Imports Brirobex.Model
Imports System.ComponentModel
Imports System.Collections.Specialized
Imports Brirobex.View
Imports System.Resources
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.Schedule.Model

Partial Public Class FrmGroupedProduct
    Inherits View.FrmSimpleMasterDetail

    ''' <summary>
    ''' Returns the loaded header entity, or Nothing after showing a localized warning when the
    ''' refresh fails, the id is missing or not positive, or any of the line collections or the body
    ''' table cannot be built.
    ''' </summary>
    Protected Overrides Function DetailEntity(ByVal id As Object) As AbstractEntity
        ' All edit buttons are hidden and the detail panels disabled first, so the form opens in
        ' view state whatever the previous mode was.
        GrpHeader.Enabled = False
        BtnBodyCreate.Visible = False
        BtnBodyRemove.Visible = False
        BtnBodySave.Visible = False
        BtnBodyCancel.Visible = False
        DgvBodyMaster.Enabled = True
        GrpBodyDetails.Enabled = False
        CmbBodyProductType.Enabled = True
        BtnDetailCreate.Visible = False
        BtnDetailRemove.Visible = False
        BtnDetailSave.Visible = False
        BtnDetailCancel.Visible = False
        GrpDetailDetails.Enabled = False
        CmbDetailProductType.Enabled = True
        BtnWorkCreate.Visible = False
        BtnWorkRemove.Visible = False
        BtnWorkSave.Visible = False
        BtnWorkCancel.Visible = False
        DgvWorkMaster.Enabled = True
        GrpWorkDetails.Enabled = False
        ClearEntityForm()

        ' The entity is built from the id and then populated by Refresh; a False result stops
        ' loading before any line collection is read.
        Dim entity As New GroupedProductHeaderTable(Me.ModelContext, id, Nothing)
        If Not entity.Refresh() Then
            Me.MessageAndLog(_locRM.GetString("Error_Loading_Entity"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        If IsNothing(entity) Then
            Me.MessageAndLog(_locRM.GetString("Error_Loading_Entity"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        If IsNothing(entity.EntityId) Then
            Me.MessageAndLog(_locRM.GetString("Error_Loading_Entity"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        ' A non-positive id counts as a failed load, so a refresh that produced no real record is
        ' rejected here.
        If entity.EntityId <= 0 Then
            Me.MessageAndLog(_locRM.GetString("Error_Loading_Entity"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        ' These three dictionaries are kept in form fields because the later selection handlers
        ' search them instead of reloading from the model.
        _bodyEntities = entity.GetLinesAsOrderedDictionary()
        If IsNothing(_bodyEntities) Then
            Me.MessageAndLog(_locRM.GetString("Error_Loading_Structure"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        _detailEntities = entity.GetDetailLinesAsOrderedDictionary()
        If IsNothing(_detailEntities) Then
            Me.MessageAndLog(_locRM.GetString("Error_Loading_Products"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        _workEntities = entity.GetWorkLinesAsOrderedDictionary()
        If IsNothing(_workEntities) Then
            Me.MessageAndLog(_locRM.GetString("Error_Loading_Works"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        Dim bodyEntitiesTable As DataTable
        bodyEntitiesTable = entity.GetLinesAsDataTable()
        If IsNothing(bodyEntitiesTable) Then
            Me.MessageAndLog(_locRM.GetString("Error_Loading_Structure"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        ' Copies each body row's SUUID from the table onto the matching body entity, matching on
        ' the id column named by _IdFieldName. This must run before the detail linking below,
        ' which reads the body SUUIDs.
        Dim locBodyEntity As GroupedProductBodyTable
        For Each locBodyEntity In _bodyEntities.Values
            Dim bodyRow As DataRow
            For Each bodyRow In bodyEntitiesTable.Rows
                If locBodyEntity.EntityId = bodyRow(_IdFieldName) Then
                    locBodyEntity.SUUID = bodyRow("SUUID")

                    Exit For
                End If
            Next
        Next

        ' Each detail takes its parent body's SUUID as STag, matched on BodyID. _DetailBodyEntity
        ' later filters details by comparing STag with the selected body's SUUID.
        For Each locDetailEntity As GroupedProductDetailTable In _detailEntities.Values
            For Each locBodyEntity In _bodyEntities.Values
                If locDetailEntity.BodyID = locBodyEntity.EntityId Then
                    locDetailEntity.STag = locBodyEntity.SUUID

                    Exit For
                End If
            Next
        Next

        ' Same linking one level down: each work line takes the SUUID of the detail whose EntityId
        ' equals its DetailID, and _DetailDetailEntity filters work lines by that tag.
        For Each locWorkEntity As GroupedProductWorkTable In _workEntities.Values
            For Each locDetailEntity As GroupedProductDetailTable In _detailEntities.Values
                If locWorkEntity.DetailID = locDetailEntity.EntityId Then
                    locWorkEntity.STag = locDetailEntity.SUUID

                    Exit For
                End If
            Next
        Next

        With entity
            TxtHeaderCode.Text = .Code
            TxtHeaderDescription.Text = .Description
            TxtHeaderComments.Text = .Comments
            ChkHeaderIsActive.Checked = .IsActive
            LblDetailCreatedAt.Text = .CreatedAt
            LblDetailCreatedBy.Text = .CreatedBy
            ' When UpdatedAt or UpdatedBy is Nothing, the labels repeat the creation values, so a
            ' never-edited record shows its creator as last updater.
            LblDetailUpdatedAt.Text = If(IsNothing(.UpdatedAt), .CreatedAt, .UpdatedAt)
            LblDetailUpdatedBy.Text = If(IsNothing(.UpdatedBy), .CreatedBy, .UpdatedBy)
        End With

        ' Binding the body table puts rows in the body grid, which the body-level handler reads to
        ' find the selected SUUID.
        DgvBodyMaster.DataSource = bodyEntitiesTable

        Return entity
    End Function

    ''' <summary>
    ''' Shows the body line selected in the body grid, then fills the detail grid with that body's
    ''' details and cascades to the detail level.
    ''' </summary>
    Private Sub _DetailBodyEntity()
        ' The create button is offered only in Create or Update mode; every other mode leaves this
        ' level read-only.
        If DataMode = DataModeEnum.Create Or DataMode = DataModeEnum.Update Then
            BtnBodyCreate.Visible = True
        Else
            BtnBodyCreate.Visible = False
        End If

        BtnBodyRemove.Visible = False
        BtnBodySave.Visible = False
        BtnBodyCancel.Visible = False
        DgvBodyMaster.Enabled = True
        GrpBodyDetails.Enabled = False
        CmbBodyProductType.Enabled = True
        BtnDetailCreate.Visible = False
        BtnDetailRemove.Visible = False
        BtnDetailSave.Visible = False
        BtnDetailCancel.Visible = False
        GrpDetailDetails.Enabled = False
        CmbDetailProductType.Enabled = True
        BtnWorkCreate.Visible = False
        BtnWorkRemove.Visible = False
        BtnWorkSave.Visible = False
        BtnWorkCancel.Visible = False
        DgvWorkMaster.Enabled = True
        GrpWorkDetails.Enabled = False
        _ClearBodyEntityForm()

        Dim bodyId As Object
        ' The selection is identified by the GroupedProductBodySUUID grid column; with no selected
        ' row the handler stops after clearing the body form.
        bodyId = GetIDFromDataGridView(DgvBodyMaster, "GroupedProductBodySUUID", Nothing)
        If IsNothing(bodyId) Then
            Exit Sub
        End If

        ' The loop does not exit on a match, so if several entries shared one SUUID the last one
        ' would become _bodyEntity.
        For Each locBodyEntity As GroupedProductBodyTable In _bodyEntities.Values
            If locBodyEntity.SUUID = bodyId Then
                _bodyEntity = locBodyEntity
            End If
        Next

        If IsNothing(_bodyEntity) Then
            Exit Sub
        End If

        With _bodyEntity
            CmbBodyProductType.SelectedItem = .ProductType
            NumBodyWidth.Value = .Width
            NumBodyHeight.Value = .Height
            NumBodyEdgesNumberWidth.Value = .EdgesWidthNumber
            NumBodyEdgesNumberHeight.Value = .EdgesHeightNumber
            NumBodyQuantity.Value = .Quantity
            TxtBodyNotes.Text = .Notes
        End With

        If DataMode = DataModeEnum.Create Or DataMode = DataModeEnum.Update Then
            BtnBodyRemove.Visible = True
        End If

        ' dt is given rows only for details whose STag equals this body's SUUID, which are the
        ' ones linked to it in DetailEntity.
        Dim dt As DataTable
        dt = Nothing
        dt = _detailEntitiesStructure
        For Each locDetailEntity As GroupedProductDetailTable In _detailEntities.Values
            If locDetailEntity.STag = _bodyEntity.SUUID Then
                dt.Rows.Add(locDetailEntity.ToArray)
            End If
        Next

        DgvDetailMaster.DataSource = dt
        ' Calling the detail handler here refreshes the detail buttons and work grid for whichever
        ' detail row is now selected.
        _DetailDetailEntity()
    End Sub

    Private Sub _DetailDetailEntity()
        ' Limits how many details a body may have by its product type: PC or VS allow one, VD
        ' three, VT five. For example, a VD body with 2 rows still shows the create button, but
        ' with 3 it is hidden; an empty type always hides it.
        If DataMode = DataModeEnum.Create Or DataMode = DataModeEnum.Update Then
            If CmbBodyProductType.SelectedItem = String.Empty Then
                BtnDetailCreate.Visible = False
            ElseIf (CmbBodyProductType.SelectedItem = "PC" Or CmbBodyProductType.SelectedItem = "VS") And DgvDetailMaster.Rows.Count >= 1 Then
                BtnDetailCreate.Visible = False
            ElseIf CmbBodyProductType.SelectedItem = "VD" And DgvDetailMaster.Rows.Count >= 3 Then
                BtnDetailCreate.Visible = False
            ElseIf CmbBodyProductType.SelectedItem = "VT" And DgvDetailMaster.Rows.Count >= 5 Then
                BtnDetailCreate.Visible = False
            Else
                BtnDetailCreate.Visible = True
            End If
        Else
            BtnDetailCreate.Visible = False
        End If

        BtnDetailRemove.Visible = False
        BtnDetailSave.Visible = False
        BtnDetailCancel.Visible = False
        GrpDetailDetails.Enabled = False
        CmbDetailProductType.Enabled = True
        BtnWorkCreate.Visible = False
        BtnWorkRemove.Visible = False
        BtnWorkSave.Visible = False
        BtnWorkCancel.Visible = False
        DgvWorkMaster.Enabled = True
        GrpWorkDetails.Enabled = False
        _ClearDetailEntityForm()

        Dim detailId As Object
        detailId = GetIDFromDataGridView(DgvDetailMaster, "GroupedProductDetailSUUID", Nothing)
        ' With no detail selected, the work rows are cleared instead of rebuilt, which requires
        ' DgvWorkMaster to be bound to a DataTable already.
        If IsNothing(detailId) Then
            CType(DgvWorkMaster.DataSource, DataTable).Rows.Clear()

            Exit Sub
        End If

        ' Unlike the body and work searches, this stops at the first detail whose SUUID matches.
        For Each locDetailEntity As GroupedProductDetailTable In _detailEntities.Values
            If locDetailEntity.SUUID = detailId Then
                _detailEntity = locDetailEntity

                Exit For
            End If
        Next

        If IsNothing(_detailEntity) Then
            Exit Sub
        End If

        With _detailEntity
            CmbDetailProductType.SelectedItem = .ProductType
            CmbDetailProductCode.SelectedValue = .ProductCode
        End With

        If DataMode = DataModeEnum.Create Or DataMode = DataModeEnum.Update Then
            BtnDetailRemove.Visible = True
        End If

        ' Work rows are picked by STag equal to the selected detail's SUUID, then bound to the
        ' grid before the work-level handler runs.
        Dim dt As DataTable
        dt = Nothing
        dt = _workEntitiesStructure
        For Each locWorkEntity As GroupedProductWorkTable In _workEntities.Values
            If locWorkEntity.STag = _detailEntity.SUUID Then
                dt.Rows.Add(locWorkEntity.ToArray)
            End If
        Next

        DgvWorkMaster.DataSource = dt
        _DetailWorkEntity()
    End Sub

    ''' <summary>
    ''' Shows the work line selected in the work grid; it is the last step of the selection cascade
    ''' and resets nothing above it.
    ''' </summary>
    Private Sub _DetailWorkEntity()
        ' Works may be added only in Create or Update mode, and not when the body type is PC or
        ' the detail type is CX.
        If (DataMode = DataModeEnum.Create Or DataMode = DataModeEnum.Update) And (CmbBodyProductType.SelectedItem <> "PC" And CmbDetailProductType.SelectedItem <> "CX") Then
            BtnWorkCreate.Visible = True
        Else
            BtnWorkCreate.Visible = False
        End If

        BtnWorkRemove.Visible = False
        BtnWorkSave.Visible = False
        BtnWorkCancel.Visible = False
        DgvWorkMaster.Enabled = True
        GrpWorkDetails.Enabled = False
        _ClearWorkEntityForm()

        Dim workId As Object
        workId = GetIDFromDataGridView(DgvWorkMaster, "GroupedProductWorkSUUID", Nothing)
        If IsNothing(workId) Then
            Exit Sub
        End If

        ' No early exit here either, so the last work entry with a matching SUUID is the one
        ' shown.
        For Each locWorkEntity As GroupedProductWorkTable In _workEntities.Values
            If locWorkEntity.SUUID = workId Then
                _workEntity = locWorkEntity
            End If
        Next

        If IsNothing(_workEntity) Then
            Exit Sub
        End If

        With _workEntity
            CmbWorkCode.SelectedValue = .WorkID
            NumWorkQuantity.Value = .Quantity
        End With

        If DataMode = DataModeEnum.Create Or DataMode = DataModeEnum.Update Then
            BtnWorkRemove.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Adds no behaviour of its own; listing is left entirely to the base master-detail form.
    ''' </summary>
    Protected Overloads Overrides Function ListEntities() As Boolean
        Return MyBase.ListEntities()
    End Function

End Class
