' Maps the documento_b table with the same columns, defaults and key layout as the docfinal_b
' mapping. Codigo_Auto is the auto key, Codigo the second key, and quantity starts at 1 with zero
' width and height.
Imports System
Imports System.Dynamic

Namespace Model
Public Class DocumentoBTable
    Inherits AbstractEntity

#Region "Campos"

    Private _Codigo_Auto As Int64
    ''' <summary>
    ''' Only this class or a subclass can set the key, through the Protected setter.
    ''' </summary>
    Public Property Codigo_Auto As Int64
        Get
            Return _Codigo_Auto
        End Get
        Protected Set(ByVal value As Int64)
            _Codigo_Auto = value
        End Set
    End Property
    Public Property Codigo As Int64
    Public Property Descricao As String
    Public Property Quantidade As Int32? = 1
    Public Property Largura As Int32? = 0
    Public Property Altura As Int32? = 0
    Public Property Instalacao As String

#End Region

#Region "Construtores"

    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

#End Region

#Region "Métodos e Funções(exclusivas da classe)"

    '''<summary>Método que contém a definição específica de tabela</summary>
    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "documento_b"
        Me.TableKey = "Codigo_Auto"
        Me.TableKey2 = "Codigo"
        Me.TableIsKeyAuto = True

        ' Descricao is limited to 250 characters and Instalacao to a single character.
        Me.TableFieldTextSizes.Add("Descricao", 250)
        Me.TableFieldTextSizes.Add("Instalacao", 1)

    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

#End Region

End Class
End Namespace
