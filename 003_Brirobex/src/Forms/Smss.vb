Imports System.Data.SqlClient

''' <summary>
''' The user's message box: the SMSS rows sent to the logged user. Opening it marks them seen,
''' which is what the unread counter of Principal (VISTO = 0) looks for.
''' </summary>
Public Class Smss
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Mensagens", "SMSS", "Codigo_Auto", True)
        Filtrar("SmsTo", Principal.lblUser.Text)
    End Sub

    Private Sub Smss_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Dim cmd As New SqlCommand("UPDATE SMSS SET Visto = 1 WHERE SmsTo = @Utilizador AND ISNULL(Visto, 0) = 0", cn)
                cmd.Parameters.AddWithValue("@Utilizador", Principal.lblUser.Text)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao marcar mensagens como vistas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
