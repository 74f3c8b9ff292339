Namespace Model
Partial Public Class CentrosCustosTable
    Inherits AbstractEntity

#Region "Variables"
    Private _ID As Long
    Private _Codigo As String
    Private _Descricao As String
    Private _Responsavel As String
    ''' <summary>
    ''' Nullable, so both the flag and the creation date can be Nothing when no value is held.
    ''' </summary>
    Private _Activo As Nullable(Of Boolean)
    Private _DataCriacao As Nullable(Of Date)
#End Region

#Region "Properties"


    Public Property ID() As Long
        Get
            Return _ID
        End Get
        Protected Set(ByVal value As Long)
            _ID = value
        End Set
    End Property
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    Public Property Descricao() As String
        Get
            Return _Descricao
        End Get
        Set(ByVal value As String)
            _Descricao = value
        End Set
    End Property
    Public Property Responsavel() As String
        Get
            Return _Responsavel
        End Get
        Set(ByVal value As String)
            _Responsavel = value
        End Set
    End Property
    Public Property Activo() As Nullable(Of Boolean)
        Get
            Return _Activo
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _Activo = value
        End Set
    End Property
    Public Property DataCriacao() As Nullable(Of Date)
        Get
            Return _DataCriacao
        End Get
        Set(ByVal value As Nullable(Of Date))
            _DataCriacao = value
        End Set
    End Property

#End Region

#Region "Methodos"

    ''' <summary>
    ''' Both id and id2 default to Nothing and are passed unchanged to the base constructor.
    ''' </summary>
    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
        ' This is assigned after MyBase.New has run, so a freshly built cost centre starts active
        ' rather than with a null flag.
        Activo = True
    End Sub

    ''' <summary>
    ''' Registers the table metadata: the table name, the two key columns, the auto-key flag and
    ''' text sizes keyed by the same names as the properties.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        TableName = "CentrosCustos"
        TableKey = "ID"
        ' Codigo is a second key beside the auto ID. It is registered with a text size of 20.
        TableKey2 = "Codigo"
        TableIsKeyAuto = True

        ' Only the three String fields get a size entry. For example, Descricao is registered with
        ' 500.
        TableFieldTextSizes.Add("Codigo", 20)
        TableFieldTextSizes.Add("Descricao", 500)
        TableFieldTextSizes.Add("Responsavel", 200)

    End Sub

#End Region
    ''' <summary>
    ''' MemberwiseClone makes a shallow copy. Every field declared here is a value, a Nullable or an
    ''' immutable String, so these fields are independent in the copy. Any reference fields
    ''' inherited from AbstractEntity still point to the same objects as in the original.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Return Me.MemberwiseClone()
    End Function

End Class
End Namespace
