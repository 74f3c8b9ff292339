' Handles the menu command that sets a new height, width and weight on the current line of a
' document that is not yet issued, and creates a matching product record when none exists. The
' handler reads the line through DocumentoLnTable and refuses grouped lines and lines whose TpProd
' is not "PC". It then asks for the three values with InputBox and validates each one before any
' database write. It counts Produtos rows with the same Codigo and either orientation of the
' measures. If there are none and the user agrees, it copies the oldest active row of that code
' with the new measures, a bar code and a StockZero row, inside one _modelContext transaction. The
' line's measures, areas and weights are saved in that same transaction, or in a new one when the
' product already existed, and only after the commit are the document lines, totals and the
' header's InEdit flag refreshed.
#Region " Imports "

Imports Brirobex.Tools
Imports Brirobex.Model
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports BrirobexComponents.Tools.ToolBox
Imports Microsoft.VisualBasic.CallType
Imports Brirobex.Tools.ValidationTool

#End Region

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region " Eventos "

#Region " ToolStripMenus "

    ''' <summary>
    ''' Works as one long guard chain: each failed check leaves with Exit Sub, and nothing is
    ''' written until the user confirms a new product or a matching product already exists. Once
    ''' BeginTransaction has succeeded, every exit path calls RollbackTransaction, so the new
    ''' product, its bar code, its StockZero row and the line change are kept or lost together.
    ''' </summary>
    Private Sub AdicionarMedidaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdicionarMedidaToolStripMenuItem.Click
        '
        ' Confirma se documento no está EMITIDO
        '
        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
            '
            ' Documento EMITIDO
            '   Quit Operação
            '
            Exit Sub
        End If

        '
        ' Get Código Auto da [DOCUMENTO_LN].[Cod_Auto]
        '
        Dim lineId As Long
        ' An empty second code box gives lineId 0, which is passed on, and Refresh below decides
        ' whether such a line can be read. Non-empty text goes through CLng, which throws on
        ' non-numeric text instead of falling back to 0.
        If Codigo_AutoTextBox2.Text.Trim.Length > 0 Then
            lineId = CLng(Codigo_AutoTextBox2.Text.Trim)
        Else
            lineId = 0
        End If

        '
        ' Get current Documento Linha
        '
        Dim oDocumentLine As DocumentoLnTable = New DocumentoLnTable(_modelContext, lineId, Nothing)
        ' A False result from Refresh is treated as a failed read and stops the command before any
        ' prompt is shown.
        If Not oDocumentLine.Refresh Then
            '
            ' Erro ao actualizar
            '
            BrirobexComponents.MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            '
            ' Update OK
            '
        End If

        '
        ' Se a linha está [GroupedExternalCodeHeaderId]
        '   Quit Operação
        '
        If Not IsNothing(oDocumentLine.GroupedExternalCodeHeaderId) Then
            ' An id above 0 means the line belongs to a grouped external code and cannot take
            ' measures, and 0 means ungrouped. A negative id falls to Case Else and ends the
            ' command with no message. A Nothing id skips the Select and counts as ungrouped.
            Select Case oDocumentLine.GroupedExternalCodeHeaderId
                Case 0
                    '
                    ' Linha não está AGRUPADA
                    '   continua Operação
                    '
                Case Is > 0
                    '
                    ' Linha está AGRUPADA
                    '   Quit Operação
                    '
                    BrirobexComponents.MessageBox.Show("Não pode adicionar Medidas a códigos externos agrupados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Case Else
                    '
                    ' Valor inválido
                    '   Quit Operação
                    '
                    Exit Sub
            End Select
        End If
        '
        ' Verifica se [DOCUMENTO_LN].[TpProd] = 'PC'
        '
        If oDocumentLine.TpProd <> "PC" Then
            ' Measures apply only to piece-type lines, and any other TpProd value stops here.
            BrirobexComponents.MessageBox.Show("Só pode adicionar Medidas a produtos do Tipo Peça!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '
        ' Get Date from Server
        '
        Dim dDate As DateTime = CDate(oDocumentLine.GetDate)
        ' dDate is used only to build the Modificado text for a product created further down.
        If Not IsDate(dDate) Then
            BrirobexComponents.MessageBox.Show("Erro ao obter data do Servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            '
            ' Cool!
            '
        End If

        '
        ' Get Product Code from DocumentoLnTable row
        '
        Dim productCode As String = oDocumentLine.Cod_Prod
        ' Cod_Prod is the Codigo used both by the existence count and by the row copy below, so a
        ' missing or blank code must stop the command here.
        If IsNothing(oDocumentLine.Cod_Prod) Then
            BrirobexComponents.MessageBox.Show("Linha sem Código de Produto" & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        ElseIf oDocumentLine.Cod_Prod.Trim.Length = 0 Then
            BrirobexComponents.MessageBox.Show("Linha sem Código de Produto (vazio)" & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            '
            ' Cool!
            '
        End If

        '
        ' Get Produtos record
        '
        Dim oProduto As ProdutosTable = oDocumentLine.GetProduto(True, True)
        ' Nothing means the line's product record could not be found. Its Peso is later offered as
        ' the default weight and compared with the typed weight.
        If IsNothing(oProduto) Then
            BrirobexComponents.MessageBox.Show("Produto Inexistente" & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            '
            ' Cool!
            '
        End If

        '
        ' Se ID é VAZIO
        '
        If Not IsNumeric(oProduto.EntityId) Then
            ' A non-numeric EntityId is treated as a product that was not found.
            BrirobexComponents.MessageBox.Show("Produto Inexistente (ID vazio)" & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            '
            ' Cool!
            '
        End If

        '
        ' Novo Produto...
        '
        Dim newHeight As Integer = -1
        ' Both -1 starting values are replaced before use, because the assignments below run only
        ' after all validation has passed.
        Dim newWidth As Integer = -1
        ' Unlike the Integer measures, weight is Decimal, so a typed fraction is kept.
        Dim weight As Decimal
        Dim sHeight As String
        Dim sWidth As String
        Dim sWeight As String

        '
        ' Pedir Altura
        '
        sHeight = InputBox("Introduza a medida para a ALTURA", "Altura")
        ' InputBox returns an empty string when the user presses Cancel, so blank input and Cancel
        ' are both reported as a cancelled operation.
        If sHeight.Trim.Length = 0 Then
            '
            ' Operação Cancelada
            '
            BrirobexComponents.MessageBox.Show("Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Text that cannot be read as a number is refused here, so the CDec calls that follow are
        ' only reached with numeric text.
        If Not IsNumeric(sHeight) Then
            '
            ' Altura inválida
            '
            BrirobexComponents.MessageBox.Show("Medida Inválida." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' A value is whole only if rounding it to 0 decimals leaves it unchanged. For example,
        ' 1200 passes, while 1200.5 rounds to 1200 (Decimal rounding goes to even) and is refused.
        If Math.Round(CDec(sHeight), 0) <> CDec(sHeight) Then
            '
            ' Altura inválida
            '
            BrirobexComponents.MessageBox.Show("Medida Inválida (Apenas números inteiros)." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Zero and negative values are refused, so the smallest accepted measure is 1.
        If CDec(sHeight) <= 0 Then
            '
            ' Altura inválida
            '
            BrirobexComponents.MessageBox.Show("Medida Inválida (Apenas números positivos)." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The upper limit of 9999 allows at most four digits.
        If CDec(sHeight) > 9999 Then
            '
            ' Altura inválida
            '
            BrirobexComponents.MessageBox.Show("Medida Inválida (valor demasiado elevado)." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '
        ' Pedir Largura
        '
        sWidth = InputBox("Introduza a medida para a LARGURA", "Largura")
        ' Width goes through the same four checks and limits as height, and the two sets must be
        ' changed together.
        If sWidth.Trim.Length = 0 Then
            '
            ' Operação Cancelada
            '
            BrirobexComponents.MessageBox.Show("Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Not IsNumeric(sWidth) Then
            '
            ' Largura inválida
            '
            BrirobexComponents.MessageBox.Show("Medida Inválida." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The same whole-number rule applies here: 600.25 is refused.
        If Math.Round(CDec(sWidth), 0) <> CDec(sWidth) Then
            '
            ' Largura inválida
            '
            BrirobexComponents.MessageBox.Show("Medida Inválida (Apenas números inteiros)." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If CDec(sWidth) <= 0 Then
            '
            ' Largura inválida
            '
            BrirobexComponents.MessageBox.Show("Medida Inválida (Apenas números positivos)." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If CDec(sWidth) > 9999 Then
            '
            ' Largura inválida
            '
            BrirobexComponents.MessageBox.Show("Medida Inválida (valor demasiado elevado)." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '
        ' Valida sHeight, sWidth
        '
        If CInt(sHeight) < 1 Or CInt(sHeight) > 9999 _
            Or CInt(sWidth) < 1 Or CInt(sWidth) > 9999 Then
            '
            ' Medidas inválidas
            '   Quit Op
            '
            BrirobexComponents.MessageBox.Show("Medidas Inválidas." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            '
            ' Cool!
            '
        End If

        '
        ' Pedir Peso
        '
        sWeight = InputBox("Introduza o PESO", "Peso", If(IsNumeric(oProduto.Peso), oProduto.Peso.ToString.Trim, String.Empty))
        ' The prompt is prefilled with the stored Peso when that value is numeric, so accepting it
        ' unchanged is allowed and only triggers the notice further down. Clearing the box or
        ' pressing Cancel ends the command.
        If sWeight.Trim.Length = 0 Then
            '
            ' Operação Cancelada
            '
            BrirobexComponents.MessageBox.Show("Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Not IsNumeric(sWeight) Then
            '
            ' Weight inválido
            '
            BrirobexComponents.MessageBox.Show("Peso Inválido." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If CDec(sWeight) <= 0 Then
            '
            ' Peso inválido
            '
            BrirobexComponents.MessageBox.Show("Peso Inválido (Apenas números positivos)." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Weight may have decimals, and its upper limit is 99999.
        If CDec(sWeight) > 99999 Then
            '
            ' Peso inválido
            '
            BrirobexComponents.MessageBox.Show("Peso Inválido (valor demasiado elevado)." & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '
        ' Define measures
        '
        newHeight = If(CInt(sHeight) < CInt(sWidth), CInt(sHeight), CInt(sWidth))
        ' The smaller typed measure always becomes the height and the larger the width, whatever
        ' order they were entered in. Typing 2000 then 800 gives height 800 and width 2000, and
        ' equal values give the same number for both.
        newWidth = If(CInt(sWidth) > CInt(sHeight), CInt(sWidth), CInt(sHeight))
        ' Both '.' and ',' are replaced with the current culture's decimal separator before CDec,
        ' so either character typed as the decimal mark is read as one. In a culture that uses
        ' ',', "12.5" becomes "12,5" and converts to 12.5.
        weight = CDec(sWeight.ToString.Trim.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(",", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))

        '
        ' Possíveis invocação de aviso se Peso ZERO
        '
        If weight = 0 Then
            BrirobexComponents.MessageBox.Show("Peso Zero (Verifique a ficha do Produto).", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        '
        ' Possíveis invocação de aviso se Peso não alterado em relação à ficha do Produto
        '
        If CDbl(weight) = oProduto.Peso Then
            ' An unchanged weight only shows a notice, and the command continues either way.
            BrirobexComponents.MessageBox.Show("Peso Inalterado (Verifique a ficha do Produto).", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        '
        ' Get count of Artigos com as mesmas CARACTERISTICAS
        '
        Dim skipLineCheckCount As Boolean = False
        Dim commandCountResult As Object = Nothing
        ' The count matches the product code with the two measures in either orientation, so
        ' stored rows of 2000 x 800 and of 800 x 2000 both count for an 800 x 2000 request. It
        ' does not filter on Activo, while the copy below reads only active rows.
        Dim commandCountText As String = "SELECT COUNT(*) FROM Produtos WHERE Codigo = @ProductCode AND ((Med_Y = @Height AND Med_X = @Width) OR (Med_Y = @Width AND Med_X = @Height))"
        Dim commandCountParameters As New Dictionary(Of SqlParameter, Object)
        commandCountParameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 50), productCode)
        commandCountParameters.Add(New SqlParameter("@Height", SqlDbType.Float), newHeight)
        commandCountParameters.Add(New SqlParameter("@Width", SqlDbType.Float), newWidth)

        ' The code reads the third argument after each call: False is handled as a failed
        ' statement, and LastException is logged. skipLineCheckCount is used as this flag for
        ' every database call in the method and is set back to False before each one.
        commandCountResult = _modelContext.ExecuteScalar(commandCountText, commandCountParameters, skipLineCheckCount)
        If Not skipLineCheckCount Then
            ' The failed call's exception is logged before the warning appears, and the same
            ' log-then-warn pattern follows each database step below.
            _modelContext.LogException(_modelContext.LastException)
            BrirobexComponents.MessageBox.Show("Erro ao verificar existencia de Produto!" & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        ElseIf Not IsNumeric(commandCountResult) Then
            BrirobexComponents.MessageBox.Show("Erro ao verificar existencia de Produto!" & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        ElseIf commandCountResult > 1 Then
            ' Two or more matching products make the target ambiguous, so the command stops
            ' instead of picking one. commandCountResult is an Object, so these comparisons
            ' convert the scalar at run time.
            BrirobexComponents.MessageBox.Show("Existe, na tabela de artigos, mais que um Produto com as mesmas características!" & vbCrLf & "Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        ElseIf commandCountResult = 0 Then
            '
            ' Não existe Produto com as Características [Height x Width]
            '
            '   Create new Product ?
            '
            If BrirobexComponents.MessageBox.Show("Não existe Produto {" & productCode & "} com dimensões [A=" & newHeight & "x" & newWidth & "=L]." & " Deseja Criar Novo?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                '
                ' Operação cancelada
                '
                BrirobexComponents.MessageBox.Show("Operação Cancelada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Any answer other than Yes cancels before a transaction is opened, so nothing
                ' needs rolling back.
                Exit Sub
            Else
                '
                ' Ok. Create new Product.
                '
            End If
            '
            ' Create new Product
            '
            ' Initiate transaction
            '
            If Not _modelContext.BeginTransaction Then
                '
                ' Erro ao iniciar transação
                '
                _modelContext.LogException(_modelContext.LastException)
                ' If the transaction cannot start, nothing has been written yet, so the command
                ' just reports the error and leaves.
                BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            '
            ' QueryString with nowDate
            '
            Dim nowDate As String = principal.lblUser.Text.Trim & " : " & dDate.Day.ToString("D2") & "-" & dDate.Month.ToString("D2") & "-" & dDate.Year.ToString & " - " & dDate.Hour.ToString("D2") & ":" & dDate.Minute.ToString("D2")
            '
            ' Create new line in the PRODUTOS table for the new measure
            '
            skipLineCheckCount = False
            ' nowDate holds the user label text, then " : ", then the server date as dd-MM-yyyy -
            ' HH:mm with zero-padded parts. The result is resetting to Nothing so the earlier
            ' count cannot be read as the new id.
            commandCountResult = Nothing
            commandCountText = String.Empty
            ' The INSERT copies one Produtos row column for column. This column list and the
            ' SELECT list below match by position, so both must keep the same order and count.
            commandCountText &= "INSERT INTO [dbo].[PRODUTOS]" & vbCrLf
            commandCountText &= "(" & vbCrLf
            commandCountText &= "[Codigo]" & vbCrLf
            commandCountText &= ",[Descricao]" & vbCrLf
            commandCountText &= ",[Categoria]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_1]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_2]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_3]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_4]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_5]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_6]" & vbCrLf
            commandCountText &= ",[Peso]" & vbCrLf
            commandCountText &= ",[Cor]" & vbCrLf
            commandCountText &= ",[Espessura]" & vbCrLf
            commandCountText &= ",[Recorte_X1]" & vbCrLf
            commandCountText &= ",[Recorte_Y1]" & vbCrLf
            commandCountText &= ",[Recorte_X2]" & vbCrLf
            commandCountText &= ",[Recorte_Y2]" & vbCrLf
            commandCountText &= ",[Distancia_Min]" & vbCrLf
            commandCountText &= ",[Molatura]" & vbCrLf
            commandCountText &= ",[Transv_X]" & vbCrLf
            commandCountText &= ",[Transv_Y]" & vbCrLf
            commandCountText &= ",[Desperdicio_X]" & vbCrLf
            commandCountText &= ",[Desperdicio_Y]" & vbCrLf
            commandCountText &= ",[Rec_Aut_Form]" & vbCrLf
            commandCountText &= ",[Ang_Rec_Aut]" & vbCrLf
            commandCountText &= ",[Armazem]" & vbCrLf
            commandCountText &= ",[Cavalete]" & vbCrLf
            commandCountText &= ",[Med_X]" & vbCrLf
            commandCountText &= ",[Med_Y]" & vbCrLf
            commandCountText &= ",[Transv_XY]" & vbCrLf
            commandCountText &= ",[Desperdicio]" & vbCrLf
            commandCountText &= ",[Notas]" & vbCrLf
            commandCountText &= ",[UM_Compra]" & vbCrLf
            commandCountText &= ",[UM_Venda]" & vbCrLf
            commandCountText &= ",[IVA]" & vbCrLf
            commandCountText &= ",[Fornecedor]" & vbCrLf
            commandCountText &= ",[Ref_Forn]" & vbCrLf
            commandCountText &= ",[Pelicula]" & vbCrLf
            commandCountText &= ",[Espessura2]" & vbCrLf
            commandCountText &= ",[Camara]" & vbCrLf
            commandCountText &= ",[Pelicula2]" & vbCrLf
            commandCountText &= ",[Espessura3]" & vbCrLf
            commandCountText &= ",[Existencias]" & vbCrLf
            commandCountText &= ",[Existen_Dispon]" & vbCrLf
            commandCountText &= ",[Existen_Encom]" & vbCrLf
            commandCountText &= ",[Existen_Min]" & vbCrLf
            commandCountText &= ",[CBarras]" & vbCrLf
            commandCountText &= ",[Modificado]" & vbCrLf
            commandCountText &= ",[TpPeca]" & vbCrLf
            commandCountText &= ",[GrupoContab]" & vbCrLf
            commandCountText &= ",[Move_Stock]" & vbCrLf
            commandCountText &= ",[Prioritario]" & vbCrLf
            commandCountText &= ",[Tipo]" & vbCrLf
            commandCountText &= ",[Quant_Etiq_Print]" & vbCrLf
            commandCountText &= ",[TpTemperado]" & vbCrLf
            commandCountText &= ",[TipoProd]" & vbCrLf
            commandCountText &= ",[Cons_Silica]" & vbCrLf
            commandCountText &= ",[Activo]" & vbCrLf
            commandCountText &= ",[Lixo]" & vbCrLf
            commandCountText &= ",[ModoCalculo]" & vbCrLf
            commandCountText &= ",[CxButylKgM]" & vbCrLf
            commandCountText &= ",[CxMontagemKgM]" & vbCrLf
            commandCountText &= ",[CxSilicaKgM]" & vbCrLf
            commandCountText &= ",[DesperdicioRetCh_X]" & vbCrLf
            commandCountText &= ",[DesperdicioRetCh_Y]" & vbCrLf
            commandCountText &= ")" & vbCrLf
            ' TOP 1 with ORDER BY Cod_Auto ASC takes the oldest active row of the code as the
            ' template, and the copy keeps every column that is not overridden.
            commandCountText &= "SELECT TOP 1" & vbCrLf
            commandCountText &= "[Codigo]" & vbCrLf
            commandCountText &= ",[Descricao]" & vbCrLf
            commandCountText &= ",[Categoria]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_1]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_2]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_3]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_4]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_5]" & vbCrLf
            commandCountText &= ",[Tipo_Prod_6]" & vbCrLf
            ' Peso takes the typed weight instead of the template's value.
            commandCountText &= ",@Weight AS [Peso]" & vbCrLf
            commandCountText &= ",[Cor]" & vbCrLf
            commandCountText &= ",[Espessura]" & vbCrLf
            commandCountText &= ",[Recorte_X1]" & vbCrLf
            commandCountText &= ",[Recorte_Y1]" & vbCrLf
            commandCountText &= ",[Recorte_X2]" & vbCrLf
            commandCountText &= ",[Recorte_Y2]" & vbCrLf
            commandCountText &= ",[Distancia_Min]" & vbCrLf
            commandCountText &= ",[Molatura]" & vbCrLf
            commandCountText &= ",[Transv_X]" & vbCrLf
            commandCountText &= ",[Transv_Y]" & vbCrLf
            commandCountText &= ",[Desperdicio_X]" & vbCrLf
            commandCountText &= ",[Desperdicio_Y]" & vbCrLf
            commandCountText &= ",[Rec_Aut_Form]" & vbCrLf
            commandCountText &= ",[Ang_Rec_Aut]" & vbCrLf
            commandCountText &= ",[Armazem]" & vbCrLf
            commandCountText &= ",[Cavalete]" & vbCrLf
            ' Med_X receives the larger measure and Med_Y the smaller, matching the orientation
            ' set in newWidth and newHeight.
            commandCountText &= ",@Width AS [Med_X]" & vbCrLf
            commandCountText &= ",@Height AS [Med_Y]" & vbCrLf
            commandCountText &= ",[Transv_XY]" & vbCrLf
            commandCountText &= ",[Desperdicio]" & vbCrLf
            commandCountText &= ",[Notas]" & vbCrLf
            commandCountText &= ",[UM_Compra]" & vbCrLf
            commandCountText &= ",[UM_Venda]" & vbCrLf
            commandCountText &= ",[IVA]" & vbCrLf
            commandCountText &= ",[Fornecedor]" & vbCrLf
            commandCountText &= ",[Ref_Forn]" & vbCrLf
            commandCountText &= ",[Pelicula]" & vbCrLf
            commandCountText &= ",[Espessura2]" & vbCrLf
            commandCountText &= ",[Camara]" & vbCrLf
            commandCountText &= ",[Pelicula2]" & vbCrLf
            commandCountText &= ",[Espessura3]" & vbCrLf
            ' The copy starts with zeroed stock counters and no bar code. CBarras is filled after
            ' the insert because it needs the new row's Cod_Auto.
            commandCountText &= ",0 AS [Existencias]" & vbCrLf
            commandCountText &= ",0 AS [Existen_Dispon]" & vbCrLf
            commandCountText &= ",0 AS [Existen_Encom]" & vbCrLf
            commandCountText &= ",0 AS [Existen_Min]" & vbCrLf
            commandCountText &= ",NULL AS [CBarras]" & vbCrLf
            ' Modificado receives the user and server-time text built in nowDate.
            commandCountText &= ",@Modified AS [Modificado]" & vbCrLf
            commandCountText &= ",[TpPeca]" & vbCrLf
            commandCountText &= ",[GrupoContab]" & vbCrLf
            commandCountText &= ",[Move_Stock]" & vbCrLf
            commandCountText &= ",[Prioritario]" & vbCrLf
            commandCountText &= ",[Tipo]" & vbCrLf
            commandCountText &= ",[Quant_Etiq_Print]" & vbCrLf
            commandCountText &= ",[TpTemperado]" & vbCrLf
            commandCountText &= ",[TipoProd]" & vbCrLf
            commandCountText &= ",[Cons_Silica]" & vbCrLf
            ' The copy is forced to Activo 1 and Lixo 0, whatever the template held.
            commandCountText &= ",1 AS [Activo]" & vbCrLf
            commandCountText &= ",0 AS [Lixo]" & vbCrLf
            commandCountText &= ",[ModoCalculo]" & vbCrLf
            commandCountText &= ",[CxButylKgM]" & vbCrLf
            commandCountText &= ",[CxMontagemKgM]" & vbCrLf
            commandCountText &= ",[CxSilicaKgM]" & vbCrLf
            commandCountText &= ",[DesperdicioRetCh_X]" & vbCrLf
            commandCountText &= ",[DesperdicioRetCh_Y]" & vbCrLf
            commandCountText &= "From [dbo].[PRODUTOS]" & vbCrLf
            commandCountText &= "WHERE" & vbCrLf
            ' If the code has no active row, the insert copies nothing, and the failure branch
            ' after execution rolls back and reports an error.
            commandCountText &= "Activo = 1" & vbCrLf
            commandCountText &= "AND Codigo = @ProductCode" & vbCrLf
            commandCountText &= "ORDER BY Cod_Auto ASC" & vbCrLf
            ' Scalar execution returns the first result set, and INSERT...SELECT produces none, so
            ' the value read back is the identity created by this insert, taken as the new
            ' product's Cod_Auto, or NULL when no row was copied.
            commandCountText &= "SELECT SCOPE_IDENTITY()"

            skipLineCheckCount = False
            ' A fresh parameter dictionary is built for each statement, so no parameter from the
            ' previous command is sent with this one.
            commandCountParameters = New Dictionary(Of SqlParameter, Object)
            commandCountParameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 50), productCode)
            commandCountParameters.Add(New SqlParameter("@Height", SqlDbType.Float), newHeight)
            commandCountParameters.Add(New SqlParameter("@Width", SqlDbType.Float), newWidth)
            commandCountParameters.Add(New SqlParameter("@Weight", SqlDbType.Float), weight)
            commandCountParameters.Add(New SqlParameter("@Modified", SqlDbType.VarChar, 50), nowDate)

            commandCountResult = _modelContext.ExecuteScalar(commandCountText, commandCountParameters, skipLineCheckCount)

            ' Either a failed call or a non-numeric result (no identity) ends the creation here.
            If Not skipLineCheckCount Or Not IsNumeric(commandCountResult) Then
                '
                ' Erro ao duplicar o artigo para as dimensões desejadas
                '
                _modelContext.LogException(_modelContext.LastException)
                ' Rolling back here removes the copied row when the INSERT ran but its identity
                ' could not be read.
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao Duplicar Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                '
                ' Update [CBARRAS]
                '   [*{ID}-{CODIGO}*]
                '
            End If

            '
            ' Ler ID
            '
            Dim productId As Long = CLng(commandCountResult)
            ' The bar code wraps the new id and the product code in asterisks: id 1534 with code
            ' ABC12 gives "*1534-ABC12*".
            Dim cBarras As String = "*" & productId.ToString & "-" & productCode & "*"
            skipLineCheckCount = False
            commandCountParameters = New Dictionary(Of SqlParameter, Object)
            commandCountParameters.Add(New SqlParameter("@BarCode", SqlDbType.VarChar, 50), cBarras)
            commandCountParameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), productId)
            commandCountText = "UPDATE PRODUTOS SET CBARRAS = @BarCode WHERE COD_AUTO = @ID"

            commandCountResult = _modelContext.ExecuteNonQuery(commandCountText, commandCountParameters, skipLineCheckCount)
            ' The UPDATE must affect exactly one row, the one just inserted. Zero or several
            ' affected rows count as failure.
            If Not skipLineCheckCount Or commandCountResult <> 1 Then
                '
                ' Erro ao actualizar CBARRAS na linha do na tabela PRODUTOS
                '
                _modelContext.LogException(_modelContext.LastException)
                ' This rollback also removes the product row inserted just before.
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao Duplicar Produto (Código de Barras)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            '
            ' Must Pair in StockZero
            '
            commandCountText = "SELECT COUNT(*) FROM StockZero WHERE ID = @ID"
            ' A count above 0 means a StockZero row already carries this id and is kept as it is.
            ' A count of 0 leads to the insert below.
            skipLineCheckCount = False
            commandCountParameters = New Dictionary(Of SqlParameter, Object)
            commandCountParameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), productId)

            commandCountResult = _modelContext.ExecuteScalar(commandCountText, commandCountParameters, skipLineCheckCount)

            ' A failed or non-numeric count undoes the product insert and its bar code as well.
            If Not skipLineCheckCount Or Not IsNumeric(commandCountResult) Then
                '
                ' Erro ao verificar ExisTencias Iniciais
                '
                _modelContext.LogException(_modelContext.LastException)
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao Duplicar Produto (verificar Existências Iniciais)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            ElseIf commandCountResult < 0 Then
                '
                ' Erro ao verificar ExisTencias Iniciais #2 (negativo)
                '
                _modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao verificar Existências Iniciais de Produto #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            ElseIf commandCountResult = 0 Then
                '
                ' Product HAS NO ExisTencia Ionicial
                '   Create ExisTencia Inicial
                '
                commandCountText = "INSERT INTO StockZero (ID, Code, Height, Width, Stock, IsArchived, CreatedAt, CreatedBy) VALUES (@ID, @Code, @Height, @Width, 0, 0, GETDATE(), @CreatedBy)"
                ' The new StockZero row starts with Stock 0 and IsArchived 0. It takes CreatedAt
                ' from the server's GETDATE() and CreatedBy from the user label, sent as a
                ' 32-character VarChar.
                skipLineCheckCount = False
                commandCountParameters = New Dictionary(Of SqlParameter, Object)
                commandCountParameters = New Dictionary(Of SqlParameter, Object)
                commandCountParameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), productId)
                commandCountParameters.Add(New SqlParameter("@Code", SqlDbType.VarChar, 50), productCode)
                ' Height and width are sent as decimal(18,3) here, while Produtos received them as
                ' Float. The values are whole numbers in both cases.
                commandCountParameters.Add(New SqlParameter("@Height", SqlDbType.Decimal), newHeight)
                commandCountParameters.Last.Key.Precision = 18
                commandCountParameters.Last.Key.Scale = 3
                commandCountParameters.Add(New SqlParameter("@Width", SqlDbType.Decimal), newWidth)
                commandCountParameters.Last.Key.Precision = 18
                commandCountParameters.Last.Key.Scale = 3
                commandCountParameters.Add(New SqlParameter("@CreatedBy", SqlDbType.VarChar, 32), principal.lblUser.Text.Trim)

                commandCountResult = _modelContext.ExecuteNonQuery(commandCountText, commandCountParameters, skipLineCheckCount)

                If Not skipLineCheckCount Then
                    '
                    ' Erro ao duplicar o artigo para as dimensões desejadas
                    '
                    _modelContext.LogException(_modelContext.LastException)
                    _modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Erro ao Duplicar Produto (Gravar Existências Iniciais de Produto)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

            Else
                '
                ' Product HAS VALID ExisTencia Ionicial
                '   Proceed
                '
            End If

        Else
            '
            ' Já existe Produto com as Características [Height x Width]
            '
            ' Proceed
            '
        End If

        '
        ' Start new transaction
        '
        If Not _modelContext.IsInTransaction AndAlso Not _modelContext.BeginTransaction Then
            '
            ' Erro ao iniciar transação
            '
            _modelContext.LogException(_modelContext.LastException)
            ' When a product was just created, its transaction is still open, so IsInTransaction
            ' skips BeginTransaction and the line update commits together with the new product.
            ' When the product already existed, a new transaction is opened, and only that path
            ' can fail here.
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            '
            ' Proceed with transaction
            '
        End If

        '
        ' Continua..
        '
        ' Update DocumentoLnTable row header
        '
        ' Altura
        oDocumentLine.Altura = newHeight
        ' Largura
        oDocumentLine.Largura = newWidth
        ' Area Unit
        oDocumentLine.Area_Unit = CDec(newHeight * newWidth) / 1000000
        ' Area
        oDocumentLine.Area = CDec(oDocumentLine.Area_Unit * oDocumentLine.Quantidade.Value)
        ' Peso Unit
        oDocumentLine.Peso_Unit = weight
        ' Peso TL
        oDocumentLine.Peso_TL = Math.Round(weight * oDocumentLine.Quantidade.Value, 3)


        '
        ' Save document
        '
        If Not oDocumentLine.Save("Altura", "Largura", "Area_Unit", "Area", "Peso_Unit", "Peso_TL") Then
            ' The values being saved are derived as follows: an 800 x 2000 line with Quantidade 3
            ' and weight 12.5 gets Area_Unit 1,600,000 / 1,000,000 = 1.6, Area 4.8, Peso_Unit 12.5
            ' and Peso_TL 37.5, rounded to 3 decimals. The Integer product of the measures is at
            ' most 9999 x 9999 = 99,980,001, which fits in Integer. Quantidade must hold a value
            ' because .Value is read directly. A failed Save rolls back everything in the
            ' transaction, including a product created above.
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao Duplicar Produto (Gravar Medidas na Linha)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '
        ' Commit Transaction
        '
        If Not _modelContext.CommitTransaction Then
            '
            ' Erro ao efectuar Commit
            '
            _modelContext.LogException(_modelContext.LastException)
            ' After a failed commit, the lines and totals on the form are not refreshed.
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            '
            ' Transaction SUBMITED
            '
            ' Actualiza as Linhas do Documento
            '
            Actualiza_Linhas()

            '
            ' Calcula Total do Documento
            '
            Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)

            '
            ' Update [DOCUMENTO_CB].[InEdit]
            '
            CType(Me.DOCUMENTO_CBBindingSource.Current, DataRowView)("InEdit") = True
            ' EndEdit pushes the InEdit change into the bound DOCUMENTO_CB table, and the adapter
            ' then writes it to the database. These steps and the two refresh calls above run
            ' after the commit, outside the transaction, so a failure here leaves the committed
            ' measures in place.
            Me.DOCUMENTO_CBBindingSource.EndEdit()
            ' TableAdapter.Update sends every pending change in the DOCUMENTO_CB table, not only
            ' the current row.
            Me.DOCUMENTO_CBTableAdapter.Update(Me.BrirobexDataSet.DOCUMENTO_CB)
        End If

    End Sub

#End Region


#End Region

#Region " Métodos "


#End Region


End Class
