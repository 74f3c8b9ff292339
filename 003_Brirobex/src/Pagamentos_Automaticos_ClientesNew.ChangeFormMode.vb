' Switches the payments form between three screens by setting the visibility, enabled state and
' read-only state of toolbar buttons, panels, grids and fields: a list of payments (Master), a
' customer and customer-document selection screen (Transition), and a single payment (Detail). In
' Detail, the layout depends on whether _pagamentoAutoCliCb is Nothing, which the code treats as
' creating a payment, or holds an existing payment, which is shown mostly locked. ChangeFormMode
' stores the new mode in _formMode before calling LoadFormStruct and LoadFormData. LoadFormStruct
' reads _formMode to choose the documents grid layout, and the selection handler also reads it.
' LoadFormStruct with init True loads the filter combos, list grids and bank combo.
Imports System.ComponentModel
Imports Brirobex.Controls
Imports Brirobex.Model
Imports Brirobex.Modules
Imports DevComponents.DotNetBar
Imports FastReport
Imports System.Net.Mail
Imports System.Net.Mime
Imports WinControls.ListView

Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Declarations"

#Region "Controls"

#End Region

#Region "Form"

#End Region

#Region "Instances"

#End Region

#End Region

#Region "Functions"

#Region "DataGridView ..."

    ''' <summary>
    ''' For an existing payment in Detail mode, any selection in the payment documents grid is
    ''' cleared as soon as it happens, so no row stays highlighted. For a new payment, or in any
    ''' other mode, the selection is left as the user made it.
    ''' </summary>
    Private Sub DgvPagamentoDocumentos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvPagamentoDocumentos.SelectionChanged

        ' Check DaterGridView Container
        If (_formMode = FormModeEnum.Detail) AndAlso (Not IsNothing(_pagamentoAutoCliCb)) Then

            DgvPagamentoDocumentos.ClearSelection()

        End If

    End Sub

#End Region

#Region "Util"

    ''' <summary>
    ''' Every case assigns _formMode before anything else, because LoadFormStruct at the end
    ''' branches on it. A value matching none of the three cases changes no controls and leaves
    ''' _formMode as it was, but the form is still reloaded.
    ''' </summary>
    Private Sub ChangeFormMode(formMode As FormModeEnum, Optional parameters As Dictionary(Of String, Object) = Nothing)

        ' Parse Form View Mode
        Select Case formMode

            Case FormModeEnum.Master
                ' Master shows the list panel with its filter and month/year combos enabled, and
                ' turns off everything on the detail and transition panels.
                _formMode = FormModeEnum.Master

                ' Toolbar Buttons
                BtnToolbarCreate.Visible = True
                BtnToolbarRemove.Visible = False
                BtnToolbarSave.Visible = False
                BtnToolbarReturn.Visible = False
                BtnToolbarReturns.Visible = True
                BtnToolbarCompute.Visible = False
                ' Compute is both hidden and disabled here. In Transition it becomes visible but
                ' stays disabled, and this method never enables it.
                BtnToolbarCompute.Enabled = False
                BtnToolbarPrint.Visible = True
                BtnToolbarEmail.Visible = True
                BtnToolbarReport.Visible = True
                BtnToolbarCancel.Visible = False

                ' List Panels
                PnlList.Visible = True
                DgvPagamentos.Enabled = True
                LblPagamentosFind.Enabled = True
                TxtPagamentosFilter.Enabled = True
                CmbPagamentosMesesFilter.Enabled = True
                CmbPagamentosAnosFilter.Enabled = True

                ' Detail Panels
                PnlDetail.Visible = False
                TxtPagamentoCodigo.ReadOnly = True
                TxtPagamentoEntidadeCodigo.ReadOnly = True
                TxtPagamentoEntidadeNome.ReadOnly = True
                GrpPagamentoTipo.Enabled = False
                GrpPagamentoDocumento.Enabled = False
                GrpPagamentoTransferencia.Enabled = False
                TxtPagamentoDescricao.ReadOnly = True
                TxtPagamentoValor.ReadOnly = True
                BtnPagamentoValorUnlock.Visible = False
                TxtPagamentoCredito.ReadOnly = True
                TxtPagamentoValorAtribuido.ReadOnly = True
                TxtPagamentoValorNaoAtribuido.ReadOnly = True
                TxtPagamentoDescontos.ReadOnly = True
                DgvPagamentoDocumentos.Enabled = False
                TxtPagamentoCriado.ReadOnly = True
                TxtPagamentoModificado.ReadOnly = True

                ' Trasition Panels
                PnlTransition.Visible = False
                DgvClientes.Enabled = False
                LblClientesFind.Enabled = False
                TxtClientesFind.Enabled = False
                DgvClienteDocumentos.Enabled = False

                ' Set Focus
                TxtPagamentosFilter.Focus()

            Case FormModeEnum.Transition
                ' Transition hides the list and detail panels and enables only the customer
                ' search, customer grid and customer documents grid, with Compute and Cancel as
                ' the only visible toolbar actions.
                _formMode = FormModeEnum.Transition

                ' Toolbar Buttons
                BtnToolbarCreate.Visible = False
                BtnToolbarRemove.Visible = False
                BtnToolbarSave.Visible = False
                BtnToolbarReturn.Visible = False
                BtnToolbarReturns.Visible = False
                BtnToolbarCompute.Visible = True
                BtnToolbarCompute.Enabled = False
                BtnToolbarPrint.Visible = False
                BtnToolbarEmail.Visible = False
                BtnToolbarReport.Visible = False
                BtnToolbarCancel.Visible = True

                ' List Panels
                PnlList.Visible = False
                DgvPagamentos.Enabled = False
                LblPagamentosFind.Enabled = False
                TxtPagamentosFilter.Enabled = False
                CmbPagamentosMesesFilter.Enabled = False
                CmbPagamentosAnosFilter.Enabled = False

                ' Detail Panels
                PnlDetail.Visible = False
                TxtPagamentoCodigo.ReadOnly = True
                TxtPagamentoEntidadeCodigo.ReadOnly = True
                TxtPagamentoEntidadeNome.ReadOnly = True
                GrpPagamentoTipo.Enabled = False
                GrpPagamentoDocumento.Enabled = False
                GrpPagamentoTransferencia.Enabled = False
                TxtPagamentoDescricao.ReadOnly = True
                TxtPagamentoValor.ReadOnly = True
                BtnPagamentoValorUnlock.Visible = False
                TxtPagamentoCredito.ReadOnly = True
                TxtPagamentoValorAtribuido.ReadOnly = True
                TxtPagamentoValorNaoAtribuido.ReadOnly = True
                TxtPagamentoDescontos.ReadOnly = True
                DgvPagamentoDocumentos.Enabled = False
                TxtPagamentoCriado.ReadOnly = True
                TxtPagamentoModificado.ReadOnly = True

                ' Trasition Panels
                PnlTransition.Visible = True
                DgvClientes.Enabled = True
                LblClientesFind.Enabled = True
                TxtClientesFind.Enabled = True
                DgvClienteDocumentos.Enabled = True

                ' Set Focus
                TxtClientesFind.Focus()

            Case FormModeEnum.Detail
                _formMode = FormModeEnum.Detail

                ' Toolbar Buttons
                BtnToolbarCreate.Visible = False
                ' Remove appears only for an existing payment, and Save only for a new one, so
                ' exactly one of the two is visible in Detail.
                BtnToolbarRemove.Visible = Not IsNothing(_pagamentoAutoCliCb)
                BtnToolbarSave.Visible = If(IsNothing(_pagamentoAutoCliCb), True, False)
                ' The outer If returns False when the payment is Nothing without evaluating the
                ' inner expression, so Numerario, Cheque and Letras are read only on an existing
                ' payment. Example: an existing payment with Cheque True and the other two False
                ' shows Return.
                BtnToolbarReturn.Visible = If(IsNothing(_pagamentoAutoCliCb), False, _
                                                If((_pagamentoAutoCliCb.Numerario Or _
                                                _pagamentoAutoCliCb.Cheque Or _
                                                _pagamentoAutoCliCb.Letras), True, False))
                BtnToolbarReturns.Visible = False
                BtnToolbarCompute.Visible = False
                BtnToolbarCompute.Enabled = False
                BtnToolbarPrint.Visible = False
                BtnToolbarEmail.Visible = False
                BtnToolbarReport.Visible = False
                BtnToolbarCancel.Visible = True

                ' List Panels
                PnlList.Visible = False
                DgvPagamentos.Enabled = False
                LblPagamentosFind.Enabled = False
                TxtPagamentosFilter.Enabled = False
                CmbPagamentosMesesFilter.Enabled = False
                CmbPagamentosAnosFilter.Enabled = False

                ' Detail Panels
                PnlDetail.Visible = True
                TxtPagamentoCodigo.ReadOnly = True
                TxtPagamentoEntidadeCodigo.ReadOnly = True
                TxtPagamentoEntidadeNome.ReadOnly = True
                ' Payment type can be chosen only while creating. An existing payment keeps its
                ' type locked.
                GrpPagamentoTipo.Enabled = If(IsNothing(_pagamentoAutoCliCb), True, False)
                TxtPagamentoDocumentoCodigo.ReadOnly = True
                BtnPagamentoDocumento.Visible = False
                CmbPagamentoDocumentoBanco.Enabled = False
                ' The document group is enabled, but its code field is read-only, its picker
                ' button hidden and its bank combo disabled, so nothing in it can be edited from
                ' this mode.
                GrpPagamentoDocumento.Enabled = True
                GrpPagamentoTransferencia.Enabled = False
                TxtPagamentoDescricao.ReadOnly = If(IsNothing(_pagamentoAutoCliCb), False, True)
                BtnPagamentoValorUnlock.Visible = False
                ' For a new payment with _pagamentoValorNaoAtribuido equal to 0, the value field
                ' becomes editable directly. With any other amount, such as 150, only the unlock
                ' button is shown and the field's ReadOnly state is not changed here. Master and
                ' Transition both leave it read-only. An existing payment's value is always
                ' locked.
                If (IsNothing(_pagamentoAutoCliCb)) Then
                    If (_pagamentoValorNaoAtribuido = 0) Then
                        TxtPagamentoValor.ReadOnly = False
                    Else
                        BtnPagamentoValorUnlock.Visible = True
                    End If
                Else
                    TxtPagamentoValor.ReadOnly = True
                End If
                TxtPagamentoCredito.ReadOnly = True
                TxtPagamentoValorAtribuido.ReadOnly = True
                TxtPagamentoValorNaoAtribuido.ReadOnly = True
                TxtPagamentoDescontos.ReadOnly = True
                DgvPagamentoDocumentos.Enabled = True
                TxtPagamentoCriado.ReadOnly = True
                TxtPagamentoModificado.ReadOnly = True

                ' Trasition Panels
                PnlTransition.Visible = False
                DgvClientes.Enabled = False
                LblClientesFind.Enabled = False
                TxtClientesFind.Enabled = False
                DgvClienteDocumentos.Enabled = False

                ' Set focus
                If (IsNothing(_pagamentoAutoCliCb)) Then
                    TxtPagamentoValor.SelectAll()
                    TxtPagamentoValor.Focus()
                Else
                    TxtPagamentoDescricao.Focus()
                End If

        End Select

        ' Refresh Data
        LoadFormStruct()
        LoadFormData(False)

    End Sub

#End Region

#End Region

#Region "Load"

#Region "Form"

    ''' <summary>
    ''' With init True, it loads the two filter combos, the three list grids and the bank combo,
    ''' each with no parameters. Otherwise it acts only in Detail mode, rebuilding the payment
    ''' documents grid. In Master or Transition without init, it does nothing.
    ''' </summary>
    Private Sub LoadFormStruct(Optional ByVal init As Boolean = False)

        ' Check Init
        If ((init)) Then

            ' Load Controls
            LoadControlStruct(CmbPagamentosMesesFilter, Nothing)
            LoadControlStruct(CmbPagamentosAnosFilter, Nothing)
            LoadControlStruct(DgvPagamentos, Nothing)
            LoadControlStruct(DgvClientes, Nothing)
            LoadControlStruct(DgvClienteDocumentos, Nothing)
            LoadControlStruct(CmbPagamentoDocumentoBanco, Nothing)

        Else

            ' Parse Form View Mode
            Select Case _formMode

                ' The "type" entry tells LoadControlStruct which documents-grid layout to build.
                ' The code passes "create" when no payment is loaded and "detail" for an existing
                ' one, the same test ChangeFormMode uses for the Detail controls.
                Case FormModeEnum.Detail

                    ' Check Instance - Pagamento
                    If IsNothing(_pagamentoAutoCliCb) Then

                        ' Load Controls
                        LoadControlStruct(DgvPagamentoDocumentos, New Dictionary(Of String, Object) From {{"type", "create"}})

                    Else

                        ' Load Controls
                        LoadControlStruct(DgvPagamentoDocumentos, New Dictionary(Of String, Object) From {{"type", "detail"}})

                    End If

            End Select

        End If

    End Sub

#End Region

#End Region

End Class
