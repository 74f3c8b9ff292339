' Holds the discount, input-filter and lookup code of the Documentos form. Most functions build
' one SQL scalar query, doubling single quotes in the key text, and hand it to an
' Executa_Query_Retorna_Scalar_* helper with an error message and a final value of the expected
' type, such as 0, False, "" or "EUR". The event handlers keep the text boxes usable: empty text
' becomes a default, discounts are capped at 100, and a typed '.' becomes ','. The two
' DescontosGlobaisCheckBox handlers switch between a single global percentage and the three client
' discounts. The NewReg flag gates the CheckedChanged handlers, the LL field is set by the tree's
' right-click handler, and Preco_Trabalho is written by GetValorPerfil.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports BrirobexReports
Imports Brirobex.Logging
Imports Brirobex.Model
Imports BrirobexComponents
Imports System.Collections.Generic
Imports System.Linq
Imports Brirobex.Vendas

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes value into GrandTotal3D of the Documento_Cb row whose Codigo_Auto is documentID. The
    ''' value is first rounded to 3 decimals away from zero, so 2.0005 is stored as 2.001 rather
    ''' than the 2.000 that banker's rounding would give. Returns False after logging
    ''' _modelContext.LastException when the update does not succeed.
    ''' </summary>
    Private Function UpdateGrandTotal3D(documentID As Long, value As Decimal) As Boolean
        Const query As String = "UPDATE Documento_Cb SET GrandTotal3D = @GrandTotal3D WHERE Codigo_Auto = @ID"

        ' Each key is the SqlParameter and each value is what it is bound to.
        Dim Parameters As New Dictionary(Of SqlParameter, Object)
        Dim Success As Boolean = False

        Parameters.Add(New SqlParameter("@GrandTotal3D", SqlDbType.Decimal), Math.Round(value, 3, MidpointRounding.AwayFromZero))
        ' Parameters.Last is the entry just added, so the precision and scale lines must stay
        ' directly after the @GrandTotal3D Add. Precision 18 with scale 3 matches the rounding
        ' above.
        Parameters.Last.Key.Precision = 18
        Parameters.Last.Key.Scale = 3
        Parameters.Add(New SqlParameter("@ID", SqlDbType.BigInt), documentID)

        ' Success starts as False and is read afterwards as the outcome of the update.
        _modelContext.ExecuteNonQuery(query, Parameters, Success)

        If Not Success Then
            _modelContext.LogException(_modelContext.LastException)
            Return False

        End If
        Return True
    End Function

    ''' <summary>
    ''' Sums PRECO_TOTAL over the lines of the document whose Codigo is in CodigoTextBox2, counting
    ''' only products whose TipoProd is 'Serviço'. ISNULL turns the empty-sum NULL into 0 when no
    ''' service lines exist.
    ''' </summary>
    Private Function Get_Valor_Total_Serviços()
        Return Executa_Query_Retorna_Scalar_Double("SELECT ISNULL(SUM(PRECO_TOTAL),'0') FROM DOCUMENTO_LN WHERE CODIGO = " & _
                                                          "(SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = '" & Replace(CodigoTextBox2.Text, "'", "''") & "') AND Cod_Prod IN (SELECT Codigo FROM PRODUTOS WHERE " & _
                                                          "TipoProd = 'Serviço')", "", "Erro ao verificar valor de serviços!", 0.0)
    End Function


    ''' <summary>
    ''' Logs the user, date, time, form title and document code, then recalculates the totals from
    ''' the auto code and the client code shown on the form.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Recalcular Totais Documento " & CodigoTextBox2.Text)
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)

    End Sub

    ''' <summary>
    ''' On a right-click, the line code is read from cell 11 of the selected node. If that fails,
    ''' for example because the cell is not numeric or the node has no such cell, the parent node is
    ''' tried and then the grandparent. Errors on all three levels are swallowed, leaving the grid
    ''' unchanged.
    ''' </summary>
    Private Sub AdvTree1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles AdvTree1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Try
                ' LL is assigned before CLng runs, so it keeps this node's text even when the
                ' parent fallback is used.
                LL = AdvTree1.SelectedNode.Cells.Item(11).Text
                Me.DOCUMENTO_LNTableAdapter.FillByCodSelec(Me.BrirobexDataSet.DOCUMENTO_LN, CLng(LL))
                RIsencaoCodeDatabaseRead(LL)
            Catch ex As Exception
                Try
                    Me.DOCUMENTO_LNTableAdapter.FillByCodSelec(Me.BrirobexDataSet.DOCUMENTO_LN, CLng(AdvTree1.SelectedNode.Parent.Cells.Item(11).Text))
                    RIsencaoCodeDatabaseRead(CLng(AdvTree1.SelectedNode.Parent.Cells.Item(11).Text))
                Catch ex2 As Exception
                    Try
                        Me.DOCUMENTO_LNTableAdapter.FillByCodSelec(Me.BrirobexDataSet.DOCUMENTO_LN, CLng(AdvTree1.SelectedNode.Parent.Parent.Cells.Item(11).Text))
                        RIsencaoCodeDatabaseRead(CLng(AdvTree1.SelectedNode.Parent.Parent.Cells.Item(11).Text))
                    Catch ex3 As Exception

                    End Try
                End Try

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Unlike the CheckedChanged handler below, this runs for existing records too because it does
    ''' not test NewReg. When unchecked, it only zeroes and locks the global percentage and does not
    ''' reload the client discounts.
    ''' </summary>
    Private Sub Descontos_GlobaisCheckBox_Click(sender As System.Object, e As System.EventArgs) Handles DescontosGlobaisCheckBox.Click
        If Me.DescontosGlobaisCheckBox.Checked Then
            MessageBox.Show("Descontos alterados. Por favor recalcule as linhas do pedido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.PercentDescontoGlobalTextBox.Text = "0"
            Me.PercentDescontoGlobalTextBox.ReadOnly = False
            Desconto_1TextBox.Text = "0"
            Desconto_2TextBox.Text = "0"
            Desconto_3TextBox.Text = "0"
            Desconto_1TextBox.ReadOnly = True
            Desconto_2TextBox.ReadOnly = True
            Desconto_3TextBox.ReadOnly = True
        Else
            PercentDescontoGlobalTextBox.Text = "0"
            PercentDescontoGlobalTextBox.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Empty text becomes "0,00", and SelectAll lets the next keystroke replace it. Val reads only
    ''' '.' as a decimal point, so "150,5" is read as 150 and replaced by "100", while "99,9" is
    ''' read as 99 and kept. Setting Text raises this event again, but the second pass finds text
    ''' that is neither empty nor over 100 and stops.
    ''' </summary>
    Private Sub Desconto_1TextBox_TextChanged(sender As Object, e As System.EventArgs) Handles Desconto_1TextBox.TextChanged
        If Trim(Desconto_1TextBox.Text) = "" Then Desconto_1TextBox.Text = "0,00" : Desconto_1TextBox.SelectAll()
        If Val(Desconto_1TextBox.Text) > 100 Then Desconto_1TextBox.Text = "100"
    End Sub

    ''' <summary>
    ''' Same defaulting and 100 cap as the first discount box.
    ''' </summary>
    Private Sub Desconto_2TextBox_TextChanged(sender As Object, e As System.EventArgs) Handles Desconto_2TextBox.TextChanged
        If Trim(Desconto_2TextBox.Text) = "" Then Desconto_2TextBox.Text = "0,00" : Desconto_2TextBox.SelectAll()
        If Val(Desconto_2TextBox.Text) > 100 Then Desconto_2TextBox.Text = "100"
    End Sub

    ''' <summary>
    ''' Same defaulting and 100 cap as the first discount box.
    ''' </summary>
    Private Sub Desconto_3TextBox_TextChanged(sender As Object, e As System.EventArgs) Handles Desconto_3TextBox.TextChanged
        If Trim(Desconto_3TextBox.Text) = "" Then Desconto_3TextBox.Text = "0,00" : Desconto_3TextBox.SelectAll()
        If Val(Desconto_3TextBox.Text) > 100 Then Desconto_3TextBox.Text = "100"
    End Sub

    ''' <summary>
    ''' Allows only digits, '.', ',' and control keys such as Backspace. A '.' is swallowed and a
    ''' ',' is typed in its place through SendKeys, so the box always shows a comma as the decimal
    ''' separator.
    ''' </summary>
    Private Sub CstTranspTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CstTranspTextBox.KeyPress
        If ".,0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If

    End Sub

    ''' <summary>
    ''' An emptied transport cost is reset to "0" and selected, so typing overwrites it.
    ''' </summary>
    Private Sub CstTranspTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles CstTranspTextBox.TextChanged
        If Trim(CstTranspTextBox.Text) = "" Then CstTranspTextBox.Text = "0" : CstTranspTextBox.SelectAll()

    End Sub

    ''' <summary>
    ''' An empty quantity becomes "1". QuantProduzirTextBox receives the whole part after '.' is
    ''' turned into ',', so under a comma-decimal culture "2.7" yields 2. Text that cannot be
    ''' converted raises an error, shows a warning and resets both boxes to "1".
    ''' </summary>
    Private Sub QuantidadeTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles QuantidadeTextBox.TextChanged
        If Trim(QuantidadeTextBox.Text) = "" Then QuantidadeTextBox.Text = "1" : QuantidadeTextBox.SelectAll()
        Try
            Me.QuantProduzirTextBox.Text = Int(QuantidadeTextBox.Text.Replace(".", ","))
        Catch

            MessageBox.Show("Quantidade inválida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.QuantidadeTextBox.Text = "1"
            Me.QuantProduzirTextBox.Text = "1"
            QuantidadeTextBox.SelectAll()
        End Try

    End Sub

    ''' <summary>
    ''' An emptied global percentage is reset to "0" and selected.
    ''' </summary>
    Private Sub PercentDescontoGlobalTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles PercentDescontoGlobalTextBox.TextChanged
        If Trim(PercentDescontoGlobalTextBox.Text) = "" Then PercentDescontoGlobalTextBox.Text = "0" : PercentDescontoGlobalTextBox.SelectAll()

    End Sub

    ''' <summary>
    ''' An emptied prompt-payment percentage is reset to "0" and selected.
    ''' </summary>
    Private Sub PercentDescontoPPTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles PercentDescontoPPTextBox.TextChanged
        If Trim(PercentDescontoPPTextBox.Text) = "" Then PercentDescontoPPTextBox.Text = "0" : PercentDescontoPPTextBox.SelectAll()

    End Sub

    ''' <summary>
    ''' Acts only on new records. Checking unlocks and focuses the percentage and sets it and
    ''' ValorDescPPTextBox to 0. Unchecking sets both to 0 and locks the percentage again.
    ''' </summary>
    Private Sub Desconto_PPCheckBox_CheckedChanged(sender As Object, e As System.EventArgs) Handles Desconto_PPCheckBox.CheckedChanged
        If NewReg = True Then
            If Desconto_PPCheckBox.Checked = True Then
                PercentDescontoPPTextBox.ReadOnly = False
                PercentDescontoPPTextBox.Focus()
                Dim ver As Integer
                Dim reader As SqlDataReader
                Dim str As String

                str = "0"
                ver = 0
                If ver <> 0 Then
                    PercentDescontoPPTextBox.Text = str.ToString.Replace(",", ".")

                Else
                    PercentDescontoPPTextBox.Text = 0
                    ValorDescPPTextBox.Text = 0
                End If
            Else
                PercentDescontoPPTextBox.Text = 0
                ValorDescPPTextBox.Text = 0
                PercentDescontoPPTextBox.ReadOnly = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit and comma filter as the transport cost box. Enter (character 13) moves
    ''' focus to the second discount so the three can be typed in order.
    ''' </summary>
    Private Sub Desconto_1TextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Desconto_1TextBox.KeyPress
        If ".,0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
        If e.KeyChar = Convert.ToChar(13) Then Desconto_2TextBox.Focus()

    End Sub

    ''' <summary>
    ''' Enter moves focus on to the third discount.
    ''' </summary>
    Private Sub Desconto_2TextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Desconto_2TextBox.KeyPress
        If ".,0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
        If e.KeyChar = Convert.ToChar(13) Then Desconto_3TextBox.Focus()
    End Sub

    ''' <summary>
    ''' Last box of the chain, so Enter is not redirected here.
    ''' </summary>
    Private Sub Desconto_3TextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Desconto_3TextBox.KeyPress
        If ".,0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If

    End Sub

    ''' <summary>
    ''' Acts only on new records. Checking switches to a global percentage: the three per-line
    ''' discounts are zeroed and locked. Unchecking locks the global value at 0 and reloads the
    ''' client's three discounts into editable boxes.
    ''' </summary>
    Private Sub Descontos_GlobaisCheckBox_CheckedChanged(sender As Object, e As System.EventArgs) Handles DescontosGlobaisCheckBox.CheckedChanged
        If NewReg = True Then
            If DescontosGlobaisCheckBox.Checked = True Then
                PercentDescontoGlobalTextBox.Text = "0"
                PercentDescontoGlobalTextBox.ReadOnly = False
                Desconto_1TextBox.Text = "0"
                Desconto_2TextBox.Text = "0"
                Desconto_3TextBox.Text = "0"
                Desconto_1TextBox.ReadOnly = True
                Desconto_2TextBox.ReadOnly = True
                Desconto_3TextBox.ReadOnly = True
            Else
                PercentDescontoGlobalTextBox.ReadOnly = True
                PercentDescontoGlobalTextBox.Text = "0"
                ' CInt throws when Cod_ClienteTextBox is empty or not an integer, and nothing in
                ' this handler catches it.
                Dim d1 As String = GetDesconto_1(CInt(Cod_ClienteTextBox.Text))
                Dim d2 As String = GetDesconto_2(CInt(Cod_ClienteTextBox.Text))
                Dim d3 As String = GetDesconto_3(CInt(Cod_ClienteTextBox.Text))
                Desconto_1TextBox.ReadOnly = False
                Desconto_2TextBox.ReadOnly = False
                Desconto_3TextBox.ReadOnly = False


                ' Commas become dots, so the Val check in the TextChanged handlers reads "12,5" as
                ' 12.5 rather than 12 when applying the 100 cap.
                Desconto_1TextBox.Text = d1.ToString.Replace(",", ".")
                Desconto_2TextBox.Text = d2.ToString.Replace(",", ".")
                Desconto_3TextBox.Text = d3.ToString.Replace(",", ".")


            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the ArredondaCM flag from Configuracoes with no WHERE clause, passing False as the
    ''' fallback value.
    ''' </summary>
    Private Function Get_Arredonda_CM()
        Return Executa_Query_Retorna_Scalar_Boolean("SELECT ArredondaCM from Configuracoes", "", "Erro ao verificar arredondamento ao cm!", False)
    End Function

    ''' <summary>
    ''' Reads the ArredondaCMWorks flag the same way, with False as the fallback value.
    ''' </summary>
    Private Function Get_Arredonda_CM_Works()
        Return Executa_Query_Retorna_Scalar_Boolean("SELECT ArredondaCMWorks from Configuracoes", "", "Erro ao verificar arredondamento ao cm nos trabalhos!", False)

    End Function

    ''' <summary>
    ''' Looks up Prazo1 of the payment condition whose Descricao matches, with 0 as the fallback
    ''' value.
    ''' </summary>
    Private Function Ver_Prazo_Cond_Pagamento(Descric As String)
        Return Executa_Query_Retorna_Scalar_Integer("SELECT Prazo1 FROM Cond_Pagamento WHERE Descricao = '" & Replace(Descric, "'", "''") & "'", "", "Erro ao verificar prazo de pagamento!", 0)
    End Function

    ''' <summary>
    ''' Returns the Pagamento code stored on the client whose Codigo_Manual matches.
    ''' </summary>
    Private Function Get_Cond_Pagamento_Cliente(CodCliente As String)
        Return Executa_Query_Retorna_Scalar_String("SELECT Pagamento FROM Clientes WHERE Codigo_Manual = '" & Replace(CodCliente, "'", "''") & "'", "", "Erro ao verificar condições de pagamento do cliente!", "")
    End Function

    ''' <summary>
    ''' Returns the Pagamento code stored on the supplier whose Codigo_Manual matches.
    ''' </summary>
    Private Function Get_Cond_Pagamento_Fornecedor(CodFornecedor As String)
        Return Executa_Query_Retorna_Scalar_String("SELECT Pagamento FROM Fornecedores WHERE Codigo_Manual = '" & Replace(CodFornecedor, "'", "''") & "'", "", "Erro ao verificar condições de pagamento do fornecedor!", "")
    End Function

    ''' <summary>
    ''' Uses the no-message helper, so a lookup failure shows no error and "EUR" is passed as the
    ''' result to use.
    ''' </summary>
    Private Function Get_Moeda_Cliente(CodCliente As String)
        Return Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Moeda FROM Clientes WHERE Codigo_Manual = '" & Replace(CodCliente, "'", "''") & "'", "", "", "EUR")
    End Function

    ''' <summary>
    ''' Same lookup as for clients, with "EUR" as the fallback value.
    ''' </summary>
    Private Function Get_Moeda_Fornecedor(CodFornecedor As String)
        Return Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Moeda FROM Fornecedores WHERE Codigo_Manual = '" & Replace(CodFornecedor, "'", "''") & "'", "", "", "EUR")
    End Function

    Private Function Get_Taxa_Iva_Cliente(CodCliente As String)
        Return Executa_Query_Retorna_Scalar_String("SELECT Tipo_Iva FROM Clientes WHERE Codigo_Manual = '" & Replace(CodCliente, "'", "''") & "'", "", "Erro ao verificar taxa iva do cliente!", "")
    End Function

    ''' <summary>
    ''' The year comes back from the helper as a string, such as "2024".
    ''' </summary>
    Private Function Get_Ano_Documento(CodDocumento As String)
        Return Executa_Query_Retorna_Scalar_String("SELECT YEAR(DATAEMISSAO) as Ano FROM DOCUMENTO_CB WHERE Codigo = '" & Replace(CodDocumento, "'", "''") & "'", "", "Erro ao verificar ano do documento!", "")
    End Function

    ''' <summary>
    ''' Style 103 formats the emission date as dd/mm/yyyy in 10 characters.
    ''' </summary>
    Private Function Get_Data_Documento(CodDocumento As String)
        Return Executa_Query_Retorna_Scalar_String("SELECT CONVERT(CHAR(10),DataEmissao,103) from DOCUMENTO_CB WHERE Codigo = '" & Replace(CodDocumento, "'", "''") & "'", "", "Erro ao verificar data do documento!", "")
    End Function


    ''' <summary>
    ''' Reads Regime_Iva for suppliers, whereas the client version reads Tipo_Iva.
    ''' </summary>
    Private Function Get_Taxa_Iva_Fornecedor(CodFornecedor As String)
        Return Executa_Query_Retorna_Scalar_String("SELECT Regime_Iva FROM Fornecedores WHERE Codigo_Manual = '" & Replace(CodFornecedor, "'", "''") & "'", "", "Erro ao verificar taxa de iva do fornecedor!", "")
    End Function

    ''' <summary>
    ''' TOP 1 keeps the lookup single-valued when several products share a code. Failures stay
    ''' silent and return "".
    ''' </summary>
    Private Function Get_Grupo_Contab_Prod(CodProduto As String)
        Return Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT Top 1 GrupoContab FROM Produtos WHERE Codigo = '" & Replace(CodProduto, "'", "''") & "'", "", "", "")
    End Function


    ''' <summary>
    ''' The subquery uses '=', so SQL Server raises an error if more than one supplier has the same
    ''' Codigo_Manual.
    ''' </summary>
    Private Function Ver_Cond_Pagamento_Fornecedor(CodFornecedor As String)

        Return Executa_Query_Retorna_Scalar_String("SELECT Descricao FROM Cond_Pagamento WHERE Codigo = (SELECT Pagamento FROM FORNECEDORES WHERE Codigo_Manual = '" & Replace(CodFornecedor, "'", "''") & "')", "", "Erro ao verificar condições de pagamento do fornecedor!", "")

    End Function

    ''' <summary>
    ''' The same single-row rule applies to the client subquery.
    ''' </summary>
    Private Function Ver_Cond_Pagamento_Cliente(CodCliente As String)

        Return Executa_Query_Retorna_Scalar_String("SELECT Descricao FROM Cond_Pagamento WHERE Codigo = (SELECT Pagamento FROM CLIENTES WHERE Codigo_Manual = '" & Replace(CodCliente, "'", "''") & "')", "", "Erro ao verificar condições de pagamento do cliente!", "")

    End Function

    ''' <summary>
    ''' The fallback value is True, unlike the rounding flags above.
    ''' </summary>
    Private Function Ver_Config_Abrv()

        Return Executa_Query_Retorna_Scalar_Boolean("SELECT Ins_Abrev_Docs FROM Configuracoes", "", "Erro ao verificar configuração da abreviatura do código do documento!", True)
    End Function


    Private Function Ver_Config_InsAno()

        Return Executa_Query_Retorna_Scalar_Boolean("SELECT Ins_Ano_Docs FROM Configuracoes", "", "Erro ao verificar ano do codigo!", True)

    End Function

    ''' <summary>
    ''' Double-clicking any of the four line fields unlocks all four and enables the installation
    ''' combo. The three handlers that follow repeat this behaviour for the other fields.
    ''' </summary>
    Private Sub DescricaoTextBox2_DoubleClick(sender As Object, e As System.EventArgs) Handles DescricaoTextBox2.DoubleClick
        DescricaoTextBox2.ReadOnly = False
        QuantidadeTextBox1.ReadOnly = False
        LarguraTextBox1.ReadOnly = False
        AlturaTextBox1.ReadOnly = False
        InstalacaoComboBox1.Enabled = True

    End Sub

    Private Sub QuantidadeTextBox1_DoubleClick(sender As Object, e As System.EventArgs) Handles QuantidadeTextBox1.DoubleClick
        DescricaoTextBox2.ReadOnly = False
        QuantidadeTextBox1.ReadOnly = False
        LarguraTextBox1.ReadOnly = False
        AlturaTextBox1.ReadOnly = False
        InstalacaoComboBox1.Enabled = True
    End Sub

    Private Sub LarguraTextBox1_DoubleClick(sender As Object, e As System.EventArgs) Handles LarguraTextBox1.DoubleClick
        DescricaoTextBox2.ReadOnly = False
        QuantidadeTextBox1.ReadOnly = False
        LarguraTextBox1.ReadOnly = False
        AlturaTextBox1.ReadOnly = False
        InstalacaoComboBox1.Enabled = True
    End Sub

    Private Sub AlturaTextBox1_DoubleClick(sender As Object, e As System.EventArgs) Handles AlturaTextBox1.DoubleClick
        DescricaoTextBox2.ReadOnly = False
        QuantidadeTextBox1.ReadOnly = False
        LarguraTextBox1.ReadOnly = False
        AlturaTextBox1.ReadOnly = False
        InstalacaoComboBox1.Enabled = True
    End Sub

    ''' <summary>
    ''' Lets through only letters and control keys and turns lower-case letters into upper case. No
    ''' Handles clause binds it here.
    ''' </summary>
    Private Sub InstalacaoTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsLetter(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
        If (Char.IsLower(e.KeyChar)) Then
            e.KeyChar = Char.ToUpper(e.KeyChar)
        End If
    End Sub

    ''' <summary>
    ''' Returns the title of the work whose CodManual matches, but only while Fechada is '0'. A
    ''' closed or unknown work therefore gives "".
    ''' </summary>
    Private Function Verifica_Obra(CodObra As String)

        Return Executa_Query_Retorna_Scalar_String("SELECT Titulo FROM OBRAS WHERE CodManual = '" & Replace(CodObra.ToString, "'", "''") & "' AND Fechada = '0'", "", "Erro ao verificar titulo de obra!", "")

    End Function

    Private Sub Cod_ObraTextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cod_ObraTextBox.KeyPress
        If (Char.IsLower(e.KeyChar)) Then
            e.KeyChar = Char.ToUpper(e.KeyChar)
        End If
    End Sub

    ''' <summary>
    ''' Runs a lookup on every keystroke. An empty code clears the description without querying the
    ''' database.
    ''' </summary>
    Private Sub Cod_ObraTextBox_TextChanged(sender As Object, e As System.EventArgs) Handles Cod_ObraTextBox.TextChanged
        If Cod_ObraTextBox.Text = "" Then
            txtDescrObra.Text = ""
            Exit Sub
        End If
        txtDescrObra.Text = Verifica_Obra(Cod_ObraTextBox.Text)

    End Sub


    ''' <summary>
    ''' On OK, takes the first cell of the picker's current row as the work code. Assigning it
    ''' triggers the TextChanged lookup above.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        Dim picker As New PickObra
        If picker.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cod_ObraTextBox.Text = picker.OBRASDataGridView.CurrentRow.Cells(0).Value.ToString
        End If
    End Sub


    ''' <summary>
    ''' Allows digits and control keys only. The cap of 2 is checked against Value as it stands when
    ''' the key is pressed, before the key is applied.
    ''' </summary>
    Private Sub NArestasLargNumericUpDown_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NArestasLargNumericUpDown.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
        If NArestasLargNumericUpDown.Value > 2 Then NArestasLargNumericUpDown.Value = 2
    End Sub

    Private Sub NArestasAltNumericUpDown_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NArestasAltNumericUpDown.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
        If NArestasAltNumericUpDown.Value > 2 Then NArestasAltNumericUpDown.Value = 2

    End Sub

    ''' <summary>
    ''' Same filter as above, with a cap of 3.
    ''' </summary>
    Private Sub ArestaMMNumericUpDown_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ArestaMMNumericUpDown.KeyPress
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
        If ArestaMMNumericUpDown.Value > 3 Then ArestaMMNumericUpDown.Value = 3

    End Sub


    ''' <summary>
    ''' Counts the profile rows stored for the line code, with 0 as the fallback value.
    ''' </summary>
    Private Function Verifica_Perfil_Existe(CodLinha As String)

        Return Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM PERFIL_VD_DOCUMENTO WHERE Codigo = '" & Replace(CodLinha, "'", "''") & "'", "", " Erro ao verificar existencia de perfil!", 0)

    End Function

    ''' <summary>
    ''' Adds the four quantity-times-measure products and divides by 1000. For example, quant_a=2
    ''' and med_a=1500 with the others at 0 gives 3.
    ''' </summary>
    Private Function Verifica_Quantidade_Perfil_Existente(CodLinha As String)
        Return Executa_Query_Retorna_Scalar_String("SELECT SUM((quant_a*med_a)+(quant_b*med_b)+(quant_c*med_c)+(quant_d*med_d))/1000 FROM PERFIL_VD_DOCUMENTO WHERE Codigo = '" & Replace(CodLinha, "'", "''") & "'", "", "Erro ao verificar quantidade de perfil da linha!", "")
    End Function

    ''' <summary>
    ''' Takes the price of a matching TBPRECOS_ln row, and TOP 1 without ORDER BY picks any of them.
    ''' It stores that unit price in Preco_Trabalho as a side effect and returns TotalPerfil times
    ''' the price, so 3 at 12.5 gives 37.5. A missing price falls back to 0, which makes the result
    ''' 0.
    ''' </summary>
    Private Function GetValorPerfil(CodPerfil As String, TotalPerfil As Double)
        Dim PrecoCusto As Double

        PrecoCusto = Executa_Query_Retorna_Scalar_Double("SELECT TOP 1 PRECO FROM TBPRECOS_ln WHERE Codigo = '" & Replace(CodPerfil, "'", "''") & "'", "", " Erro ao verificar existencia de perfil!", 0)
        Preco_Trabalho = PrecoCusto
        Return TotalPerfil * PrecoCusto
    End Function

End Class
