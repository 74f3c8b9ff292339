' Checks that the body line held in _documentoLn describes a valid down-payment entry before the
' form continues. It tests the line's fields one after another against fixed values, numeric lower
' bounds, and the values held by _vatType and _downPaymentHeader. The whole check is a single
' If/ElseIf chain, so only the first rule that fails is reported. That failure is written to the
' log with the user, date, time and form title, shown in a warning dialog, and the function
' returns False. The line object, _vatType and _downPaymentHeader must already be set when it
' runs, because none of them is tested for Nothing before its members are read.
Imports Brirobex.Subs
Imports Brirobex.Utilities
Imports BrirobexComponents
Imports Brirobex.Model

Partial Public Class FrmDPDownPaymentInvoice
    Inherits System.Windows.Forms.Form


#Region "Validate"
    ''' <summary>
    ''' Returns True only when every rule in the chain holds. On False the reason has already been
    ''' logged and shown to the user, so the caller only has to stop. The function changes no state
    ''' itself; it only reads the line, the header, the VAT type and the prefix label.
    ''' </summary>
    Private Function _ValidateBodyData() As Boolean
        ' Inside the With block, every .Field refers to _documentoLn. The object itself is never
        ' compared with Nothing, so a missing line would throw on the first member access instead
        ' of being reported.
        With _documentoLn
            ' Each text field is checked in three steps, always in this order: Nothing, then blank
            ' after trimming, then the exact allowed value. The Nothing test must come first,
            ' because calling Trim on a missing string would throw rather than produce the
            ' message.
            If IsNothing(.TpProd) Then
                ' Log entries take the form "user : date - time @ form title - ERRO - message".
                ' The user is read from the main form's user label and the time from Now, so date
                ' and time are taken separately and could straddle midnight.
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "TpProd" & "> é obrigatório!")
                ' The dialog repeats the log message without the user and time prefix. It uses the
                ' application's product name as its caption and offers only an OK button.
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "TpProd" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Returning here ends the chain, so fields further down are not examined. Only one
                ' problem is reported per call, even when several fields are wrong.
                Return False
            ' Whitespace-only text counts as empty. For example, "   " trims to length 0 and gets
            ' the "(vazio)" message rather than the "não é válido" one.
            ElseIf .TpProd.Trim.Length = 0 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "TpProd" & "> é obrigatório (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "TpProd" & "> é obrigatório (vazio)!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The comparison uses the untrimmed value, so "PC " passes the blank test above but is
            ' rejected here as not valid.
            ElseIf .TpProd <> "PC" Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "TpProd" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "TpProd" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(.Cod_Prod) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Cod_Prod" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Cod_Prod" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf .Cod_Prod.Trim.Length = 0 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Cod_Prod" & "> é obrigatório (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Cod_Prod" & "> é obrigatório (vazio)!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            ' The product code follows the same three steps and must equal "ADIANTAMENTO" exactly;
            ' surrounding spaces make it fail.
            ElseIf .Cod_Prod <> "ADIANTAMENTO" Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Cod_Prod" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Cod_Prod" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False


            ElseIf IsNothing(.Descricao) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Descricao" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Descricao" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The description must be present and non-blank, and it must contain more than the
            ' prefix text shown in LblDocumentDescriptionPrefix. A description that is only the
            ' prefix counts as empty and gets the "(vazio)" message.
            ElseIf .Descricao.Trim.Length = 0 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Descricao" & "> é obrigatório (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Descricao" & "> é obrigatório (vazio)!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' Both sides are trimmed before comparing. With a hypothetical prefix label of "Ref:
            ' ", a description of "Ref:" or " Ref: " is treated as unchanged from the prefix and
            ' rejected.
            ElseIf .Descricao.Trim = LblDocumentDescriptionPrefix.Text.Trim Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Descricao" & "> é obrigatório (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Descricao" & "> é obrigatório (vazio)!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False


            ElseIf IsNothing(.MdCalc) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "MdCalc" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "MdCalc" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf Not .MdCalc.Trim.Length > 0 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "MdCalc" & "> é obrigatório (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "MdCalc" & "> é obrigatório (vazio)!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The calculation mode must be the text "2". The blank test before this is written as
            ' Not Length > 0, which behaves the same as the Length = 0 tests used for the other
            ' fields.
            ElseIf .MdCalc <> "2" Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "MdCalc" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "MdCalc" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(.UMedida) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "UMedida" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "UMedida" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf .UMedida.Trim.Length = 0 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "UMedida" & "> é obrigatório (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "UMedida" & "> é obrigatório (vazio)!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The unit of measure must equal "UN" exactly, compared untrimmed like the other
            ' fixed-value fields.
            ElseIf .UMedida <> "UN" Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "UMedida" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "UMedida" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False


            ElseIf IsNothing(.Descricao) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Notas" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Notas" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            ' Every occurrence of the untrimmed prefix text is removed from the trimmed
            ' description, so a description made only of repeated prefixes is also caught. With
            ' prefix "Ref:", "Ref:Ref:" passes the equality test at the earlier description check,
            ' but here it becomes "" and fails. This failure is reported under the name "Notas",
            ' not "Descricao".
            ElseIf .Descricao.Trim.Replace(LblDocumentDescriptionPrefix.Text, "").Length = 0 Then
                'Esta tem que ser X^2 para evitar conflitos com o anterior que poderia ser X->Y->0 (descrição=prefixodescrição)
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Notas" & "> é obrigatório (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Notas" & "> é obrigatório (vazio)!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False


            ElseIf IsNothing(.Quantidade) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Quantidade" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Quantidade" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The quantity must be exactly 1, so values such as 0, 2 or 0.5 all stop the chain
            ' here.
            ElseIf .Quantidade <> 1 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Quantidade" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Quantidade" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(.PrecoBase) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "PrecoBase" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "PrecoBase" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' Each of the four price fields is first tested for Nothing and then checked against a
            ' lower bound of 1, with no upper bound. A base price of 0 or 0.99 is rejected, while
            ' 1 or 1500 passes.
            ElseIf .PrecoBase < 1 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "PrecoBase" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "PrecoBase" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf IsNothing(.Preco_M2) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Preco_M2" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Preco_M2" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The price per square metre keeps the same lower bound of 1 as the base price, even
            ' though the calculation mode checked earlier is fixed at "2".
            ElseIf .Preco_M2 < 1 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Preco_M2" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Preco_M2" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(.Preco_Unit) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Preco_Unit" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Preco_Unit" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The unit price must also be at least 1. Together with the quantity of 1 checked
            ' earlier, any line that gets this far has a positive unit price.
            ElseIf .Preco_Unit < 1 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Preco_Unit" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Preco_Unit" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf IsNothing(.Preco_Total) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Preco_Total" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Preco_Total" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The total is only checked against its own lower bound of 1. Nothing in this chain
            ' recomputes it from quantity and unit price.
            ElseIf .Preco_Total < 1 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Preco_Total" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Preco_Total" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            ElseIf IsNothing(.Valor_Iva) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Valor_Iva" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Valor_Iva" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The VAT amount may be 0 but not negative. This allows an exempt line whose rate is
            ' 0.
            ElseIf .Valor_Iva < 0 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Valor_Iva" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Valor_Iva" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf IsNothing(.Taxa_Iva) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Taxa_Iva" & "> é obrigatório!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Taxa_Iva" & "> é obrigatório!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The rate must lie within the inclusive range 0 to 100. For example, 0 and 100 pass,
            ' while -1 and 101 fail with the "não é válido" message.
            ElseIf .Taxa_Iva < 0 Or .Taxa_Iva > 100 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Taxa_Iva" & "> não é válido!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Taxa_Iva" & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf (.Taxa_Iva <> _vatType.Taxa) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "Tipo de IVA" & "> não pode ser diferente do Tipo de Iva do processo!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "Tipo de IVA" & "> não pode ser diferente do Tipo de Iva do processo!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The line's exemption reason must equal the header's TaxExemptionDescription. Any
            ' difference, including one only in spacing, is rejected, because neither side is
            ' trimmed.
            ElseIf .RIsencao <> _downPaymentHeader.TaxExemptionDescription Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "RIsencao" & "> não pode ser diferente do Tipo de Iva do processo!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "RIsencao" & "> não pode ser diferente do Tipo de Iva do processo!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ' The exemption code must match the header's, with one allowance. A line code of "M17"
            ' is accepted when the header code is Nothing, empty or only whitespace. For example,
            ' header "" with line "M17" makes the inner Not(...) False, so the branch is skipped.
            ' Header "M07" with line "M17" fails, as does header "" with line "M07".
            ElseIf .RIsencaoCode <> _downPaymentHeader.TaxExemptionCode AndAlso Not (.RIsencaoCode = "M17" And String.IsNullOrWhiteSpace(_downPaymentHeader.TaxExemptionCode)) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & "RIsencaoCode" & "> não pode ser diferente do Tipo de Iva do processo!")
                BrirobexComponents.MessageBox.Show("Erro: O campo <" & "RIsencaoCode" & "> não pode ser diferente do Tipo de Iva do processo!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End With
        ' Reached only when every ElseIf above has been skipped, meaning all field rules held for
        ' the current line.
        Return True
    End Function
#End Region 'Validate

End Class
