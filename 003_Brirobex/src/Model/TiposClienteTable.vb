' Maps one tipos_cliente row, a Byte code and a description, and declares its table layout in
' TableMetaSetup.
Imports Brirobex.Model

Namespace Model
Public Class TiposClienteTable
    Inherits AbstractEntity

#Region "Fields"


    Private _Codigo As Byte
    Private _Descricao As String

#End Region

#Region "Properties"

    ''' <summary>
    ''' Byte key generated by the database (TableIsKeyAuto is True), so on this side it ranges from
    ''' 0 to 255. Only this class or its subclasses set it.
    ''' </summary>
    Public Property Codigo As Byte
        Get
            Return _Codigo
        End Get
        Protected Set(value As Byte)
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

#End Region

#Region "Methods"

  Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
    MyBase.New(modelContext, id, id2)

  End Sub


    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "tipos_cliente"
        Me.TableKey = "Codigo"
        Me.TableIsKeyAuto = True
        ' Only Descricao has a text size (20); the Byte key needs none.
        Me.TableFieldTextSizes.Add("Descricao", 20)

    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

#End Region

End Class
End Namespace
