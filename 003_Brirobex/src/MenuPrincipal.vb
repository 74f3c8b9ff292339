' Drives a menu form in which three picture boxes act as section buttons. A click shows one of
' five panels and hides the rest. It also picks a title and description in the language held by
' My.Settings.idioma. Then it sets that panel's height to zero and starts the panel's own timer at
' 50 ms. MenuSel and DescSel are the state these clicks share, and each click overwrites both.
' Hover handlers swap images or recolour labels and set the form cursor. Closing the form writes a
' log line and re-enables a button on the Principal form.
Partial Public Class MenuPrincipal
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Variaveis"

    ''' <summary>
    ''' Title and description of the most recently clicked section. Each click rewrites both. They
    ''' hold Nothing until the first click, since VB leaves String fields unset.
    ''' </summary>
    Private MenuSel, DescSel As String
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Timer1 to Timer3 pair with Panel1 to Panel3. Each click handler enables only the timer that
    ''' matches the panel it shows.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents DataGridViewX6 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DgcCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcIssueDate As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcIssueDays As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBilledLinesPercent As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents TmrDataRefresh As System.Windows.Forms.Timer

#End Region


#Region "Menus GD"

    ''' <summary>
    ''' Shows Panel1 and hides Panel2 to Panel5, so only one section panel is visible after the
    ''' click.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Me.Panel1.Visible = True
        Me.Panel2.Visible = False
        Me.Panel3.Visible = False
        Me.Panel4.Visible = False
        Me.Panel5.Visible = False

        ' Select Case compares the whole culture string exactly. A value that differs in any
        ' character, such as "en-US", falls to Case Else and gets the same texts as pt-PT.
        Select Case My.Settings.idioma

            Case "it-IT"
                MenuSel = "Vendite"
                DescSel = "Documenti di Vendita"
            Case "fr-FR"
                MenuSel = "Vendas"
                DescSel = "Documentos de Venda"
            Case "en-EN"
                MenuSel = "Sales"
                DescSel = "Sales Documents"
            Case "pt-PT"
                MenuSel = "Vendas"
                DescSel = "Documentos de Venda"
            Case "es-ES"
                MenuSel = "Ventas"
                DescSel = "Documentos de Venta"
            Case Else
                MenuSel = "Vendas"
                DescSel = "Documentos de Venda"

        End Select

        ' Height is set to 0 before Timer1 is enabled. Every click therefore starts with the panel
        ' collapsed, even when it repeats the section already shown. The 50 ms interval is
        ' reapplied on each click.
        Me.Panel1.Height = 0
        Me.Timer1.Interval = 50
        Me.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same pattern as the PictureBox1 click, but for Panel2 and Timer2. Every branch except it-IT
    ''' and en-EN yields the same pair of strings.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        Me.Panel1.Visible = False
        Me.Panel2.Visible = True
        Me.Panel3.Visible = False
        Me.Panel4.Visible = False
        Me.Panel5.Visible = False

        Select Case My.Settings.idioma

            Case "it-IT"
                MenuSel = "Acquisti"
                DescSel = "Documenti di Acquisto"
            Case "fr-FR"
                MenuSel = "Compras"
                DescSel = "Documentos de Compra"
            Case "en-EN"
                MenuSel = "Purchases"
                DescSel = "Purchase Documents"
            Case "pt-PT"
                MenuSel = "Compras"
                DescSel = "Documentos de Compra"
            Case "es-ES"
                MenuSel = "Compras"
                DescSel = "Documentos de Compra"
            Case Else
                MenuSel = "Compras"
                DescSel = "Documentos de Compra"

        End Select

        Me.Panel2.Height = 0
        Me.Timer2.Interval = 50
        Me.Timer2.Enabled = True
    End Sub

    ''' <summary>
    ''' Same pattern for Panel3 and Timer3. fr-FR, pt-PT and Case Else give identical texts here.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        Me.Panel1.Visible = False
        Me.Panel2.Visible = False
        Me.Panel3.Visible = True
        Me.Panel4.Visible = False
        Me.Panel5.Visible = False

        Select Case My.Settings.idioma

            Case "it-IT"
                MenuSel = "Produzione"
                DescSel = "Controllo della Produzione"
            Case "fr-FR"
                MenuSel = "Produção"
                DescSel = "Controlo de Produção"
            Case "en-EN"
                MenuSel = "Production"
                DescSel = "Production Control"
            Case "pt-PT"
                MenuSel = "Produção"
                DescSel = "Controlo de Produção"
            Case "es-ES"
                MenuSel = "Producción"
                DescSel = "Control de la Producción"
            Case Else
                MenuSel = "Produção"
                DescSel = "Controlo de Produção"

        End Select

        Me.Panel3.Height = 0
        Me.Timer3.Interval = 50
        Me.Timer3.Enabled = True
    End Sub

#End Region


#Region "Menus GD - Efeitos"

    ''' <summary>
    ''' Enter handlers load the highlighted image and set the hand cursor. The cursor is set on the
    ''' whole form, not on the picture box, so it stays until a leave handler or other code resets
    ''' it.
    ''' </summary>
    Private Sub PictureBox1_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox1.MouseEnter
        Me.PictureBox1.Image = My.Resources.Resources.cashbox_gl
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox2_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox2.MouseEnter
        Me.PictureBox2.Image = My.Resources.Resources.shopping_gl
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox3_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox3.MouseEnter
        Me.PictureBox3.Image = My.Resources.Resources.industria_gl
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox15_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox15.MouseEnter
        Me.PictureBox15.Image = My.Resources.Resources.products_gl
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub PictureBox16_MouseEnter(sender As System.Object, e As System.EventArgs) Handles PictureBox16.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Labels behave like links: entering turns the text blue and shows the hand cursor, and the
    ''' matching leave handler restores black text and the default cursor.
    ''' </summary>
    Private Sub Label12_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label12.MouseEnter
        Me.Label12.ForeColor = Color.Blue
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub Label12_MouseLeave(sender As Object, e As System.EventArgs) Handles Label12.MouseLeave
        Me.Label12.ForeColor = Color.Black
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label11_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label11.MouseEnter
        Me.Label11.ForeColor = Color.Blue
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub Label11_MouseLeave(sender As Object, e As System.EventArgs) Handles Label11.MouseLeave
        Me.Label11.ForeColor = Color.Black
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label30_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label30.MouseEnter
        Me.Label30.ForeColor = Color.Blue
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub Label30_MouseLeave(sender As Object, e As System.EventArgs) Handles Label30.MouseLeave
        Me.Label30.ForeColor = Color.Black
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Puts back the plain image that the enter handler replaced, and returns the form cursor to
    ''' default.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.PictureBox1.Image = My.Resources.Resources.cashbox
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' On leave, the image is restored from the shopping1 resource, while the enter handler used
    ''' shopping_gl.
    ''' </summary>
    Private Sub PictureBox2_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox2.MouseLeave
        Me.PictureBox2.Image = My.Resources.Resources.shopping1
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PictureBox3_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox3.MouseLeave
        Me.PictureBox3.Image = My.Resources.Resources.industria
        Me.Cursor = Cursors.Default
    End Sub

#End Region


#Region "Form - Fechar"

    ''' <summary>
    ''' The log line has the form "user : short date - long time @ form caption - FECHAR", with the
    ''' user taken from Principal.lblUser. Now() is called twice, so the date and time parts come
    ''' from separate clock reads.
    ''' </summary>
    Private Sub MenuPrincipal_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now().ToShortDateString & " - " & Now().ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")

        ' Re-enables ButtonItem41 on Principal and repaints that form, so the button is usable
        ' again once this menu closes.
        Principal.ButtonItem41.Enabled = True
        Principal.Refresh()
    End Sub

#End Region

End Class
