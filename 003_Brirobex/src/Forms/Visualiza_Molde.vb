Imports System.Data.SqlClient

''' <summary>
''' Shows a line's mould (TABELA_MOLDES_CB, by Codigo_Auto): its measures and, when the mould type
''' (MOLDES_CB, by CodForma) has one, its picture.
''' </summary>
Public Class Visualiza_Molde
    Inherits GridDialog

    ''' <summary>
    ''' Kept so the Load handler can look up the picture of the same mould.
    ''' </summary>
    Private ReadOnly _forma As String
    ''' <summary>
    ''' Zoom scales the picture to fit the 200-pixel band without distorting it.
    ''' </summary>
    Private ReadOnly Imagem As New PictureBox With {.Dock = DockStyle.Top, .Height = 200, .SizeMode = PictureBoxSizeMode.Zoom}

    Public Sub New(ByVal forma As String)
        ' Val reads the leading number of the text, so "12" and "12abc" both give 12, and text
        ' with no leading digits gives 0.
        MyBase.New("Molde " & forma,
                   "SELECT Descricao, Base, Altura, AltEsq, AltDir, MrgTop, MrgBot, MrgEsq, MrgDir, Raio, Diametro, AnguloEnt, AnguloSai, Flecha " &
                   "FROM TABELA_MOLDES_CB WHERE Codigo_Auto = @p0", False, Val(forma))
        _forma = forma
        Controls.Add(Imagem)
        ' Docking follows reverse z-order, so sending the box to the back docks it first and it
        ' takes the top band before the dialog's other controls lay out.
        Imagem.SendToBack()
    End Sub

    Private Sub Visualiza_Molde_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                ' The picture belongs to the mould type (MOLDES_CB) that the mould row points to
                ' through CodForma.
                Dim cmd As New SqlCommand("SELECT m.Imagem FROM MOLDES_CB m INNER JOIN TABELA_MOLDES_CB t ON t.CodForma = m.Codigo_Auto WHERE t.Codigo_Auto = @Forma", cn)
                cmd.Parameters.AddWithValue("@Forma", Val(_forma))
                cn.Open()
                ' When there is no row or the column is NULL, TryCast gives Nothing and the
                ' picture stays empty.
                Dim dados As Byte() = TryCast(cmd.ExecuteScalar(), Byte())
                If dados IsNot Nothing AndAlso dados.Length > 0 Then Imagem.Image = Image.FromStream(New IO.MemoryStream(dados))
            End Using
        Catch ex As Exception
            ' Any failure, such as no connection or unreadable image bytes, hides the box, and a
            ' hidden docked control takes no space.
            Imagem.Visible = False
        End Try
    End Sub

End Class
