' Sets the unit price on the Documentos form and filters keystrokes in the quantity, width and
' height boxes. GetPrecoUnit chooses a price source from the product type and from the document
' type code in lblTipoDoc. It writes the result into Preco_M2TextBox and PrecoBaseTextBox. On
' Enter, the key handlers recalculate the price through Verifica_Preco_Base_MAIS_Agravamentos and
' move focus Quantidade, Largura, Altura, Vd1. The product type is read from either TProd or
' TpProdTextBox, so a match in either one selects a branch.
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports FensaRia.FensaRia
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Variáveis"
#End Region
    ''' <summary>
    ''' Returns 0 on every path; its real output is the text it writes into the two price boxes.
    ''' </summary>
    Private Function GetPrecoUnit()
        If TProd = "PC" Or TpProdTextBox.Text = "PC" Then
            ' The code lists split sale documents from purchase documents. For example, "14" takes
            ' the purchase price. A code in neither list leaves both boxes unchanged.
            Select Case lblTipoDoc.Text
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "21", "33", "34", "45"
                    ' PC always passes False as the third argument, while the VS branch passes
                    ' VChapaCheckBox.Checked.
                    Preco_M2TextBox.Text = Get_Preco_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text, False)
                    Me.PrecoBaseTextBox.Text = Get_Preco_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text, False)
                Case "14", "15", "16", "17", "18", "20", "22", "23", "24", "25"
                    Preco_M2TextBox.Text = Get_Preco_Produto_Compra(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
                    Me.PrecoBaseTextBox.Text = Get_Preco_Produto_Compra(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
            End Select

            Return 0

        ElseIf TProd = "VS" Or TpProdTextBox.Text = "VS" Then

            Select Case lblTipoDoc.Text
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "21", "33", "34", "45"
                    Preco_M2TextBox.Text = Get_Preco_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text, VChapaCheckBox.Checked)
                    Me.PrecoBaseTextBox.Text = Get_Preco_Produto(Vd1.SelectedValue, Cod_ClienteTextBox.Text, VChapaCheckBox.Checked)
                Case "14", "15", "16", "17", "18", "20", "22", "23", "24", "25"
                    Preco_M2TextBox.Text = Get_Preco_Produto_Compra(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
                    Me.PrecoBaseTextBox.Text = Get_Preco_Produto_Compra(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
            End Select

            Return 0

        Else

            If TProd = "VD" Or TpProdTextBox.Text = "VD" Then

                ' For VD, the base price covers a unit built from VidroBase, CaixaBase and
                ' VidroBase. Each of Vd1, Cx1 and Vd2 that differs from its base component adds
                ' its own Get_Preco_Produto_VDuplo amount. The eight branches below cover every
                ' equal/different combination. For example, if only Vd1 differs, the result is
                ' PrecoBase plus the price of Vd1.
                Dim PrecoBase As Double = Get_Preco_VD_Base() : Dim VidroBase As String = Get_CodVidro_VD_Base() : Dim CaixaBase As String = Get_CodCaixa_VD_Base()
                Dim Precom2 As Double

                If Vd1.SelectedValue = Trim(VidroBase) And Cx1.SelectedValue = Trim(CaixaBase) And Vd2.SelectedValue = Trim(VidroBase) Then
                    Preco_M2TextBox.Text = PrecoBase.ToString
                    PrecoBase = Val(Preco_M2TextBox.Text.Replace(",", "."))
                ElseIf Vd1.SelectedValue = Trim(VidroBase) And Cx1.SelectedValue = Trim(CaixaBase) And Vd2.SelectedValue <> Trim(VidroBase) Then
                    Precom2 = PrecoBase
                    Precom2 += Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    ' Any decimal point in the sum becomes a comma, so 12.5 is shown as "12,5".
                    ' This matches the comma decimal format used by the input boxes.
                    Preco_M2TextBox.Text = Precom2.ToString.Replace(".", ",")
                ElseIf Vd1.SelectedValue = Trim(VidroBase) And Cx1.SelectedValue <> Trim(CaixaBase) And Vd2.SelectedValue <> Trim(VidroBase) Then
                    Precom2 = PrecoBase
                    Precom2 += Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text)
                    Precom2 += Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = Precom2.ToString.Replace(".", ",")
                ElseIf Vd1.SelectedValue <> Trim(VidroBase) And Cx1.SelectedValue <> Trim(CaixaBase) And Vd2.SelectedValue <> Trim(VidroBase) Then
                    Precom2 = PrecoBase
                    Precom2 += Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
                    Precom2 += Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text)
                    Precom2 += Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = Precom2.ToString.Replace(".", ",")
                ElseIf Vd1.SelectedValue <> Trim(VidroBase) And Cx1.SelectedValue <> Trim(CaixaBase) And Vd2.SelectedValue = Trim(VidroBase) Then
                    Precom2 = PrecoBase
                    Precom2 += Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
                    Precom2 += Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = Precom2.ToString.Replace(".", ",")
                ElseIf Vd1.SelectedValue <> Trim(VidroBase) And Cx1.SelectedValue = Trim(CaixaBase) And Vd2.SelectedValue = Trim(VidroBase) Then
                    Precom2 = PrecoBase
                    Precom2 += Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = Precom2.ToString.Replace(".", ",")
                ElseIf Vd1.SelectedValue = Trim(VidroBase) And Cx1.SelectedValue <> Trim(CaixaBase) And Vd2.SelectedValue = Trim(VidroBase) Then
                    Precom2 = PrecoBase
                    Precom2 += Get_Preco_Produto_VDuplo(Cx1.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = Precom2.ToString.Replace(".", ",")
                ElseIf Vd1.SelectedValue <> Trim(VidroBase) And Cx1.SelectedValue = Trim(CaixaBase) And Vd2.SelectedValue <> Trim(VidroBase) Then
                    Precom2 = PrecoBase
                    Precom2 += Get_Preco_Produto_VDuplo(Vd1.SelectedValue, Cod_ClienteTextBox.Text)
                    Precom2 += Get_Preco_Produto_VDuplo(Vd2.SelectedValue, Cod_ClienteTextBox.Text)
                    Preco_M2TextBox.Text = Precom2.ToString.Replace(".", ",")
                End If

            End If

            Return 0

        End If
    End Function
    Private Sub QuantidadeTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles QuantidadeTextBox.KeyPress
        ' Only digits, comma, period and control keys (Backspace, Enter) reach the box.
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

        ' The period is swallowed and a comma is sent in its place. That comma arrives as a fresh
        ' KeyPress, so the quantity always uses a comma as its decimal separator.
        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
        ' For the glass types VS, VD and VT, Enter computes a safety quantity instead of
        ' recalculating the price.
        If TProd = "VS" Or TpProdTextBox.Text = "VS" Or TProd = "VD" Or TpProdTextBox.Text = "VD" Or TProd = "VT" Or TpProdTextBox.Text = "VT" Then
            If e.KeyChar = Chr(13) Then
                Dim PercentExtra As Double
                ' The extra-cut percentage is applied only when the CONFIGURACOES flag is true;
                ' otherwise Quant_SegurancaTextBox is left unchanged.
                If Executa_Query_Retorna_Scalar_Boolean("SELECT CORTA_VIDROS_EXTRA FROM CONFIGURACOES", "", "Erro ao verificar uso de corte de vidros extra!", False) = True Then
                    PercentExtra = Executa_Query_Retorna_Scalar_Integer("SELECT PERCENT_EXTRA FROM CONFIGURACOES", "", "Erro ao verificar quantidade de vidros extra!", 0)
                    ' The comma is swapped for a period because Val reads only a period as the
                    ' decimal separator. For example, quantity "10" with PERCENT_EXTRA 15 gives
                    ' 1.5, which rounds up to 2.
                    PercentExtra = Val(QuantidadeTextBox.Text.Replace(",", ".")) * PercentExtra / 100
                    Quant_SegurancaTextBox.Text = Math.Ceiling(PercentExtra)
                End If
                ' Focus moves to the width box whether or not the extra percentage was applied.
                LarguraTextBox.Focus()
            End If
        Else
            ' For all other product types, Enter recalculates the price and jumps straight to the
            ' Vd1 selector.
            If e.KeyChar = Chr(13) Then

                Verifica_Preco_Base_MAIS_Agravamentos()
                Vd1.Focus()
            End If
        End If
    End Sub
    Private Sub LarguraTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LarguraTextBox.KeyPress
        ' Width accepts only digits and control keys. A rejected key leaves the sub early, so
        ' Principal is not updated for it.
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
            Exit Sub
        End If

        If e.KeyChar = Chr(13) Then
            Verifica_Preco_Base_MAIS_Agravamentos()
            AlturaTextBox.Focus()
        End If
        ' KeyPress runs before the box applies the key. Vidro_Largura therefore receives the text
        ' as it was before this keystroke.
        My.Forms.Principal.Vidro_Largura = LarguraTextBox.Text
    End Sub
    Private Sub AlturaTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AlturaTextBox.KeyPress
        ' There is no early exit here, so even a rejected key reaches the copy into Principal.
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

        If e.KeyChar = Chr(13) Then
            Verifica_Preco_Base_MAIS_Agravamentos()
            Vd1.Focus()
        End If
        ' Vidro_Altura gets the text as it was before the current keystroke, for the same reason
        ' as the width.
        My.Forms.Principal.Vidro_Altura = AlturaTextBox.Text
    End Sub
    ''' <summary>
    ''' This handler has no Handles clause; when attached to a control, it blocks any key that is
    ''' neither a digit nor a control key.
    ''' </summary>
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
