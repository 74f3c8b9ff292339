' Maps one row of the Isencoes_Iva table onto typed properties, and declares in TableMetaSetup the
' table name, both key columns and the maximum lengths of its three text fields. The constructor
' hands the shared ModelContext and the optional ids to the base entity unchanged.
Imports Brirobex.Model

Namespace Model
Public Class IsencoesIvaTable
    Inherits AbstractEntity

#Region "Fields"
    Private _ID As Int64
    Private _Codigo As String
    Private _Mencao_Doc As String
    Private _Norma As String
    Private _BeginDate As DateTime
    Private _ExpirationDate As DateTime
    Private _IsActive As Boolean

#End Region

#Region "Properties"

    ''' <summary>
    ''' Generated by the database (TableIsKeyAuto is True), so only this class and its subclasses
    ''' can set it.
    ''' </summary>
    Public Property ID As Int64
        Get
            Return _ID
        End Get
        Protected Set(value As Int64)
            _ID = value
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

    Public Property Mencao_Doc As String
        Get
            Return _Mencao_Doc
        End Get
        Set(value As String)
            _Mencao_Doc = value
        End Set
    End Property

    Public Property Norma As String
        Get
            Return _Norma
        End Get
        Set(value As String)
            _Norma = value
        End Set
    End Property

    Public Property BeginDate As DateTime
        Get
            Return _BeginDate
        End Get
        Set(value As DateTime)
            _BeginDate = value
        End Set
    End Property

    Public Property ExpirationDate As DateTime
        Get
            Return _ExpirationDate
        End Get
        Set(value As DateTime)
            _ExpirationDate = value
        End Set
    End Property

    Public Property IsActive As Boolean
        Get
            Return _IsActive
        End Get
        Set(value As Boolean)
            _IsActive = value
        End Set
    End Property


#End Region

#Region "Methods"

  ''' <summary>
  ''' No field gets a default here, so BeginDate and ExpirationDate keep DateTime.MinValue and
  ''' IsActive keeps False until something assigns them.
  ''' </summary>
  Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
    MyBase.New(modelContext, id, id2)

  End Sub


    ''' <summary>
    ''' Codigo is the second key and is capped at 4 characters. Only the three string fields get
    ''' text sizes; the dates and IsActive get none.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "Isencoes_Iva"
        Me.TableKey = "ID"
        Me.TableKey2 = "Codigo"
        Me.TableIsKeyAuto = True
        Me.TableFieldTextSizes.Add("Codigo", 4)
        Me.TableFieldTextSizes.Add("Mencao_Doc", 150)
        Me.TableFieldTextSizes.Add("Norma", 400)


    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

#End Region

End Class
End Namespace
