Namespace Model

Public Class GroupedExternalCodeBodyTable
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

    Public Property HeaderID As Integer
        Get
            Return _HeaderID
        End Get
        Set(value As Integer)

            _HeaderID = value
        End Set
    End Property
    Dim _HeaderID As Integer
    Public Property HeaderCode As String
        Get
            Return _HeaderCode
        End Get
        Set(value As String)

            _HeaderCode = value
        End Set
    End Property
    Dim _HeaderCode As String

    Public Property ExternalCodeID As Long
        Get
            Return _ExternalCodeID
        End Get
        Set(value As Long)

            _ExternalCodeID = value
        End Set
    End Property
    Dim _ExternalCodeID As Long
    Public Property ExternalCodeCode As String
        Get
            Return _ExternalCodeCode
        End Get
        Set(value As String)

            _ExternalCodeCode = value
        End Set
    End Property
    Dim _ExternalCodeCode As String

    Public Property Quantity As Decimal
        Get
            Return _Quantity
        End Get
        Set(value As Decimal)

            _Quantity = value
        End Set
    End Property
    Dim _Quantity As Decimal


    Public Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)

    End Sub

    ''' <summary>
    ''' Registers the table metadata: ID as an auto key, limits of 30 and 50 characters for the two
    ''' code columns, and a decimal size for Quantity.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()

        TableName = "GroupedExternalCodeBody"
        TableKey = "ID"
        TableIsKeyAuto = True

        TableFieldTextSizes.Add("HeaderCode", 30)
        TableFieldTextSizes.Add("ExternalCodeCode", 50)

        TableFieldDecimalSizes.Add("Quantity", 10.3D)

    End Sub

    ''' <summary>
    ''' There are three possible results: a blank, initialized header when this row or its header
    ''' reference is unusable, Nothing when the database check or load fails, or the header loaded
    ''' for HeaderID.
    ''' </summary>
    Public Function GetGroupedExternalCodeHeader() As GroupedExternalCodeHeaderTable

        Dim result As New GroupedExternalCodeHeaderTable(Me.ModelContext)
        result.Init()


        ' The blank header is returned unless this entity has an id, has been loaded from the
        ' database and is not marked deleted.
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or
          IsNothing(HeaderID) Or IsNothing(HeaderCode) Then
            Return result
        End If

        ' A whitespace-only code or an id below 1 also means no header; for example, HeaderID = 0
        ' returns the blank instance without touching the database.
        If HeaderCode.Trim.Length() = 0 Or HeaderID < 1 Then
            Return result
        End If

        result = New GroupedExternalCodeHeaderTable(Me.ModelContext, HeaderID)
        result.Init()

        ' A value of -1 gives Nothing and 0 returns the keyed but unrefreshed instance, so a
        ' missing header 5 comes back as an entity built with id 5. Any other value goes on to
        ' Refresh.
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

    Public Function GetExternalCode() As CodigosExternosClienteCbTable

        ' Unlike GetGroupedExternalCodeHeader, an unloaded or deleted row yields Nothing here
        ' rather than a blank entity.
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
            Return Nothing
        End If

        Dim vId = If(IsNothing(ExternalCodeID), 0, ExternalCodeID)

        ' The keyed instance is built before the id is checked and is replaced by a blank,
        ' initialized one when the id is not positive.
        Dim result As New CodigosExternosClienteCbTable(Me.ModelContext, ExternalCodeID)

        If vId <= 0 Then
            result = New CodigosExternosClienteCbTable(Me.ModelContext)
            result.Init()
            Return result
        End If

        ' There is no IsInDatabase step here: any False from Refresh gives Nothing.
        If Not result.Refresh Then
            'DB Error
            Return Nothing
        Else
            Return result
        End If

    End Function


    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

End Class

End Namespace
