' A form that lists mold and shape records and fills its measurement text boxes from the glass
' height and width held on Principal. On load it fills three dataset tables and copies the height
' into the diameter, radius, side-height and base fields. It then picks one of two layouts by
' CMolde, sets the margins to zero, replaces negative or empty fields with "0" and calls Desenha.
' Regaining focus re-reads the dimensions from Principal, and closing writes a log line and
' refreshes Principal.
Partial Public Class Tabela_Formas
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents SUB_MOLDESTableAdapter As Brirobex.BrirobexDatasetTableAdapters.SUB_MOLDESTableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents DescricaoLabel3 As System.Windows.Forms.Label
    Friend WithEvents ImagemPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnCancelarSM As System.Windows.Forms.Button
    Friend WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxtDiametro As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Y As System.Windows.Forms.TextBox
    Friend WithEvents Txt_X As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox

    ''' <summary>
    ''' Chooses the layout in Load: "S" hides the first two repeaters and shows Panel2, and any
    ''' other value, including an unset one, shows Panel1 and both repeaters.
    ''' </summary>
    Dim CMolde As String

    Private Sub Tabela_Formas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The log line reads as user, " : ", short date, " - ", long time, " @ ", the form
        ' caption, then " - FECHAR".
        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub Tabela_Formas_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus

        ' Re-reading Principal here lets the labels follow dimensions that changed there while
        ' this form was open.
        LblAltura.Text = Principal.Vidro_Altura
        LblLargura.Text = Principal.Vidro_Largura

        DiametroTextBox.Text = Principal.Vidro_Altura

        ' The right margin becomes editable only when the sides differ, and it gets their absolute
        ' difference: height 100 and width 60 give 40. When the sides are equal, ReadOnly and the
        ' text keep their earlier state.
        If Principal.Vidro_Altura <> Principal.Vidro_Largura Then
            MrgDirTextBox.ReadOnly = False
            If Principal.Vidro_Altura - Principal.Vidro_Largura < 0 Then
                MrgDirTextBox.Text = (Principal.Vidro_Largura - Principal.Vidro_Altura)
            Else
                MrgDirTextBox.Text = (Principal.Vidro_Altura - Principal.Vidro_Largura)
            End If
        End If

    End Sub

    Private Sub Tabela_Formas_Load(sender As Object, e As EventArgs) Handles Me.Load

        Principal.Refresh()

        ' The three tables are filled before anything else, so the repeaters bound to them have
        ' rows before focus is set on one of their items.
        Me.SUB_MOLDESTableAdapter.Fill(Me.BrirobexDataSet.SUB_MOLDES)
        Me.MOLDES_CBTableAdapter.Fill(Me.BrirobexDataSet.MOLDES_CB)
        Me.MOLDES_LNTableAdapter.Fill(Me.BrirobexDataSet.MOLDES_LN)

        LblAltura.Text = Principal.Vidro_Altura
        LblLargura.Text = Principal.Vidro_Largura
        ' Focuses the control at index 1 inside the current item of DataRepeater2.
        CType(DataRepeater2.CurrentItem, Control).Controls.Item(1).Focus()

        DiametroTextBox.Text = Principal.Vidro_Altura
        ' The radius is half the glass height, so a height of 80 gives "40".
        RaioTextBox.Text = Principal.Vidro_Altura / 2
        AltDirTextBox.Text = DiametroTextBox.Text
        AltEsqTextBox.Text = DiametroTextBox.Text
        BaseTextBox.Text = DiametroTextBox.Text

        If Principal.Vidro_Altura <> Principal.Vidro_Largura Then
            MrgDirTextBox.ReadOnly = False
            If Principal.Vidro_Altura - Principal.Vidro_Altura < 0 Then
                MrgDirTextBox.Text = (Principal.Vidro_Altura - Principal.Vidro_Altura)
            Else
                MrgDirTextBox.Text = (Principal.Vidro_Altura - Principal.Vidro_Altura)
            End If
        End If

        If CMolde = "S" Then
            DataRepeater1.Visible = False
            DataRepeater2.Visible = False
            ' With the other repeaters hidden, the third one is moved to the left edge and widened
            ' to 915 to fill the space.
            DataRepeater3.Left = 10
            DataRepeater3.Width = 915
            Panel2.Visible = True
            Panel1.Visible = False
        Else
            Panel1.Visible = True
            Panel2.Visible = False

            DataRepeater1.Visible = True
            DataRepeater2.Visible = True
        End If

        ' The margins restart at "0" on every load, which replaces the value given to
        ' MrgDirTextBox above.
        MrgTopTextBox.Text = "0"
        MrgEsqTextBox.Text = "0"
        MrgDirTextBox.Text = "0"
        MrgBotTextBox.Text = "0"


        ' Val reads only a leading number and gives 0 for other text, so these checks change only
        ' empty fields or negative values. For example, "-5" becomes "0", while "abc" is left as
        ' it is.
        If Val(MrgTopTextBox.Text) < 0 Or MrgTopTextBox.Text = "" Then MrgTopTextBox.Text = "0"
        If Val(MrgDirTextBox.Text) < 0 Or MrgDirTextBox.Text = "" Then MrgDirTextBox.Text = "0"
        If Val(MrgBotTextBox.Text) < 0 Or MrgBotTextBox.Text = "" Then MrgBotTextBox.Text = "0"
        If Val(MrgEsqTextBox.Text) < 0 Or MrgEsqTextBox.Text = "" Then MrgEsqTextBox.Text = "0"

        If Val(AltEsqTextBox.Text) < 0 Or AltEsqTextBox.Text = "" Then AltEsqTextBox.Text = "0"
        If Val(AltDirTextBox.Text) < 0 Or AltDirTextBox.Text = "" Then AltDirTextBox.Text = "0"
        If Val(RaioTextBox.Text) < 0 Or RaioTextBox.Text = "" Then RaioTextBox.Text = "0"
        If Val(DiametroTextBox.Text) < 0 Or DiametroTextBox.Text = "" Then DiametroTextBox.Text = "0"
        If Val(BaseTextBox.Text) < 0 Or BaseTextBox.Text = "" Then BaseTextBox.Text = "0"
        If Val(AnguloEntTextBox.Text) < 0 Or AnguloEntTextBox.Text = "" Then AnguloEntTextBox.Text = "0"
        If Val(AnguloSaiTextBox.Text) < 0 Or AnguloSaiTextBox.Text = "" Then AnguloSaiTextBox.Text = "0"
        If Val(FlechaTextBox.Text) < 0 Or FlechaTextBox.Text = "" Then FlechaTextBox.Text = "0"
        If Val(AlturaTextBox.Text) < 0 Or AlturaTextBox.Text = "" Then AlturaTextBox.Text = "0"

        ' Desenha runs last, so it sees every field after the defaults and corrections above.
        Desenha()

    End Sub

End Class
