' Maps one row of the rincao_vd_documento table onto an AbstractEntity whose key is the pair
' ID_Auto and Linha_Doc, with ID_Auto flagged as the auto key. The constructor forwards both id
' values to the base class, and TableMetaSetup supplies the table name, keys and decimal size.
' Clone copies the record with its identity, while CloneAsNew builds on Clone and then drops
' EntityId and the first key.
Namespace Model
Partial Public Class RincaoVdDocumentoTable
    Inherits AbstractEntity

#Region "Variables"

    ''' <summary>
    ''' ID_Auto starts at 0. Only this class or a subclass can assign it, because the property
    ''' setter is Protected.
    ''' </summary>
    Private _ID_Auto As Long
    Private _Linha_Doc As Nullable(Of Long)
    Private _Largura As Nullable(Of Decimal)
    Private _Inicio As Nullable(Of Integer)
    Private _Fim As Nullable(Of Integer)
    Private _Vertical As Nullable(Of Boolean)
    Private _Horizontal As Nullable(Of Boolean)
    Private _margem As Nullable(Of Integer)

#End Region

#Region "Properties"

    Public Property ID_Auto() As Long
        Get
            Return _ID_Auto
        End Get
        Protected Set(ByVal value As Long)
            _ID_Auto = value
        End Set
    End Property
    Public Property Linha_Doc() As Nullable(Of Long)
        Get
            Return _Linha_Doc
        End Get
        Set(ByVal value As Nullable(Of Long))
            _Linha_Doc = value
        End Set
    End Property
    Public Property Largura() As Nullable(Of Decimal)
        Get
            Return _Largura
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _Largura = value
        End Set
    End Property
    Public Property Inicio() As Nullable(Of Integer)
        Get
            Return _Inicio
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _Inicio = value
        End Set
    End Property
    Public Property Fim() As Nullable(Of Integer)
        Get
            Return _Fim
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _Fim = value
        End Set
    End Property
    Public Property Vertical() As Nullable(Of Boolean)
        Get
            Return _Vertical
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _Vertical = value
        End Set
    End Property
    Public Property Horizontal() As Nullable(Of Boolean)
        Get
            Return _Horizontal
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _Horizontal = value
        End Set
    End Property
    Public Property Margem() As Nullable(Of Integer)
        Get
            Return _margem
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _margem = value
        End Set
    End Property

#End Region

#Region "Methods"

    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub
    ''' <summary>
    ''' The key names given here are the property names ID_Auto and Linha_Doc. They line up with the
    ''' two id values the constructor passes to the base class.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        TableName = "rincao_vd_documento"
        TableKey = "ID_Auto"
        TableKey2 = "Linha_Doc"
        TableIsKeyAuto = True

        TableFieldDecimalSizes.Add("Largura", 18.2D)
    End Sub
    ''' <summary>
    ''' Builds an instance without ids and runs Init on it before copying EntityId and all eight
    ''' properties, so the copied values are the ones the clone ends with. ID_Auto can be set here
    ''' despite its Protected setter because the code runs inside the class.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim newC As New RincaoVdDocumentoTable(ModelContext)
        newC.Init()

        newC.EntityId = EntityId

        newC.ID_Auto = ID_Auto
        newC.Linha_Doc = Linha_Doc
        newC.Largura = Largura
        newC.Inicio = Inicio
        newC.Fim = Fim
        newC.Vertical = Vertical
        newC.Horizontal = Horizontal
        newC.Margem = Margem

        Clone = newC
    End Function
    ''' <summary>
    ''' Clears the identity after cloning. For a source with ID_Auto 57 and Linha_Doc 3, the copy
    ''' has EntityId Nothing, ID_Auto 0 and Linha_Doc still 3, with every other property unchanged.
    ''' </summary>
    Public Function CloneAsNew() As Object
        Dim newC As RincaoVdDocumentoTable = CType(Clone(), RincaoVdDocumentoTable)
        newC.EntityId = Nothing
        newC.ID_Auto = 0
        CloneAsNew = newC
    End Function


#End Region

End Class
End Namespace
