' Represents one row of GroupedProductWork, which refers to a detail, a body and a header by id
' and also holds a work id and code, a quantity, a position, active and deleted flags, and audit
' stamps. The constructor marks new instances as active, not deleted and created now.
' TableMetaSetup supplies the table name, the auto ID key and the column sizes to the base
' AbstractEntity. The three Get methods each turn one stored id into its entity through the same
' ModelContext, and all follow one pattern: a blank entity when this row is unloaded or deleted or
' the id is below 1, Nothing on a database failure, and otherwise the referenced entity.
' LoadStructureAsDataTable hands its work to an EntityContext for this type.
Namespace Model

Public Class GroupedProductWorkTable
    Inherits AbstractEntity

    Public Property ID As Integer
        Get
            Return _ID
        End Get
        Protected Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property
    Dim _ID As Integer
    Public Property DetailID As Integer
        Get
            Return _DetailID
        End Get
        Set(value As Integer)

            _DetailID = value
        End Set
    End Property
    Dim _DetailID As Integer
    Public Property BodyID As Integer
        Get
            Return _BodyID
        End Get
        Set(value As Integer)

            _BodyID = value
        End Set
    End Property
    Dim _BodyID As Integer

    Public Property HeaderID As Integer
        Get
            Return _HeaderID
        End Get
        Set(value As Integer)

            _HeaderID = value
        End Set
    End Property
    Dim _HeaderID As Integer
    Public Property WorkID As Long
        Get
            Return _WorkID
        End Get
        Set(value As Long)

            _WorkID = value
        End Set
    End Property
    Dim _WorkID As Long
    Public Property WorkCode As String
        Get
            Return _WorkCode
        End Get
        Set(value As String)

            _WorkCode = value
        End Set
    End Property
    Dim _WorkCode As String

    Public Property Quantity As Decimal
        Get
            Return _Quantity
        End Get
        Set(value As Decimal)

            _Quantity = value
        End Set
    End Property
    Dim _Quantity As Decimal
    ''' <summary>
    ''' Position is a Short, so it holds only values from -32768 to 32767.
    ''' </summary>
    Public Property Position As Short
        Get
            Return _Position
        End Get
        Set(value As Short)

            _Position = value
        End Set
    End Property
    Dim _Position As Short

    Public Property IsActive As Boolean
        Get
            Return _IsActive
        End Get
        Set(value As Boolean)
            _IsActive = value
        End Set
    End Property
    Dim _IsActive As Boolean
    Public Property IsDeleted As Boolean
        Get
            Return _IsDeleted
        End Get
        Set(value As Boolean)
            _IsDeleted = value
        End Set
    End Property
    Dim _IsDeleted As Boolean

    Public Property CreatedAt As Date
        Get
            Return _CreatedAt
        End Get
        Set(value As Date)
            _CreatedAt = value
        End Set
    End Property
    Dim _CreatedAt As Date
    Public Property CreatedBy As String
        Get
            Return _CreatedBy
        End Get
        Set(value As String)
            _CreatedBy = value
        End Set
    End Property
    Dim _CreatedBy As String
    ''' <summary>
    ''' UpdatedAt and DeletedAt are nullable, so a row that was never updated or deleted can hold
    ''' Nothing, whereas CreatedAt always holds a date.
    ''' </summary>
    Public Property UpdatedAt As Nullable(Of Date)
        Get
            Return _UpdatedAt
        End Get
        Set(value As Nullable(Of Date))
            _UpdatedAt = value
        End Set
    End Property
    Dim _UpdatedAt As Nullable(Of Date)
    Public Property UpdatedBy As String
        Get
            Return _UpdatedBy
        End Get
        Set(value As String)
            _UpdatedBy = value
        End Set
    End Property
    Dim _UpdatedBy As String
    Public Property DeletedAt As Nullable(Of Date)
        Get
            Return _DeletedAt
        End Get
        Set(value As Nullable(Of Date))
            _DeletedAt = value
        End Set
    End Property
    Dim _DeletedAt As Nullable(Of Date)
    Public Property DeletedBy As String
        Get
            Return _DeletedBy
        End Get
        Set(value As String)
            _DeletedBy = value
        End Set
    End Property
    Dim _DeletedBy As String


    Public Sub New(modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)

        ' These run after MyBase.New returns, so they replace whatever the base constructor left
        ' in these properties. CreatedAt takes the local clock time even when the instance is
        ' built with an id.
        IsActive = True
        IsDeleted = False
        CreatedAt = Now

    End Sub


    Protected Overrides Sub TableMetaSetup()

        TableName = "GroupedProductWork"
        TableKey = "ID"
        ' There is no second key column, so ID alone identifies a row.
        TableKey2 = Nothing
        TableIsKeyAuto = True

        TableFieldTextSizes.Add("WorkCode", 50)

        ' The three user-stamp columns share a 32-character limit.
        TableFieldTextSizes.Add("CreatedBy", 32)
        TableFieldTextSizes.Add("UpdatedBy", 32)
        TableFieldTextSizes.Add("DeletedBy", 32)

        TableFieldDecimalSizes.Add("Quantity", 10.3D)

    End Sub

    ''' <summary>
    ''' Returns a blank, initialized detail when no lookup applies, Nothing on a database error, or
    ''' the detail for DetailID.
    ''' </summary>
    Public Function GetGroupedProductDetail() As GroupedProductDetailTable

        Dim result As New GroupedProductDetailTable(Me.ModelContext)
        result.Init()


        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or
           IsNothing(DetailID) Then
            Return result
        End If

        ' A DetailID of 0, which is the Integer default for a new row, returns the blank detail
        ' without any database call.
        If DetailID < 1 Then
            Return result
        End If

        result = New GroupedProductDetailTable(Me.ModelContext, DetailID)
        result.Init()

        ' A value of -1 means the existence check failed and gives Nothing, while 0 returns the
        ' keyed but unrefreshed detail. Any other value triggers Refresh, and a failed Refresh
        ' also gives Nothing.
        Dim es = result.IsInDatabase
        If es = -1 Then
            'Error
            Return Nothing
        ElseIf es = 0 Then
            'Not in DB
            Return result

        Else
            If Not result.Refresh Then
                'DB Error
                Return Nothing
            Else
                Return result
            End If
        End If

    End Function

    ''' <summary>
    ''' Follows the same steps as GetGroupedProductDetail, but uses BodyID.
    ''' </summary>
    Public Function GetGroupedProductBody() As GroupedProductBodyTable

        Dim result As New GroupedProductBodyTable(Me.ModelContext)
        result.Init()


        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or
           IsNothing(BodyID) Then
            Return result
        End If

        If BodyID < 1 Then
            Return result
        End If

        result = New GroupedProductBodyTable(Me.ModelContext, BodyID)
        result.Init()

        ' The same three-way handling applies: -1 gives Nothing, 0 gives the unrefreshed body, and
        ' anything else must pass Refresh.
        Dim es = result.IsInDatabase
        If es = -1 Then
            'Error
            Return Nothing
        ElseIf es = 0 Then
            'Not in DB
            Return result

        Else
            If Not result.Refresh Then
                'DB Error
                Return Nothing
            Else
                Return result
            End If
        End If

    End Function
    ''' <summary>
    ''' Follows the same steps as GetGroupedProductDetail, but uses HeaderID. Unlike
    ''' GetGroupedExternalCodeHeader, no header code is checked, only the id.
    ''' </summary>
    Public Function GetGroupedProductHeader() As GroupedProductHeaderTable

        Dim result As New GroupedProductHeaderTable(Me.ModelContext)
        result.Init()


        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or
           IsNothing(HeaderID) Then
            Return result
        End If

        If HeaderID < 1 Then
            Return result
        End If

        result = New GroupedProductHeaderTable(Me.ModelContext, HeaderID)
        result.Init()

        Dim es = result.IsInDatabase
        If es = -1 Then
            'Error
            Return Nothing
        ElseIf es = 0 Then
            'Not in DB
            Return result

        Else
            If Not result.Refresh Then
                'DB Error
                Return Nothing
            Else
                Return result
            End If
        End If

    End Function

    Public Function LoadStructureAsDataTable() As DataTable

        ' The context is built over a fresh GroupedProductWorkTable and only this instance's
        ' ModelContext is used, so this row's field values have no effect on the returned table.
        Dim r As New EntityContext(Of GroupedProductWorkTable)(Me.ModelContext, New GroupedProductWorkTable(Me.ModelContext))

        Return r.ListStructureDataTable()

    End Function


    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

End Class

End Namespace
