' Reads the rows of one entity type's table from the database through a shared ModelContext and
' returns them as a DataTable, a keyed dictionary of entities, an OrderedDictionary or a key/value
' BindingSource for list controls. The constructor reads the table name, field list, key column
' and column sizes from the template entity's metadata. ListDataTable builds a parameterised
' SELECT from that metadata plus an optional filter, sort and column subset. List and
' ListOrderedDictionary then turn each row into a shallow copy of the template entity, filled from
' that row.
Imports System.Collections.Specialized

Namespace Model

#Region "EntityContext"

    ' Context for data retrieval of a single Entity type.
    Public Class EntityContext(Of T As {AbstractEntity})

#Region "Variables"

        ''' <summary>
        ''' Executes the SQL and supplies the last exception when a query fails.
        ''' </summary>
        Private _modelContext As ModelContext

        Private _tableMeta As Dictionary(Of String, Object)
        Private _tableName As String = "TableName"
        Private _tableFieldNames As List(Of String)
        Private _tableFieldParamNames As List(Of String)
        Private _tableFieldTextSizes As Dictionary(Of String, Integer)
        Private _tableFieldDecimalSizes As Dictionary(Of String, Decimal)
        Private _tableKey As String = "Id"
        Private _tableKey2 As String = Nothing
        Private _tableIsKeyAuto As Boolean = True

        ''' <summary>
        ''' Template entity: it supplies the table metadata and type lookups, and each loaded row
        ''' becomes a ShallowCopy of it.
        ''' </summary>
        Private _entity As T

#End Region

#Region "Setup"

        ' Inicializar
        Public Sub New(ByVal modelContext As ModelContext, ByVal entity As T)

            _modelContext = modelContext
            _entity = entity

            ' Init runs before GetTableMeta is read. The dictionary indexer throws if any key read
            ' below is missing, so the metadata must hold every one of them; the field
            ' initialisers above are always overwritten.
            _entity.Init()
            _tableMeta = _entity.GetTableMeta
            _tableName = _tableMeta("TableName")
            _tableFieldNames = _tableMeta("TableFieldNames")
            _tableFieldParamNames = _tableMeta("TableFieldParamNames")
            _tableFieldTextSizes = _tableMeta("TableFieldTextSizes")
            _tableFieldDecimalSizes = _tableMeta("TableFieldDecimalSizes")
            _tableKey = _tableMeta("TableKey")
            _tableKey2 = _tableMeta("TableKey2")
            _tableIsKeyAuto = _tableMeta("TableIsKeyAuto")

        End Sub

#End Region

#Region "Queries"

        ''' <summary>
        ''' Returns Nothing if data, key or value is missing or blank, or if key is not a field of
        ''' the first entity. Each entity adds one entry mapping its key property to its value
        ''' property. A duplicate key value makes Dictionary.Add throw, and so does a key equal to
        ''' the empty string when emptyRow adds the blank first entry.
        ''' </summary>
        Public Shared Function KeyValueDataSource(ByVal data As Dictionary(Of String, T), ByVal key As String, ByVal value As String, Optional ByVal emptyRow As Boolean = True) As System.Windows.Forms.BindingSource
            Dim bs As System.Windows.Forms.BindingSource
            If IsNothing(data) Or IsNothing(key) Or IsNothing(value) Then
                bs = Nothing
            ElseIf data.Count = 0 Or key.Trim.Length = 0 Or value.Trim.Length = 0 Then
                bs = Nothing
            ElseIf Not data.Values(0).TableFieldNames.Contains(key) Then
                bs = Nothing
            Else
                Dim dic As New Dictionary(Of Object, Object)
                If emptyRow Then
                    dic.Add(String.Empty, String.Empty)
                End If
                For Each kvp As KeyValuePair(Of String, T) In data
                    dic.Add(kvp.Value.GetPropertyValue(key), kvp.Value.GetPropertyValue(value))
                Next
                bs = New System.Windows.Forms.BindingSource(dic, Nothing)
            End If
            Return bs
        End Function
        ' Retorna DataTable com estrutura da tabela
        Public Function ListStructureDataTable() As DataTable
            ' Filters on key = 0, so the result carries the full column set and holds rows only
            ' where a record has key 0.
            Dim filter As New Dictionary(Of String, Object)
            filter.Add(_tableKey, 0)
            Dim data As DataTable = Me.ListDataTable(filter)
            If IsNothing(data) Then
                Return Nothing
            End If
            Return data
        End Function

        ' Retorna uma lista
        Public Function List _
        ( _
            Optional ByVal filter As Dictionary(Of String, Object) = Nothing, _
            Optional ByVal sort As Dictionary(Of String, String) = Nothing, _
            Optional ByVal fieldNames As String() = Nothing _
        ) As Dictionary(Of String, T)
            Dim dt As DataTable = Me.ListDataTable(filter, sort, fieldNames)
            If Not IsNothing(dt) Then
                ' A failed query yields Nothing here rather than an empty dictionary.
                Return _LoadData(dt)
            End If
            Return Nothing
        End Function

        ' Retorna uma OrderedDictionary
        Public Function ListOrderedDictionary _
        ( _
            Optional ByVal filter As Dictionary(Of String, Object) = Nothing, _
            Optional ByVal sort As Dictionary(Of String, String) = Nothing, _
            Optional ByVal fieldNames As String() = Nothing _
        ) As OrderedDictionary
            Dim dt As DataTable = Me.ListDataTable(filter, sort, fieldNames)
            If Not IsNothing(dt) Then
                ' Unlike List, the OrderedDictionary keeps rows in the ORDER BY sequence of the
                ' query.
                Return _LoadDataOrderedDictionary(dt)
            End If
            Return Nothing
        End Function

        ' Retorna um DataTable correspondente a selecção de registos na base de dados.
        Public Function ListDataTable _
        ( _
            Optional ByVal filter As Dictionary(Of String, Object) = Nothing, _
            Optional ByVal sort As Dictionary(Of String, String) = Nothing, _
            Optional ByVal fieldNames As String() = Nothing _
        ) As DataTable

            ' Se enviar o parametro fieldNames com um array de nomes de campos, então retorna apenas
            ' estes campos, do contrário funciona normalmente.
            Dim sql As String = "SELECT " & String.Join(",", If(IsNothing(fieldNames), _tableFieldNames.ToArray(), fieldNames)) & _
                ", CAST(NEWID() AS VARCHAR(36)) AS SUUID, CAST('' AS VARCHAR(255)) AS STag" & _
                " FROM " & _tableName

            ' Stays Nothing when there is no filter, and ExecuteReader receives it that way.
            Dim params As Dictionary(Of SqlClient.SqlParameter, Object) = Nothing

            ' where
            If Not IsNothing(filter) AndAlso filter.Count > 0 Then
                params = New Dictionary(Of SqlClient.SqlParameter, Object)
                sql &= " WHERE "
                For index As Integer = 0 To filter.Count - 1
                    ' Keys(index) and Values(index) walk the same unmodified dictionary, so each
                    ' filter key stays paired with its value. The key text goes into the SQL as
                    ' written and also names the parameter, for example Name becomes @Name.
                    Dim filterKey As String = filter.Keys(index)
                    Dim filterParam As String = "@" & filterKey
                    ' The SQL type comes from the entity property named by the filter key, so
                    ' every filter key must be a property of T.
                    Dim fieldType As SqlDbType = _entity.GetDBType(_entity.GetPropertyType(filterKey))
                    Dim filterValue As Object = filter.Values(index)
                    ' A Nothing value becomes DBNull. Its ToString is empty, so it takes the "="
                    ' branch below.
                    filterValue = IIf(IsNothing(filterValue), DBNull.Value, filterValue)
                    ' An array value is a range: element 0 becomes @key_1, element 1 becomes
                    ' @key_2, and both bounds are inclusive.
                    If IsArray(filterValue) Then

                        'Filtrar por intervalo
                        If _tableFieldTextSizes.ContainsKey(filterKey) Then
                            params.Add(New SqlClient.SqlParameter(filterParam & "_1", fieldType, _tableFieldTextSizes(filterKey)), filterValue(0))
                        Else
                            params.Add(New SqlClient.SqlParameter(filterParam & "_1", fieldType), filterValue(0))
                        End If
                        If _tableFieldDecimalSizes.ContainsKey(filterKey) Then
                            ' Decimal sizes encode precision.scale with one scale digit, for
                            ' example 12.4 gives Precision 12 and Scale 10 * 0.4 = 4.
                            params.Last.Key.Precision = CType(Math.Truncate(_tableFieldDecimalSizes(filterKey)), Byte)
                            params.Last.Key.Scale = CType(10 * (_tableFieldDecimalSizes(filterKey) - Math.Truncate(_tableFieldDecimalSizes(filterKey))), Byte)
                        End If
                        If _tableFieldTextSizes.ContainsKey(filterKey) Then
                            params.Add(New SqlClient.SqlParameter(filterParam & "_2", fieldType, _tableFieldTextSizes(filterKey)), filterValue(1))
                        Else
                            params.Add(New SqlClient.SqlParameter(filterParam & "_2", fieldType), filterValue(1))
                        End If
                        If _tableFieldDecimalSizes.ContainsKey(filterKey) Then
                            params.Last.Key.Precision = CType(Math.Truncate(_tableFieldDecimalSizes(filterKey)), Byte)
                            params.Last.Key.Scale = CType(10 * (_tableFieldDecimalSizes(filterKey) - Math.Truncate(_tableFieldDecimalSizes(filterKey))), Byte)
                        End If
                    Else
                        'Filtrar por valor
                        If _tableFieldTextSizes.ContainsKey(filterKey) Then
                            ' Text sizes become the parameter Size, so string values are sent with
                            ' the column's declared length.
                            params.Add(New SqlClient.SqlParameter(filterParam, fieldType, _tableFieldTextSizes(filterKey)), filterValue)
                        Else
                            params.Add(New SqlClient.SqlParameter(filterParam, fieldType), filterValue)
                        End If
                        If _tableFieldDecimalSizes.ContainsKey(filterKey) Then
                            params.Last.Key.Precision = CType(Math.Truncate(_tableFieldDecimalSizes(filterKey)), Byte)
                            params.Last.Key.Scale = CType(10 * (_tableFieldDecimalSizes(filterKey) - Math.Truncate(_tableFieldDecimalSizes(filterKey))), Byte)
                        End If
                    End If

                    If IsArray(filterValue) Then
                        sql &= "(" & filterKey & " >= " & filterParam & "_1 AND " & filterKey & " <= " & filterParam & "_2)"
                    ElseIf filterValue.ToString.StartsWith("%") And filterValue.ToString.EndsWith("%") Then
                        sql &= filterKey & " LIKE " & filterParam
                    Else
                        sql &= filterKey & " = " & filterParam
                    End If

                    ' Conditions are joined with AND only, so filter entries cannot be combined
                    ' with OR.
                    If index < filter.Count - 1 Then sql &= " AND "
                Next
            End If

            ' order by
            If IsNothing(sort) Then
                ' With no sort, or an empty one, rows come back in key order.
                sql &= " ORDER BY " & _tableKey
            ElseIf sort.Count = 0 Then
                sql &= " ORDER BY " & _tableKey
            Else
                sql &= " ORDER BY"
                Dim first As Boolean = True
                For Each sortKey As KeyValuePair(Of String, String) In sort
                    ' Each sort entry is written as column followed by its direction text, for
                    ' example {Name: "DESC", Id: "ASC"} gives "ORDER BY Name DESC, Id ASC".
                    sql &= If(first, " ", ", ") & sortKey.Key & " " & sortKey.Value
                    first = False
                Next
            End If

            ' read data table
            Dim success As Boolean
            ' success is filled by ExecuteReader through its ByRef argument and decides whether dt
            ' is used.
            Dim dt As DataTable = _modelContext.ExecuteReader(sql, params, success)
            If success Then
                Return dt
            Else
                ' The error is logged rather than raised, so every caller receives Nothing on
                ' failure.
                _modelContext.LogException(_modelContext.LastException)
                Return Nothing
            End If

        End Function

#End Region

#Region "Aux"

        ' Carrega uma coleção de entidades a partir de DataTable
        Private Function _LoadData(ByVal data As DataTable) As Dictionary(Of String, T)
            Dim list As New Dictionary(Of String, T)
            Dim dataRow As DataRow
            For Each dataRow In data.Rows
                ' The key column must be in the result set, so a fieldNames subset passed to List
                ' must include it. The key value is converted to String, and duplicate keys make
                ' Add throw.
                Dim key As String = dataRow(_tableKey)
                ' Each row gets its own shallow copy, so entities share any reference-type members
                ' of the template.
                Dim entity As T = _entity.ShallowCopy()
                entity.LoadFromDataRow(dataRow)
                list.Add(key, entity)
            Next
            Return list
        End Function

        ' Carrega uma coleção de entidades a partir de DataTable
        Private Function _LoadDataOrderedDictionary(ByVal data As DataTable) As OrderedDictionary
            Dim list As New OrderedDictionary
            Dim dataRow As DataRow
            For Each dataRow In data.Rows
                ' Same loading rules as _LoadData; only the container differs, and it keeps
                ' insertion order.
                Dim key As String = dataRow(_tableKey)
                Dim entity As T = _entity.ShallowCopy()
                entity.LoadFromDataRow(dataRow)
                list.Add(key, entity)
            Next
            Return list
        End Function

#End Region

    End Class

#End Region

End Namespace
