' Maps one row of the obras table onto typed properties, with nullable dates and a nullable closed
' flag. TableMetaSetup declares the table name, two key columns and text sizes. The constructor
' passes the context and optional ids to the base, then defaults Fechada to False.
Imports Brirobex.Model

Namespace Model
Public Class ObrasTable
    Inherits AbstractEntity

#Region "Fields"

    Private _Codigo_Auto As Int64
    Private _Codigo As String
    Private _Titulo As String
    Private _Descricao As String
    Private _Responsavel As String
    Private _Data_Inicio As Date?
    Private _Data_Conclusao As Date?
    Private _Fechada As Boolean?
    Private _CodManual As String

#End Region

#Region "Properties"

    ''' <summary>
    ''' Generated by the database (TableIsKeyAuto is True), so its setter is limited to this class
    ''' and subclasses.
    ''' </summary>
    Public Property Codigo_Auto As Int64
        Get
            Return _Codigo_Auto
        End Get
        Protected Set(value As Int64)
            _Codigo_Auto = value
        End Set
    End Property

    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Titulo As String
        Get
            Return _Titulo
        End Get
        Set(value As String)
            _Titulo = value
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

    Public Property Responsavel As String
        Get
            Return _Responsavel
        End Get
        Set(value As String)
            _Responsavel = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so an unset start or completion date is Nothing rather than Date.MinValue.
    ''' </summary>
    Public Property Data_Inicio As Date?
        Get
            Return _Data_Inicio
        End Get
        Set(value As Date?)
            _Data_Inicio = value
        End Set
    End Property

    Public Property Data_Conclusao As Date?
        Get
            Return _Data_Conclusao
        End Get
        Set(value As Date?)
            _Data_Conclusao = value
        End Set
    End Property

    Public Property Fechada As Boolean?
        Get
            Return _Fechada
        End Get
        Set(value As Boolean?)
            _Fechada = value
        End Set
    End Property

    Public Property CodManual As String
        Get
            Return _CodManual
        End Get
        Set(value As String)
            _CodManual = value
        End Set
    End Property


#End Region

#Region "Methods"

  Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
    MyBase.New(modelContext, id, id2)
    ' Runs after the base constructor has returned, so it replaces whatever the base left in
    ' Fechada with False.
    Me.Fechada = False
  End Sub
  

    ''' <summary>
    ''' The generated Codigo_Auto is the first key and CodManual the second. CodManual and Codigo
    ''' are both capped at 20 characters, and the date fields and Fechada get no size entry.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "obras"
        Me.TableKey = "Codigo_Auto"
        Me.TableKey2 = "CodManual"


        Me.TableIsKeyAuto = True
        Me.TableFieldTextSizes.Add("Codigo", 20)
        Me.TableFieldTextSizes.Add("Titulo", 50)
        Me.TableFieldTextSizes.Add("Descricao", 250)
        Me.TableFieldTextSizes.Add("Responsavel", 100)
        Me.TableFieldTextSizes.Add("CodManual", 20)

    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

#End Region

End Class
End Namespace
