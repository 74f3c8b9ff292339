' Maps one row of the CodExtCliDxfDrawDetail table onto an AbstractEntity subclass. Each row holds
' line endpoints (X1 to Y2), a point (X, Y), a radius, start and stop angles and audit columns.
' TableMetaSetup gives the base class the table name, key and column sizes. GetPolylineDetail
' lists the rows of the same table that point back at this row through DxfDrawDetailPolylineId, so
' one row can act as the parent of others.
Imports System
Imports System.Collections.Generic
Imports System.Dynamic

Namespace Model
Public Class CodExtCliDxfDrawDetailTable
    Inherits AbstractEntity

#Region "Campos"

    ''' <summary>
    ''' Primary key; TableMetaSetup sets TableIsKeyAuto to False for it, whereas the other tables in
    ''' this model set it to True.
    ''' </summary>
    Public Property Id As Decimal
    Public Property DxfDrawId As Int64
    ''' <summary>
    ''' Nullable link to another row of this same table; GetPolylineDetail filters on this column
    ''' using the parent's EntityId.
    ''' </summary>
    Public Property DxfDrawDetailPolylineId As Decimal?
    Public Property Type As Char
    Public Property InternalId As Decimal
    Public Property PolylineLinesCount As Short?
    Public Property X1 As Decimal?
    Public Property Y1 As Decimal?
    Public Property X2 As Decimal?
    Public Property Y2 As Decimal?
    Public Property X As Decimal?
    Public Property Y As Decimal?
    Public Property Radius As Decimal?
    Public Property StartAngle As Decimal?
    Public Property StopAngle As Decimal?
    ''' <summary>
    ''' IsActive and IsDeleted start as active and not deleted on every new instance.
    ''' </summary>
    Public Property IsActive As Boolean = True
    Public Property IsDeleted As Boolean = False
    Public Property CreatedAt As Date
    Public Property CreatedBy As String
    Public Property UpdatedAt As Date?
    Public Property UpdatedBy As String
    Public Property DeletedAt As Date?
    Public Property DeletedBy As String

#End Region

#Region "Construtores"

    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

#End Region

#Region "Métodos e Funções(exclusivas da classe)"

    '''<summary>Método que contém a definição específica de tabela</summary>
    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "CodExtCliDxfDrawDetail"
        Me.TableKey = "Id"
        Me.TableIsKeyAuto = False

        ' Width limits keyed by property name for the three audit user columns.
        Me.TableFieldTextSizes.Add("CreatedBy", 32)
        Me.TableFieldTextSizes.Add("UpdatedBy", 32)
        Me.TableFieldTextSizes.Add("DeletedBy", 32)

        ' One decimal per numeric column: 27.8 for the two identifier columns, 8.4 for InternalId
        ' and 8.3 for every coordinate, radius and angle column.
        Me.TableFieldDecimalSizes.Add("Id", 27.8D)
        Me.TableFieldDecimalSizes.Add("DxfDrawDetailPolylineId", 27.8D)
        Me.TableFieldDecimalSizes.Add("InternalId", 8.4D)
        Me.TableFieldDecimalSizes.Add("X1", 8.3D)
        Me.TableFieldDecimalSizes.Add("Y1", 8.3D)
        Me.TableFieldDecimalSizes.Add("X2", 8.3D)
        Me.TableFieldDecimalSizes.Add("Y2", 8.3D)
        Me.TableFieldDecimalSizes.Add("X", 8.3D)
        Me.TableFieldDecimalSizes.Add("Y", 8.3D)
        Me.TableFieldDecimalSizes.Add("Radius", 8.3D)
        Me.TableFieldDecimalSizes.Add("StartAngle", 8.3D)
        Me.TableFieldDecimalSizes.Add("StopAngle", 8.3D)

    End Sub

    Public Function GetPolylineDetail() As Dictionary(Of String, CodExtCliDxfDrawDetailTable)

        ' Returns Nothing, not an empty dictionary, when this row has no id, was never loaded from
        ' the database, or is marked deleted; Or evaluates all three tests before deciding.
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing

        ' A fresh empty instance is the prototype the EntityContext lists with. The filter selects
        ' rows whose DxfDrawDetailPolylineId equals this row's EntityId, and the two Nothing
        ' arguments are passed through to List unchanged.
        With New EntityContext(Of CodExtCliDxfDrawDetailTable)(ModelContext, New CodExtCliDxfDrawDetailTable(ModelContext))
            Dim filter = New Dictionary(Of String, Object)()
            filter.Add("DxfDrawDetailPolylineId", EntityId)
            Return .List(filter, Nothing, Nothing)
        End With

    End Function

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

#End Region

End Class
End Namespace
