' Database routines for the Documentos form that save a special supplier price, rewrite lot
' measurements, replace or append a line's surcharges, renumber document lines, and check product
' codes and suppliers. Most values are read straight from form controls and fields such as
' TpProdTextBox, CodigoTextBox2, LinhaTextBox and DGridAgravamentos, so these methods rely on the
' form being filled in first. Executa_Comando_Parametros and Executa_Scalar_Parametros open a new
' connection per call and bind values by position as @p0, @p1 and so on. The other methods build
' their own connections inline. Database errors are mostly reported in a message box and not
' rethrown, and the callers get 0, an empty string or False.
Imports BrirobexComponents
Imports System.Data.SqlClient

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts or updates the PRODUTOS_FORNECEDORES row for this supplier and product with the
    ''' given price. It runs only for product type PC or VS, and only for the document types listed
    ''' below.
    ''' </summary>
    Private Sub Actualiza_Preco_Especial(ByVal CodCliente As String, ByVal CodProd As String, ByVal Preco As String)
        ' The type is checked both in the text box and in the TProd field, and a match in either
        ' one is enough.
        If TpProdTextBox.Text = "PC" Or TpProdTextBox.Text = "VS" Or TProd = "PC" Or TProd = "VS" Then

            Dim connection As SqlConnection = Nothing
            Dim command As SqlCommand
            Dim NomeForn As String = String.Empty
            Dim CodAuto As String = String.Empty

            Dim connectionString As String = My.MySettings.Default.BrirobexConnectionString

            Try

                connection = New SqlConnection(connectionString)
                command = New SqlCommand

                ' Only these document type codes write anything. Any other code skips the Select,
                ' and the connection is closed in Finally without ever being opened.
                Select Case lblTipoDoc.Text
                    Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24"

                        command.CommandType = CommandType.Text
                        ' For these document types CodCliente is looked up in FORNECEDORES by
                        ' CODIGO_MANUAL, so it is treated as a supplier code. The name is stored
                        ' on an inserted row.
                        command.CommandText = "SELECT NOME FROM FORNECEDORES WHERE CODIGO_MANUAL = @CodCliente"
                        command.Parameters.AddWithValue("@CodCliente", If(CodCliente, String.Empty))
                        command.Connection = connection
                        connection.Open()
                        NomeForn = command.ExecuteScalar

                        With command
                            .CommandType = CommandType.Text
                            ' The same command object is reused, so @CodCliente from the previous
                            ' query is still bound. Only @CodProd is added here, because adding
                            ' @CodCliente again would duplicate the parameter.
                            .CommandText = "SELECT COUNT(CODAUTO) FROM PRODUTOS_FORNECEDORES WHERE CODFORNECEDOR = @CodCliente AND CODPRODUTO = @CodProd"
                            .Parameters.AddWithValue("@CodProd", If(CodProd, String.Empty))
                            .Connection = connection
                        End With

                        ' A count of zero means the supplier has no price for this product yet, so
                        ' a row is inserted. Otherwise the existing rows get the new price.
                        If CInt(command.ExecuteScalar) = 0 Then

                            command.CommandType = CommandType.Text
                            ' Takes the product's COD_AUTO so it can be stored as CODPRDAUTO. If
                            ' the product is not found, ExecuteScalar gives Nothing, and the
                            ' parameter below turns that into an empty string.
                            command.CommandText = "SELECT top 1 COD_AUTO FROM PRODUTOS WHERE CODIGO = @CodProd"
                            command.Connection = connection
                            CodAuto = command.ExecuteScalar

                            With command
                                .CommandType = CommandType.Text
                                ' DATA_INICIAL and DATA_FINAL are both set to the server's current
                                ' date, and FIXO is set to '1'.
                                .CommandText = "INSERT INTO PRODUTOS_FORNECEDORES (CODPRODUTO,CODFORNECEDOR,PRECO,DATA_INICIAL,DATA_FINAL,FIXO,NOMEFORNECEDOR,CODPRDAUTO) VALUES (@CodProd,@CodCliente,@Preco,getdate(),getdate(),'1',@NomeForn,@CodAuto)"
                                ' The decimal comma becomes a dot before binding, so "12,50" is
                                ' sent as "12.50".
                                .Parameters.AddWithValue("@Preco", Preco.ToString().Replace(",", "."))
                                .Parameters.AddWithValue("@NomeForn", If(NomeForn, String.Empty))
                                .Parameters.AddWithValue("@CodAuto", If(CodAuto, String.Empty))
                                .Connection = connection
                            End With
                            command.ExecuteNonQuery()


                        Else
                            With command
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE PRODUTOS_FORNECEDORES SET PRECO = @Preco WHERE CODFORNECEDOR = @CodCliente AND CODPRODUTO = @CodProd"
                                ' Only PRECO changes on the matching rows. The dates, the name and
                                ' FIXO keep their stored values.
                                .Parameters.AddWithValue("@Preco", Preco.ToString().Replace(",", "."))
                                .Connection = connection
                            End With
                            command.ExecuteNonQuery()

                        End If

                End Select

            Catch ex As Exception

                ' msg is a field of the form. If idioma matches none of these cases, msg keeps
                ' whatever it held before and that text is shown.
                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "Erro ao actualizar preço especial."
                    Case "fr-FR"
                        msg = "Erro ao actualizar preço especial."
                    Case "en-EN"
                        msg = "Error updating special price."
                    Case "pt-PT"
                        msg = "Erro ao actualizar preço especial."
                    Case "es-ES"
                        msg = "Error al actualizar el precio especial."
                End Select

                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally

                connection.Close()

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Runs only when editing an existing order. VS always uses the plain update. VD and VT use the
    ''' per-piece updates when DecaladoCheckBox is checked, and any other type does nothing.
    ''' </summary>
    Private Sub Modifica_Medidas_Lote()
        If Not NovoPedido Then
            Select Case TpProdTextBox.Text
                Case "VS"
                    Muda_Medidas_Lote()
                Case "VD"
                    If Not DecaladoCheckBox.Checked Then Muda_Medidas_Lote() Else Muda_Medidas_Lote_VD_DEC()
                Case "VT"
                    If Not DecaladoCheckBox.Checked Then Muda_Medidas_Lote() Else Muda_Medidas_Lote_VT_DEC()
            End Select
        End If
    End Sub


    Private Sub Executa_Comando_Parametros(ByVal query As String, ByVal msgErro As String, ByVal ParamArray valores() As Object)

        Using connection As New SqlConnection(My.MySettings.Default.BrirobexConnectionString)
            Using command As New SqlCommand(query, connection)
                command.CommandType = CommandType.Text
                For i As Integer = 0 To valores.Length - 1
                    command.Parameters.AddWithValue("@p" & i.ToString(), If(valores(i), String.Empty))
                Next
                Try
                    connection.Open()
                    command.ExecuteNonQuery()
                Catch ex As Exception
                    If Not String.IsNullOrEmpty(msgErro) Then
                        BrirobexComponents.MessageBox.Show(msgErro, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End Try
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Returns the first column of the first row as text. No row, a NULL value or any exception all
    ''' give an empty string, so a caller cannot tell "not found" apart from a failure.
    ''' </summary>
    Private Function Executa_Scalar_Parametros(ByVal query As String, ByVal ParamArray valores() As Object) As String

        Using connection As New SqlConnection(My.MySettings.Default.BrirobexConnectionString)
            Using command As New SqlCommand(query, connection)
                command.CommandType = CommandType.Text
                For i As Integer = 0 To valores.Length - 1
                    command.Parameters.AddWithValue("@p" & i.ToString(), If(valores(i), String.Empty))
                Next
                Try
                    connection.Open()
                    Dim result As Object = command.ExecuteScalar()
                    If result Is Nothing OrElse result Is DBNull.Value Then Return String.Empty
                    Return result.ToString()
                Catch ex As Exception
                    Return String.Empty
                End Try
            End Using
        End Using

    End Function

    ''' <summary>
    ''' Rewrites size, quantity and form for every LOTES_LN row of this operation and line, using
    ''' the first piece's text boxes. CInt runs before the helper is called, so non-numeric quantity
    ''' text throws to the caller instead of showing the helper's message.
    ''' </summary>
    Private Function Muda_Medidas_Lote()

        Executa_Comando_Parametros("UPDATE LOTES_LN SET MED_X = @p0, MED_Y = @p1, QUANTIDADE = @p2, CODFORMA = @p3 WHERE COD_OP = @p4 AND COD_LINHA = @p5",
                                   "Erro ao modificar as medidas do lote!",
                                   LargOpti_1TextBox.Text, AltOpti_1TextBox.Text, CStr(CInt(QuantidadeTextBox.Text)),
                                   FormaTextBox.Text, CodigoTextBox2.Text, LinhaTextBox.Text)

        Return 0

    End Function

    ''' <summary>
    ''' Updates two pieces one after the other. Each one is matched by its previous size held in
    ''' LargOpti_n and AltOpti_n, and each runs on its own connection, so a failure on piece 1 does
    ''' not stop piece 2. If piece 1's new size equals piece 2's old size, the second update also
    ''' matches the rows just written.
    ''' </summary>
    Private Function Muda_Medidas_Lote_VD_DEC()

        Executa_Comando_Parametros("UPDATE LOTES_LN SET MED_X = @p0, MED_Y = @p1, QUANTIDADE = @p2, CODFORMA = @p3 WHERE COD_OP = @p4 AND COD_LINHA = @p5 AND MED_X = @p6 AND MED_Y = @p7", _
                                   "Erro ao modificar as medidas do lote!", _
                                   LargOpti_1TextBox.Text, AltOpti_1TextBox.Text, CStr(CInt(QuantidadeTextBox.Text)), _
                                   FormaTextBox.Text, CodigoTextBox2.Text, LinhaTextBox.Text, CStr(LargOpti_1), CStr(AltOpti_1))

        Executa_Comando_Parametros("UPDATE LOTES_LN SET MED_X = @p0, MED_Y = @p1, QUANTIDADE = @p2, CODFORMA = @p3 WHERE COD_OP = @p4 AND COD_LINHA = @p5 AND MED_X = @p6 AND MED_Y = @p7", _
                                   "Erro ao modificar as medidas do lote!", _
                                   LargOpti_2TextBox.Text, AltOpti_2TextBox.Text, CStr(CInt(QuantidadeTextBox.Text)), _
                                   FormaTextBox.Text, CodigoTextBox2.Text, LinhaTextBox.Text, CStr(LargOpti_2), CStr(AltOpti_2))

        Return 0

    End Function

    ''' <summary>
    ''' Three-piece version of the same update. It runs all three statements on one command and one
    ''' connection.
    ''' </summary>
    Private Function Muda_Medidas_Lote_VT_DEC()

        Dim connection As SqlConnection = Nothing
        Dim command As SqlCommand

        Dim connectionString As String = My.MySettings.Default.BrirobexConnectionString

        Dim updateLote As String = "UPDATE LOTES_LN SET MED_X = @NovaLarg, MED_Y = @NovaAlt, QUANTIDADE = @Quantidade, CODFORMA = @Forma WHERE COD_OP = @CodOp AND COD_LINHA = @Linha AND MED_X = @Larg AND MED_Y = @Alt"

        ' All three pieces share one Try. A failure on any piece skips the pieces after it, keeps
        ' the ones already written, and shows an error message. Non-numeric quantity text also ends here,
        ' before any piece is updated.
        Try

            connection = New SqlConnection(connectionString)
            command = New SqlCommand

            With command
                .CommandType = CommandType.Text
                .CommandText = updateLote
                .Parameters.Clear()
                .Parameters.AddWithValue("@NovaLarg", LargOpti_1TextBox.Text)
                .Parameters.AddWithValue("@NovaAlt", AltOpti_1TextBox.Text)
                .Parameters.AddWithValue("@Quantidade", CStr(CInt(QuantidadeTextBox.Text)))
                .Parameters.AddWithValue("@Forma", FormaTextBox.Text)
                .Parameters.AddWithValue("@CodOp", CodigoTextBox2.Text)
                .Parameters.AddWithValue("@Linha", LinhaTextBox.Text)
                .Parameters.AddWithValue("@Larg", CStr(LargOpti_1))
                .Parameters.AddWithValue("@Alt", CStr(AltOpti_1))
                .Connection = connection
            End With
            ' The connection is opened once here and then reused for pieces 2 and 3.
            connection.Open()
            command.ExecuteNonQuery()

            With command
                .CommandType = CommandType.Text
                .CommandText = updateLote
                ' Parameters.Clear is needed because the same parameter names are added again for
                ' each piece. Without it the duplicate names would make the command fail.
                .Parameters.Clear()
                .Parameters.AddWithValue("@NovaLarg", LargOpti_2TextBox.Text)
                .Parameters.AddWithValue("@NovaAlt", AltOpti_2TextBox.Text)
                .Parameters.AddWithValue("@Quantidade", CStr(CInt(QuantidadeTextBox.Text)))
                .Parameters.AddWithValue("@Forma", FormaTextBox.Text)
                .Parameters.AddWithValue("@CodOp", CodigoTextBox2.Text)
                .Parameters.AddWithValue("@Linha", LinhaTextBox.Text)
                .Parameters.AddWithValue("@Larg", CStr(LargOpti_2))
                .Parameters.AddWithValue("@Alt", CStr(AltOpti_2))
                .Connection = connection
            End With
            command.ExecuteNonQuery()

            With command
                .CommandType = CommandType.Text
                .CommandText = updateLote
                .Parameters.Clear()
                .Parameters.AddWithValue("@NovaLarg", LargOpti_3TextBox.Text)
                .Parameters.AddWithValue("@NovaAlt", AltOpti_3TextBox.Text)
                .Parameters.AddWithValue("@Quantidade", CStr(CInt(QuantidadeTextBox.Text)))
                .Parameters.AddWithValue("@Forma", FormaTextBox.Text)
                .Parameters.AddWithValue("@CodOp", CodigoTextBox2.Text)
                .Parameters.AddWithValue("@Linha", LinhaTextBox.Text)
                .Parameters.AddWithValue("@Larg", CStr(LargOpti_3))
                .Parameters.AddWithValue("@Alt", CStr(AltOpti_3))
                .Connection = connection
            End With
            command.ExecuteNonQuery()

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao modificar as medidas do lote!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            connection.Close()

        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Returns the highest Codigo_Auto among the lines of document CodAutoDoc. It returns an empty
    ''' string when the document has no lines or the query fails.
    ''' </summary>
    Private Function GetLastLine(ByVal CodAutoDoc As String)

        Return CStr(Executa_Scalar_Parametros("SELECT TOP 1 Codigo_Auto FROM DOCUMENTO_LN WHERE Codigo = @p0 ORDER BY Codigo_Auto DESC ", CodAutoDoc))

    End Function

    ''' <summary>
    ''' Despite the parameter name, this matches one line by its own Codigo_auto and returns that
    ''' line's LINHA number. It returns an empty string if no line matches.
    ''' </summary>
    Private Function GetLinha(ByVal CodAutoDoc As String)
        Return CStr(Executa_Scalar_Parametros("SELECT linha FROM DOCUMENTO_LN WHERE Codigo_auto = @p0", CodAutoDoc))
    End Function

    ''' <summary>
    ''' Appends one AGRAVAMENTOS_LINHA row per grid row without deleting the existing ones;
    ''' UPDATE_Agravamentos_Linha is the variant that clears first. A cell whose Value is Nothing
    ''' throws before the insert runs.
    ''' </summary>
    Private Function NEW_Agravamentos_Linha(ByVal Linha As String)

        ' With an empty grid f is -1, and the loop body never runs.
        Dim f As Integer = DGridAgravamentos.RowCount() - 1

        For j = 0 To f

            ' Grid columns 0, 1 and 2 map to DESCRICAO, VALOR and METODO, and every row counted by
            ' RowCount is inserted. VALOR gets its comma turned into a dot. A failed insert shows
            ' the message argument.
            Executa_Comando_Parametros("INSERT INTO AGRAVAMENTOS_LINHA (CODIGO, DESCRICAO, VALOR, METODO) " & _
                                       "VALUES (@p0,@p1,@p2,@p3)", "Erro ao gravar agravamento da linha!", _
                                       Linha, _
                                       DGridAgravamentos.Rows.Item(j).Cells(0).Value.ToString(), _
                                       DGridAgravamentos.Rows.Item(j).Cells(1).Value.ToString().Replace(",", "."), _
                                       DGridAgravamentos.Rows.Item(j).Cells(2).Value.ToString())

        Next

        Return 0

    End Function

    ''' <summary>
    ''' Replaces the line's surcharges: deletes every row for the line, then inserts one row per
    ''' grid row. A failed delete does not stop the inserts and shows no error. A failed insert
    ''' skips its own row and shows an error.
    ''' </summary>
    Private Function UPDATE_Agravamentos_Linha(ByVal Linha As String)

        Dim connection As SqlConnection = Nothing
        Dim command As SqlCommand

        Dim connectionString As String = My.MySettings.Default.BrirobexConnectionString

        ' The delete has its own Try with an empty Catch, so the inserts below always run.
        Try

            connection = New SqlConnection(connectionString)
            command = New SqlCommand

            With command
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM AGRAVAMENTOS_LINHA WHERE CODIGO = @Linha"
                .Parameters.AddWithValue("@Linha", If(Linha, String.Empty))
                .Connection = connection
            End With
            connection.Open()
            command.ExecuteNonQuery()

        Catch ex As Exception

        Finally

            connection.Close()

        End Try

        Dim f As Integer = DGridAgravamentos.RowCount() - 1

        For j = 0 To f

            Try

                ' Each insert opens a fresh connection, so one failing row does not affect the
                ' rows after it.
                connection = New SqlConnection(connectionString)
                command = New SqlCommand

                With command
                    .CommandType = CommandType.Text
                    .CommandText = "INSERT INTO AGRAVAMENTOS_LINHA (CODIGO, DESCRICAO, VALOR, METODO) VALUES (@Linha,@Descricao,@Valor,@Metodo)"
                    .Parameters.AddWithValue("@Linha", If(Linha, String.Empty))
                    .Parameters.AddWithValue("@Descricao", DGridAgravamentos.Rows.Item(j).Cells(0).Value.ToString())
                    .Parameters.AddWithValue("@Valor", DGridAgravamentos.Rows.Item(j).Cells(1).Value.ToString().Replace(",", "."))
                    .Parameters.AddWithValue("@Metodo", DGridAgravamentos.Rows.Item(j).Cells(2).Value.ToString())
                    .Connection = connection
                End With
                connection.Open()
                command.ExecuteNonQuery()

            Catch ex As Exception

                BrirobexComponents.MessageBox.Show("Erro ao gravar agravamento da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally

                connection.Close()

            End Try

        Next

        Return 0

    End Function

    ''' <summary>
    ''' An empty message means a failed delete is silent.
    ''' </summary>
    Private Function DELETE_Agravamentos_Linha(ByVal Linha As String)

        Executa_Comando_Parametros("DELETE FROM AGRAVAMENTOS_LINHA WHERE CODIGO = @p0", "", Linha)

        Return 0

    End Function

    ''' <summary>
    ''' This delete is not filtered by line. It removes every zero-valued surcharge in the table.
    ''' </summary>
    Private Function DELETE_ALL_Agravamentos_Linha_Valor_Zero()

        Executa_Query_Sem_Retorno_Sem_OK_No_ErrorMsg("DELETE FROM AGRAVAMENTOS_LINHA WHERE VALOR = 0", "", "")

        Return 0

    End Function

    ''' <summary>
    ''' Renumbers LINHA as 1..N for the current document, ordered by LineOrder and then CODIGO_AUTO.
    ''' For example, LineOrder values 2, 1, 1 on auto codes 10, 11, 12 give the order 11, 12, 10 and
    ''' LINHA 1, 2, 3. The document totals are recalculated afterwards.
    ''' </summary>
    Private Function Actualiza_Indice_Linhas()

        Dim connectionString As String = My.MySettings.Default.BrirobexConnectionString
        Dim sqlConnection As New SqlConnection(connectionString)
        Dim connection As SqlConnection = Nothing
        Dim da As New SqlDataAdapter("SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Codigo  ORDER BY LineOrder ASC, CODIGO_AUTO ASC", sqlConnection)
        da.SelectCommand.Parameters.AddWithValue("@Codigo", Codigo_AutoTextBox.Text)
        Dim ds As New DataSet
        Dim row As DataRow
        Dim index As Int32

        ' Fill opens and closes the closed connection itself. An exception here is not caught and
        ' leaves the method before any line is renumbered.
        da.Fill(ds, "DOCUMENTO_LN")

        If ds.Tables("DOCUMENTO_LN").Rows.Count > 0 Then
            index = 0
            For Each row In ds.Tables("DOCUMENTO_LN").Rows

                ' The index is incremented before the update, so numbering starts at 1. It still
                ' advances when a row fails, which keeps later rows in their positions.
                index += 1
                Dim connectionString_upt As String = My.MySettings.Default.BrirobexConnectionString
                Dim retorno As String

                Try

                    ' Each row is updated on a new connection, and a failure shows a message and
                    ' moves on to the next row.
                    connection = New SqlConnection(connectionString_upt)

                    Dim command As New SqlCommand

                    With command
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_LN SET LINHA = @Linha WHERE CODIGO_AUTO = @CodigoAuto"
                        .Parameters.AddWithValue("@Linha", index.ToString())
                        .Parameters.AddWithValue("@CodigoAuto", row("CODIGO_AUTO"))
                        .Connection = connection
                    End With
                    connection.Open()
                    retorno = command.ExecuteNonQuery()

                Catch ex As Exception
                    BrirobexComponents.MessageBox.Show("Erro ao actualizar indices de linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Finally
                    connection.Close()
                End Try

            Next

        End If

        ' Totals are recalculated even when the document has no lines.
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)

        Return 0

    End Function

    ''' <summary>
    ''' Writes the MODIFICADO value on the document header row with the given CODIGO_AUTO.
    ''' </summary>
    Private Function Actualizar_Modificado(ByVal Moddedby As String, ByVal CodAuto As String)
        Executa_Comando_Parametros("UPDATE DOCUMENTO_CB SET MODIFICADO = @p0 WHERE CODIGO_AUTO = @p1", "Erro ao actualizar dados da ultima modificação!", Moddedby, CodAuto)
        Return 0
    End Function

    ''' <summary>
    ''' Returns True when at least one PRODUTOS row has this code. It returns False on zero matches
    ''' or on error, and the error message appears only for the five listed languages.
    ''' </summary>
    Private Function Verifica_Codigo_Valido(ByVal Codigo As String)

        Dim val As Boolean = False
        Dim connection As SqlConnection = Nothing
        Dim connectionString As String = My.MySettings.Default.BrirobexConnectionString

        Try

            connection = New SqlConnection(connectionString)
            Dim command As New SqlCommand

            With command
                .CommandType = CommandType.Text
                .CommandText = "SELECT COUNT (*) FROM PRODUTOS WHERE CODIGO = @Codigo"
                .Parameters.AddWithValue("@Codigo", If(Codigo, String.Empty))
                .Connection = connection
            End With
            connection.Open()
            If CInt(command.ExecuteScalar()) > 0 Then
                val = True
            Else
                val = False
            End If

        Catch ex As Exception

            Select Case My.Settings.idioma
                Case "it-IT"
                    BrirobexComponents.MessageBox.Show("Erro ao verificar código do produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "fr-FR"
                    BrirobexComponents.MessageBox.Show("Erro ao verificar código do produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "en-EN"
                    BrirobexComponents.MessageBox.Show("Error verifying the product code!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "pt-PT"
                    BrirobexComponents.MessageBox.Show("Erro ao verificar código do produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "es-ES"
                    BrirobexComponents.MessageBox.Show("Error al verificar el código del producto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select


            val = False

        Finally
            connection.Close()
        End Try

        Return val

    End Function

    ''' <summary>
    ''' Decides whether supplier CodFor may be used on the current document, based on the suppliers
    ''' already on its lines. It returns True when the document has no lines, when it has exactly
    ''' one line on an existing order, or when the stored supplier equals CodFor or is NULL. It
    ''' returns False otherwise or on error.
    ''' </summary>
    Private Function VerificaFornecedor(ByVal CodFor As String)

        Dim aux As Integer = 0
        Dim aux2 As Object
        Dim ret As Boolean = False

        Dim connection As SqlConnection = Nothing
        Dim command As SqlCommand
        Dim connectionString As String = My.MySettings.Default.BrirobexConnectionString

        Try

            connection = New SqlConnection(connectionString)
            command = New SqlCommand

            With command
                .CommandType = CommandType.Text
                .CommandText = "SELECT COUNT (*) FROM DOCUMENTO_LN WHERE CODIGO = @Codigo"
                .Parameters.AddWithValue("@Codigo", Codigo_AutoTextBox.Text)
                .Connection = connection
            End With

            connection.Open()

            ' The count comes back as Object and is converted to Integer implicitly.
            aux = command.ExecuteScalar()

            If aux = 0 Then
                ret = True
            ElseIf aux = 1 And NovoPedido Then
                With command
                    .CommandType = CommandType.Text
                    ' @Codigo from the count query is still bound, so no parameter is added.
                    ' DISTINCT can return several suppliers, but ExecuteScalar compares only the
                    ' first row returned. isnull maps a missing supplier to the text 'NULL'.
                    .CommandText = "SELECT DISTINCT isnull(CODFORNECEDOR,'NULL') FROM DOCUMENTO_LN WHERE CODIGO = @Codigo"
                    .Connection = connection
                End With
                aux2 = command.ExecuteScalar()
                ' For example, with CodFor "F2", a stored "F1" gives False, a stored "NULL" gives
                ' True and a stored "F2" gives True.
                If aux2 <> CodFor Then
                    If aux2 = "NULL" Then
                        ret = True
                    Else
                        ret = False
                    End If
                Else
                    ret = True
                End If
            ElseIf aux = 1 And (Not NovoPedido) Then
                ret = True
            Else
                ' Reached when there is more than one line, whether or not the order is new. It
                ' applies the same supplier check as the single-line new-order case.
                With command
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT DISTINCT isnull(CODFORNECEDOR,'NULL') FROM DOCUMENTO_LN WHERE CODIGO = @Codigo"
                    .Connection = connection
                End With
                aux2 = command.ExecuteScalar()
                If aux2 <> CodFor Then
                    If aux2 = "NULL" Then
                        ret = True
                    Else
                        ret = False
                    End If
                Else
                    ret = True
                End If

            End If

        Catch ex As Exception

            Select Case My.Settings.idioma
                Case "it-IT"
                    BrirobexComponents.MessageBox.Show("Erro ao verificar fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "fr-FR"
                    BrirobexComponents.MessageBox.Show("Erro ao verificar fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "en-EN"
                    BrirobexComponents.MessageBox.Show("Error verifying the supplier!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "pt-PT"
                    BrirobexComponents.MessageBox.Show("Erro ao verificar fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "es-ES"
                    BrirobexComponents.MessageBox.Show("Error al verificar proveedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select

            ' Any failure rejects the supplier, whether or not a message was shown.
            ret = False

        Finally

            connection.Close()

        End Try

        Return ret

    End Function

End Class
