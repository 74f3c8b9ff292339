' Computes the unit price of a glass-processing job for a document line, and lets the user flag or
' unflag the open document as in litigation ("contencioso"). The price path first reads the job's
' type and calculation mode from the customer's price table in NEW_TRANSFORM_CB. It then takes
' either a profile price (job PRFD) or a price from the product's thickness band. The user is
' prompted when the thickness or the price is missing, and surcharges and discounts are applied
' last. The methods share form-level state: QtTrab, ValorTrb and Preco_Trabalho, plus form
' controls such as Cod_ClienteTextBox, the size boxes, AgravamentosCheckBox, Vd1 and
' CodigoTextBox2.
Imports System.Data.Sql
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports BrirobexComponents
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Trabalhos"

    ''' <summary>
    ''' Returns the per-unit price of job CodWorks for the customer in Cod_ClienteTextBox and
    ''' product CodProd, and also stores it in Preco_Trabalho. On any database error in its three
    ''' Try blocks it shows a warning and returns 0 early, skipping the surcharge and discount
    ''' steps.
    ''' </summary>
    Private Function Verifica_Preco_Trabalhos(ByVal CodWorks As String, ByVal QuantTrb As Integer, ByVal CodOrc As String, ByVal CodProd As String, ByVal CodLinha As Integer)

        ' QtTrab is reset on every call, before any early return can happen.
        QtTrab = 0

        ' A single connection object serves every query block below; each block opens it and its
        ' Finally closes it, so the next block can call Open again.
        Dim myConnection As SqlConnection = Nothing
        Dim myCommand As SqlCommand
        Dim read As SqlDataReader

        Dim valor_trabalho As Double
        Dim calculomedidas As Integer
        Dim Str As String = My.Settings.BrirobexConnectionString
        Dim DataReader As SqlDataReader
        Dim TipoTr As String

        ' Both sizes are rounded up to a whole number, then to the next multiple of ten. For example,
        ' 1234 becomes 1240 and 1230 stays 1230. An empty box gives Val 0, which stays 0.
        Dim LarguraTrb As String = Math.Ceiling(Val(LarguraTextBox.Text.Replace(",", ".")))
        Dim AlturaTrb As String = Math.Ceiling(Val(AlturaTextBox.Text.Replace(",", ".")))

        ' A one-digit size also works: "7" drops to "", Val("") is 0, and 0 + 1 & "0" gives "10".
        If LarguraTrb.Substring(LarguraTrb.Length - 1, 1) <> "0" Then
            LarguraTrb = (Val(LarguraTrb.Substring(0, LarguraTrb.Length - 1)) + 1) & "0"
        End If

        If AlturaTrb.Substring(AlturaTrb.Length - 1, 1) <> "0" Then
            AlturaTrb = (Val(AlturaTrb.Substring(0, AlturaTrb.Length - 1)) + 1) & "0"
        End If

        Try

            myConnection = New SqlClient.SqlConnection(Str)
            myCommand = New SqlClient.SqlCommand

            With myCommand
                .CommandType = CommandType.Text
                ' The customer's TB_PRECOS selects which price table's NEW_TRANSFORM_CB row
                ' applies. If no row matches, ExecuteScalar gives Nothing, which the next
                ' statement turns into "" so the Select Case below never works on a null.
                .CommandText = "SELECT TipoTR FROM NEW_TRANSFORM_CB WHERE Codigo = @CodWorks AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente)"
                .Parameters.AddWithValue("@CodWorks", CodWorks.ToString)
                .Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                .Connection = myConnection
            End With

            myConnection.Open()

            TipoTr = myCommand.ExecuteScalar
            If TipoTr Is Nothing Then TipoTr = ""

        Catch ex As Exception

            MessageBox.Show("Erro ao verificar tipo de transformação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return 0

        Finally
            myConnection.Close()
        End Try

        ' CORTE, DOBRAGEM and MONTAGEM read nothing more here. Any other type, including "" when
        ' no header row matched, loads MdCalculo into calculomedidas.
        Select Case TipoTr.ToString.ToUpper

            Case "CORTE"


            Case "DOBRAGEM"


            Case "MONTAGEM"

            Case Else

                Try 'Verifica como calcular o trabalho
                    myCommand = New SqlClient.SqlCommand
                    With myCommand
                        .CommandType = CommandType.Text
                        .CommandText = "SELECT MdCalculo FROM NEW_TRANSFORM_CB WHERE Codigo = @CodWorks AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente)"
                        .Parameters.AddWithValue("@CodWorks", CodWorks.ToString)
                        .Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                        .Connection = myConnection
                    End With
                    myConnection.Open()
                    ' With no matching row, ExecuteScalar returns Nothing, which converts to 0. A
                    ' failed conversion or query is caught and returns 0.
                    calculomedidas = myCommand.ExecuteScalar
                Catch ex As Exception

                    MessageBox.Show("Erro ao verificar modo de cálculo do trabalho da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return 0

                Finally
                    myConnection.Close()
                End Try


        End Select

        Try
            'Estrutura

            myCommand = New SqlClient.SqlCommand
            ' PRFD jobs are priced by profile: the document line code selects cod_perfil in
            ' PERFIL_VD_DOCUMENTO, and that profile's Preco in the customer's TBPRECOS_LN table is
            ' the price.
            If CodWorks = "PRFD" Then 'PRFD

                myCommand.CommandType = CommandType.Text
                myCommand.CommandText = "SELECT cod_perfil FROM PERFIL_VD_DOCUMENTO WHERE Codigo = @CodLinha"
                myCommand.Parameters.AddWithValue("@CodLinha", CodLinha.ToString)
                myCommand.Connection = myConnection
                myConnection.Open()

                Dim CodigoPerfil As String = myCommand.ExecuteScalar

                ' The command object is reused, so parameters accumulate; @CodLinha stays attached
                ' even though the new query text does not reference it.
                With myCommand
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT Preco FROM TBPRECOS_LN WHERE CodProduto = @CodPerfil and id_cb = (select tb_precos from clientes where codigo_manual = @CodCliente)"
                    .Parameters.AddWithValue("@CodPerfil", CodigoPerfil.ToString)
                    .Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                    .Connection = myConnection
                End With

                valor_trabalho = myCommand.ExecuteScalar

            Else

                Dim CategoriaProduto As String

                myCommand.CommandType = CommandType.Text
                ' A null Categoria is read as 'Vidro Float'. With no product row, CategoriaProduto
                ' is Nothing and the Case Else branch runs.
                myCommand.CommandText = "SELECT top(1) Isnull(Categoria,'Vidro Float') from Produtos where codigo = @CodProd"
                myCommand.Parameters.AddWithValue("@CodProd", CodProd.ToString)
                myCommand.Connection = myConnection

                myConnection.Open()

                CategoriaProduto = myCommand.ExecuteScalar

                Dim EspessuraVidroCorte As Double = 0

                ' Both branches reuse the @CodProd parameter already on the command. Laminated
                ' glass sums its layers, with nulls counted as 0, so 4 + 0.76 + 4 gives 8.76;
                ' every other category uses Espessura alone.
                Select Case CategoriaProduto

                    Case "Vidro Laminado"

                        myCommand.CommandType = CommandType.Text
                        myCommand.CommandText = "SELECT top(1) isnull(Espessura,0) + isnull(Pelicula,0) + isnull(Espessura2,0) from Produtos where codigo = @CodProd order by espessura"
                        myCommand.Connection = myConnection

                        EspessuraVidroCorte = myCommand.ExecuteScalar

                    Case Else

                        myCommand.CommandType = CommandType.Text
                        myCommand.CommandText = "SELECT top(1) isnull(Espessura,0) from Produtos where codigo = @CodProd order by espessura"
                        myCommand.Connection = myConnection

                        EspessuraVidroCorte = myCommand.ExecuteScalar

                End Select

                ' A thickness of zero means none is known. The EspessuraVidro dialog asks for one,
                ' and on OK the value is used and saved to PRODUTOS with a dot decimal separator
                ' so SQL parses it. On Cancel the thickness stays 0.
                If EspessuraVidroCorte.ToString.Replace(",", ".") = 0 Then

                    Dim T1 As New EspessuraVidro(CodProd)

                    If T1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        EspessuraVidroCorte = T1.TextBox1.Text
                        Executa_Query_Sem_Retorno_Sem_OK("UPDATE PRODUTOS SET ESPESSURA = " & EspessuraVidroCorte.ToString.Replace(",", ".") & " WHERE CODIGO = '" & CodProd.ToString.Replace("'", "''") & "'", "", "Erro ao actualizar espessura do vidro na ficha do artigo!")
                    End If
                    T1.Dispose()

                End If

                ' A numeric ValorTrb overrides any table lookup. "NADA", "" or non-numeric text
                ' falls through to the thickness bands.
                If ValorTrb <> "NADA" And ValorTrb <> "" And IsNumeric(ValorTrb) = True Then

                    valor_trabalho = ValorTrb

                Else


                    Dim Str1 As String = My.Settings.BrirobexConnectionString
                    Dim conn1 = New SqlConnection(Str1)
                    ' The bands are loaded for this job header, the customer's price table and the
                    ' product's category, sorted by Espessura_Min, so the loop tests the thinnest
                    ' band first.
                    Dim da1 As New SqlDataAdapter("SELECT * FROM NEW_TRANSFORM_LN WHERE CODIGOCB = (SELECT ID FROM NEW_TRANSFORM_CB WHERE CODIGO = @CodWorks AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente) AND CATEGORIA = (SELECT TOP(1) CATEGORIA FROM PRODUTOS WHERE CODIGO = @CodProd)) ORDER BY Espessura_Min", conn1)
                    da1.SelectCommand.Parameters.AddWithValue("@CodWorks", CodWorks.ToString)
                    da1.SelectCommand.Parameters.AddWithValue("@CodCliente", Cod_ClienteTextBox.Text)
                    da1.SelectCommand.Parameters.AddWithValue("@CodProd", CodProd.ToString)
                    Dim ds1 As New DataSet

                    Dim dr1 As DataRow

                    da1.Fill(ds1, "NEW_TRANSFORM_LN")

                    Dim PrecoPedido As Boolean = False


                    ' Example with bands 3–6 at 10 and 8–12 at 15. Thickness 6 equals the first
                    ' band's maximum and gives 10. Thickness 7 skips the first band, is below 8
                    ' and opens the PrecoTrans dialog, where Cancel gives 0. Thickness 13 matches
                    ' neither band, so the loop ends with valor_trabalho still 0.
                    For Each dr1 In ds1.Tables("NEW_TRANSFORM_LN").Rows

                        If CDbl(EspessuraVidroCorte.ToString.Replace(",", ".")) < CDbl(dr1("Espessura_Min").ToString.Replace(",", ".")) Then

                            Dim T1 As New PrecoTrans(EspessuraVidroCorte, CodProd, CodWorks)

                            PrecoPedido = True

                            If T1.ShowDialog = Windows.Forms.DialogResult.OK Then
                                valor_trabalho = T1.TextBox1.Text
                            Else
                                valor_trabalho = 0
                            End If
                            T1.Dispose()

                            Exit For

                        ElseIf CDbl(EspessuraVidroCorte.ToString.Replace(",", ".")) = CDbl(dr1("Espessura_Min").ToString.Replace(",", ".")) Then

                            valor_trabalho = dr1("Valor").ToString
                            Exit For


                        ElseIf CDbl(EspessuraVidroCorte.ToString.Replace(",", ".")) = CDbl(dr1("Espessura_Max").ToString.Replace(",", ".")) Then

                            valor_trabalho = dr1("Valor").ToString
                            Exit For

                        ElseIf CDbl(EspessuraVidroCorte.ToString.Replace(",", ".")) > CDbl(dr1("Espessura_Min").ToString.Replace(",", ".")) And CDbl(EspessuraVidroCorte.ToString.Replace(",", ".")) < CDbl(dr1("Espessura_Max").ToString.Replace(",", ".")) Then

                            valor_trabalho = dr1("Valor").ToString
                            Exit For

                        End If

                    Next

                    ' This runs when no band matched, when there are no bands, or when a matched
                    ' band's Valor is 0, and no dialog was shown yet. BUTYL and SILICA stay at 0;
                    ' every other job asks the user for a price.
                    If valor_trabalho = 0 And Not PrecoPedido Then

                        Select Case CodWorks.ToUpper

                            Case "BUTYL", "SILICA"
                                valor_trabalho = 0

                            Case Else
                                Dim T1 As New PrecoTrans(EspessuraVidroCorte, CodProd, CodWorks)

                                If T1.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    valor_trabalho = T1.TextBox1.Text
                                Else
                                    valor_trabalho = 0
                                End If
                                T1.Dispose()

                        End Select


                    End If

                End If

            End If

        Catch ex As Exception

            ' The warning path returns 0 directly, leaving Preco_Trabalho unchanged.
            MessageBox.Show("Erro ao verificar preço do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            valor_trabalho = 0
            Return 0

        Finally
            myConnection.Close()
        End Try

        ' A surcharge applies only when Verifica_Agrava_Works, the form's AgravamentosCheckBox and
        ' Get_Agrava_Trabalho for this job are all true. It is computed from the category of Vd1's
        ' selected product and the price so far.
        If Verifica_Agrava_Works() = True And AgravamentosCheckBox.Checked = True Then

            If Get_Agrava_Trabalho(CodWorks) = True Then
                valor_trabalho = Calcular_AGR_Work(GetCategoria(Vd1.SelectedValue), valor_trabalho)
            End If

        End If

        ' In fixed-price mode, Calcula_Desconto_Sobre_Works returns a replacement price, used only
        ' when above 0. Otherwise it is a percentage: 20 on a price of 50 gives 50 - 50*20/100 =
        ' 40.
        If Verifica_Preco_Fixo_Desconto(CodWorks, Cod_ClienteTextBox.Text) = True Then

            If Calcula_Desconto_Sobre_Works(CodWorks, Cod_ClienteTextBox.Text) > 0 Then
                valor_trabalho = Calcula_Desconto_Sobre_Works(CodWorks, Cod_ClienteTextBox.Text)
            End If
        Else
            Dim desc As Double = Calcula_Desconto_Sobre_Works(CodWorks, Cod_ClienteTextBox.Text)

            If desc > 0 Then
                valor_trabalho = valor_trabalho - (((valor_trabalho) * desc) / 100)
            End If

        End If

        ' Preco_Trabalho keeps the last successfully computed price for other form code to read.
        Preco_Trabalho = valor_trabalho

        Return valor_trabalho

    End Function



    ''' <summary>
    ''' Sets CONTENCIOSO = 1 on the DOCUMENTO_CB header with this code. Single quotes are doubled
    ''' because the code is concatenated into the SQL text. The function returns 0 whatever the
    ''' update's outcome.
    ''' </summary>
    Private Function Marcar_Doc_Contencioso(ByVal CodDocumento As String)

        Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET CONTENCIOSO = 1 WHERE CODIGO = '" & Replace(CodDocumento, "'", "''") & "'", "", "Erro ao marcar documento de contencioso!")

        Return 0
    End Function

    ''' <summary>
    ''' Mirror of Marcar_Doc_Contencioso that clears the flag back to 0, with the same quote
    ''' doubling and a constant return of 0.
    ''' </summary>
    Private Function DESMarcar_Doc_Contencioso(ByVal CodDocumento As String)

        Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET CONTENCIOSO = 0 WHERE CODIGO = '" & Replace(CodDocumento, "'", "''") & "'", "", "Erro ao desmarcar documento de contencioso!")

        Return 0
    End Function

    ''' <summary>
    ''' Order of checks: licence validity, then a Yes/No confirmation, then the option password for
    ''' "MarcaDocContencioso". When the stored option equals SimpleCrypt("NADA") the action runs at
    ''' once; otherwise the OptionPWD dialog must return OK. Both paths write a log line with user,
    ''' date, time and form title before updating.
    ''' </summary>
    Private Sub MarcaDocumentoEmContenciosoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcaDocumentoEmContenciosoToolStripMenuItem.Click

        ' The numeric value of Verifica_Validade_Licensa must be negative to continue; 0 or more
        ' stops the action here.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' Chr(10) & Chr(13) split the confirmation message over two lines.
        If MessageBox.Show("Vai marcar o documento " & CodigoTextBox2.Text & " como contencioso." & Chr(10) & Chr(13) & "Deseja continuar ?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            If GetOptionPWD("MarcaDocContencioso") = SimpleCrypt("NADA") Then

                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Marcar documento em contencioso " & CodigoTextBox2.Text)


                Marcar_Doc_Contencioso(CodigoTextBox2.Text)
                MessageBox.Show("Documento " & CodigoTextBox2.Text & " marcado como contencioso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                Dim T As New OptionPWD("MarcaDocContencioso", "Digite o código de segurança :")

                If T.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Marcar documento em contencioso " & CodigoTextBox2.Text)

                    Marcar_Doc_Contencioso(CodigoTextBox2.Text)
                    MessageBox.Show("Documento " & CodigoTextBox2.Text & " marcado como contencioso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


            End If


        End If


    End Sub

    ''' <summary>
    ''' Same sequence as the mark handler, but it checks the "DesmarcaDocContencioso" option and
    ''' clears the flag instead of setting it.
    ''' </summary>
    Private Sub DesmarcarDocumentoDeContenciosoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarDocumentoDeContenciosoToolStripMenuItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If MessageBox.Show("Vai desmarcar o documento " & CodigoTextBox2.Text & " do contencioso." & Chr(10) & Chr(13) & "Deseja continuar ?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            If GetOptionPWD("DesmarcaDocContencioso") = SimpleCrypt("NADA") Then

                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Desmarcar documento em contencioso " & CodigoTextBox2.Text)


                DESMarcar_Doc_Contencioso(CodigoTextBox2.Text)
                MessageBox.Show("Documento " & CodigoTextBox2.Text & " desmarcado do contencioso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                Dim T As New OptionPWD("DesmarcaDocContencioso", "Digite o código de segurança :")

                If T.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Desmarcar documento em contencioso " & CodigoTextBox2.Text)

                    DESMarcar_Doc_Contencioso(CodigoTextBox2.Text)
                    MessageBox.Show("Documento " & CodigoTextBox2.Text & " desmarcado do contencioso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


            End If


        End If
    End Sub

    ''' <summary>
    ''' Reads the job's DESCRICAO from the customer's price table. Both the job code and the
    ''' customer code are quote-doubled because they are concatenated into the SQL text.
    ''' </summary>
    Private Function Get_Descricao_Trabalho(ByVal CodWorkk As String)
        Return Executa_Query_Retorna_Scalar_String("SELECT DESCRICAO FROM NEW_TRANSFORM_CB where CODIGO = '" & Replace(CodWorkk, "'", "''") & "' AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "')", "", "Erro ao verificar descrição do trabalho!", " ")
    End Function

#End Region

End Class
