' Computes the charge for one automatic work applied to a glass line of a document. It reads the
' work's type and calculation mode from the client's price table, the glass thickness from the
' product record, and the unit price from that work's thickness bands. The unit price comes from
' the operator-entered ValorTrb, a band row or a dialog. It then passes through surcharge, client
' discount or fixed price, and an optional memory in LWorks keyed by work and product. The total
' depends on the type and mode, and the method also sets QtTrab to the billed quantity and
' Preco_Trabalho to the unit price.
#Region " Imports... "

Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.SuperGrid
Imports Brirobex.ProgressoEncDoc

#End Region

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region " Declaração de Variáveis "

#End Region

    ''' <summary>
    ''' Returns the total for QuantTrb repetitions of work CodWorks on product CodProd, where
    ''' CodLinha identifies the DOCUMENTO_LN row holding the glass dimensions; CodOrc is not read
    ''' here. A failed lookup shows a message and returns 0.
    ''' </summary>
    Private Function Verifica_Trabalhos_Automaticos(ByVal CodWorks As String, ByVal QuantTrb As Integer, ByVal CodOrc As String, ByVal CodProd As String, ByVal CodLinha As Integer)

        ' QtTrab is reset first so an early return of 0 leaves no quantity from a previous call.
        QtTrab = 0

        'Carrega o Documento_LN de modo a passar para o Orçamento para não criar inconsistencias
        'no calculo da area
        Try
            ' Cell 11 of the selected tree node supplies the selection code; if no node is
            ' selected or the fill fails, the exception is swallowed and the calculation goes on
            ' with whatever the table already held.
            DOCUMENTO_LNTableAdapter.FillByCodSelec(BrirobexDataSet.DOCUMENTO_LN, AdvTree1.SelectedNode.Cells(11).Text.ToString)
        Catch ex As Exception
        End Try

        ' Val turns the stored text into a number, so an empty or non-numeric dimension becomes
        ' "0", which already ends in zero and is left as is.
        Dim Largura As String = Val(Get_Largura(CodLinha))
        Dim Altura As String = Val(Get_Altura(CodLinha))

        ' Rounds the width up to the next multiple of 10 by dropping the last digit and adding one
        ' ten: 1234 becomes 123 + 1 = 124, then "1240"; 1230 is kept.
        If Largura.Substring(Largura.Length - 1, 1) <> "0" Then
            Largura = (Val(Largura.Substring(0, Largura.Length - 1)) + 1) & "0"
        End If
        ' Same rounding for the height, e.g. 795 becomes "800".
        If Altura.Substring(Altura.Length - 1, 1) <> "0" Then
            Altura = (Val(Altura.Substring(0, Altura.Length - 1)) + 1) & "0"
        End If

        Dim TrbQqMontagem As String
        ' Stays 0 when the work type is cut, fold or assembly, because the mode query below is
        ' skipped for those types.
        Dim ModoCalculo As Integer

        ' One connection object is reused for every query; each Try closes it in Finally so the
        ' next Open does not fail on a connection that is still open.
        Dim Conbd2 As SqlClient.SqlConnection = Nothing
        Dim i As SqlClient.SqlCommand

        Dim StrConnOrc2 As String = My.Settings.BrirobexConnectionString

        Try
            'verifica se o trabalho é automático!
            Conbd2 = New SqlClient.SqlConnection(StrConnOrc2)
            i = New SqlClient.SqlCommand
            With i
                .CommandType = CommandType.Text
                ' The work is looked up in the price table assigned to the current client, found
                ' through CLIENTES by the manual client code in Cod_ClienteTextBox.
                .CommandText = "SELECT TipoTR FROM NEW_TRANSFORM_CB WHERE Codigo = @Codigo AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente)"
                .Parameters.AddWithValue("@Codigo", CodWorks.ToString)
                .Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                .Connection = Conbd2
            End With
            Conbd2.Open()

            TrbQqMontagem = i.ExecuteScalar
            ' No row means the work is not defined for this client's price table, so nothing is
            ' charged.
            If TrbQqMontagem Is Nothing Then
                Return 0
            End If

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar tipo de transformação!", Application.ProductName,
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        Finally
            Conbd2.Close()
        End Try

        ' The calculation mode only matters for the other types; cut, fold and assembly are priced
        ' at zero further down.
        If Not TrbQqMontagem.ToString.ToUpper = "CORTE" AndAlso
           Not TrbQqMontagem.ToString.ToUpper = "DOBRAGEM" AndAlso
           Not TrbQqMontagem.ToString.ToUpper = "MONTAGEM" Then
            Try
                i = New SqlClient.SqlCommand
                With i
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE Codigo = @Codigo AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente)"
                    .Parameters.AddWithValue("@Codigo", CodWorks.ToString)
                    .Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                    .Connection = Conbd2
                End With
                Conbd2.Open()

                ' Expected values are 1 weight, 2 unit, 3 area and 4 perimeter, matching the
                ' Select Case at the end; any other value leaves the total and QtTrab at 0.
                ModoCalculo = i.ExecuteScalar

            Catch ex As Exception
                BrirobexComponents.MessageBox.Show("Erro ao verificar modo de cálculo do trabalho da linha!", Application.ProductName,
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return 0
            Finally
                Conbd2.Close()
            End Try
        End If
        Dim Espessura As Double
        Dim TpVidro As String
        Dim PrecoP As Double

        'SELECIONA O PREÇO DO TRABALHO ... 
        'COMEÇA POR PROCURAR A ESPESSURA DO VIDRO
        Try
            i = New SqlClient.SqlCommand
            With i
                .CommandType = CommandType.Text
                ' A product with no category is treated as float glass.
                .CommandText = "SELECT top(1) Isnull(Categoria,'Vidro Float') from Produtos where codigo = @CodProd" 'Alterado a 2012.04.12
                .Parameters.AddWithValue("@CodProd", CodProd.ToString)
                .Connection = Conbd2
            End With

            Conbd2.Open()
            TpVidro = i.ExecuteScalar
            'Alterado a 2012.04.12
            Espessura = 0
            ' For laminated glass the thickness is the sum of both panes and the interlayer; the
            ' reused command keeps the @CodProd parameter added above.
            If TpVidro = "Vidro Laminado" Then
                With i
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT top(1) isnull(Espessura,0) + isnull(Pelicula,0) + isnull(Espessura2,0) from Produtos where codigo = @CodProd order by espessura"
                    .Connection = Conbd2
                End With
                Espessura = i.ExecuteScalar
            Else
                With i
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT top(1) isnull(Espessura,0) from Produtos where codigo = @CodProd order by espessura"
                    .Connection = Conbd2
                End With
                Espessura = i.ExecuteScalar
            End If

            ' A zero thickness cannot be matched against the price bands, so the operator is asked
            ' for it and the answer is written back to the product record; cancelling leaves it at
            ' zero.
            If Espessura.ToString.Replace(",", ".") = 0 Then
                Dim frmEsp As New EspessuraVidro(CodProd)
                If frmEsp.ShowDialog() = DialogResult.OK Then
                    Espessura = frmEsp.TextBox1.Text
                    ' The thickness is formatted with the invariant culture so the SQL text gets a
                    ' dot as decimal separator whatever the regional settings.
                    Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE PRODUTOS SET ESPESSURA = " & Espessura.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE CODIGO = '" & Replace(CodProd.ToString, "'", "''") & "'", "", "Erro ao actualizar espessura do vidro na ficha do artigo!")
                End If
                frmEsp.Dispose()
            End If

            'VERIFICA SE O TRABALHO JÁ FOI DADO PELO OPERADOR!
            'SE NÃO FOI, É PROCURADO O VALOR DO TRABALHO 
            'CASO ENCONTRE O TRABALHO NO JOGO DE ESPESSURAS!
            'NA BASE DE DADOS; CASO CONTRÁRIO, E POR REGRA, O TRABALHO
            'COBRADO é O DE MAIOR ESPESSURA!!
            If ValorTrb <> "NADA" And ValorTrb <> "" And IsNumeric(ValorTrb) = True Then
                ' A numeric value already typed by the operator in ValorTrb overrides the price
                ' table.
                PrecoP = ValorTrb
            Else
                Dim str As String = My.Settings.BrirobexConnectionString
                Dim cbd As New SqlClient.SqlConnection(str)

                ' Reads this work's thickness bands for the client's price table and the product's
                ' category, in ascending minimum thickness, so the loop meets the thinnest band
                ' first.
                Dim da As New SqlClient.SqlDataAdapter("SELECT * FROM NEW_TRANSFORM_LN WHERE CODIGOCB = (SELECT ID FROM NEW_TRANSFORM_CB WHERE CODIGO = @Codigo AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente) AND CATEGORIA = (SELECT TOP(1) CATEGORIA FROM PRODUTOS WHERE CODIGO = @CodProd)) ORDER BY Espessura_Min", cbd)
                da.SelectCommand.Parameters.AddWithValue("@Codigo", CodWorks.ToString)
                da.SelectCommand.Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                da.SelectCommand.Parameters.AddWithValue("@CodProd", CodProd.ToString)
                Dim ds As New DataSet
                da.Fill(ds, "NEW_TRANSFORM_LN")
                Dim PrecoPedido As Boolean = False

                ' The first band that decides ends the loop. Example with bands 4–6 at 10 and 8–10
                ' at 15: thickness 5 lies inside the first band and gives 10; 6 equals its maximum
                ' and gives 10; 7 misses the first band and is below 8, so the operator is asked.
                For Each row As DataRow In ds.Tables("NEW_TRANSFORM_LN").Rows
                    ' Being below a band's minimum means no earlier band fitted either, so the
                    ' price is requested through PrecoTrans; a cancelled dialog gives 0.
                    If CDbl(Espessura.ToString.Replace(",", ".")) < CDbl(row("Espessura_Min").ToString.Replace(",", ".")) Then
                        PrecoPedido = True
                        Dim FrmPT As New PrecoTrans(Espessura, CodProd, CodWorks)
                        If FrmPT.ShowDialog() = DialogResult.OK Then
                            PrecoP = FrmPT.TextBox1.Text
                        Else
                            PrecoP = 0
                        End If
                        FrmPT.Dispose()
                        Exit For
                    ElseIf CDbl(Espessura.ToString.Replace(",", ".")) = CDbl(row("Espessura_Min").ToString.Replace(",", ".")) Then
                        PrecoP = row("Valor").ToString
                        Exit For
                    ElseIf CDbl(Espessura.ToString.Replace(",", ".")) = CDbl(row("Espessura_Max").ToString.Replace(",", ".")) Then
                        PrecoP = row("Valor").ToString
                        Exit For
                    ElseIf CDbl(Espessura.ToString.Replace(",", ".")) > CDbl(row("Espessura_Min").ToString.Replace(",", ".")) And CDbl(Espessura.ToString.Replace(",", ".")) < CDbl(row("Espessura_Max").ToString.Replace(",", ".")) Then
                        PrecoP = row("Valor").ToString
                        Exit For
                    End If
                Next
                ' When no band matched, e.g. thickness 12 above every band, or the matched band's
                ' value is zero, the operator is asked once; PrecoPedido prevents a second prompt
                ' after the loop already asked.
                If PrecoP = 0 And Not PrecoPedido Then 'aqui alterado a 2012.04.17 (Verifica se o preco é = 0, se for abre para inserir preco)
                    Dim FrmPT As New PrecoTrans(Espessura, CodProd, CodWorks)
                    If FrmPT.ShowDialog() = DialogResult.OK Then
                        PrecoP = FrmPT.TextBox1.Text
                    Else
                        PrecoP = 0
                    End If
                    FrmPT.Dispose()
                End If
            End If

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar preço do trabalho!", Application.ProductName,
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            PrecoP = 0
            Return 0
        Finally
            Conbd2.Close()
        End Try

        ' A surcharge is applied only when the global setting, the form's checkbox and the work's
        ' own flag all allow it, using the category of the value selected in Vd1.
        If Verifica_Agrava_Works() = True And AgravamentosCheckBox.Checked = True Then
            If Get_Agrava_Trabalho(CodWorks) = True Then
                PrecoP = Calcular_AGR_Work(GetCategoria(CStr(CType(Vd1.SelectedValue, System.String))), PrecoP)
            End If
        End If

        ' With a fixed-price entry for this client and work, a positive DESCONTO value replaces
        ' the price; otherwise the same value is a percentage, e.g. price 20 with 10 gives 20 − 2
        ' = 18.
        If Verifica_Preco_Fixo_Desconto(CodWorks, Cod_ClienteTextBox.Text) = True Then

            If Calcula_Desconto_Sobre_Works(CodWorks, Cod_ClienteTextBox.Text) > 0 Then
                PrecoP = Calcula_Desconto_Sobre_Works(CodWorks, Cod_ClienteTextBox.Text)
            End If

        Else

            Dim Desconto As Double
            Desconto = Calcula_Desconto_Sobre_Works(CodWorks, Cod_ClienteTextBox.Text)
            If Desconto > 0 Then
                PrecoP = PrecoP - ((PrecoP * Desconto) / 100)
            End If
        End If

        ' With price memory on, the first work priced is recorded in LWorks (slots 0 to 100),
        ' updating a matching work and product pair or filling a free slot; later calls take the
        ' stored price for the same pair, which then overrides everything computed above.
        If My.Settings.MemPrecoWorks = True Then
            If PrimeiroWork Then
                PrimeiroWork = False
                Dim z As Boolean = False
                Dim n As Integer = 0
                Do While n <= 100
                    If CodWorks = LWorks(n).CodWrk And CodProd = LWorks(n).CodVd Then
                        LWorks(n).PrecoWrk = PrecoP
                        z = True
                        Exit Do
                    End If
                    n += 1
                Loop
                If z = False Then
                    Dim y As Integer = 0
                    Do While y <= 100
                        ' A single space marks a free slot; if all 101 slots are taken, the price
                        ' is not stored.
                        If LWorks(y).CodWrk = " " Then
                            LWorks(y).CodWrk = CodWorks
                            LWorks(y).CodVd = CodProd
                            LWorks(y).PrecoWrk = PrecoP
                            Exit Do
                        End If
                        y += 1
                    Loop
                End If
            Else
                Dim n As Integer = 0
                Do While n <= 100
                    If CodWorks = LWorks(n).CodWrk And CodProd = LWorks(n).CodVd Then
                        ' If the pair is not found, the freshly computed price is kept.
                        PrecoP = LWorks(n).PrecoWrk
                        Exit Do
                    End If
                    n += 1
                Loop
            End If
        End If

        'VERIFICA SE O TRABALHO É CALCULADO POR METRO CORRIDO
        'VOLUME, QUANTIDADE, UNIDADE OU AREA!

        Preco_Trabalho = PrecoP

        Dim DobrarSTR As String = String.Empty
        Dim ArestaSTR As String = String.Empty
        Dim CortarSTR As String = String.Empty
        ' For every listed language the labels are the same Portuguese type names compared
        ' earlier; with any other language they stay empty and no type matches them.
        Select Case My.Settings.idioma
            Case "it-IT"
                DobrarSTR = "CORTE"
                ArestaSTR = "DOBRAGEM"
                CortarSTR = "MONTAGEM"
            Case "fr-FR"
                DobrarSTR = "CORTE"
                ArestaSTR = "DOBRAGEM"
                CortarSTR = "MONTAGEM"
            Case "en-EN"
                DobrarSTR = "CORTE"
                ArestaSTR = "DOBRAGEM"
                CortarSTR = "MONTAGEM"
            Case "pt-PT"
                DobrarSTR = "CORTE"
                ArestaSTR = "DOBRAGEM"
                CortarSTR = "MONTAGEM"
            Case "es-ES"
                DobrarSTR = "CORTE"
                ArestaSTR = "DOBRAGEM"
                CortarSTR = "MONTAGEM"
        End Select

        ' msg first holds the type name of edge work and is later reused for the warning text.
        Select Case My.Settings.idioma
            Case "it-IT"
                msg = "ARESTA"
            Case "fr-FR"
                msg = "ARESTA"
            Case "en-EN"
                msg = "ARESTA"
            Case "pt-PT"
                msg = "ARESTA"
            Case "es-ES"
                msg = "Bordes"
        End Select

        Dim PRECO As Double = 0
        Dim CMLG As Double
        ' Cut, fold and assembly carry no charge from this method.
        If TrbQqMontagem.ToString.ToUpper = DobrarSTR Or TrbQqMontagem.ToString.ToUpper = ArestaSTR Or TrbQqMontagem.ToString.ToUpper = CortarSTR Then
            PRECO = 0
        ElseIf TrbQqMontagem.ToString.ToUpper = msg Then

            ' Zero edges in both directions only raises a warning; the calculation continues and
            ' yields 0.
            If NArestasLargNumericUpDown.Value.ToString = "0" And NArestasAltNumericUpDown.Value.ToString = "0" Then
                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "Atenção, não definiu o nº de arestas na largura e na altura do vidro!"
                    Case "fr-FR"
                        msg = "Atenção, não definiu o nº de arestas na largura e na altura do vidro!"
                    Case "en-EN"
                        msg = "Atenção, não definiu o nº de arestas na largura e na altura do vidro!"
                    Case "pt-PT"
                        msg = "Atenção, não definiu o nº de arestas na largura e na altura do vidro!"
                    Case "es-ES"
                        msg = "Atención, no se establece el número de bordes en el ancho y la altura de lo vidrio!"
                End Select

                BrirobexComponents.MessageBox.Show(msg.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)


            End If
            ' Edge length in metres is width times edges along the width plus height times edges
            ' along the height, over 1000, rounded to three decimals; rounded-up dimensions are
            ' used only when both rounding settings are on. Example: 1240 × 2 + 800 × 1 = 3280 mm,
            ' 3.28 m; unit price 5 and QuantTrb 2 give 32.8.
            If Get_Arredonda_CM() = True And Get_Arredonda_CM_Works() = True Then
                CMLG = Math.Round(((CDbl(Largura) * CDbl(NArestasLargNumericUpDown.Value.ToString)) + (CDbl(Altura) * CDbl(NArestasAltNumericUpDown.Value.ToString))) / 1000, 3, MidpointRounding.AwayFromZero)
            Else
                CMLG = Math.Round(((CDbl(LarguraTextBox.Text) * CDbl(NArestasLargNumericUpDown.Value.ToString)) + (CDbl(AlturaTextBox.Text) * CDbl(NArestasAltNumericUpDown.Value.ToString))) / 1000, 3, MidpointRounding.AwayFromZero)
            End If
            QtTrab = CMLG
            PRECO = Math.Round(PrecoP * CMLG * QuantTrb, 3, MidpointRounding.AwayFromZero)
        Else
            ' Area in square metres always uses the rounded-up dimensions, e.g. 1240 × 800 /
            ' 1,000,000 = 0.992.
            Dim AreaVidro As Double = Val(Largura.Replace(",", ".")) * Val(Altura.Replace(",", ".")) / 1000000

            If Get_Arredonda_CM() = True And Get_Arredonda_CM_Works() = True Then
                AreaVidro = Val(Largura.Replace(",", ".")) * Val(Altura.Replace(",", ".")) / 1000000
            End If

            Dim AreaMin As Double = GetAreaMinFact()

            ' Small pieces are billed at the minimum billable area from GetAreaMinFact.
            If AreaVidro < AreaMin Then
                AreaVidro = AreaMin
            End If
            Select Case ModoCalculo
                Case 1 'PESO
                    PRECO = Math.Round(PrecoP * CDbl(Peso_TLTextBox.Text) * QuantTrb, 3, MidpointRounding.AwayFromZero)
                    QtTrab = CDbl(Peso_TLTextBox.Text)

                Case 2 'UNIDADE
                    ' The unit price is multiplied by both the work count and the line quantity,
                    ' while QtTrab records only the work count.
                    PRECO = Math.Round(PrecoP * QuantTrb * CDbl(QuantidadeTextBox.Text), 3, MidpointRounding.AwayFromZero)
                    QtTrab = QuantTrb

                Case 3 'AREA
                    PRECO = Math.Round(PrecoP * AreaVidro * QuantTrb, 3, MidpointRounding.AwayFromZero)
                    QtTrab = AreaVidro

                Case 4 'CM
                    If Get_Arredonda_CM() = True And Get_Arredonda_CM_Works() = True Then
                        ' Perimeter is twice the width plus twice the height in metres, e.g. (1240
                        ' + 800) × 2 / 1000 = 4.08.
                        CMLG = Math.Round(((CDbl(Largura) * 2) + (CDbl(Altura) * 2)) / 1000, 3, MidpointRounding.AwayFromZero)
                    Else
                        CMLG = Math.Round(((CDbl(LarguraTextBox.Text) * 2) + (CDbl(AlturaTextBox.Text) * 2)) / 1000, 3, MidpointRounding.AwayFromZero)
                    End If
                    QtTrab = CMLG
                    PRECO = Math.Round(PrecoP * CMLG * QuantTrb, 3, MidpointRounding.AwayFromZero)
            End Select
        End If

        ' PRECO is 0 for cut, fold and assembly and for an unmatched mode.
        Return PRECO

    End Function

    ''' <summary>
    ''' Reads the PRECO column of the client's row for this work through the shared Boolean helper,
    ''' with False as fallback; the result decides whether DESCONTO is used as a fixed price or a
    ''' percentage.
    ''' </summary>
    Private Function Verifica_Preco_Fixo_Desconto(ByVal CodW As String, ByVal CodC As String)
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Boolean("SELECT PRECO FROM DESCONTOS_CLIENTES_WORKS WHERE CODCLI = '" & Replace(CodC, "'", "''") & "' AND CODWORK = '" & Replace(CodW, "'", "''") & "'", "", "Erro ao verificar preço fixo sobre trabalhos!", False)
    End Function

    ''' <summary>
    ''' CODIGO_AUTO is matched as text; apostrophes in the code are doubled before it is embedded in
    ''' the SQL.
    ''' </summary>
    Private Function Get_Largura(ByVal Linha As String)
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT LARGURA FROM DOCUMENTO_LN WHERE CODIGO_AUTO = '" & Replace(Linha, "'", "''") & "'", "", "Erro ao verificar a largura!", "")
    End Function

    Private Function Get_Altura(ByVal Linha As String)
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT ALTURA FROM DOCUMENTO_LN WHERE CODIGO_AUTO = '" & Replace(Linha, "'", "''") & "'", "", "Erro ao verificar a altura!", "")
    End Function

    ''' <summary>
    ''' A null DESCONTO reads as 0, which the caller treats as neither discount nor fixed price.
    ''' </summary>
    Private Function Calcula_Desconto_Sobre_Works(ByVal CodW As String, ByVal CodC As String)
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Double("SELECT ISNULL(DESCONTO,0) FROM DESCONTOS_CLIENTES_WORKS WHERE CODCLI = '" & Replace(CodC, "'", "''") & "' AND CODWORK = '" & Replace(CodW, "'", "''") & "'", "", "Erro ao verificar desconto do cliente sobre trabalhos!", 0)
    End Function

    ''' <summary>
    ''' Global switch from CONFIGURACOES, one of the three conditions for applying work surcharges.
    ''' </summary>
    Private Function Verifica_Agrava_Works()
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Boolean("SELECT AGRAVAWORKS FROM CONFIGURACOES", "", "Erro ao verificar permissão de agravamento de trabalhos!", False)
    End Function

End Class
