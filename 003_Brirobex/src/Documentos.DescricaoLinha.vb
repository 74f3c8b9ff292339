' Builds a document line's description text and saves it to the database. Cria_Descricao_da_Linha
' picks a branch from the product type (PC, VS, VD or VT). It reads the line's CodWork rows from
' DOCUMENTO_WORK_LN, and for VD and VT also from the _2 and _3 tables. It drops a fixed set of
' work codes, then joins product descriptions, the Cx selections and the remaining codes with " +
' ". The text is built in DescricaoTextBox1 and each branch then writes it to DOCUMENTO_LN through
' Actualiza_Descricao. The form's selectors and TProd/TpProdTextBox must already hold the line's
' values when it is called.
Imports System.Drawing.Printing
Imports System.Math

Imports System.Data.SqlClient


Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LLinha is the line key, used both to read the work tables and as CODIGO_AUTO in the final
    ''' UPDATE.
    ''' </summary>
    Private Sub Cria_Descricao_da_Linha(ByVal LLinha As String)

        ' A line whose first product is the configured free article keeps whatever description it
        ' already has; nothing is read or written.
        If Vd1.SelectedValue = My.Settings.ArtigoLivre.ToString Then Exit Sub

        Dim sCnString As String = My.Settings.BrirobexConnectionString
        ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection and
        ' closes it again for each query.
        Dim scon As New SqlConnection(sCnString)
        Dim ConstOrc1 As String = String.Empty
        Dim ConstOrc2 As String = String.Empty
        Dim ConstOrc3 As String = String.Empty

        ' Each type test below is a separate If on either TProd or the text box. If the two hold
        ' different types, every matching block runs and the last Actualiza_Descricao call decides
        ' the stored text.
        If TProd = "PC" Or TpProdTextBox.Text = "PC" Then
            DescricaoTextBox1.Text = Get_Descricao_Produto(Vd1.SelectedValue)
            Actualiza_Descricao(LLinha, DescricaoTextBox1.Text)
        End If

        Dim TempWork1 As String = String.Empty
        Dim TempWork2 As String = String.Empty
        Dim TempWork3 As String = String.Empty
        Dim TempWork4 As String = String.Empty
        Dim TempWork5 As String = String.Empty

        ' Every listed culture gets the same five codes. Any other idioma value leaves all five
        ' empty, so the filters below exclude only blank codes and every other work code appears
        ' in the description.
        Dim myIdioma As String = My.Settings.idioma

        Select Case myIdioma

            Case "it-IT"

                TempWork1 = "CORTE"
                TempWork2 = "DOBRAGEM"
                TempWork3 = "MONTAGEM"
                TempWork4 = "BUTYL"
                TempWork5 = "SILICA"

            Case "fr-FR"

                TempWork1 = "CORTE"
                TempWork2 = "DOBRAGEM"
                TempWork3 = "MONTAGEM"
                TempWork4 = "BUTYL"
                TempWork5 = "SILICA"

            Case "en-EN"

                TempWork1 = "CORTE"
                TempWork2 = "DOBRAGEM"
                TempWork3 = "MONTAGEM"
                TempWork4 = "BUTYL"
                TempWork5 = "SILICA"

            Case "pt-PT"

                TempWork1 = "CORTE"
                TempWork2 = "DOBRAGEM"
                TempWork3 = "MONTAGEM"
                TempWork4 = "BUTYL"
                TempWork5 = "SILICA"

            Case "es-ES"

                TempWork1 = "CORTE"
                TempWork2 = "DOBRAGEM"
                TempWork3 = "MONTAGEM"
                TempWork4 = "BUTYL"
                TempWork5 = "SILICA"

        End Select


        ' For VS there is one product (Vd1) and one work table. The description is the product
        ' text followed by its remaining work codes.
        If TProd = "VS" Or TpProdTextBox.Text = "VS" Then
            Dim DataAdapter As New SqlDataAdapter("SELECT CodWork FROM DOCUMENTO_WORK_LN WHERE CODLINHADOCUMENTO" & " = @Linha ORDER BY CodAuto", scon)
            DataAdapter.SelectCommand.Parameters.AddWithValue("@Linha", LLinha)
            Dim MyDataSet As New DataSet

            DataAdapter.Fill(MyDataSet, "DOCUMENTO_WORK_LN")
            ' Clear empties the rows loaded by the first Fill, so after the second Fill the table
            ' holds each matching row once, in CodAuto order.
            MyDataSet.Clear()
            DataAdapter.Fill(MyDataSet, "DOCUMENTO_WORK_LN")

            DescricaoTextBox1.Text = Get_Descricao_Produto(Vd1.SelectedValue)
            ConstOrc1 = ""

            ' Codes are compared in upper case, so "corte" is filtered like "CORTE". Each kept
            ' code is appended with a leading " + ", so ConstOrc1 is either empty or starts with "
            ' + ".
            For Each Dr As DataRow In MyDataSet.Tables("DOCUMENTO_WORK_LN").Rows
                If Dr.Item("CodWork").ToString.ToUpper <> TempWork1 And Dr.Item("CodWork").ToString.ToUpper <> TempWork2 And Dr.Item("CodWork").ToString.ToUpper <> TempWork3 And Dr.Item("CodWork").ToString.ToUpper <> TempWork4 And Dr.Item("CodWork").ToString.ToUpper <> TempWork5 Then
                    ConstOrc1 += " + " & Dr.Item("CodWork").ToString.ToUpper
                End If
            Next

            ' With DXF enabled and a new DXF present, a mould entry is added once. Spanish uses
            ' FORMA and the other listed cultures use MOLDE. It is skipped if either word is
            ' already among the codes.
            If _configuracoesHasDxf = True Then
                If HasNewDxf = True Then
                    If ConstOrc1.Contains(" + MOLDE") = False And ConstOrc1.Contains(" + FORMA") = False Then
                        Dim myIdioma1 As String = My.Settings.idioma
                        Select Case myIdioma1
                            Case "it-IT"
                                ConstOrc1 += " + MOLDE"
                            Case "fr-FR"
                                ConstOrc1 += " + MOLDE"
                            Case "en-EN"
                                ConstOrc1 += " + MOLDE"
                            Case "pt-PT"
                                ConstOrc1 += " + MOLDE"
                            Case "es-ES"
                                ConstOrc1 += " + FORMA"
                        End Select
                    End If
                End If
            End If

            ' ConstOrc1 already starts with " + ", so this produces a doubled separator. For
            ' example, "VIDRO" + " + " + " + FURO" gives "VIDRO +  + FURO".
            DescricaoTextBox1.Text += " + " & ConstOrc1
            ' This collapses the doubled separator. In the example the text becomes "VIDRO +
            ' FURO", and "VIDRO + " (no codes) is left unchanged here.
            DescricaoTextBox1.Text = DescricaoTextBox1.Text.Replace("+  +", "+")
            ' When no codes were kept, the text ends in the separator, as in "VIDRO + ", and this
            ' strips the last three characters to give "VIDRO". The text always ends with at least
            ' " + " or a code at this point, so Substring is never given a negative start.
            If DescricaoTextBox1.Text.Substring(DescricaoTextBox1.Text.Length - 3, 3) = " + " Then
                DescricaoTextBox1.Text = DescricaoTextBox1.Text.Remove(DescricaoTextBox1.Text.Length - 3, 3)
            End If
            Actualiza_Descricao(LLinha, DescricaoTextBox1.Text)
        End If

        ' For VD there are two products: Vd1 with its codes from DOCUMENTO_WORK_LN, then Cx1, then
        ' Vd2 with its codes from DOCUMENTO_WORK_LN_2. The mould entry is only considered for the
        ' first product's codes.
        If TProd = "VD" Or TpProdTextBox.Text = "VD" Then
            Dim DataAdapter As New SqlDataAdapter("SELECT CodWork FROM DOCUMENTO_WORK_LN WHERE CODLINHADOCUMENTO" & " = @Linha ORDER BY CodAuto", scon)
            DataAdapter.SelectCommand.Parameters.AddWithValue("@Linha", LLinha)
            Dim MyDataSet As New DataSet

            DataAdapter.Fill(MyDataSet, "DOCUMENTO_WORK_LN")
            MyDataSet.Clear()
            DataAdapter.Fill(MyDataSet, "DOCUMENTO_WORK_LN")

            DescricaoTextBox1.Text = Get_Descricao_Produto(Vd1.SelectedValue)
            ConstOrc1 = ""

            For Each Dr As DataRow In MyDataSet.Tables("DOCUMENTO_WORK_LN").Rows
                If Dr.Item("CodWork").ToString.ToUpper <> TempWork1 And Dr.Item("CodWork").ToString.ToUpper <> TempWork2 And Dr.Item("CodWork").ToString.ToUpper <> TempWork3 And Dr.Item("CodWork").ToString.ToUpper <> TempWork4 And Dr.Item("CodWork").ToString.ToUpper <> TempWork5 Then
                    ConstOrc1 += " + " & Dr.Item("CodWork").ToString.ToUpper
                End If
            Next
            If _configuracoesHasDxf = True Then
                If HasNewDxf = True Then
                    If ConstOrc1.Contains(" + MOLDE") = False And ConstOrc1.Contains(" + FORMA") = False Then
                        Dim myIdioma1 As String = My.Settings.idioma
                        Select Case myIdioma1
                            Case "it-IT"
                                ConstOrc1 += " + MOLDE"
                            Case "fr-FR"
                                ConstOrc1 += " + MOLDE"
                            Case "en-EN"
                                ConstOrc1 += " + MOLDE"
                            Case "pt-PT"
                                ConstOrc1 += " + MOLDE"
                            Case "es-ES"
                                ConstOrc1 += " + FORMA"
                        End Select
                    End If
                End If
            End If

            ' This is the same fill, clear and fill pattern and the same filter as above, applied
            ' to the second product's work table.
            Dim Dados1 As New SqlDataAdapter("SELECT CodWork FROM DOCUMENTO_WORK_LN_2 WHERE CODLINHADOCUMENTO" & " = @Linha ORDER BY CodAuto", scon)
            Dados1.SelectCommand.Parameters.AddWithValue("@Linha", LLinha)
            Dim MyDataSet1 As New DataSet

            Dados1.Fill(MyDataSet1, "DOCUMENTO_WORK_LN_2")
            MyDataSet1.Clear()
            Dados1.Fill(MyDataSet1, "DOCUMENTO_WORK_LN_2")
            ConstOrc2 = ""

            For Each Dr1 As DataRow In MyDataSet1.Tables("DOCUMENTO_WORK_LN_2").Rows
                If Dr1.Item("CodWork").ToString.ToUpper <> TempWork1 And Dr1.Item("CodWork").ToString.ToUpper <> TempWork2 And Dr1.Item("CodWork").ToString.ToUpper <> TempWork3 And Dr1.Item("CodWork").ToString.ToUpper <> TempWork4 And Dr1.Item("CodWork").ToString.ToUpper <> TempWork5 Then
                    ConstOrc2 += " + " & Dr1.Item("CodWork").ToString.ToUpper
                End If
            Next

            ' Segments are joined in a fixed order: product 1, codes 1, Cx1, product 2, codes 2.
            ' With no codes for product 1, "A" + " + " + "" + " + " + "CX" gives "A +  + CX",
            ' which the Replace turns into "A + CX".
            DescricaoTextBox1.Text = DescricaoTextBox1.Text + " + " & ConstOrc1 + " + " & Cx1.SelectedValue & " + " & Get_Descricao_Produto(Vd2.SelectedValue) & " + " & ConstOrc2
            DescricaoTextBox1.Text = DescricaoTextBox1.Text.Replace("+  +", "+")
            ' Only one trailing " + " is removed. This covers an empty ConstOrc2 at the end of the
            ' text.
            If DescricaoTextBox1.Text.Substring(DescricaoTextBox1.Text.Length - 3, 3) = " + " Then
                DescricaoTextBox1.Text = DescricaoTextBox1.Text.Remove(DescricaoTextBox1.Text.Length - 3, 3)
            End If
            Actualiza_Descricao(LLinha, DescricaoTextBox1.Text)

        End If

        ' For VT there are three products. The VD layout is extended with Cx2, Vd3 and the codes
        ' from DOCUMENTO_WORK_LN_3; the mould rule again applies only to the first product's
        ' codes.
        If TProd = "VT" Or TpProdTextBox.Text = "VT" Then

            Dim DataAdapter As New SqlDataAdapter("SELECT CodWork FROM DOCUMENTO_WORK_LN WHERE CODLINHADOCUMENTO" & " = @Linha ORDER BY CodAuto", scon)
            DataAdapter.SelectCommand.Parameters.AddWithValue("@Linha", LLinha)
            Dim MyDataSet As New DataSet


            DataAdapter.Fill(MyDataSet, "DOCUMENTO_WORK_LN")
            MyDataSet.Clear()
            DataAdapter.Fill(MyDataSet, "DOCUMENTO_WORK_LN")

            DescricaoTextBox1.Text = Get_Descricao_Produto(Vd1.SelectedValue)
            ConstOrc1 = ""

            For Each Dr As DataRow In MyDataSet.Tables("DOCUMENTO_WORK_LN").Rows
                If Dr.Item("CodWork").ToString.ToUpper <> TempWork1 And Dr.Item("CodWork").ToString.ToUpper <> TempWork2 And Dr.Item("CodWork").ToString.ToUpper <> TempWork3 And Dr.Item("CodWork").ToString.ToUpper <> TempWork4 And Dr.Item("CodWork").ToString.ToUpper <> TempWork5 Then
                    ConstOrc1 += " + " & Dr.Item("CodWork").ToString.ToUpper
                End If
            Next

            If _configuracoesHasDxf = True Then
                If HasNewDxf = True Then
                    If ConstOrc1.Contains(" + MOLDE") = False And ConstOrc1.Contains(" + FORMA") = False Then
                        Dim myIdioma1 As String = My.Settings.idioma
                        Select Case myIdioma1
                            Case "it-IT"
                                ConstOrc1 += " + MOLDE"
                            Case "fr-FR"
                                ConstOrc1 += " + MOLDE"
                            Case "en-EN"
                                ConstOrc1 += " + MOLDE"
                            Case "pt-PT"
                                ConstOrc1 += " + MOLDE"
                            Case "es-ES"
                                ConstOrc1 += " + FORMA"
                        End Select
                    End If
                End If
            End If

            Dim Dados1 As New SqlDataAdapter("SELECT CodWork FROM DOCUMENTO_WORK_LN_2 WHERE CODLINHADOCUMENTO" & " = @Linha ORDER BY CodAuto", scon)
            Dados1.SelectCommand.Parameters.AddWithValue("@Linha", LLinha)
            Dim MyDataSet1 As New DataSet

            Dados1.Fill(MyDataSet1, "DOCUMENTO_WORK_LN_2")
            MyDataSet1.Clear()
            Dados1.Fill(MyDataSet1, "DOCUMENTO_WORK_LN_2")
            ConstOrc2 = ""
            For Each Dr1 As DataRow In MyDataSet1.Tables("DOCUMENTO_WORK_LN_2").Rows
                If Dr1.Item("CodWork").ToString.ToUpper <> TempWork1 And Dr1.Item("CodWork").ToString.ToUpper <> TempWork2 And Dr1.Item("CodWork").ToString.ToUpper <> TempWork3 And Dr1.Item("CodWork").ToString.ToUpper <> TempWork4 And Dr1.Item("CodWork").ToString.ToUpper <> TempWork5 Then
                    ConstOrc2 += " + " & Dr1.Item("CodWork").ToString.ToUpper
                End If
            Next

            ' The third work table is queried with the same line key, ordering and code filter as
            ' the other two.
            Dim Dados2 As New SqlDataAdapter("SELECT CodWork FROM DOCUMENTO_WORK_LN_3 WHERE CODLINHADOCUMENTO" & " = @Linha ORDER BY CodAuto", scon)
            Dados2.SelectCommand.Parameters.AddWithValue("@Linha", LLinha)
            Dim MyDataSet2 As New DataSet

            Dados2.Fill(MyDataSet2, "DOCUMENTO_WORK_LN_3")
            MyDataSet2.Clear()
            Dados2.Fill(MyDataSet2, "DOCUMENTO_WORK_LN_3")
            ConstOrc3 = ""

            For Each Dr2 As DataRow In MyDataSet2.Tables("DOCUMENTO_WORK_LN_3").Rows
                If Dr2.Item("CodWork").ToString.ToUpper <> TempWork1 And Dr2.Item("CodWork").ToString.ToUpper <> TempWork2 And Dr2.Item("CodWork").ToString.ToUpper <> TempWork3 And Dr2.Item("CodWork").ToString.ToUpper <> TempWork4 And Dr2.Item("CodWork").ToString.ToUpper <> TempWork5 Then
                    ConstOrc3 += " + " & Dr2.Item("CodWork").ToString.ToUpper
                End If
            Next

            ' The final order is product 1, codes 1, Cx1, product 2, codes 2, Cx2, product 3,
            ' codes 3. The same collapse and trailing-strip steps then tidy it before saving.
            DescricaoTextBox1.Text = DescricaoTextBox1.Text + " + " & ConstOrc1 + " + " & Cx1.SelectedValue & " + " & Get_Descricao_Produto(Vd2.SelectedValue) & " + " & ConstOrc2 & " + " & Cx2.SelectedValue & " + " & Get_Descricao_Produto(Vd3.SelectedValue) & " + " & ConstOrc3
            DescricaoTextBox1.Text = DescricaoTextBox1.Text.Replace("+  +", "+")
            If DescricaoTextBox1.Text.Substring(DescricaoTextBox1.Text.Length - 3, 3) = " + " Then
                DescricaoTextBox1.Text = DescricaoTextBox1.Text.Remove(DescricaoTextBox1.Text.Length - 3, 3)
            End If
            Actualiza_Descricao(LLinha, DescricaoTextBox1.Text)

        End If


    End Sub

    ''' <summary>
    ''' Writes Descr into DOCUMENTO_LN.DESCRICAO for the row whose CODIGO_AUTO equals Linha. The
    ''' text box is not read here, so callers must pass the composed text.
    ''' </summary>
    Private Function Actualiza_Descricao(ByVal Linha As String, ByVal Descr As String)
        Dim scon As New SqlConnection(My.Settings.BrirobexConnectionString)
        Dim cmd As New SqlCommand("UPDATE DOCUMENTO_LN SET DESCRICAO = @Descricao WHERE CODIGO_AUTO = @Linha", scon)
        cmd.Parameters.AddWithValue("@Descricao", Descr)
        cmd.Parameters.AddWithValue("@Linha", Linha)
        Try
            scon.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Erro ao actualizar descrição da linha!")
        Finally
            ' Closing in Finally releases the connection whether the UPDATE succeeded or threw.
            scon.Close()
        End Try
        ' The return value is always 0, whatever the outcome, and the callers in this class
        ' discard it.
        Return 0
    End Function

End Class
