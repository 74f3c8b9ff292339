' Loading helpers for the automatic customer payments form. They look up customers, payments and
' the company currency through _modelContext. Each search method builds its SQL, passes it through
' SecurityFilterRowsAccessSqlFilter, and only then binds the parameters. Each method returns
' Nothing when data is missing or a query fails, and a failed query is logged first.
#Region "Imports"

Imports Brirobex.Data
Imports DevComponents.DotNetBar
Imports Brirobex.Misc
Imports Brirobex.Framework
Imports Brirobex.Framework.Data
Imports Brirobex.GUIFramework
Imports Brirobex.Model
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Data.SqlClient

#End Region

Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits Office2007Form


#Region "Fields"

#End Region

#Region "Methods"


#Region "Load"

    ''' <summary>
    ''' Returns Nothing unless the currency record, its EntityId and its SimbMoeda are all present,
    ''' so callers need only one Nothing check.
    ''' </summary>
    Private Function LoadTipoMoeda(ByVal empresa As EmpresaTable) As TipoMoedaTable
        Dim tm As TipoMoedaTable = empresa.GetTipoMoeda()
        If IsNothing(tm) Then Return Nothing
        If IsNothing(tm.EntityId) Then Return Nothing
        If IsNothing(tm.SimbMoeda) Then Return Nothing
        Return tm
    End Function

    Private Function LoadClientes(ByVal text As String) As DataTable
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        ' Built with no id, so it serves only for metadata (table name, column types and text
        ' sizes), which Init must prepare before those lookups.
        Dim auxclientes As New ClientesTable(_modelContext, Nothing, Nothing)
        auxclientes.Init()
        Dim sql As String = "SELECT Codigo, Codigo_Manual, Nome_Cliente " &
            "FROM " & auxclientes.TableName & " " &
            "WHERE (Codigo_Manual LIKE '%' + @Codigo_Manual + '%' OR Nome_Cliente LIKE '%' + @Nome_Cliente + '%') " &
            "ORDER BY Codigo ASC"
        ' The row-access filter is applied to the finished SQL text, and parameters are bound
        ' afterwards.
        sql = SecurityFilterRowsAccessSqlFilter(sql)
        ' The same search text is bound to both the code and name parameters, sized from the
        ' table's field lengths. An empty text makes each pattern '%%', which matches every
        ' non-null value.
        parameters.Add(New SqlClient.SqlParameter("@Codigo_Manual", auxclientes.GetDBType(auxclientes.GetPropertyType("Codigo_Manual")), auxclientes.TableFieldTextSizes("Codigo_Manual")), text)
        parameters.Add(New SqlClient.SqlParameter("@Nome_Cliente", auxclientes.GetDBType(auxclientes.GetPropertyType("Nome_Cliente")), auxclientes.TableFieldTextSizes("Nome_Cliente")), text)
        Dim success As Boolean
        Dim result As DataTable = _modelContext.ExecuteReader(sql, parameters, success)
        ' On failure the last exception is logged and execution falls through to Return Nothing.
        If success Then Return result Else _modelContext.LogException(_modelContext.LastException)
        Return Nothing
    End Function

    ''' <summary>
    ''' Refresh loads the row by id. A customer whose code or name is Nothing, empty or only spaces
    ''' is rejected; for example, Codigo_Manual "   " yields Nothing.
    ''' </summary>
    Private Function LoadCliente(ByVal id As Long) As ClientesTable
        Dim cliente As New ClientesTable(_modelContext, id, Nothing)
        If Not cliente.Refresh() Then Return Nothing
        If IsNothing(cliente.Codigo_Manual) Then Return Nothing
        If cliente.Codigo_Manual.Trim.Length = 0 Then Return Nothing
        If IsNothing(cliente.Nome_Cliente) Then Return Nothing
        If cliente.Nome_Cliente.Trim.Length = 0 Then Return Nothing
        Return cliente
    End Function

    Private Function LoadPagamentos(ByVal text As String, Optional year As Integer? = Nothing, Optional month As Integer? = Nothing) As DataTable
        Dim parameters As New Dictionary(Of SqlParameter, Object)
        Dim auxclientes As New ClientesTable(_modelContext, Nothing, Nothing)
        Dim auxpagamento As New PagamentoAutoCliCbTable(_modelContext, Nothing, Nothing)
        auxclientes.Init()
        auxpagamento.Init()
        ' The inner query maps payment flags to a one-letter Tipo, taking the first set flag in a
        ' fixed order. For example, Cheque = 1 with Debito = 1 gives 'C', and no flag gives 'O'.
        ' ReturnPaymentStatus is 'D' when an open type-28 documento_cb row exists, meaning not
        ' status 'A', pending value above 0 and not settled. DISTINCT collapses the duplicate rows
        ' that several such documents would produce. The year condition is added only when year
        ' has a value, and the month condition only for a nonzero month, so month 0 or Nothing
        ' means all months.
        Dim sql As String = "SELECT DISTINCT p.Codigo, p.Tipo, p.Cod_Cliente AS Cod_Cliente, p.Nome_Cliente, p.Data_Emissao, p.Desconto, p.GrandTotal, p.PaymentStatus, " &
            "CASE WHEN dcb.CodPagamento IS NULL THEN '-' ELSE 'D' END AS ReturnPaymentStatus, p.Codigo_Auto " &
            "FROM (" &
            "SELECT Codigo, CAST(Cod_Cliente AS INT) AS Cod_Cliente, Nome_Cliente, Data_Emissao, Desconto, GrandTotal, PaymentStatus, Codigo_Auto, " &
            "CASE WHEN Numerario = 1 THEN 'N' Else Case When Cheque = 1 Then 'C' ELSE CASE WHEN Transferencia = 1 THEN 'T' ELSE CASE WHEN Letras = 1 THEN 'L' ELSE CASE WHEN Debito = 1 THEN 'D' ELSE CASE WHEN ENCCONTAS = 1 THEN 'E' ELSE CASE WHEN PgPConta = 1 THEN 'P' ELSE CASE WHEN Multibanco = 1 THEN 'M' ELSE 'O' END END END END END END END END AS 'Tipo' " &
            "FROM " & auxpagamento.TableName & " " &
            "WHERE 1 = 1" & If(year.HasValue, " AND YEAR(Data_Emissao) = @Data_Emissao_Year", "") & If(month.GetValueOrDefault() = 0, "", " AND MONTH(Data_Emissao) = @Data_Emissao_Month") &
            ") p " &
            "LEFT OUTER JOIN clientes c ON p.Cod_Cliente = c.Codigo_Manual " &
            "LEFT OUTER JOIN documento_cb dcb ON p.Codigo = dcb.CodPagamento AND dcb.Tipo_Doc = " & CStr(28) & " AND dcb.InvoiceStatus <> 'A' AND dcb.VPendente > 0 AND dcb.Liquidado = 0 " &
            "WHERE (p.Codigo LIKE '%' + @Codigo + '%' OR p.Nome_Cliente LIKE '%' + @Nome_Cliente + '%') " &
            "ORDER BY p.Codigo_Auto DESC"
        sql = SecurityFilterRowsAccessSqlFilter(sql)
        parameters.Add(New SqlClient.SqlParameter("@Codigo", auxpagamento.GetDBType(auxpagamento.GetPropertyType("Codigo")), auxpagamento.TableFieldTextSizes("Codigo")), text)
        parameters.Add(New SqlClient.SqlParameter("@Nome_Cliente", auxpagamento.GetDBType(auxpagamento.GetPropertyType("Nome_Cliente")), auxpagamento.TableFieldTextSizes("Nome_Cliente")), text)
        ' The year parameter is bound under the same condition that added it to the SQL text.
        If Not IsNothing(year) Then parameters.Add(New SqlClient.SqlParameter("@Data_Emissao_Year", SqlDbType.Int), year)
        If Not IsNothing(month) Then parameters.Add(New SqlClient.SqlParameter("@Data_Emissao_Month", SqlDbType.Int), month)
        Dim success As Boolean
        Dim result As DataTable = _modelContext.ExecuteReader(sql, parameters, success)
        If success Then Return result Else _modelContext.LogException(_modelContext.LastException)
        Return Nothing
    End Function

#End Region

#End Region

End Class
