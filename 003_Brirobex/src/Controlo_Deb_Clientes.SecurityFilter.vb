Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid

Partial Public Class Controlo_Deb_Clientes
    Inherits Office2007Form

    ''' <summary>
    ''' Callers must write WHERE and ORDER BY in upper case, because both are found with a
    ''' case-sensitive search.
    ''' </summary>
    Private Function SecurityFilterRowsAccessSqlFilter1(ByVal sql As String) As String
        Dim _groupClients As String = Principal.lblClientsGroup.Text.Trim
        Dim _clientCode As String = String.Empty

        ' An empty or non-numeric group falls back to Integer.MaxValue, so only a parsable number
        ' is ever concatenated into the SQL.
        If _groupClients = String.Empty Then
            _groupClients = Integer.MaxValue
        End If

        Dim _groupId As Long
        If Not Long.TryParse(_groupClients, _groupId) Then
            _groupClients = Integer.MaxValue
        End If

        ' A null query comes back as an empty string.
        If IsNothing(sql) Then
            sql = String.Empty
            Return sql
        End If

        ' sem grupo de CLIENTES associado
        If _groupClients = "0" Then
            Return sql
        End If

        ' verificar se existe direitos para ver os documentos de todos os grupos de clientes
        If Funcoes_Partilhadas.SecurityAppAccess("FRM.CONTAS_CORRENTES.CONTROLO_DEB_CLIENTES", "A") Then
            Return sql
        End If

        ' Without ORDER BY the whole query stays in _sql and _order is empty. The condition must
        ' go before ORDER BY for the SQL to stay valid.
        Dim _index As Integer = sql.Length - 1
        If sql.IndexOf("ORDER BY") <> -1 Then
            _index = sql.IndexOf("ORDER BY")
        End If

        Dim _sql As String = sql
        Dim _order As String = String.Empty

        If _index < sql.Length - 1 Then
            _sql = sql.Substring(0, _index)
            _order = sql.Substring(_index, sql.Length - _index)
        End If

        _sql = _sql.Trim
        _order = _order.Trim

        ' verificar se existe a cláusula WHERE
        If sql.Trim.IndexOf("WHERE") = -1 Then
            ' Example: group 12 and "SELECT * FROM T ORDER BY Nome" give "SELECT * FROM T WHERE
            ' Grupo_Clientes = 12 ORDER BY Nome".
            sql = _sql & " WHERE Grupo_Clientes = " & _groupClients & " " & _order

            ' se NÃO existir WHERE, então acrescenta a clausula WHERE
        ElseIf sql.Trim.IndexOf("Grupo_Clientes = " & _groupClients & "") = -1 Then
            sql = _sql & " AND Grupo_Clientes = " & _groupClients & " " & _order
        End If

        ' elimina espaços à esquerda e direita
        sql = sql.Trim

        Return sql

    End Function

    Private Function SecurityFilterRowsAccessSqlFilter2(ByVal sql As String) As String

        Dim _sellerCode As String = Principal.lblSeller.Text.Trim
        Dim _clientCode As String = String.Empty

        If _sellerCode = String.Empty Then
            _sellerCode = Integer.MaxValue
        End If

        ' Doubling quotes keeps the seller code inside the quoted SQL literal.
        _sellerCode = _sellerCode.Replace("'", "''")

        ' sem vendedor associado
        If _sellerCode = "0" Then
            Return sql
        End If

        ' verificar se existe direitos para ver os documentos de todos os vendedores
        If Funcoes_Partilhadas.SecurityAppAccess("FRM.MAPAS.COMISSOES_VENDEDOR", "A") Then
            Return sql
        End If


        Dim _index As Integer = sql.Length - 1
        If sql.IndexOf("ORDER BY") <> -1 Then
            _index = sql.IndexOf("ORDER BY")
        End If


        Dim _sql As String = sql
        Dim _order As String = String.Empty

        If _index < sql.Length - 1 Then
            _sql = sql.Substring(0, _index)
            _order = sql.Substring(_index, sql.Length - _index)
        End If

        _sql = _sql.Trim
        _order = _order.Trim

        ' verificar se existe a cláusula WHERE
        If sql.Trim.IndexOf("WHERE") = -1 Then
            sql = _sql & " WHERE CodContabilistico = '" & _sellerCode & "' " & _order

            ' se NÃO existir WHERE, então acrescenta a clausula WHERE
        ElseIf sql.Trim.IndexOf("CodContabilistico = '" & _sellerCode & "'") = -1 Then
            sql = _sql & " AND CodContabilistico = '" & _sellerCode & "' " & _order
        End If

        ' elimina espaços à esquerda e direita
        sql = sql.Trim

        Return sql

    End Function

End Class
