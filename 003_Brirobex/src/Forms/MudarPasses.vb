Imports System.Data.SqlClient

''' <summary>
''' Changes the security code of one option (PRGPWDS). The code is stored as SimpleCrypt gives it,
''' the form GetOptionPWD reads; an empty code stores SimpleCrypt("NADA"), which the options read as
''' "no code asked".
''' </summary>
Public Class MudarPasses
    Inherits ValueDialog

    Private ReadOnly _codigo As String
    Public ReadOnly TextBox2 As New TextBox With {.Dock = DockStyle.Top, .UseSystemPasswordChar = True}

    Public Sub New(ByVal codigo As String)
        MyBase.New("Código de Segurança", "Novo código de " & codigo & " (repetir abaixo) :")
        _codigo = codigo
        TextBox1.UseSystemPasswordChar = True
        Controls.Add(TextBox2)
        TextBox2.BringToFront()
        ClientSize = New Size(380, 124)
    End Sub

    Protected Overrides Function Aceitar() As Boolean
        If TextBox1.Text <> TextBox2.Text Then
            BrirobexComponents.MessageBox.Show("Os códigos não coincidem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Dim cmd As New SqlCommand("UPDATE PRGPWDS SET Password = @Password WHERE Codigo = @Codigo", cn)
                cmd.Parameters.AddWithValue("@Password", SimpleCrypt(If(TextBox1.Text = "", "NADA", TextBox1.Text)))
                cmd.Parameters.AddWithValue("@Codigo", _codigo)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao alterar código de segurança!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Return True
    End Function

End Class
