' Keeps product stock in step with documents and opens the export of a document into a return
' guide. The stock functions change the ordered quantity (Existen_Encom) or the available quantity
' (Existen_dispon) in PRODUTOS. When internal lots are in use, the available-stock path also draws
' the quantity from STOCKLOTES rows and records each lot used against the document line through
' Actualiza_Lote_Interno_Linha_Documento. The stock-changing functions return 0 at once when
' _stockManagementV2 is True, and the ones taking a product code also return early when
' GetMoveStock says the product does not move stock. Errors are shown in a message box and not
' rethrown, so callers always receive 0.
Imports BrirobexComponents
Imports System.Data.SqlClient

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports the current document into a return guide by choosing a target document type from the
    ''' current type and opening the export tree form.
    ''' </summary>
    Private Sub GuiaDeDevoluçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuiaDeDevoluçãoToolStripMenuItem.Click

        ' The log entry is written before the licence check, so refused attempts are logged as
        ' well.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - Exportar Documento para Guias de Devolução")

        ' The check result is passed through Val, and a value of zero or more counts as expired.
        ' The handler stops before Principal is touched.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Codes in the first list give target type 19 and codes in the second give 20. Any other
        ' code leaves Principal.TpDocDestino with whatever value it already had.
        Select Case lblTipoDoc.Text
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "33", "34", "45" 'Vendas
                Principal.TpDocDestino = 19
            Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25" 'Devolução
                Principal.TpDocDestino = 20
        End Select

        'ABRE DOCUMENTO E ASSOCIA OS DADOS AO DOCUMENTO ATUAL
        Principal.TpDocOrigem = lblTipoDoc.Text
        ' Both TpDocOrigem and TpDocDestino must be set on Principal before the export form opens.
        ' The form receives "EXPORTA" and this document's code as arguments.
        Principal.AddChildFormArgs(GetType(Brirobex.Tree_Export_Doc), sender, New Object() {"EXPORTA", CodigoTextBox2.Text}, True, Nothing)

    End Sub

    ''' <summary>
    ''' Lowers the ordered stock of one product and measure pair by Quant, and never lets the result
    ''' go below zero. It reads the current value and writes back the new one in two separate
    ''' commands.
    ''' </summary>
    Private Function Descontar_Stock_Encomendado(ByVal Codprod As String, ByVal MedX As String, ByVal MedY As String, Quant As String)

        If _stockManagementV2.Equals(True) Then Return 0

        ' Products for which GetMoveStock is false keep their ordered stock unchanged.
        If Not CBool(GetMoveStock(Codprod)) Then Return 0

        Dim Cn As SqlConnection = Nothing
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString

        ' Nothing is changed unless Vd1 has a non-blank selected value.
        If Not Trim(Vd1.SelectedValue) = "" Then

            Try
                Cn = New SqlConnection(ConnectionString)


                Dim SqlVs As New SqlCommand

                With SqlVs
                    .CommandType = CommandType.Text
                    ' A null Existen_Encom is read as '0', so the subtraction starts from zero.
                    .CommandText = "SELECT isnull(Existen_Encom,'0') as Existen_Encom FROM PRODUTOS " & _
                                   "WHERE Codigo = @Codigo AND MED_X = @MedX AND MED_Y = @MedY"
                    .Parameters.AddWithValue("@Codigo", If(Codprod, ""))
                    .Parameters.AddWithValue("@MedX", If(MedX, ""))
                    .Parameters.AddWithValue("@MedY", If(MedY, ""))
                    .Connection = Cn
                End With

                Cn.Open()
                ' Quant is a string and is converted implicitly for the subtraction. For example,
                ' a stored value of 5 and a Quant of "8" give -3.
                Dim StockEnc_Actualizado As Double = CType(SqlVs.ExecuteScalar(), Double) - Quant

                ' In the example above, the -3 is clamped to 0 before it is written.
                If StockEnc_Actualizado < 0 Then StockEnc_Actualizado = 0

                Dim SqlAlt As New SqlCommand
                With SqlAlt
                    .CommandType = CommandType.Text
                    .CommandText = "UPDATE PRODUTOS SET " & _
                                           "Existen_Encom = @Existen_Encom " & _
                                           "WHERE Codigo = @Codigo AND MED_X = @MedX AND MED_Y = @MedY"
                    ' The value is sent as text with a dot as the decimal separator, whatever the
                    ' current culture's separator is.
                    .Parameters.AddWithValue("@Existen_Encom", StockEnc_Actualizado.ToString.Replace(",", "."))
                    .Parameters.AddWithValue("@Codigo", If(Codprod, ""))
                    .Parameters.AddWithValue("@MedX", If(MedX, ""))
                    .Parameters.AddWithValue("@MedY", If(MedY, ""))
                    .Connection = Cn
                End With
                Dim rowCount As Int32 = SqlAlt.ExecuteNonQuery()

            Catch ex As Exception

                ' The failure is shown to the user and then swallowed, and the function still
                ' returns 0.
                MessageBox.Show("Erro ao descontar stock encomendado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                Cn.Close()

            End Try

        End If

        Return 0

    End Function

    ''' <summary>
    ''' Lowers available stock for a glass product ("VS") or a piece ("PC"). If internal lots are
    ''' enabled, the same quantity is taken from lots and each lot used is logged against document
    ''' line Ln. Any other TPrd value opens the connection but changes nothing.
    ''' </summary>
    Private Function Descontar_Stock_Disponivel(ByVal Codprod As String, ByVal MedX As String, ByVal MedY As String, Quant As String, TPrd As String, Optional Ln As String = "")

        If _stockManagementV2.Equals(True) Then Return 0

        If Not CBool(GetMoveStock(Codprod)) Then Return 0

        Dim Cn As SqlConnection = Nothing
        Dim SqlAlt As SqlCommand
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString

        Try
            ' This connection is used only for the PRODUTOS update. The lot queries run through a
            ' separate connection that the data adapter manages.
            Cn = New SqlConnection(ConnectionString)
            SqlAlt = New SqlCommand
            Cn.Open()

            ' A VS product is only changed when VChapaCheckBox is checked. Otherwise this branch
            ' is skipped entirely.
            If TPrd = "VS" And VChapaCheckBox.Checked Then

                With SqlAlt
                    .CommandType = CommandType.Text
                    ' The product matches in either orientation, so MedX/MedY of 100/200 also
                    ' updates a row stored as 200/100.
                    .CommandText = "UPDATE PRODUTOS SET " & _
                                           "Existen_dispon = Existen_dispon - @Quant " & _
                                           "WHERE Codigo = @Codigo AND ((MED_X = @MedX AND MED_Y = @MedY) or (MED_X = @MedY AND MED_Y = @MedX))"
                    ' Val only accepts a dot as the decimal point, so commas are turned into dots
                    ' first. "2,5" becomes 2.5, where it would otherwise read as 2.
                    .Parameters.AddWithValue("@Quant", Val(Quant.Replace(",", ".")))
                    .Parameters.AddWithValue("@Codigo", If(Codprod, ""))
                    .Parameters.AddWithValue("@MedX", If(MedX, ""))
                    .Parameters.AddWithValue("@MedY", If(MedY, ""))
                    .Connection = Cn
                End With
                Dim rowCount As Int32 = SqlAlt.ExecuteNonQuery()


                ' The lot allocation runs only after the product total has already been reduced. A
                ' failure here leaves that reduction in place.
                If Verifica_Usar_Lotes_Internos_Vidro(Nothing) Then

                    Dim ConstringStockLotes As String = My.Settings.BrirobexConnectionString
                    Dim Constr As New SqlConnection(ConstringStockLotes)
                    Dim query As String = String.Empty
                    Dim Ad As SqlDataAdapter
                    Dim ds As New DataSet

                    ' Both orders put higher Prioridade first. When rotation is on, older entries
                    ' come first within the same priority; otherwise newer entries come first.
                    ' Blocked lots and empty lots are excluded.
                    If Verifica_Rotatividade_Stock() = True Then 'Mais antigos primeiro

                        query = "SELECT id,CodProdAuto,CodLote,CodLoteFor,CodFornecedor,QuantEntrada,QuantDisponivel," & _
                                    "DataEntrada,Bloqueado,Observacoes,TemValidade,Validade,Prioridade FROM STOCKLOTES " & _
                                        " WHERE BLOQUEADO = 0 AND QUANTDISPONIVEL > 0 AND CodProdAuto = " & _
                                        "(SELECT COD_AUTO FROM PRODUTOS WHERE Codigo = @Codigo AND ((MED_X = @MedX AND MED_Y = @MedY) or (MED_X = @MedY AND MED_Y = @MedX)))  " & _
                                            "order by Prioridade DESC, DATAENTRADA ASC"
                    Else
                        query = "SELECT id,CodProdAuto,CodLote,CodLoteFor,CodFornecedor,QuantEntrada,QuantDisponivel," & _
                                     "DataEntrada,Bloqueado,Observacoes,TemValidade,Validade,Prioridade FROM STOCKLOTES " & _
                                         " WHERE BLOQUEADO = 0 AND QUANTDISPONIVEL > 0 AND CodProdAuto = " & _
                                         "(SELECT COD_AUTO FROM PRODUTOS WHERE Codigo = @Codigo AND ((MED_X = @MedX AND MED_Y = @MedY) or (MED_X = @MedY AND MED_Y = @MedX)))  " & _
                                             "order by Prioridade DESC, DATAENTRADA DESC"

                    End If

                    ' Fill opens and closes Constr itself, so that connection is never opened
                    ' explicitly.
                    Ad = New SqlDataAdapter(query, Constr)
                    Ad.SelectCommand.Parameters.AddWithValue("@Codigo", If(Codprod, ""))
                    Ad.SelectCommand.Parameters.AddWithValue("@MedX", If(MedX, ""))
                    Ad.SelectCommand.Parameters.AddWithValue("@MedY", If(MedY, ""))

                    Ad.Fill(ds, "STOCKLOTES")
                    If ds.Tables("STOCKLOTES").Rows.Count > 0 Then

                        ' Lots are consumed in query order. For example, with Quant 10 and lots
                        ' holding 4 and then 8, the first lot gives 4 and leaves 6. The second lot
                        ' gives 6 and ends the loop. If all the lots together hold less than
                        ' Quant, the loop ends with the rest not assigned to any lot.
                        For Each row As DataRow In ds.Tables("STOCKLOTES").Rows

                            ' A lot holding at least the remaining quantity takes all of it, and
                            ' the loop stops here.
                            If Val(row("QuantDisponivel").ToString.Replace(",", ".")) > Val(Quant.ToString.Replace(",", ".")) Or Val(row("QuantDisponivel").ToString.Replace(",", ".")) = Val(Quant.ToString.Replace(",", ".")) Then
                                'Tem stock suficiente para encher a linha!
                                Descontar_Stock_Lote_Interno(Val(Quant.ToString.Replace(",", ".")), row("id").ToString)
                                Actualiza_Lote_Interno_Linha_Documento(Ln, row("CodLote").ToString, row("id").ToString, Val(Quant.ToString.Replace(",", ".")).ToString)
                                Exit For
                            End If

                            ' A lot that is too small is emptied completely: its whole available
                            ' quantity is deducted and recorded on the line.
                            Dim NewQ As Double = Val(Quant.ToString.Replace(",", ".")) - Val(row("QuantDisponivel").ToString.Replace(",", "."))
                            Descontar_Stock_Lote_Interno(Val(row("QuantDisponivel").ToString.Replace(",", ".")), row("id").ToString)
                            Actualiza_Lote_Interno_Linha_Documento(Ln, row("CodLote").ToString, row("id").ToString, Val(row("QuantDisponivel").ToString.Replace(",", ".")).ToString)

                            ' The remaining quantity is stored back into the string parameter, and
                            ' the next iteration converts it back to a number.
                            Quant = NewQ
                        Next

                    End If

                End If

            ElseIf TPrd = "PC" Then

                With SqlAlt
                    .CommandType = CommandType.Text
                    ' For pieces, the update matches on Codigo only, so every PRODUTOS row with
                    ' that code is reduced, whatever its measures.
                    .CommandText = "UPDATE PRODUTOS SET " & _
                                           "Existen_dispon = Existen_dispon - @Quant " & _
                                           "WHERE Codigo = @Codigo"
                    .Parameters.AddWithValue("@Quant", Val(Quant.Replace(",", ".")))
                    .Parameters.AddWithValue("@Codigo", If(Codprod, ""))
                    .Connection = Cn
                End With
                Dim rowCount As Int32 = SqlAlt.ExecuteNonQuery()

                ' Lot allocation for pieces depends on the configuration flag, not on the
                ' glass-lot check. The call passes False, which is presumably the value used if
                ' the flag cannot be read.
                If Executa_Query_Retorna_Scalar_Boolean("SELECT USAR_LOTE_INTERNO_PECAS FROM CONFIGURACOES", "", "Erro ao verificar se usa lote interno de peças!", False) = True Then

                    Dim ConstringStockLotes As String = My.Settings.BrirobexConnectionString
                    Dim Constr As New SqlConnection(ConstringStockLotes)
                    Dim query As String = String.Empty
                    Dim Ad As SqlDataAdapter
                    Dim ds As New DataSet

                    If Verifica_Rotatividade_Stock() = True Then 'Mais antigos primeiro

                        ' The lot lookup for pieces resolves COD_AUTO from the product row whose
                        ' Med_X and Med_Y are both 0.
                        query = "SELECT id,CodProdAuto,CodLote,CodLoteFor,CodFornecedor,QuantEntrada,QuantDisponivel," & _
                                    "DataEntrada,Bloqueado,Observacoes,TemValidade,Validade,Prioridade FROM STOCKLOTES " & _
                                        " WHERE BLOQUEADO = 0 AND QUANTDISPONIVEL > 0 AND CodProdAuto = " & _
                                        "(SELECT COD_AUTO FROM PRODUTOS WHERE Codigo = @Codigo AND Med_X = 0 AND Med_Y = 0)  " & _
                                            "order by Prioridade DESC, DATAENTRADA ASC"

                    Else

                        query = "SELECT id,CodProdAuto,CodLote,CodLoteFor,CodFornecedor,QuantEntrada,QuantDisponivel," & _
                                     "DataEntrada,Bloqueado,Observacoes,TemValidade,Validade,Prioridade FROM STOCKLOTES " & _
                                         " WHERE BLOQUEADO = 0 AND QUANTDISPONIVEL > 0 AND CodProdAuto = " & _
                                         "(SELECT COD_AUTO FROM PRODUTOS WHERE Codigo = @Codigo AND Med_X = 0 AND Med_Y = 0)  " & _
                                             "order by Prioridade DESC, DATAENTRADA DESC"

                    End If

                    Ad = New SqlDataAdapter(query, Constr)
                    Ad.SelectCommand.Parameters.AddWithValue("@Codigo", If(Codprod, ""))

                    Ad.Fill(ds, "STOCKLOTES")
                    If ds.Tables("STOCKLOTES").Rows.Count > 0 Then

                        For Each row As DataRow In ds.Tables("STOCKLOTES").Rows

                            ' This uses the same allocation rule as the glass branch: a sufficient
                            ' lot takes the whole remaining quantity, and smaller lots are emptied
                            ' in order.
                            If Val(row("QuantDisponivel").ToString.Replace(",", ".")) > Val(Quant.ToString.Replace(",", ".")) Or Val(row("QuantDisponivel").ToString.Replace(",", ".")) = Val(Quant.ToString.Replace(",", ".")) Then
                                'Tem stock suficiente para encher a linha!
                                Descontar_Stock_Lote_Interno(Val(Quant.ToString.Replace(",", ".")), row("id").ToString)
                                Actualiza_Lote_Interno_Linha_Documento(Ln, row("CodLote").ToString, row("id").ToString, Val(Quant.ToString.Replace(",", ".")).ToString)
                                Exit For
                            End If

                            Dim NewQ As Double = Val(Quant.ToString.Replace(",", ".")) - Val(row("QuantDisponivel").ToString.Replace(",", "."))
                            Descontar_Stock_Lote_Interno(Val(row("QuantDisponivel").ToString.Replace(",", ".")), row("id").ToString)
                            Actualiza_Lote_Interno_Linha_Documento(Ln, row("CodLote").ToString, row("id").ToString, Val(row("QuantDisponivel").ToString.Replace(",", ".")).ToString)

                            Quant = NewQ
                        Next

                    End If

                End If

            End If




        Catch ex As Exception

            ' The error is swallowed, so any updates already committed before the failure are
            ' kept.
            MessageBox.Show("Erro ao descontar stock disponivel!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Cn.Close()
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Records one lot allocation on a document line. It appends the lot code to the line's
    ''' COD_LOTE text and adds a DOCUMENTO_LN_LOTES row holding the quantity taken from that lot.
    ''' </summary>
    Private Function Actualiza_Lote_Interno_Linha_Documento(ID_Linha As String, Cod_Lote As String, ID_Lote As String, Qunt As String)
        Dim Cn As SqlConnection = Nothing
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString

        Try
            Cn = New SqlConnection(ConnectionString)
            Dim SqlAlt As New SqlCommand
            With SqlAlt
                .CommandType = CommandType.Text
                ' The code is appended, not replaced, so a line filled from several lots collects
                ' codes such as "A; B; ". ISNULL lets the first append start from an empty string.
                .CommandText = "UPDATE DOCUMENTO_LN SET COD_LOTE = ISNULL(COD_LOTE,'') + @COD_LOTE WHERE CODIGO_AUTO = @ID_LINHA"
                .Parameters.AddWithValue("@COD_LOTE", Cod_Lote & "; ")
                ' ID_Linha must be a numeric line id, because it is sent as BigInt.
                .Parameters.Add("@ID_LINHA", SqlDbType.BigInt).Value = ID_Linha
                .Connection = Cn
            End With
            Cn.Open()
            Dim rowCount As Int32 = SqlAlt.ExecuteNonQuery()

            With SqlAlt
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO DOCUMENTO_LN_LOTES (ID_LINHA,ID_LOTE,Quant) VALUES (@ID_LINHA,@ID_LOTE,@QUANT)"
                ' The same command object is reused for the insert. Clearing the parameters
                ' removes the earlier @COD_LOTE and avoids adding @ID_LINHA a second time.
                .Parameters.Clear()
                .Parameters.Add("@ID_LINHA", SqlDbType.BigInt).Value = ID_Linha
                .Parameters.Add("@ID_LOTE", SqlDbType.BigInt).Value = ID_Lote
                ' The quantity is normalised to a dot decimal before Val, as in the other stock
                ' functions.
                .Parameters.AddWithValue("@QUANT", Val(Qunt.ToString.Replace(",", ".")))
                .Connection = Cn
            End With
            rowCount = SqlAlt.ExecuteNonQuery()

        Catch ex As Exception

            MessageBox.Show("Erro ao actualizar nº de lote na linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Cn.Close()
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Deducts a quantity from one STOCKLOTES row. There is no GetMoveStock check here; the callers
    ''' in this file only reach this function after passing that check.
    ''' </summary>
    Private Function Descontar_Stock_Lote_Interno(Qunt As String, ID_Lote As String)

        If _stockManagementV2.Equals(True) Then Return 0

        Dim Cn As SqlConnection = Nothing

        Try
            Cn = New SqlConnection(My.Settings.BrirobexConnectionString)
            Dim SqlAlt As New SqlCommand
            With SqlAlt
                .CommandType = CommandType.Text
                ' The subtraction runs in SQL against the current stored value, so there is no
                ' separate read-then-write step.
                .CommandText = "UPDATE STOCKLOTES SET QUANTDISPONIVEL = (QUANTDISPONIVEL - @QUANT) WHERE ID = @ID_LOTE"
                .Parameters.AddWithValue("@QUANT", Val(Qunt.Replace(",", ".")))
                .Parameters.Add("@ID_LOTE", SqlDbType.BigInt).Value = ID_Lote
                .Connection = Cn
            End With
            Cn.Open()
            SqlAlt.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Erro ao descontar stock ao lote interno!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Cn IsNot Nothing Then Cn.Close()
        End Try


        Return 0
    End Function


    ''' <summary>
    ''' Reduces Existen_Dispon by the same Quant on every product whose Cod_Auto appears in the
    ''' comma-separated Codprod list, all in one UPDATE.
    ''' </summary>
    Private Function Descontar_Stock_Disponivel_OFM(ByVal Codprod As String, Quant As String)

        If _stockManagementV2.Equals(True) Then Return 0

        Dim Cn As SqlConnection = Nothing

        Try
            ' Empty entries are dropped, so "12,,15," gives two ids. A null or empty list returns
            ' before any connection is created.
            Dim Ids As String() = If(Codprod, "").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            If Ids.Length = 0 Then Return 0

            Cn = New SqlConnection(My.Settings.BrirobexConnectionString)
            Dim SqlAlt As New SqlCommand
            Dim Nomes As New List(Of String)
            For i As Integer = 0 To Ids.Length - 1
                Dim Nome As String = "@ID" & i.ToString()
                Nomes.Add(Nome)
                ' Each id gets its own BigInt parameter named @ID0, @ID1 and so on. The id values
                ' never become part of the SQL text.
                SqlAlt.Parameters.Add(Nome, SqlDbType.BigInt).Value = Ids(i).Trim()
            Next
            With SqlAlt
                .CommandType = CommandType.Text
                ' For ids "12, 15", the clause becomes "in (@ID0,@ID1)".
                .CommandText = "UPDATE PRODUTOS SET Existen_Dispon = (Existen_Dispon - @Quant) WHERE Cod_Auto in (" & String.Join(",", Nomes.ToArray()) & ")"
                .Parameters.AddWithValue("@Quant", Val(Quant.Replace(",", ".")))
                .Connection = Cn
            End With
            Cn.Open()
            SqlAlt.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Erro ao descontar stock disponivel!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Cn IsNot Nothing Then Cn.Close()
        End Try


        Return 0

    End Function

    ''' <summary>
    ''' Raises the ordered stock of one product and measure pair by Quant. It mirrors
    ''' Descontar_Stock_Encomendado, with the same guards and the same Vd1 condition.
    ''' </summary>
    Private Function Adicionar_Stock_Encomendado(ByVal Codprod As String, ByVal MedX As String, ByVal MedY As String, Quant As String)

        If _stockManagementV2.Equals(True) Then Return 0

        If Not CBool(GetMoveStock(Codprod)) Then Return 0

        Dim Cn As SqlConnection = Nothing
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString

        If Not Trim(Vd1.SelectedValue) = "" Then

            Try
                Cn = New SqlConnection(ConnectionString)
                Dim SqlVs As New SqlCommand

                With SqlVs
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT IsNull(Existen_Encom,'0') as Existen_Encom FROM PRODUTOS " & _
                                   "WHERE Codigo = @Codigo AND MED_X = @MedX AND MED_Y = @MedY"
                    .Parameters.AddWithValue("@Codigo", If(Codprod, ""))
                    .Parameters.AddWithValue("@MedX", If(MedX, ""))
                    .Parameters.AddWithValue("@MedY", If(MedY, ""))
                    .Connection = Cn
                End With

                Cn.Open()
                ' Quant is converted implicitly and added. There is no upper or lower clamp here,
                ' so a negative Quant can lower the stored value below zero.
                Dim StockEnc_Actualizado As Double = CType(SqlVs.ExecuteScalar(), Double) + Quant

                Dim SqlAlt As New SqlCommand
                With SqlAlt
                    .CommandType = CommandType.Text
                    .CommandText = "UPDATE PRODUTOS SET " & _
                                           "Existen_Encom = @Existen_Encom " & _
                                           "WHERE Codigo = @Codigo AND MED_X = @MedX AND MED_Y = @MedY"
                    .Parameters.AddWithValue("@Existen_Encom", StockEnc_Actualizado.ToString.Replace(",", "."))
                    .Parameters.AddWithValue("@Codigo", If(Codprod, ""))
                    .Parameters.AddWithValue("@MedX", If(MedX, ""))
                    .Parameters.AddWithValue("@MedY", If(MedY, ""))
                    .Connection = Cn
                End With
                Dim rowCount As Int32 = SqlAlt.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show("Erro ao adicionar stock encomendado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                Cn.Close()
            End Try
        End If

        ' The function returns 0 in every path, whether it succeeds, is skipped or fails.
        Return 0
    End Function

End Class
