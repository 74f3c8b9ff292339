' Maps one tipo_rappel row, a code with nullable lower and upper limits and a discount, and
' declares its table layout in TableMetaSetup.
Imports Brirobex.Model

Namespace Model
Public Class TipoRappelTable
  Inherits AbstractEntity

#Region "Campos"
  Private _Codigo As String
  Private _Limite_Inf As Decimal?
  Private _Limite_Sup As Decimal?
  Private _Desconto As Decimal?

#End Region


#Region "Propriedades"

  ''' <summary>
  ''' The key is supplied, not generated (TableIsKeyAuto is False), yet only this class and
  ''' subclasses can set it.
  ''' </summary>
  Public Property Codigo() As String
    Get
      Return _Codigo
    End Get
    Protected Set(value As String)
      _Codigo = value
    End Set
  End Property


  Public Property Limite_Inf() As Decimal?
    Get
      Return _Limite_Inf
    End Get
    Set(value As Decimal?)
      _Limite_Inf = value
    End Set
  End Property


  Public Property Limite_Sup() As Decimal?
    Get
      Return _Limite_Sup
    End Get
    Set(value As Decimal?)
      _Limite_Sup = value
    End Set
  End Property


  Public Property Desconto() As Decimal?
    Get
      Return _Desconto
    End Get
    Set(value As Decimal?)
      _Desconto = value
    End Set
  End Property


#End Region

#Region "Métodos"
  Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
    MyBase.New(modelContext, id, id2)
    ' Set after the base constructor returns, so Desconto starts at 0 instead of Nothing.
    Me.Desconto = 0
  End Sub
  Protected Overrides Sub TableMetaSetup()
    Me.TableName = "tipo_rappel"
    Me.TableKey = "Codigo"
    Me.TableIsKeyAuto = False
    ' Codigo is capped at 2 characters. The three Decimal fields get entries in
    ' TableFieldDecimalSizes instead of text sizes.
    Me.TableFieldTextSizes.Add("Codigo", 2)
    Me.TableFieldDecimalSizes.Add("Limite_Inf", 18.3D)
    Me.TableFieldDecimalSizes.Add("Limite_Sup", 18.3D)
    Me.TableFieldDecimalSizes.Add("Desconto", 18.2D)
  End Sub
  Public Overrides Function Clone() As Object
    Throw New NotImplementedException()
  End Function

#End Region
End Class
End Namespace
