' Recalculates and zeroes the prices on a document's lines, unlocks a document left marked as
' being edited, marks a document as paid, and handles a few small form events of the Documentos
' form. All database work opens a fresh SqlConnection from My.Settings.BrirobexConnectionString
' and changes the DOCUMENTO_LN lines, their work and surcharge tables, or the DOCUMENTO_CB header.
' After a price change, the handlers call Actualiza_Linhas, then Calcula_Totais_Documento, then
' Carrega_Linhas, in that order, so the header totals and the grid reflect the new line values.
' Messages come from the shared msg field, chosen by My.Settings.idioma; a language not listed
' leaves msg with its previous text.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Math
Imports BrirobexComponents
Imports Microsoft.Reporting.WinForms
Imports System.Data
Imports System.Threading.Thread


Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "RECALCULO DE PREÇOS"

    ''' <summary>
    ''' Puts one discount percentage on every line of the document whose header id is in
    ''' Codigo_AutoTextBox, then rebuilds each line's total from its pricing mode. First, the old
    ''' discount is added back: PRECO_TOTAL + DESCONTOS restores the pre-discount total, DESCONTO_1
    ''' becomes VDesco, and DESCONTO_2 and DESCONTO_3 are cleared. Each line is then repriced by
    ''' mode 1 (weight), 2 (quantity), 3 (area) or 4 (perimeter). Lines with any other mode keep
    ''' only the restored total. Example, mode 3: PRECO_M2 10, AREA 2.5, VDesco 10 gives total 25,
    ''' DESCONTOS 2.5, PRECO_TOTAL 22.5 plus the line's work value.
    ''' </summary>
    Private Sub Aplica_Desconto_Preco_Vidro(VDesco As Double)
        Dim conn As SqlConnection = Nothing
        Dim cmdtempo As SqlCommand
        Dim Retval As Integer = 0
        Dim connectionString As String = My.Settings.BrirobexConnectionString

        Try
            conn = New SqlConnection(connectionString)
            cmdtempo = New SqlCommand()
            cmdtempo.CommandType = CommandType.Text
            ' The comma is swapped for a dot because VDesco is formatted with the current culture,
            ' and SQL needs a dot as the decimal separator. 12,5 becomes 12.5. The @Codigo
            ' parameter added next stays on cmdtempo and is reused by the VAT update at the end.
            cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET DESCONTO_1=" & VDesco.ToString.Replace(",", ".") & ",DESCONTO_2=0,DESCONTO_3=0,PRECO_TOTAL=PRECO_TOTAL+DESCONTOS WHERE CODIGO = @Codigo"
            cmdtempo.Parameters.AddWithValue("@Codigo", Me.Codigo_AutoTextBox.Text)
            cmdtempo.Connection = conn
            conn.Open()
            Retval = cmdtempo.ExecuteNonQuery
            Dim connectionString1 As String = My.Settings.BrirobexConnectionString
            Dim cmccarvao As New SqlConnection(connectionString1)
            ' The lines are read only after the first update, so each row already carries the new
            ' DESCONTO_1. The adapter opens and closes its own connection during Fill, separate
            ' from conn.
            Dim daCarvao As New SqlDataAdapter("SELECT * FROM DOCUMENTO_LN WHERE CODIGO = @Codigo", cmccarvao)
            daCarvao.SelectCommand.Parameters.AddWithValue("@Codigo", Me.Codigo_AutoTextBox.Text)
            Dim dsCarvao As New DataSet
            Dim dra As DataRow
            daCarvao.Fill(dsCarvao, "DOCUMENTO_LN")
            For Each dra In dsCarvao.Tables("DOCUMENTO_LN").Rows
                ' Modo_Calculo is a String and the Case labels are Integers, so VB converts the
                ' string to a number for each comparison.
                Dim Modo_Calculo As String = GetModoCalculo(dra.Item("COD_PROD").ToString())
                ' VTrabs is the line's work total and is added after the discount, so the discount
                ' never reduces the work charges.
                Dim VTrabs As Double = ValorTotalTrabalhos(dra.Item("CODIGO_AUTO").ToString())
                Select Case Modo_Calculo
                    Case 1
                        'Calcula Pçco_Total baseado no peso
                        cmdtempo.CommandType = CommandType.Text
                        ' The total is rebuilt from scratch from the unit price and the line
                        ' weight, so the result does not depend on the restored PRECO_TOTAL.
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET PRECO_TOTAL=((PRECO_M2*peso_tl)) WHERE CODIGO_AUTO = " & dra.Item("CODIGO_AUTO").ToString()
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery
                        'Aplica Desco sobre Pçco_Total
                        cmdtempo.CommandType = CommandType.Text
                        ' DESCONTOS must be computed here, while PRECO_TOTAL is still
                        ' undiscounted. If the next statement ran first, the stored discount would
                        ' be taken from the already reduced total.
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET DESCONTOS=(PRECO_total*DESCONTO_1/100) WHERE CODIGO_auto = " & dra.Item("CODIGO_AUTO").ToString()
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery
                        cmdtempo.CommandType = CommandType.Text
                        ' Only the discounted goods value is rounded to 2 decimals, and VTrabs is
                        ' added after rounding. Example: 33.333 less 10% is 29.9997, which rounds
                        ' to 30.00 before the work value is added.
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET PRECO_TOTAL=(ROUND(PRECO_TOTAL-(PRECO_total*DESCONTO_1/100),2)+" & VTrabs.ToString.Replace(",", ".") & ") WHERE CODIGO_AUTO = " & dra.Item("CODIGO_AUTO").ToString()
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery
                    Case 2
                        cmdtempo.CommandType = CommandType.Text
                        ' Same three steps as mode 1, but the total is priced per unit of
                        ' QUANTIDADE.
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET PRECO_TOTAL=((PRECO_M2*QUANTIDADE)) WHERE CODIGO_AUTO = " & dra.Item("CODIGO_AUTO").ToString()
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery
                        cmdtempo.CommandType = CommandType.Text
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET DESCONTOS=(PRECO_total*DESCONTO_1/100) WHERE CODIGO_auto = " & dra.Item("CODIGO_AUTO").ToString()
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery
                        cmdtempo.CommandType = CommandType.Text
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET PRECO_TOTAL=(ROUND(PRECO_TOTAL-(PRECO_total*DESCONTO_1/100),2)+" & VTrabs.ToString.Replace(",", ".") & ") WHERE CODIGO_AUTO = " & dra.Item("CODIGO_AUTO").ToString()
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery
                    Case 3
                        cmdtempo.CommandType = CommandType.Text
                        ' Same three steps, with the total priced per unit of AREA.
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET PRECO_TOTAL=((PRECO_M2*AREA)) WHERE CODIGO_AUTO = " & dra.Item("CODIGO_AUTO").ToString()
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery
                        cmdtempo.CommandType = CommandType.Text
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET DESCONTOS=(PRECO_total*DESCONTO_1/100) WHERE CODIGO_auto = " & dra.Item("CODIGO_AUTO").ToString()
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery
                        cmdtempo.CommandType = CommandType.Text
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET PRECO_TOTAL=(ROUND(PRECO_TOTAL-(PRECO_total*DESCONTO_1/100),2)+" & VTrabs.ToString.Replace(",", ".") & ") WHERE CODIGO_AUTO = " & dra.Item("CODIGO_AUTO").ToString()
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery
                    Case 4
                        'Calcula Peço
                        cmdtempo.CommandType = CommandType.Text
                        ' Mode 4 charges by perimeter. For example, LARGURA 1 and ALTURA 0.5 give
                        ' 3. DESCONTO_1 is applied per unit to PRECO_M2, with no rounding, and
                        ' DESCONTOS is recalculated from the undiscounted perimeter total.
                        cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET DESCONTOS=(PRECO_M2*((LARGURA*2)+(ALTURA*2))*DESCONTO_1/100),PRECO_TOTAL=((PRECO_M2-(PRECO_M2*DESCONTO_1/100))*((LARGURA*2)+(ALTURA*2)))+" & VTrabs.ToString.Replace(",", ".") & "  WHERE CODIGO_AUTO = " & dra.Item("CODIGO_AUTO").ToString()
                        ' This single statement sets both columns, and SQL Server reads every
                        ' column on the right from the row before the update. So DESCONTOS and
                        ' PRECO_TOTAL both use the original PRECO_M2.
                        cmdtempo.Connection = conn
                        Retval = cmdtempo.ExecuteNonQuery

                End Select
            Next
            'Actualiza IVA
            cmdtempo.CommandType = CommandType.Text
            ' VAT is recalculated for every line of the document, including lines whose mode was
            ' not handled above. It uses the @Codigo parameter still attached from the first
            ' command. Example: PRECO_TOTAL 100 at TAXA_IVA 23 gives VALOR_IVA 23.
            cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET VALOR_IVA=round(PRECO_TOTAL*TAXA_IVA/100,2) WHERE CODIGO = @Codigo"
            cmdtempo.Connection = conn
            Retval = cmdtempo.ExecuteNonQuery

        Catch ex As Exception
            ' The updates run without a transaction, so statements that finished before an error
            ' stay applied.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Erro ao aplicar desconto às linhas!"
                Case "fr-FR"
                    msg = "Erro ao aplicar desconto às linhas!"
                Case "en-EN"
                    msg = "Error applying discount!"
                Case "pt-PT"
                    msg = "Erro ao aplicar desconto às linhas!"
                Case "es-ES"
                    msg = "Error al aplicar descuento a las linheas!"
            End Select
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' 99999 marks failure, so the Finally block skips the success message and the refresh.
            ' ExecuteNonQuery only returns row counts, which do not reach this value in normal
            ' use.
            Retval = 99999
        Finally
            ' The connection is closed on both paths. The refresh below runs only after success
            ' and opens its own connections.
            conn.Close()
            If Retval <> 99999 Then
                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "Desconto aplicado às linhas com sucesso!"
                    Case "fr-FR"
                        msg = "Desconto aplicado às linhas com sucesso!"
                    Case "en-EN"
                        msg = "Discount applyed sucefully!"
                    Case "pt-PT"
                        msg = "Desconto aplicado às linhas com sucesso!"
                    Case "es-ES"
                        msg = "Descuento aplicado a las lineas con éxito!"
                End Select
                MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Actualiza_Linhas()
                Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
                Try
                    ' A failure while reloading the grid is ignored, so the success message
                    ' already shown is not followed by an error.
                    Carrega_Linhas(Me.Codigo_AutoTextBox.Text)
                Catch

                End Try

            End If
        End Try

    End Sub

#End Region

    Private Sub DesbloquearDocumentoAbertoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesbloquearDocumentoAbertoToolStripMenuItem.Click
        ' InEditCheck returns Nothing when there is nothing to act on, "_legacy" for the case
        ' handled here, and any other value to show the warning about closing the document on
        ' every workstation.
        Dim CodDocAberto As String = InEditCheck(False)

        If Not IsNothing(CodDocAberto) Then
            If CodDocAberto = "_legacy" Then

                ' When the stored option password for DesbloqueiaDocAberto equals
                ' SimpleCrypt("NADA"), the security-code prompt is skipped. Otherwise the
                ' OptionPWD dialog must return OK first. Both branches log the action, ask for
                ' confirmation and run the same update.
                If GetOptionPWD("DesbloqueiaDocAberto") = SimpleCrypt("NADA") Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Desbloquear Documento Aberto" & CodigoTextBox2.Text)
                    If MessageBox.Show("Atenção, só deverá efectuar este passo caso o documento bloqueado não esteja aberto por nenhum utilizador!" & vbCrLf & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Dim conn As SqlConnection = Nothing
                        Dim cmdtempo As SqlCommand
                        Dim Retval As String = String.Empty
                        Dim connectionString As String = My.Settings.BrirobexConnectionString
                        Try
                            conn = New SqlConnection(connectionString)
                            cmdtempo = New SqlCommand()
                            cmdtempo.CommandType = CommandType.Text
                            ' Setting INEDIT to 0 clears the edit lock on the header whose
                            ' document code is in CodigoTextBox2. Any user still holding that
                            ' document open is not told.
                            cmdtempo.CommandText = "UPDATE DOCUMENTO_CB SET INEDIT = 0 WHERE CODIGO = @Codigo"
                            cmdtempo.Parameters.AddWithValue("@Codigo", CodigoTextBox2.Text)
                            cmdtempo.Connection = conn
                            conn.Open()
                            ' The UPDATE returns no result set, so the value read here is not
                            ' used. Reaching the next line means the statement ran without error.
                            Retval = cmdtempo.ExecuteScalar
                            MessageBox.Show("Documento desbloqueado", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Catch ex As Exception
                            MessageBox.Show("Erro ao desbloquear documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Finally
                            conn.Close()
                        End Try
                    End If
                Else
                    Dim PWD As New OptionPWD("DesbloqueiaDocAberto", "Digite o código de segurança :")
                    If PWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Desbloquear Documento Aberto" & CodigoTextBox2.Text)
                        If MessageBox.Show("Atenção, só deverá efectuar este passo caso o documento bloqueado não esteja aberto por nenhum utilizador!" & vbCrLf & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim conn As SqlConnection = Nothing
                            Dim cmdtempo As SqlCommand
                            Dim Retval As String = String.Empty
                            Dim connectionString As String = My.Settings.BrirobexConnectionString
                            Try
                                conn = New SqlConnection(connectionString)
                                cmdtempo = New SqlCommand()
                                cmdtempo.CommandType = CommandType.Text
                                cmdtempo.CommandText = "UPDATE DOCUMENTO_CB SET INEDIT = 0 WHERE CODIGO = @Codigo"
                                cmdtempo.Parameters.AddWithValue("@Codigo", CodigoTextBox2.Text)
                                cmdtempo.Connection = conn
                                conn.Open()
                                Retval = cmdtempo.ExecuteScalar
                                MessageBox.Show("Documento desbloqueado", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Catch ex As Exception
                                MessageBox.Show("Erro ao desbloquear documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Finally
                                conn.Close()
                            End Try
                        End If
                    End If
                End If

            Else
                MessageBox.Show("Certifique-se que o documento está fechado em todos os postos." & vbCrLf & "Aguarde 1 minuto e abra, novamente, o documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Function Desbloqueia_Doc_aberto(CodDocAberto As String)

    End Function

    Private Function Get_FS_Paga_por_Defeito()
        ' Reads the FS_PAGA flag from CONFIGURACOES and converts it to Boolean. This tells whether
        ' a document counts as paid by default.
        Return CBool(Executa_Query_Retorna_Scalar_Boolean_No_ErrorMsg("SELECT FS_PAGA FROM CONFIGURACOES", "", "Erro ao verificar documento pago por defeito!", False))
    End Function

    Private Sub Marca_Doc_Pago(CodDoc As String)
        ' Marks the header as settled and clears its pending amount. Single quotes are doubled so
        ' a code such as A'B becomes 'A''B' and stays inside the SQL literal.
        Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET LIQUIDADO = 1, VPENDENTE=0 WHERE CODIGO = '" & Replace(CodDoc, "'", "''") & "'", "", "Erro ao marcar documento pago!")
    End Sub

    Private Sub EstadoDoDocumentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EstadoDoDocumentoToolStripMenuItem.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Estado Documento " & CodigoTextBox2.Text)
        ' Nrow is the selected row index kept by the form. Its CodDoc cell is passed as the only
        ' argument when the EstadoOrdem child form opens.
        Principal.AddChildFormArgs(GetType(EstadoOrdem), sender, New Object() {DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString}, True, Nothing)
    End Sub

    Private Sub Quant_SegurancaTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Quant_SegurancaTextBox.KeyPress
        ' Only digit keys and control keys such as Backspace reach the box. Any other typed
        ' character is discarded by setting Handled.
        If "0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Zeroes every price, discount, value and VAT column on the lines of the document whose header
    ''' CODIGO equals CodDocZ, then zeroes the linked work lines and surcharges. The header code is
    ''' resolved to its CODIGO_AUTO in a subquery. Lines with a GroupedExternalCodeHeaderId are left
    ''' untouched in every statement.
    ''' </summary>
    Private Sub Atribui_Linhas_Valor_Zero(CodDocZ As String)
        Dim conn As SqlConnection = Nothing
        Dim cmdtempo As SqlCommand
        Dim Retval As String = String.Empty
        Dim connectionString As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlConnection(connectionString)
            cmdtempo = New SqlCommand()
            cmdtempo.CommandType = CommandType.Text
            cmdtempo.CommandText = "UPDATE DOCUMENTO_LN SET PRECO_M2 = 0," &
                                    "PRECO_UNIT = 0," &
                                    "PRECO_TOTAL = 0," &
                                    "DESCONTO_1 = 0," &
                                    "DESCONTO_2 = 0," &
                                    "DESCONTO_3 = 0," &
                                    " DESCONTOS = 0," &
                                    " VALOR1 = 0," &
                                    "VALOR2 = 0," &
                                    "VALOR3 = 0," &
                                    "PRECOBASE=0," &
                                    "VALOR_IVA=0," &
                                    "VALORCXDP=0," &
                                    "VALORCXTP=0," &
                                    "PRECOMANUAL=1" &
                                    " WHERE CODIGO = (" &
                                    "SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = @CodDoc) AND GroupedExternalCodeHeaderId IS NULL"
            ' A Nothing code is sent as an empty string, so the parameter always has a value. All
            ' five statements below reuse this parameter.
            cmdtempo.Parameters.AddWithValue("@CodDoc", If(CodDocZ, String.Empty))
            cmdtempo.Connection = conn
            conn.Open()
            Retval = cmdtempo.ExecuteNonQuery

            cmdtempo.CommandType = CommandType.Text
            ' The same line selection as the first update is repeated for each related table. The
            ' lines are picked by document and grouping, not by price, so running this after the
            ' prices are zeroed still finds them.
            cmdtempo.CommandText = "UPDATE DOCUMENTO_WORK_LN SET VALOR=0,PRECO=0 WHERE " &
                                   "CODLINHADOCUMENTO IN ( SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE " &
                                             "CODIGO = (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = @CodDoc) AND GroupedExternalCodeHeaderId IS NULL)"
            cmdtempo.Connection = conn
            Retval = cmdtempo.ExecuteNonQuery

            cmdtempo.CommandType = CommandType.Text
            cmdtempo.CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET VALOR=0,PRECO=0 WHERE " &
                                   "CODLINHADOCUMENTO IN ( SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE " &
                                             "CODIGO = (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = @CodDoc) AND GroupedExternalCodeHeaderId IS NULL)"
            cmdtempo.Connection = conn
            Retval = cmdtempo.ExecuteNonQuery

            cmdtempo.CommandType = CommandType.Text
            cmdtempo.CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET VALOR=0,PRECO=0 WHERE " &
                                   "CODLINHADOCUMENTO IN ( SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE " &
                                             "CODIGO = (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = @CodDoc) AND GroupedExternalCodeHeaderId IS NULL)"
            cmdtempo.Connection = conn
            Retval = cmdtempo.ExecuteNonQuery

            cmdtempo.CommandType = CommandType.Text
            ' Surcharges are linked to lines through their CODIGO column, not CODLINHADOCUMENTO as
            ' in the work tables.
            cmdtempo.CommandText = "UPDATE AGRAVAMENTOS_LINHA SET VALOR=0 WHERE " &
                                   "CODIGO IN ( SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE " &
                                             "CODIGO = (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = @CodDoc) AND GroupedExternalCodeHeaderId IS NULL)"
            cmdtempo.Connection = conn
            Retval = cmdtempo.ExecuteNonQuery

        Catch ex As Exception
            ' The error is only reported. Statements that already ran remain applied, and the
            ' caller still goes on to refresh the totals and the grid.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Erro ao atribuir valor zero às linhas!"
                Case "fr-FR"
                    msg = "Erro ao atribuir valor zero às linhas!"
                Case "en-EN"
                    msg = "Erro ao atribuir valor zero às linhas!"
                Case "pt-PT"
                    msg = "Erro ao atribuir valor zero às linhas!"
                Case "es-ES"
                    msg = "Error al asignar un valor cero a las líneas!"
            End Select
            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub btnVZeroLinhas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVZeroLinhas.Click
        ' A licence result of 0 or more stops the action before anything else is checked.
        Dim dias_gratis As String = CStr(Verifica_Validade_Licensa())
        If Val(dias_gratis) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If

        ' An issued document cannot have its lines zeroed, so the handler returns here.
        If isDocumentIssued(Me.Codigo_AutoTextBox.Text) Then
            Exit Sub
        End If
        Select Case My.Settings.idioma
            Case "it-IT"
                msg = "Atenção, a função de atribuir valor zero a todas as linhas é irreversível!" & vbCrLf & "Para voltar atrás terá de recalcular o valor das linhas uma a uma." & vbCrLf & "Deseja continuar ?"
            Case "fr-FR"
                msg = "Atenção, a função de atribuir valor zero a todas as linhas é irreversível!" & vbCrLf & "Para voltar atrás terá de recalcular o valor das linhas uma a uma." & vbCrLf & "Deseja continuar ?"
            Case "en-EN"
                msg = "Attention, the function of assigning zero value to all lines is irreversible!" & vbCrLf & "To go back will have to recalculate the value of the rows one by one." & vbCrLf & "Do you wish to continue ?"
            Case "pt-PT"
                msg = "Atenção, a função de atribuir valor zero a todas as linhas é irreversível!" & vbCrLf & "Para voltar atrás terá de recalcular o valor das linhas uma a uma." & vbCrLf & "Deseja continuar ?"
            Case "es-ES"
                msg = "Atención, la función de asignación de valor cero a todas las líneas es irreversible!" & vbCrLf & "Para volver tendrá que volver a calcular el valor de las líneas de una en una." & vbCrLf & "Desea continuar ?"
        End Select
        If MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' The zeroing is keyed by the document code in CodigoTextBox2, while the refresh calls
        ' below use the header id in Codigo_AutoTextBox. Both must refer to the same open
        ' document.
        Call Atribui_Linhas_Valor_Zero(CodigoTextBox2.Text)
        Call Actualiza_Linhas()
        Call Calcula_Totais_Documento(Me.Codigo_AutoTextBox.Text, Me.Cod_ClienteTextBox.Text)
        Call Carrega_Linhas(Me.Codigo_AutoTextBox.Text)
        ' The toolbar button is clicked programmatically once the lines and totals have been
        ' reloaded.
        ToolStripButton4.PerformClick()

    End Sub

End Class
