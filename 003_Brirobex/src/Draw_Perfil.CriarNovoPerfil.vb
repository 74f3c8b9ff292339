' Saves a new profile line for the current document and prices and books it as a "PRFD" work.
' Criar_Novo_Perfil turns the four quantity/measure pairs into a total length in metres. It sets
' the unit price from ValorTrb or the product price, then adjusts it through the client's
' fixed-price or percentage rule, which the two helper queries read. For some document types it
' checks available stock before writing. It then runs one transaction: insert the profile row,
' read the document header code, insert and barcode a work line in one of three tables chosen by
' NVidro, and decrement product stock.
Imports DevComponents.AdvTree
Imports System.Drawing.Imaging
Imports Brirobex.Code2D
Imports Brirobex.Code2D.BrirobexGraphLib
Imports Brirobex.Code2D.BrirobexGraphLib.Dxf.Header
Imports System.Windows.Forms
Imports BrirobexComponents

Partial Public Class Draw_Perfil
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "Variaveis Privadas"
#End Region

#Region "Funções"

    ''' <summary>
    ''' Returns True when the save is abandoned (not enough stock, or any error that rolled the
    ''' transaction back) and False only after a successful commit.
    ''' </summary>
    Private Function Criar_Novo_Perfil()
        Dim MyConn As System.Data.SqlClient.SqlConnection = Nothing
        Dim MyCmd As System.Data.SqlClient.SqlCommand
        Dim MyCmd2 As System.Data.SqlClient.SqlCommand
        Dim MyCmd3 As System.Data.SqlClient.SqlCommand
        Dim Ret As Integer = 0
        Dim MyTrans As System.Data.SqlClient.SqlTransaction = Nothing
        ' Length in metres: sum of quantity times millimetre measure over A to D, divided by 1000
        ' and rounded to 3 decimals away from zero; the " mm" suffix is stripped and the texts are
        ' converted late-bound under the current culture. Example: A = 2 x "1500 mm", others 0,
        ' gives 3000 / 1000 = 3.000.
        Dim QuantidadeTotal As Double = Math.Round(((Quant_ATextBox.Text * (Med_ATextBox.Text.Replace(" mm", "")) + Quant_BTextBox.Text * (Med_BTextBox.Text.Replace(" mm", "")) + Quant_CTextBox.Text * (Med_CTextBox.Text.Replace(" mm", "")) + Quant_DTextBox.Text * (Med_DTextBox.Text.Replace(" mm", ""))) / 1000), 3, MidpointRounding.AwayFromZero)
        Dim PrecoOriginal As Double = 0
        ' A ValorTrb other than "NADA" or empty is taken as the unit price; otherwise the product
        ' price is looked up, with the client code normalised through CInt so "007" is passed as
        ' "7".
        If (ValorTrb <> "NADA" And ValorTrb <> "") Then
            PrecoOriginal = CDbl(ValorTrb)
        Else
            PrecoOriginal = CDbl(Get_Preco_Produto(CType(Cod_PerfilComboBox.SelectedValue, String), CStr(CInt(CodiCliente)), False))
        End If
        Dim Preco As Double = PrecoOriginal
        ' A fixed-price rule for this client and "PRFD" replaces the price outright with the value
        ' returned by Calcula_Desconto_Sobre_Works; PrecoOriginal follows so later totals use it.
        If Verifica_Preco_Fixo_Desconto("PRFD", CodiCliente) = True Then
            Preco = Calcula_Desconto_Sobre_Works("PRFD", CodiCliente)
            PrecoOriginal = Preco
        Else
            ' Without a fixed price the same value is a percentage discount. Example: price 20
            ' with discount 15 gives 20 - 3 = 17; a zero or missing discount leaves the price
            ' unchanged.
            Dim Desconto_Cliente As Double = Calcula_Desconto_Sobre_Works("PRFD", CodiCliente)
            If Desconto_Cliente > 0 Then
                Preco -= (((Preco * Desconto_Cliente) / 100))
                PrecoOriginal = Preco
            End If
        End If
        ' The value and the quantity stored on the work line use the unscaled length, before the
        ' later multiplication by QuantVD. Example: 3.000 m x 17 = 51.
        Dim ValorTotal As Double = QuantidadeTotal * PrecoOriginal
        Dim QuantidadeTotalReal As Double = QuantidadeTotal
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Dim Cruzetas_A As String = String.Empty
        Dim Cruzetas_B As String = String.Empty
        ' Available stock comes back as text and is converted with CDbl in the checks below.
        Dim Quantidade_Perfis_Disponiveis As String = GetPerfilDisponivel(CType(Cod_PerfilComboBox.SelectedValue, String))
        Dim Quantidade_Perfis_Total As String = GetPerfilFisico(CType(Cod_PerfilComboBox.SelectedValue, String))
        ' Required stock is the length times QuantVD; its comma becomes a dot because Val only
        ' reads a dot as decimal separator. Example: 3.000 x "2,5" gives 7.5, so 6 available shows
        ' the message and aborts before any database write. Other TipoDoc values skip the check.
        Select Case TipoDoc
            Case "3", "4", "5", "6"
                If CDbl(Quantidade_Perfis_Disponiveis) < Math.Round(QuantidadeTotal * Val(QuantVD.ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero) Then
                    BrirobexComponents.MessageBox.Show("Não tem perfil disponivel para completar este desenho - " & Cod_PerfilComboBox.SelectedValue & " (Disponível/Total)! " & CDbl(Quantidade_Perfis_Disponiveis) & "/" & QuantidadeTotal, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return True
                End If
            Case "1", "7", "8", "9", "13", "45"
                If CDbl(Quantidade_Perfis_Disponiveis) < Math.Round(QuantidadeTotal * Val(QuantVD.ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero) Then
                    BrirobexComponents.MessageBox.Show("Não tem perfil disponivel para completar este desenho - " & Cod_PerfilComboBox.SelectedValue & " (Disponível/Total)! " & CDbl(Quantidade_Perfis_Disponiveis) & "/" & QuantidadeTotal, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return True
                End If
        End Select
        ' Exactly one of the straight and inclined cut flags is "1", chosen by chkRecto.
        If chkRecto.Checked = True Then
            Cruzetas_A = "1"
            Cruzetas_B = "0"
        Else
            Cruzetas_A = "0"
            Cruzetas_B = "1"
        End If

        Try
            MyConn = New System.Data.SqlClient.SqlConnection(ConnectionString)
            MyCmd = New System.Data.SqlClient.SqlCommand
            MyCmd2 = New System.Data.SqlClient.SqlCommand
            MyCmd3 = New System.Data.SqlClient.SqlCommand
            ' All measures and quantities are sent as text with " mm" removed and commas turned
            ' into dots, leaving the numeric conversion to the server; a Nothing CodLinhaDocumento
            ' is sent as an empty string.
            With MyCmd
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO PERFIL_VD_DOCUMENTO (CODIGO, QUANT_A, MED_A, QUANT_B, MED_B, QUANT_C, MED_C, QUANT_D, MED_D, COD_PERFIL, CORTE_RECTO, CORTE_INCLINADO, CRUZETA" & _
                               ",MED_ACT,MED_BCT,MED_CCT,MED_DCT" & _
                               ") VALUES (@CODIGO, @QUANT_A, @MED_A, @QUANT_B, @MED_B, @QUANT_C, @MED_C, @QUANT_D, @MED_D, @COD_PERFIL, @CORTE_RECTO, @CORTE_INCLINADO, @CRUZETA," & _
                               "@MED_ACT,@MED_BCT,@MED_CCT,@MED_DCT)"
                .Parameters.Clear()
                .Parameters.AddWithValue("@CODIGO", If(CodLinhaDocumento, String.Empty))
                .Parameters.AddWithValue("@QUANT_A", Quant_ATextBox.Text.Replace(",", "."))
                .Parameters.AddWithValue("@MED_A", Med_ATextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@QUANT_B", Quant_BTextBox.Text.Replace(",", "."))
                .Parameters.AddWithValue("@MED_B", Med_BTextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@QUANT_C", Quant_CTextBox.Text.Replace(",", "."))
                .Parameters.AddWithValue("@MED_C", Med_CTextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@QUANT_D", Quant_DTextBox.Text.Replace(",", "."))
                .Parameters.AddWithValue("@MED_D", Med_DTextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@COD_PERFIL", Convert.ToString(Cod_PerfilComboBox.SelectedValue))
                .Parameters.AddWithValue("@CORTE_RECTO", Cruzetas_A)
                .Parameters.AddWithValue("@CORTE_INCLINADO", Cruzetas_B)
                .Parameters.AddWithValue("@CRUZETA", Desconto_Cruzetas_C.ToString)
                .Parameters.AddWithValue("@MED_ACT", Med_A2TextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@MED_BCT", Med_B2TextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@MED_CCT", Med_C2TextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Parameters.AddWithValue("@MED_DCT", Med_D2TextBox.Text.Replace(" mm", "").Replace(",", "."))
                .Connection = MyConn
            End With
            ' The transaction is started only after Open, and all three commands are enlisted
            ' before any of them runs, because SqlClient refuses to execute a command without its
            ' Transaction set while the connection has a pending local transaction.
            MyConn.Open()
            MyTrans = MyConn.BeginTransaction()
            MyCmd.Transaction = MyTrans
            MyCmd2.Transaction = MyTrans
            MyCmd3.Transaction = MyTrans
            Ret = MyCmd.ExecuteNonQuery()


            With MyCmd2
                .CommandType = CommandType.Text
                .CommandText = "SELECT CODIGO FROM DOCUMENTO_WORK_CB WHERE CodDocumento = @CodDocumento"
                .Parameters.Clear()
                .Parameters.AddWithValue("@CodDocumento", If(CodDocumento, String.Empty))
                .Connection = MyConn
            End With
            ' Ret is reused throughout: here it becomes the header CODIGO of DOCUMENTO_WORK_CB for
            ' CodDocumento, which is written as CODIGOCB on the work line.
            Ret = CInt(MyCmd2.ExecuteScalar)

            ' NVidro 1, 2 or 3 selects DOCUMENTO_WORK_LN, _LN_2 or _LN_3 and the digit in the
            ' barcode; any other value writes no work line, though stock is still decremented.
            ' Numbers are concatenated as text with commas turned into dots, so 51,5 becomes the
            ' literal '51.5'.
            Select Case NVidro
                Case 1
                    With MyCmd3
                        .CommandType = CommandType.Text
                        .CommandText = "INSERT INTO DOCUMENTO_WORK_LN (CODIGOCB, CODWORK, CodLinhaDocumento, VALOR, QUANTIDADE, PRECO) VALUES ('" & Ret.ToString & "','PRFD',@CodLinhaDocumento,'" & ValorTotal.ToString.Replace(",", ".") & "','" & QuantidadeTotalReal.ToString.Replace(",", ".") & "','" & PrecoOriginal.ToString.Replace(",", ".") & "') SELECT SCOPE_IDENTITY()"
                        .Parameters.Clear()
                        .Parameters.AddWithValue("@CodLinhaDocumento", If(CodLinhaDocumento, String.Empty))
                        .Connection = MyConn
                    End With
                    ' The batch ends with SELECT SCOPE_IDENTITY(), so Ret receives the identity of
                    ' the row just inserted, which the next update matches against CODAUTO.
                    Ret = CInt(MyCmd3.ExecuteScalar)


                    ' The barcode embeds the new identity; for Ret 842 it is '*W-1-842-PRFD*'. The
                    ' @CodLinhaDocumento parameter from the insert stays attached but is not
                    ' referenced by this text.
                    With MyCmd3
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE DOCUMENTO_WORK_LN SET CODBARRAS = '*W-1-" & Ret.ToString & "-PRFD*' WHERE CODAUTO = " & Ret.ToString
                        .Connection = MyConn
                    End With
                    Ret = MyCmd3.ExecuteNonQuery
                Case 2
                    With MyCmd3
                        .CommandType = CommandType.Text
                        .CommandText = "INSERT INTO DOCUMENTO_WORK_LN_2 (CODIGOCB, CODWORK, CodLinhaDocumento, VALOR, QUANTIDADE, PRECO) VALUES ('" & Ret.ToString & "','PRFD',@CodLinhaDocumento,'" & ValorTotal.ToString.Replace(",", ".") & "','" & QuantidadeTotalReal.ToString.Replace(",", ".") & "','" & PrecoOriginal.ToString.Replace(",", ".") & "') SELECT SCOPE_IDENTITY()"
                        .Parameters.Clear()
                        .Parameters.AddWithValue("@CodLinhaDocumento", If(CodLinhaDocumento, String.Empty))
                        .Connection = MyConn
                    End With
                    Ret = CInt(MyCmd3.ExecuteScalar)


                    With MyCmd3
                        .CommandType = CommandType.Text
                        ' Same pattern as the first table, with the digit 2 in the barcode.
                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET CODBARRAS = '*W-2-" & Ret.ToString & "-PRFD*' WHERE CODAUTO = " & Ret.ToString
                        .Connection = MyConn
                    End With
                    Ret = MyCmd3.ExecuteNonQuery
                Case 3
                    With MyCmd3
                        .CommandType = CommandType.Text
                        .CommandText = "INSERT INTO DOCUMENTO_WORK_LN_3 (CODIGOCB, CODWORK, CodLinhaDocumento, VALOR, QUANTIDADE, PRECO) VALUES ('" & Ret.ToString & "','PRFD',@CodLinhaDocumento,'" & ValorTotal.ToString.Replace(",", ".") & "','" & QuantidadeTotalReal.ToString.Replace(",", ".") & "','" & PrecoOriginal.ToString.Replace(",", ".") & "') SELECT SCOPE_IDENTITY()"
                        .Parameters.Clear()
                        .Parameters.AddWithValue("@CodLinhaDocumento", If(CodLinhaDocumento, String.Empty))
                        .Connection = MyConn
                    End With
                    Ret = CInt(MyCmd3.ExecuteScalar)


                    With MyCmd3
                        .CommandType = CommandType.Text
                        ' Same pattern again, with the digit 3 in the barcode.
                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET CODBARRAS = '*W-3-" & Ret.ToString & "-PRFD*' WHERE CODAUTO = " & Ret.ToString
                        .Connection = MyConn
                    End With
                    Ret = MyCmd3.ExecuteNonQuery
            End Select

            'Diminuir a quantidade de barras disponiveis em stock
            QuantidadeTotal = Math.Round(QuantidadeTotal * Val(QuantVD.ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero)
            ' QuantidadeTotal has just been rescaled by QuantVD and rounded to 3 decimals. Types 3
            ' to 6 reduce only EXISTEN_DISPON, while types 1, 7, 8, 9, 13 and 45 reduce both
            ' EXISTEN_DISPON and EXISTENCIAS; other types change no stock. The text literal is
            ' converted server-side to DECIMAL(18,3).
            Select Case TipoDoc
                Case "3", "4", "5", "6"
                    With MyCmd3
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE PRODUTOS SET EXISTEN_DISPON = (EXISTEN_DISPON - CONVERT(DECIMAL(18,3),'" & (QuantidadeTotal).ToString.Replace(",", ".") & "')) where codigo = @Codigo"
                        .Parameters.Clear()
                        .Parameters.AddWithValue("@Codigo", Convert.ToString(Cod_PerfilComboBox.SelectedValue))
                        .Connection = MyConn
                    End With
                    Ret = CInt(MyCmd3.ExecuteNonQuery)
                Case "1", "7", "8", "9", "13", "45"
                    With MyCmd3
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE PRODUTOS SET EXISTEN_DISPON = (EXISTEN_DISPON - CONVERT(DECIMAL(18,3),'" & (QuantidadeTotal).ToString.Replace(",", ".") & "')) where codigo = @Codigo"
                        .Parameters.Clear()
                        .Parameters.AddWithValue("@Codigo", Convert.ToString(Cod_PerfilComboBox.SelectedValue))
                        .Connection = MyConn
                    End With
                    Ret = CInt(MyCmd3.ExecuteNonQuery)

                    With MyCmd3
                        .CommandType = CommandType.Text
                        ' Physical stock is lowered by the same amount as available stock, inside
                        ' the same transaction.
                        .CommandText = "UPDATE PRODUTOS SET EXISTENCIAS = (EXISTENCIAS - CONVERT(DECIMAL(18,3),'" & (QuantidadeTotal).ToString.Replace(",", ".") & "')) where codigo = @Codigo"
                        .Parameters.Clear()
                        .Parameters.AddWithValue("@Codigo", Convert.ToString(Cod_PerfilComboBox.SelectedValue))
                        .Connection = MyConn
                    End With
                    Ret = CInt(MyCmd3.ExecuteNonQuery)
            End Select
            ' Nothing is committed until every step above has succeeded, so a failure in any later
            ' step also undoes the profile row insert.
            MyTrans.Commit()


        Catch ex As Exception
            ' MyTrans is Nothing if the failure came before BeginTransaction, and its Connection
            ' is Nothing once the transaction has completed, so Rollback runs only on a live
            ' transaction.
            If MyTrans IsNot Nothing AndAlso MyTrans.Connection IsNot Nothing Then MyTrans.Rollback()
            BrirobexComponents.MessageBox.Show(" Erro ao criar perfil!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        Finally
            ' The stock-check aborts return before the Try, so this Finally only runs once a
            ' connection object has been created.
            MyConn.Close()
        End Try
        ' False is returned after the save.
        Return False

    End Function
    ''' <summary>
    ''' Opens its own connection outside the caller's transaction and reads PRECO for the client and
    ''' work code. CBool turns a nonzero value into True, zero into False, and no matching row
    ''' (Nothing) into False. A conversion or database error shows a message and returns False, so
    ''' the caller falls back to the percentage-discount path.
    ''' </summary>
    Private Function Verifica_Preco_Fixo_Desconto(ByVal CodW As String, ByVal CodC As String)
        Dim MyConn As System.Data.SqlClient.SqlConnection = Nothing
        Dim MyCmd As System.Data.SqlClient.SqlCommand
        Dim Ret As Boolean = False
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Try
            MyConn = New System.Data.SqlClient.SqlConnection(ConnectionString)
            MyCmd = New System.Data.SqlClient.SqlCommand
            With MyCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT PRECO FROM DESCONTOS_CLIENTES_WORKS WHERE CODCLI = @CODCLI AND CODWORK = @CODWORK"
                .Parameters.AddWithValue("@CODCLI", If(CodC, String.Empty))
                .Parameters.AddWithValue("@CODWORK", If(CodW, String.Empty))
                .Connection = MyConn
            End With
            MyConn.Open()
            ' A NULL PRECO arrives as DBNull, which CBool cannot convert, so it ends in the Catch.
            Ret = CBool(MyCmd.ExecuteScalar)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar preço fixo sobre trabalhos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Finally
            MyConn.Close()
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Reads DESCONTO for the client and work code on a separate connection; ISNULL turns a NULL
    ''' column into 0, and no matching row gives Nothing, which CDbl converts to 0. On error the
    ''' message is shown and the initial 0 is returned, which the caller treats as no discount.
    ''' </summary>
    Private Function Calcula_Desconto_Sobre_Works(ByVal CodW As String, ByVal CodC As String)
        Dim MyConn As System.Data.SqlClient.SqlConnection = Nothing
        Dim MyCmd As System.Data.SqlClient.SqlCommand
        Dim Ret As Double = 0
        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Try
            MyConn = New System.Data.SqlClient.SqlConnection(ConnectionString)
            MyCmd = New System.Data.SqlClient.SqlCommand
            With MyCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT ISNULL(DESCONTO,0) FROM DESCONTOS_CLIENTES_WORKS WHERE CODCLI = @CODCLI AND CODWORK = @CODWORK"
                .Parameters.AddWithValue("@CODCLI", If(CodC, String.Empty))
                .Parameters.AddWithValue("@CODWORK", If(CodW, String.Empty))
                .Connection = MyConn
            End With
            MyConn.Open()
            Ret = CDbl(MyCmd.ExecuteScalar)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar desconto do cliente sobre trabalhos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            MyConn.Close()

        End Try
        Return Ret
    End Function


#End Region


End Class
