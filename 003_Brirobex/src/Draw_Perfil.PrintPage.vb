' Produces a printed cutting sheet for a glass profile and works out the profile total shown on
' the form. Three lookup functions each open their own connection, read one value from the
' database and return it as text, or show a warning and return an empty string when the query
' fails. Button1 checks the glass size, stores it in LargVD and AltVD, resizes Painel to match,
' calls Desenha_Perfil and then totals the four sections. The print handler reads what those steps
' leave on the form: the Painel image, the section boxes, the total and the cut type.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class Draw_Perfil
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Looks up a product description by code. TOP(1) keeps the result to one row when the code
    ''' repeats. With no return type declared, the function returns Object. On any exception, MyVar
    ''' is never assigned, so the caller gets the empty string it started with.
    ''' </summary>
    Private Function Get_Desc_Perfil(ByVal CDoc As String)

        Dim SQLConn As SqlConnection = Nothing
        Dim MyVar As String = String.Empty
        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try

            SQLConn = New SqlConnection(ConnString)
            Dim MyCmd As New SqlCommand
            MyCmd.CommandType = CommandType.Text
            MyCmd.CommandText = "SELECT top(1) Descricao FROM produtos WHERE CODIGO = @Codigo"
            MyCmd.Parameters.AddWithValue("@Codigo", If(CDoc, String.Empty))

            MyCmd.Connection = SQLConn
            SQLConn.Open()

            MyVar = CStr(MyCmd.ExecuteScalar)

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao verificar descricao do perfil!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            SQLConn.Close()

        End Try

        Return MyVar

    End Function

    ''' <summary>
    ''' Reads the glass width of one document line, chosen by its CODIGO_auto key. ExecuteScalar
    ''' takes the first column of the first row, so the query needs no TOP clause.
    ''' </summary>
    Private Function Get_Medida_X(ByVal CDoc As String)

        Dim SQLConn As SqlConnection = Nothing
        Dim MyVar As String = String.Empty
        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try

            SQLConn = New SqlConnection(ConnString)
            Dim MyCmd As New SqlCommand
            MyCmd.CommandType = CommandType.Text
            MyCmd.CommandText = "SELECT Largura FROM documento_ln WHERE CODIGO_auto = @Codigo"
            MyCmd.Parameters.AddWithValue("@Codigo", If(CDoc, String.Empty))

            MyCmd.Connection = SQLConn
            SQLConn.Open()

            MyVar = CStr(MyCmd.ExecuteScalar)

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao verificar largura do vidro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            SQLConn.Close()

        End Try

        Return MyVar

    End Function

    ''' <summary>
    ''' Reads the line's height in the same way that Get_Medida_X reads the width. The two functions
    ''' differ only in the column they read and the warning text they show.
    ''' </summary>
    Private Function Get_Medida_Y(ByVal CDoc As String)

        Dim SQLConn As SqlConnection = Nothing
        Dim MyVar As String = String.Empty
        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try

            SQLConn = New SqlConnection(ConnString)
            Dim MyCmd As New SqlCommand
            MyCmd.CommandType = CommandType.Text
            MyCmd.CommandText = "SELECT Altura FROM documento_ln WHERE CODIGO_auto = @Codigo"
            MyCmd.Parameters.AddWithValue("@Codigo", If(CDoc, String.Empty))

            MyCmd.Connection = SQLConn
            SQLConn.Open()

            MyVar = CStr(MyCmd.ExecuteScalar)

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao verificar altura do vidro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            SQLConn.Close()

        End Try

        Return MyVar

    End Function

    ''' <summary>
    ''' Draws the whole sheet at fixed page coordinates. The header has two layouts. Below it come
    ''' the drawing at (100, 200) and then the profile details from y = 520 down.
    ''' </summary>
    Private Sub PrntDoc1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrntDoc1.PrintPage

        Dim myfont As New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Dim myfontbold As New Font("Arial", 10, System.Drawing.FontStyle.Bold)

        ' For the one company name that Verifica_Empresa can return here, the header shows today's
        ' date and the form's typed values. In every other case it shows data looked up from the
        ' current document and line.
        If Verifica_Empresa() = "Empresa Exemplo Vitral, SA" Then

            e.Graphics.DrawString("DATA : ", myfontbold, System.Drawing.Brushes.Black, 50, 80)
            Dim dia As String = DateTime.Now.Date.Day.ToString
            ' Pads the day and month to two digits, so day 5 and month 3 print as "05" and "03".
            If dia.Length = 1 Then dia = "0" & dia
            Dim mes As String = DateTime.Now.Date.Month.ToString
            If mes.Length = 1 Then mes = "0" & mes
            Dim myData As String = dia & "-" & mes & "-" & DateTime.Now.Date.Year.ToString
            e.Graphics.DrawString(myData, myfont, System.Drawing.Brushes.Black, 155, 80)

            e.Graphics.DrawString("DESCRIÇÃO : ", myfontbold, System.Drawing.Brushes.Black, 50, 110)
            e.Graphics.DrawString(txtDescricao.Text, myfont, System.Drawing.Brushes.Black, 155, 110)

            e.Graphics.DrawString("VIDRO : ", myfontbold, System.Drawing.Brushes.Black, 50, 140)
            e.Graphics.DrawString(txtLargura.Text & " x " & txtAltura.Text, myfont, System.Drawing.Brushes.Black, 155, 140)

        Else

            ' Values in this layout start at x = 125, not 155, because its labels are shorter.
            e.Graphics.DrawString("CÓDIGO : ", myfontbold, System.Drawing.Brushes.Black, 50, 50)
            e.Graphics.DrawString(CodDocumento, myfont, System.Drawing.Brushes.Black, 125, 50)

            e.Graphics.DrawString("DATA : ", myfontbold, System.Drawing.Brushes.Black, 50, 80)
            e.Graphics.DrawString(Get_Data_Documento(CodDocumento), myfont, System.Drawing.Brushes.Black, 125, 80)

            e.Graphics.DrawString("CLIENTE : ", myfontbold, System.Drawing.Brushes.Black, 50, 110)
            e.Graphics.DrawString(Get_Cliente_Documento(CodDocumento), myfont, System.Drawing.Brushes.Black, 125, 110)

            e.Graphics.DrawString("LINHA : ", myfontbold, System.Drawing.Brushes.Black, 50, 140)
            e.Graphics.DrawString(Get_Linha_Documento(CodLinhaDocumento) & " - " & Get_Desc_Linha_Documento(CodLinhaDocumento), myfont, System.Drawing.Brushes.Black, 125, 140)

            e.Graphics.DrawString("VIDRO : ", myfontbold, System.Drawing.Brushes.Black, 50, 170)
            e.Graphics.DrawString(Get_Medida_X(CodLinhaDocumento) & " x " & Get_Medida_Y(CodLinhaDocumento), myfont, System.Drawing.Brushes.Black, 125, 170)

        End If

        ' The border width depends on the panel's shape, while its height is always 11 more than
        ' the panel. A landscape panel 440 wide gets a frame 456 wide, a square one 280 wide gets
        ' 291, and a portrait one 200 wide gets 207.
        e.Graphics.DrawImage(Painel.Image, 100, 200)
        If Painel.Width < Painel.Height Then
            e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 100, 200, Painel.Width + 7, Painel.Height + 11)
        ElseIf Painel.Width > Painel.Height Then
            e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 100, 200, Painel.Width + 16, Painel.Height + 11)
        Else
            e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 100, 200, Painel.Width + 11, Painel.Height + 11)
        End If


        e.Graphics.DrawString("PERFIL : ", myfontbold, System.Drawing.Brushes.Black, 50, 520)
        ' Falls back to the combo text when no profile code is set (Nothing also compares equal to
        ' ""). The fallback is used for this printout only and is not kept in the field.
        Dim PerfilImp As String = CodPerfil
        If PerfilImp = "" Then PerfilImp = Cod_PerfilComboBox.Text
        e.Graphics.DrawString(PerfilImp & " - " & Get_Desc_Perfil(PerfilImp), myfont, System.Drawing.Brushes.Black, 125, 520)

        ' Sections A and C go in the left column and B and D at x = 260. These read the "2" text
        ' boxes, not the boxes that Button1 totals.
        e.Graphics.DrawString("SECÇÃO A : ", myfontbold, System.Drawing.Brushes.Black, 50, 550)
        e.Graphics.DrawString(Quant_A2TextBox.Text & " x " & Med_A2TextBox.Text, myfont, System.Drawing.Brushes.Black, 140, 550)
        e.Graphics.DrawString("SECÇÃO C :", myfontbold, System.Drawing.Brushes.Black, 50, 580)
        e.Graphics.DrawString(Quant_C2TextBox.Text & " x " & Med_C2TextBox.Text, myfont, System.Drawing.Brushes.Black, 140, 580)

        e.Graphics.DrawString("SECÇÃO B :", myfontbold, System.Drawing.Brushes.Black, 260, 550)
        e.Graphics.DrawString(Quant_B2TextBox.Text & " x " & Med_B2TextBox.Text, myfont, System.Drawing.Brushes.Black, 350, 550)
        e.Graphics.DrawString("SECÇÃO D :", myfontbold, System.Drawing.Brushes.Black, 260, 580)
        e.Graphics.DrawString(Quant_D2TextBox.Text & " x " & Med_D2TextBox.Text, myfont, System.Drawing.Brushes.Black, 350, 580)

        e.Graphics.DrawString("TOTAL DE PERFIL :", myfontbold, System.Drawing.Brushes.Black, 50, 610)
        e.Graphics.DrawString(txtTotalPerfil.Text, myfont, System.Drawing.Brushes.Black, 190, 610)

        Dim Recto As String = String.Empty
        ' The checkbox picks the cut type that is printed: checked gives "Recto" and unchecked
        ' gives "Inclinado".
        If chkRecto.Checked = True Then
            Recto = "Recto"
        Else
            Recto = "Inclinado"
        End If

        e.Graphics.DrawString("CORTE:", myfontbold, System.Drawing.Brushes.Black, 470, 550)
        e.Graphics.DrawString(Recto, myfont, System.Drawing.Brushes.Black, 555, 550)

        ' The fonts are created on each page call and released here after the last DrawString.
        myfont.Dispose()
        myfontbold.Dispose()

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprime_Perfil()
    End Sub

    ''' <summary>
    ''' Checks and stores the glass size, then sets the panel's width and left edge by shape: 280
    ''' for square, 440 for wider and 200 for taller. NPerfilAlt moves with the panel, 45 to its
    ''' left. Only after that is Desenha_Perfil called and the total computed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Trim(txtLargura.Text).Length = 0 Or Trim(txtAltura.Text).Length = 0 Then
            BrirobexComponents.MessageBox.Show("Verificar medidas do vidro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' These size labels are made visible before the numbers are parsed, so they stay visible
        ' even if parsing fails below.
        NPerfilAlt.Visible = True
        NPerfilLarg.Visible = True

        ' Blank input was rejected above, and typed input is limited to digits. Text that is not a
        ' whole number within Integer range is rejected here.
        Dim Larg As Integer
        Dim Alt As Integer
        If Not Integer.TryParse(txtLargura.Text, Larg) OrElse Not Integer.TryParse(txtAltura.Text, Alt) Then
            BrirobexComponents.MessageBox.Show("Verificar medidas do vidro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        LargVD = Larg
        AltVD = Alt

        lblMedVidro.Text = "Vidro : " & LargVD & " x " & AltVD

        If LargVD = AltVD Then
            Painel.Width = 280
            Painel.Left = 181
            NPerfilAlt.Left = 136
        ElseIf LargVD > AltVD Then
            Painel.Width = 440
            Painel.Left = 101
            NPerfilAlt.Left = 56
        Else
            Painel.Width = 200
            Painel.Left = 200
            NPerfilAlt.Left = 155
        End If

        Desenha_Perfil()

        ' Multiplies each section's quantity by its length, strips the " mm" suffix, adds the four
        ' results, divides by 1000 to get metres, and rounds to three decimals away from zero. For
        ' example, A = 2 × 1000 mm and B = 1 × 1234.56 mm give 3234.56 / 1000 = 3.23456, which
        ' becomes 3.235. If any box fails to convert, CDbl throws.
        Dim TotPerfil As Double = Math.Round(((CDbl(Quant_ATextBox.Text) * CDbl(Med_ATextBox.Text.Replace(" mm", "")) + CDbl(Quant_BTextBox.Text) * CDbl(Med_BTextBox.Text.Replace(" mm", "")) + CDbl(Quant_CTextBox.Text) * CDbl(Med_CTextBox.Text.Replace(" mm", "")) + CDbl(Quant_DTextBox.Text) * CDbl(Med_DTextBox.Text.Replace(" mm", "")))) / 1000, 3, MidpointRounding.AwayFromZero)
        txtTotalPerfil.Text = CStr(TotPerfil) & " ml"

    End Sub

    ''' <summary>
    ''' Shared by both size boxes. A key is rejected when it is neither numeric nor a control
    ''' character, so Backspace still works. Char.IsNumber also accepts numeric characters other
    ''' than ASCII digits.
    ''' </summary>
    Private Sub Medidas_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAltura.KeyPress, txtLargura.KeyPress
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the profile description each time the code text changes. Single quotes are doubled
    ''' so that the code can sit inside the quoted SQL literal. The no-error-message helper is used,
    ''' so typing a partial code shows no warning.
    ''' </summary>
    Private Sub Cod_PerfilComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cod_PerfilComboBox.TextChanged
        txtPerfil.Text = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT TOP 1 DESCRICAO FROM PRODUTOS WHERE CODIGO = '" & Cod_PerfilComboBox.Text.Replace("'", "''") & "'", "", "", "")
    End Sub

End Class
