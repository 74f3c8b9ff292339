' Represents one row of the StockBody table, with nullable quantity and size columns, and gives
' lookups of related records plus two stock totals computed in SQL. Each relation getter returns
' an initialized empty entity when this row was never loaded, is deleted, or lacks the foreign
' key. Otherwise the getter builds the related entity by key and checks whether it exists before
' refreshing it, and it returns Nothing on a database error or a failed refresh. CountProduct and
' CountProductGarbage run scalar queries through the shared ModelContext, log failed executions
' from its LastException, and use -1 as their failure value.
Imports System.Data.SqlClient
Namespace Model
Public Class StockBodyTable
    Inherits AbstractEntity

#Region " Entity Properties "
    'Entity Fields
    Private _ID As Long
    ''' <summary>
    ''' The setter is Protected, so only this class or a derived class can assign the key.
    ''' </summary>
    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Protected Set(value As Long)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' As a non-nullable Integer this defaults to 0 rather than Nothing, so the Nothing test in
    ''' GetStockHeader does not stop a lookup with key 0.
    ''' </summary>
    Public Property StockHeaderID() As Integer

    Public Property StockDocImportID() As Long?

    Public Property Type() As Int16

    Public Property StockTypeID() As String

    Public Property BatchID() As Integer?

    Public Property BatchLineID() As Integer?
    Public Property DocID() As Long?

    Public Property DocLineID() As Long?

    Public Property ProductID() As Long?
    Public Property MeasurementUnitID() As Integer

    Public Property ProductType As String

    Public Property ProductCode() As String

    ''' <summary>
    ''' CountProductGarbage only counts rows where both Height and Width are above zero, and it
    ''' divides each by 1000.
    ''' </summary>
    Public Property Height() As Integer? = Nothing

    Public Property Width() As Integer? = Nothing

    ''' <summary>
    ''' These four quantities are registered below with the same decimal size entry, and
    ''' CountProduct casts its result to DECIMAL(18,3).
    ''' </summary>
    Public Property Produced() As Decimal? = Nothing

    Public Property Garbage() As Decimal? = Nothing

    Public Property StockIn() As Decimal? = Nothing

    Public Property StockOut() As Decimal? = Nothing

    Public Property Comments() As String

    Public Property IsArchived As Boolean = False

    Public Property IsActive As Boolean = True

    ''' <summary>
    ''' The default is the local clock at the moment the object is constructed, not when it is
    ''' saved.
    ''' </summary>
    Public Property CreatedAt As DateTime = DateTime.Now

    Public Property CreatedBy As String

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Both key arguments go unchanged to the base constructor.
    ''' </summary>
    Public Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

#End Region

#Region " Entity Setup "

    Protected Overrides Sub TableMetaSetup()
        TableName = "StockBody"
        TableKey = "ID"
        TableKey2 = Nothing
        TableIsKeyAuto = True

        TableFieldTextSizes.Add("StockTypeID", 8)
        TableFieldTextSizes.Add("ProductType", 2)
        TableFieldTextSizes.Add("ProductCode", 50)
        TableFieldTextSizes.Add("ParentProductCode", 50)
        TableFieldTextSizes.Add("Comments", 255)
        TableFieldTextSizes.Add("CreatedBy", 32)

        TableFieldDecimalSizes.Add("Produced", 18.3D)
        TableFieldDecimalSizes.Add("Garbage", 18.3D)
        TableFieldDecimalSizes.Add("StockIn", 18.3D)
        TableFieldDecimalSizes.Add("StockOut", 18.3D)
    End Sub

#End Region

#Region " Entity Relations "

    Public Function GetStockHeader() As StockHeaderTable
        Dim temp As New StockHeaderTable(ModelContext)
        temp.Init()

        ' An entity that was never loaded or is deleted gets an empty initialized header rather
        ' than Nothing. This check matches the one in the line and product lookups.
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or IsNothing(StockHeaderID) Then
            Return temp
        End If


        temp = New StockHeaderTable(Me.ModelContext, StockHeaderID)
        temp.Init()
        ' An IsInDatabase result of -1 means an error and 0 means no row, and any other value goes
        ' on to Refresh. A missing row gives back the keyed but unloaded entity, so Nothing
        ' signals only an error or a failed refresh.
        Dim tempIsInDb As Object = temp.IsInDatabase()
        If tempIsInDb = -1 Then  'Error ocurred !
            Return Nothing
        ElseIf tempIsInDb = 0 Then  'Does not exists
            Return temp
        End If

        If temp.Refresh() = False Then
            Return Nothing
        End If

        Return temp
    End Function

    Public Function GetDocument() As DocumentoCbTable
        Dim temp As New DocumentoCbTable(ModelContext)
        temp.Init()

        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or IsNothing(DocID) Then
            Return temp
        End If


        temp = New DocumentoCbTable(Me.ModelContext, DocID)
        temp.Init()
        Dim tempIsInDb As Object = temp.IsInDatabase()
        If tempIsInDb = -1 Then  'Error ocurred !
            Return Nothing
        ElseIf tempIsInDb = 0 Then  'Does not exists
            Return temp
        End If

        If temp.Refresh() = False Then
            Return Nothing
        End If

        Return temp
    End Function

    Public Function GetDocumentLine() As DocumentoLnTable
        Dim temp As New DocumentoLnTable(ModelContext)
        temp.Init()

        ' DocLineID is nullable, so here the Nothing test does skip the lookup when no line is
        ' linked.
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or IsNothing(DocLineID) Then
            Return temp
        End If


        temp = New DocumentoLnTable(Me.ModelContext, DocLineID)
        temp.Init()
        Dim tempIsInDb As Object = temp.IsInDatabase()
        If tempIsInDb = -1 Then  'Error ocurred !
            Return Nothing
        ElseIf tempIsInDb = 0 Then  'Does not exists
            Return temp
        End If

        If temp.Refresh() = False Then
            Return Nothing
        End If

        Return temp
    End Function

    Public Function GetProduto() As ProdutosTable
        Dim temp As New ProdutosTable(ModelContext)
        temp.Init()

        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Or IsNothing(ProductID) Then
            Return temp
        End If


        temp = New ProdutosTable(Me.ModelContext, ProductID)
        temp.Init()
        Dim tempIsInDb As Object = temp.IsInDatabase()
        If tempIsInDb = -1 Then  'Error ocurred !
            Return Nothing
        ElseIf tempIsInDb = 0 Then  'Does not exists
            Return temp
        End If

        If temp.Refresh() = False Then
            Return Nothing
        End If

        Return temp
    End Function

    ''' <summary>
    ''' The balance is the product's StockZero opening value plus the total StockIn minus the total
    ''' StockOut over active rows. For example, an opening value of 10 with ins of 5 and 3 and an
    ''' out of 4 gives 14.000. A negative balance sets message and returns -1, so -1 can mean either
    ''' a failure or a shortage.
    ''' </summary>
    Public Function CountProduct(Optional ByRef message As String = "") As Decimal
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
            Return -1
        End If

        If IsNothing(ProductID) Then
            Return -1
        End If


        ' Product keys below 1 are rejected before any query runs.
        If ProductID < 1 Then
            Return -1
        End If

        Dim executed As Boolean = False

        ' The query has no GROUP BY, so it always yields one row. With no matching StockBody rows
        ' both SUMs become NULL, ISNULL turns them into 0, and the result is only the opening
        ' value, or 0.
        Dim sql As String = "SELECT CAST(ROUND(ISNULL((SELECT TOP 1 Stock FROM StockZero WHERE ID = @ProductID), 0) + ISNULL(SUM(StockIn), 0) - ISNULL(SUM(StockOut), 0), 3) AS DECIMAL(18,3)) FROM StockBody WHERE IsActive = 1 AND ProductID = @ProductID"

        Dim result As Object = Nothing

        Dim parameters As New Dictionary(Of SqlParameter, Object)
        parameters.Add(New SqlParameter("@ProductID", SqlDbType.BigInt), ProductID)

        result = ModelContext.ExecuteScalar(sql, parameters, executed)
        If Not executed Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        End If

        If Not IsNumeric(result) Then
            Return -1
        End If

        ' The Object result is compared by late binding. A balance of exactly 0 passes and is
        ' returned as 0.
        If result < 0 Then
            message = "Insufficient Stock = " & result
            Return -1
        End If

        Return result
    End Function

    Public Function CountProductGarbage() As Decimal
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
            Return -1
        End If

        If IsNothing(ProductCode) Then
            Return -1
        End If


        If ProductCode.Trim.Length < 1 Then
            Return -1
        End If

        Dim executed As Boolean = False

        ' notem que aqui calculamos a unica coisa que nos interessa que é o peso do desperdicio
        Dim sql As String = String.Empty
        sql = sql & "SELECT" & vbCrLf
        sql = sql & "    SUM(dt.GarbageWeight)" & vbCrLf
        sql = sql & "FROM (" & vbCrLf
        sql = sql & "SELECT" & vbCrLf
        ' The weight is the configured factor, or 2.5 if none is found, times Height/1000 times
        ' Width/1000 times the summed thicknesses times Garbage. For example, 2.5 × 1 × 2 × 8 × 1
        ' gives 40. A product with no positive Espessura makes the MIN values NULL, so its
        ' thickness becomes 0 and the row adds nothing.
        sql = sql & "    ISNULL((SELECT TOP 1 c.Var_Peso_Vidro FROM Configuracoes c), 2.5) *" & vbCrLf
        sql = sql & "    ISNULL(sb.Height, 0.0) / 1000.0 *" & vbCrLf
        sql = sql & "    ISNULL(sb.Width, 0.0) / 1000.0 *" & vbCrLf
        sql = sql & "    (SELECT TOP 1 (ISNULL(MIN(p.Espessura), 0.0) + ISNULL(MIN(p.Espessura2), 0.0) + ISNULL(MIN(p.Espessura3), 0.0) + ISNULL(MIN(p.Pelicula), 0.0) + ISNULL(MIN(p.Pelicula2), 0.0)) FROM Produtos p WHERE p.Espessura > 0 AND p.Codigo = sb.ProductCode) *" & vbCrLf
        sql = sql & "    sb.Garbage AS GarbageWeight" & vbCrLf
        sql = sql & "FROM StockBody sb" & vbCrLf
        sql = sql & "WHERE" & vbCrLf
        sql = sql & "    sb.Height > 0 AND" & vbCrLf
        sql = sql & "    sb.Width > 0 AND" & vbCrLf
        sql = sql & "    sb.Garbage > 0 AND" & vbCrLf
        sql = sql & "    sb.IsArchived = 0 AND" & vbCrLf
        sql = sql & "    sb.IsActive = 1 AND" & vbCrLf
        sql = sql & "    sb.ProductCode = @ProductCode" & vbCrLf
        ' When no row matches, SUM gives NULL. That comes back as a non-numeric value, so the
        ' method returns -1 instead of 0.
        sql = sql & ") dt" & vbCrLf

        Dim result As Object = Nothing

        Dim parameters As New Dictionary(Of SqlParameter, Object)
        ' The parameter length matches the 50 registered for ProductCode in TableMetaSetup.
        parameters.Add(New SqlParameter("@ProductCode", SqlDbType.VarChar, 50), ProductCode)

        result = ModelContext.ExecuteScalar(sql, parameters, executed)
        If Not executed Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        End If

        If Not IsNumeric(result) Then
            Return -1
        End If

        If result < 0 Then
            Return -1
        End If

        Return result
    End Function

    Public Overrides Function Clone() As Object
        ' This is a shallow copy, so reference-typed members are shared with the original, not
        ' duplicated.
        Return MemberwiseClone()
    End Function

#End Region
End Class
End Namespace
