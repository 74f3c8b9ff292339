' Maps one tipos_iva row: a code, description, rate, type, active flag and two further text
' fields. TableMetaSetup declares the table layout, and the constructor defaults Tipo to "NOR".
Imports Brirobex.Model

Namespace Model
Public Class TiposIvaTable
    Inherits AbstractEntity

#Region "Fields"

    Private _Codigo As String
    Private _Descricao As String
    Private _Taxa As Decimal
    Private _Tipo As String
    Private _Activo As Boolean?
    Private _TaxCountryRegion As String
    Private _TaxTableEntry As String

#End Region

#Region "Properties"

    ''' <summary>
    ''' A three-character key that is supplied, not generated (TableIsKeyAuto is False), but only
    ''' this class and subclasses can set it.
    ''' </summary>
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Protected Set(value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Descricao As String
        Get
            Return _Descricao
        End Get
        Set(value As String)
            _Descricao = value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable, so a new instance starts at 0 until assigned. The nullable Activo starts as
    ''' Nothing instead.
    ''' </summary>
    Public Property Taxa As Decimal
        Get
            Return _Taxa
        End Get
        Set(value As Decimal)
            _Taxa = value
        End Set
    End Property

    Public Property Tipo As String
        Get
            Return _Tipo
        End Get
        Set(value As String)
            _Tipo = value
        End Set
    End Property

    Public Property Activo As Boolean?
        Get
            Return _Activo
        End Get
        Set(value As Boolean?)
            _Activo = value
        End Set
    End Property

    Public Property TaxCountryRegion As String
        Get
            Return _TaxCountryRegion
        End Get
        Set(value As String)
            _TaxCountryRegion = value
        End Set
    End Property

    Public Property TaxTableEntry As String
        Get
            Return _TaxTableEntry
        End Get
        Set(value As String)
            _TaxTableEntry = value
        End Set
    End Property

#End Region

#Region "Methods"

  Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
    MyBase.New(modelContext, id, id2)

    ' Assigned after MyBase.New returns, so it replaces whatever Tipo held at that point. "NOR"
    ' fits the three-character size declared for Tipo.
    Me.Tipo = "NOR"
  End Sub
  

    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "tipos_iva"
        Me.TableKey = "Codigo"
        Me.TableIsKeyAuto = False
        ' Codigo and Tipo share the three-character limit. Taxa is the only decimal entry, and
        ' Activo gets no size.
        Me.TableFieldTextSizes.Add("Codigo", 3)
        Me.TableFieldTextSizes.Add("Descricao", 30)
        Me.TableFieldTextSizes.Add("Tipo", 3)
        Me.TableFieldTextSizes.Add("TaxCountryRegion", 10)
        Me.TableFieldTextSizes.Add("TaxTableEntry", 10)
        Me.TableFieldDecimalSizes.Add("Taxa", 18.2D)

    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

#End Region

End Class
End Namespace
