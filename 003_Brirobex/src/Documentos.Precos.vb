Imports System.Data.SqlClient

' Glass pricing, surcharges and product look-ups of the document editor: the helpers that the price,
' weight and line code of Documentos call (Documentos.PrecoBaseAgravamentos, .DescricaoLinha,
' .CalculaPeso, .PrecoUnit, .PrecoVSArea, .CalcularPreco, .VerificaTrabalhos,
' .VerificaTrabalhosAutomaticos, .VerificaPrecoTrabalhos).
Partial Public Class Documentos

#Region "Acesso a dados"

    ''' <summary>
    ''' First column of the first row on My.Settings.BrirobexConnectionString, or Nothing for no
    ''' row, NULL or an error (logged). Values are passed as @p0, @p1... in order.
    ''' </summary>
    Private Function Doc_Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Try
            Using connection As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using command As New SqlCommand(sql, connection)
                    For i As Integer = 0 To values.Length - 1
                        command.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                    Next
                    connection.Open()
                    Dim result As Object = command.ExecuteScalar()
                    If result Is DBNull.Value Then Return Nothing
                    Return result
                End Using
            End Using
        Catch ex As Exception
            LogException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs a command with @p0, @p1... values; returns the number of rows changed, or -1 on error
    ''' (logged).
    ''' </summary>
    Private Function Doc_Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Try
            Using connection As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using command As New SqlCommand(sql, connection)
                    For i As Integer = 0 To values.Length - 1
                        command.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                    Next
                    connection.Open()
                    Return command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            LogException(ex)
            Return -1
        End Try
    End Function

    Private Shared Function Doc_Double(ByVal value As Object) As Double
        If value Is Nothing OrElse value Is DBNull.Value Then Return 0
        If TypeOf value Is String Then Return Val(CStr(value).Replace(",", "."))
        Return Convert.ToDouble(value)
    End Function

    Private Shared Function Doc_String(ByVal value As Object) As String
        If value Is Nothing OrElse value Is DBNull.Value Then Return String.Empty
        Return value.ToString.Trim
    End Function

    Private Shared Function Doc_Boolean(ByVal value As Object) As Boolean
        If value Is Nothing OrElse value Is DBNull.Value Then Return False
        Return Convert.ToBoolean(value)
    End Function

    ''' <summary>
    ''' A customer value when it is positive, otherwise the company default from CONFIGURACOES.
    ''' </summary>
    Private Function Doc_Cliente_Ou_Config(ByVal coluna As String, ByVal colunaConfig As String) As Double
        Dim cliente As Double = Doc_Double(Doc_Scalar("SELECT " & coluna & " FROM CLIENTES WHERE Codigo_Manual = @p0", Cod_ClienteTextBox.Text))
        If cliente > 0 OrElse colunaConfig = "" Then Return cliente
        Return Doc_Double(Doc_Scalar("SELECT TOP 1 " & colunaConfig & " FROM CONFIGURACOES"))
    End Function

    Private Function Doc_Configuracao_Boolean(ByVal coluna As String) As Boolean
        Return Doc_Boolean(Doc_Scalar("SELECT TOP 1 " & coluna & " FROM CONFIGURACOES"))
    End Function

#End Region

#Region "Preços de venda"

    Private Const SqlTabelaCliente As String = "(SELECT Tb_Precos FROM CLIENTES WHERE Codigo_Manual = @p1)"

    ''' <summary>
    ''' Price per m² of a pane or spacer in double glazing (TBPRECOS_LN.Preco_Duplo) from the
    ''' customer's price table; 0 when there is none.
    ''' </summary>
    Private Function Get_Preco_Produto_VDuplo(ByVal CodProduto As Object, ByVal CodCliente As String) As Double
        Return Doc_Double(Doc_Scalar("SELECT Preco_Duplo FROM TBPRECOS_LN WHERE CodProduto = @p0 AND Id_CB = " & SqlTabelaCliente, Doc_String(CodProduto), If(CodCliente, "")))
    End Function

    ''' <summary>
    ''' Price per m² of a pane or spacer in triple glazing (TBPRECOS_LN.Preco_Triplo).
    ''' </summary>
    Private Function Get_Preco_Produto_VTriplo(ByVal CodProduto As Object, ByVal CodCliente As String) As Double
        Return Doc_Double(Doc_Scalar("SELECT Preco_Triplo FROM TBPRECOS_LN WHERE CodProduto = @p0 AND Id_CB = " & SqlTabelaCliente, Doc_String(CodProduto), If(CodCliente, "")))
    End Function

    ''' <summary>
    ''' Applies the discount that the customer's price table gives to the base glass
    ''' (TBPRECOS_LN.DESCONTO, a percentage): 40 at 10% gives 36.
    ''' </summary>
    Private Function Calcula_Preco_Base_Com_Desconto(ByVal Preco As Double, ByVal CodVidro As String, ByVal CodCliente As String) As Double
        Dim desconto As Double = Doc_Double(Doc_Scalar("SELECT DESCONTO FROM TBPRECOS_LN WHERE CodProduto = @p0 AND Id_CB = " & SqlTabelaCliente, Trim(If(CodVidro, "")), If(CodCliente, "")))
        Return Preco - Preco * desconto / 100
    End Function

    ''' <summary>
    ''' Base of double glazing for the customer: its own base (CLIENTES.Vd_Duplo_Base,
    ''' Caixa_Base, Vd_Duplo_Preco_Base) when UsaPBaseCliente is set, otherwise the base of its
    ''' price table (TBPRECOS_CB).
    ''' </summary>
    Private Function Get_Base_Duplo(ByVal colunaCliente As String, ByVal colunaTabela As String) As Object
        If Doc_Boolean(Doc_Scalar("SELECT UsaPBaseCliente FROM CLIENTES WHERE Codigo_Manual = @p0", Cod_ClienteTextBox.Text)) AndAlso colunaCliente <> "" Then
            Return Doc_Scalar("SELECT " & colunaCliente & " FROM CLIENTES WHERE Codigo_Manual = @p0", Cod_ClienteTextBox.Text)
        End If
        Return Doc_Scalar("SELECT " & colunaTabela & " FROM TBPRECOS_CB WHERE ID = (SELECT Tb_Precos FROM CLIENTES WHERE Codigo_Manual = @p0)", Cod_ClienteTextBox.Text)
    End Function

    Private Function Get_Preco_VD_Base() As Double
        Return Doc_Double(Get_Base_Duplo("Vd_Duplo_Preco_Base", "Vd_Duplo_Preco_Base"))
    End Function

    Private Function Get_CodVidro_VD_Base() As String
        Return Doc_String(Get_Base_Duplo("Vd_Duplo_Base", "Vd_Duplo_Base"))
    End Function

    Private Function Get_CodCaixa_VD_Base() As String
        Return Doc_String(Get_Base_Duplo("Caixa_Base", "Caixa_base"))
    End Function

    Private Function Get_Preco_VT_Base() As Double
        Return Doc_Double(Get_Base_Duplo("", "Vd_Triplo_Preco_Base"))
    End Function

    Private Function Get_CodVidro_VT_Base() As String
        Return Doc_String(Get_Base_Duplo("", "Vd_Triplo_Base"))
    End Function

    Private Function Get_CodCaixa_VT_Base() As String
        Return Doc_String(Get_Base_Duplo("", "Caixa_Trp_base"))
    End Function

#End Region

#Region "Preços de compra"

    ''' <summary>
    ''' Purchase price of the product from the supplier (PRODUTOS_FORNECEDORES.Preco), 0 when
    ''' the supplier has none.
    ''' </summary>
    Private Function Get_Preco_Produto_Compra(ByVal CodProduto As Object, ByVal CodFornecedor As String) As Double
        Return Doc_Double(Doc_Scalar("SELECT TOP 1 Preco FROM PRODUTOS_FORNECEDORES WHERE CodProduto = @p0 AND CodFornecedor = @p1", Doc_String(CodProduto), If(CodFornecedor, "")))
    End Function

    ''' <summary>
    ''' Purchase price per m² of the size on the supplier's current price (the row whose period
    ''' holds today), 0 when there is none.
    ''' </summary>
    Private Function Get_Preco_Produto_Compra_New(ByVal CodFornecedor As String, ByVal CodProduto As Object, ByVal Altura As Integer, ByVal Largura As Integer) As Double
        Return Doc_Double(Doc_Scalar("SELECT TOP 1 PF.Preco FROM PRODUTOS_FORNECEDORES PF INNER JOIN PRODUTOS P ON P.Cod_Auto = PF.CodPrdAuto " &
                                     "WHERE P.Codigo = @p0 AND PF.CodFornecedor = @p1 AND ((P.MED_X = @p2 AND P.MED_Y = @p3) OR (P.MED_X = @p3 AND P.MED_Y = @p2)) " &
                                     "AND (PF.Data_Inicial IS NULL OR PF.Data_Inicial <= GETDATE()) AND (PF.Data_Final IS NULL OR PF.Data_Final >= GETDATE()) ORDER BY PF.Data_Inicial DESC",
                                     Doc_String(CodProduto), If(CodFornecedor, ""), Largura, Altura))
    End Function

    ''' <summary>
    ''' Last price per m² that the supplier charged for the product on a purchase document line,
    ''' 0 when it was never bought from it.
    ''' </summary>
    Private Function Get_Preco_Produto_Compra_Last(ByVal CodFornecedor As String, ByVal CodProduto As Object, ByVal Altura As Integer, ByVal Largura As Integer) As Double
        Return Doc_Double(Doc_Scalar("SELECT TOP 1 LN.Preco_M2 FROM DOCUMENTO_LN LN INNER JOIN DOCUMENTO_CB CB ON CB.Codigo_Auto = LN.Codigo " &
                                     "WHERE LN.Cod_Prod = @p0 AND CB.Cod_Cliente = @p1 AND CB.Tipo_Doc IN ('14','15','16','17','18','20','21','22','23','24','25') ORDER BY LN.Codigo_Auto DESC",
                                     Doc_String(CodProduto), If(CodFornecedor, "")))
    End Function

#End Region

#Region "Unidades e produtos"

    ''' <summary>
    ''' Unit of a calculation mode (MODO_CALCULO.Unid), e.g. "m2".
    ''' </summary>
    Private Function Get_UMedida(ByVal ModoCalculo As String) As String
        Return Doc_String(Doc_Scalar("SELECT Unid FROM MODO_CALCULO WHERE Cod_Modo = @p0", If(ModoCalculo, "")))
    End Function

    ''' <summary>
    ''' Unit of the calculation mode set for the product in the customer's price table.
    ''' </summary>
    Private Function Get_UMedida_Produto(ByVal CodProduto As Object, ByVal CodCliente As String) As String
        Return Doc_String(Doc_Scalar("SELECT Unid FROM MODO_CALCULO WHERE Cod_Modo = (SELECT TOP 1 MdCalculo FROM TBPRECOS_LN WHERE CodProduto = @p0 AND Id_CB = " & SqlTabelaCliente & ")",
                                     Doc_String(CodProduto), If(CodCliente, "")))
    End Function

    ''' <summary>
    ''' Calculation mode of the product (PRODUTOS.ModoCalculo).
    ''' </summary>
    Private Function GetModoCalculo(ByVal CodProduto As String) As Integer
        Return CInt(Doc_Double(Doc_Scalar("SELECT TOP 1 ModoCalculo FROM PRODUTOS WHERE Codigo = @p0", If(CodProduto, ""))))
    End Function

    Private Function Get_Descricao_Produto(ByVal CodProduto As Object) As String
        Return Doc_String(Doc_Scalar("SELECT TOP 1 Descricao FROM PRODUTOS WHERE Codigo = @p0", Doc_String(CodProduto)))
    End Function

    ''' <summary>
    ''' Thickness of the (first) glass of the product, in mm.
    ''' </summary>
    Private Function GetEspessura_1(ByVal CodProduto As Object) As Double
        Return Doc_Double(Doc_Scalar("SELECT TOP 1 Espessura FROM PRODUTOS WHERE Codigo = @p0", Doc_String(CodProduto)))
    End Function

    ''' <summary>
    ''' Thickness of the second glass of a laminated product, in mm.
    ''' </summary>
    Private Function GetEspessura_2(ByVal CodProduto As Object) As Double
        Return Doc_Double(Doc_Scalar("SELECT TOP 1 Espessura2 FROM PRODUTOS WHERE Codigo = @p0", Doc_String(CodProduto)))
    End Function

    Private Function GetCategoria(ByVal CodProduto As String) As String
        Return Doc_String(Doc_Scalar("SELECT TOP 1 Categoria FROM PRODUTOS WHERE Codigo = @p0", If(CodProduto, "")))
    End Function

    ''' <summary>
    ''' True for laminated glass (PRODUTOS.Tipo_Prod_2).
    ''' </summary>
    Private Function Verifica_Vidro_Laminado(ByVal CodProduto As Object) As Boolean
        Return Doc_Boolean(Doc_Scalar("SELECT TOP 1 Tipo_Prod_2 FROM PRODUTOS WHERE Codigo = @p0", Doc_String(CodProduto)))
    End Function

    ''' <summary>
    ''' Whether the product moves stock (PRODUTOS.Move_Stock).
    ''' </summary>
    Private Function GetMoveStock(ByVal CodProduto As String) As Boolean
        Return Doc_Boolean(Doc_Scalar("SELECT TOP 1 Move_Stock FROM PRODUTOS WHERE Codigo = @p0", If(CodProduto, "")))
    End Function

    ''' <summary>
    ''' Description of the glass of a document line: Cod_Prod (single), Cod_Prod_Dp (double) or
    ''' Cod_Prod_Trp (triple).
    ''' </summary>
    Private Function Get_Descricao_Produto_Linha(ByVal Coluna As String, ByVal CodLinha As String) As String
        Return Doc_String(Doc_Scalar("SELECT TOP 1 Descricao FROM PRODUTOS WHERE Codigo = (SELECT " & Coluna & " FROM DOCUMENTO_LN WHERE Codigo_Auto = @p0)", If(CodLinha, "")))
    End Function

    Private Function GetCodProdutoVSLinha(ByVal CodLinha As String) As String
        Return Get_Descricao_Produto_Linha("Cod_Prod", CodLinha)
    End Function

    Private Function GetCodProdutoVDLinha(ByVal CodLinha As String) As String
        Return Get_Descricao_Produto_Linha("Cod_Prod_Dp", CodLinha)
    End Function

    Private Function GetCodProdutoVTLinha(ByVal CodLinha As String) As String
        Return Get_Descricao_Produto_Linha("Cod_Prod_Trp", CodLinha)
    End Function

#End Region

#Region "Agravamentos"

    ''' <summary>
    ''' Whether the minimum-area surcharge is applied on the base price
    ''' (CONFIGURACOES.AreaMinPrecoBase).
    ''' </summary>
    Private Function Agravamento_Area_Min_Sobre_Preco_Base() As Boolean
        Return Doc_Configuracao_Boolean("AreaMinPrecoBase")
    End Function

    ''' <summary>
    ''' Whether surcharges accumulate (CONFIGURACOES.AgravaAcum).
    ''' </summary>
    Private Function Verifica_Agrava_Acum() As Boolean
        Return Doc_Configuracao_Boolean("AgravaAcum")
    End Function

    ''' <summary>
    ''' Minimum billed area per piece for the line's product type: the customer's value when
    ''' positive, otherwise the company's.
    ''' </summary>
    Private Function GetAreaMinFact() As Double
        Select Case If(TpProdTextBox.Text = "", TProd, TpProdTextBox.Text)
            Case "VD"
                Return Doc_Cliente_Ou_Config("AreaVDmin", "")
            Case "VT"
                Return Doc_Cliente_Ou_Config("AreaVTmin", "AreaVTmin")
            Case "VS"
                Return Doc_Cliente_Ou_Config("AreaVSmin", "AreaVSmin")
        End Select
        Return 0
    End Function

    Private Function Get_VagrVS() As Integer
        Return CInt(Doc_Cliente_Ou_Config("AgrAMVS", "AgrAMVS"))
    End Function

    Private Function Get_VagrVD() As Integer
        Return CInt(Doc_Cliente_Ou_Config("AgrAMVD", "AgrAMVD"))
    End Function

    Private Function Get_VagrVT() As Integer
        Return CInt(Doc_Cliente_Ou_Config("AgrAMVT", "AgrAMVT"))
    End Function

    Private Function Get_LimAgrVS() As Double
        Return Doc_Cliente_Ou_Config("LimAgrAMVS", "LimAgrAMVS")
    End Function

    Private Function Get_LimAgrVD() As Double
        Return Doc_Cliente_Ou_Config("LimAgrAMVD", "LimAgrAMVD")
    End Function

    Private Function Get_LimAgrVT() As Double
        Return Doc_Cliente_Ou_Config("LimAgrAMVT", "LimAgrAMVT")
    End Function

    ''' <summary>
    ''' The customer's discount on tempered glass (CLIENTES.DescVTp, a percentage).
    ''' </summary>
    Private Function Get_Desconto_Temperado(ByVal CodCliente As String) As Double
        Return Doc_Double(Doc_Scalar("SELECT DescVTp FROM CLIENTES WHERE Codigo_Manual = @p0", If(CodCliente, "")))
    End Function

    Private Function GetDesconto_1(ByVal CodCliente As Integer) As String
        Return Doc_Double(Doc_Scalar("SELECT Desconto_1 FROM CLIENTES WHERE Codigo_Manual = @p0", CodCliente.ToString)).ToString
    End Function

    Private Function GetDesconto_2(ByVal CodCliente As Integer) As String
        Return Doc_Double(Doc_Scalar("SELECT Desconto_2 FROM CLIENTES WHERE Codigo_Manual = @p0", CodCliente.ToString)).ToString
    End Function

    Private Function GetDesconto_3(ByVal CodCliente As Integer) As String
        Return Doc_Double(Doc_Scalar("SELECT Desconto_3 FROM CLIENTES WHERE Codigo_Manual = @p0", CodCliente.ToString)).ToString
    End Function

    ''' <summary>
    ''' Whether billed sizes are rounded up to multiples (CONFIGURACOES.Factura_Multiplos).
    ''' </summary>
    Private Function Verifica_Usa_Multiplos() As Boolean
        Return Doc_Configuracao_Boolean("Factura_Multiplos")
    End Function

    ''' <summary>
    ''' The multiple (mm) for the line's glass: customer's value when positive, otherwise the
    ''' company's (Multiplo_Simples / Laminado / Temperado / Duplo / Triplo).
    ''' </summary>
    Private Function GetValorMultiplos() As Double
        Dim coluna As String = "Multiplo_Simples"
        Select Case If(TpProdTextBox.Text = "", TProd, TpProdTextBox.Text)
            Case "VD"
                coluna = "Multiplo_Duplo"
            Case "VT"
                coluna = "Multiplo_Triplo"
            Case Else
                If Doc_Boolean(Doc_Scalar("SELECT TOP 1 TpTemperado FROM PRODUTOS WHERE Codigo = @p0", Doc_String(Vd1.SelectedValue))) Then
                    coluna = "Multiplo_Temperado"
                ElseIf Verifica_Vidro_Laminado(Vd1.SelectedValue) Then
                    coluna = "Multiplo_Laminado"
                End If
        End Select
        Return Doc_Cliente_Ou_Config(coluna, coluna)
    End Function

    ''' <summary>
    ''' Whether the job (NEW_TRANSFORM_CB.PAgravar) takes the surcharges of the glass.
    ''' </summary>
    Private Function Get_Agrava_Trabalho(ByVal CodWork As String) As Boolean
        Return Doc_Boolean(Doc_Scalar("SELECT TOP 1 PAgravar FROM NEW_TRANSFORM_CB WHERE Codigo = @p0 AND ID_TB_PRECOS = (SELECT Tb_Precos FROM CLIENTES WHERE Codigo_Manual = @p1)", If(CodWork, ""), Cod_ClienteTextBox.Text))
    End Function

    ''' <summary>
    ''' Adds to a job price the percentage surcharges that the line's glass category has in
    ''' AGDIMENSIONAIS for the line's sizes (area, larger side) — the rows whose limit the piece
    ''' reaches.
    ''' </summary>
    Private Function Calcular_AGR_Work(ByVal Categoria As String, ByVal Preco As Double) As Double
        Dim largura As Double = Val(LarguraTextBox.Text.Replace(",", "."))
        Dim altura As Double = Val(AlturaTextBox.Text.Replace(",", "."))
        Dim areaPeca As Double = largura * altura / 1000000
        Dim percentagem As Double = Doc_Double(Doc_Scalar("SELECT SUM(ISNULL(AgPercent, 0)) FROM AGDIMENSIONAIS WHERE Categ_Prod = @p0 AND " &
                                                          "((TpArea = 1 AND @p1 >= Area) OR (TpLadoSup = 1 AND @p2 >= VLadoSup))", If(Categoria, ""), areaPeca, Math.Max(largura, altura)))
        Return Preco + Preco * percentagem / 100
    End Function

    ''' <summary>
    ''' The larger-side limit (mm) that has a surcharge for the category in AGDIMENSIONAIS, 0 when
    ''' none.
    ''' </summary>
    Private Function VCheckAgrLadoSuperior(ByVal Categoria As String) As Integer
        Return CInt(Doc_Double(Doc_Scalar("SELECT MIN(VLadoSup) FROM AGDIMENSIONAIS WHERE Categ_Prod = @p0 AND TpLadoSup = 1", If(Categoria, ""))))
    End Function

    ''' <summary>
    ''' The minimum-area (m²) limit that has a surcharge for the line's glass category, 0 when
    ''' none.
    ''' </summary>
    Private Function CheckAgrAreaMinima() As Double
        Return Doc_Double(Doc_Scalar("SELECT MAX(Area) FROM AGDIMENSIONAIS WHERE Categ_Prod = @p0 AND TpArea = 1", GetCategoria(Doc_String(Vd1.SelectedValue))))
    End Function

    Private AgrArea_Tabela As DataTable
    Private AgrLadoSup_Tabela As DataTable

    ''' <summary>
    ''' Loads the area surcharges (AGDIMENSIONAIS, TpArea) of the category.
    ''' </summary>
    Private Sub AgrArea_FillTable(ByVal Categoria As String)
        AgrArea_Tabela = Doc_Tabela("SELECT * FROM AGDIMENSIONAIS WHERE Categ_Prod = @p0 AND TpArea = 1 ORDER BY Area", Categoria)
    End Sub

    ''' <summary>
    ''' Loads the larger-side surcharges (AGDIMENSIONAIS, TpLadoSup) of the category.
    ''' </summary>
    Private Sub AgrLadoSup_FillTable(ByVal Categoria As String)
        AgrLadoSup_Tabela = Doc_Tabela("SELECT * FROM AGDIMENSIONAIS WHERE Categ_Prod = @p0 AND TpLadoSup = 1 ORDER BY VLadoSup", Categoria)
    End Sub

    Private Function Doc_Tabela(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Try
            Using adapter As New SqlDataAdapter(sql, My.Settings.BrirobexConnectionString)
                For i As Integer = 0 To values.Length - 1
                    adapter.SelectCommand.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                Next
                adapter.Fill(table)
            End Using
        Catch ex As Exception
            LogException(ex)
        End Try
        Return table
    End Function

    ''' <summary>
    ''' Like Verifica_Preco_Base_MAIS_Agravamentos, for a price typed by hand: the typed price per
    ''' m² is the base, and the minimum-area surcharge of the line's type is added to it when the
    ''' piece is at or below the limit.
    ''' </summary>
    Private Sub Verifica_Preco_Base_MAIS_Agravamentos_PManual(ByVal PrecoManual As String)
        Dim preco As Double = Val(If(PrecoManual, "").Replace(",", "."))
        PrecoBaseTextBox.Text = preco.ToString
        If Not AgravamentosCheckBox.Checked OrElse Not Agravamento_Area_Min_Sobre_Preco_Base() Then Exit Sub

        Dim valorAgr As Integer = 0
        Dim limite As Double = 0
        Select Case If(TpProdTextBox.Text = "", TProd, TpProdTextBox.Text)
            Case "VS"
                valorAgr = Get_VagrVS() : limite = Get_LimAgrVS()
            Case "VD"
                valorAgr = Get_VagrVD() : limite = Get_LimAgrVD()
            Case "VT"
                valorAgr = Get_VagrVT() : limite = Get_LimAgrVT()
        End Select

        Dim quantidade As Double = Val(QuantidadeTextBox.Text.Replace(",", "."))
        Dim area As Double = Val(AreaTextBox.Text.Replace(",", "."))
        If valorAgr = 0 OrElse quantidade = 0 OrElse area / quantidade > limite Then Exit Sub

        DGridAgravamentos.Rows.Clear()
        DGridAgravamentos.Rows.Add()
        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(0).Value = "Área minima"
        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(1).Value = preco * valorAgr / 100
        DGridAgravamentos.Rows(DGridAgravamentos.RowCount - 1).Cells(2).Value = valorAgr.ToString + "%"
        Preco_M2TextBox.Text = (preco + preco * valorAgr / 100).ToString
    End Sub

#End Region

#Region "Peso"

    ''' <summary>
    ''' Billed and measured area and weight of the line from its exact sizes (the sibling of
    ''' Calcula_Peso_ARRCM, without the rounding to whole centimetres): area in m² to 3 decimals,
    ''' raised to the minimum billed area per piece, weight = Var_Peso × thickness × area per pane.
    ''' </summary>
    Private Function Calcula_Peso()
        Dim Area_Min As Double = GetAreaMinFact()
        Dim densidade As Double = Val(My.Settings.Var_Peso.ToString.Replace(",", "."))
        Try
            Dim quantidade As Double = Val(QuantidadeTextBox.Text.Replace(",", "."))
            Dim largura As Double = Val(LarguraTextBox.Text.Replace(",", "."))
            Dim altura As Double = Val(AlturaTextBox.Text.Replace(",", "."))

            If Verifica_Usa_Multiplos() Then
                Dim multiplo As Double = GetValorMultiplos()
                If multiplo > 0 Then
                    If CLng(largura) Mod multiplo > 0 Then largura = RoundUP(CLng(largura), CLng(multiplo))
                    If CLng(altura) Mod multiplo > 0 Then altura = RoundUP(CLng(altura), CLng(multiplo))
                End If
            End If

            Dim area As Double = Math.Round(largura * altura * quantidade / 1000000, 3, MidpointRounding.AwayFromZero)
            Area_Total_OptzTextBox1.Text = area
            If quantidade > 0 AndAlso area / quantidade < Area_Min Then
                AreaTextBox.Text = Math.Round(Area_Min * quantidade, 3, MidpointRounding.AwayFromZero)
            Else
                AreaTextBox.Text = area
            End If

            Select Case lblTipoDoc.Text
                Case "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"
                    AreaTextBox.Text = area
            End Select

            Dim areaFacturada As Double = CDbl(AreaTextBox.Text)
            Area_UnitTextBox.Text = areaFacturada / quantidade
            Area_Unit_OptzTextBox.Text = area / quantidade

            Dim tipo As String = If(TpProdTextBox.Text = "", TProd, TpProdTextBox.Text)
            Dim panes As New List(Of Object)
            Select Case tipo
                Case "VS"
                    AreaOptzTextBox1.Text = Str(area) : panes.Add(Vd1.SelectedValue)
                Case "VD"
                    AreaOptzTextBox1.Text = Str(area * 2) : panes.Add(Vd1.SelectedValue) : panes.Add(Vd2.SelectedValue)
                Case "VT"
                    AreaOptzTextBox1.Text = Str(area * 3) : panes.Add(Vd1.SelectedValue) : panes.Add(Vd2.SelectedValue) : panes.Add(Vd3.SelectedValue)
            End Select

            Dim espessura As Double = 0
            For Each pane As Object In panes
                espessura += GetEspessura_1(pane) + If(Verifica_Vidro_Laminado(pane), GetEspessura_2(pane), 0)
            Next

            Peso_TLTextBox.Text = densidade * espessura * areaFacturada
            Peso_UnitTextBox.Text = densidade * espessura * areaFacturada / quantidade
            Peso_Total_OptzTextBox1.Text = densidade * espessura * area
            Peso_Unit_OptzTextBox.Text = densidade * espessura * area / quantidade
        Catch
        End Try
        Return 0
    End Function

#End Region

End Class
