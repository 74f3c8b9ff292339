Imports System.Data.SqlClient

' Stock look-ups of the profile drawing that Draw_Perfil.CriarNovoPerfil, .ActualizarPerfil call
' before saving a drawing.
Partial Public Class Draw_Perfil

    Private Function Get_Stock_Perfil(ByVal coluna As String, ByVal CodPerfil As String) As String
        Try
            Using connection As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using command As New SqlCommand("SELECT ISNULL(SUM(ISNULL(" & coluna & ", 0)), 0) FROM PRODUTOS WHERE Codigo = @Codigo", connection)
                    command.Parameters.AddWithValue("@Codigo", If(CodPerfil, ""))
                    connection.Open()
                    Return Convert.ToDouble(command.ExecuteScalar()).ToString
                End Using
            End Using
        Catch ex As Exception
            LogException(ex)
            BrirobexComponents.MessageBox.Show("Erro ao verificar stock do perfil!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' Available metres of the profile (PRODUTOS.Existen_Dispon).
    ''' </summary>
    Private Function GetPerfilDisponivel(ByVal CodPerfil As String) As String
        Return Get_Stock_Perfil("Existen_Dispon", CodPerfil)
    End Function

    ''' <summary>
    ''' Physical metres of the profile (PRODUTOS.Existencias).
    ''' </summary>
    Private Function GetPerfilFisico(ByVal CodPerfil As String) As String
        Return Get_Stock_Perfil("Existencias", CodPerfil)
    End Function

End Class
