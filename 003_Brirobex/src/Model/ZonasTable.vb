' Maps one zonas row, an Integer code with a description and a market code, and declares its table
' layout in TableMetaSetup.
Imports Brirobex.Model

Namespace Model
Public Class ZonasTable
    Inherits AbstractEntity

#Region "Fields"
    Private _Codigo As Integer
    Private _Descricao As String
    Private _Mercado As String

#End Region

#Region "Properties"

    ''' <summary>
    ''' Generated by the database (TableIsKeyAuto is True), so only this class and subclasses can
    ''' set it.
    ''' </summary>
    Public Property Codigo As Integer
        Get
            Return _Codigo
        End Get
        Protected Set(value As Integer)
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

    Public Property Mercado As String
        Get
            Return _Mercado
        End Get
        Set(value As String)
            _Mercado = value
        End Set
    End Property


#End Region

#Region "Methods"

  Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
    MyBase.New(modelContext, id, id2)
  End Sub
  

    ''' <summary>
    ''' Descricao is capped at 50 characters and Mercado at 2. The Integer key has no size entry,
    ''' and no second key is declared.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "zonas"
        Me.TableKey = "Codigo"
        Me.TableIsKeyAuto = True
        Me.TableFieldTextSizes.Add("Descricao", 50)
        Me.TableFieldTextSizes.Add("Mercado", 2)

    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

#End Region

End Class
End Namespace
