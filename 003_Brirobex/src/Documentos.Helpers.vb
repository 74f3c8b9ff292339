Imports System.Data.SqlClient

' Document, customer, stock and configuration helpers of the document editor that the other
' pieces of Documentos call.
Partial Public Class Documentos

    ''' <summary>
    ''' Document types by their code in TIPOS_DOCUMENTOS (lblTipoDoc), as the print layouts of
    ''' Documentos_BaseForm read them.
    ''' </summary>
    Public Enum DocumentoEnum As Integer
        Venda_Fatura = 1
        Venda_OrdemProducaoAutomatica = 3
        Venda_OrdemProducaoManual = 4
        Venda_OrdemProducaoNaoConforme = 5
        Venda_OrdemProducaoMontagem = 6
        Venda_GuiaRemessa = 7
        Venda_GuiaTransporte = 8
        Venda_GuiaObras = 9
        Venda_NotaDebito = 10
        Venda_NotaCredito = 11
        Venda_Orcamento = 12
        Venda_FaturaSimplificada = 13
        Compra_Fatura = 14
        Compra_GuiaMovimentacaoAtivosProprios = 15
        Compra_GuiaRemessa = 16
        Compra_NotaDebito = 17
        Compra_NotaCredito = 18
        Compra_GuiaDevolucao = 20
        Compra_GuiaEmprestimo = 21
        Compra_GuiaTransporte = 22
        Compra_Encomenda = 23
        Compra_FaturaSimplificada = 24
        CompraNaoConformidade = 25
        Venda_FaturaRecibo = 45
    End Enum

#Region "Documento"

    ''' <summary>
    ''' Codigo_Auto of the document whose number is Codigo.
    ''' </summary>
    Private Function GetCodigoAutoDocumento(ByVal Codigo As String) As String
        Return Doc_String(Doc_Scalar("SELECT TOP 1 Codigo_Auto FROM DOCUMENTO_CB WHERE Codigo = @p0", If(Codigo, "")))
    End Function

    ''' <summary>
    ''' True for the types whose Cod_Cliente is a customer; the purchase types (14-18, 20-25)
    ''' hold a supplier.
    ''' </summary>
    Private Function IsClienteByTipoDoc(ByVal TipoDoc As String) As Boolean
        Return Not New String() {"14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"}.Contains(If(TipoDoc, "").Trim)
    End Function

    ''' <summary>
    ''' Recomputes the header totals from the document's lines (area, weight, number of lines,
    ''' net value, VAT and grand total), stores them on DOCUMENTO_CB and shows them.
    ''' </summary>
    Private Sub Calcula_Totais_Documento(ByVal CodigoAuto As String, ByVal CodCliente As String)
        If Val(CodigoAuto) = 0 Then Exit Sub
        Dim totais As DataTable = Doc_Tabela("SELECT COUNT(*) AS N_Linhas, ISNULL(SUM(Area),0) AS Area_Total, ISNULL(SUM(Peso_TL),0) AS Peso_Total, " &
                                              "ISNULL(SUM(Area_Total_Optz),0) AS Area_Total_Optz, ISNULL(SUM(Peso_Total_Optz),0) AS Peso_Total_Optz, " &
                                              "ISNULL(SUM(Preco_Total),0) AS Valor_Base, ISNULL(SUM(Valor_Iva),0) AS ValorIva FROM DOCUMENTO_LN WHERE Codigo = @p0", CodigoAuto)
        If totais.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = totais.Rows(0)

        Dim valorBase As Double = Math.Round(Doc_Double(r("Valor_Base")), 2, MidpointRounding.AwayFromZero)
        Dim valorIva As Double = Math.Round(Doc_Double(r("ValorIva")), 2, MidpointRounding.AwayFromZero)
        Dim descontoPP As Double = Val(PercentDescontoPPTextBox.Text.Replace(",", "."))
        Dim valorDescPP As Double = If(Desconto_PPCheckBox.Checked, Math.Round(valorBase * descontoPP / 100, 2, MidpointRounding.AwayFromZero), 0)
        Dim valorTotal As Double = valorBase - valorDescPP
        Dim grandTotal As Double = valorTotal + valorIva

        N_LinhasTextBox.Text = r("N_Linhas").ToString
        Area_TotalTextBox.Text = Math.Round(Doc_Double(r("Area_Total")), 3).ToString
        Peso_TotalTextBox.Text = Math.Round(Doc_Double(r("Peso_Total")), 3).ToString
        Valor_BaseTextBox.Text = valorBase.ToString("0.00")
        ValorTotalTextBox.Text = valorTotal.ToString("0.00")
        ValorIvaTextBox.Text = valorIva.ToString("0.00")
        GrandTotalTextBox.Text = grandTotal.ToString("0.00")

        Doc_Execute("UPDATE DOCUMENTO_CB SET N_Linhas = @p1, Area_Total = @p2, Peso_Total = @p3, Area_Total_Optz = @p4, Peso_Total_Optz = @p5, " &
                    "Valor_Base = @p6, ValorDescPP = @p7, PercentDescontoPP = @p11, ValorTotal = @p8, ValorIva = @p9, GrandTotal = @p10 WHERE Codigo_Auto = @p0",
                    CodigoAuto, r("N_Linhas"), r("Area_Total"), r("Peso_Total"), r("Area_Total_Optz"), r("Peso_Total_Optz"),
                    valorBase, valorDescPP, valorTotal, valorIva, grandTotal, If(Desconto_PPCheckBox.Checked, descontoPP, 0))
    End Sub

    ''' <summary>
    ''' Stores the totals shown on the header (Calcula_Totais_Documento) on the document.
    ''' </summary>
    Private Sub Grava_Totais()
        If Val(Codigo_AutoTextBox.Text) = 0 Then Exit Sub
        Doc_Execute("UPDATE DOCUMENTO_CB SET N_Linhas = @p1, Area_Total = @p2, Peso_Total = @p3, Valor_Base = @p4, ValorTotal = @p5, ValorIva = @p6, GrandTotal = @p7 WHERE Codigo_Auto = @p0",
                    Codigo_AutoTextBox.Text, Val(N_LinhasTextBox.Text), Doc_Double(Area_TotalTextBox.Text), Doc_Double(Peso_TotalTextBox.Text),
                    Doc_Double(Valor_BaseTextBox.Text), Doc_Double(ValorTotalTextBox.Text), Doc_Double(ValorIvaTextBox.Text), Doc_Double(GrandTotalTextBox.Text))
    End Sub

    ''' <summary>
    ''' Marks the document as printed (DOCUMENTO_CB.OPrinted).
    ''' </summary>
    Private Sub MarcaImpresso(ByVal CodDocumento As String)
        Doc_Execute("UPDATE DOCUMENTO_CB SET OPrinted = 1 WHERE Codigo = @p0", If(CodDocumento, ""))
    End Sub

    ''' <summary>
    ''' Sets the payment condition and the due date (issue date, or today, plus Dias days).
    ''' </summary>
    Private Sub Actualiza_Data_Vencimento(ByVal CodDocumento As String, ByVal Dias As Integer, ByVal CondPagamento As String)
        Doc_Execute("UPDATE DOCUMENTO_CB SET Cond_Pagamento = @p1, DataVencimento = DATEADD(day, @p2, ISNULL(DataEmissao, GETDATE())) WHERE Codigo = @p0",
                    If(CodDocumento, ""), If(CondPagamento, ""), Dias)
    End Sub

    ''' <summary>
    ''' Filters the document list by the search text, in the field of the search option checked
    ''' (document code, customer code or name, issue date, order reference, supplier document);
    ''' with none checked, in the code, customer and reference.
    ''' </summary>
    Private Sub MasterFind()
        Dim texto As String = txtPesquisa.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        If texto.Trim = "" Then
            DOCUMENTO_CBBindingSource.Filter = String.Empty
            Exit Sub
        End If
        Dim campos As New List(Of String)
        If CódigoDaFacturaToolStripMenuItem1.Checked Then campos.Add("Codigo")
        If CódigoClienteToolStripMenuItem1.Checked Then campos.Add("Cod_Cliente")
        If NomeClienteToolStripMenuItem1.Checked Then campos.Add("Nome_Cliente")
        If DataDeEmissaoToolStripMenuItem1.Checked Then campos.Add("CONVERT(DataEmissao, 'System.String')")
        If RequisiçãoToolStripMenuItem.Checked Then campos.Add("Requisicao")
        If FacturaFornecedorToolStripMenuItem.Checked Then campos.Add("CodDocFor")
        If campos.Count = 0 Then campos.AddRange(New String() {"Codigo", "Cod_Cliente", "Nome_Cliente", "Requisicao"})
        Dim condicoes As New List(Of String)
        For Each campo As String In campos
            condicoes.Add(campo & " LIKE '%" & texto & "%'")
        Next
        DOCUMENTO_CBBindingSource.Filter = String.Join(" OR ", condicoes.ToArray)
    End Sub

    ''' <summary>
    ''' The header is valid for the lines tab: a customer and a date are set.
    ''' </summary>
    Private Function ValidateData() As Boolean
        If Cod_ClienteTextBox.Text.Trim = "" Then
            MessageBox.Show("Tem de indicar o cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If Data_PedidoDateTimePicker.Text.Trim = "" Then
            MessageBox.Show("Tem de indicar a data do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Locks the line inputs after a line is saved or its edit is cancelled.
    ''' </summary>
    Private Sub DisableTXTs()
        QuantidadeTextBox.ReadOnly = True
        LarguraTextBox.ReadOnly = True
        AlturaTextBox.ReadOnly = True
        Preco_M2TextBox.ReadOnly = True
        ReferenciaTextBox.ReadOnly = True
        NotasTextBox.ReadOnly = True
        Vd1.Enabled = False
        Cx1.Enabled = False
        Vd2.Enabled = False
        Cx2.Enabled = False
        Vd3.Enabled = False
    End Sub

#End Region

#Region "Linhas"

    ''' <summary>
    ''' Columns copied when a line is split (all of DOCUMENTO_LN but its key).
    ''' </summary>
    Private Const ColunasLinhaCopia As String = "Codigo,Cod_Prod,Quantidade,Largura,Altura,CBarras,Area,Peso_Unit,Peso_TL,Notas,TpProd,CaixaDp,Cod_Prod_Dp,CaixaTrp,Cod_Prod_Trp,Descricao,ArestaMM,Area_Unit,Preco_M2,Preco_Unit,Descontos,Preco_Total,Desconto_1,Desconto_2,Desconto_3,NArestasLarg,NArestasAlt,Instalacao,NPerfilAlt,NPerfilLarg,Forma,Pronto,Executing,Optimizado,Optimizado2,Optimizado3,Linha,AreaOptz,QuantProduzir,ArestaMM_2,ArestaMM_3,QuantProduzido,UMedida,Valor1,Valor2,Valor3,PrecoBase,ValorCXDP,ValorCXTP,PrecoManual,Taxa_Iva,Valor_Iva,Referencia,Agravamentos,Decalado,LargOpti_1,LargOpti_2,LargOpti_3,AltOpti_1,AltOpti_2,AltOpti_3,Area_Unit_Optz,Area_Total_Optz,Peso_unit_Optz,Peso_Total_Optz,CodFornecedor,ChMdCalc,MdCalc,CprdDesc,QtCprd,RIsencao,RIsencaoCode,VChapa,CtrCustos,VLargura,VAltura"

    ''' <summary>
    ''' Moves Quantidade pieces of the line into a new copy of it; quantities and the totals that
    ''' scale with them (area, weight, value, VAT) are split in proportion.
    ''' </summary>
    Private Function Dividir_Linha(ByVal CodLinha As String, ByVal Quantidade As Double) As Boolean
        Dim total As Double = Doc_Double(Doc_Scalar("SELECT Quantidade FROM DOCUMENTO_LN WHERE Codigo_Auto = @p0", CodLinha))
        If Quantidade <= 0 OrElse Quantidade >= total Then Return False
        Dim proporcionais() As String = {"Quantidade", "Area", "Peso_TL", "Preco_Total", "Valor_Iva", "AreaOptz", "Area_Total_Optz", "Peso_Total_Optz", "QuantProduzir"}
        Dim novo As Long = CLng(Doc_Double(Doc_Scalar("INSERT INTO DOCUMENTO_LN (" & ColunasLinhaCopia & ") SELECT " & ColunasLinhaCopia & " FROM DOCUMENTO_LN WHERE Codigo_Auto = @p0 SELECT SCOPE_IDENTITY()", CodLinha)))
        If novo = 0 Then Return False
        For Each coluna As String In proporcionais
            Doc_Execute("UPDATE DOCUMENTO_LN SET " & coluna & " = " & coluna & " * @p1 WHERE Codigo_Auto = @p0", novo, Quantidade / total)
            Doc_Execute("UPDATE DOCUMENTO_LN SET " & coluna & " = " & coluna & " * @p1 WHERE Codigo_Auto = @p0", CodLinha, (total - Quantidade) / total)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Splits the current line in two: the quantity asked goes to a new line.
    ''' </summary>
    Private Sub Sub_Dividir_Linha()
        Dim resposta As String = InputBox("Quantidade para a nova linha:", Application.ProductName, "1")
        If resposta.Trim = "" Then Exit Sub
        If Not Dividir_Linha(Codigo_AutoTextBox2.Text, Val(resposta.Replace(",", "."))) Then
            MessageBox.Show("Quantidade inválida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Actualiza_Linhas()
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
    End Sub

    ''' <summary>
    ''' Splits the current line into lines of one piece each.
    ''' </summary>
    Private Sub Desmultiplicar_Linha()
        Dim total As Integer = CInt(Doc_Double(Doc_Scalar("SELECT Quantidade FROM DOCUMENTO_LN WHERE Codigo_Auto = @p0", Codigo_AutoTextBox2.Text)))
        For i As Integer = total To 2 Step -1
            If Not Dividir_Linha(Codigo_AutoTextBox2.Text, 1) Then Exit For
        Next
        Actualiza_Linhas()
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
    End Sub

#End Region

#Region "Configurações"

    ''' <summary>
    ''' Whether the documents print their section orders (CONFIGURACOES.PrintDocSeccao).
    ''' </summary>
    Private Function Verifica_Impressao_Seccao() As Boolean
        Return Doc_Configuracao_Boolean("PrintDocSeccao")
    End Function

    ''' <summary>
    ''' Whether transport guides are communicated to the tax authority (CONFIGURACOES.CGuias_ON).
    ''' </summary>
    Private Function Verifica_Guias_AT() As Boolean
        Return Doc_Configuracao_Boolean("CGuias_ON")
    End Function

    ''' <summary>
    ''' Whether stock lots are used oldest first (CONFIGURACOES.StockFIFO).
    ''' </summary>
    Private Function Verifica_Rotatividade_Stock() As Boolean
        Return Doc_Configuracao_Boolean("StockFIFO")
    End Function

    ''' <summary>
    ''' Whether a line save is in progress on some workstation (CONFIGURACOES.GravaLinhaCurso).
    ''' </summary>
    Private Function Verifica_Gravacao_Linha_Curso() As Boolean
        Return Doc_Configuracao_Boolean("GravaLinhaCurso")
    End Function

    Private Sub Set_Gravacao_Linha_Curso_True()
        Doc_Execute("UPDATE CONFIGURACOES SET GravaLinhaCurso = 1")
    End Sub

    Private Sub Set_Gravacao_Linha_Curso_False()
        Doc_Execute("UPDATE CONFIGURACOES SET GravaLinhaCurso = 0")
    End Sub

#End Region

#Region "Clientes e vendedores"

    ''' <summary>
    ''' The customer's type (CLIENTES.Tipo_Cliente); "4" is a blocked customer.
    ''' </summary>
    Private Function Verifica_Cliente_Bloqueado(ByVal CodCliente As String) As String
        Return Doc_String(Doc_Scalar("SELECT Tipo_Cliente FROM CLIENTES WHERE Codigo_Manual = @p0", If(CodCliente, "")))
    End Function

    Private Function Get_Limite_Credito_Cliente(ByVal CodCliente As String) As Double
        Return Doc_Double(Doc_Scalar("SELECT Limite_Credito FROM CLIENTES WHERE Codigo_Manual = @p0", If(CodCliente, "")))
    End Function

    ''' <summary>
    ''' What the customer owes: the unpaid part of its issued, not cancelled invoices.
    ''' </summary>
    Private Function Get_Limite_Debitos_Cliente(ByVal CodCliente As String) As Double
        Return Doc_Double(Doc_Scalar("SELECT ISNULL(SUM(ISNULL(VPendente, GrandTotal)),0) FROM DOCUMENTO_CB WHERE Cod_Cliente = @p0 AND Liquidado = 0 AND Emitir = 1 " &
                                     "AND ISNULL(InvoiceStatus,'') <> 'A' AND Tipo_Doc IN ('1','10','13','45')", If(CodCliente, "")))
    End Function

    ''' <summary>
    ''' Whether customers over their credit limit are blocked automatically
    ''' (CONFIGURACOES.BloqCliAutoLmCredito).
    ''' </summary>
    Private Function Get_Bloqueia_Cliente_Auto() As Boolean
        Return Doc_Configuracao_Boolean("BloqCliAutoLmCredito")
    End Function

    ''' <summary>
    ''' Blocks the customer (Tipo_Cliente 4).
    ''' </summary>
    Private Sub Actualiza_Tipo_Cliente(ByVal CodCliente As String)
        Doc_Execute("UPDATE CLIENTES SET Tipo_Cliente = 4 WHERE Codigo_Manual = @p0", If(CodCliente, ""))
    End Sub

    Private Function GetVendedorCliente(ByVal CodCliente As String) As String
        Return Doc_String(Doc_Scalar("SELECT VEND FROM CLIENTES WHERE Codigo_Manual = @p0", If(CodCliente, "")))
    End Function

    Private Function Get_Nome_Vendedor(ByVal CodVendedor As String) As String
        Return Doc_String(Doc_Scalar("SELECT Nome FROM FUNCIONARIOS WHERE Codigo = @p0", CInt(Val(CodVendedor))))
    End Function

#End Region

#Region "Stock"

    ''' <summary>
    ''' Puts the quantity back into available stock (PRODUTOS.Existen_Dispon) of the product size
    ''' (or of the product alone for pieces and spacers sent with size 0), when the product moves
    ''' stock. Under the newer stock model nothing changes here. Returns 0.
    ''' </summary>
    Private Function Adicionar_Stock_Disponivel(ByVal CodProd As String, ByVal MedX As String, ByVal MedY As String, ByVal Quant As Object, ByVal TPrd As String, Optional ByVal Ln As String = "")
        If _stockManagementV2.Equals(True) Then Return 0
        If Not GetMoveStock(CodProd) Then Return 0
        Dim quantidade As Double = Doc_Double(If(Quant, 0).ToString)
        If TPrd = "PC" OrElse (Val(MedX) = 0 AndAlso Val(MedY) = 0) Then
            Doc_Execute("UPDATE PRODUTOS SET Existen_Dispon = ISNULL(Existen_Dispon,0) + @p1 WHERE Codigo = @p0", If(CodProd, ""), quantidade)
        Else
            Doc_Execute("UPDATE PRODUTOS SET Existen_Dispon = ISNULL(Existen_Dispon,0) + @p1 WHERE Codigo = @p0 AND ((MED_X = @p2 AND MED_Y = @p3) OR (MED_X = @p3 AND MED_Y = @p2))",
                        If(CodProd, ""), quantidade, Val(MedX.Replace(",", ".")), Val(MedY.Replace(",", ".")))
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Takes out of stock the sheets and offcuts used for an offcut line (type 4) and puts in
    ''' the offcuts it leaves; the ids taken out are kept on the line (OFM_StockOut_IDs, as
    ''' "CodAuto:quantity;...") and those put in on OFM_StockIn, so that deleting the line can undo
    ''' it.
    ''' </summary>
    Private Function Descontar_Stock_Fisico_OFM(ByVal Usados As Dictionary(Of Model.ProdutosTable, Integer), ByVal Retalhos As Dictionary(Of Model.ProdutosTable, Integer), ByVal Linha As Long) As Boolean
        Dim saidas As New System.Text.StringBuilder
        Dim entradas As New System.Text.StringBuilder
        If Usados IsNot Nothing Then
            For Each item As KeyValuePair(Of Model.ProdutosTable, Integer) In Usados
                If Doc_Execute("UPDATE PRODUTOS SET Existencias = ISNULL(Existencias,0) - @p1, Existen_Dispon = ISNULL(Existen_Dispon,0) - @p1 WHERE Cod_Auto = @p0", item.Key.Cod_Auto, item.Value) < 0 Then Return False
                saidas.Append(item.Key.Cod_Auto).Append(":").Append(item.Value).Append(";")
            Next
        End If
        If Retalhos IsNot Nothing Then
            For Each item As KeyValuePair(Of Model.ProdutosTable, Integer) In Retalhos
                If Doc_Execute("UPDATE PRODUTOS SET Existencias = ISNULL(Existencias,0) + @p1, Existen_Dispon = ISNULL(Existen_Dispon,0) + @p1 WHERE Cod_Auto = @p0", item.Key.Cod_Auto, item.Value) < 0 Then Return False
                entradas.Append(item.Key.Cod_Auto).Append(":").Append(item.Value).Append(";")
            Next
        End If
        Return Doc_Execute("UPDATE DOCUMENTO_LN SET OFM_StockOut_IDs = @p1, OFM_StockIn = @p2 WHERE Codigo_Auto = @p0", Linha, saidas.ToString, entradas.ToString) >= 0
    End Function

    ''' <summary>
    ''' Undoes Descontar_Stock_Fisico_OFM for a line being deleted: each "CodAuto:quantity" of
    ''' StockRetirado goes back to stock and the offcuts that the line put in are taken out again,
    ''' inside the caller's transaction.
    ''' </summary>
    Private Function Adicionar_Stock_Fisico_OFM(ByVal StockRetirado As String, ByVal Linha As Long, ByVal modelContext As Model.ModelContext, ByRef MsgErro As String) As Boolean
        Dim hasResults As Boolean = False
        Dim entradas As String = Doc_String(modelContext.ExecuteScalar("SELECT ISNULL(OFM_StockIn, '') FROM DOCUMENTO_LN WHERE Codigo_Auto = " & Linha, Nothing, hasResults))
        For Each par As String In If(StockRetirado, "").Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
            If Not Mover_Stock_OFM(modelContext, par, "+") Then MsgErro = "Erro ao repor stock!" : Return False
        Next
        For Each par As String In entradas.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
            If Not Mover_Stock_OFM(modelContext, par, "-") Then MsgErro = "Erro ao retirar retalhos do stock!" : Return False
        Next
        Return True
    End Function

    Private Function Mover_Stock_OFM(ByVal modelContext As Model.ModelContext, ByVal par As String, ByVal sinal As String) As Boolean
        Dim partes() As String = par.Split(":"c)
        If partes.Length < 2 Then Return True
        Dim values As New Dictionary(Of SqlParameter, Object)
        Dim pCod As New SqlParameter("@CodAuto", CLng(Val(partes(0))))
        Dim pQt As New SqlParameter("@Quant", Val(partes(1)))
        values.Add(pCod, pCod.Value)
        values.Add(pQt, pQt.Value)
        Dim success As Boolean = False
        modelContext.ExecuteScalar("UPDATE PRODUTOS SET Existencias = ISNULL(Existencias,0) " & sinal & " @Quant, Existen_Dispon = ISNULL(Existen_Dispon,0) " & sinal & " @Quant WHERE Cod_Auto = @CodAuto", values, success)
        Return success
    End Function

#End Region

End Class
