' Maps a subclass's public properties onto the columns of one SQL Server table and persists them
' through a ModelContext, building SELECT, COUNT, INSERT, UPDATE and DELETE statements with typed
' SqlParameters. Each high-level operation first calls Init. Init rebuilds the type map and the
' field list by reflection, lets the subclass supply the table name, key names and column sizes in
' TableMetaSetup, and snapshots the current property values. The EntityLastDatabaseLoad timestamp
' separates a new entity from a loaded one: Save inserts only while it is Nothing and updates only
' once a load, save or delete has set it. Rows come back through LoadFromDataTable or
' LoadFromDataRow, which copy columns onto properties whose names match the column captions.
Imports System.Reflection
Imports System.Data.SqlClient

Namespace Model
    ''' <summary>
    ''' Represents an entit mapped to a database table.
    ''' </summary>
    Public MustInherit Class AbstractEntity
        Implements ICloneable

#Region "Table meta attributes"

        ''' <summary>
        ''' Set by the subclass in TableMetaSetup. It is concatenated directly into every
        ''' statement's text, so it must be a usable table reference.
        ''' </summary>
        Private _tableName As String = Nothing

        Public Property TableName As String
            Get
                Return _tableName
            End Get
            Protected Set(ByVal value As String)
                _tableName = value
            End Set
        End Property

        ''' <summary>
        ''' Rebuilt on each Init from the public properties not listed in SystemProperties. Its
        ''' order is the column order of the SELECT lists, of a full INSERT and of ToArray.
        ''' </summary>
        Private _tableFieldNames As List(Of String)

        Public Property TableFieldNames As List(Of String)
            Get
                Return _tableFieldNames
            End Get
            Private Set(ByVal value As List(Of String))
                _tableFieldNames = value
            End Set
        End Property

        Private _tableFieldParamNames As List(Of String)

        Protected Property TableFieldParamNames As List(Of String)
            Get
                Return _tableFieldParamNames
            End Get
            Private Set(ByVal value As List(Of String))
                _tableFieldParamNames = value
            End Set
        End Property

        ''' <summary>
        ''' Maps a field name to the size given to its SqlParameter. Init replaces it with an empty
        ''' dictionary before TableMetaSetup, so entries must be added there on every Init.
        ''' </summary>
        Private _tableFieldTextSizes As Dictionary(Of String, Integer)

        Public Property TableFieldTextSizes As Dictionary(Of String, Integer)
            Get
                Return _tableFieldTextSizes
            End Get
            Protected Set(ByVal value As Dictionary(Of String, Integer))
                _tableFieldTextSizes = value
            End Set
        End Property

        ''' <summary>
        ''' Stores precision and scale as one number: the integer part is the precision and the
        ''' first decimal digit is the scale. For example, 10.4 gives Precision 10 and Scale
        ''' CByte(0.4 * 10) = 4. Only one digit of scale can be expressed this way.
        ''' </summary>
        Private _tableFieldDecimalSizes As Dictionary(Of String, Decimal)

        Protected Property TableFieldDecimalSizes As Dictionary(Of String, Decimal)
            Get
                Return _tableFieldDecimalSizes
            End Get
            Set(ByVal value As Dictionary(Of String, Decimal))
                _tableFieldDecimalSizes = value
            End Set
        End Property

        ''' <summary>
        ''' Names both the key property and the key column. It stays "ID" unless TableMetaSetup
        ''' changes it, and the constructor reads it before TableMetaSetup has ever run.
        ''' </summary>
        Private _tableKey As String = "ID"

        Protected Property TableKey As String
            Get
                Return _tableKey
            End Get
            Set(ByVal value As String)
                _tableKey = value
            End Set
        End Property

        ''' <summary>
        ''' An optional second lookup column. When this and EntityId2 are both set, CheckIfExists,
        ''' Refresh and IsInDatabase search by this column instead of TableKey. Delete and Save
        ''' always use TableKey.
        ''' </summary>
        Private _tableKey2 As String = Nothing

        Protected Property TableKey2 As String
            Get
                Return _tableKey2
            End Get
            Set(ByVal value As String)
                _tableKey2 = value
            End Set
        End Property

        ''' <summary>
        ''' When True, the key column is left out of INSERT and the new value is read back from
        ''' SCOPE_IDENTITY(). When False, inserts write the key property like any other column.
        ''' </summary>
        Private _tableIsKeyAuto As Boolean = True

        Protected Property TableIsKeyAuto As Boolean
            Get
                Return _tableIsKeyAuto
            End Get
            Set(ByVal value As Boolean)
                _tableIsKeyAuto = value
            End Set
        End Property

#End Region

#Region "Entity internal state attributes"

        ''' <summary>
        ''' The key value used in WHERE clauses, held apart from the key property itself. It is set
        ''' by the constructor, by a load or by an identity insert, and cleared by Delete.
        ''' </summary>
        Private _entityId As Object

        Public Property EntityId As Object
            Get
                Return _entityId
            End Get
            Protected Set(ByVal value As Object)
                _entityId = value
            End Set
        End Property

        ''' <summary>
        ''' Second key value, compared against TableKey2 in the lookup queries. It is filled from
        ''' the loaded row when TableKey2 is set and this value is still Nothing.
        ''' </summary>
        Private _entityId2 As Object

        Public Property EntityId2 As Object
            Get
                Return _entityId2
            End Get
            Set(ByVal value As Object)
                _entityId2 = value
            End Set
        End Property

        ''' <summary>
        ''' Holds an upper-case GUID string generated per constructed instance. It is not a table
        ''' column, but ToArray appends it after the field values.
        ''' </summary>
        Private _sUUID As String

        Public Property SUUID As String
            Get
                Return _sUUID
            End Get
            Set(ByVal value As String)
                _sUUID = value
            End Set
        End Property

        Private _sTag As String

        Public Property STag As String
            Get
                Return _sTag
            End Get
            Set(ByVal value As String)
                _sTag = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the public property values captured by Init while the entity has never been loaded
        ''' or saved. _ResetEntityValues falls back to these when the snapshot lacks a name.
        ''' </summary>
        Private Property EntityDefaultValues As Dictionary(Of String, Object)
            Get
                Return _entityDefaultValues
            End Get
            Set(ByVal value As Dictionary(Of String, Object))
                _entityDefaultValues = value
            End Set
        End Property

        Private _entityDefaultValues As Dictionary(Of String, Object)

        ''' <summary>
        ''' Holds a snapshot of every public property, system ones included, taken on each Init and
        ''' after each successful load or save.
        ''' </summary>
        Private Property EntityDatabaseValues As Dictionary(Of String, Object)
            Get
                Return _entityDatabaseValues
            End Get
            Set(ByVal value As Dictionary(Of String, Object))
                _entityDatabaseValues = value
            End Set
        End Property

        Private _entityDatabaseValues As Dictionary(Of String, Object)

        ''' <summary>
        ''' Stays Nothing until a load, Save or Delete succeeds. Save reads Nothing as "insert" and
        ''' a set value as "update", and Init records defaults only while it is Nothing.
        ''' </summary>
        Private _entityLastDatabaseLoad As Nullable(Of DateTime) = Nothing

        Protected Property EntityLastDatabaseLoad() As Nullable(Of DateTime)
            Get
                Return _entityLastDatabaseLoad
            End Get
            Private Set(ByVal value As Nullable(Of DateTime))
                _entityLastDatabaseLoad = value
            End Set
        End Property

        ''' <summary>
        ''' Set by a successful Delete. From then on, CheckIfExists, Refresh, Delete and Save exit
        ''' early, and nothing in this class clears the flag again.
        ''' </summary>
        Private _entityIsDeleted As Boolean = False

        Protected Property EntityIsDeleted As Boolean
            Get
                Return _entityIsDeleted
            End Get
            Private Set(ByVal value As Boolean)
                _entityIsDeleted = value
            End Set
        End Property

#End Region

#Region "Entity related attributes"

        ''' <summary>
        ''' Runs the statements and logs failures. Every persistence method and GetDate dereference
        ''' it, so it must be set before any of them is called.
        ''' </summary>
        Private _modelContext As ModelContext

        Public Property ModelContext As ModelContext
            Get
                Return _modelContext
            End Get
            Set(ByVal value As ModelContext)
                _modelContext = value
            End Set
        End Property

        ''' <summary>
        ''' The CLR-type-to-SqlDbType lookup, which only Init builds. GetDBType therefore fails
        ''' before the first Init.
        ''' </summary>
        Private Property SqlDbTypeMap As Dictionary(Of Type, SqlDbType)
            Get
                Return _sqlDbTypeMap
            End Get
            Set(ByVal value As Dictionary(Of Type, SqlDbType))
                _sqlDbTypeMap = value
            End Set
        End Property

        Private _sqlDbTypeMap As Dictionary(Of Type, SqlDbType)

        ''' <summary>
        ''' Names excluded from column mapping by _LoadTableFieldNames. A subclass property with one
        ''' of these names is never read or written as a column. Replacing the list changes the
        ''' mapping at the next Init.
        ''' </summary>
        Private _systemProperties As New List(Of String)({"SystemProperties", "TableName", "TableFieldNames", "TableFieldParamNames", "TableFieldTextSizes", "TableFieldDecimalSizes", "TableKey", "TableKey2", "TableIsKeyAuto", "EntityId", "EntityId2", "SUUID", "STag", "EntityDefaultValues", "EntityDatabaseValues", "EntityLastDatabaseLoad", "EntityIsDeleted", "ModelContext", "SqlDbTypeMap"})

        Public Property SystemProperties As List(Of String)
            Get
                Return _systemProperties
            End Get
            Set(ByVal value As List(Of String))
                _systemProperties = value
            End Set
        End Property

#End Region

#Region "Constructors and shared methods"

        ''' <summary>
        ''' Stores the context and the key values, then copies id into the property named by
        ''' _tableKey. Because TableMetaSetup only runs inside Init, this uses the field default
        ''' "ID". If the type has no writable property of that name, _SetPropertyValue returns False
        ''' and the copy has no effect.
        ''' </summary>
        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            _modelContext = modelContext
            _entityId = id
            _entityId2 = id2

            ' Each instance gets its own identifier, so two entities built for the same row still
            ' differ in SUUID.
            _sUUID = Guid.NewGuid().ToString().ToUpper()
            _sTag = String.Empty
            If Not IsNothing(id) Then
                Me._SetPropertyValue(_tableKey, _entityId)
            End If
            If (Not IsNothing(_tableKey2)) And Not IsNothing(id2) Then
                Me._SetPropertyValue(_tableKey2, _entityId2)
            End If
        End Sub

        ''' <summary>
        ''' MemberwiseClone copies field values, so the copy shares the same lists, dictionaries and
        ''' ModelContext and keeps the same SUUID. A deep copy is left to each subclass's Clone.
        ''' </summary>
        Public Function ShallowCopy() As AbstractEntity
            Return DirectCast(Me.MemberwiseClone(), AbstractEntity)
        End Function

        ''' <summary>
        ''' The order matters here. The type map and field list are built first, then empty size
        ''' dictionaries that TableMetaSetup can fill. Only after that are the values snapshotted,
        ''' so the snapshot reflects the subclass's table settings.
        ''' </summary>
        Public Sub Init()
            _LoadSqlDbTypeMap()
            _LoadTableFieldNames()
            ' Fresh dictionaries on every call mean TableMetaSetup re-adds its entries each time
            ' instead of accumulating duplicate keys.
            _tableFieldTextSizes = New Dictionary(Of String, Integer)()
            _tableFieldDecimalSizes = New Dictionary(Of String, Decimal)()
            TableMetaSetup()
            _LoadEntityValues()

            Dim props = Me.GetType().GetProperties()
            ' Defaults are recorded only before the first load or save. Afterwards, the dictionary
            ' built by the last such Init is kept unchanged.
            If IsNothing(_entityLastDatabaseLoad) Then
                _entityDefaultValues = New Dictionary(Of String, Object)()
            End If
            For Each prop As PropertyInfo In props
                If IsNothing(_entityLastDatabaseLoad) Then
                    _entityDefaultValues.Add(prop.Name, prop.GetValue(Me, Nothing))
                End If
            Next
        End Sub

#End Region

#Region "Abstract and virtual methods"

        ''' <summary>
        ''' Subclasses set TableName here, and optionally TableKey, TableKey2, TableIsKeyAuto and
        ''' the entries of the size dictionaries. Each Init calls it.
        ''' </summary>
        Protected MustOverride Sub TableMetaSetup()

        Public MustOverride Overloads Function Clone() As Object Implements ICloneable.Clone

        ''' <summary>
        ''' Returns the table field values in TableFieldNames order, followed by SUUID and STag. For
        ''' example, fields ID and Name give {ID value, Name value, SUUID, STag}. Init must have run
        ''' so that the field list exists.
        ''' </summary>
        Public Overloads Overridable Function ToArray() As Object()
            Dim _data As New List(Of Object)()
            For Each fName In _tableFieldNames
                _data.Add(GetPropertyValue(fName))
            Next
            _data.Add(_sUUID)
            _data.Add(_sTag)
            Return _data.ToArray()
        End Function

#End Region

#Region "High-level data persistence methods"

        ''' <summary>
        ''' Returns 1 when a row matches the chosen key. Returns 0 when none matches, when the
        ''' entity is deleted or when it has no key value. Returns -1 after logging a failed query.
        ''' It calls Init itself, so a fresh entity can use it directly.
        ''' </summary>
        Public Function CheckIfExists(Optional ByVal notUnique As Boolean = False) As Integer
            Init()
            Dim success As Boolean

            If _entityIsDeleted Then
                Return 0
            End If

            ' Having no key to search for is reported as "not found" rather than as an error.
            If (IsNothing(_entityId) And IsNothing(_entityId2)) Then
                Return 0
            End If

            ' This type comes from the primary key even when the second key is used, so TableKey
            ' must name a mapped property in every case.
            Dim dbType = GetDBType(GetPropertyType(_tableKey))
            Dim selectedColumnNames As String = String.Join(",", _tableFieldNames.ToArray())

            Dim sqlParams As New Dictionary(Of SqlParameter, Object)

            ' Table and column names go into the text as they are; only the key value is sent as a
            ' parameter.
            Dim query As String = "SELECT TOP(1) " & selectedColumnNames & " FROM " & _tableName & " WHERE "

            ' The second key takes precedence whenever both its column name and its value are set;
            ' otherwise the primary key is used.
            If (Not IsNothing(_tableKey2)) And (Not IsNothing(_entityId2)) Then
                query &= _tableKey2 & " = @EntityId2"
            Else
                query &= _tableKey & " = @EntityId"
            End If

            If (Not IsNothing(_tableKey2)) And (Not IsNothing(_entityId2)) Then
                Dim dbType2 = GetDBType(GetPropertyType(_tableKey2))

                If _tableFieldTextSizes.ContainsKey((_tableKey2)) Then
                    ' A key with a text size gets an explicit parameter size. Without one, a
                    ' decimal size sets Precision and Scale instead; for example, 18.2 gives 18
                    ' and 2.
                    sqlParams.Add(New SqlParameter("@EntityId2", dbType2, _tableFieldTextSizes(_tableKey2)), _entityId2)
                Else
                    sqlParams.Add(New SqlParameter("@EntityId2", dbType2), _entityId2)

                    If _tableFieldDecimalSizes.ContainsKey(_tableKey2) Then
                        ' The dictionary holds only this one parameter, so First() is the
                        ' parameter just added.
                        sqlParams.First().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(_tableKey2)))
                        sqlParams.First().Key.Scale = CByte((_tableFieldDecimalSizes(_tableKey2) - Math.Truncate(_tableFieldDecimalSizes(_tableKey2))) * 10)
                    End If
                End If
            Else
                If _tableFieldTextSizes.ContainsKey(_tableKey) Then
                    sqlParams.Add(New SqlParameter("@EntityId", dbType, _tableFieldTextSizes(_tableKey)), _entityId)
                Else
                    sqlParams.Add(New SqlParameter("@EntityId", dbType), _entityId)

                    If _tableFieldDecimalSizes.ContainsKey(_tableKey) Then
                        sqlParams.First().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(_tableKey)))
                        sqlParams.First().Key.Scale = CByte((_tableFieldDecimalSizes(_tableKey) - Math.Truncate(_tableFieldDecimalSizes(_tableKey))) * 10)
                    End If
                End If
            End If

            ' success is read after the call to choose between inspecting the rows and logging the
            ' context's last exception.
            Dim queryResult = Me._modelContext.ExecuteReader(query, sqlParams, success)

            If success Then
                If queryResult.Rows.Count = 1 Then
                    Return 1
                ElseIf notUnique And queryResult.Rows.Count > 1 Then
                    Return queryResult.Rows.Count
                Else
                    Return 0
                End If
            Else
                Me._modelContext.LogException(Me._modelContext.LastException)
                Return -1
            End If
        End Function

        ''' <summary>
        ''' Reloads the properties from the matching row. It returns False when the entity is
        ''' deleted, when no row matches, when the row can't be copied, when the query fails
        ''' (logged) or on any exception (not logged). With no key values, it restores values
        ''' through _ResetEntityValues and reports True.
        ''' </summary>
        Public Function Refresh() As Boolean
            Try
                Init()
                Dim success As Boolean

                If _entityIsDeleted Then
                    Return False
                End If

                ' Both keys empty means there is no row to read. The properties are put back from
                ' the snapshot or defaults instead.
                If IsNothing(_entityId) And IsNothing(_entityId2) Then
                    Me._ResetEntityValues()
                    Return True
                End If

                Dim dbType = GetDBType(GetPropertyType(_tableKey))
                Dim selectedColumnNames As String = String.Join(",", _tableFieldNames.ToArray())

                Dim sqlParams As New Dictionary(Of SqlParameter, Object)

                Dim query As String = "SELECT TOP(1) " & selectedColumnNames & " FROM " & _tableName & " WHERE "

                If (Not IsNothing(_tableKey2)) And (Not IsNothing(_entityId2)) Then
                    query &= _tableKey2 & " = @EntityId2"
                Else
                    query &= _tableKey & " = @EntityId"
                End If

                If (Not IsNothing(_tableKey2)) And (Not IsNothing(_entityId2)) Then
                    Dim dbType2 = GetDBType(GetPropertyType(_tableKey2))

                    If _tableFieldTextSizes.ContainsKey((_tableKey2)) Then
                        sqlParams.Add(New SqlParameter("@EntityId2", dbType2, _tableFieldTextSizes(_tableKey2)), _entityId2)
                    Else
                        sqlParams.Add(New SqlParameter("@EntityId2", dbType2), _entityId2)

                        If _tableFieldDecimalSizes.ContainsKey(_tableKey2) Then
                            sqlParams.First().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(_tableKey2)))
                            sqlParams.First().Key.Scale = CByte((_tableFieldDecimalSizes(_tableKey2) - Math.Truncate(_tableFieldDecimalSizes(_tableKey2))) * 10)
                        End If
                    End If
                Else
                    If _tableFieldTextSizes.ContainsKey(_tableKey) Then
                        sqlParams.Add(New SqlParameter("@EntityId", dbType, _tableFieldTextSizes(_tableKey)), _entityId)
                    Else
                        sqlParams.Add(New SqlParameter("@EntityId", dbType), _entityId)

                        If _tableFieldDecimalSizes.ContainsKey(_tableKey) Then
                            sqlParams.First().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(_tableKey)))
                            sqlParams.First().Key.Scale = CByte((_tableFieldDecimalSizes(_tableKey) - Math.Truncate(_tableFieldDecimalSizes(_tableKey))) * 10)
                        End If
                    End If
                End If

                Dim queryResult = Me._modelContext.ExecuteReader(query, sqlParams, success)

                If success Then
                    If queryResult.Rows.Count = 1 Then
                        ' Properties are written first; the snapshot is taken afterwards, so
                        ' _ResetEntityValues later restores the values read from the database.
                        If Not LoadFromDataTable(queryResult) Then
                            success = False
                        Else
                            _LoadEntityValues()
                            If IsNothing(_entityId) Then
                                _entityId = GetPropertyValue(_tableKey)
                            End If
                            If (Not IsNothing(_tableKey2)) And IsNothing(_entityId2) Then
                                _entityId2 = GetPropertyValue(_tableKey2)
                            End If
                            _entityLastDatabaseLoad = DateTime.Now()
                        End If
                    Else
                        success = False
                    End If
                Else
                    Me._modelContext.LogException(Me._modelContext.LastException)
                End If

                Return success
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Removes the row by TableKey only; the second key is never used here. It acts only on an
        ''' entity that has a key value, has been loaded or saved, and isn't already deleted, and
        ''' returns False otherwise.
        ''' </summary>
        Public Function Delete() As Boolean
            Try
                Init()
                Dim success As Boolean

                If (IsNothing(_entityId)) Or (IsNothing(_entityLastDatabaseLoad)) Or (_entityIsDeleted) Then
                    Return False
                End If

                Dim dbType = GetDBType(GetPropertyType(_tableKey))
                Dim sqlParams As New Dictionary(Of SqlParameter, Object)
                ' T-SQL accepts DELETE without FROM, so this reads "DELETE Table WHERE Key =
                ' @EntityId".
                Dim query As String = "DELETE " & _tableName & " WHERE " & _tableKey & " = @EntityId"
                If (_tableFieldTextSizes.ContainsKey(_tableKey)) Then
                    sqlParams.Add(New SqlParameter("@EntityId", dbType, _tableFieldTextSizes(_tableKey)), _entityId)
                Else
                    sqlParams.Add(New SqlParameter("@EntityId", dbType), _entityId)

                    If _tableFieldDecimalSizes.ContainsKey(_tableKey) Then
                        sqlParams.First().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(_tableKey)))
                        sqlParams.First().Key.Scale = CByte((_tableFieldDecimalSizes(_tableKey) - Math.Truncate(_tableFieldDecimalSizes(_tableKey))) * 10)
                    End If
                End If

                Me._modelContext.ExecuteNonQuery(query, sqlParams, success)

                If success Then
                    ' The snapshot is cleared before _ResetEntityValues, so the reset falls back
                    ' to the defaults captured before the first load; the snapshot is then retaken
                    ' from those defaults. The timestamp keeps the entity off Save's insert path,
                    ' and the deleted flag blocks later operations.
                    _entityIsDeleted = True
                    _entityId = Nothing
                    _entityDatabaseValues.Clear()
                    _ResetEntityValues()
                    _LoadEntityValues()
                    _entityLastDatabaseLoad = DateTime.Now()
                Else
                    Me._modelContext.LogException(Me._modelContext.LastException)
                End If

                Return success
            Catch ex As Exception
                Me.ModelContext.LogException(ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Writes either all table fields or only writeFieldNames. It returns the new key, a Long,
        ''' after an identity insert. Otherwise it returns a Boolean: the statement's success, or
        ''' False on an early exit or an exception (logged).
        ''' </summary>
        Public Function Save(ByVal ParamArray writeFieldNames As String()) As Object
            Try
                Init()
                Dim success As Boolean

                If _entityIsDeleted Then
                    Return False
                End If

                Dim load As Boolean
                If IsNothing(Me._entityLastDatabaseLoad) Then
                    load = True
                Else
                    load = False
                End If

                ' exists ends up True when no matching row is counted. Together with load, this
                ' allows an insert only for a never-loaded entity whose key isn't in the table (or
                ' that has no key), and an update only for a loaded entity whose row is counted.
                ' Any other combination, or a failed count of -1, returns False.
                Dim exists As Boolean
                Dim checkResult = Me.IsInDatabase()
                If checkResult = 0 Then
                    exists = True
                ElseIf checkResult > 0 Then
                    exists = False
                Else
                    Return False
                End If
                If load <> exists Then
                    Return False
                End If
                Dim insert As Boolean = load

                Dim q As String = ""
                Dim colNames As List(Of String) = Nothing
                Dim paramColNames As List(Of String) = Nothing

                ' Without explicit names, the entity's own field lists are used and then edited
                ' below. The next Init rebuilds them.
                If IsNothing(writeFieldNames) OrElse writeFieldNames.Length = 0 Then
                    colNames = _tableFieldNames
                    paramColNames = _tableFieldParamNames
                Else
                    ' Explicit names must be property names. Parameter names are derived by
                    ' prefixing "@", so "Name" becomes "@Name".
                    colNames = New List(Of String)(writeFieldNames)
                    paramColNames = New List(Of String)()
                    For Each col In colNames
                        paramColNames.Add("@" + col)
                    Next
                End If

                ' The key is never placed in SET on an update, because it appears in WHERE, and it
                ' isn't inserted when the database generates it. List.Remove does nothing if the
                ' name is absent.
                If (Not insert) Or _tableIsKeyAuto Then
                    colNames.Remove(_tableKey)
                    paramColNames.Remove("@" + _tableKey)
                End If
                Dim dbType = GetDBType(GetPropertyType(_tableKey))
                Dim sqlParams As New Dictionary(Of SqlParameter, Object)
                Dim dbTypes As List(Of SqlDbType) = New List(Of SqlDbType)
                ' Types are gathered in colNames order, so dbTypes(i) matches colNames(i) in the
                ' loop below. A property type missing from SqlDbTypeMap throws here, and the Catch
                ' then logs it.
                For Each cn In colNames
                    dbTypes.Add(GetDBType(GetPropertyType(cn)))
                Next

                If insert Then
                    Dim quotedFieldNames As String = String.Join(",", colNames.ToArray())
                    Dim paramFieldNames As String = String.Join(",", paramColNames.ToArray())

                    q = "INSERT INTO " & _tableName & " ("
                    q += quotedFieldNames
                    q += ") VALUES ("
                    q += paramFieldNames
                    q += ")"

                    If _tableIsKeyAuto Then
                        ' The batch returns the identity value created in this scope, which
                        ' ExecuteScalar reads below as the new key.
                        q += "; SELECT Scope_Identity()"

                        If (_tableFieldTextSizes.ContainsKey(_tableKey)) Then
                            ' Added before any column parameter, so First() in the lines that
                            ' follow addresses this output parameter.
                            sqlParams.Add(New SqlParameter("@EntityId", dbType, _tableFieldTextSizes(_tableKey), _tableKey), Nothing)
                        Else
                            sqlParams.Add(New SqlParameter("@EntityId", dbType, 0, _tableKey), Nothing)

                            If _tableFieldDecimalSizes.ContainsKey(_tableKey) Then
                                sqlParams.First().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(_tableKey)))
                                sqlParams.First().Key.Scale = CByte((_tableFieldDecimalSizes(_tableKey) - Math.Truncate(_tableFieldDecimalSizes(_tableKey))) * 10)
                            End If
                        End If

                        sqlParams.First().Key.Direction = ParameterDirection.Output
                    End If
                Else
                    ' For columns Name and Price, this builds "UPDATE T SET Name = @Name, Price =
                    ' @Price WHERE ID = @EntityId".
                    q = "UPDATE " & _tableName & " SET "

                    For i = 0 To colNames.Count - 1
                        q += colNames(i) & " = " & paramColNames(i)

                        If i < colNames.Count - 1 Then
                            q += ", "
                        End If
                    Next

                    q &= " WHERE " & TableKey & " = @EntityId"

                    If (_tableFieldTextSizes.ContainsKey(_tableKey)) Then
                        sqlParams.Add(New SqlParameter("@EntityId", dbType, _tableFieldTextSizes(_tableKey)), _entityId)
                    Else
                        sqlParams.Add(New SqlParameter("@EntityId", dbType), _entityId)

                        If _tableFieldDecimalSizes.ContainsKey(_tableKey) Then
                            sqlParams.First().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(_tableKey)))
                            sqlParams.First().Key.Scale = CByte((_tableFieldDecimalSizes(_tableKey) - Math.Truncate(_tableFieldDecimalSizes(_tableKey))) * 10)
                        End If
                    End If
                End If

                ' Strings are trimmed, and Nothing becomes DBNull.Value so the column is written
                ' as SQL NULL.
                For i = 0 To paramColNames.Count - 1
                    Dim fName As String = colNames(i)
                    Dim pName As String = paramColNames(i)
                    Dim dbType_i As SqlDbType = dbTypes(i)
                    Dim pType As Type = GetPropertyType(fName)

                    Dim pValue As Object = Me.GetPropertyValue(fName)
                    If Not IsNothing(pValue) AndAlso pType Is GetType(String) Then
                        pValue = CStr(pValue).Trim()
                    End If
                    pValue = IIf(IsNothing(pValue), DBNull.Value, pValue)

                    If (_tableFieldTextSizes.ContainsKey(fName)) Then
                        sqlParams.Add(New SqlParameter(pName, dbType_i, _tableFieldTextSizes(fName)), pValue)
                    Else
                        sqlParams.Add(New SqlParameter(pName, dbType_i), pValue)
                    End If
                    ' Unlike the key parameters, a decimal size applies here even when a text size
                    ' is also set. Last() refers to the parameter just added.
                    If _tableFieldDecimalSizes.ContainsKey(fName) Then
                        sqlParams.Last().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(fName)))
                        sqlParams.Last().Key.Scale = CByte(10 * (_tableFieldDecimalSizes(fName) - Math.Truncate(_tableFieldDecimalSizes(fName))))
                    End If
                Next

                Dim primaryKeyValue As Long
                If insert And _tableIsKeyAuto Then
                    primaryKeyValue = CLng(_modelContext.ExecuteScalar(q, sqlParams, success))
                Else
                    primaryKeyValue = _modelContext.ExecuteNonQuery(q, sqlParams, success)
                End If

                If success Then
                    If insert And _tableIsKeyAuto Then
                        ' The Long identity is converted to the key property's type, with Nullable
                        ' unwrapped first. For example, 42 for an Integer ID becomes the Integer
                        ' 42. A value that doesn't fit throws, and the Catch logs it.
                        _entityId = primaryKeyValue
                        Dim keyType As Type = GetPropertyType(_tableKey)
                        If IsNullableType(keyType) Then keyType = Nullable.GetUnderlyingType(keyType)
                        _SetPropertyValue(_tableKey, Convert.ChangeType(primaryKeyValue, keyType))
                    End If
                    ' A fresh snapshot and timestamp make the next Save on this entity take the
                    ' update path.
                    _LoadEntityValues()
                    _entityLastDatabaseLoad = DateTime.Now()
                Else
                    Me._modelContext.LogException(Me._modelContext.LastException)
                End If

                If insert And _tableIsKeyAuto Then
                    insert = False
                    Return _entityId
                Else
                    Return success
                End If

            Catch ex As Exception
                Me.ModelContext.LogException(ex)
                Return False
            End Try
        End Function

#End Region

#Region "Data transformation methods"

        ''' <summary>
        ''' Accepts exactly one row and returns False for any other count. Each column caption must
        ''' name a public property, or the type lookup throws. The method also fills missing key
        ''' values and sets the load timestamp.
        ''' </summary>
        Public Overloads Function LoadFromDataTable(ByVal data As DataTable) As Boolean
            Dim type As Type = Me.GetType()

            If data.Rows.Count = 1 Then
                For Each row As DataRow In data.Rows

                    For Each column As DataColumn In row.Table.Columns
                        Dim name = column.Caption
                        ' DBNull becomes Nothing, so the property receives Nothing rather than a
                        ' DBNull object.
                        Dim value = IIf(IsDBNull(row(column.Ordinal)), Nothing, row(column.Ordinal))
                        Dim targetType = Me.GetPropertyType(name)
                        Dim propertyInfo As PropertyInfo = type.GetProperty(name)
                        If Not IsNothing(value) AndAlso targetType Is GetType(String) Then
                            value = CStr(value).Trim()
                        End If

                        If propertyInfo.CanWrite Then
                            ' Values for Nullable properties are converted to the underlying type,
                            ' because SetValue won't widen, for example, a boxed Integer into
                            ' Nullable(Of Long). Non-nullable properties receive the raw value, so
                            ' a type mismatch makes SetValue throw. The method then returns False,
                            ' with earlier columns already assigned.
                            Dim safeValue = If((value Is Nothing), Nothing, If(IsNullableType(targetType), Convert.ChangeType(value, Nullable.GetUnderlyingType(targetType)), value))
                            Try
                                propertyInfo.SetValue(Me, safeValue, Nothing)
                            Catch ex As Exception
                                Return False
                            End Try
                        End If
                    Next
                Next

                ' Key values are filled only when still unknown, so a lookup by the second key
                ' also learns the primary key from the row.
                If IsNothing(_entityId) Then
                    _entityId = GetPropertyValue(_tableKey)
                End If
                If (Not IsNothing(_tableKey2)) And IsNothing(_entityId2) Then
                    _entityId2 = GetPropertyValue(_tableKey2)
                End If
                _entityLastDatabaseLoad = DateTime.Now()

                Return True
            Else
                Return False
            End If
        End Function

        Private Function IsNullableType(ByVal myType As Type) As Boolean
            Return myType.IsGenericType AndAlso (myType.GetGenericTypeDefinition() Is GetType(Nullable(Of )))
        End Function

        ''' <summary>
        ''' Copies one row with no row-count check. It returns True unless a property setter throws.
        ''' </summary>
        Public Overloads Function LoadFromDataRow(ByVal row As DataRow) As Boolean
            Dim type As Type = Me.GetType()

            For Each column As DataColumn In row.Table.Columns
                Dim name = column.Caption
                Dim value = IIf(IsDBNull(row(column.Ordinal)), Nothing, row(column.Ordinal))
                Dim targetType = Me.GetPropertyType(name)
                Dim propertyInfo As PropertyInfo = type.GetProperty(name)
                If Not IsNothing(value) Then
                    ' Converts to the property's type, with Nullable unwrapped. If
                    ' Convert.ChangeType throws, the raw value is kept and SetValue decides
                    ' whether it fits.
                    targetType = If(IsNullableType(targetType), Nullable.GetUnderlyingType(targetType), targetType)
                    Try
                        value = Convert.ChangeType(value, targetType)
                    Catch ex As Exception
                        'Nothing happens if the cast fails.
                    End Try
                    ' Trimming is applied only after the value is known to be a String.
                    If targetType Is GetType(String) Then
                        value = CStr(value).Trim()
                    End If
                End If

                If propertyInfo.CanWrite Then
                    Try
                        propertyInfo.SetValue(Me, value, Nothing)
                    Catch ex As Exception
                        Return False
                    End Try
                End If
            Next

            If IsNothing(_entityId) Then
                _entityId = GetPropertyValue(_tableKey)
            End If
            If (Not IsNothing(_tableKey2)) And IsNothing(_entityId2) Then
                _entityId2 = GetPropertyValue(_tableKey2)
            End If
            _entityLastDatabaseLoad = DateTime.Now()
            Return True
        End Function

#End Region

#Region "Reflection methods"

        ''' <summary>
        ''' Returns references to the live lists and dictionaries, so a caller's changes to them
        ''' affect this entity until the next Init rebuilds them.
        ''' </summary>
        Public Function GetTableMeta() As Dictionary(Of String, Object)
            Return New Dictionary(Of String, Object)() From {
                {"TableName", _tableName},
                {"TableFieldNames", _tableFieldNames},
                {"TableFieldParamNames", _tableFieldParamNames},
                {"TableFieldTextSizes", _tableFieldTextSizes},
                {"TableFieldDecimalSizes", _tableFieldDecimalSizes},
                {"TableKey", _tableKey},
                {"TableKey2", _tableKey2},
                {"TableIsKeyAuto", _tableIsKeyAuto}
            }
        End Function

        ''' <summary>
        ''' SUUID and STag are answered directly. Any other name must be a public property, or
        ''' GetProperty returns Nothing and reading PropertyType throws.
        ''' </summary>
        Public Function GetPropertyType(ByVal name As String) As Type
            Dim type As Type = Me.GetType()
            If (name = "SUUID") Or (name = "STag") Then
                Return GetType(String)
            End If
            Return type.GetProperty(name).PropertyType
        End Function

        ''' <summary>
        ''' Throws KeyNotFoundException for types absent from the map, and NullReferenceException
        ''' when Init hasn't run yet.
        ''' </summary>
        Public Function GetDBType(ByVal aType As Type) As SqlDbType
            Return Me.SqlDbTypeMap(aType)
        End Function

        ''' <summary>
        ''' Reads by reflection; a name that isn't a public property throws in the same way as in
        ''' GetPropertyType.
        ''' </summary>
        Public Function GetPropertyValue(ByVal name As String) As Object
            Dim type As Type = Me.GetType()
            Return type.GetProperty(name).GetValue(Me, Nothing)
        End Function

#End Region

#Region "Miscellaneous methods"

        ''' <summary>
        ''' Returns the database server's current time, or Nothing after logging a failed query.
        ''' </summary>
        Public Function GetDate() As Nullable(Of DateTime)
            Dim success As Boolean
            Dim query As String = "SELECT GETDATE()"
            Dim resultValue = Me.ModelContext.ExecuteScalar(query, Nothing, success)
            If success Then
                Return CDate(resultValue)
            Else
                Me.ModelContext.LogException(Me.ModelContext.LastException)
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Returns the count of rows matching the chosen key, 0 when there are no key values, and
        ''' -1 after logging a failure. It doesn't call Init itself, so the table meta must come
        ''' from an earlier Init; Save calls it right after one.
        ''' </summary>
        Public Function IsInDatabase() As Integer
            Dim success As Boolean
            If (IsNothing(_entityId) And IsNothing(_entityId2)) Then
                Return 0
            End If
            Dim dbType = GetDBType(GetPropertyType(_tableKey))

            Dim sqlParams As New Dictionary(Of SqlParameter, Object)

            Dim query As String = "SELECT COUNT(" & _tableKey & ") FROM " & _tableName & " WHERE "

            If (Not IsNothing(_tableKey2)) And (Not IsNothing(_entityId2)) Then
                query &= _tableKey2 & " = @EntityId2"
            Else
                query &= _tableKey & " = @EntityId"
            End If

            If (Not IsNothing(_tableKey2)) And (Not IsNothing(_entityId2)) Then
                Dim dbType2 = GetDBType(GetPropertyType(_tableKey2))

                If _tableFieldTextSizes.ContainsKey((_tableKey2)) Then
                    sqlParams.Add(New SqlParameter("@EntityId2", dbType2, _tableFieldTextSizes(_tableKey2)), _entityId2)
                Else
                    sqlParams.Add(New SqlParameter("@EntityId2", dbType2), _entityId2)

                    If _tableFieldDecimalSizes.ContainsKey(_tableKey2) Then
                        sqlParams.First().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(_tableKey2)))
                        sqlParams.First().Key.Scale = CByte((_tableFieldDecimalSizes(_tableKey2) - Math.Truncate(_tableFieldDecimalSizes(_tableKey2))) * 10)
                    End If
                End If
            Else
                If _tableFieldTextSizes.ContainsKey(_tableKey) Then
                    sqlParams.Add(New SqlParameter("@EntityId", dbType, _tableFieldTextSizes(_tableKey)), _entityId)
                Else
                    sqlParams.Add(New SqlParameter("@EntityId", dbType), _entityId)

                    If _tableFieldDecimalSizes.ContainsKey(_tableKey) Then
                        sqlParams.First().Key.Precision = CByte(Math.Truncate(_tableFieldDecimalSizes(_tableKey)))
                        sqlParams.First().Key.Scale = CByte((_tableFieldDecimalSizes(_tableKey) - Math.Truncate(_tableFieldDecimalSizes(_tableKey))) * 10)
                    End If
                End If
            End If

            ' CInt converts the COUNT scalar. For example, a single matching row yields 1, which
            ' Save reads as "row present".
            Dim result As Integer = CInt(Me._modelContext.ExecuteScalar(query, sqlParams, success))

            If success Then
                Return result
            Else
                Me._modelContext.LogException(Me._modelContext.LastException)
                Return -1
            End If
        End Function

        ''' <summary>
        ''' Unsigned CLR types map to the signed SQL type of the same width, for example UShort to
        ''' SmallInt and ULong to BigInt. String maps to NVarChar.
        ''' </summary>
        Private Sub _LoadSqlDbTypeMap()
            Me.SqlDbTypeMap = New Dictionary(Of Type, SqlDbType)()
            Me.SqlDbTypeMap.Add(GetType(Boolean), SqlDbType.Bit)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of Boolean)), SqlDbType.Bit)

            Me.SqlDbTypeMap.Add(GetType(SByte), SqlDbType.TinyInt)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of SByte)), SqlDbType.TinyInt)

            Me.SqlDbTypeMap.Add(GetType(Byte), SqlDbType.TinyInt)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of Byte)), SqlDbType.TinyInt)

            Me.SqlDbTypeMap.Add(GetType(Short), SqlDbType.SmallInt)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of Short)), SqlDbType.SmallInt)

            Me.SqlDbTypeMap.Add(GetType(UShort), SqlDbType.SmallInt)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of UShort)), SqlDbType.SmallInt)

            Me.SqlDbTypeMap.Add(GetType(Integer), SqlDbType.Int)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of Integer)), SqlDbType.Int)

            Me.SqlDbTypeMap.Add(GetType(UInteger), SqlDbType.Int)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of UInteger)), SqlDbType.Int)

            Me.SqlDbTypeMap.Add(GetType(Long), SqlDbType.BigInt)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of Long)), SqlDbType.BigInt)

            Me.SqlDbTypeMap.Add(GetType(ULong), SqlDbType.BigInt)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of ULong)), SqlDbType.BigInt)

            Me.SqlDbTypeMap.Add(GetType(Single), SqlDbType.Real)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of Single)), SqlDbType.Real)

            Me.SqlDbTypeMap.Add(GetType(Double), SqlDbType.Float)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of Double)), SqlDbType.Float)

            Me.SqlDbTypeMap.Add(GetType(Decimal), SqlDbType.Decimal)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of Decimal)), SqlDbType.Decimal)

            Me.SqlDbTypeMap.Add(GetType(Char), SqlDbType.Char)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of Char)), SqlDbType.Char)
            Me.SqlDbTypeMap.Add(GetType(String), SqlDbType.NVarChar)

            Me.SqlDbTypeMap.Add(GetType(DateTime), SqlDbType.DateTime)
            Me.SqlDbTypeMap.Add(GetType(Nullable(Of DateTime)), SqlDbType.DateTime)
        End Sub

        ''' <summary>
        ''' GetProperties without flags returns only public properties, so protected and private
        ''' members never become columns.
        ''' </summary>
        Private Sub _LoadTableFieldNames()
            Dim type As Type = Me.GetType()
            Dim properties As PropertyInfo() = type.GetProperties()
            _tableFieldNames = New List(Of String)()
            _tableFieldParamNames = New List(Of String)()
            For Each pInfo In properties
                Dim propName As String = pInfo.Name
                If Not _systemProperties.Contains(propName) Then
                    _tableFieldNames.Add(propName)
                    _tableFieldParamNames.Add("@" & propName)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Every public property is captured, including the system ones such as TableName and
        ''' ModelContext, not only the table fields.
        ''' </summary>
        Private Sub _LoadEntityValues()
            Dim type As Type = Me.GetType()
            Dim properties As PropertyInfo() = type.GetProperties()
            _entityDatabaseValues = New Dictionary(Of String, Object)()
            For Each pInfo In properties
                _entityDatabaseValues.Add(pInfo.Name, pInfo.GetValue(Me, Nothing))
            Next
        End Sub

        ''' <summary>
        ''' Each writable public property gets its snapshot value if one is present, otherwise its
        ''' recorded default. Read-only properties are skipped.
        ''' </summary>
        Private Sub _ResetEntityValues()
            Dim type As Type = Me.GetType()
            Dim properties As PropertyInfo() = type.GetProperties()
            For Each pInfo In properties
                If pInfo.CanWrite Then
                    Dim propName As String = pInfo.Name
                    Dim propValue As Object = Me._entityDefaultValues(propName)
                    If Me._entityDatabaseValues.ContainsKey(propName) Then
                        propValue = Me._entityDatabaseValues(propName)
                    End If
                    pInfo.SetValue(Me, propValue, Nothing)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns False when no public property has this name or when the setter throws, for
        ''' example on a type mismatch. No exception escapes.
        ''' </summary>
        Private Function _SetPropertyValue(ByVal name As String, ByVal value As Object) As Boolean
            Dim pInfo As PropertyInfo = Me.GetType().GetProperty(name)
            If Not IsNothing(pInfo) Then
                Try
                    pInfo.SetValue(Me, value, Nothing)
                    Return True
                Catch ex As Exception
                    Return False
                End Try
            End If
            Return False
        End Function

#End Region

    End Class

End Namespace
