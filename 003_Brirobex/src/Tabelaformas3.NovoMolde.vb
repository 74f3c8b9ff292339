' Saves a mold and drives the input fields of the form it belongs to. Button3 asks for a
' description and inserts a header row into TABELA_MOLDES_CB from the form's dimension fields. It
' then reads the new identity and inserts one TABELA_MOLDES_LN row per grid line, all inside one
' transaction that is rolled back on any error. The other handlers put "0" back into any emptied
' box and select it, recompute TxtAltura from the entry measure and AnguloEnt, and rerun TextaVal
' after edits or row removals.
Imports System.Math
Imports System.Data.SqlClient
Partial Public Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form



    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim conec As SqlConnection = Nothing
        Dim cms As SqlCommand
        Dim Conect1 As String = My.Settings.BrirobexConnectionString
        Dim CodMolde As String
        Dim Erro As Boolean = False
        Dim UltimoCodigo As String = ""
        Dim trans As SqlTransaction = Nothing

        ' InputBox returns an empty string on Cancel; nothing is saved then.
        CodMolde = InputBox("Insira a Descrição do Molde", Application.ProductName)
        If CodMolde = "" Then Exit Sub


        Try
            'Grava Cabeçalho na TABELA_MOLDES_CB
            conec = New SqlConnection(Conect1)
            cms = New SqlCommand

            With cms
                .CommandType = CommandType.Text
                ' The numbers are written straight into the SQL text, and only the description is
                ' a parameter. ToString follows the current culture, so each comma decimal
                ' separator becomes the dot that SQL expects: 12,5 is written as 12.5.
                .CommandText = "INSERT TABELA_MOLDES_CB (Descricao,CodForma,MrgTop,MrgBot,MrgEsq,MrgDir,Diametro,Raio,Altura,AltEsq,AltDir," & _
                                                        "Base,AnguloEnt,AnguloSai,Flecha) VALUES (@Descricao," & _
                Tipo_Molde & "," & _
                MrgTop.ToString.Replace(",", ".") & "," & MrgBot.ToString.Replace(",", ".") & "," & _
                MrgEsq.ToString.Replace(",", ".") & "," & MrgDir.ToString.Replace(",", ".") & "," & _
                Diametro.ToString.Replace(",", ".") & "," & Raio.ToString.Replace(",", ".") & "," & Altura.ToString.Replace(",", ".") & "," & AltEsq.ToString.Replace(",", ".") & "," & AltDir.ToString.Replace(",", ".") & "," & _
                Base.ToString.Replace(",", ".") & "," & AnguloEnt.ToString.Replace(",", ".") & "," & AnguloSai.ToString.Replace(",", ".") & "," & Flecha.ToString.Replace(",", ".") & ")"

                ' If a dimension is positive infinity, the culture formats it as +Infinito, which
                ' is not a valid SQL literal, so it is stored as 0 instead.
                .CommandText = .CommandText.Replace("+Infinito", "0")
                .Parameters.AddWithValue("@Descricao", CodMolde)
                .Connection = conec

            End With

            ' The same command object is reused for every statement below, so setting its
            ' Transaction once keeps the header, the identity read and all line inserts in one
            ' transaction.
            conec.Open()
            trans = conec.BeginTransaction()
            cms.Transaction = trans

            If cms.ExecuteNonQuery = 0 Then
            End If

            With cms
                .CommandType = CommandType.Text
                .CommandText = "Select @@IDENTITY"
                .Connection = conec
            End With

            ' The identity generated on this connection is taken as the key of the header just
            ' inserted, and every line row below is tied to it through @Codigo.
            UltimoCodigo = cms.ExecuteScalar()

            ' Each grid row becomes one line row, read by column position: 0 is the form code, 1
            ' the description, 2 to 5 the two coordinate pairs and 6 the diameter.
            For iCont As Integer = 0 To DGSMoldes.RowCount - 1
                With cms
                    .CommandType = CommandType.Text
                    .CommandText = "INSERT INTO TABELA_MOLDES_LN (Codigo,CodForma,Descricao,CrdX,CrdY,CrdX2,CrdY2,Diametro) " & _
                                   "VALUES(@Codigo,@CodForma,@Descricao,@CrdX,@CrdY,@CrdX2,@CrdY2,@Diametro)"
                    ' Clearing is needed because the command still holds @Descricao from the
                    ' header and the previous row's parameters, and adding the same name twice
                    ' would make execution fail.
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@Codigo", UltimoCodigo)
                    .Parameters.AddWithValue("@CodForma", DGSMoldes.Rows(iCont).Cells(0).Value)
                    ' Appending "" turns an empty (Nothing) cell into an empty string, so the
                    ' parameter always has a value.
                    .Parameters.AddWithValue("@Descricao", DGSMoldes.Rows(iCont).Cells(1).Value & "")
                    .Parameters.AddWithValue("@CrdX", DGSMoldes.Rows(iCont).Cells(2).Value)
                    .Parameters.AddWithValue("@CrdY", DGSMoldes.Rows(iCont).Cells(3).Value)
                    .Parameters.AddWithValue("@CrdX2", DGSMoldes.Rows(iCont).Cells(4).Value)
                    .Parameters.AddWithValue("@CrdY2", DGSMoldes.Rows(iCont).Cells(5).Value)
                    .Parameters.AddWithValue("@Diametro", DGSMoldes.Rows(iCont).Cells(6).Value)
                    .Connection = conec
                End With

                If cms.ExecuteNonQuery = 0 Then
                End If

            Next

            ' Nothing is stored until every line row has gone in; an exception at any earlier step
            ' leaves the database unchanged.
            trans.Commit()

        Catch ex As Exception
            If trans IsNot Nothing Then
                ' Rollback has its own Try, so a failed rollback, for example on a broken
                ' connection, still ends with the error message below.
                Try
                    trans.Rollback()
                Catch
                End Try
            End If
            BrirobexComponents.MessageBox.Show("Erro ao Gravar Forma!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Erro = True
            Exit Sub
        Finally
            ' Finally also runs after the Exit Sub in Catch; the form closes and CodMolde is
            ' set only when the save succeeds.
            conec.Close()
            If Erro = False Then
                BrirobexComponents.MessageBox.Show("Forma gravada com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Principal receives the identity of the new header as the current mold code.
                Principal.CodMolde = UltimoCodigo
                Me.Close()
            End If


        End Try

    End Sub

    Private Sub M20_Med_Entrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M20_Med_Entrada.Click
        M20_Med_Entrada.SelectAll()
    End Sub

    Private Sub M20_AngEnt_Med_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M20_Med_Entrada.TextChanged
        Dim Ang As Double

        ' Writing "0" into the box raises TextChanged again, and that second pass finds a number.
        ' Selecting the text lets the next keystroke replace the zero.
        If M20_Med_Entrada.Text.Length = 0 Then
            M20_Med_Entrada.Text = "0"
            M20_Med_Entrada.SelectAll()
        End If

        If IsNumeric(M20_Med_Entrada.Text) Then
            ' The degrees in the AnguloEnt field, not in the box, become radians. The string
            ' constant becomes a Double through the current culture. Example: AnguloEnt 30 gives
            ' 0.5236 rad, whose sine rounds to 0.5, so an entry of 100 gives TxtAltura 50.
            Ang = AnguloEnt * "3,1415926535" / 180
            Ang = Math.Round(Sin(Ang), 3, MidpointRounding.AwayFromZero)
            TxtAltura.Text = M20_Med_Entrada.Text * Ang
        Else
            ' An entry that is not a number is reset to 0.
            M20_Med_Entrada.Text = 0
        End If
        TextaVal()
    End Sub

    Private Sub M20_AngSaida_Med_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextaVal()
    End Sub

    Private Sub Txt_X_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_X.TextChanged
        ' Same rule as the other boxes: an empty coordinate turns back into a selected "0", so the
        ' box never stays blank.
        If Txt_X.Text.Length = 0 Then
            Txt_X.Text = "0"
            Txt_X.SelectAll()
        End If

    End Sub

    Private Sub Txt_Y_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Y.TextChanged
        If Txt_Y.Text.Length = 0 Then
            Txt_Y.Text = "0"
            Txt_Y.SelectAll()
        End If

    End Sub

    Private Sub M19_Altura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M19_Altura.Click
        M19_Altura.SelectAll()
    End Sub

    Private Sub M19_Altura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M19_Altura.TextChanged
        If M19_Altura.Text.Length = 0 Then
            M19_Altura.Text = "0"
            M19_Altura.SelectAll()
        End If
    End Sub

    Private Sub M22_Altura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M22_Altura.Click
        M22_Altura.SelectAll()
    End Sub

    Private Sub M22_Altura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M22_Altura.TextChanged
        If M22_Altura.Text.Length = 0 Then
            M22_Altura.Text = "0"
            M22_Altura.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' This form closes first, and then Principal opens the mold-type selection form as a child.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
        Principal.AddChildForm(Of TabelaFormas_TipoMolde)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Removing grid rows changes the data the save works from, so TextaVal runs again, as it does
    ''' after an entry change.
    ''' </summary>
    Private Sub DGSMoldes_RowsRemoved(ByVal sender As Object, ByVal e As DataGridViewRowsRemovedEventArgs) Handles DGSMoldes.RowsRemoved
        TextaVal()
    End Sub

    Private Sub PictureBox3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Choosing "Corte Oblíquo" zeroes both coordinate pairs and enables them, disables the
        ' diameter and sets TSMolde to 1002. Focus then goes to the first coordinate.
        Tipo_SubMolde = "Corte Oblíquo"

        Txt_X.Text = 0
        Txt_Y.Text = 0
        TxtDiametro.Text = 0

        Txt_X.Enabled = True
        Txt_Y.Enabled = True


        TxtDiametro.Enabled = False

        Txt_X2.Text = 0
        Txt_Y2.Text = 0


        Txt_X2.Enabled = True
        Txt_Y2.Enabled = True

        TSMolde = 1002
        Txt_X.Focus()
    End Sub
End Class
