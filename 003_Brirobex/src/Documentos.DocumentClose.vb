' Partial code of the Documentos form that closes a document and guards edits to production
' orders. The close button checks the licence, asks for confirmation, ticks the issue checkbox and
' then runs the form's existing save handler. _4HTextBoxAllowEdit decides whether an open
' production order may still be edited by comparing the document's creation date with the database
' server's clock. After four hours it asks for a security code unless the option's stored password
' matches the fixed bypass value. SaveLine2 takes the full set of line fields and returns a line
' table object.
Imports Microsoft.VisualBasic.Compatibility
Imports Brirobex.Classes
Imports Brirobex.Model
Imports System.Xml.Serialization
Imports Brirobex.Enums

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Variáveis Privadas"
#End Region

#Region "Fecho do Documento"
    Private Sub BtnDocumentClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDocumentClose.Click

        ' Val(CStr(...)) turns whatever the licence check returns into a number, so any value of
        ' zero or more counts as expired; non-numeric text gives 0 and also blocks the close.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim res As Integer
        res = BrirobexComponents.MessageBox.Show("Depois de fechado, o documento não pode ser alterado!" & vbCrLf & "Deseja fechar o documento e obter a numeração definitiva?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Only an explicit Yes continues; No leaves the document and its numbering unchanged.
        If (res = DialogResult.Yes) Then
            ' The checkbox is ticked before the save call so that the issued state is already set
            ' when the shared save handler runs; it is called with Nothing for sender and event
            ' arguments.
            Me.EmitirCheckBox.Checked = True
            DOCUMENTO_CBBindingNavigatorSaveItem_Click(Nothing, Nothing)
        End If
    End Sub
#End Region
#Region "Alteração Maxima de 4 Horas em Ordens de Produção"
    ''' <summary>
    ''' Função que verifica se passaram mais de 4 horas depois da criação da Ordem de Produção em aberto, 
    ''' só é chamada em modo de edição para encomenda
    ''' Esta função drevera verificar a data do servidor sql
    ''' </summary>
    ''' <returns>
    ''' True se estiver até 4 horas depois da criação da ordem de produção e não requer uma palavra chave (passe) de alteração
    ''' False se tiver mais de 4 horas depois da criação da ordenm de produção
    ''' </returns>
    Private Function _4HTextBoxAllowEdit() As Boolean

        ' Only documents of type 3 are subject to the four-hour rule; every other type may be
        ' edited freely.
        If (Me.Tipo_DocTextBox.Text <> 3) Then
            Return True
        End If

        ' A new order has no stored creation date yet, so it is always editable.
        If (Me.NovoPedido = True) Then
            Return True
        End If

        If (Me._4HOFTextBoxPermissionRequest = False) Then
            Return True
        End If

        ' A blank or "0" code means there is no stored record to check against.
        If (Codigo_AutoTextBox2.Text.Trim = "0" Or Codigo_AutoTextBox2.Text.Trim = "") Then
            Return True
        End If

        Dim cur_IdDoc As Long = 0
        Try
            ' The assignment converts the text implicitly; text that does not convert lands in the
            ' Catch and blocks editing.
            cur_IdDoc = Me.Codigo_AutoTextBox.Text
        Catch
            BrirobexComponents.MessageBox.Show("Erro ao obter código de documento", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Return False
        End Try

        Dim doc As DocumentoCbTable
        doc = New DocumentoCbTable(_modelContext, cur_IdDoc, Nothing)

        ' The row must reload from the database because the creation date is read from it, not
        ' from the form.
        If (doc.Refresh() = False) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Verifica se a data do servidor e do computador estão sincronizadas a 2 minutos
        Dim data_posto As Object
        data_posto = Date.Now

        Dim data_server As Date
        ' A missing server date becomes Date.MinValue, which then works as the error marker for
        ' the next check.
        data_server = If(doc.GetDate, Date.MinValue)

        If (data_server = Date.MinValue) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Dim doc_data As Date
        doc_data = doc.GetDateCriado

        If (IsNothing(doc_data)) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler data de criação do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Both clocks must agree within two minutes, otherwise the four-hour window could be bent
        ' by the workstation clock. Example: workstation 10:00 and server 10:05 give 5 minutes,
        ' which is more than 2, so editing is refused.
        If (Math.Abs(DateDiff(DateInterval.Minute, CDate(data_posto), data_server)) > 2) Then
            BrirobexComponents.MessageBox.Show("Erro: a data do servidor e do posto não estão sincronizadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf (Math.Abs(DateDiff(DateInterval.Hour, doc_data, data_server)) <= 4) Then
            Return True
        Else
            ' When the stored password for this option equals the encrypted form of the literal,
            ' the prompt is skipped and editing is allowed.
            If (GetOptionPWD("4HAlteracaoOrdemProducao") = SimpleCrypt("NADA")) Then
                Return True
            End If
            Dim d As OptionPWD
            BrirobexComponents.MessageBox.Show("Passaram mais de 4 horas após a criação da Ordem de Produção." & vbCrLf & "A medida só poderá ser alterada com permissão superior!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            d = New OptionPWD("4HAlteracaoOrdemProducao", "Digite o código de segurança :")
            ' The result is saved before Dispose so the dialog can be released. Only OK grants the
            ' edit; Cancel or closing the dialog returns False.
            Dim dr As Windows.Forms.DialogResult = d.ShowDialog()
            d.Dispose()
            If (dr = Windows.Forms.DialogResult.OK) Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
#End Region

#Region "LINHAS DE DOCUMENTO"
    ''' <summary>
    ''' Takes every field of a document line as raw text, objects or nullable flags, together with
    ''' the header ID and an optional line ID. It reads none of these arguments and returns Nothing
    ''' for every call, so callers must handle a Nothing result.
    ''' </summary>
    Private Function SaveLine2(ByRef modelContext As ModelContext, _
                               ByVal documentoCbID As Long, _
                               ByVal documentoLnID As Long?, _
                               ByVal productTypeText As String, _
                               ByVal productCodeValues() As Object, _
                               ByVal descriptionText As String, _
                               ByVal quantityText As String, _
                               ByVal securityQuantityText As String, _
                               ByVal widthText As String, _
                               ByVal heightText As String, _
                               ByVal vWidthText As String, _
                               ByVal vHeightText As String, _
                               ByVal areaUnitText As String, _
                               ByVal areaTotalText As String, _
                               ByVal weightUnitText As String, _
                               ByVal weightTotalText As String, _
                               ByVal widthOptz1Text As String, _
                               ByVal heightOptz1Text As String, _
                               ByVal widthOptz2Text As String, _
                               ByVal heightOptz2Text As String, _
                               ByVal widthOptz3Text As String, _
                               ByVal heightOptz3Text As String, _
                               ByVal areaUnitOptzText As String, _
                               ByVal areaTotalOptzText As String, _
                               ByVal weightUnitOptzText As String, _
                               ByVal weightTotalOptzText As String, _
                               ByVal edgesWidthNumberValue As Object, _
                               ByVal edgesHeightNumberValue As Object, _
                               ByVal edgesWidthMillimeter1Value As Object, _
                               ByVal edgesWidthMillimeter2Value As Object, _
                               ByVal edgesWidthMillimeter3Value As Object, _
                               ByVal isPlateGlassObject As Boolean?, _
                               ByVal IsDecalatedObject As Boolean?, _
                               ByVal profileCodeText As String, _
                               ByVal profileNWidthText As String, _
                               ByVal profileNHeightText As String, _
                               ByVal isProfileTiltedObject As Boolean?, _
                               ByVal isProfileStraightObject As Boolean?, _
                               ByVal shapeCodeText As String, _
                               ByVal formDxfObject As FormDxf, _
                               ByVal isAutoCalcModeObject As Boolean?, _
                               ByVal calcModeCodeText As String, _
                               ByVal hasAggravationObject As Boolean?, _
                               ByVal isManualPriceObject As Boolean?, _
                               ByVal priceSquareMeterText As String, _
                               ByVal priceUnitText As String, _
                               ByVal priceTotalText As String, _
                               ByVal discount1Text As String, _
                               ByVal discount2Text As String, _
                               ByVal discount3Text As String, _
                               ByVal vatRateText As String, _
                               ByVal vatValueText As String, _
                               ByVal vatExemptionObject As Object, _
                               ByVal instalationCodeObject As Object, _
                               ByVal costCenterCodeText As String, _
                               ByVal batchCodeText As String, _
                               ByVal referenceText As String, _
                               ByVal commentsText As String, _
                               ByVal isPriorityObject As Boolean?) As DocumentoLnTable

        ' These locals are declared with empty or default values and are not used before the
        ' return.
        Dim docCb As DocumentoCbTable = Nothing, _
            PkCode As String = Nothing, _
            Pk() As String = Nothing, _
            pTable() As ProdutosTable = Nothing, _
            tipoProduto As String = Nothing, _
            Quantidade As Decimal = New Decimal, _
            arTot As Decimal? = Nothing, _
            pesoU As Decimal? = Nothing, _
            isAutoCalculateMode As Boolean? = Nothing


        Return Nothing
    End Function

#End Region

End Class
