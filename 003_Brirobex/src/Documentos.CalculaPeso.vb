' Computes a glass item's real and billed areas and its weights from the form's width, height and
' quantity fields, and fills the work tree from the database. Calcula_Peso_ARRCM reads the
' dimension and product-type fields and writes every result back into text boxes; later steps read
' values that earlier steps wrote. Its first pass sets the areas and weights. A second pass then
' rewrites only the area fields from dimensions rounded up. Carrega_Tree_Trabalhos loads two
' tables into a DataSet and relates them, and lblTipoDoc.Text selects branches in both routines.
Imports WinControls.ListView

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 0 whatever happens; the real results are the text boxes it fills. Any exception,
    ''' such as non-numeric text reaching CType, is swallowed and leaves the fields partly updated.
    ''' </summary>
    Private Function Calcula_Peso_ARRCM()
        Dim Area_Unit As Double
        Dim TextoVidro_1, TextoVidro_2, TextoVidro_3 As String
        Dim Peso_Vd1, Peso_Vd2, Peso_Vd3 As Double
        Dim result_Calc As String
        ' Per-piece minimum area: a piece smaller than this is billed as if it had exactly this
        ' area.
        Dim Area_Min As Double = GetAreaMinFact()

        'METODO DE CALCULO DO PESO DE UMA VIDRACARIA
        'P1 = DENSIDADE * ESPESSURA_TOTAL * AREA
        'P2 = DENSIDADE * ESPESSURA_TOTAL * AREA 
        'P2 pode ser 0

        result_Calc = My.Settings.Var_Peso.ToString

        Try
            ' Val only reads a dot as the decimal separator, hence the comma replacement, and
            ' gives 0 for empty text. Example: 1000 × 500 × 2 / 1,000,000 = 1.0.
            Area_Unit = (Val(LarguraTextBox.Text.Replace(",", ".")) * Val(AlturaTextBox.Text.Replace(",", ".")) * Val(QuantidadeTextBox.Text.Replace(",", "."))) / 1000000
            Area_Unit = Math.Round(Area_Unit, 3, MidpointRounding.AwayFromZero)

            ' Area_Total_OptzTextBox1 keeps the real total area, while AreaTextBox receives the
            ' billed total.
            Area_Total_OptzTextBox1.Text = Area_Unit

            ' CType parses with the current culture, so the dot is turned back into a comma first.
            ' Example: Area_Min 0.5, total 0.3 for 2 pieces gives 0.15 < 0.5, so 1.0 is billed. A
            ' quantity of 0 yields Infinity or NaN, the test is false and the real area is kept.
            If (CType(Area_Total_OptzTextBox1.Text.Replace(".", ","), Double) / CType(QuantidadeTextBox.Text, Double) < Area_Min) Then
                AreaTextBox.Text = Math.Round(Area_Min * Val(QuantidadeTextBox.Text), 3, MidpointRounding.AwayFromZero)
            Else
                AreaTextBox.Text = Area_Total_OptzTextBox1.Text
            End If

            Area_UnitTextBox.Text = CType(AreaTextBox.Text, Double) / CType(QuantidadeTextBox.Text, Double)
            Area_Unit_OptzTextBox.Text = CType(Area_Total_OptzTextBox1.Text, Double) / CType(QuantidadeTextBox.Text, Double)

            'calculo para vidro simples
            If TProd = "VS" Or TpProdTextBox.Text = "VS" Then
                AreaOptzTextBox1.Text = Str(Area_Unit)
            End If

            If TProd = "VD" Or TpProdTextBox.Text = "VD" Then
                AreaOptzTextBox1.Text = Str(Area_Unit * 2)
            End If
            If TProd = "VT" Or TpProdTextBox.Text = "VT" Then
                AreaOptzTextBox1.Text = Str(Area_Unit * 3)
            End If

            ' Polycarbonate gets zero weights, which stay unless a glass type below also matches
            ' through TProd or TpProdTextBox.
            If TProd = "PC" Or TpProdTextBox.Text = "PC" Then
                'calculo para policarbonato

                Peso_Unit_OptzTextBox.Text = 0
                Peso_UnitTextBox.Text = 0
                Peso_TLTextBox.Text = 0
                Peso_Total_OptzTextBox1.Text = 0
            End If
            Dim LarguraTmp As String
            Dim AlturaTmp As String
            Select Case lblTipoDoc.Text
                ' For these document types the minimum is dropped and the billed areas mirror the
                ' real ones.
                Case "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"
                    Area_UnitTextBox.Text = Area_Unit_OptzTextBox.Text
                    AreaTextBox.Text = Area_Total_OptzTextBox1.Text
            End Select
            'calculo de peso vidro
            If Verifica_Vidro_Laminado(Vd1.SelectedValue) = True Then
                TextoVidro_1 = GetEspessura_1(Vd1.SelectedValue) + GetEspessura_2(Vd1.SelectedValue)
            Else
                TextoVidro_1 = GetEspessura_1(Vd1.SelectedValue)
            End If

            ' Weight of the first pane over the real area. Example: factor 2.5, thickness 4, area
            ' 1.0 gives 10.
            Peso_Vd1 = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_1.Replace(",", ".")) * Val(Area_Total_OptzTextBox1.Text.Replace(",", ".")))

            ' Peso_UnitTextBox and Peso_TLTextBox use the billed area, and the Optz boxes use the
            ' real area.
            If TProd = "VS" Or TpProdTextBox.Text = "VS" Then
                Peso_UnitTextBox.Text = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_1.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", "."))) / Val(QuantidadeTextBox.Text.Replace(",", "."))
                Peso_TLTextBox.Text = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_1.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", ".")))
                Peso_Total_OptzTextBox1.Text = Peso_Vd1
                Peso_Unit_OptzTextBox.Text = Peso_Vd1 / Val(QuantidadeTextBox.Text.Replace(",", "."))
            End If
            '''''se for vidro duplo
            If TProd = "VD" Or TpProdTextBox.Text = "VD" Then

                ' Double glazing weighs the second pane chosen in Vd2 the same way.
                If Verifica_Vidro_Laminado(Vd2.SelectedValue) = True Then
                    TextoVidro_2 = GetEspessura_1(Vd2.SelectedValue) + GetEspessura_2(Vd2.SelectedValue)
                Else
                    TextoVidro_2 = GetEspessura_1(Vd2.SelectedValue)

                End If

                Peso_Vd2 = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_2.Replace(",", ".")) * Val(Area_Total_OptzTextBox1.Text.Replace(",", ".")))

                ' Peso_Vd1 now holds the real-area weight of both panes.
                Peso_Vd1 += Peso_Vd2

                ' Unit weight is each pane's billed weight divided by the quantity, summed over
                ' the panes.
                Peso_UnitTextBox.Text = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_1.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", "."))) / Val(QuantidadeTextBox.Text.Replace(",", ".")) + (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_2.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", "."))) / Val(QuantidadeTextBox.Text.Replace(",", "."))
                Peso_TLTextBox.Text = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_1.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", "."))) + (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_2.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", ".")))

                Peso_Total_OptzTextBox1.Text = Peso_Vd1
                Peso_Unit_OptzTextBox.Text = Peso_Vd1 / Val(QuantidadeTextBox.Text.Replace(",", "."))
            End If

            '''''se for vidro triplo

            If TProd = "VT" Or TpProdTextBox.Text = "VT" Then

                ' Triple glazing weighs Vd2 and Vd3 like the first pane.
                If Verifica_Vidro_Laminado(Vd2.SelectedValue) = True Then
                    TextoVidro_2 = GetEspessura_1(Vd2.SelectedValue) + GetEspessura_2(Vd2.SelectedValue)
                Else
                    TextoVidro_2 = GetEspessura_1(Vd2.SelectedValue)
                End If

                Peso_Vd2 = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_2.Replace(",", ".")) * Val(Area_Total_OptzTextBox1.Text.Replace(",", ".")))


                If Verifica_Vidro_Laminado(Vd3.SelectedValue) = True Then
                    TextoVidro_3 = GetEspessura_1(Vd3.SelectedValue) + GetEspessura_2(Vd3.SelectedValue)

                Else
                    TextoVidro_3 = GetEspessura_1(Vd3.SelectedValue)

                End If
                Peso_Vd3 = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_3.Replace(",", ".")) * Val(Area_Total_OptzTextBox1.Text.Replace(",", ".")))

                ' Sum of the three panes' real-area weights.
                Peso_Vd1 = Peso_Vd1 + Peso_Vd2 + Peso_Vd3

                Peso_UnitTextBox.Text = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_1.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", "."))) / Val(QuantidadeTextBox.Text.Replace(",", ".")) + (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_2.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", "."))) / Val(QuantidadeTextBox.Text.Replace(",", ".")) + (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_3.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", "."))) / Val(QuantidadeTextBox.Text.Replace(",", "."))
                Peso_TLTextBox.Text = (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_1.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", "."))) + (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_2.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", "."))) + (Val(result_Calc.Replace(",", ".")) * Val(TextoVidro_3.Replace(",", ".")) * Val(AreaTextBox.Text.Replace(",", ".")))
                Peso_Total_OptzTextBox1.Text = Peso_Vd1
                Peso_Unit_OptzTextBox.Text = Peso_Vd1 / Val(QuantidadeTextBox.Text.Replace(",", "."))
            End If
            ' From here only the area fields are recomputed; the weights keep the first-pass
            ' values. Val's result is stored as text so that its last character can be tested.
            LarguraTmp = Val(LarguraTextBox.Text.Replace(",", "."))
            AlturaTmp = Val(AlturaTextBox.Text.Replace(",", "."))

            ' A dimension not ending in 0 is raised to the next multiple of 10: 1234 becomes 1240,
            ' 1230.5 becomes 1240, and 1230 is kept.
            If LarguraTmp.Substring(LarguraTmp.Length - 1, 1) <> "0" Then
                LarguraTmp = Math.Ceiling(Val(LarguraTextBox.Text.Replace(",", ".")) / 10) * 10
            End If
            If AlturaTmp.Substring(AlturaTmp.Length - 1, 1) <> "0" Then
                AlturaTmp = Math.Ceiling(Val(AlturaTextBox.Text.Replace(",", ".")) / 10) * 10
            End If

            ' Each dimension is converted to two decimals before multiplying. Example: 1240 and
            ' 510 with quantity 2 give 1.24 × 0.51 × 2 = 1.2648, stored as 1.26.
            Area_Unit = Math.Round(Val(LarguraTmp) / 1000, 2, MidpointRounding.AwayFromZero) * Math.Round(Val(AlturaTmp) / 1000, 2, MidpointRounding.AwayFromZero) * Val(QuantidadeTextBox.Text.Replace(",", "."))
            Area_Unit = Math.Round(Area_Unit, 2, MidpointRounding.AwayFromZero)

            Area_Total_OptzTextBox1.Text = Area_Unit

            ' Same minimum rule as before, now rounded to two decimals.
            If (CType(Area_Total_OptzTextBox1.Text.Replace(".", ","), Double) / CType(QuantidadeTextBox.Text, Double) < Area_Min) Then
                AreaTextBox.Text = Math.Round(Area_Min * Val(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
            Else
                AreaTextBox.Text = Area_Total_OptzTextBox1.Text
            End If

            Area_UnitTextBox.Text = CType(AreaTextBox.Text, Double) / CType(QuantidadeTextBox.Text, Double)
            Area_Unit_OptzTextBox.Text = CType(Area_Total_OptzTextBox1.Text, Double) / CType(QuantidadeTextBox.Text, Double)


            ' When multiples apply, the area is rebuilt from the adjusted dimensions. A multiple
            ' of zero or less leaves the dimensions unchanged, but the area is still recomputed.
            If Verifica_Usa_Multiplos() = True Then 'processa multiplos
                Dim Multiplo As Double = GetValorMultiplos()
                If Multiplo > 0 Then
                    ' Example: 1240 Mod 50 = 40, so the width goes to RoundUP with 50; 1250 Mod 50
                    ' = 0, so it is kept.
                    If CInt(LarguraTmp) Mod Multiplo > 0 Then
                        LarguraTmp = RoundUP(LarguraTmp, Multiplo)
                    End If
                    If CInt(AlturaTmp) Mod Multiplo > 0 Then
                        AlturaTmp = RoundUP(AlturaTmp, Multiplo)
                    End If
                End If
                Area_Unit = Math.Round(Val(LarguraTmp) / 1000, 2, MidpointRounding.AwayFromZero) * Math.Round(Val(AlturaTmp) / 1000, 2, MidpointRounding.AwayFromZero) * Val(QuantidadeTextBox.Text.Replace(",", "."))
                Area_Unit = Math.Round(Area_Unit, 2, MidpointRounding.AwayFromZero)

                Area_Total_OptzTextBox1.Text = Area_Unit

                If (CType(Area_Total_OptzTextBox1.Text.Replace(".", ","), Double) / CType(QuantidadeTextBox.Text, Double) < Area_Min) Then
                    AreaTextBox.Text = Math.Round(Area_Min * Val(QuantidadeTextBox.Text), 2, MidpointRounding.AwayFromZero)
                Else
                    AreaTextBox.Text = Area_Total_OptzTextBox1.Text
                End If

                Area_UnitTextBox.Text = CType(AreaTextBox.Text, Double) / CType(QuantidadeTextBox.Text, Double)
                Area_Unit_OptzTextBox.Text = CType(Area_Total_OptzTextBox1.Text, Double) / CType(QuantidadeTextBox.Text, Double)

            End If
        Catch

        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Rebuilds treeTrabalhos with one bold node per transformation type, holding the
    ''' transformations priced in the chosen price table.
    ''' </summary>
    Private Sub Carrega_Tree_Trabalhos()
        treeTrabalhos.Nodes.Clear()

        Dim conexao = My.Settings.BrirobexConnectionString
        Dim objConn As New SqlClient.SqlConnection(conexao)
        Dim stTr As String = String.Empty

        ' These document types use the client's own price table, found by Cod_ClienteTextBox.
        ' Other types use the single ID returned by TOP 1 from TBPRECOS_CB. If no client matches,
        ' the subquery gives NULL and no rows load.
        Select Case lblTipoDoc.Text
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "15", "19", "45"
                stTr = "SELECT * FROM NEW_TRANSFORM_CB WHERE ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodigoManual)"
            Case Else
                stTr = "SELECT * FROM NEW_TRANSFORM_CB WHERE ID_TB_PRECOS = (select top 1 ID from TBPRECOS_CB)"
        End Select

        Dim Da As New SqlClient.SqlDataAdapter(stTr, objConn)
        ' The parameter is added in both cases, but only the client query references it. The code
        ' is bound as a value rather than joined into the SQL text.
        Da.SelectCommand.Parameters.AddWithValue("@CodigoManual", Cod_ClienteTextBox.Text)
        Dim DaTiposTransform As New SqlClient.SqlDataAdapter("SELECT * FROM Tipos_Transform", objConn)

        Dim ds As New DataSet 'Alimenta data set com as duas tabelas
        ' Fill opens a closed connection and closes it again, so no explicit Open is needed.
        Da.Fill(ds, "NEW_TRANSFORM_CB")
        DaTiposTransform.Fill(ds, "Tipos_Transform")

        'Define relação e adiciona no data set
        Dim relTransform_Tipos = ds.Relations.Add("relTransform_Tipos", ds.Tables("Tipos_Transform").Columns("Codigo"), ds.Tables("NEW_TRANSFORM_CB").Columns("TipoTR"))


        'Inicia a adição do tree com as tabelas
        With treeTrabalhos
            ' Redrawing is suspended until EndUpdate so the tree does not repaint for each added
            ' node.
            .BeginUpdate()
            .Nodes.Clear()
            'Define a varredura da tabela pai
            For Each pai As DataRow In ds.Tables("Tipos_Transform").Rows
                'Adiciona o nó
                Dim NO As TreeListNode
                ' Every type gets a node, including types with no transformations.
                NO = treeTrabalhos.Nodes.Add(pai("Codigo").ToString, -1, -1)
                NO.Font = New Font(treeTrabalhos.Font, FontStyle.Bold)
                Dim rowArray() As DataRow
                'seleciona as linhas que serão os filhos
                rowArray = pai.GetChildRows(relTransform_Tipos)
                'Adiciona os itens filhos
                Dim i As Integer
                For i = 0 To rowArray.Length - 1
                    ' Each child shows its Descricao and gets one empty subitem.
                    NO.Nodes.Add(rowArray(i)("Descricao").ToString, -1, -1).SubItems.Add("") 'Adiciona o item como filho do nó pai
                Next
            Next
            ' All nodes are expanded before drawing resumes.
            .ExpandAll()
            .EndUpdate()
        End With

    End Sub

End Class
