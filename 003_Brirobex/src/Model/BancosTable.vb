' Describes one row of the "bancos" table, holding a bank's name, branch, account number, NIB,
' IBAN, SWIFT and an active flag. The constructor passes the model context and up to two optional
' identifiers straight to AbstractEntity. TableMetaSetup names the table, its two keys and the
' maximum text sizes for that base class.
Namespace Model
Public Class BancosTable
    Inherits AbstractEntity

    Private _ID As Integer
    Private _Nome As String
    Private _Agencia As String
    Private _NumConta As String
    Private _NIB As String
    Private _IBAN As String
    Private _SWIFT As String
    Private _Activo As Nullable(Of Boolean)

    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Protected Set(ByVal Value As Integer)
            _ID = Value
        End Set
    End Property

    Public Property Nome() As String
        Get
            Return _Nome
        End Get
        Set(ByVal Value As String)
            _Nome = Value
        End Set
    End Property

    Public Property Agencia() As String
        Get
            Return _Agencia
        End Get
        Set(ByVal Value As String)
            _Agencia = Value
        End Set
    End Property

    Public Property NumConta() As String
        Get
            Return _NumConta
        End Get
        Set(ByVal Value As String)
            _NumConta = Value
        End Set
    End Property

    Public Property NIB() As String
        Get
            Return _NIB
        End Get
        Set(ByVal Value As String)
            _NIB = Value
        End Set
    End Property

    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal Value As String)
            _IBAN = Value
        End Set
    End Property

    Public Property SWIFT() As String
        Get
            Return _SWIFT
        End Get
        Set(ByVal Value As String)
            _SWIFT = Value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so Activo can hold no value as well as True or False.
    ''' </summary>
    Public Property Activo() As Nullable(Of Boolean)
        Get
            Return _Activo
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _Activo = Value
        End Set
    End Property


    ''' <summary>
    ''' Both optional identifiers default to Nothing and are passed on unchanged.
    ''' </summary>
    Public Sub New(ByVal modelContext As Model.ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub


    Protected Overrides Sub TableMetaSetup()
        ' The key names are plain strings that match the ID and Nome properties declared above.
        TableName = "bancos"
        TableKey = "ID"
        TableKey2 = "Nome"
        TableIsKeyAuto = True


        ' Only the six string properties get a size entry. ID and Activo have none.
        TableFieldTextSizes.Add("Nome", 100)
        TableFieldTextSizes.Add("Agencia", 150)
        TableFieldTextSizes.Add("NumConta", 50)
        TableFieldTextSizes.Add("NIB", 50)
        TableFieldTextSizes.Add("IBAN", 50)
        TableFieldTextSizes.Add("SWIFT", 50)

    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

End Class
End Namespace
