Imports System.Data.Common

Namespace Model
Public Class DocumentoWorkLn3Table
    Inherits AbstractEntity

    Public Property CodAuto As Integer
        Get
            Return _CodAuto
        End Get
        Protected Set(value As Integer)
            _CodAuto = value
        End Set
    End Property

    Private _CodAuto As Integer

    Public Property CodigoCB As Integer?
        Get
            Return _CodigoCB
        End Get
        Set(value As Integer?)
            _CodigoCB = value
        End Set
    End Property

    Private _CodigoCB As Integer?

    Public Property Codwork As String
        Get
            Return _Codwork
        End Get
        Set(value As String)
            _Codwork = value
        End Set
    End Property

    Private _Codwork As String

    Public Property Quantidade As Decimal?
        Get
            Return _Quantidade
        End Get
        Set(value As Decimal?)
            _Quantidade = value
        End Set
    End Property

    Private _Quantidade As Decimal?

    Public Property Valor As Decimal?
        Get
            Return _Valor
        End Get
        Set(value As Decimal?)
            _Valor = value
        End Set
    End Property

    Private _Valor As Decimal?

    Public Property CodLinhaDocumento As Long?
        Get
            Return _CodLinhaDocumento
        End Get
        Set(value As Long?)
            _CodLinhaDocumento = value
        End Set
    End Property

    Private _CodLinhaDocumento As Long?

    Public Property Pronto As Boolean?
        Get
            Return _Pronto
        End Get
        Set(value As Boolean?)
            _Pronto = value
        End Set
    End Property

    Private _Pronto As Boolean?

    Public Property Executing As Boolean?
        Get
            Return _Executing
        End Get
        Set(value As Boolean?)
            _Executing = value
        End Set
    End Property

    Private _Executing As Boolean?

    Public Property CodBarras As String
        Get
            Return _CodBarras
        End Get
        Set(value As String)
            _CodBarras = value
        End Set
    End Property

    Private _CodBarras As String

    Public Property Preco As Decimal?
        Get
            Return _Preco
        End Get
        Set(value As Decimal?)
            _Preco = value
        End Set
    End Property

    Private _Preco As Decimal?

    Public Property Cod_Lote As String
        Get
            Return _Cod_Lote
        End Get
        Set(value As String)
            _Cod_Lote = value
        End Set
    End Property

    Private _Cod_Lote As String

    Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
        ' These values are set once the base constructor has run. CodigoCB, Codwork,
        ' CodLinhaDocumento, CodBarras, Preco and Cod_Lote remain Nothing.
        Me.Quantidade = New Decimal(0)
        Me.Valor = New Decimal(0)
        Me.Pronto = False
        Me.Executing = False
    End Sub

    Protected Overrides Sub TableMetaSetup()
        TableName = "documento_work_ln_3"
        TableKey = "CodAuto"
        TableIsKeyAuto = True

        TableFieldTextSizes.Add("Codwork", 50)
        TableFieldTextSizes.Add("CodBarras", 100)
        TableFieldTextSizes.Add("Cod_Lote", 50)
        ' Quantidade, Valor and Preco share one size value. It is built with the Decimal(lo, mid,
        ' hi, isNegative, scale) constructor as 183 at scale 1, which is 18.3.
        TableFieldDecimalSizes.Add("Quantidade", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("Valor", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("Preco", New Decimal(183, 0, 0, False, 1))

    End Sub

    ''' <summary>
    ''' Looks up the NewTransformCbTable whose second key is Codwork. The caller receives a blank
    ''' initialized instance, a refreshed instance, or Nothing.
    ''' </summary>
    Public Function GetNewTransformCb() As NewTransformCbTable
        Dim tb As New NewTransformCbTable(Me.ModelContext)
        tb.Init()

        ' A blank instance is returned when this entity lacks an EntityId, was not loaded from the
        ' database, is marked deleted, or has Codwork Nothing.
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Or IsNothing(Me.Codwork) Then
            Return tb
        End If

        ' A whitespace-only Codwork, for example "  ", trims to an empty string and is handled
        ' like a missing one.
        If Me.Codwork.Trim.Length < 1 Then
            Return tb
        End If

        ' The first key is passed as Nothing, so Codwork in the id2 slot is the only lookup value.
        tb = New NewTransformCbTable(Me.ModelContext, Nothing, Me.Codwork)
        tb.Init()


        'se não existir envia nada
        Dim x = tb.IsInDatabase()

        ' A result of -1 yields Nothing, and 0 yields the unrefreshed instance holding the Codwork
        ' key. Any other result goes on to Refresh.
        If x = -1 Then
            Return Nothing
        ElseIf x = 0 Then
            Return tb
        End If


        ' A False from Refresh is reported as Nothing, so callers must handle both Nothing and the
        ' blank instance.
        If tb.Refresh = False Then
            Return Nothing
        End If


        Return tb

    End Function

    ''' <summary>
    ''' Builds a new DocumentoWorkLn3Table on the same ModelContext and copies EntityId and all
    ''' eleven properties. The protected CodAuto setter is accessible from inside the class.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim tb As New DocumentoWorkLn3Table(Me.ModelContext)
        tb.Init()
        tb.EntityId = Me.EntityId
        tb.CodAuto = Me.CodAuto
        tb.CodigoCB = Me.CodigoCB
        tb.Codwork = Me.Codwork
        tb.Quantidade = Me.Quantidade
        tb.Valor = Me.Valor
        tb.CodLinhaDocumento = Me.CodLinhaDocumento
        tb.Pronto = Me.Pronto
        tb.Executing = Me.Executing
        tb.CodBarras = Me.CodBarras
        tb.Preco = Me.Preco
        tb.Cod_Lote = Me.Cod_Lote
        Return tb
    End Function

    ''' <summary>
    ''' With no As clause the return type is Object, so callers must convert the result back to
    ''' DocumentoWorkLn3Table.
    ''' </summary>
    Public Function CloneAsNew()
        Dim tb As DocumentoWorkLn3Table = Me.Clone
        tb.EntityId = Nothing
        ' CodAuto is an Integer, so Nothing stores 0. Together with the cleared EntityId, the copy
        ' has its data fields but no row identity.
        tb.CodAuto = Nothing

        Return tb
    End Function
End Class
End Namespace
