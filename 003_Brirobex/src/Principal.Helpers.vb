Imports System.Data.SqlClient

' Settings and access filters that Principal_Load reads (Principal.Load.vb) and writes into lblSeller
' and lblClientsGroup, which Clientes, Documentos, Controlo_Deb_Clientes, Top10Clientes and the
' payments forms read back: "0" lifts the row filter, an empty text keeps everything filtered.
Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>One value of the first row of a query, Nothing when there is none or it fails.</summary>
    Private Function Valor_Configuracao(ByVal sql As String, ByVal ParamArray parametros() As SqlParameter) As Object
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using cmd As New SqlCommand(sql, cn)
                    cmd.Parameters.AddRange(parametros)
                    cn.Open()
                    Dim result As Object = cmd.ExecuteScalar()
                    If IsDBNull(result) Then Return Nothing
                    Return result
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>The accounting program linked (CONFIGURACOES.Contabilidade), e.g. "Infologia".</summary>
    Private Function GetContabilidade() As String
        Dim result As Object = Valor_Configuracao("SELECT TOP 1 Contabilidade FROM CONFIGURACOES")
        If result Is Nothing Then Return String.Empty
        Return CStr(result).Trim
    End Function

    ''' <summary>Whether invoice-receipts are in use (CONFIGURACOES.HasInvoiceReceipt); Nothing when it cannot be read.</summary>
    Private Function GetHasInvoiceReceiptConfig() As Boolean?
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using cmd As New SqlCommand("SELECT TOP 1 ISNULL(HasInvoiceReceipt, 0) FROM CONFIGURACOES", cn)
                    cn.Open()
                    Dim result As Object = cmd.ExecuteScalar()
                    If result Is Nothing OrElse IsDBNull(result) Then Return Nothing
                    Return CBool(result)
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The logged-in user's seller code (FUNCIONARIOS.CodContabilistico) when the user is a seller;
    ''' "0" (the office, no filter) when not. Empty when it cannot be read.
    ''' </summary>
    Private Function GetSecuritySeller() As String
        Dim result As Object = Valor_Configuracao("SELECT CASE WHEN ISNULL(Vendedor, 0) = 1 THEN ISNULL(CodContabilistico, '') ELSE '0' END FROM FUNCIONARIOS WHERE Apelido = @Apelido",
                                                  New SqlParameter("@Apelido", lblUser.Text.Trim))
        If result Is Nothing Then Return String.Empty
        Return CStr(result).Trim
    End Function

    ''' <summary>
    ''' The logged-in user's customer group (FUNCIONARIOS.Grupo_Clientes); "0" when the user has
    ''' none. Empty when it cannot be read.
    ''' </summary>
    Private Function GetSecurityClientsGroup() As String
        Dim result As Object = Valor_Configuracao("SELECT ISNULL(Grupo_Clientes, 0) FROM FUNCIONARIOS WHERE Apelido = @Apelido",
                                                  New SqlParameter("@Apelido", lblUser.Text.Trim))
        If result Is Nothing Then Return String.Empty
        Return CStr(result).Trim
    End Function

End Class
