Imports System.Data.Common

Namespace Model
''' <summary>
''' Work header whose key is the pair Codigo and CodDocumento. Codigo is assigned by the table and
''' can only be set from inside the class or a subclass. CodDocumento holds at most 20 characters.
''' </summary>
Public Class DocumentoWorkCbTable
    Inherits AbstractEntity

    Public Property Codigo As Integer
        Get
            Return _Codigo
        End Get
        Protected Set(value As Integer)
            _Codigo = value
        End Set
    End Property

    Private _Codigo As Integer

    Public Property CodDocumento As String
        Get
            Return _CodDocumento
        End Get
        Set(value As String)
            _CodDocumento = value
        End Set
    End Property

    Private _CodDocumento As String

    Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

    Protected Overrides Sub TableMetaSetup()
        TableName = "documento_work_cb"
        TableKey = "Codigo"
        TableKey2 = "CodDocumento"
        TableIsKeyAuto = True

        TableFieldTextSizes.Add("CodDocumento", 20)

    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function
End Class
End Namespace
