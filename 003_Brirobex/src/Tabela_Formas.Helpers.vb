Imports System.Data.SqlClient

' Pieces of the shape editor that its Designer and code call and no file held: the component container
' and constructor (Pick_Molde opens it with "C" for a template or "S" for a parametric shape), the
' preview (Draw) and the handlers of its size, cut and save controls, in the manner of the margin
' handlers of Tabela_Formas.Desenha, .Textaval and of Tabelaformas3. The handlers do nothing while
' InitializeComponent fills the controls; Load draws the first preview.
Partial Public Class Tabela_Formas

    ''' <summary>
    ''' Container for designer-created components; Dispose releases it only when disposing and only
    ''' if it was created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Text of the chosen cut or hole type, set when a DataRepeater3 item is selected and stored in
    ''' cell 1 of each new DGSMoldes row.
    ''' </summary>
    Private Tipo_SubMolde As String = String.Empty
    ''' <summary>
    ''' Code of the chosen cut or hole: "1000" vertical, "1001" horizontal, "1002" hole. It stays
    ''' "0" until a type is picked, goes into cell 0 of each new row, and is read back by Draw and
    ''' saved as the line's CodForma.
    ''' </summary>
    Private Cod_SubMolde As String = "0"

    ''' <summary>
    ''' InitializeComponent runs first so that every control exists before Follow and Track use
    ''' them. CMolde is assigned last; with "S", both Draw and Btnok_Click skip reading the template
    ''' code and use 0.
    ''' </summary>
    Public Sub New(ByVal TipoMolde As String)
        InitializeComponent()
        ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
        Follow(Me, MOLDES_CBBindingSource, MOLDES_LNBindingSource, "FK__MOLDES_LN__Codig__0DC4E6A0")
        BoundControls.Track(Me)
        CMolde = TipoMolde
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base class is disposed even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Val reads only a leading number and takes "." as the decimal separator, so commas are
    ''' swapped first: "12,5" gives 12.5, "12x" gives 12, and "abc", "" or Nothing give 0.
    ''' </summary>
    Private Shared Function Num(ByVal texto As String) As Double
        Return Val(If(texto, "").Replace(",", "."))
    End Function

    ''' <summary>
    ''' Draws the pane (len high, wid wide) scaled into Picture1 and the template of the current
    ''' shape on it: a circle for the circular templates (1-4, 14), an arc on top for 13, otherwise
    ''' the outline given by the side heights and the base inside the margins; then the cuts and
    ''' holes listed in DGSMoldes.
    ''' </summary>
    Private Sub Draw(ByVal len As Integer, ByVal wid As Integer)
        ' A zero or negative pane size would divide by zero in the scale, and a picture of 2
        ' pixels or less leaves no room once the border allowance is taken off.
        If len <= 0 OrElse wid <= 0 OrElse Picture1.Width <= 2 OrElse Picture1.Height <= 2 Then Exit Sub
        ' The smaller factor makes both sides fit. With a 302x202 picture, len 2000 and wid 1500:
        ' 200/2000 = 0.1 and 300/1500 = 0.2, so the scale is 0.1. The minus 2 keeps the border
        ' lines inside the bitmap.
        Dim scale As Single = Math.Min(CSng((Picture1.Height - 2) / len), CSng((Picture1.Width - 2) / wid))
        Dim codigo As Integer = 0
        If CMolde <> "S" Then
            ' Reads the template code from the fourth control of the current DataRepeater2 item.
            ' Any failure, such as no current item, leaves 0, and then only the pane and the cuts
            ' are drawn.
            Try
                codigo = CInt(Val(CType(DataRepeater2.CurrentItem, Control).Controls(3).Text))
            Catch
            End Try
        End If

        ' A new bitmap the size of the picture box is built on each call and only assigned to
        ' Picture1 once it is complete.
        Dim bmp As New Bitmap(Picture1.Width, Picture1.Height)
        Using g As Graphics = Graphics.FromImage(bmp)
            ' Only the pane rectangle is filled white, so the rest of the picture box stays
            ' transparent around it.
            g.Clear(Color.Transparent)
            Dim quad As New RectangleF(0, 0, wid * scale, len * scale)
            g.FillRectangle(Brushes.White, quad)
            g.DrawRectangle(Pens.Black, quad.X, quad.Y, quad.Width, quad.Height)

            ' Margins are entered in pane units and scaled to pixels here; a blank box counts as
            ' 0.
            Dim top As Single = CSng(Num(MrgTopTextBox.Text) * scale)
            Dim bottom As Single = CSng(Num(MrgBotTextBox.Text) * scale)
            Dim left As Single = CSng(Num(MrgEsqTextBox.Text) * scale)
            Dim right As Single = CSng(Num(MrgDirTextBox.Text) * scale)

            Select Case codigo
                Case 0
                Case 1, 2, 3, 4, 14
                    ' When the diameter is 0 or less, twice the radius is used: diameter 0, radius
                    ' 300, scale 0.2 gives 120 pixels. The circle's bounding box starts at the
                    ' left and top margins.
                    Dim diametro As Single = CSng(If(Num(DiametroTextBox.Text) > 0, Num(DiametroTextBox.Text), Num(RaioTextBox.Text) * 2) * scale)
                    g.DrawEllipse(Pens.Blue, left, top, diametro, diametro)
                Case 13
                    Dim raio As Single = CSng(Num(RaioTextBox.Text) * scale)
                    If raio > 0 Then
                        ' The arc is centred across the pane. Starting at 180 degrees and sweeping
                        ' 180 clockwise traces the upper half of the bounding square, so its peak
                        ' touches the top margin.
                        Dim cx As Single = quad.Width / 2
                        g.DrawArc(Pens.Blue, cx - raio, top, raio * 2, raio * 2, 180, 180)
                    End If
                Case Else
                    ' The base line sits above the bottom margin. With no base value, the width is
                    ' the room between the side margins: width 300, left 10, right 20 gives 270.
                    Dim baseY As Single = quad.Height - bottom
                    Dim largura As Single = If(Num(BaseTextBox.Text) > 0, CSng(Num(BaseTextBox.Text) * scale), quad.Width - left - right)
                    ' Points run base-left, top-left, top-right, base-right, and each side height
                    ' is measured up from the base: AltEsq 500 at scale 0.2 rises 100 pixels.
                    Dim pontos() As PointF = {
                        New PointF(left, baseY),
                        New PointF(left, baseY - CSng(Num(AltEsqTextBox.Text) * scale)),
                        New PointF(left + largura, baseY - CSng(Num(AltDirTextBox.Text) * scale)),
                        New PointF(left + largura, baseY)}
                    g.DrawPolygon(Pens.Blue, pontos)
            End Select

            ' Cell 0 holds the code, cells 2, 3 and 4 hold X, Y and the diameter; & "" turns an
            ' empty cell into "", so it reads as 0.
            For Each row As DataGridViewRow In DGSMoldes.Rows
                Dim x As Single = CSng(Num(row.Cells(2).Value & "") * scale)
                Dim y As Single = CSng(Num(row.Cells(3).Value & "") * scale)
                Dim d As Single = CSng(Num(row.Cells(4).Value & "") * scale)
                Select Case Num(row.Cells(0).Value & "")
                    ' Code 1000 draws a full-height line at X, 1001 a full-width line at Y, and
                    ' every other code draws a circle of diameter d centred on X,Y.
                    Case 1000
                        g.DrawLine(Pens.Red, x, 0, x, quad.Height)
                    Case 1001
                        g.DrawLine(Pens.Red, 0, y, quad.Width, y)
                    Case Else
                        g.DrawEllipse(Pens.Red, x - d / 2, y - d / 2, d, d)
                End Select
            Next
        End Using
        ' The image is assigned after the Graphics is released; the bitmap itself stays in use by
        ' the picture box.
        Picture1.Image = bmp
    End Sub

#Region "Medidas"

    ''' <summary>
    ''' Any key that is neither a digit nor a control key is marked handled, so it never reaches the
    ''' box. Backspace gets through, while comma and minus are blocked, so typed values are whole
    ''' and non-negative.
    ''' </summary>
    Private Sub Apenas_Digitos(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Setting the text raises TextChanged again, but the text then has length 1, so the handler
    ''' does not repeat.
    ''' </summary>
    Private Sub Zero_Se_Vazio(ByVal caixa As TextBox)
        If caixa.Text.Length = 0 Then caixa.Text = "0"
    End Sub

    Private Sub AltDirTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AltDirTextBox.KeyPress
        ' Every handler carries this guard so none of its work runs while InitializeComponent is
        ' filling the controls.
        If Not IsHandleCreated Then Exit Sub
        Apenas_Digitos(e)
    End Sub

    ''' <summary>
    ''' The right side is kept within the pane height; the total height follows the taller side.
    ''' </summary>
    Private Sub AltDirTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AltDirTextBox.KeyUp
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(AltDirTextBox)
        ' The clamp applies only when the glass height is positive: with height 800, a typed 950
        ' becomes 800. & "" makes a Nothing height read as 0, which skips the clamp.
        If Num(AltDirTextBox.Text) > Num(Principal.Vidro_Altura & "") AndAlso Num(Principal.Vidro_Altura & "") > 0 Then AltDirTextBox.Text = CInt(Num(Principal.Vidro_Altura & ""))
        ' With AltEsq 300 and AltDir 800, Altura becomes 800. This assignment also raises
        ' AlturaTextBox.TextChanged, which calls Textaval.
        AlturaTextBox.Text = CInt(Math.Max(Num(AltEsqTextBox.Text), Num(AltDirTextBox.Text)))
        ' The redraw comes after Altura is updated, so it sees the new total height.
        Desenha()
    End Sub

    Private Sub AltDirTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltDirTextBox.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(AltDirTextBox)
        ' Each text change goes through Textaval, while the clamp and the redraw happen on KeyUp.
        Textaval()
    End Sub

    Private Sub AltEsqTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltEsqTextBox.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(AltEsqTextBox)
        Textaval()
    End Sub

    Private Sub AlturaTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AlturaTextBox.KeyUp
        If Not IsHandleCreated Then Exit Sub
        Desenha()
    End Sub

    Private Sub AlturaTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlturaTextBox.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(AlturaTextBox)
        Textaval()
    End Sub

    Private Sub AnguloEntTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnguloEntTextBox.KeyPress
        If Not IsHandleCreated Then Exit Sub
        Apenas_Digitos(e)
    End Sub

    Private Sub AnguloEntTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnguloEntTextBox.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(AnguloEntTextBox)
        ' The angles redraw on every change, without going through Textaval as the side heights
        ' do.
        Desenha()
    End Sub

    Private Sub AnguloSaiTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnguloSaiTextBox.KeyPress
        If Not IsHandleCreated Then Exit Sub
        Apenas_Digitos(e)
    End Sub

    Private Sub AnguloSaiTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnguloSaiTextBox.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(AnguloSaiTextBox)
        Desenha()
    End Sub

    Private Sub BaseTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BaseTextBox.KeyUp
        If Not IsHandleCreated Then Exit Sub
        ' The same rule as for the right side, using the glass width: the clamp applies only when
        ' the width is positive.
        If Num(BaseTextBox.Text) > Num(Principal.Vidro_Largura & "") AndAlso Num(Principal.Vidro_Largura & "") > 0 Then BaseTextBox.Text = CInt(Num(Principal.Vidro_Largura & ""))
        Desenha()
    End Sub

    Private Sub BaseTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BaseTextBox.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(BaseTextBox)
        Textaval()
    End Sub

    Private Sub FlechaTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FlechaTextBox.KeyUp
        If Not IsHandleCreated Then Exit Sub
        Desenha()
    End Sub

    Private Sub FlechaTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlechaTextBox.TextChanged
        If Not IsHandleCreated Then Exit Sub
        ' Only the empty value is filled here; the redraw waits for KeyUp.
        Zero_Se_Vazio(FlechaTextBox)
    End Sub

    ''' <summary>
    ''' A change of the pane height redraws, and the same holds for the width below.
    ''' </summary>
    Private Sub LblAltura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAltura.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Desenha()
    End Sub

    Private Sub LblLargura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblLargura.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Desenha()
    End Sub

#End Region

#Region "Cortes e furos"

    ''' <summary>
    ''' Choosing a cut or hole type (SUB_MOLDES) opens only the coordinates it uses: X for a
    ''' vertical cut, Y for a horizontal one, X, Y and diameter for a hole.
    ''' </summary>
    Private Sub DataRepeater3_CurrentItemIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataRepeater3.CurrentItemIndexChanged
        If Not IsHandleCreated Then Exit Sub
        Try
            ' The type is the trimmed text of the first control in the selected item. If it cannot
            ' be read, the previous type and input boxes are left untouched.
            Tipo_SubMolde = CType(DataRepeater3.CurrentItem, Control).Controls(0).Text.Trim
        Catch
            Exit Sub
        End Try
        ' Matching is a case-insensitive substring test, so "Corte Vertical" counts as vertical. A
        ' name with neither word becomes a hole (1002); a name with both gets code 1000 and all
        ' three boxes disabled.
        Dim vertical As Boolean = Tipo_SubMolde.IndexOf("Vertical", StringComparison.OrdinalIgnoreCase) >= 0
        Dim horizontal As Boolean = Tipo_SubMolde.IndexOf("Horizontal", StringComparison.OrdinalIgnoreCase) >= 0
        Cod_SubMolde = If(vertical, "1000", If(horizontal, "1001", "1002"))
        ' A vertical cut uses only X, a horizontal cut only Y, and a hole uses X, Y and the
        ' diameter.
        Txt_X.Enabled = Not horizontal
        Txt_Y.Enabled = Not vertical
        TxtDiametro.Enabled = Not vertical AndAlso Not horizontal
        ' The coordinates are zeroed on each type change so values typed for the previous type do
        ' not carry over.
        Txt_X.Text = "0"
        Txt_Y.Text = "0"
        TxtDiametro.Text = "0"
    End Sub

    Private Sub DataRepeater3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataRepeater3.DoubleClick
        If Not IsHandleCreated Then Exit Sub
        DataRepeater3_CurrentItemIndexChanged(sender, e)
        ' The selection is re-run and focus goes to the first enabled box; for a horizontal cut X
        ' is disabled, so Y gets the focus.
        If Txt_X.Enabled Then Txt_X.Focus() Else Txt_Y.Focus()
    End Sub

    Private Sub ImagemPictureBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImagemPictureBox2.DoubleClick
        If Not IsHandleCreated Then Exit Sub
        DataRepeater3_DoubleClick(sender, e)
    End Sub

    ''' <summary>
    ''' A click on the preview takes the point clicked, in millimetres of the pane, as the cut or
    ''' hole coordinates.
    ''' </summary>
    Private Sub Picture1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Picture1.Click
        If Not IsHandleCreated Then Exit Sub
        ' The same label sizes and scale formula as in Draw turn the click pixels back into pane
        ' units: at scale 0.2, a click at x=60 gives 300.
        Dim len As Double = Num(LblAltura.Text)
        Dim wid As Double = Num(LblLargura.Text)
        If len <= 0 OrElse wid <= 0 Then Exit Sub
        Dim scale As Double = Math.Min((Picture1.Height - 2) / len, (Picture1.Width - 2) / wid)
        ' MousePosition is in screen coordinates, so it is converted to the picture box's own
        ' coordinates.
        Dim ponto As Point = Picture1.PointToClient(Control.MousePosition)
        ' Only enabled boxes take the point, so a vertical cut keeps Y at 0. The assignments then
        ' pass through the X and Y TextChanged clamps.
        If Txt_X.Enabled Then Txt_X.Text = CInt(ponto.X / scale)
        If Txt_Y.Enabled Then Txt_Y.Text = CInt(ponto.Y / scale)
    End Sub

    Private Sub TxtDiametro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDiametro.KeyPress
        If Not IsHandleCreated Then Exit Sub
        Apenas_Digitos(e)
    End Sub

    Private Sub TxtDiametro_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxtDiametro.MouseClick
        If Not IsHandleCreated Then Exit Sub
        TxtDiametro.SelectAll()
    End Sub

    Private Sub TxtDiametro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDiametro.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(TxtDiametro)
    End Sub

    Private Sub Txt_X_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_X.KeyPress
        If Not IsHandleCreated Then Exit Sub
        Apenas_Digitos(e)
    End Sub

    Private Sub Txt_X_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_X.MouseClick
        If Not IsHandleCreated Then Exit Sub
        Txt_X.SelectAll()
    End Sub

    Private Sub Txt_X_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_X.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(Txt_X)
        ' X is capped at the pane width. Setting Text raises TextChanged once more, and that
        ' second pass finds the value equal to the cap and stops.
        If Num(Txt_X.Text) > Num(LblLargura.Text) Then Txt_X.Text = LblLargura.Text
    End Sub

    Private Sub Txt_Y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Y.KeyPress
        If Not IsHandleCreated Then Exit Sub
        Apenas_Digitos(e)
    End Sub

    Private Sub Txt_Y_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_Y.MouseClick
        If Not IsHandleCreated Then Exit Sub
        Txt_Y.SelectAll()
    End Sub

    Private Sub Txt_Y_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Y.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Zero_Se_Vazio(Txt_Y)
        ' Y is capped at the pane height in the same way.
        If Num(Txt_Y.Text) > Num(LblAltura.Text) Then Txt_Y.Text = LblAltura.Text
    End Sub

    ''' <summary>
    ''' Adds the cut or hole to DGSMoldes (no entry with every coordinate at zero) and redraws.
    ''' </summary>
    Private Sub btnGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        ' An entry is refused only when both X and Y are 0; the diameter is not checked, so a hole
        ' with diameter 0 is accepted.
        If Num(Txt_X.Text) = 0 AndAlso Num(Txt_Y.Text) = 0 Then Exit Sub
        ' Rows.Add returns the index of the new row, and the cells below are filled through that
        ' index.
        Dim linha As Integer = DGSMoldes.Rows.Add()
        DGSMoldes.Rows(linha).Cells(0).Value = Cod_SubMolde
        DGSMoldes.Rows(linha).Cells(1).Value = Tipo_SubMolde
        DGSMoldes.Rows(linha).Cells(2).Value = Txt_X.Text
        DGSMoldes.Rows(linha).Cells(3).Value = Txt_Y.Text
        DGSMoldes.Rows(linha).Cells(4).Value = TxtDiametro.Text
        ' The cancel handler resets and disables the inputs and redraws with the new row. The
        ' chosen type remains in Tipo_SubMolde and Cod_SubMolde.
        BtnCancelarSM_Click(sender, e)
    End Sub

    Private Sub BtnCancelarSM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancelarSM.Click
        Txt_X.Text = "0"
        Txt_Y.Text = "0"
        TxtDiametro.Text = "0"
        Txt_X.Enabled = False
        Txt_Y.Enabled = False
        TxtDiametro.Enabled = False
        Desenha()
    End Sub

    ''' <summary>
    ''' The Delete key removes the selected cut or hole.
    ''' </summary>
    Private Sub DGSMoldes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGSMoldes.KeyUp
        ' CurrentRow is Nothing when the grid is empty, so Delete then does nothing.
        If e.KeyCode = Keys.Delete AndAlso DGSMoldes.CurrentRow IsNot Nothing Then
            DGSMoldes.Rows.Remove(DGSMoldes.CurrentRow)
            Desenha()
        End If
    End Sub

#End Region

#Region "Gravar"

    ''' <summary>
    ''' Saves the shape as a customer mould (TABELA_MOLDES_CB, with its cuts and holes in
    ''' TABELA_MOLDES_LN) under a description asked for, hands its code to the document line
    ''' (Principal.CodMolde) and closes.
    ''' </summary>
    Private Sub Btnok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnok.Click
        ' InputBox returns "" on Cancel, so Cancel and a blank description both stop before
        ' anything is written.
        Dim descricao As String = InputBox("Insira a Descrição do Molde", Application.ProductName)
        If descricao.Trim = "" Then Exit Sub
        Dim codForma As Integer = 0
        ' This is the same template lookup as in Draw: 0 for "S", and 0 if the lookup fails.
        If CMolde <> "S" Then
            Try
                codForma = CInt(Val(CType(DataRepeater2.CurrentItem, Control).Controls(3).Text))
            Catch
            End Try
        End If

        Dim codigo As Object = Nothing
        Try
            ' The header and all its lines share one transaction. If an exception is thrown before
            ' Commit, the transaction is disposed without committing and nothing is kept.
            Using connection As New SqlConnection(My.Settings.BrirobexConnectionString)
                connection.Open()
                Using transaction As SqlTransaction = connection.BeginTransaction()
                    ' SCOPE_IDENTITY in the same batch returns the identity of the header row just
                    ' inserted, and the cast makes ExecuteScalar return a Long.
                    Using command As New SqlCommand("INSERT INTO TABELA_MOLDES_CB (Descricao,CodForma,MrgTop,MrgBot,MrgEsq,MrgDir,Diametro,Raio,Altura,AltEsq,AltDir,Base,AnguloEnt,AnguloSai,Flecha) " &
                                                    "VALUES (@Descricao,@CodForma,@MrgTop,@MrgBot,@MrgEsq,@MrgDir,@Diametro,@Raio,@Altura,@AltEsq,@AltDir,@Base,@AnguloEnt,@AnguloSai,@Flecha) " &
                                                    "SELECT CAST(SCOPE_IDENTITY() AS BIGINT)", connection, transaction)
                        command.Parameters.AddWithValue("@Descricao", descricao)
                        command.Parameters.AddWithValue("@CodForma", codForma)
                        ' Every measure is saved as a number through Num, so blank boxes are
                        ' stored as 0.
                        command.Parameters.AddWithValue("@MrgTop", Num(MrgTopTextBox.Text))
                        command.Parameters.AddWithValue("@MrgBot", Num(MrgBotTextBox.Text))
                        command.Parameters.AddWithValue("@MrgEsq", Num(MrgEsqTextBox.Text))
                        command.Parameters.AddWithValue("@MrgDir", Num(MrgDirTextBox.Text))
                        command.Parameters.AddWithValue("@Diametro", Num(DiametroTextBox.Text))
                        command.Parameters.AddWithValue("@Raio", Num(RaioTextBox.Text))
                        command.Parameters.AddWithValue("@Altura", Num(AlturaTextBox.Text))
                        command.Parameters.AddWithValue("@AltEsq", Num(AltEsqTextBox.Text))
                        command.Parameters.AddWithValue("@AltDir", Num(AltDirTextBox.Text))
                        command.Parameters.AddWithValue("@Base", Num(BaseTextBox.Text))
                        command.Parameters.AddWithValue("@AnguloEnt", Num(AnguloEntTextBox.Text))
                        command.Parameters.AddWithValue("@AnguloSai", Num(AnguloSaiTextBox.Text))
                        command.Parameters.AddWithValue("@Flecha", Num(FlechaTextBox.Text))
                        codigo = command.ExecuteScalar()
                    End Using
                    ' Each grid row becomes one line under the header's identity. CrdX2 and CrdY2
                    ' are always 0, and the line's CodForma is the cut code (1000, 1001 or 1002).
                    For Each row As DataGridViewRow In DGSMoldes.Rows
                        Using command As New SqlCommand("INSERT INTO TABELA_MOLDES_LN (Codigo,CodForma,Descricao,CrdX,CrdY,CrdX2,CrdY2,Diametro) VALUES (@Codigo,@CodForma,@Descricao,@CrdX,@CrdY,0,0,@Diametro)", connection, transaction)
                            command.Parameters.AddWithValue("@Codigo", codigo)
                            command.Parameters.AddWithValue("@CodForma", Num(row.Cells(0).Value & ""))
                            command.Parameters.AddWithValue("@Descricao", row.Cells(1).Value & "")
                            command.Parameters.AddWithValue("@CrdX", Num(row.Cells(2).Value & ""))
                            command.Parameters.AddWithValue("@CrdY", Num(row.Cells(3).Value & ""))
                            command.Parameters.AddWithValue("@Diametro", Num(row.Cells(4).Value & ""))
                            command.ExecuteNonQuery()
                        End Using
                    Next
                    ' Commit runs only after every line has been inserted.
                    transaction.Commit()
                End Using
            End Using
        Catch ex As Exception
            ' On any failure the error is logged and reported, and the form stays open without
            ' handing over a code.
            LogException(ex)
            BrirobexComponents.MessageBox.Show("Erro ao Gravar Forma!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        BrirobexComponents.MessageBox.Show("Forma gravada com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The new code goes to the document line only after the commit has succeeded.
        Principal.CodMolde = codigo.ToString
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves without saving.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Closing here leaves Principal.CodMolde untouched.
        Me.Close()
    End Sub

#End Region

End Class
