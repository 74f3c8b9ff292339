' Event handlers and save-time validation for a three-level master-detail form. The levels are
' body structures, detail products linked to a body when the detail's STag equals the body's
' SUUID, and work items linked to a detail in the same way. Button clicks and grid double-clicks
' only route to private create, remove, update and save routines. The cancel routines restore each
' level's buttons and groups, re-enable the other two groups, refresh the read-only display and
' clear BlockSave. Shown loads the table structures and closes the form on failure, FormClosed
' drops every held reference, and ValidateEntity applies per-type structure rules before the whole
' record is saved.
Imports Brirobex.Model
Imports System.Text
Imports System.Collections.Specialized

Partial Public Class FrmGroupedProduct
    Inherits Brirobex.View.FrmSimpleMasterDetail

#Region "Variables"

#End Region

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message. The order is base
    ''' validation, a non-blank trimmed header code and description, then the structure rules. Input
    ''' focus moves to the control that needs fixing where one applies.
    ''' </summary>
    Protected Overrides Function ValidateEntity() As Boolean

        If Not MyBase.ValidateEntity() Then
            MessageAndLog(_locRM.GetString("Error_Validating_Entity"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            Return False
        End If

        If TxtHeaderCode.Text.Trim.Length = 0 Then
            MessageAndLog(_locRM.GetString("Error_Validating_Empty_Code"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            TxtHeaderCode.Select()
            Return False
        End If

        If TxtHeaderDescription.Text.Trim.Length = 0 Then
            MessageAndLog(_locRM.GetString("Error_Validating_Empty_Description"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            TxtHeaderDescription.Select()
            Return False
        End If

        ' Removal needs only valid header fields, so a record whose structure is incomplete can
        ' still be deleted.
        If DataMode = DataModeEnum.Remove Then

            Return True
        End If

        ' Or is not short-circuiting, so both counts are evaluated. An empty grid or an empty body
        ' dictionary is enough to fail.
        If DgvBodyMaster.Rows.Count = 0 Or _bodyEntities.Count = 0 Then
            MessageAndLog(_locRM.GetString("Error_Validating_Empty_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            BtnBodyCreate.Select()
            Return False
        End If


        ' Each body's details are gathered by a linear scan of every detail, matched on STag =
        ' SUUID. They are kept in the order _detailEntities.Values yields them, and that order is
        ' what the sequence checks below compare.
        For Each _bodyChk As GroupedProductBodyTable In _bodyEntities.Values
            Dim _detailChk As New List(Of GroupedProductDetailTable)

            For Each _detailTempChk As GroupedProductDetailTable In _detailEntities.Values
                If _detailTempChk.STag = _bodyChk.SUUID Then
                    _detailChk.Add(_detailTempChk)
                End If
            Next


            ' Every body, whatever its type, must have at least one linked detail.
            If _detailChk.Count = 0 Then
                MessageAndLog(_locRM.GetString("Error_Validating_Empty_Product_For_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                Return False
            End If

            ' PC and VS bodies each need exactly one detail. A PC body's detail must itself be PC
            ' and have no work items linked to it. A VS body's detail must be VS. Continue For
            ' moves on to the next body once the checks pass.
            If _bodyChk.ProductType = "PC" Or _bodyChk.ProductType = "VS" Then
                If _detailChk.Count <> 1 Then
                    MessageAndLog(_locRM.GetString("Error_Validating_Incorrect_Number_Of_Product_For_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                    Return False
                Else
                    If _bodyChk.ProductType = "PC" Then

                        If _detailChk.First.ProductType <> "PC" Then
                            MessageAndLog(_locRM.GetString("Error_Validating_Incorrect_Product_Type_For_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                            Return False
                        End If

                        ' Work items belong to the detail, not the body, so they are matched
                        ' against the detail's SUUID.
                        Dim _work As New List(Of GroupedProductWorkTable)

                        For Each _workTempChk As GroupedProductWorkTable In _workEntities.Values
                            If _workTempChk.STag = _detailChk.First.SUUID Then
                                _work.Add(_workTempChk)
                            End If
                        Next

                        If _work.Count > 0 Then
                            MessageAndLog(_locRM.GetString("Error_Validating_Incorrect_Number_Of_Works_For_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                            Return False
                        End If

                        Continue For
                    Else
                        If _detailChk.First.ProductType = "VS" Then
                            Continue For
                        Else
                            MessageAndLog(_locRM.GetString("Error_Validating_Incorrect_Product_Type_For_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                            Return False
                        End If
                    End If
                End If

            End If

            ' A VD body needs exactly three details whose types, joined with '.', read VS.CX.VS.
            ' For example, VS, CX, VS gives "VS.CX.VS" and passes, while VS, VS, CX gives
            ' "VS.VS.CX" and fails with the expected sequence appended to the message.
            If _bodyChk.ProductType = "VD" Then
                If _detailChk.Count <> 3 Then
                    MessageAndLog(_locRM.GetString("Error_Validating_Incorrect_Number_Of_Product_For_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                    Return False
                Else

                    Dim _tempChkDetailList As New List(Of String)

                    For Each _tempDetail In _detailChk
                        _tempChkDetailList.Add(_tempDetail.ProductType)
                    Next

                    Dim _tempChkString As String = String.Join("."c, _tempChkDetailList.ToArray)

                    If _tempChkString <> "VS.CX.VS" Then
                        MessageAndLog(_locRM.GetString("Error_Validating_Incorrect_Product_Type_Sequence_For_Structure") + " (VS.CX.VS)", MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                        Return False
                    Else
                        Continue For
                    End If
                End If

            End If


            ' A VT body needs five details in the pattern VS.CX.VS.CX.VS, checked the same way as
            ' VD.
            If _bodyChk.ProductType = "VT" Then
                If _detailChk.Count <> 5 Then
                    MessageAndLog(_locRM.GetString("Error_Validating_Incorrect_Number_Of_Product_For_Structure"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                    Return False
                Else

                    Dim _tempChkDetailList As New List(Of String)

                    For Each _tempDetail In _detailChk
                        _tempChkDetailList.Add(_tempDetail.ProductType)
                    Next

                    Dim _tempChkString As String = String.Join("."c, _tempChkDetailList.ToArray)

                    If _tempChkString <> "VS.CX.VS.CX.VS" Then
                        MessageAndLog(_locRM.GetString("Error_Validating_Incorrect_Product_Type_Sequence_For_Structure") + " (VS.CX.VS.CX.VS)", MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                        Return False
                    End If
                End If
            End If
        Next

        ' Any other body type passes after only the non-empty detail check.
        Return True
    End Function
    ''' <summary>
    ''' Delegates entirely to the base form's cancel behaviour.
    ''' </summary>
    Protected Overrides Sub CancelEntity()

        MyBase.CancelEntity()

    End Sub

    ''' <summary>
    ''' Leaves body editing. It clears the entry fields and re-enables the grid and the product-type
    ''' combo. It shows Create, and shows Remove only when the grid has a current row. It hides Save
    ''' and Cancel, re-enables the detail and work groups, and redisplays the selected row. Clearing
    ''' BlockSave lets the main record be saved again.
    ''' </summary>
    Private Sub _CancelBodyEntity()

        _ClearBodyEntityForm()

        DgvBodyMaster.Enabled = True

        GrpBodyDetails.Enabled = False
        CmbBodyProductType.Enabled = True

        BtnBodyCreate.Visible = True

        If IsNothing(DgvBodyMaster.CurrentRow) Then
            BtnBodyRemove.Visible = False
        Else
            BtnBodyRemove.Visible = True
        End If

        BtnBodySave.Visible = False
        BtnBodyCancel.Visible = False

        GrpDetail.Enabled = True
        GrpWork.Enabled = True

        _DetailBodyEntity()


        BlockSave = False


    End Sub


    ''' <summary>
    ''' Same exit path for the detail level; it re-enables the body and work groups instead.
    ''' </summary>
    Private Sub _CancelDetailEntity()

        _ClearDetailEntityForm()

        DgvDetailMaster.Enabled = True

        GrpDetailDetails.Enabled = False

        CmbDetailProductType.Enabled = True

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

        _DetailDetailEntity()

        BlockSave = False


    End Sub

    ''' <summary>
    ''' Same exit path for the work level; it re-enables the body and detail groups. This level has
    ''' no product-type combo to unlock.
    ''' </summary>
    Private Sub _CancelWorkEntity()

        _ClearWorkEntityForm()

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

        _DetailWorkEntity()

        BlockSave = False


    End Sub

    ''' <summary>
    ''' Table structures are loaded once the form is visible. If loading fails, a stop message is
    ''' shown and the form closes.
    ''' </summary>
    Private Sub FrmGroupedProduct_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not LoadEntitiesDataTableStructure() Then
            MessageAndLog(_locRM.GetString("Error_Loading_Initial_Data"), MessageBoxIcon.Stop, MessageBoxButtons.OK)
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Releases the resource manager, the current entities, the entity dictionaries and their
    ''' structures when the form closes.
    ''' </summary>
    Private Sub FrmGroupedProduct_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _locRM = Nothing


        _bodyEntity = Nothing
        _detailEntity = Nothing
        _workEntity = Nothing

        _bodyEntities = Nothing
        _detailEntities = Nothing
        _workEntities = Nothing

        _bodyEntitiesStucture = Nothing
        _detailEntitiesStructure = Nothing
        _workEntitiesStructure = Nothing

    End Sub

    ''' <summary>
    ''' The create, remove, save and cancel buttons below each call one private routine for their
    ''' level and add no logic of their own.
    ''' </summary>
    Private Sub BtnBodyCreate_Click(sender As Object, e As EventArgs) Handles BtnBodyCreate.Click
        _CreateBodyEntity()
    End Sub
    Private Sub BtnDetailCreate_Click(sender As Object, e As EventArgs) Handles BtnDetailCreate.Click
        _CreateDetailEntity()
    End Sub
    Private Sub BtnWorkCreate_Click(sender As Object, e As EventArgs) Handles BtnWorkCreate.Click
        _CreateWorkEntity()
    End Sub
    Private Sub BtnBodyRemove_Click(sender As Object, e As EventArgs) Handles BtnBodyRemove.Click
        _RemoveBodyEntity()
    End Sub
    Private Sub BtnDetailRemove_Click(sender As Object, e As EventArgs) Handles BtnDetailRemove.Click
        _RemoveDetailEntity()
    End Sub
    Private Sub BtnWorkRemove_Click(sender As Object, e As EventArgs) Handles BtnWorkRemove.Click
        _RemoveWorkEntity()
    End Sub
    ''' <summary>
    ''' A double-click on any cell opens the grid's current row for editing through the update
    ''' routine.
    ''' </summary>
    Private Sub DgvBodyMaster_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvBodyMaster.CellDoubleClick
        _UpdateBodyEntity()
    End Sub

    Private Sub DgvDetailMaster_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetailMaster.CellDoubleClick
        _UpdateDetailEntity()
    End Sub

    Private Sub DgvWorkMaster_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvWorkMaster.CellDoubleClick
        _UpdateWorkEntity()
    End Sub

    ''' <summary>
    ''' A selection change only refreshes the read-only detail display for the newly selected row.
    ''' </summary>
    Private Sub DgvBodyMaster_SelectionChanged(sender As Object, e As EventArgs) Handles DgvBodyMaster.SelectionChanged
        _DetailBodyEntity()
    End Sub

    Private Sub DgvDetailMaster_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDetailMaster.SelectionChanged
        _DetailDetailEntity()
    End Sub


    Private Sub DgvWorkMaster_SelectionChanged(sender As Object, e As EventArgs) Handles DgvWorkMaster.SelectionChanged
        _DetailWorkEntity()
    End Sub

    Private Sub BtnBodySave_Click(sender As Object, e As EventArgs) Handles BtnBodySave.Click
        _SaveBodyEntity()


    End Sub

    Private Sub BtnDetailSave_Click(sender As Object, e As EventArgs) Handles BtnDetailSave.Click
        _SaveDetailEntity()

    End Sub

    Private Sub BtnWorkSave_Click(sender As Object, e As EventArgs) Handles BtnWorkSave.Click
        _SaveWorkEntity()


    End Sub
    Private Sub BtnBodyCancel_Click(sender As Object, e As EventArgs) Handles BtnBodyCancel.Click
        _CancelBodyEntity()
    End Sub

    Private Sub BtnDetailCancel_Click(sender As Object, e As EventArgs) Handles BtnDetailCancel.Click
        _CancelDetailEntity()

    End Sub

    Private Sub BtnWorkCancel_Click(sender As Object, e As EventArgs) Handles BtnWorkCancel.Click

        _CancelWorkEntity()

    End Sub

    ''' <summary>
    ''' Detail type choices are reloaded first, because the allowed detail types depend on the body
    ''' type. Once a non-empty type is chosen, the combo is locked.
    ''' </summary>
    Private Sub CmbBodyProductType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBodyProductType.SelectedIndexChanged
        LoadControlCmbDetailProductType()

        If CmbBodyProductType.SelectedItem <> String.Empty Then

            CmbBodyProductType.Enabled = False
            ' Defaults are applied only to a new body, one with no EntityId yet. An existing body
            ' keeps its stored dimensions and edge counts.
            If IsNothing(_bodyEntity.EntityId) Then
                ' PC zeroes both edge counts and disables width, height and edges, leaving
                ' quantity as the input to fill in. Every other type sets both edge counts to 2
                ' and enables the dimension fields, starting at width.
                If CmbBodyProductType.SelectedItem = "PC" Then
                    NumBodyEdgesNumberWidth.Value = 0D
                    NumBodyEdgesNumberHeight.Value = 0D

                    NumBodyWidth.Enabled = False
                    NumBodyHeight.Enabled = False
                    NumBodyEdgesNumberWidth.Enabled = False
                    NumBodyEdgesNumberHeight.Enabled = False

                    NumBodyQuantity.Select()

                Else

                    NumBodyEdgesNumberWidth.Value = 2D
                    NumBodyEdgesNumberHeight.Value = 2D

                    NumBodyWidth.Enabled = True
                    NumBodyHeight.Enabled = True

                    NumBodyEdgesNumberWidth.Enabled = True
                    NumBodyEdgesNumberHeight.Enabled = True

                    NumBodyWidth.Select()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Product codes and then work codes are reloaded for the new detail type. If either load
    ''' fails, a message is shown and the combo stays unlocked, so another type can be picked.
    ''' </summary>
    Private Sub CmbDetailProductType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDetailProductType.SelectedIndexChanged

        If Not LoadControlCmbDetailProductCode() Then
            MessageAndLog(_locRM.GetString("Error_Loading_Products"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            Exit Sub
        End If


        If Not LoadControlCmbWorkCode() Then
            MessageAndLog(_locRM.GetString("Error_Loading_Works"), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            Exit Sub
        End If

        If CmbDetailProductType.SelectedItem <> String.Empty Then
            CmbDetailProductType.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The description is cleared first so text from the previous product never lingers when the
    ''' lookup fails.
    ''' </summary>
    Private Sub CmbDetailProductCode_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbDetailProductCode.SelectedValueChanged

        TxtDetailProductDescription.Text = String.Empty

        ' Only a string SelectedValue is looked up; any other value leaves the description blank.
        If TypeOf CmbDetailProductCode.SelectedValue Is String Then

            Dim _cmbCode As String = CStr(CmbDetailProductCode.SelectedValue)

            If IsNothing(_cmbCode) Then
                Exit Sub
            End If

            ' The product is loaded by code, passed as the third constructor argument. Its
            ' description is shown only when Refresh succeeds and the description is not Nothing.
            Dim _product As ProdutosTable = New ProdutosTable(ModelContext, Nothing, _cmbCode)

            If _product.Refresh Then
                If Not IsNothing(_product.Descricao) Then
                    TxtDetailProductDescription.Text = _product.Descricao
                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' As with products, the description is cleared before any lookup.
    ''' </summary>
    Private Sub CmbWorkCode_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbWorkCode.SelectedValueChanged
        TxtWorkDescription.Text = String.Empty

        Dim _cmbCode As Object = CmbWorkCode.SelectedValue

        If IsNothing(_cmbCode) Then
            Exit Sub
        End If

        ' The code must be non-empty and at least 1. For example, "0" exits, while "5" goes on to
        ' the lookup. The comparison is late-bound, so a value that can't be compared with a
        ' number throws, the Catch exits, and the description stays blank.
        Try
            If CStr(_cmbCode) = String.Empty Then
                Exit Sub
            ElseIf _cmbCode < 1 Then
                Exit Sub
            End If

        Catch ex As Exception
            Exit Sub
        End Try


        ' The work is loaded by code, passed as the second constructor argument. Its description
        ' is shown only when Refresh succeeds and the description is not Nothing.
        Dim _work As NewTransformCbTable = New NewTransformCbTable(ModelContext, _cmbCode, Nothing)
        If _work.Refresh Then

            If Not IsNothing(_work.Descricao) Then
                TxtWorkDescription.Text = _work.Descricao
            End If

        End If
    End Sub


End Class
