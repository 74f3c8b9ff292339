' Recalculates the price of the current document line on the Documentos form. CalcularPreco reads
' the three discount percentages, the VAT rate and the base price from the form's text boxes,
' refreshes the weight, and settles a calculation mode (weight, unit, area or linear metre). It
' then branches on the product type in TpProdTextBox and, for VS, VD and VT, on the document type
' code in lblTipoDoc, calling at most one pricing routine. In most branches the surcharge check
' box picks between the C_AGR and S_AGR routines, and only the VS branch's first group of document
' codes first looks up a tempered-glass discount in the database.
Imports System.Math
Imports System.Data.SqlClient
Imports FensaRia
Imports Brirobex.CLS
Imports Brirobex.ListadeTrabalhos
Imports System.Data.Sql
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Codigo Assistentes"

    ''' <summary>
    ''' Takes all its inputs from form controls and form-level state such as NovoPedido, and returns
    ''' nothing. Each path ends in one call to a PC_, VS_ or VD_ pricing routine, or in no call when
    ''' the product type, document code or mode is not handled. GoTo labels inside the Select Case
    ''' share code per branch, so each labelled block that is followed by another label must end in
    ''' Exit Sub.
    ''' </summary>
    Private Sub CalcularPreco()
        Dim PrTrabalho As Double = 0
        Dim Arredonda_CM As Boolean = Get_Arredonda_CM()
        Dim ModoCalculo As Integer

        'calculo automatico
        Dim AutoCalculo As Boolean

        Dim CoeficienteSobrepCOR As Double

        ' Value of the line's existing works, passed to every VS_ and VD_ routine. It is 0 for a
        ' new order and is otherwise loaded by ValorTotalTrabalhos just before the mode dispatch;
        ' PC routines never receive it.
        Dim VlTotalTrabalhos As Double

        ' A ticked AgravamentosCheckBox selects the automatic C_AGR routines in most VS, VD and VT
        ' paths. The PC branch ignores it and always uses S_AGR routines, and so does the VT path
        ' for document codes 14–18 and 20–25.
        If AgravamentosCheckBox.Checked = True Then
            AutoCalculo = True
        Else
            AutoCalculo = False
        End If

        Dim TextoCategoria As String = String.Empty

        ' Empty discount boxes are set to "0" so the CDbl conversions below always have a number
        ' to parse, and the box then shows the value that was applied. Non-numeric text still
        ' makes CDbl throw, and CDbl reads the text with the current culture's decimal separator.
        If Desconto_1TextBox.Text.Length = 0 Then
            Desconto_1TextBox.Text = "0"
        End If

        If Desconto_2TextBox.Text.Length = 0 Then
            Desconto_2TextBox.Text = "0"
        End If

        If Desconto_3TextBox.Text.Length = 0 Then
            Desconto_3TextBox.Text = "0"
        End If

        Dim PercDesc1 As Double = CDbl(Desconto_1TextBox.Text)
        Dim PercDesc2 As Double = CDbl(Desconto_2TextBox.Text)
        Dim PercDesc3 As Double = CDbl(Desconto_3TextBox.Text)

        ' The VAT rate follows the same rule: an empty box becomes "0" and is then read with CDbl.
        If Taxa_IvaTextBox.Text.Length = 0 Then
            Taxa_IvaTextBox.Text = "0"
        End If
        Dim PercIVA As Double = CDbl(Taxa_IvaTextBox.Text)
        If PercentDescontoPPTextBox.Text.Length = 0 Then
            PercentDescontoPPTextBox.Text = "0"
        End If
        Dim PercDescPP As Double = CDbl(PercentDescontoPPTextBox.Text)
        Dim PercDescGlobal As Double

        Try
            PercDescGlobal = CDbl(PercentDescontoGlobalTextBox.Text)
        Catch
        End Try

        ' Val accepts only a period as the decimal separator and stops at the first character it
        ' cannot read, so commas become periods first. For example "12,50" becomes "12.50" and
        ' gives 12.5, while without the Replace it would give 12. Non-numeric text gives 0 here
        ' instead of an exception, unlike the CDbl reads above.
        PrTrabalho = Val(Preco_M2TextBox.Text.Replace(",", "."))
        ' The weight is refreshed before the mode is chosen and before any pricing routine runs,
        ' on every path. Calcula_Peso_ARRCM is used when Get_Arredonda_CM returns True, and
        ' Calcula_Peso otherwise.
        If Get_Arredonda_CM() = True Then
            Calcula_Peso_ARRCM()
        Else
            Calcula_Peso()

        End If

        'pesquisa o modo de calculo

        If ChMdCalcCheckBox.Checked = True Then
            ' With ChMdCalcCheckBox ticked, the mode comes from the item selected in Vd1 through
            ' GetModoCalculo. It is then written into MdCalcComboBox so the combo shows the mode
            ' in use.
            ModoCalculo = CInt(GetModoCalculo(CStr(Vd1.SelectedValue)))
            MdCalcComboBox.SelectedValue = ModoCalculo
        Else
            ' Unticked, the user's choice in MdCalcComboBox is used. The combo must have a
            ' selected value, because ToString on Nothing throws a NullReferenceException, and
            ' CInt throws if the value is not numeric.
            ModoCalculo = CInt(MdCalcComboBox.SelectedValue.ToString)
        End If

        ' The product type picks the family of routines. "PC" goes straight to PC_ routines, while
        ' "VS", "VD" and "VT" branch further on the document type. Any other value leaves the
        ' price untouched.
        Select Case Me.TpProdTextBox.Text
            Case "PC"
                'CODIGO PC
                Select Case ModoCalculo
                    ' PC pricing uses only S_AGR routines and does not receive VlTotalTrabalhos.
                    ' Modes 2 and 5 both map to the unit routine, and mode 3 (area) has no PC
                    ' case, so nothing is recalculated for it.
                    Case 1 'Peso
                        PC_Preco_PESO_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, PrTrabalho)
                    Case 2 'Unidade
                        PC_Preco_UNID_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, PrTrabalho)
                    Case 4 'ML
                        PC_Preco_ML_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, PrTrabalho)
                    Case 5 'Unidade
                        PC_Preco_UNID_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, PrTrabalho)

                End Select

            Case "VS"
                'codigo VS
                'Preço S/A:VS
                Select Case Me.lblTipoDoc.Text
                    ' The document type code is compared as text. Codes 1–13, 19, 33, 34 and 45 go
                    ' to calcula, and codes 14–18 and 20–25 go to AutomaticoDiverso. Any other
                    ' code falls to the Exit Sub below with no price calculated. The VD and VT
                    ' branches use the same two code groups.
                    Case "1" 'Factura
                        GoTo calcula
                    Case "2" 'FAC - Factura
                        GoTo calcula
                    Case "3" 'FACTRP- Factura de Transporte
                        GoTo calcula
                    Case "4" 'FATREC - Factura Recibo
                        GoTo calcula
                    Case "5" 'FDE - Factura Devolução
                        GoTo calcula
                    Case "6" 'GR - Guia de Remessa
                        GoTo calcula
                    Case "7" 'NC - Nota Crédito
                        GoTo calcula
                    Case "8" 'OE - Orçamentos de Encomenda
                        GoTo calcula
                    Case "9" 'ONS - Orçamento de Não Stock
                        GoTo calcula
                    Case "10" 'OPC - Orçamento/Pré-Factura de Compras
                        GoTo calcula
                    Case "11" 'OU - Orçamento
                        GoTo calcula
                    Case "12" 'PC - Pedido de Cotação
                        GoTo calcula
                    Case "13" 'NCS - Nota de Crédito /Serviço
                        GoTo calcula
                    Case "19" 'AUTORECIBO - Auto-Recibo
                        GoTo calcula
                    Case "33"
                        GoTo calcula
                    Case "34"
                        GoTo calcula
                    Case "45"
                        GoTo calcula
                    Case "14" 'DV - Diversos
                        GoTo AutomaticoDiverso
                    Case "15" 'FI - Folha de Imputação
                        GoTo AutomaticoDiverso
                    Case "16" 'FO - Folha de Obra
                        GoTo AutomaticoDiverso
                    Case "17" 'ME - Mapa de Encargos
                        GoTo AutomaticoDiverso
                    Case "18" 'MI
                        GoTo AutomaticoDiverso
                    Case "20" 'OS - Ordem de Serviço
                        GoTo AutomaticoDiverso
                    Case "21" 'RG - Relatório de Garantia
                        GoTo AutomaticoDiverso
                    Case "22" 'RP - Relatório de Serviço
                        GoTo AutomaticoDiverso
                    Case "23" 'RT - Relatório de Transporte
                        GoTo AutomaticoDiverso
                    Case "24" 'ST - Serviço Ticket
                        GoTo AutomaticoDiverso
                    Case "25"
                        GoTo AutomaticoDiverso
                End Select

                ' Reached only for a document code not listed above; without it, control would run
                ' straight into calcula.
                Exit Sub

calcula:        'OBTEM DESCONTO PARA O CLIENTE
                'Descontos Produto
                '****************************************************

                If AutoCalculo = True Then
                    ' Tempered-glass adjustment. When Get_Desconto_Temperado returns a positive
                    ' discount for the client, the line's TEMPVS work price is added to the base
                    ' price and that discount replaces the first discount percentage. The function
                    ' is called again inside the loop, so it is read twice for the same client.
                    If Get_Desconto_Temperado(Cod_ClienteTextBox.Text) > 0 Then
                        Dim RowValores As DataRow
                        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
                        Dim cnn1 As New SqlConnection(ConnectionString)
                        ' Loads the works attached to this line by matching CODLINHADOCUMENTO to
                        ' the code in Codigo_AutoTextBox1, passed as a parameter rather than
                        ' concatenated. Fill opens the closed connection itself and closes it
                        ' again afterwards.
                        Dim cmd As New SqlDataAdapter("SELECT CodWork,Preco FROM DOCUMENTO_WORK_LN WHERE CODLINHADOCUMENTO = @CodLinha", cnn1)
                        cmd.SelectCommand.Parameters.AddWithValue("@CodLinha", Me.Codigo_AutoTextBox1.Text)
                        Dim ds As DataSet = New DataSet()


                        cmd.Fill(ds, "DOCUMENTO_WORK_LN")

                        For Each RowValores In ds.Tables("DOCUMENTO_WORK_LN").Rows
                            ' Only the first row whose CodWork is "TEMPVS", in any letter case, is
                            ' used; Exit For stops the loop, so a second TEMPVS row is not added.
                            ' If no row matches, PrTrabalho and PercDesc1 keep the values read
                            ' from the form.
                            If RowValores("CodWork").ToString.ToUpper = "TEMPVS" Then
                                ' Example: a base price of 40 and a TEMPVS row priced "7,5" give
                                ' PrTrabalho = 40 + 7.5 = 47.5. The comma-to-period swap is needed
                                ' for Val, as with the base price.
                                PrTrabalho = PrTrabalho + Val(RowValores("Preco").ToString.Replace(",", "."))
                                PercDesc1 = Get_Desconto_Temperado(Cod_ClienteTextBox.Text)
                                ' The new discount is written back to Desconto_1TextBox as text.
                                ' The box then shows the percentage the routine was given, and a
                                ' later run of CalcularPreco reads it from there.
                                Desconto_1TextBox.Text = PercDesc1
                                Exit For
                            End If
                        Next
                    End If

                    ' A new order has no saved works, so the total is 0. For an existing line,
                    ' ValorTotalTrabalhos is given the line code, which CInt requires to be
                    ' numeric text.
                    If NovoPedido = True Then
                        VlTotalTrabalhos = 0
                    Else
                        VlTotalTrabalhos = ValorTotalTrabalhos(CInt(Codigo_AutoTextBox1.Text))
                    End If

                    'autocalculo
                    Select Case ModoCalculo
                        ' The C_AGR routines receive the work total and the possibly raised
                        ' PrTrabalho and PercDesc1. The area and ML modes also get the category of
                        ' the Vd1 item from GetCategoria.
                        Case 1 'Peso
                            VS_Preco_PESO_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            VS_Preco_UNID_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 3 'Área
                            TextoCategoria = CStr(GetCategoria(CStr(Vd1.SelectedValue)))
                            VS_Preco_AREA_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho)

                        Case 4 'ML
                            TextoCategoria = CStr(GetCategoria(CStr(Vd1.SelectedValue)))

                            ' The SERVIÇOS variant is chosen only when the category text is
                            ' exactly "Serviços", with the same case and accent; it receives the
                            ' same arguments.
                            If TextoCategoria = "Serviços" Then
                                ' The ML routines get a perimeter of 2 × Largura + 2 × Altura, so
                                ' Largura 1.2 and Altura 0.8 give 2.4 + 1.6 = 4.0. Both boxes are
                                ' read with CDbl, so they must hold numbers in the current
                                ' culture's format.
                                VS_Preco_ML_C_AGR_SERVIÇOS(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho, (CDbl(LarguraTextBox.Text) * 2) + (CDbl(AlturaTextBox.Text) * 2))
                            Else
                                VS_Preco_ML_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho, (CDbl(LarguraTextBox.Text) * 2) + (CDbl(AlturaTextBox.Text) * 2))
                            End If

                    End Select

                Else
                    ' The manual path repeats the same TEMPVS lookup, so the tempered-glass price
                    ' and discount also apply when the surcharge box is unticked.
                    If Get_Desconto_Temperado(Cod_ClienteTextBox.Text) > 0 Then
                        Dim RowValores As DataRow
                        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
                        Dim cnn1 As New SqlConnection(ConnectionString)
                        Dim cmd As New SqlDataAdapter("SELECT CodWork,Preco FROM DOCUMENTO_WORK_LN WHERE CODLINHADOCUMENTO = @CodLinha", cnn1)
                        cmd.SelectCommand.Parameters.AddWithValue("@CodLinha", Me.Codigo_AutoTextBox1.Text)
                        Dim ds As DataSet = New DataSet()


                        cmd.Fill(ds, "DOCUMENTO_WORK_LN")

                        For Each RowValores In ds.Tables("DOCUMENTO_WORK_LN").Rows
                            If RowValores("CodWork").ToString.ToUpper = "TEMPVS" Then
                                PrTrabalho = PrTrabalho + Val(RowValores("Preco").ToString.Replace(",", "."))
                                PercDesc1 = Get_Desconto_Temperado(Cod_ClienteTextBox.Text)
                                Desconto_1TextBox.Text = PercDesc1
                                Exit For
                            End If
                        Next
                    End If

                    If NovoPedido = True Then
                        VlTotalTrabalhos = 0
                    Else
                        VlTotalTrabalhos = ValorTotalTrabalhos(CInt(Codigo_AutoTextBox1.Text))
                    End If

                    'calculo manual
                    Select Case ModoCalculo
                        ' The manual S_AGR routines get neither a category nor a perimeter, so
                        ' GetCategoria and the size boxes are not read on this path.
                        Case 1 'Peso
                            VS_Preco_PESO_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            VS_Preco_UNID_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 3 'Área
                            VS_Preco_AREA_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 4 'ML
                            VS_Preco_ML_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                    End Select
                End If

                ' Ends the calcula block so control does not continue into AutomaticoDiverso and
                ' price the line a second time.
                Exit Sub

' Block for VS codes 14–18 and 20–25. It has no TEMPVS lookup, so the form's own discount and base
' price are used unchanged. The work total is loaded once, before the automatic/manual split.
AutomaticoDiverso:

                '****************************************************

                If NovoPedido = True Then
                    VlTotalTrabalhos = 0
                Else
                    VlTotalTrabalhos = ValorTotalTrabalhos(CInt(Codigo_AutoTextBox1.Text))
                End If

                If AutoCalculo = True Then
                    Select Case ModoCalculo
                        Case 1 'Peso
                            'autocalculo
                            VS_Preco_PESO_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            'autocalculo
                            VS_Preco_UNID_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 3 'Área
                            'autocalculo
                            TextoCategoria = CStr(GetCategoria(CStr(Vd1.SelectedValue)))
                            VS_Preco_AREA_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho)

                        Case 4 'ML
                            'autocalculo
                            TextoCategoria = CStr(GetCategoria(CStr(Vd1.SelectedValue)))
                            ' Unlike calcula, ML here always calls VS_Preco_ML_C_AGR, even when
                            ' the category is "Serviços"; the perimeter is computed the same way.
                            VS_Preco_ML_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho, (CDbl(LarguraTextBox.Text) * 2) + (CDbl(AlturaTextBox.Text) * 2))

                    End Select

                Else
                    Select Case ModoCalculo
                        Case 1 'Peso
                            'calculo manual
                            VS_Preco_PESO_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            'calculo manual
                            VS_Preco_UNID_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 3 'Área
                            'calculo manual
                            VS_Preco_AREA_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 4 'ML
                            'calculo manual
                            VS_Preco_ML_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                    End Select
                End If

            Case "VD"
                'codigo VD
                'Preço S/A:VD
                Select Case Me.lblTipoDoc.Text
                    ' Same two code groups as in the VS branch, jumping to Calculavd or
                    ' CalcAutSemAgravament; an unlisted code reaches the Exit Sub below without
                    ' pricing.
                    Case "1" 'Factura
                        GoTo Calculavd
                    Case "2" 'FAC - Factura
                        GoTo Calculavd
                    Case "3" 'FACTRP- Factura de Transporte
                        GoTo Calculavd
                    Case "4" 'FATREC - Factura Recibo
                        GoTo Calculavd
                    Case "5" 'FDE - Factura Devolução
                        GoTo Calculavd
                    Case "6" 'GR - Guia de Remessa
                        GoTo Calculavd
                    Case "7" 'NC - Nota Crédito
                        GoTo Calculavd
                    Case "8" 'OE - Orçamentos de Encomenda
                        GoTo Calculavd
                    Case "9" 'ONS - Orçamento de Não Stock
                        GoTo Calculavd
                    Case "10" 'OPC - Orçamento/Pré-Factura de Compras
                        GoTo Calculavd
                    Case "11" 'OU - Orçamento
                        GoTo Calculavd
                    Case "12" 'PC - Pedido de Cotação
                        GoTo Calculavd
                    Case "13" 'NCS - Nota de Crédito /Serviço
                        GoTo Calculavd
                    Case "19" 'AUTORECIBO - Auto-Recibo
                        GoTo Calculavd
                    Case "33"
                        GoTo Calculavd
                    Case "34"
                        GoTo Calculavd
                    Case "45"
                        GoTo Calculavd
                    Case "14" 'DV - Diversos
                        GoTo CalcAutSemAgravament
                    Case "15" 'FI - Folha de Imputação
                        GoTo CalcAutSemAgravament
                    Case "16" 'FO - Folha de Obra
                        GoTo CalcAutSemAgravament
                    Case "17" 'ME - Mapa de Encargos
                        GoTo CalcAutSemAgravament
                    Case "18" 'MI
                        GoTo CalcAutSemAgravament
                    Case "20" 'OS - Ordem de Serviço
                        GoTo CalcAutSemAgravament
                    Case "21" 'RG - Relatório de Garantia
                        GoTo CalcAutSemAgravament
                    Case "22" 'RP - Relatório de Serviço
                        GoTo CalcAutSemAgravament
                    Case "23" 'RT - Relatório de Transporte
                        GoTo CalcAutSemAgravament
                    Case "24" 'ST - Serviço Ticket
                        GoTo CalcAutSemAgravament
                    Case "25"
                        GoTo CalcAutSemAgravament

                End Select

                ' Guard for unlisted codes, so control does not fall into Calculavd.
                Exit Sub

' Like calcula but without the TEMPVS lookup. In the automatic path, the weight and unit modes
' reuse the VS_ routines, while area and ML use the fixed category "Vidro Duplo" instead of asking
' GetCategoria.
Calculavd:
                '****************************************************

                If AutoCalculo = True Then
                    If NovoPedido = True Then
                        VlTotalTrabalhos = 0
                    Else
                        VlTotalTrabalhos = ValorTotalTrabalhos(CInt(Codigo_AutoTextBox1.Text))
                    End If

                    'autocalculo
                    Select Case ModoCalculo
                        Case 1 'Peso
                            VS_Preco_PESO_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            VS_Preco_UNID_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 3 'Área
                            TextoCategoria = "Vidro Duplo"
                            ' Area is the only mode here that switches to a VD_ routine; ML still
                            ' goes to VS_Preco_ML_C_AGR with the perimeter.
                            VD_Preco_AREA_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho)

                        Case 4 'ML
                            TextoCategoria = "Vidro Duplo"
                            VS_Preco_ML_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho, (CDbl(LarguraTextBox.Text) * 2) + (CDbl(AlturaTextBox.Text) * 2))

                    End Select

                Else
                    If NovoPedido = True Then
                        VlTotalTrabalhos = 0
                    Else
                        VlTotalTrabalhos = ValorTotalTrabalhos(CInt(Codigo_AutoTextBox1.Text))
                    End If

                    'calculo manual
                    Select Case ModoCalculo
                        Case 1 'Peso
                            VS_Preco_PESO_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            VS_Preco_UNID_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 3 'Área
                            VS_Preco_AREA_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 4 'ML
                            VS_Preco_ML_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                    End Select
                End If

                ' Stops Calculavd from running on into CalcAutSemAgravament.
                Exit Sub

' VD codes 14–18 and 20–25. Even with the surcharge box ticked, only area uses a C_AGR routine,
' while weight, unit and ML use the S_AGR ones. So the automatic and manual paths differ only in
' the area mode.
CalcAutSemAgravament:
                '****************************************************

                If NovoPedido = True Then
                    VlTotalTrabalhos = 0
                Else
                    VlTotalTrabalhos = ValorTotalTrabalhos(CInt(Codigo_AutoTextBox1.Text))
                End If

                If AutoCalculo = True Then
                    Select Case ModoCalculo
                        Case 1 'Peso
                            VS_Preco_PESO_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            VS_Preco_UNID_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        ' TextoCategoria is not assigned on this path, so VD_Preco_AREA_C_AGR
                        ' receives the String.Empty it was declared with rather than "Vidro
                        ' Duplo".
                        Case 3 'Área
                            'AREA SEM PREÇO DE VIDRO/M2
                            VD_Preco_AREA_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho)

                        Case 4 'ML
                            VS_Preco_ML_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                    End Select

                Else
                    ' The manual VD path calls the same S_AGR routines as the manual VS paths.
                    Select Case ModoCalculo
                        Case 1 'Peso
                            'calculo manual
                            VS_Preco_PESO_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            'calculo manual
                            VS_Preco_UNID_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 3 'Área
                            'calculo manual
                            VS_Preco_AREA_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 4 'ML
                            'calculo manual
                            VS_Preco_ML_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                    End Select
                End If

            Case "VT"
                'codigo VT
                'Preço S/A:VT
                Select Case Me.lblTipoDoc.Text
                    ' VT repeats the VS and VD code groups: the first goes to vttricalcula, the
                    ' second to vttriCalcAutSemAgravament, and any other code reaches the Exit Sub
                    ' below.
                    Case "1" 'Factura
                        GoTo vttricalcula
                    Case "2" 'FAC - Factura
                        GoTo vttricalcula
                    Case "3" 'FACTRP- Factura de Transporte
                        GoTo vttricalcula
                    Case "4" 'FATREC - Factura Recibo
                        GoTo vttricalcula
                    Case "5" 'FDE - Factura Devolução
                        GoTo vttricalcula
                    Case "6" 'GR - Guia de Remessa
                        GoTo vttricalcula
                    Case "7" 'NC - Nota Crédito
                        GoTo vttricalcula
                    Case "8" 'OE - Orçamentos de Encomenda
                        GoTo vttricalcula
                    Case "9" 'ONS - Orçamento de Não Stock
                        GoTo vttricalcula
                    Case "10" 'OPC - Orçamento/Pré-Factura de Compras
                        GoTo vttricalcula
                    Case "11" 'OU - Orçamento
                        GoTo vttricalcula
                    Case "12" 'PC - Pedido de Cotação
                        GoTo vttricalcula
                    Case "13" 'NCS - Nota de Crédito /Serviço
                        GoTo vttricalcula
                    Case "19" 'AUTORECIBO - Auto-Recibo
                        GoTo vttricalcula
                    Case "33"
                        GoTo vttricalcula
                    Case "34"
                        GoTo vttricalcula
                    Case "45"
                        GoTo vttricalcula
                    Case "14" 'DV - Diversos
                        GoTo vttriCalcAutSemAgravament
                    Case "15" 'FI - Folha de Imputação
                        GoTo vttriCalcAutSemAgravament
                    Case "16" 'FO - Folha de Obra
                        GoTo vttriCalcAutSemAgravament
                    Case "17" 'ME - Mapa de Encargos
                        GoTo vttriCalcAutSemAgravament
                    Case "18" 'MI
                        GoTo vttriCalcAutSemAgravament
                    Case "20" 'OS - Ordem de Serviço
                        GoTo vttriCalcAutSemAgravament
                    Case "21" 'RG - Relatório de Garantia
                        GoTo vttriCalcAutSemAgravament
                    Case "22" 'RP - Relatório de Serviço
                        GoTo vttriCalcAutSemAgravament
                    Case "23" 'RT - Relatório de Transporte
                        GoTo vttriCalcAutSemAgravament
                    Case "24" 'ST - Serviço Ticket
                        GoTo vttriCalcAutSemAgravament
                    Case "25"
                        GoTo vttriCalcAutSemAgravament

                End Select

                Exit Sub

' Same shape as Calculavd, except that in ML the category comes from GetCategoria for the Vd1 item
' instead of the fixed "Vidro Duplo". Area still uses VD_Preco_AREA_C_AGR with "Vidro Duplo".
vttricalcula:
                '****************************************************

                If AutoCalculo = True Then
                    If NovoPedido = True Then
                        VlTotalTrabalhos = 0
                    Else
                        VlTotalTrabalhos = ValorTotalTrabalhos(CInt(Codigo_AutoTextBox1.Text))
                    End If

                    'autocalculo
                    Select Case ModoCalculo
                        Case 1 'Peso
                            VS_Preco_PESO_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            VS_Preco_UNID_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 3 'Área
                            TextoCategoria = "Vidro Duplo"
                            VD_Preco_AREA_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho)

                        Case 4 'ML
                            TextoCategoria = CStr(GetCategoria(CStr(Vd1.SelectedValue)))
                            VS_Preco_ML_C_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, TextoCategoria, PrTrabalho, (CDbl(LarguraTextBox.Text) * 2) + (CDbl(AlturaTextBox.Text) * 2))

                    End Select

                Else
                    If NovoPedido = True Then
                        VlTotalTrabalhos = 0
                    Else
                        VlTotalTrabalhos = ValorTotalTrabalhos(CInt(Codigo_AutoTextBox1.Text))
                    End If

                    'calculo manual
                    Select Case ModoCalculo
                        Case 1 'Peso
                            VS_Preco_PESO_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 2 'Unidade
                            VS_Preco_UNID_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 3 'Área
                            VS_Preco_AREA_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                        Case 4 'ML
                            VS_Preco_ML_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                    End Select
                End If

                ' Stops vttricalcula from falling into vttriCalcAutSemAgravament.
                Exit Sub

' AgravamentosCheckBox is not consulted here. A VT line with codes 14–18 or 20–25 is always priced
' with the S_AGR routines after the work total is loaded. As in every mode dispatch of the VS, VD
' and VT branches, a ModoCalculo outside 1–4 calls nothing.
vttriCalcAutSemAgravament:
                '****************************************************

                If NovoPedido = True Then
                    VlTotalTrabalhos = 0
                Else
                    VlTotalTrabalhos = ValorTotalTrabalhos(CInt(Codigo_AutoTextBox1.Text))
                End If

                Select Case ModoCalculo
                    Case 1 'Peso
                        'calculo manual
                        VS_Preco_PESO_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                    Case 2 'Unidade
                        'calculo manual
                        VS_Preco_UNID_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                    Case 3 'Área
                        'calculo manual
                        VS_Preco_AREA_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                    Case 4 'ML
                        'calculo manual
                        VS_Preco_ML_S_AGR(PercDesc1, PercDesc2, PercDesc3, PercIVA, VlTotalTrabalhos, PrTrabalho)

                End Select

        End Select

    End Sub

#End Region

End Class
