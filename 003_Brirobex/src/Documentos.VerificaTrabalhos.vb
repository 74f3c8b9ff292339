' Prices one finishing work ("trabalho") on a glass line of a document form and returns its total
' value, leaving the billed quantity in QtTrab and the adjusted unit price in Preco_Trabalho. It
' reads the work's type and calculation mode from NEW_TRANSFORM_CB and finds the glass thickness.
' It then takes a unit price from ValorTrb or from the thickness bands in NEW_TRANSFORM_LN, and
' applies surcharges, discounts and a remembered-price cache. Finally it multiplies that price by
' edge length, weight, quantity, area or perimeter. The price table depends on lblTipoDoc and the
' client code, dialogs ask the user for a missing thickness or price, and one connection object is
' opened and closed in turn by up to three Try blocks.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns 0 when the mode or price lookups fail, when the work type is one of the five
    ''' no-charge types, or when the calculation mode matches none of cases 1 to 4. QtTrab and
    ''' Preco_Trabalho hold this line's figures only after it returns. No return type is declared,
    ''' so the Double result comes back as Object.
    ''' </summary>
    Private Function Verifica_Trabalhos(ByVal CodWorks As String, ByVal QuantTrb As Double, ByVal CodOrc As String, ByVal CodProd As String, ByVal CodLinha As Integer)
        ' QtTrab is reset first so that the early returns and the no-charge types leave it at zero
        ' rather than at a previous line's quantity.
        QtTrab = 0
        Dim Modo_Calculo As Integer
        Dim cn As SqlClient.SqlConnection = Nothing
        Dim cmd As SqlClient.SqlCommand
        Dim Tipo_Trab As String = ""
        Dim StrConnCB As String = My.Settings.BrirobexConnectionString
        Dim LargTrb As String
        Dim AltTrb As String
        Dim Preco As Double
        Dim NArestas As Double
        Dim StrSQl As String
        Dim StrConn As String

        Dim ArredondaLargura As String
        Dim ArredondaAltura As String
        Dim AreaBruta As Double
        Dim AreaMin As Double
        Dim Verifica As Boolean
        Dim i As Integer

        LargTrb = LarguraTextBox.Text.Replace(",", ".")
        LargTrb = Val(LargTrb)
        AltTrb = AlturaTextBox.Text.Replace(",", ".")
        AltTrb = Val(AltTrb)

        ' Sizes are rounded up to the next whole unit and then to the next multiple of ten. For
        ' example, 1234.2 becomes 1235, then "123" plus 1 with "0" appended gives 1240; 587
        ' becomes 590, and 1240 would stay unchanged. These rounded values are used only when
        ' Get_Arredonda_CM and Get_Arredonda_CM_Works are both true.
        ArredondaLargura = CStr(Math.Ceiling(Val(LarguraTextBox.Text.Replace(",", "."))))
        ArredondaAltura = CStr(Math.Ceiling(Val(AlturaTextBox.Text.Replace(",", "."))))

        If Not ArredondaLargura.Substring(ArredondaLargura.Length - 1, 1) = "0" Then
            ArredondaLargura = CStr(Val(ArredondaLargura.Substring(0, ArredondaLargura.Length - 1)) + 1) & "0"
        End If

        If Not ArredondaAltura.Substring(ArredondaAltura.Length - 1, 1) = "0" Then
            ArredondaAltura = CStr(Val(ArredondaAltura.Substring(0, ArredondaAltura.Length - 1)) + 1) & "0"
        End If

        'CÁLCULO DO TIPO DE TRANSFORMAÇÃO....
        Try
            cn = New SqlClient.SqlConnection(StrConnCB)
            cmd = New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.Text

                StrSQl = String.Empty
                ' Document types in this list price against the client's own table
                ' (CLIENTES.TB_PRECOS, found by Cod_ClienteTextBox); every other type uses the
                ' first row of TBPRECOS_CB. The same split is repeated for the mode query and the
                ' price-band query below, so a change here must be made in all three places.
                Select Case lblTipoDoc.Text
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "15", "19", "45"
                        StrSQl = "SELECT TipoTR FROM NEW_TRANSFORM_CB WHERE " & _
                            "Codigo = @Codigo " & _
                            "AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente)"

                    Case Else
                        StrSQl = "SELECT TipoTR FROM NEW_TRANSFORM_CB WHERE " & _
                            "Codigo = @Codigo " & _
                            "AND ID_TB_PRECOS = (select top 1 ID from TBPRECOS_CB)"
                End Select


                .CommandText = StrSQl
                .Parameters.AddWithValue("@Codigo", CodWorks.ToString)
                ' @CodCliente is added in both branches; the fallback query simply does not
                ' reference it.
                .Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                .Connection = cn
            End With

            cn.Open()

            ' Convert.ToString turns a missing row into an empty string, so Tipo_Trab is never
            ' Nothing for the ToUpper calls below. A failed query also leaves it empty after the
            ' warning.
            Tipo_Trab = Convert.ToString(cmd.ExecuteScalar)

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar tipo de transformação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            cn.Close()
        End Try

        ' The mode lookup is skipped for CORTE, DOBRAGEM and MONTAGEM because those types are
        ' charged nothing further down; Modo_Calculo then stays 0.
        Select Case Tipo_Trab.ToString.ToUpper
            Case "CORTE", "DOBRAGEM", "MONTAGEM"

            Case Else
                'FAZER VERIFICAÇÃO DO TIPO DE CÁLCULO A EFECTUAR
                Try
                    cmd = New SqlClient.SqlCommand
                    With cmd
                        .CommandType = CommandType.Text

                        StrSQl = String.Empty
                        Select Case lblTipoDoc.Text
                            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "15", "19", "45"
                                StrSQl = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE " & _
                                    "Codigo = @Codigo " & _
                                    "AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente)"

                            Case Else
                                StrSQl = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE " & _
                                    "Codigo = @Codigo " & _
                                    "AND ID_TB_PRECOS = (select top 1 ID from TBPRECOS_CB)"
                        End Select

                        .CommandText = StrSQl
                        .Parameters.AddWithValue("@Codigo", CodWorks.ToString)
                        .Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                        .Connection = cn
                    End With

                    cn.Open()

                    ' MdCalculo selects the quantity basis in the final Select Case: 1 is weight,
                    ' 2 is unit quantity, 3 is area and 4 is perimeter. Any other value yields a
                    ' result of 0.
                    Modo_Calculo = cmd.ExecuteScalar

                Catch ex As Exception
                    BrirobexComponents.MessageBox.Show("Erro ao verificar modo de cálculo do trabalho da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Returning here happens before any thickness or price step, so no dialogs are
                    ' shown for this line.
                    Return 0
                Finally
                    cn.Close()
                End Try


        End Select

        'OBTENDO DADOS DO TRABALHO DE CADA VIDRO / PRODUTO...

        Dim Espessura As Double
        Dim EspDlg As EspessuraVidro

        Try

            cmd = New SqlClient.SqlCommand

            cmd.CommandType = CommandType.Text
            ' A null category is read as 'Vidro Float'; only 'Vidro Laminado' changes how the
            ' thickness is read.
            cmd.CommandText = "SELECT top(1) Isnull(Categoria,'Vidro Float') from Produtos where codigo = @CodProd"
            cmd.Parameters.AddWithValue("@CodProd", CodProd.ToString)
            cmd.Connection = cn
            cn.Open()

            Dim TipoPrd As String

            TipoPrd = cmd.ExecuteScalar

            Espessura = 0

            ' For laminated glass the thickness is the sum of both panes and the interlayer, e.g.
            ' 4 + 0.76 + 4 = 8.76, and that sum is what the price bands are compared against.
            If TipoPrd = "Vidro Laminado" Then
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT top(1) isnull(Espessura,0) + isnull(Pelicula,0) + isnull(Espessura2,0) from Produtos where codigo = @CodProd order by espessura"
                cmd.Connection = cn

                Espessura = cmd.ExecuteScalar
            Else
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT top(1) isnull(Espessura,0) from Produtos where codigo = @CodProd order by espessura"
                cmd.Connection = cn

                Espessura = cmd.ExecuteScalar
            End If

            ' For the argon gas works, the glass thickness is replaced by that of the spacer
            ' product stored on the document line: CaixaDp when NVidro is 1, CaixaTrp when NVidro
            ' is 2. Other NVidro values keep the glass thickness. The line id is concatenated into
            ' the SQL as an integer.
            If CodWorks.ToString = "ARGON" Or CodWorks.ToString = "GASARGON" Then

                If NVidro = 1 Then
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "SELECT TOP(1) ISNULL(Espessura,0) FROM Produtos WHERE Codigo = (SELECT TOP(1) ISNULL(CaixaDp, '0000000000') FROM Documento_Ln WHERE Codigo_Auto = " & CodLinha.ToString & ") ORDER BY Espessura"
                    cmd.Connection = cn

                    Espessura = cmd.ExecuteScalar
                ElseIf NVidro = 2 Then
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "SELECT TOP(1) ISNULL(Espessura,0) FROM Produtos WHERE Codigo = (SELECT TOP(1) ISNULL(CaixaTrp, '0000000000') FROM Documento_Ln WHERE Codigo_Auto = " & CodLinha.ToString & ") ORDER BY Espessura"
                    cmd.Connection = cn

                    Espessura = cmd.ExecuteScalar
                End If

            End If

            ' A zero thickness opens the EspessuraVidro dialog, and the entered value is also
            ' written back to the product record so later lines find it. If the dialog is
            ' cancelled, the thickness stays 0.
            If Espessura.ToString.Replace(",", ".") = 0 Then
                EspDlg = New EspessuraVidro(CodProd)

                If EspDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Espessura = EspDlg.TextBox1.Text
                    ' The UPDATE formats the thickness with invariant culture so no decimal comma
                    ' reaches the SQL, and quotes in the product code are doubled.
                    Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE PRODUTOS SET ESPESSURA = " & Espessura.ToString(Globalization.CultureInfo.InvariantCulture) & " WHERE CODIGO = '" & CodProd.ToString.Replace("'", "''") & "'", "", "Erro ao actualizar espessura do vidro na ficha do artigo!")
                End If
                EspDlg.Dispose()
            End If


            ' A numeric ValorTrb other than "NADA" is taken as the unit price as it is, and the
            ' band table is not read. Surcharges, discounts and the cache below still apply.
            If ValorTrb <> "NADA" And ValorTrb <> "" And IsNumeric(ValorTrb) Then
                Preco = ValorTrb
            Else
                StrConn = My.Settings.BrirobexConnectionString

                Dim cn1 As New SqlClient.SqlConnection(StrConn)
                StrSQl = String.Empty

                ' Bands are restricted to the product's category and sorted by Espessura_Min. The
                ' loop below relies on that order to stop at the first band the thickness reaches
                ' or falls short of.
                Select Case lblTipoDoc.Text
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "15", "19", "45"
                        StrSQl = "SELECT * FROM NEW_TRANSFORM_LN " & _
                            "WHERE CODIGOCB = (SELECT ID FROM NEW_TRANSFORM_CB " & _
                            "WHERE CODIGO = @Codigo " & _
                            "AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente) " & _
                            "AND CATEGORIA = (SELECT TOP(1) CATEGORIA FROM PRODUTOS WHERE CODIGO = @CodProd)) " & _
                            "ORDER BY Espessura_Min"

                    Case Else
                        StrSQl = "SELECT * FROM NEW_TRANSFORM_LN " & _
                            "WHERE CODIGOCB = (SELECT ID FROM NEW_TRANSFORM_CB " & _
                            "WHERE CODIGO = @Codigo " & _
                            "AND ID_TB_PRECOS = (SELECT TOP 1 ID FROM TBPRECOS_CB) " & _
                            "AND CATEGORIA = (SELECT TOP(1) CATEGORIA FROM PRODUTOS WHERE CODIGO = @CodProd)) " & _
                            "ORDER BY Espessura_Min"
                End Select


                Dim DaTrb As New SqlClient.SqlDataAdapter(StrSQl, cn1)
                DaTrb.SelectCommand.Parameters.AddWithValue("@Codigo", CodWorks.ToString)
                DaTrb.SelectCommand.Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                DaTrb.SelectCommand.Parameters.AddWithValue("@CodProd", CodProd.ToString)
                Dim DsTrb As New DataSet

                DaTrb.Fill(DsTrb, "NEW_TRANSFORM_LN")
                Dim PrecoPedido As Boolean = False

                ' Walks the bands from thinnest up and stops at the first decision. A thickness
                ' below the current band's minimum means it sits in a gap or below all bands, so
                ' the user is asked. A thickness equal to either limit, or strictly between them,
                ' takes that band's Valor. Example with bands 4–6 at 10 and 8–10 at 12: 5 gives 10
                ' and 8 gives 12. A thickness of 7 passes the first band and is below 8, so
                ' PrecoTrans opens. A thickness of 12 matches no band and falls through to the
                ' prompt after the loop.
                For Each row As DataRow In DsTrb.Tables("NEW_TRANSFORM_LN").Rows

                    'SE O PREÇO DA ESPESSURA PÓDE SER VERIFICADO...
                    'Faz-se a verificação
                    If CDbl(Espessura.ToString.Replace(",", ".")) < CDbl(row("Espessura_Min").ToString.Replace(",", ".")) Then

                        ' PrecoPedido keeps the prompt after the loop from asking a second time
                        ' when the user cancelled here and Preco was set to 0.
                        PrecoPedido = True
                        Dim Trab_AS As New PrecoTrans(Espessura, CodProd, CodWorks)
                        If Trab_AS.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                            Preco = Trab_AS.TextBox1.Text
                        Else
                            Preco = 0
                        End If
                        Trab_AS.Dispose()

                        Exit For

                    ElseIf CDbl(Espessura.ToString.Replace(",", ".")) = CDbl(row("Espessura_Min").ToString.Replace(",", ".")) Then
                        Preco = row("Valor").ToString
                        Exit For

                    ElseIf CDbl(Espessura.ToString.Replace(",", ".")) = CDbl(row("Espessura_Max").ToString.Replace(",", ".")) Then
                        Preco = row("Valor").ToString
                        Exit For

                    ElseIf (CDbl(Espessura.ToString.Replace(",", ".")) > CDbl(row("Espessura_Min").ToString.Replace(",", ".")) And _
                        CDbl(Espessura.ToString.Replace(",", ".")) < CDbl(row("Espessura_Max").ToString.Replace(",", "."))) Then
                        Preco = row("Valor").ToString
                        Exit For
                    End If

                Next

                ' Reached when no band matched, when the query returned no rows, or when the
                ' matching band's Valor is 0. A non-numeric entry in the dialog gives 0 rather
                ' than an error.
                If Preco = 0 And Not PrecoPedido Then
                    Dim Trab_AS As New PrecoTrans(Espessura, CodProd, CodWorks)
                    If Trab_AS.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        If IsNumeric(Trab_AS.TextBox1.Text) Then
                            Preco = Trab_AS.TextBox1.Text
                        Else
                            Preco = 0
                        End If
                    Else
                        Preco = 0
                    End If
                    Trab_AS.Dispose()
                End If

            End If

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar preço do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Preco = 0
            ' Any failure in the thickness or price steps abandons the line with 0 after the
            ' warning. The surcharges, the cache and the assignment of Preco_Trabalho are all
            ' skipped.
            Return 0
        Finally
            cn.Close()
        End Try

        'Inserindo código para tratar agravamentos. no preço unitário de cada trabalho!!!
        'INSERIDO EM 2013/12/15!!!
        'Se o utilizador naõ indentificar o tipo de agravamento do trabalho não se trata o agravamento do trabalho
        Dim Valor_Trb_SEM_CM As Double = 0

        ' The global check and the form's checkbox must both be on, and the work must itself be
        ' marked for surcharge. The surcharge uses the category of the product selected in Vd1,
        ' not CodProd.
        If Verifica_Agrava_Works() = True And AgravamentosCheckBox.Checked = True Then
            If Get_Agrava_Trabalho(CodWorks) = True Then
                Preco = Calcular_AGR_Work(GetCategoria(Vd1.SelectedValue), Preco)
            End If
        End If

        'Desconto sobre trabalhos: compara cód. do produto no documento com tabela de preços de trabalhos AGRAVADOS sobre produtos!!!
        If Verifica_Preco_Fixo_Desconto(CodWorks, Cod_ClienteTextBox.Text) = True Then
            'Faz desconto partindo do preço fixo de custo mais moldura...
            Preco = Calcula_Desconto_Sobre_Works(CodWorks, Cod_ClienteTextBox.Text)
        Else
            ' When no fixed price applies, the same function's result is used as a percentage,
            ' e.g. Preco 20 with 10 gives 20 - 2 = 18. A result of 0 or less leaves the price
            ' unchanged.
            Dim Desc_Sobre_Works As Double = Calcula_Desconto_Sobre_Works(CodWorks, Cod_ClienteTextBox.Text)
            If Desc_Sobre_Works > 0 Then
                'Desconto directo...
                Preco = Preco - ((Preco * Desc_Sobre_Works) / 100)
            End If
        End If
        'FIM AGRAVAMENTOS - 2013/12/15!!!

        If Not (CodWorks.ToString = "ARGON" Or CodWorks.ToString = "GASARGON") Then
            ' Remembered prices (never for argon works) live in LWorks, scanned over indices 0 to
            ' 100. When PrimeiroWork is set, this call clears it and stores the current price
            ' under the work and product pair, overwriting a matching entry or filling the first
            ' free slot. On later calls, a matching entry replaces the computed price; a miss
            ' keeps the computed price.
            If My.Settings.MemPrecoWorks Then
                If PrimeiroWork Then
                    PrimeiroWork = False
                    Verifica = False
                    For i = 0 To 100
                        If CodWorks = LWorks(i).CodWrk And CodProd = LWorks(i).CodVd Then
                            LWorks(i).PrecoWrk = Preco
                            Verifica = True
                            Exit For
                        End If
                    Next
                    If Verifica = False Then
                        For J As Integer = 0 To 100
                            ' A slot counts as free only when CodWrk is exactly one space. If none
                            ' of the 101 slots is free, the price is not stored.
                            If LWorks(J).CodWrk = " " Then
                                LWorks(J).CodWrk = CodWorks
                                LWorks(J).CodVd = CodProd
                                LWorks(J).PrecoWrk = Preco
                                Exit For
                            End If
                        Next
                    End If
                Else
                    For i = 0 To 100
                        If CodWorks = LWorks(i).CodWrk And CodProd = LWorks(i).CodVd Then
                            Preco = LWorks(i).PrecoWrk
                            Exit For
                        End If
                    Next
                End If
            End If
        End If

        ' Preco_Trabalho holds the unit price after surcharge, discount and cache, before any
        ' quantity is applied.
        Preco_Trabalho = Preco

        'IDIOMA
        Dim StrTrbCorte As String = String.Empty
        Dim StrTrbDobragem As String = String.Empty
        Dim StrTrbMontagem As String = String.Empty
        Dim StrTrbButyl As String = String.Empty
        Dim StrTrbSilica As String = String.Empty


        ' The five no-charge type names are the same in every listed language. For an idioma not
        ' listed, they stay empty.
        Select Case My.Settings.idioma
            Case "it-IT"
                StrTrbCorte = "CORTE"
                StrTrbDobragem = "DOBRAGEM"
                StrTrbMontagem = "MONTAGEM"
                StrTrbButyl = "BUTYL"
                StrTrbSilica = "SILICA"

            Case "fr-FR"
                StrTrbCorte = "CORTE"
                StrTrbDobragem = "DOBRAGEM"
                StrTrbMontagem = "MONTAGEM"
                StrTrbButyl = "BUTYL"
                StrTrbSilica = "SILICA"

            Case "en-EN"
                StrTrbCorte = "CORTE"
                StrTrbDobragem = "DOBRAGEM"
                StrTrbMontagem = "MONTAGEM"
                StrTrbButyl = "BUTYL"
                StrTrbSilica = "SILICA"

            Case "pt-PT"
                StrTrbCorte = "CORTE"
                StrTrbDobragem = "DOBRAGEM"
                StrTrbMontagem = "MONTAGEM"
                StrTrbButyl = "BUTYL"
                StrTrbSilica = "SILICA"

            Case "es-ES"
                StrTrbCorte = "CORTE"
                StrTrbDobragem = "DOBRAGEM"
                StrTrbMontagem = "MONTAGEM"
                StrTrbButyl = "BUTYL"
                StrTrbSilica = "SILICA"

        End Select

        'IDIOMA
        Select Case My.Settings.idioma
            ' Msg first holds the type name that selects the edge (aresta) calculation and is then
            ' reused for the warning text below. For an idioma not listed, it keeps whatever value
            ' it already held.
            Case "it-IT"
                Msg = "ARESTA"

            Case "fr-FR"
                Msg = "ARESTA"

            Case "en-EN"
                Msg = "ARESTA"

            Case "pt-PT"
                Msg = "ARESTA"

            Case "es-ES"
                Msg = "Bordes"

        End Select

        'CÁLCULO DEFINIÇÃO DO PREÇO DO PRODUTO SEGUNDO O TIPO DE TRANSFORMAÇÃO E CÁLCULO A UTILIZAR....
        If Tipo_Trab.ToUpper = StrTrbCorte Or _
           Tipo_Trab.ToUpper = StrTrbDobragem Or _
           Tipo_Trab.ToUpper = StrTrbMontagem Or _
           Tipo_Trab.ToUpper = StrTrbButyl Or _
           Tipo_Trab.ToUpper = StrTrbSilica Then

            ' These types add no value here, and QtTrab stays 0.
            Valor_Trb_SEM_CM = 0

        ElseIf Tipo_Trab.ToUpper = Msg Then

            ' The warning only informs the user. The calculation continues and, with both counts
            ' at 0, gives a length and a value of 0.
            If NArestasLargNumericUpDown.Value.ToString = "0" And NArestasAltNumericUpDown.Value.ToString = "0" Then
                Select Case My.Settings.idioma
                    Case "it-IT"
                        Msg = "Atenção, não definiu o nº de arestas na largura e na altura do vidro!"

                    Case "fr-FR"
                        Msg = "Atenção, não definiu o nº de arestas na largura e na altura do vidro!"

                    Case "en-EN"
                        Msg = "Atenção, não definiu o nº de arestas na largura e na altura do vidro!"

                    Case "pt-PT"
                        Msg = "Atenção, não definiu o nº de arestas na largura e na altura do vidro!"

                    Case "es-ES"
                        Msg = "Atención, no se establece el número de bordes en el ancho y la altura de lo vidrio!"

                End Select

                BrirobexComponents.MessageBox.Show(Msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

            ' Edge length is width times the number of width edges plus height times the number of
            ' height edges, divided by 1000 and rounded to 3 places. Example with rounded sizes
            ' 1240 and 590, 2 width edges and 1 height edge: (2480 + 590) / 1000 = 3.07. With
            ' Preco 5 and QuantTrb 2, the value is 30.7.
            If Get_Arredonda_CM() = True And Get_Arredonda_CM_Works() = True Then
                'Calcula comprimento global a ser aplicado a todo comprimento das arestas
                NArestas = Math.Round(((((ArredondaLargura * (NArestasLargNumericUpDown.Value.ToString)) + _
                                (ArredondaAltura * (NArestasAltNumericUpDown.Value.ToString))) / 1000)), 3, MidpointRounding.AwayFromZero)

            Else
                NArestas = Math.Round(((((LarguraTextBox.Text * (NArestasLargNumericUpDown.Value.ToString)) + _
                                (AlturaTextBox.Text * (NArestasAltNumericUpDown.Value.ToString))) / 1000)), 3, MidpointRounding.AwayFromZero)
            End If
            ' For edge works, QtTrab is the edge length of one piece and is not multiplied by
            ' QuantTrb.
            QtTrab = NArestas

            'Calcula o preço total da transforamação segundo os CM Arredondado...
            Valor_Trb_SEM_CM = Math.Round((Preco * NArestas * QuantTrb), 3, MidpointRounding.AwayFromZero)

        Else

            ' Area starts from the form's unit area. When both rounding switches are on, it is
            ' replaced by rounded width times rounded height, e.g. 1240 × 590 / 1,000,000 =
            ' 0.7316.
            AreaBruta = Area_UnitTextBox.Text

            If Get_Arredonda_CM() = True And Get_Arredonda_CM_Works() = True Then
                AreaBruta = ((Val(ArredondaLargura.Replace(",", ".")) * Val(ArredondaAltura.Replace(",", "."))) / 1000000)
            End If

            ' The minimum only matters for mode 3, the only mode that uses AreaBruta.
            AreaMin = GetAreaMinFact()

            'SE A ÁREA BRUTA FOR INFERIOR À ÁREA MÍNIMA DE CADA TRABALHO FACTURA-SE A ÁREA MÍNIMA DO TRABALHO SENÂO FACTURA-SE
            'A ÁREA REAL...
            If AreaBruta < AreaMin Then
                AreaBruta = AreaMin
            End If

            Select Case Modo_Calculo
                Case 1
                    ' Mode 1 charges by the total weight on the form, and QtTrab records that
                    ' weight.
                    Valor_Trb_SEM_CM = Math.Round(Preco * Peso_TLTextBox.Text * QuantTrb, 3, MidpointRounding.AwayFromZero)
                    QtTrab = Peso_TLTextBox.Text
                Case 2
                    ' Mode 2 multiplies by both QuantTrb and the line's QuantidadeTextBox, while
                    ' QtTrab records only QuantTrb.
                    Valor_Trb_SEM_CM = Math.Round(Preco * QuantTrb * QuantidadeTextBox.Text, 3, MidpointRounding.AwayFromZero)
                    QtTrab = QuantTrb
                Case 3
                    Valor_Trb_SEM_CM = Math.Round(Preco * AreaBruta * QuantTrb, 3, MidpointRounding.AwayFromZero)
                    QtTrab = AreaBruta
                Case 4

                    'Calcula comprimento global a ser aplicado a todo comprimento das arestas
                    If Get_Arredonda_CM() = True And Get_Arredonda_CM_Works() = True Then
                        'Calcula comprimento global a ser aplicado a todo comprimento das arestas
                        NArestas = Math.Round((((ArredondaLargura * 2) + (ArredondaAltura * 2)) / 1000), 3, MidpointRounding.AwayFromZero)
                    Else
                        ' Mode 4 charges the full perimeter with no per-side edge counts, e.g.
                        ' (1240 × 2 + 590 × 2) / 1000 = 3.66.
                        NArestas = Math.Round((((LarguraTextBox.Text * 2) + (AlturaTextBox.Text * 2)) / 1000), 3, MidpointRounding.AwayFromZero)
                    End If
                    QtTrab = NArestas

                    Valor_Trb_SEM_CM = Math.Round(Preco * NArestas * QuantTrb, 3, MidpointRounding.AwayFromZero)

            End Select

        End If

        ' Every charging branch rounds the value to 3 decimals. A Modo_Calculo outside 1 to 4
        ' returns the initial 0, with QtTrab still 0.
        Return Valor_Trb_SEM_CM


    End Function



End Class
