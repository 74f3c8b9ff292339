Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports BrirobexComponents
Imports System.Runtime.InteropServices
Imports UPC_A
Imports System.Drawing.Imaging
Imports Microsoft.Reporting.WinForms

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the processing jobs of one order line into GridWork1 to GridWork3 and recalculates
    ''' each job's QUANTIDADE in the database from the job's MdCalculo. It then refreshes PRECO and
    ''' VALOR, asking the user whenever the stored price differs from the table price. TipoProd
    ''' picks the layers processed: "VS" the first, "VD" the first two, "VT" all three. Linha is the
    ''' CODLINHADOCUMENTO of the line.
    ''' </summary>
    Private Sub Actualiza_Preco_Trabalhos(ByVal TipoProd As String, ByVal Linha As String)
        ' VerificaConn is declared once, outside every loop, so that each row's Finally can reach
        ' it. Every Try assigns a new connection to it as its first statement, so the Close in
        ' Finally acts on that row's connection and not on one left from an earlier row or layer.
        Dim VerificaConn As SqlConnection = Nothing
        ' A new SqlCommand is created for each row, so the parameter values added for one job,
        ' above all its CODWORK and CODAUTO, are never seen by the next job. Within a row the same
        ' object runs every statement in turn, and only its CommandText changes between them.
        Dim VerificaCmd As SqlCommand
        ' Quantidade is shared by every row and layer. It is read only in the edge branches,
        ' directly after those branches assign it, so a value left over from an earlier row never
        ' reaches the database. The starting 0 is never written anywhere.
        Dim Quantidade As Double = 0
        ' Result is a String, while ExecuteScalar returns Object and ExecuteNonQuery returns
        ' Integer, so every assignment to it goes through VB's implicit conversion: a row count of
        ' 1 becomes "1" and a Nothing stays Nothing. Only the first assignment of each row, the
        ' MdCalculo lookup, is ever used to choose a branch. Later values are stored and never
        ' read.
        Dim Result As String = String.Empty
        ' Preco_Work holds the table price of the current job as returned by
        ' Verifica_Preco_Trabalhos. It is assigned before every comparison that reads it, so a
        ' price found for one job is never compared with another job's PRECO or written to another
        ' job's row.
        Dim Preco_Work As Double

        ' Each adapter and each per-row connection uses this connection string. Fill opens and
        ' closes its own connection.
        Dim SqlStr_Work1 As String = My.Settings.BrirobexConnectionString

        ' CORTE, MONTAGEM and DOBRAGEM jobs are left out of all three grids. This method never
        ' changes their quantity, price or value.
        Dim Da_Trabalhos1 As New SqlDataAdapter("SELECT CODAUTO,CODWORK,QUANTIDADE,VALOR,PRONTO,EXECUTING," + _
                                           "CODBARRAS,PRECO FROM DOCUMENTO_WORK_LN WHERE CODLINHADOCUMENTO = @LINHA AND CODWORK <> 'CORTE' AND CODWORK <> 'MONTAGEM' AND CODWORK <> 'DOBRAGEM'", SqlStr_Work1)
        ' If(Linha, String.Empty) keeps the parameter value from being Nothing. A parameter whose
        ' value is Nothing is sent without a value, and the query would fail.
        Da_Trabalhos1.SelectCommand.Parameters.AddWithValue("@LINHA", If(Linha, String.Empty))
        ' Each layer gets its own DataSet. The three grids are therefore bound to independent
        ' tables, and filling one layer cannot replace the rows already shown in another grid.
        Dim Ds_Trabalhos1 As New DataSet
        ' The table name given to Fill is the name the grid binding below looks up.
        Da_Trabalhos1.Fill(Ds_Trabalhos1, "DOCUMENTO_WORK_LN")
        ' The grids are bound to these tables and are not refilled anywhere in this method. Every
        ' grid cell read below therefore holds the value from before any UPDATE made here.
        GridWork1.DataSource = Ds_Trabalhos1.Tables("DOCUMENTO_WORK_LN")

        ' Second layer of the same line, read by the "VD" and "VT" blocks only.
        Dim Da_Trabalhos2 As New SqlDataAdapter("SELECT CODAUTO,CODWORK,QUANTIDADE,VALOR,PRONTO,EXECUTING," + _
                                           "CODBARRAS,PRECO FROM DOCUMENTO_WORK_LN_2 WHERE CODLINHADOCUMENTO = @LINHA AND CODWORK <> 'CORTE' AND CODWORK <> 'MONTAGEM' AND CODWORK <> 'DOBRAGEM'", SqlStr_Work1)
        ' This @LINHA belongs only to the second adapter's SelectCommand. The per-row commands
        ' further down add their own parameters and never see this one.
        Da_Trabalhos2.SelectCommand.Parameters.AddWithValue("@LINHA", If(Linha, String.Empty))
        Dim Ds_Trabalhos2 As New DataSet
        ' None of the three Fill calls sits inside a Try. A failing query or connection here
        ' leaves the method with the exception, before any job row has been recalculated, and the
        ' warning shown by the row loops is not shown.
        Da_Trabalhos2.Fill(Ds_Trabalhos2, "DOCUMENTO_WORK_LN_2")
        ' The grid is bound before TipoProd is examined, so GridWork2 shows the second layer's
        ' jobs even for a "VS" call, which never recalculates them.
        GridWork2.DataSource = Ds_Trabalhos2.Tables("DOCUMENTO_WORK_LN_2")

        ' Third layer of the same line, read by the "VT" block only.
        Dim Da_Trabalhos3 As New SqlDataAdapter("SELECT CODAUTO,CODWORK,QUANTIDADE,VALOR,PRONTO,EXECUTING," + _
                                           "CODBARRAS,PRECO FROM DOCUMENTO_WORK_LN_3 WHERE CODLINHADOCUMENTO = @LINHA AND CODWORK <> 'CORTE' AND CODWORK <> 'MONTAGEM' AND CODWORK <> 'DOBRAGEM'", SqlStr_Work1)
        ' All three layer queries select the same columns, so the three grids share column names
        ' such as CODWORK, CODAUTO, QUANTIDADE and PRECO. The loops below read their cells by
        ' those names, whichever grid they walk.
        Da_Trabalhos3.SelectCommand.Parameters.AddWithValue("@LINHA", If(Linha, String.Empty))
        Dim Ds_Trabalhos3 As New DataSet
        ' As for the other layers, the name given to Fill is the name looked up on the next line.
        ' If the two differed, Tables would return Nothing and GridWork3 would be bound to no
        ' table.
        Da_Trabalhos3.Fill(Ds_Trabalhos3, "DOCUMENTO_WORK_LN_3")
        ' GridWork3 is filled for every TipoProd, but only the "VT" block reads it. For "VS" and
        ' "VD" its rows are shown and left as they are.
        GridWork3.DataSource = Ds_Trabalhos3.Tables("DOCUMENTO_WORK_LN_3")

        ' Each layer has its own job table (DOCUMENTO_WORK_LN, _2, _3), its own grid (GridWork1,
        ' 2, 3) and its own fourth argument to Verifica_Preco_Trabalhos (Vd1, Vd2, Vd3). A block
        ' that updates one table must read the matching grid and control. Any TipoProd other than
        ' "VS", "VD" or "VT" only loads the grids.
        Select Case TipoProd
            ' Single glazing touches only GridWork1 and DOCUMENTO_WORK_LN. Jobs of the same line
            ' that appear in GridWork2 or GridWork3 are shown but not recalculated.
            Case "VS"
                ' An empty layer grid skips the loop, and that layer's jobs are not touched.
                If GridWork1.RowCount > 0 Then
                    ' Rows are handled in grid order. Each row's statements, and any price prompt,
                    ' finish before the next row starts, so the user sees the prompts one job at a
                    ' time, in that order.
                    For i As Integer = 0 To GridWork1.RowCount - 1
                        ' Everything one row does, from the MdCalculo lookup to its last VALOR
                        ' update, sits inside this Try, so a failure at any step lands in the
                        ' single Catch below.
                        Try
                            ' A new connection is opened for each job row and closed in Finally,
                            ' so a failing row never leaves a connection open for the next one.
                            VerificaConn = New SqlConnection(SqlStr_Work1)
                            ' The command starts with no connection. VerificaConn is attached in
                            ' the With block below, before Open, and stays attached for every
                            ' statement of this row.
                            VerificaCmd = New SqlCommand
                            ' The parameters are added once per row and reused by every command
                            ' text set on VerificaCmd for that row. A statement that does not
                            ' reference a parameter ignores it.
                            VerificaCmd.Parameters.AddWithValue("@CODWORK", GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString)
                            ' CODAUTO is sent as text and converted by SQL Server wherever it is
                            ' compared in a WHERE clause. It is the key of every UPDATE in this
                            ' iteration, so each statement targets the job shown in row i of
                            ' GridWork1.
                            VerificaCmd.Parameters.AddWithValue("@CODAUTO", GridWork1.Rows(i).Cells.Item("CODAUTO").Value.ToString)
                            ' The client code is read from Cod_ClienteTextBox at each row, so the
                            ' price table used is the one of the client shown on the form while
                            ' this method runs.
                            VerificaCmd.Parameters.AddWithValue("@CLIENTE", Cod_ClienteTextBox.Text)
                            ' Weight and area go to SQL Server as text, converted there to the
                            ' column's type. That conversion takes a dot as the decimal separator,
                            ' hence the replacement: "12,5" becomes "12.5".
                            VerificaCmd.Parameters.AddWithValue("@PESO", Peso_UnitTextBox.Text.Replace(",", "."))
                            ' @AREA is referenced only by the MdCalculo "3" update, just as @PESO
                            ' is referenced only by the "1" update. Edge-based jobs build their
                            ' quantity in code and use neither parameter.
                            VerificaCmd.Parameters.AddWithValue("@AREA", Area_UnitTextBox.Text.Replace(",", "."))
                            With VerificaCmd
                                ' A client code with no CLIENTES row makes the inner SELECT yield
                                ' NULL. An equality with NULL is never true, so no MdCalculo comes
                                ' back and the job is left as it is. If two CLIENTES rows share
                                ' the code, SQL Server raises an error for a subquery used with =
                                ' that returns more than one value, and the Catch ends the method.
                                .CommandType = CommandType.Text
                                ' The client's price table is chosen by CODIGO_MANUAL, and
                                ' MdCalculo is looked up per job code within that table. The same
                                ' job can therefore be calculated differently for clients on
                                ' different price tables.
                                .CommandText = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE Codigo = @CODWORK AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CLIENTE)"
                                ' Every statement of this row runs on this one connection. It is
                                ' opened once below and closed only in Finally, so the row's
                                ' statements run one after another on the same session.
                                .Connection = VerificaConn
                            End With
                            ' Open comes after the parameters and the lookup text are set but
                            ' before any statement runs. If it throws, nothing has yet been
                            ' written for this row.
                            VerificaConn.Open()
                            ' ExecuteScalar returns an Object that is converted to String. An
                            ' integer MdCalculo such as 1 becomes "1" and matches the text cases
                            ' below.
                            Result = VerificaCmd.ExecuteScalar
                            ' MdCalculo "1" takes the quantity from the unit weight, "3" from the
                            ' unit area and "4" from edge lengths. Any other value, or no row at
                            ' all, leaves the job row untouched: its quantity and VALOR are not
                            ' recalculated and no price prompt is shown.
                            Select Case Result
                                ' Weight-based jobs. The quantity UPDATE and the VALOR UPDATE are
                                ' separate statements that each commit at once, and the price
                                ' prompt can wait for the user between them. For that time the row
                                ' holds the new QUANTIDADE next to the VALOR computed from the old
                                ' one.
                                Case "1"
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        ' QUANTIDADE becomes the unit weight exactly as typed in
                                        ' Peso_UnitTextBox, with only the decimal separator
                                        ' changed.
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = @PESO WHERE CODAUTO = @CODAUTO"
                                        ' ExecuteNonQuery returns the number of rows changed, 0
                                        ' when no row has this CODAUTO. The count is not examined,
                                        ' so the job goes on to the price check whether or not a
                                        ' row was changed.
                                        .Connection = VerificaConn
                                    End With
                                    ' Result is reused as a scratch variable. The Select Case
                                    ' above has already been evaluated, so overwriting it here
                                    ' changes no branch.
                                    Result = VerificaCmd.ExecuteNonQuery
                                    ' Verifica_Preco_Trabalhos gets the QUANTIDADE cell from the
                                    ' grid. That cell still holds the quantity read when the grid
                                    ' was filled, not the value the UPDATE just above wrote to the
                                    ' database. The job code is passed twice, as the first and the
                                    ' third argument.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork1.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd1.SelectedValue.ToString, Linha)
                                    ' PRECO here is also the value read when the grid was filled.
                                    ' The comparison is exact. A table price of 12.004 against a
                                    ' stored 12.00 brings up the prompt, even though both show as
                                    ' 12.00 once rounded to two decimals.
                                    If Preco_Work <> GridWork1.Rows(i).Cells.Item("PRECO").Value Then
                                        ' The dialog offers only Yes and No, so the Case Else
                                        ' below is the Yes answer.
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork1.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps the stored price and only recomputes VALOR
                                            ' from it and the quantity now in the row.
                                            Case Windows.Forms.DialogResult.No
                                                ' No keeps the stored PRECO whatever the table price
                                                ' was. Example: a stored PRECO of 10 and a
                                                ' QUANTIDADE now of 2.5 give a VALOR of 25.
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    ' The multiplication happens in SQL Server on the
                                                    ' stored columns, so this code applies no rounding
                                                    ' to VALOR. Any rounding comes from how the VALOR
                                                    ' column stores the product.
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                ' The row count lands in Result and is not read
                                                ' again. The row then goes to Finally, where its
                                                ' connection is closed.
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price over the stored price and
                                            ' then recomputes VALOR with it.
                                            Case Else
                                                ' Yes runs two statements, price first and then
                                                ' value. If the PRECO update succeeds and the VALOR
                                                ' update fails, the Catch ends the method with the
                                                ' new price stored next to the VALOR computed from
                                                ' the old price.
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    ' Preco_Work is written at full precision, not
                                                    ' rounded to the two decimals shown in the prompt.
                                                    ' Double.ToString uses the current culture, so the
                                                    ' comma-to-dot replacement turns "12,5" into the SQL
                                                    ' literal 12.5.
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    ' The price goes into the statement text as a
                                                    ' literal, while CODAUTO stays a parameter.
                                                    ' Double.ToString without a format writes no group
                                                    ' separators, so the only comma the Replace can meet
                                                    ' is the decimal separator: 1234,5 becomes 1234.5.
                                                    .Connection = VerificaConn
                                                End With
                                                ' From here on the database PRECO is the table
                                                ' price, while the PRECO cell in GridWork1 still
                                                ' shows the price loaded when the grid was filled.
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    ' This must run after the PRECO update above. VALOR
                                                    ' is calculated inside SQL Server from the row's
                                                    ' current PRECO and QUANTIDADE, so swapping the two
                                                    ' statements would use the old price. Example: a new
                                                    ' PRECO of 8.5 and a QUANTIDADE of 3.2 give a VALOR
                                                    ' of 27.2.
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    ' The same VALOR statement ends all three outcomes
                                                    ' of the check: No, Yes and matching prices. Only
                                                    ' the Yes path changes PRECO before it.
                                                    .Connection = VerificaConn
                                                End With
                                                ' The row's database work ends here. The connection
                                                ' is closed in Finally before the next row opens its
                                                ' own.
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' Prices already match. VALOR is still recomputed because
                                        ' the quantity may have just changed.
                                        With VerificaCmd
                                            ' Matching prices skip the prompt altogether. The user
                                            ' is asked only when the table price and the loaded
                                            ' PRECO differ.
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Area-based jobs of single glazing take the unit area as typed.
                                ' VS has no special quantity for BUTYL or SILICA.
                                Case "3"
                                    ' Area-based jobs of a "VS" call. Example: Area_UnitTextBox
                                    ' showing "2,75" sends @AREA as "2.75", and QUANTIDADE becomes
                                    ' 2.75. Every area job of the line gets that same value.
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        ' @AREA carries the text from Area_UnitTextBox with its
                                        ' comma replaced by a dot, converted by SQL Server to the
                                        ' column's type.
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = @AREA WHERE CODAUTO = @CODAUTO"
                                        .Connection = VerificaConn
                                    End With
                                    ' The count returned is not read. The branch moves straight to
                                    ' pricing whether or not a row was changed.
                                    Result = VerificaCmd.ExecuteNonQuery
                                    ' The job is priced with the selected value of Vd1, the first
                                    ' layer's control. If Vd1 has no selection, SelectedValue is
                                    ' Nothing, calling ToString on it throws, and the Catch ends
                                    ' the method.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork1.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd1.SelectedValue.ToString, Linha)
                                    ' The grid's PRECO value is an Object, so this <> with the
                                    ' Double Preco_Work is resolved at run time. A stored price
                                    ' equal to the table price skips the prompt and only
                                    ' recomputes VALOR.
                                    If Preco_Work <> GridWork1.Rows(i).Cells.Item("PRECO").Value Then
                                        ' The prompt text is fixed in Portuguese and does not
                                        ' follow My.Settings.idioma, which in this method only
                                        ' chooses the edge word. Each vbLf & vbCr pair starts a
                                        ' new line, and two pairs in a row leave a blank line
                                        ' between the message, the job description, the two prices
                                        ' and the question.
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork1.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps the stored PRECO. That price and the area
                                            ' just written give VALOR. Example: a PRECO of 20 and
                                            ' an area of 2.75 give 55.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price over PRECO and then
                                            ' recomputes VALOR with it, in that order.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    ' The literal is not quoted. Without the Replace, a
                                                    ' comma decimal would make the statement read PRECO
                                                    ' = 12,5, which SQL Server rejects as a syntax
                                                    ' error, and the Catch would end the method.
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                ' After this statement the database price and the
                                                ' PRECO cell of GridWork1 differ until the grids are
                                                ' loaded again.
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    ' This VALOR picks up the new PRECO because it runs
                                                    ' after the PRECO update on the same connection.
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is recomputed from the stored
                                        ' price and the area just written.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        ' The area job of this row is finished once VALOR has been
                                        ' written.
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Edge-based jobs take their quantity from the line's width and
                                ' height and from the edge counts on the form.
                                Case "4"
                                    ' Both variables are declared inside this Case and are read
                                    ' only in the edge branch, right after that branch assigns
                                    ' them. The perimeter branch and the PRFD and RINCÃO paths
                                    ' never read them.
                                    Dim ArrestasLargura, ArrestasAltura As Double
                                    ' msg is a field of the form, not a local, and is overwritten
                                    ' here with the word used for edge-finishing jobs in the
                                    ' configured language. For an idioma value not listed, msg
                                    ' keeps whatever it held before. The edge branch below then
                                    ' matches only if that old value equals the job type.
                                    Select Case My.Settings.idioma
                                        ' The Case labels are compared as whole strings. Four
                                        ' settings give "ARESTA" and only "es-ES" gives "Bordes".
                                        ' A setting such as "en-US" or "pt-BR" matches none of
                                        ' them and leaves msg unchanged.
                                        Case "it-IT"
                                            msg = "ARESTA"
                                        Case "fr-FR"
                                            msg = "ARESTA"
                                        Case "en-EN"
                                            msg = "ARESTA"
                                        Case "pt-PT"
                                            msg = "ARESTA"
                                        Case "es-ES"
                                            ' Spanish is the only listed language with a different
                                            ' word. Under "es-ES" the edge branch below is taken
                                            ' only when Get_Tipo_Transformação returns "Bordes".
                                            msg = "Bordes"
                                    End Select
                                    ' The job's transformation type is compared with msg by exact,
                                    ' case-sensitive equality, so "Aresta" would not match
                                    ' "ARESTA".
                                    Dim New_Cd As String = Get_Tipo_Transformação(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString)

                                    ' Edge jobs multiply each side by the number of edges chosen
                                    ' for that side on the form. Example: width 1200 with 2 edges
                                    ' and height 800 with 1 edge give (2400 + 800) / 1000 = 3.2.
                                    If New_Cd = msg Then
                                        ' CType on a TextBox's text converts with the current
                                        ' culture. Text that cannot be converted throws, which
                                        ' shows the warning in the Catch and ends the whole
                                        ' method.
                                        ArrestasLargura = CType(LarguraTextBox.Text, Double) * CType(NArestasLargNumericUpDown.Value.ToString, Double)
                                        ' Height times its edge count. The Decimal from the
                                        ' NumericUpDown goes through ToString and back to Double,
                                        ' both in the current culture, so a count of 2 comes back
                                        ' as 2. A count of 0 drops that side. Example: a width of
                                        ' 1000 with 1 edge and a height of 500 with 0 edges give
                                        ' 1000 / 1000 = 1.
                                        ArrestasAltura = CType(AlturaTextBox.Text, Double) * CType(NArestasAltNumericUpDown.Value.ToString, Double)
                                        ' Three decimals, with midpoint values rounded away from
                                        ' zero rather than to even.
                                        Quantidade = Math.Round(((ArrestasLargura + ArrestasAltura) / 1000), 3, MidpointRounding.AwayFromZero)

                                        ' Double.ToString drops trailing zeros, so a quantity of 1
                                        ' is written as '1' and one of 4.2 as '4.2'. Example: a
                                        ' width of 1500 and a height of 600, each with 2 edges,
                                        ' give (3000 + 1200) / 1000 = 4.2.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            ' Quantidade is sent as a quoted literal and converted
                                            ' by SQL Server to the column's type. Double.ToString
                                            ' follows the current culture's decimal separator, so
                                            ' the comma must become a dot first.
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        ' The edge quantity is stored. The price check below runs
                                        ' whichever quantity path was taken.
                                        Result = VerificaCmd.ExecuteNonQuery
                                    ElseIf Not GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString = "PRFD" Then
                                        ' Jobs whose code is "PRFD", and jobs whose type is
                                        ' "RINCÃO" in any letter case, keep their stored quantity.
                                        ' Their price is still checked and their VALOR recomputed
                                        ' below.
                                        If Not (New_Cd.ToUpper = "RINCÃO") Then
                                            ' Other jobs of this mode use the full perimeter.
                                            ' Example: a width of 1005 and a height of 703 give
                                            ' (2010 + 1406) / 1000 = 3.416.
                                            Quantidade = Math.Round(((CType(LarguraTextBox.Text, Double) * 2) + (CType(AlturaTextBox.Text, Double) * 2)) / 1000, 3, MidpointRounding.AwayFromZero)
                                            ' The width and height text is converted again here.
                                            ' An empty LarguraTextBox or AlturaTextBox cannot
                                            ' become a Double and throws, and the Catch ends the
                                            ' method. Example: a width of 300 and a height of 200
                                            ' give (600 + 400) / 1000 = 1.
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                            ' The database QUANTIDADE is now the rounded
                                            ' perimeter, while the grid still shows the quantity
                                            ' loaded earlier.
                                            Result = VerificaCmd.ExecuteNonQuery
                                        End If
                                    End If
                                    ' This runs for every MdCalculo "4" job, including PRFD and
                                    ' RINCÃO jobs whose quantity was left unchanged above.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork1.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd1.SelectedValue.ToString, Linha)

                                    ' The same three outcomes as in the weight and area branches:
                                    ' No recomputes VALOR, Yes writes the table price and then
                                    ' VALOR, and matching prices only recompute VALOR.
                                    If Preco_Work <> GridWork1.Rows(i).Cells.Item("PRECO").Value Then
                                        ' The stored price is converted to Decimal before
                                        ' rounding, so 7.125 shows as 7.13 under AwayFromZero,
                                        ' where rounding to even would give 7.12. The table price
                                        ' is rounded as a Double.
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & Math.Round(CType(GridWork1.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO. VALOR comes from it and the quantity
                                            ' now stored, which for PRFD and RINCÃO jobs is the
                                            ' quantity they already had.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes gives the edge job the table price, and VALOR
                                            ' follows from that price and the stored quantity.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    ' The same comma-to-dot replacement as in the other
                                                    ' Yes branches keeps the unquoted literal readable
                                                    ' by SQL Server.
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                ' VALOR is recomputed from the PRECO written just
                                                ' before it.
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices already match: only VALOR is refreshed for
                                        ' this edge job.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        ' The last statement of an edge row. Finally then closes
                                        ' the row's connection.
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                            End Select
                        Catch ex As Exception
                            ' This catches any error in the row: a failed text conversion, a
                            ' database error, or a null grid cell.
                            MessageBox.Show("Erro ao verificar modo de calculo do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' Exit Sub skips the remaining rows of this layer and all later
                            ' layers. Statements already run stay in the database, because each
                            ' one commits on its own with no transaction. A failure after a
                            ' QUANTIDADE update but before the VALOR update leaves the new
                            ' quantity next to the old VALOR.
                            Exit Sub
                        Finally
                            ' Finally runs on Exit Sub as well, so the row's connection is closed
                            ' on every path.
                            VerificaConn.Close()
                        End Try
                    Next
                End If
            ' Double glazing: the first layer, with its own quantities for BUTYL and SILICA, then
            ' the second layer.
            Case "VD"
                ' The first layer of a double glazing has to finish without error before its
                ' second layer is reached, because a failure in this loop ends the whole method.
                If GridWork1.RowCount > 0 Then
                    ' Each row follows the same order as in the "VS" block: MdCalculo lookup,
                    ' quantity update, price check, VALOR update.
                    For i As Integer = 0 To GridWork1.RowCount - 1
                        Try
                            ' A new connection for this row, closed in Finally whether the row
                            ' succeeds or fails.
                            VerificaConn = New SqlConnection(SqlStr_Work1)
                            VerificaCmd = New SqlCommand
                            ' The job code comes from the same GridWork1 row that supplies
                            ' CODAUTO, so the MdCalculo looked up and the row updated belong to
                            ' the same job.
                            VerificaCmd.Parameters.AddWithValue("@CODWORK", GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString)
                            VerificaCmd.Parameters.AddWithValue("@CODAUTO", GridWork1.Rows(i).Cells.Item("CODAUTO").Value.ToString)
                            ' The client code again selects the price table used for the MdCalculo
                            ' lookup.
                            VerificaCmd.Parameters.AddWithValue("@CLIENTE", Cod_ClienteTextBox.Text)
                            ' @LINHA is used only by the SILICA queries below. The VS block and
                            ' the second and third layer blocks never add it, so SILICA handling
                            ' cannot move there unless the parameter moves too.
                            VerificaCmd.Parameters.AddWithValue("@LINHA", If(Linha, String.Empty))
                            ' @PESO and @AREA carry the same form values as in the "VS" block. For
                            ' BUTYL and SILICA the area is read again from the text box through
                            ' Val further down rather than taken from @AREA.
                            VerificaCmd.Parameters.AddWithValue("@PESO", Peso_UnitTextBox.Text.Replace(",", "."))
                            VerificaCmd.Parameters.AddWithValue("@AREA", Area_UnitTextBox.Text.Replace(",", "."))
                            With VerificaCmd
                                .CommandType = CommandType.Text
                                ' The same price-table lookup as in the "VS" block. The MdCalculo
                                ' it returns decides which branch below runs for this job.
                                .CommandText = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE Codigo = @CODWORK AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CLIENTE)"
                                .Connection = VerificaConn
                            End With
                            ' Open runs before the first statement, so a connection failure here
                            ' leaves this row and all later rows unchanged.
                            VerificaConn.Open()
                            Result = VerificaCmd.ExecuteScalar
                            ' Codes other than "1", "3" and "4" fall through with nothing written
                            ' for this job, and no prompt.
                            Select Case Result
                                ' Weight-based jobs of the first layer behave as in the "VS"
                                ' block. The only difference is that the quantity UPDATE is run
                                ' through ExecuteScalar.
                                Case "1"
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = @PESO WHERE CODAUTO = @CODAUTO"
                                        .Connection = VerificaConn
                                    End With
                                    ' ExecuteScalar runs the UPDATE just as ExecuteNonQuery would.
                                    ' An UPDATE returns no result set, so Result becomes Nothing.
                                    Result = VerificaCmd.ExecuteScalar
                                    ' As in the VS block, the quantity passed is the one read when
                                    ' GridWork1 was filled.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork1.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd1.SelectedValue.ToString, Linha)
                                    ' The loaded PRECO of this first-layer job against its table
                                    ' price.
                                    If Preco_Work <> GridWork1.Rows(i).Cells.Item("PRECO").Value Then
                                        ' The same prompt as in the "VS" block, built from the
                                        ' GridWork1 row and priced against Vd1.
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork1.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps the stored PRECO and recomputes VALOR with
                                            ' the weight just written.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes stores the table price and then recomputes
                                            ' VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                ' The first-layer PRECO now holds the table price at
                                                ' full precision.
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: only VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Area-based jobs of the first layer. The quantity written depends
                                ' on the job code: BUTYL and SILICA scale the area by a
                                ' consumption value, and any other job takes the area as it is.
                                Case "3"
                                    ' The job code is upper-cased first, so "butyl" or "Silica"
                                    ' follow the same branches as the upper-case codes.
                                    Select Case GridWork1.Rows(i).Cells("CODWORK").Value.ToString.ToUpper
                                        ' Each branch of this Select only sets the UPDATE text.
                                        ' The statement runs once, after End Select, so every
                                        ' branch must leave a complete UPDATE in CommandText.
                                        Case "BUTYL"
                                            ' BUTYL: first the consumption per unit area is read,
                                            ' then the UPDATE text is built from it.
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                ' The BUTYL consumption per unit area comes from one
                                                ' fixed component row, the same for every line and
                                                ' client. If several rows share this code,
                                                ' ExecuteScalar takes the first column of the first
                                                ' row returned.
                                                .CommandText = "SELECT QUANTIDADE FROM COMPONENTES_VIDRO_DUPLO WHERE CODIGO = 'BUTYL'"
                                                ' If no BUTYL row exists, ExecuteScalar returns
                                                ' Nothing, which converts to 0 for Val_f2, and
                                                ' QUANTIDADE is then written as 0.
                                                .Connection = VerificaConn
                                            End With
                                            ' The BUTYL consumption is multiplied by the unit
                                            ' area. Example: a consumption of 0.35 and an area
                                            ' typed as "1,5" give a QUANTIDADE of 0.525.
                                            Dim Val_f2 As Double = VerificaCmd.ExecuteScalar
                                            ' This With only sets the UPDATE. It runs after End
                                            ' Select, together with the other area branches.
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                ' Val always reads a dot as the decimal separator,
                                                ' whatever the culture. So the area text gets the
                                                ' comma-to-dot replacement before Val, and the
                                                ' culture-formatted product gets it again before
                                                ' going into the SQL text.
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = " & (Val_f2 * Val(Area_UnitTextBox.Text.Replace(",", ".").ToString)).ToString.Replace(",", ".") & " WHERE CODAUTO = @CODAUTO"
                                                ' Val ignores spaces and stops at the first
                                                ' character it cannot read: an area text of "1,5 m2"
                                                ' becomes "1.5 m2" and then 1.5, while an empty box
                                                ' gives 0 and therefore a QUANTIDADE of 0.
                                                .Connection = VerificaConn
                                            End With
                                        ' SILICA consumption depends on the spacer products stored
                                        ' on the line, so it is read from DOCUMENTO_LN through
                                        ' @LINHA.
                                        Case "SILICA"
                                            ' SILICA: the line's product type is read first, then
                                            ' the spacer consumptions, then the UPDATE text is
                                            ' built.
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                ' The TPPROD stored on the line decides how many
                                                ' products add to the silica consumption; the
                                                ' TipoProd argument plays no part here. A "VT" call
                                                ' on a line stored as "VD" counts only CAIXADP.
                                                .CommandText = "SELECT TPPROD FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @LINHA"
                                                ' Linha reaches the database here through @LINHA,
                                                ' which only this first-layer block adds to its
                                                ' command.
                                                .Connection = VerificaConn
                                            End With
                                            Dim ResultVD As String = VerificaCmd.ExecuteScalar
                                            ' This Val_f2 is local to the SILICA case. The BUTYL
                                            ' case declares its own, so the two never share a
                                            ' value.
                                            Dim Val_f2 As Double = 0
                                            ' "VD" uses the silica consumption of the CAIXADP
                                            ' product alone, and "VT" adds that of the CAIXATRP
                                            ' product. Any other TPPROD, or no line found, leaves
                                            ' Val_f2 at 0, so QUANTIDADE is written as 0.
                                            Select Case ResultVD
                                                ' Double glazing: one spacer product.
                                                Case "VD"
                                                    With VerificaCmd
                                                        .CommandType = CommandType.Text
                                                        ' ISNULL makes a product with no CONS_SILICA value
                                                        ' count as 0 instead of returning a null.
                                                        .CommandText = "SELECT ISNULL(CONS_SILICA,0) FROM PRODUTOS WHERE CODIGO = (SELECT CAIXADP FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @LINHA)"
                                                        ' If the line has no CAIXADP, or its code matches no
                                                        ' PRODUTOS row, the SELECT returns no row,
                                                        ' ExecuteScalar gives Nothing and Val_f2 becomes 0.
                                                        .Connection = VerificaConn
                                                    End With
                                                    ' Val_f2 now holds the CAIXADP consumption, or 0.
                                                    Val_f2 = VerificaCmd.ExecuteScalar
                                                ' Triple glazing has two spacer products, and their
                                                ' consumptions are added.
                                                Case "VT"
                                                    ' The "VT" case repeats the "VD" query for CAIXADP
                                                    ' first, so that consumption is part of both
                                                    ' results.
                                                    With VerificaCmd
                                                        .CommandType = CommandType.Text
                                                        .CommandText = "SELECT ISNULL(CONS_SILICA,0) FROM PRODUTOS WHERE CODIGO = (SELECT CAIXADP FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @LINHA)"
                                                        .Connection = VerificaConn
                                                    End With
                                                    ' Val_f2 holds the CAIXADP consumption at this
                                                    ' point, before the CAIXATRP one is added to it.
                                                    Val_f2 = VerificaCmd.ExecuteScalar
                                                    With VerificaCmd
                                                        .CommandType = CommandType.Text
                                                        .CommandText = "SELECT ISNULL(CONS_SILICA,0) FROM PRODUTOS WHERE CODIGO = (SELECT CAIXATRP FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @LINHA)"
                                                        ' The second spacer is read from the CAIXATRP column
                                                        ' of the same line.
                                                        .Connection = VerificaConn
                                                    End With
                                                    ' The two consumptions are added before multiplying
                                                    ' by the area. Example: 0.2 for CAIXADP plus 0.3 for
                                                    ' CAIXATRP gives 0.5, and an area of 2 gives a
                                                    ' QUANTIDADE of 1.
                                                    Val_f2 += VerificaCmd.ExecuteScalar
                                            End Select
                                            ' The same formula as for BUTYL, with Val_f2 taken
                                            ' from the products. Example: TPPROD "VD", a
                                            ' CONS_SILICA of 0.5 and an area text of "2" give 0.5
                                            ' × 2 = 1, written as QUANTIDADE.
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = " & (Val_f2 * Val(Area_UnitTextBox.Text.Replace(",", ".").ToString)).ToString.Replace(",", ".") & " WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                        ' Any other area job takes the unit area as typed.
                                        Case Else
                                            ' Any other area job writes the unit area through
                                            ' @AREA, as in the "VS" block. Here too only the
                                            ' UPDATE text is set.
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = @AREA WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                    End Select

                                    ' This runs whichever UPDATE the Select above left in
                                    ' CommandText. BUTYL, SILICA and Case Else must each set
                                    ' CommandText. A branch that set nothing would run the last
                                    ' text assigned, which is the MdCalculo query or one of the
                                    ' SILICA queries.
                                    Result = VerificaCmd.ExecuteScalar
                                    ' The grid QUANTIDADE is still the value from fill time, not
                                    ' the one just written.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork1.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd1.SelectedValue.ToString, Linha)
                                    ' The loaded price of the area job against its table price.
                                    If Preco_Work <> GridWork1.Rows(i).Cells.Item("PRECO").Value Then
                                        ' The same prompt, with the stored price rounded as a
                                        ' Decimal and the table price as a Double.
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & Math.Round(CType(GridWork1.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO. VALOR uses the area, BUTYL or SILICA
                                            ' quantity just written.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes stores the table price before VALOR is
                                            ' recomputed.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    ' The full-precision table price is written as an
                                                    ' unquoted literal.
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed with the new
                                        ' area-derived quantity.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' The same edge and perimeter rules as in the VS block, writing to
                                ' DOCUMENTO_WORK_LN.
                                Case "4"
                                    ' Edge-based jobs of the first layer, with the same rules as
                                    ' in the "VS" block.
                                    Dim ArrestasLargura, ArrestasAltura As Double
                                    ' The language switch overwrites the form's msg field again
                                    ' for every edge job of this layer.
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
                                    ' The transformation type of this first-layer job, compared
                                    ' with msg just below.
                                    Dim New_Cd As String = Get_Tipo_Transformação(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString)

                                    ' msg was set just above from My.Settings.idioma and holds the
                                    ' previous value for unlisted languages.
                                    If New_Cd = msg Then
                                        ' The width and edge counts come from the same form fields
                                        ' as in the "VS" block.
                                        ArrestasLargura = CType(LarguraTextBox.Text, Double) * CType(NArestasLargNumericUpDown.Value.ToString, Double)
                                        ArrestasAltura = CType(AlturaTextBox.Text, Double) * CType(NArestasAltNumericUpDown.Value.ToString, Double)
                                        ' The same three-decimal rounding as in the "VS" block.
                                        Quantidade = Math.Round(((ArrestasLargura + ArrestasAltura) / 1000), 3, MidpointRounding.AwayFromZero)

                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        ' ExecuteScalar runs the edge UPDATE here, where the "VS"
                                        ' block used ExecuteNonQuery. The effect on the table is
                                        ' the same.
                                        Result = VerificaCmd.ExecuteScalar
                                    ElseIf Not GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString = "PRFD" Then
                                        ' Only a type that is not RINCÃO goes on to the perimeter
                                        ' formula.
                                        If Not (New_Cd.ToUpper = "RINCÃO") Then
                                            ' The full-perimeter formula, in millimetres divided
                                            ' by 1000 and rounded to three decimals.
                                            Quantidade = Math.Round(((CType(LarguraTextBox.Text, Double) * 2) + (CType(AlturaTextBox.Text, Double) * 2)) / 1000, 3, MidpointRounding.AwayFromZero)
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                            ' The perimeter quantity is now stored for this
                                            ' first-layer job.
                                            Result = VerificaCmd.ExecuteScalar
                                        End If
                                    End If
                                    ' This runs for PRFD and RINCÃO jobs as well, with their
                                    ' quantity unchanged.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork1.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd1.SelectedValue.ToString, Linha)
                                    ' Every edge job, recalculated or not, is checked against the
                                    ' table price.
                                    If Preco_Work <> GridWork1.Rows(i).Cells.Item("PRECO").Value Then
                                        ' The same prompt as for the other branches, built from
                                        ' GridWork1.
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & Math.Round(CType(GridWork1.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: only VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                            End Select
                        Catch ex As Exception
                            ' The same warning as in the other blocks. The message does not say
                            ' which job or layer failed.
                            MessageBox.Show("Erro ao verificar modo de calculo do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Finally
                            ' The row's connection is closed even when the Catch has just left the
                            ' method.
                            VerificaConn.Close()
                        End Try
                    Next
                End If
                ' Second layer: jobs in DOCUMENTO_WORK_LN_2, priced with Vd2. Area jobs here take
                ' the plain unit area, with no BUTYL or SILICA split.
                If GridWork2.RowCount > 0 Then
                    ' Second layer of a double glazing. Its rows are walked in grid order, like
                    ' the first.
                    For i As Integer = 0 To GridWork2.RowCount - 1
                        ' The Try covers one second-layer row, from lookup to VALOR.
                        Try
                            ' Like the first layer, each row gets its own connection, closed in
                            ' Finally.
                            VerificaConn = New SqlConnection(SqlStr_Work1)
                            ' A fresh command, so no first-layer parameter or text carries into
                            ' this loop.
                            VerificaCmd = New SqlCommand
                            ' The job code and CODAUTO come from GridWork2, so every statement of
                            ' this row targets DOCUMENTO_WORK_LN_2.
                            VerificaCmd.Parameters.AddWithValue("@CODWORK", GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString)
                            VerificaCmd.Parameters.AddWithValue("@CODAUTO", GridWork2.Rows(i).Cells.Item("CODAUTO").Value.ToString)
                            VerificaCmd.Parameters.AddWithValue("@CLIENTE", Cod_ClienteTextBox.Text)
                            ' No @LINHA is added here. None of this loop's statements reads the
                            ' order line.
                            VerificaCmd.Parameters.AddWithValue("@PESO", Peso_UnitTextBox.Text.Replace(",", "."))
                            VerificaCmd.Parameters.AddWithValue("@AREA", Area_UnitTextBox.Text.Replace(",", "."))
                            With VerificaCmd
                                .CommandType = CommandType.Text
                                ' The price-table lookup is the same as for the first layer. The
                                ' layer only changes which table is written and which control
                                ' prices the job.
                                .CommandText = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE Codigo = @CODWORK AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CLIENTE)"
                                .Connection = VerificaConn
                            End With
                            VerificaConn.Open()
                            ' MdCalculo for a second-layer job, chosen by its code and the
                            ' client's price table.
                            Result = VerificaCmd.ExecuteScalar
                            ' The same MdCalculo rule: codes other than "1", "3" and "4" leave the
                            ' row untouched.
                            Select Case Result
                                ' Weight-based jobs of the second layer.
                                Case "1"
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        ' The table is DOCUMENTO_WORK_LN_2 and CODAUTO comes from
                                        ' GridWork2, so the key and the table belong to the same
                                        ' layer.
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET QUANTIDADE = @PESO WHERE CODAUTO = @CODAUTO"
                                        .Connection = VerificaConn
                                    End With
                                    ' The count from the quantity UPDATE is not examined before
                                    ' pricing.
                                    Result = VerificaCmd.ExecuteScalar
                                    ' Vd2 is this layer's fourth argument. The quantity passed is
                                    ' the GridWork2 value from fill time.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork2.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd2.SelectedValue.ToString, Linha)
                                    ' The loaded GridWork2 price against the table price.
                                    If Preco_Work <> GridWork2.Rows(i).Cells.Item("PRECO").Value Then
                                        ' The prompt is built from the GridWork2 row, so the job
                                        ' description and stored price shown are those of the
                                        ' second layer.
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork2.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps the second-layer PRECO and recomputes its
                                            ' VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price into DOCUMENTO_WORK_LN_2.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    ' The full-precision table price for the second
                                                    ' layer is written before its VALOR is recomputed.
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: only the second-layer VALOR is
                                        ' refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Area-based jobs of the second layer. BUTYL or SILICA codes found
                                ' here are not treated specially: they get the plain unit area
                                ' like any other area job.
                                Case "3"
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        ' The second layer uses the same unit area as the first;
                                        ' the area is not split by layer.
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET QUANTIDADE = @AREA WHERE CODAUTO = @CODAUTO"
                                        .Connection = VerificaConn
                                    End With
                                    ' The second-layer area is now stored.
                                    Result = VerificaCmd.ExecuteScalar
                                    ' Priced with Vd2's selection and the quantity loaded into
                                    ' GridWork2.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork2.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd2.SelectedValue.ToString, Linha)
                                    ' The loaded second-layer price against the table price.
                                    If Preco_Work <> GridWork2.Rows(i).Cells.Item("PRECO").Value Then
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork2.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No: VALOR from the stored price and the area just
                                            ' written.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes: table price first, then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Edge-based jobs of the second layer, with the same language
                                ' switch and formulas as the first layer.
                                Case "4"
                                    Dim ArrestasLargura, ArrestasAltura As Double
                                    ' msg is overwritten once more, with the same value as for the
                                    ' first layer.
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
                                    ' The transformation type of the second-layer job, read
                                    ' through its own code.
                                    Dim New_Cd As String = Get_Tipo_Transformação(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString)

                                    ' The same exact comparison with msg as in the first layer.
                                    If New_Cd = msg Then
                                        ' Width, height and edge counts come from the same form
                                        ' fields as for the first layer, so every layer of the
                                        ' line gets the same edge quantity.
                                        ArrestasLargura = CType(LarguraTextBox.Text, Double) * CType(NArestasLargNumericUpDown.Value.ToString, Double)
                                        ' The same height and edge count as for the first layer.
                                        ArrestasAltura = CType(AlturaTextBox.Text, Double) * CType(NArestasAltNumericUpDown.Value.ToString, Double)
                                        Quantidade = Math.Round(((ArrestasLargura + ArrestasAltura) / 1000), 3, MidpointRounding.AwayFromZero)
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        ' The edge quantity is stored in DOCUMENTO_WORK_LN_2.
                                        Result = VerificaCmd.ExecuteScalar
                                    ElseIf Not GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString = "PRFD" Then
                                        ' RINCÃO types in the second layer also keep their
                                        ' quantity.
                                        If Not (New_Cd.ToUpper = "RINCÃO") Then
                                            ' The perimeter uses the same width and height as the
                                            ' first layer.
                                            Quantidade = Math.Round(((CType(LarguraTextBox.Text, Double) * 2) + (CType(AlturaTextBox.Text, Double) * 2)) / 1000, 3, MidpointRounding.AwayFromZero)
                                            ' The perimeter quantity goes to the second-layer
                                            ' table.
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                            Result = VerificaCmd.ExecuteScalar
                                        End If
                                    End If
                                    ' Every second-layer edge job is priced with Vd2, whether or
                                    ' not its quantity changed.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork2.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd2.SelectedValue.ToString, Linha)

                                    ' The loaded second-layer price against the table price.
                                    If Preco_Work <> GridWork2.Rows(i).Cells.Item("PRECO").Value Then
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & Math.Round(CType(GridWork2.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                            End Select
                        Catch ex As Exception
                            ' A failure in the second layer ends the method. First-layer updates
                            ' already made stay in the database.
                            MessageBox.Show("Erro ao verificar modo de calculo do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        Finally
                            ' The connection of the second-layer row is closed on every path.
                            VerificaConn.Close()
                        End Try
                    Next
                End If
            ' Triple glazing: the first layer with its own quantities for BUTYL and SILICA, then
            ' the second and third layers.
            Case "VT"
                ' Triple glazing, first layer. This loop is identical to the "VD" first-layer
                ' loop, including the BUTYL and SILICA handling.
                If GridWork1.RowCount > 0 Then
                    ' The first-layer rows are processed before any second- or third-layer row.
                    For i As Integer = 0 To GridWork1.RowCount - 1
                        Try
                            ' A new connection for each first-layer row.
                            VerificaConn = New SqlConnection(SqlStr_Work1)
                            VerificaCmd = New SqlCommand
                            ' The job code and key from the GridWork1 row pick the target row in
                            ' DOCUMENTO_WORK_LN.
                            VerificaCmd.Parameters.AddWithValue("@CODWORK", GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString)
                            VerificaCmd.Parameters.AddWithValue("@CODAUTO", GridWork1.Rows(i).Cells.Item("CODAUTO").Value.ToString)
                            ' The client code chooses the price table, as in the other blocks.
                            VerificaCmd.Parameters.AddWithValue("@CLIENTE", Cod_ClienteTextBox.Text)
                            ' Only the first layer's block adds @LINHA, which its SILICA branch
                            ' needs.
                            VerificaCmd.Parameters.AddWithValue("@LINHA", If(Linha, String.Empty))
                            ' The unit weight for the weight branch, with the same separator
                            ' replacement as before.
                            VerificaCmd.Parameters.AddWithValue("@PESO", Peso_UnitTextBox.Text.Replace(",", "."))
                            VerificaCmd.Parameters.AddWithValue("@AREA", Area_UnitTextBox.Text.Replace(",", "."))
                            With VerificaCmd
                                .CommandType = CommandType.Text
                                ' The same MdCalculo lookup as in the other blocks.
                                .CommandText = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE Codigo = @CODWORK AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CLIENTE)"
                                .Connection = VerificaConn
                            End With
                            ' The connection is opened once per row.
                            VerificaConn.Open()
                            Result = VerificaCmd.ExecuteScalar
                            ' The same three codes decide the quantity. Any other code leaves the
                            ' job as it is.
                            Select Case Result
                                ' Weight-based jobs of the first layer in triple glazing.
                                Case "1"
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = @PESO WHERE CODAUTO = @CODAUTO"
                                        .Connection = VerificaConn
                                    End With
                                    ' The quantity UPDATE runs here through ExecuteScalar.
                                    Result = VerificaCmd.ExecuteScalar
                                    ' Priced with Vd1, the first layer's control.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork1.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd1.SelectedValue.ToString, Linha)
                                    ' The loaded price against the table price.
                                    If Preco_Work <> GridWork1.Rows(i).Cells.Item("PRECO").Value Then
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork1.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Area-based jobs of the first layer in triple glazing.
                                Case "3"
                                    ' The same BUTYL and SILICA handling as in the VD block. Only
                                    ' CommandText is set, and the UPDATE runs after End Select.
                                    Select Case GridWork1.Rows(i).Cells("CODWORK").Value.ToString.ToUpper
                                        ' BUTYL: the same fixed consumption row as in the "VD"
                                        ' block.
                                        Case "BUTYL"
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "SELECT QUANTIDADE FROM COMPONENTES_VIDRO_DUPLO WHERE CODIGO = 'BUTYL'"
                                                .Connection = VerificaConn
                                            End With
                                            ' A missing BUTYL row gives Nothing, which converts to
                                            ' 0.
                                            Dim Val_f2 As Double = VerificaCmd.ExecuteScalar

                                            ' The BUTYL quantity is the consumption times the area
                                            ' read through Val.
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = " & (Val_f2 * Val(Area_UnitTextBox.Text.Replace(",", ".").ToString)).ToString.Replace(",", ".") & " WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                        ' SILICA: the spacer consumptions follow the line's stored
                                        ' TPPROD.
                                        Case "SILICA"
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                ' The stored product type of the line, read through
                                                ' @LINHA.
                                                .CommandText = "SELECT TPPROD FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @LINHA"
                                                .Connection = VerificaConn
                                            End With
                                            ' A missing line gives Nothing, which matches no Case
                                            ' below.
                                            Dim ResultVD As String = VerificaCmd.ExecuteScalar
                                            ' The SILICA consumption starts at 0 and stays 0 when
                                            ' no Case matches.
                                            Dim Val_f2 As Double = 0
                                            ' TPPROD comes from the stored line. A line stored as
                                            ' "VD" here counts only CAIXADP, even inside the "VT"
                                            ' block.
                                            Select Case ResultVD
                                                ' TPPROD "VD": the CAIXADP consumption alone.
                                                Case "VD"
                                                    With VerificaCmd
                                                        .CommandType = CommandType.Text
                                                        .CommandText = "SELECT ISNULL(CONS_SILICA,0) FROM PRODUTOS WHERE CODIGO = (SELECT CAIXADP FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @LINHA)"
                                                        .Connection = VerificaConn
                                                    End With
                                                    Val_f2 = VerificaCmd.ExecuteScalar
                                                ' TPPROD "VT": the CAIXADP consumption first, then
                                                ' the CAIXATRP one added to it.
                                                Case "VT"
                                                    With VerificaCmd
                                                        .CommandType = CommandType.Text
                                                        .CommandText = "SELECT ISNULL(CONS_SILICA,0) FROM PRODUTOS WHERE CODIGO = (SELECT CAIXADP FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @LINHA)"
                                                        .Connection = VerificaConn
                                                    End With
                                                    ' Val_f2 now holds the CAIXADP consumption only.
                                                    Val_f2 = VerificaCmd.ExecuteScalar
                                                    With VerificaCmd
                                                        .CommandType = CommandType.Text
                                                        .CommandText = "SELECT ISNULL(CONS_SILICA,0) FROM PRODUTOS WHERE CODIGO = (SELECT CAIXATRP FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @LINHA)"
                                                        .Connection = VerificaConn
                                                    End With
                                                    ' The CAIXATRP consumption is added to the CAIXADP
                                                    ' one. A NULL CONS_SILICA counts as 0 through
                                                    ' ISNULL.
                                                    Val_f2 += VerificaCmd.ExecuteScalar
                                            End Select

                                            ' The SILICA quantity is the summed consumption times
                                            ' the area. An area that Val reads as 0 writes 0.
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = " & (Val_f2 * Val(Area_UnitTextBox.Text.Replace(",", ".").ToString)).ToString.Replace(",", ".") & " WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With

                                        ' Any other area job gets the unit area through @AREA.
                                        Case Else
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = @AREA WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                    End Select

                                    ' This runs the UPDATE chosen by the Select above.
                                    Result = VerificaCmd.ExecuteScalar
                                    ' The grid QUANTIDADE is still the value from fill time.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork1.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd1.SelectedValue.ToString, Linha)
                                    ' The loaded first-layer price against the table price.
                                    If Preco_Work <> GridWork1.Rows(i).Cells.Item("PRECO").Value Then
                                        ' The same prompt as in the "VD" block.
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & Math.Round(CType(GridWork1.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Edge-based jobs of the first layer in triple glazing.
                                Case "4"
                                    Dim ArrestasLargura, ArrestasAltura As Double
                                    ' The same language switch, writing msg once more.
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
                                    ' The edge type is compared with msg below exactly as in the
                                    ' VS block.
                                    Dim New_Cd As String = Get_Tipo_Transformação(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString)

                                    ' The edge branch is taken only when the type matches msg
                                    ' exactly.
                                    If New_Cd = msg Then
                                        ' Width times its edge count, from the form.
                                        ArrestasLargura = CType(LarguraTextBox.Text, Double) * CType(NArestasLargNumericUpDown.Value.ToString, Double)
                                        ArrestasAltura = CType(AlturaTextBox.Text, Double) * CType(NArestasAltNumericUpDown.Value.ToString, Double)
                                        Quantidade = Math.Round(((ArrestasLargura + ArrestasAltura) / 1000), 3, MidpointRounding.AwayFromZero)
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        ' The edge quantity is stored through ExecuteScalar.
                                        Result = VerificaCmd.ExecuteScalar
                                    ElseIf Not GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString = "PRFD" Then
                                        ' RINCÃO types keep their stored quantity.
                                        If Not (New_Cd.ToUpper = "RINCÃO") Then
                                            ' The full-perimeter formula, as in the other blocks.
                                            Quantidade = Math.Round(((CType(LarguraTextBox.Text, Double) * 2) + (CType(AlturaTextBox.Text, Double) * 2)) / 1000, 3, MidpointRounding.AwayFromZero)
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                            ' The perimeter quantity is stored.
                                            Result = VerificaCmd.ExecuteScalar
                                        End If
                                    End If
                                    ' Every edge job is priced with Vd1.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork1.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd1.SelectedValue.ToString, Linha)

                                    ' The loaded price against the table price.
                                    If Preco_Work <> GridWork1.Rows(i).Cells.Item("PRECO").Value Then
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork1.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & Math.Round(CType(GridWork1.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                            End Select
                        Catch ex As Exception
                            MessageBox.Show("Erro ao verificar modo de calculo do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' Exit Sub here skips both the second-layer and the third-layer loops
                            ' below.
                            Exit Sub
                        Finally
                            ' The first-layer row's connection is closed.
                            VerificaConn.Close()
                        End Try
                    Next
                End If
                ' Second layer of triple glazing: DOCUMENTO_WORK_LN_2 with Vd2 and no sealant
                ' split.
                If GridWork2.RowCount > 0 Then
                    ' Second layer of a triple glazing, processed only after every first-layer row
                    ' has succeeded.
                    For i As Integer = 0 To GridWork2.RowCount - 1
                        Try
                            VerificaConn = New SqlConnection(SqlStr_Work1)
                            ' A fresh command for each second-layer row.
                            VerificaCmd = New SqlCommand
                            ' The job code and CODAUTO come from GridWork2, so this loop writes
                            ' only DOCUMENTO_WORK_LN_2.
                            VerificaCmd.Parameters.AddWithValue("@CODWORK", GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString)
                            VerificaCmd.Parameters.AddWithValue("@CODAUTO", GridWork2.Rows(i).Cells.Item("CODAUTO").Value.ToString)
                            VerificaCmd.Parameters.AddWithValue("@CLIENTE", Cod_ClienteTextBox.Text)
                            ' The same weight and area text as for the first layer. The second
                            ' layer has no separate dimensions.
                            VerificaCmd.Parameters.AddWithValue("@PESO", Peso_UnitTextBox.Text.Replace(",", "."))
                            VerificaCmd.Parameters.AddWithValue("@AREA", Area_UnitTextBox.Text.Replace(",", "."))
                            With VerificaCmd
                                .CommandType = CommandType.Text
                                ' The same price-table lookup, keyed by this job's code.
                                .CommandText = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE Codigo = @CODWORK AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CLIENTE)"
                                .Connection = VerificaConn
                            End With
                            ' The connection for this second-layer row.
                            VerificaConn.Open()
                            Result = VerificaCmd.ExecuteScalar
                            ' The MdCalculo of the second-layer job chooses the branch.
                            Select Case Result
                                Case "1"
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        ' Unit weight for the second layer goes to
                                        ' DOCUMENTO_WORK_LN_2.
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET QUANTIDADE = @PESO WHERE CODAUTO = @CODAUTO"
                                        .Connection = VerificaConn
                                    End With
                                    ' The count is not examined before pricing.
                                    Result = VerificaCmd.ExecuteScalar
                                    ' Vd2 with the GridWork2 quantity from fill time.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork2.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd2.SelectedValue.ToString, Linha)
                                    ' The loaded second-layer price against the table price.
                                    If Preco_Work <> GridWork2.Rows(i).Cells.Item("PRECO").Value Then
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork2.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Area-based jobs of the second layer take the plain unit area.
                                Case "3"
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET QUANTIDADE = @AREA WHERE CODAUTO = @CODAUTO"
                                        .Connection = VerificaConn
                                    End With
                                    ' The area is stored in DOCUMENTO_WORK_LN_2.
                                    Result = VerificaCmd.ExecuteScalar
                                    ' Priced with Vd2 and the quantity loaded into GridWork2.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork2.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd2.SelectedValue.ToString, Linha)
                                    ' The loaded price against the table price.
                                    If Preco_Work <> GridWork2.Rows(i).Cells.Item("PRECO").Value Then
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork2.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Edge-based jobs of the second layer in triple glazing.
                                Case "4"
                                    Dim ArrestasLargura, ArrestasAltura As Double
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
                                    ' The transformation type of the second-layer job.
                                    Dim New_Cd As String = Get_Tipo_Transformação(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString)

                                    ' The exact comparison with msg chooses the edge formula.
                                    If New_Cd = msg Then
                                        ' The same width and edge count as the first layer.
                                        ArrestasLargura = CType(LarguraTextBox.Text, Double) * CType(NArestasLargNumericUpDown.Value.ToString, Double)
                                        ArrestasAltura = CType(AlturaTextBox.Text, Double) * CType(NArestasAltNumericUpDown.Value.ToString, Double)
                                        Quantidade = Math.Round(((ArrestasLargura + ArrestasAltura) / 1000), 3, MidpointRounding.AwayFromZero)
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        ' The edge quantity is stored in DOCUMENTO_WORK_LN_2.
                                        Result = VerificaCmd.ExecuteScalar
                                    ElseIf Not GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString = "PRFD" Then
                                        ' RINCÃO types keep their quantity.
                                        If Not (New_Cd.ToUpper = "RINCÃO") Then
                                            ' The same perimeter as the first layer.
                                            Quantidade = Math.Round(((CType(LarguraTextBox.Text, Double) * 2) + (CType(AlturaTextBox.Text, Double) * 2)) / 1000, 3, MidpointRounding.AwayFromZero)
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                            Result = VerificaCmd.ExecuteScalar
                                        End If
                                    End If
                                    ' Every second-layer edge job is priced with Vd2.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork2.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd2.SelectedValue.ToString, Linha)

                                    ' The loaded price against the table price.
                                    If Preco_Work <> GridWork2.Rows(i).Cells.Item("PRECO").Value Then
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork2.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & Math.Round(CType(GridWork2.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                            End Select
                        Catch ex As Exception
                            MessageBox.Show("Erro ao verificar modo de calculo do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' Exit Sub here also skips the third layer, so its jobs stay as
                            ' loaded.
                            Exit Sub
                        Finally
                            ' The second-layer row's connection is closed.
                            VerificaConn.Close()
                        End Try
                    Next
                End If
                ' Third layer: jobs in DOCUMENTO_WORK_LN_3, priced with Vd3, with the same unit
                ' weight, unit area and edge rules as the second layer.
                If GridWork3.RowCount > 0 Then
                    ' The third-layer rows are reached only after both earlier layers have
                    ' finished without error.
                    For i As Integer = 0 To GridWork3.RowCount - 1
                        ' The Try covers one third-layer row.
                        Try
                            ' A new connection for each third-layer row, closed in Finally.
                            VerificaConn = New SqlConnection(SqlStr_Work1)
                            ' A fresh command, so no parameter from an earlier layer carries over.
                            VerificaCmd = New SqlCommand
                            ' The job code and CODAUTO come from GridWork3, so every statement of
                            ' this row targets DOCUMENTO_WORK_LN_3.
                            VerificaCmd.Parameters.AddWithValue("@CODWORK", GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString)
                            VerificaCmd.Parameters.AddWithValue("@CODAUTO", GridWork3.Rows(i).Cells.Item("CODAUTO").Value.ToString)
                            ' The same client price table as for the other layers.
                            VerificaCmd.Parameters.AddWithValue("@CLIENTE", Cod_ClienteTextBox.Text)
                            ' The same unit weight and area text as for the other layers.
                            VerificaCmd.Parameters.AddWithValue("@PESO", Peso_UnitTextBox.Text.Replace(",", "."))
                            VerificaCmd.Parameters.AddWithValue("@AREA", Area_UnitTextBox.Text.Replace(",", "."))
                            With VerificaCmd
                                .CommandType = CommandType.Text
                                ' The same MdCalculo lookup, keyed by the third-layer job code.
                                .CommandText = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE Codigo = @CODWORK AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CLIENTE)"
                                .Connection = VerificaConn
                            End With
                            ' The connection is opened once for this row.
                            VerificaConn.Open()
                            Result = VerificaCmd.ExecuteScalar
                            ' Codes other than "1", "3" and "4" leave the third-layer job
                            ' unchanged.
                            Select Case Result
                                ' Weight-based jobs of the third layer.
                                Case "1"
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        ' The third layer's unit weight goes to
                                        ' DOCUMENTO_WORK_LN_3, keyed by the GridWork3 CODAUTO.
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET QUANTIDADE = @PESO WHERE CODAUTO = @CODAUTO"
                                        .Connection = VerificaConn
                                    End With
                                    Result = VerificaCmd.ExecuteScalar
                                    ' Vd3 is this layer's fourth argument. The quantity is the
                                    ' GridWork3 value from fill time.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork3.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd3.SelectedValue.ToString, Linha)
                                    ' The loaded third-layer price against the table price.
                                    If Preco_Work <> GridWork3.Rows(i).Cells.Item("PRECO").Value Then
                                        ' The prompt shows the GridWork3 job's description and
                                        ' stored price.
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork3.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes the third-layer VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    ' The table price is written to DOCUMENTO_WORK_LN_3
                                                    ' before its VALOR is recomputed.
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Area-based jobs of the third layer take the plain unit area,
                                ' with no BUTYL or SILICA split.
                                Case "3"
                                    With VerificaCmd
                                        .CommandType = CommandType.Text
                                        ' The third layer uses the same unit area as the other
                                        ' layers.
                                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET QUANTIDADE = @AREA WHERE CODAUTO = @CODAUTO"
                                        .Connection = VerificaConn
                                    End With
                                    ' The area is stored in DOCUMENTO_WORK_LN_3.
                                    Result = VerificaCmd.ExecuteScalar
                                    ' Priced with Vd3 and the quantity loaded into GridWork3.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork3.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd3.SelectedValue.ToString, Linha)
                                    ' The loaded price against the table price.
                                    If Preco_Work <> GridWork3.Rows(i).Cells.Item("PRECO").Value Then
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & _
                                                                 Math.Round(CType(GridWork3.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                                ' Edge-based jobs of the third layer, with the same rules as the
                                ' other layers.
                                Case "4"
                                    Dim ArrestasLargura, ArrestasAltura As Double
                                    ' The same language switch, writing msg for the last time in
                                    ' this method.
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
                                    ' The transformation type of the third-layer job.
                                    Dim New_Cd As String = Get_Tipo_Transformação(GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString)

                                    ' The exact comparison with msg chooses the edge formula.
                                    If New_Cd = msg Then
                                        ' The same width and edge count as the other layers.
                                        ArrestasLargura = CType(LarguraTextBox.Text, Double) * CType(NArestasLargNumericUpDown.Value.ToString, Double)
                                        ArrestasAltura = CType(AlturaTextBox.Text, Double) * CType(NArestasAltNumericUpDown.Value.ToString, Double)
                                        Quantidade = Math.Round(((ArrestasLargura + ArrestasAltura) / 1000), 3, MidpointRounding.AwayFromZero)
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        ' The edge quantity is stored in DOCUMENTO_WORK_LN_3.
                                        Result = VerificaCmd.ExecuteScalar
                                    ElseIf Not GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString = "PRFD" Then
                                        ' RINCÃO types keep their quantity in the third layer too.
                                        If Not (New_Cd.ToUpper = "RINCÃO") Then
                                            ' The perimeter uses the same width and height as the
                                            ' other layers.
                                            Quantidade = Math.Round(((CType(LarguraTextBox.Text, Double) * 2) + (CType(AlturaTextBox.Text, Double) * 2)) / 1000, 3, MidpointRounding.AwayFromZero)
                                            With VerificaCmd
                                                .CommandType = CommandType.Text
                                                .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET QUANTIDADE = '" & Quantidade.ToString.Replace(",", ".") & "' WHERE CODAUTO = @CODAUTO"
                                                .Connection = VerificaConn
                                            End With
                                            ' The perimeter quantity is stored.
                                            Result = VerificaCmd.ExecuteScalar
                                        End If
                                    End If
                                    ' This runs for PRFD and RINCÃO jobs of the third layer as
                                    ' well.
                                    Preco_Work = Verifica_Preco_Trabalhos(GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString, GridWork3.Rows(i).Cells.Item("QUANTIDADE").Value, GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString, Vd3.SelectedValue.ToString, Linha)

                                    ' The loaded third-layer price against the table price.
                                    If Preco_Work <> GridWork3.Rows(i).Cells.Item("PRECO").Value Then
                                        Select Case (MessageBox.Show("O preço deste trabalho está diferente do preço de tabela." & vbLf & vbCr & vbLf & vbCr & Get_Descricao_Trabalho(GridWork3.Rows(i).Cells.Item("CODWORK").Value.ToString) & vbLf & vbCr & vbLf & vbCr & "Preço inserido : " & Math.Round(CType(GridWork3.Rows(i).Cells.Item("Preco").Value, Decimal), 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & "Preço de tabela : " & Math.Round(Preco_Work, 2, MidpointRounding.AwayFromZero).ToString & " " & SimbMoeda & " " & vbLf & vbCr & vbLf & vbCr & "Deseja actualizar o preço  inserido?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question))
                                            ' No keeps PRECO and recomputes VALOR.
                                            Case Windows.Forms.DialogResult.No
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                            ' Yes writes the table price and then VALOR.
                                            Case Else
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET  PRECO = " & Preco_Work.ToString.Replace(",", ".") & "  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                                With VerificaCmd
                                                    .CommandType = CommandType.Text
                                                    .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                                    .Connection = VerificaConn
                                                End With
                                                Result = VerificaCmd.ExecuteNonQuery
                                        End Select
                                    Else
                                        ' The prices match: VALOR is refreshed for the last layer.
                                        With VerificaCmd
                                            .CommandType = CommandType.Text
                                            .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR = PRECO * QUANTIDADE  WHERE CODAUTO = @CODAUTO"
                                            .Connection = VerificaConn
                                        End With
                                        Result = VerificaCmd.ExecuteNonQuery
                                    End If
                            End Select
                        Catch ex As Exception
                            ' Earlier layers' updates stay in the database when the third layer
                            ' fails.
                            MessageBox.Show("Erro ao verificar modo de calculo do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' Exit For leaves this last loop. Nothing follows it, so the method
                            ' ends just as with Exit Sub in the other blocks.
                            Exit For
                        Finally
                            ' The connection is closed on Exit For as well as on normal
                            ' completion.
                            VerificaConn.Close()
                        End Try
                    Next
                End If
        End Select
    End Sub

End Class
