' Holds the database code behind the profile drawing form for one document line. Actualizar_Perfil
' turns the four quantity and measure pairs into a length in metres and prices that length with
' the customer's PRFD price or discount. It checks available stock and then, in one SQL Server
' transaction, rewrites the drawing row, the PRFD rows of three work-line tables and the product
' stock. It reads CodLinhaDocumento, TipoDoc, QuantVD, CodiCliente and Desconto_Cruzetas_C, which
' are set elsewhere in the class. The remaining functions are single-value lookups. Each one opens
' its own connection, runs one scalar query, shows a message box if it fails and then returns its
' starting value.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.SuperGrid
Imports GarvaNix
Imports BrirobexComponents

Imports ADODB

Partial Public Class Draw_Perfil
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Saves the edited drawing for line CodLinhaDocumento, reprices its PRFD work lines and
    ''' rebooks the profile stock. Returns True when the stock check stops it, and after a database
    ''' error, which it shows in a message; False once saved.
    ''' </summary>
    Private Function Actualizar_Perfil(ByVal Quant_Inicial As String)
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim oTrans As SqlTransaction = Nothing

        ' The length in metres is the sum of quantity times measure for the four pairs, divided by
        ' 1000 and rounded to 3 decimals away from zero. For example, A = 2 × "1500 mm" and B = 2
        ' × "800 mm", with C and D at 0, gives (3000 + 1600) / 1000 = 4.6. The " mm" suffix is
        ' stripped, and CDbl parses with the current culture. Every box must hold a number,
        ' because this runs before the Try.
        Dim QuantidadeAtual As Double = Math.Round(((CDbl(Me.Quant_ATextBox.Text) * CDbl(Me.Med_ATextBox.Text.Replace(" mm", ""))) + (CDbl(Me.Quant_BTextBox.Text) * CDbl(Me.Med_BTextBox.Text.Replace(" mm", ""))) + (CDbl(Me.Quant_CTextBox.Text) * CDbl(Me.Med_CTextBox.Text.Replace(" mm", ""))) + (CDbl(Me.Quant_DTextBox.Text) * CDbl(Me.Med_DTextBox.Text.Replace(" mm", "")))) / 1000, 3, MidpointRounding.AwayFromZero)
        Dim Qtd_Atualizada As Double = QuantidadeAtual

        ' The base unit price of the selected profile for this customer. The discount rules below
        ' can replace it or lower it.
        Dim Preco As Double = CDbl(Get_Preco_Produto(Me.Cod_PerfilComboBox.SelectedValue, CInt(Me.CodiCliente), False))
        Dim Precoc As Double = Preco
        ' With a fixed PRFD price for the customer, the helper's value is used as the price
        ' itself. Otherwise the same helper's value is treated as a percentage off the base price.
        If (Verifica_Preco_Fixo_Desconto("PRFD", Me.CodiCliente) = True) Then
            Precoc = CDbl(Calcula_Desconto_Sobre_Works("PRFD", Me.CodiCliente))
            Preco = Precoc
        Else
            ' Percentage case: a base price of 10 with DescW 15 gives 10 - 1.5 = 8.5. A DescW of 0
            ' or below leaves the base price unchanged.
            Dim DescW As Double = CDbl(Calcula_Desconto_Sobre_Works("PRFD", Me.CodiCliente))
            If DescW > 0 Then
                Precoc = Precoc - ((Precoc * DescW) / 100)
                Preco = Precoc
            End If
        End If

        ' The line value is not rounded. For example, 4.6 m × 8.5 gives 39.1.
        Dim Valor As Double = QuantidadeAtual * Preco
        Dim Connection As String = My.Settings.BrirobexConnectionString
        Dim Corte_Recto, Corte_Incl As String
        Corte_Recto = String.Empty
        Corte_Incl = String.Empty

        ' Available stock for the profile is read before the transaction opens, as a string that
        ' the check below converts with CDbl.
        Dim QuantPerfil As String = GetPerfilDisponivel(CStr(Me.Cod_PerfilComboBox.SelectedValue))
        Dim QuantPerfilTotal As String = GetPerfilFisico(CStr(Me.Cod_PerfilComboBox.SelectedValue))
        Dim QuantInicial As String = Quant_Inicial

        ' Available stock plus the quantity booked before is compared with the new total booked
        ' (length times line quantity). On a shortage the function returns
        ' True and writes nothing. Document types not listed here skip the check.
        Select Case TipoDoc
            Case "3", "4", "5", "6"

                ' The stock needed is the unit length times the line quantity QuantVD, rounded to
                ' 3 decimals. Val needs a dot decimal, so commas are swapped first. For example,
                ' with 3.0 available, 4.6 booked before, a length of 4.6 and QuantVD "2", the need
                ' is 9.2. Since 3.0 + 4.6 = 7.6 < 9.2, the save stops.
                If CDbl(QuantPerfil) + Val(Quant_Inicial.Replace(",", ".")) < Math.Round(QuantidadeAtual * Val(QuantVD.Replace(",", ".")), 3, MidpointRounding.AwayFromZero) Then
                    MessageBox.Show("Não tem perfil disponivel para completar este desenho - " & Me.Cod_PerfilComboBox.SelectedValue & " (Disponível/Total)! " & CDbl(QuantPerfil) & "/" & QuantidadeAtual, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return True
                End If


            ' This group uses the same check. It differs from the first group only in the stock
            ' columns it rebooks further down.
            Case "1", "13", "7", "8", "45", "9"
                If CDbl(QuantPerfil) + Val(Quant_Inicial.Replace(",", ".")) < Math.Round(QuantidadeAtual * Val(QuantVD.Replace(",", ".")), 3, MidpointRounding.AwayFromZero) Then
                    MessageBox.Show("Não tem perfil disponivel para completar este desenho - " & Me.Cod_PerfilComboBox.SelectedValue & " (Disponível/Total)! " & CDbl(QuantPerfil) & "/" & QuantidadeAtual, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return True
                End If
        End Select

        ' Straight and inclined cut are saved as opposite "1"/"0" flags, so exactly one of them is
        ' set.
        If Me.chkRecto.Checked = True Then
            Corte_Recto = "1"
            Corte_Incl = "0"
        Else
            Corte_Recto = "0"
            Corte_Incl = "1"
        End If

        ' Every write below shares one connection and one transaction. The price and stock reads
        ' above happen outside it.
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                ' Rewrites the drawing row whose CODIGO is CodLinhaDocumento. The MED_*CT columns
                ' come from the second set of measure boxes. Values are sent as strings with a dot
                ' decimal, so the server's conversion does not depend on the client culture.
                .CommandText = "UPDATE PERFIL_VD_DOCUMENTO SET QUANT_A = @QUANT_A, MED_A = @MED_A, QUANT_B = @QUANT_B, MED_B = @MED_B, QUANT_C = @QUANT_C, MED_C = @MED_C, QUANT_D = @QUANT_D, MED_D = @MED_D, MED_ACT = @MED_ACT, MED_BCT = @MED_BCT, MED_CCT = @MED_CCT, MED_DCT = @MED_DCT, COD_PERFIL = @COD_PERFIL, Corte_Recto = @Corte_Recto, Corte_Inclinado = @Corte_Inclinado, Cruzeta = @Cruzeta WHERE CODIGO = @CODIGO"
                .Parameters.AddWithValue("@QUANT_A", Me.Quant_ATextBox.Text.Replace(",", "."))
                .Parameters.AddWithValue("@MED_A", Me.Med_ATextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@QUANT_B", Me.Quant_BTextBox.Text.Replace(",", "."))
                .Parameters.AddWithValue("@MED_B", Me.Med_BTextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@QUANT_C", Me.Quant_CTextBox.Text.Replace(",", "."))
                .Parameters.AddWithValue("@MED_C", Me.Med_CTextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@QUANT_D", Me.Quant_DTextBox.Text.Replace(",", "."))
                .Parameters.AddWithValue("@MED_D", Me.Med_DTextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@MED_ACT", Me.Med_A2TextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@MED_BCT", Me.Med_B2TextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@MED_CCT", Me.Med_C2TextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@MED_DCT", Me.Med_D2TextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@COD_PERFIL", Convert.ToString(Me.Cod_PerfilComboBox.SelectedValue))
                .Parameters.AddWithValue("@Corte_Recto", Corte_Recto)
                .Parameters.AddWithValue("@Corte_Inclinado", Corte_Incl)
                ' Desconto_Cruzetas_C is stored as its string form in the Cruzeta column.
                .Parameters.AddWithValue("@Cruzeta", CStr(Desconto_Cruzetas_C))
                .Parameters.AddWithValue("@CODIGO", Convert.ToString(CodLinhaDocumento))
                .Connection = oConn
            End With

            oConn.Open()
            ' The transaction can only begin after the connection is open.
            oTrans = oConn.BeginTransaction()
            ' SqlClient rejects a command whose Transaction does not match the connection's
            ' pending transaction. Setting it once is enough because the same command object is
            ' reused for every later statement.
            oCmd.Transaction = oTrans
            oCmd.ExecuteNonQuery()

            With oCmd
                .CommandType = CommandType.Text
                ' The command is reused, so the previous statement's parameters must be cleared
                ' before new ones with the same names are added.
                .Parameters.Clear()
                ' Only the PRFD row of this line is touched. If no such row exists, the UPDATE
                ' changes nothing and raises no error.
                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET QUANTIDADE = @QUANTIDADE, Valor = @Valor, Preco = @Preco WHERE CodLinhaDocumento = @CodLinhaDocumento AND CODWORK = 'PRFD'"
                ' Double.ToString follows the current culture, so a pt-style "39,1" is sent as
                ' "39.1".
                .Parameters.AddWithValue("@QUANTIDADE", QuantidadeAtual.ToString.Replace(",", "."))
                .Parameters.AddWithValue("@Valor", Valor.ToString.Replace(",", "."))
                .Parameters.AddWithValue("@Preco", Preco.ToString.Replace(",", "."))
                .Parameters.AddWithValue("@CodLinhaDocumento", Convert.ToString(CodLinhaDocumento))
                .Connection = oConn
            End With

            oCmd.ExecuteNonQuery()

            With oCmd
                .CommandType = CommandType.Text
                .Parameters.Clear()
                ' The second work-line table gets the same quantity, value and price as the first.
                .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET QUANTIDADE = @QUANTIDADE, Valor = @Valor, Preco = @Preco WHERE CodLinhaDocumento = @CodLinhaDocumento AND CODWORK = 'PRFD'"
                .Parameters.AddWithValue("@QUANTIDADE", QuantidadeAtual.ToString.Replace(",", "."))
                .Parameters.AddWithValue("@Valor", Valor.ToString.Replace(",", "."))
                .Parameters.AddWithValue("@Preco", Preco.ToString.Replace(",", "."))
                .Parameters.AddWithValue("@CodLinhaDocumento", Convert.ToString(CodLinhaDocumento))
                .Connection = oConn
            End With

            oCmd.ExecuteNonQuery()


            With oCmd
                .CommandType = CommandType.Text
                .Parameters.Clear()
                ' The third work-line table is kept identical as well.
                .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET QUANTIDADE = @QUANTIDADE, Valor = @Valor, Preco = @Preco WHERE CodLinhaDocumento = @CodLinhaDocumento AND CODWORK = 'PRFD'"
                .Parameters.AddWithValue("@QUANTIDADE", QuantidadeAtual.ToString.Replace(",", "."))
                .Parameters.AddWithValue("@Valor", Valor.ToString.Replace(",", "."))
                .Parameters.AddWithValue("@Preco", Preco.ToString.Replace(",", "."))
                .Parameters.AddWithValue("@CodLinhaDocumento", Convert.ToString(CodLinhaDocumento))
                .Connection = oConn
            End With

            oCmd.ExecuteNonQuery()

            'repoem perfil na tabela dos produtos
            Dim QtdPerfilDoc As Double = Math.Round(QuantidadeAtual * Val(QuantVD.Replace(",", ".")), 3, MidpointRounding.AwayFromZero)

            ' Stock is rebooked in two steps: the quantity booked before is added back, then the
            ' new need, QtdPerfilDoc, is taken off. For example, 4.6 booked before and 9.2 now
            ' lowers the stock by a net 4.6. Listed codes outside both groups change no stock.
            Select Case TipoDoc

                Case "3", "4", "5", "6"

                    With oCmd
                        .CommandType = CommandType.Text
                        .Parameters.Clear()
                        ' CONVERT(DECIMAL(18,3)) parses the string parameter on the server, which
                        ' is why the dot decimal is required.
                        .CommandText = "UPDATE PRODUTOS SET EXISTEN_DISPON = (EXISTEN_DISPON + CONVERT(DECIMAL(18,3), @Quant)) where codigo = @Codigo"
                        .Parameters.AddWithValue("@Quant", Quant_Inicial.Replace(",", "."))
                        .Parameters.AddWithValue("@Codigo", Convert.ToString(Me.Cod_PerfilComboBox.SelectedValue))
                        .Connection = oConn
                    End With

                    oCmd.ExecuteNonQuery()

                    With oCmd
                        .CommandType = CommandType.Text
                        .Parameters.Clear()
                        ' The amount taken off is the same rounded figure the stock check compared
                        ' against.
                        .CommandText = "UPDATE PRODUTOS SET EXISTEN_DISPON = (EXISTEN_DISPON - CONVERT(DECIMAL(18,3), @Quant)) where codigo = @Codigo"
                        .Parameters.AddWithValue("@Quant", QtdPerfilDoc.ToString().Replace(",", "."))
                        .Parameters.AddWithValue("@Codigo", Convert.ToString(Me.Cod_PerfilComboBox.SelectedValue))
                        .Connection = oConn
                    End With

                    oCmd.ExecuteNonQuery()

                ' For this group, both available stock (EXISTEN_DISPON) and physical stock
                ' (EXISTENCIAS) move by the same amounts.
                Case "1", "13", "7", "8", "45", "9"

                    With oCmd
                        .CommandType = CommandType.Text
                        .Parameters.Clear()
                        .CommandText = "UPDATE PRODUTOS SET EXISTEN_DISPON = (EXISTEN_DISPON + CONVERT(DECIMAL(18,3), @Quant)) where codigo = @Codigo"
                        .Parameters.AddWithValue("@Quant", QuantInicial.ToString().Replace(",", "."))
                        .Parameters.AddWithValue("@Codigo", Convert.ToString(Me.Cod_PerfilComboBox.SelectedValue))
                        .Connection = oConn
                    End With

                    oCmd.ExecuteNonQuery()

                    With oCmd
                        .CommandType = CommandType.Text
                        .Parameters.Clear()
                        .CommandText = "UPDATE PRODUTOS SET EXISTEN_DISPON = (EXISTEN_DISPON - CONVERT(DECIMAL(18,3), @Quant)) where codigo = @Codigo"
                        .Parameters.AddWithValue("@Quant", QtdPerfilDoc.ToString().Replace(",", "."))
                        .Parameters.AddWithValue("@Codigo", Convert.ToString(Me.Cod_PerfilComboBox.SelectedValue))
                        .Connection = oConn
                    End With

                    oCmd.ExecuteNonQuery()


                    ' Physical stock gets the same add-back-then-deduct pair as available stock.
                    With oCmd
                        .CommandType = CommandType.Text
                        .Parameters.Clear()
                        .CommandText = "UPDATE PRODUTOS SET EXISTENCIAS = (EXISTENCIAS + CONVERT(DECIMAL(18,3), @Quant)) where codigo = @Codigo"
                        .Parameters.AddWithValue("@Quant", Quant_Inicial.Replace(",", "."))
                        .Parameters.AddWithValue("@Codigo", Convert.ToString(Me.Cod_PerfilComboBox.SelectedValue))
                        .Connection = oConn
                    End With

                    oCmd.ExecuteNonQuery()

                    With oCmd
                        .CommandType = CommandType.Text
                        .Parameters.Clear()
                        .CommandText = "UPDATE PRODUTOS SET EXISTENCIAS = (EXISTENCIAS - CONVERT(DECIMAL(18,3), @Quant)) where codigo = @Codigo"
                        .Parameters.AddWithValue("@Quant", QtdPerfilDoc.ToString().Replace(",", "."))
                        .Parameters.AddWithValue("@Codigo", Convert.ToString(Me.Cod_PerfilComboBox.SelectedValue))
                        .Connection = oConn
                    End With

                    oCmd.ExecuteNonQuery()

            End Select

            ' Nothing is kept unless every statement above succeeded.
            oTrans.Commit()

        Catch ex As Exception
            ' oTrans stays Nothing when the failure happened before BeginTransaction. Errors from
            ' Rollback are swallowed so the message below still shows.
            If oTrans IsNot Nothing Then
                Try
                    oTrans.Rollback()
                Catch
                End Try
            End If
            MessageBox.Show("Erro ao actualizar perfil!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' A database error returns True, the same as a stock shortage, so the caller treats
            ' both as not saved.
            Return True
        Finally
            ' The connection is closed on every path, including the Return inside Catch.
            oConn.Close()
        End Try

        ' False is returned only after the commit.
        Return False

    End Function

    ''' <summary>
    ''' Counts the drawing rows whose Codigo is CodLinha, so 0 means the line has no drawing. There
    ''' is no As clause, so the result comes back as Object holding an Integer, and it is 0 on
    ''' error.
    ''' </summary>
    Private Function Verifica_Perfil_Existe(ByVal CodLinha As String)
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim retorno As Integer = 0

        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT COUNT(*) FROM PERFIL_VD_DOCUMENTO WHERE Codigo = @Codigo"
                .Parameters.AddWithValue("@Codigo", Convert.ToString(CodLinha))
                .Connection = oConn
            End With

            oConn.Open()
            ' ExecuteScalar returns Object. Assigning it to an Integer relies on implicit
            ' conversion.
            retorno = oCmd.ExecuteScalar
        Catch ex As Exception
            MessageBox.Show(" Erro ao verificar existencia de perfil!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            oConn.Close()
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Uses the same length formula as QuantidadeAtual in Actualizar_Perfil, but computed by the
    ''' server from the stored row and without rounding. The sum is converted to a string with the
    ''' current culture. On error the result is an empty string.
    ''' </summary>
    Private Function Verifica_Quantidade_Perfil_Existente(ByVal CodLinha As String)
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim retorno As String = String.Empty

        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                ' SUM over the rows that match the Codigo gives their combined length in metres.
                .CommandText = "SELECT SUM((quant_a*med_a)+(quant_b*med_b)+(quant_c*med_c)+(quant_d*med_d))/1000 FROM PERFIL_VD_DOCUMENTO WHERE Codigo = @Codigo"
                .Parameters.AddWithValue("@Codigo", Convert.ToString(CodLinha))
                .Connection = oConn
            End With

            oConn.Open()
            retorno = oCmd.ExecuteScalar
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar quantidade de perfil da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            oConn.Close()
        End Try

        Return retorno
    End Function


    ''' <summary>
    ''' Reads DESCONTO_TOPOS_RT from CONFIGURACOES. With no WHERE clause, ExecuteScalar takes the
    ''' first column of the first row returned. The value is held as an Integer, so any fractional
    ''' part is rounded away, and the result is 0 on error.
    ''' </summary>
    Private Function Get_Valor_Desconto_Topos_RT()
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim val_medida As Integer = 0

        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                ' CONFIGURACOES is read as a single settings row.
                .CommandText = "SELECT DESCONTO_TOPOS_RT FROM CONFIGURACOES"
                .Connection = oConn
            End With

            oConn.Open()
            val_medida = oCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar valor a descontar aos topos do perfil decorativo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            val_medida = 0
        Finally
            oConn.Close()
        End Try

        Return val_medida
    End Function

    ''' <summary>
    ''' Returns RECORTE_X1 of the given product as an Integer. TOP(1) limits the query to one row,
    ''' and the result is 0 on error.
    ''' </summary>
    Private Function Get_Medida_Cruzeta(ByVal CodiPerfil As String)
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim val_medida As Integer = 0

        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT TOP(1) RECORTE_X1 FROM PRODUTOS WHERE CODIGO = @Codigo"
                .Parameters.AddWithValue("@Codigo", Convert.ToString(CodiPerfil))
                .Connection = oConn
            End With

            oConn.Open()
            val_medida = oCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar medida da cruzeta a descontar ao perfil decorativo a facturar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            val_medida = 0
        Finally
            oConn.Close()
        End Try

        Return val_medida
    End Function


    ''' <summary>
    ''' Works the same way as Get_Valor_Desconto_Topos_RT, but reads the DESCONTO_TOPOS_INC column.
    ''' Its error message is the same text.
    ''' </summary>
    Private Function Get_Valor_Desconto_Topos_INC()
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim val_medida As Integer = 0

        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT DESCONTO_TOPOS_INC FROM CONFIGURACOES"
                .Connection = oConn
            End With

            oConn.Open()
            val_medida = oCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar valor a descontar aos topos do perfil decorativo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            val_medida = 0
        Finally
            oConn.Close()
        End Try

        Return val_medida
    End Function

    ''' <summary>
    ''' Returns the document header's DATAEMISSAO as a string. Converting the value to a string uses
    ''' the current culture's format. On error it returns an empty string.
    ''' </summary>
    Private Function Get_Data_Documento(ByVal CDoc As String)
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim val_Data As String = String.Empty

        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT DATAEMISSAO FROM DOCUMENTO_CB WHERE CODIGO = @Codigo"
                .Parameters.AddWithValue("@Codigo", Convert.ToString(CDoc))
                .Connection = oConn
            End With

            oConn.Open()
            val_Data = oCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar data do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            oConn.Close()
        End Try

        Return val_Data
    End Function

    ''' <summary>
    ''' Returns the NOME stored on the document header with code CDoc. On error it returns an empty
    ''' string.
    ''' </summary>
    Private Function Get_Cliente_Documento(ByVal CDoc As String)
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim val_Data As String = String.Empty

        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT NOME FROM DOCUMENTO_CB WHERE CODIGO = @Codigo"
                .Parameters.AddWithValue("@Codigo", Convert.ToString(CDoc))
                .Connection = oConn
            End With

            oConn.Open()
            val_Data = oCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar Nome do Cliente do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            oConn.Close()
        End Try

        Return val_Data
    End Function

    ''' <summary>
    ''' Looks up the document line by its CODIGO_auto key and returns its linha value as a string.
    ''' </summary>
    Private Function Get_Linha_Documento(ByVal CDoc As String)
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim val_Data As String = String.Empty

        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT linha FROM DOCUMENTO_ln WHERE CODIGO_auto = @Codigo"
                .Parameters.AddWithValue("@Codigo", Convert.ToString(CDoc))
                .Connection = oConn
            End With

            oConn.Open()
            val_Data = oCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            oConn.Close()
        End Try

        Return val_Data
    End Function

    ''' <summary>
    ''' Uses the same line lookup by CODIGO_auto, but returns the line's Descricao. On error it
    ''' returns an empty string.
    ''' </summary>
    Private Function Get_Desc_Linha_Documento(ByVal CDoc As String)
        Dim oConn As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim val_Data As String = String.Empty

        Dim Connection As String = My.Settings.BrirobexConnectionString
        Try
            oConn = New SqlConnection(Connection)
            oCmd = New SqlCommand
            With oCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT Descricao FROM DOCUMENTO_ln WHERE CODIGO_auto = @Codigo"
                .Parameters.AddWithValue("@Codigo", Convert.ToString(CDoc))
                .Connection = oConn
            End With

            oConn.Open()
            val_Data = oCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar descrição da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            oConn.Close()
        End Try

        Return val_Data
    End Function

End Class
