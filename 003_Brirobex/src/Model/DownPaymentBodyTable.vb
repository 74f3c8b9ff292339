' Maps one DownPaymentBody row, with its amounts, issue flag and links to a header, a document and
' a payment, onto an AbstractEntity subclass. TableMetaSetup supplies the table name, auto key and
' column sizes. The three Get methods share one pattern. They return a blank initialised entity
' when this row or its link can't be followed, and Nothing when the linked row's IsInDatabase
' returns -1 or its Refresh fails. Otherwise they return the linked entity, refreshed first unless
' IsInDatabase returned 0.
Imports System
Imports System.Dynamic

Namespace Model
Public Class DownPaymentBodyTable
    Inherits AbstractEntity

#Region "Campos"

    Private _ID As Int64
    Public Property ID As Int64
        Get
            Return _ID
        End Get
        Protected Set(ByVal value As Int64)
            _ID = value
        End Set
    End Property
    Public Property HeaderID As Int32
    Public Property HeaderCode As Int32
    Public Property Type As String
    Public Property DocumentID As Int64?
    Public Property PaymentID As Int64?
    Public Property SourceDocumentID As Int64?
    Public Property SourceDocumentCode As String
    Public Property DocumentCode As String
    Public Property Amount As Decimal = 0.0
    Public Property TaxAmount As Decimal = 0.0
    Public Property Total As Decimal = 0.0
    Public Property IsIssued As Boolean = False
    ''' <summary>
    ''' Initializers using Now run per instance, so IssueDate and CreatedAt hold the moment the
    ''' object was constructed until they are overwritten.
    ''' </summary>
    Public Property IssueDate As Date = Now
    Public Property Comments As String
    Public Property Status As String

    Public Property IsActive As Boolean = True
    Public Property IsDeleted As Boolean = False
    Public Property CreatedAt As Date = Now
    Public Property CreatedBy As String
    Public Property UpdatedAt As Date?
    Public Property UpdatedBy As String
    Public Property DeletedAt As Date?
    Public Property DeletedBy As String

#End Region

#Region "Construtores"

    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

#End Region

#Region "Métodos e Funções(exclusivas da classe)"

    '''<summary>Método que contém a definição específica de tabela</summary>
    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "DownPaymentBody"
        Me.TableKey = "ID"
        Me.TableIsKeyAuto = True

        Me.TableFieldTextSizes.Add("Type", 3)
        Me.TableFieldTextSizes.Add("SourceDocumentCode", 20)
        Me.TableFieldTextSizes.Add("DocumentCode", 20)
        Me.TableFieldTextSizes.Add("Comments", 1024)
        Me.TableFieldTextSizes.Add("Status", 1)
        Me.TableFieldTextSizes.Add("CreatedBy", 32)
        Me.TableFieldTextSizes.Add("UpdatedBy", 32)
        Me.TableFieldTextSizes.Add("DeletedBy", 32)

        ' Each of the three money columns gets 18.3.
        Me.TableFieldDecimalSizes.Add("TaxAmount", 18.3D)
        Me.TableFieldDecimalSizes.Add("Amount", 18.3D)
        Me.TableFieldDecimalSizes.Add("Total", 18.3D)

    End Sub

    Public Function GetDownPaymentHeader() As DownPaymentHeaderTable

        ' This blank, initialised header is the result of every early exit below, so callers
        ' receive an object rather than Nothing when there is no link to follow.
        Dim EntityList As New DownPaymentHeaderTable(ModelContext, Nothing, Nothing)
        EntityList.Init()

        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Then Return EntityList
        If EntityIsDeleted Then Return EntityList
        If IsNothing(HeaderID) Then Return EntityList
        ' Zero or negative ids count as no link; for example, HeaderID = 0 returns the blank
        ' header.
        If HeaderID < 1 Then Return EntityList

        EntityList = New DownPaymentHeaderTable(ModelContext, HeaderID, Nothing)
        EntityList.Init()
        ' A result of -1 returns Nothing. A result of 0 returns the entity built from HeaderID
        ' without a refresh. Any other value refreshes it and returns Nothing if Refresh reports
        ' False.
        Select Case EntityList.IsInDatabase()
            Case -1
                Return Nothing
            Case 0
                Return EntityList
            Case Else
                If EntityList.Refresh() = False Then Return Nothing
        End Select

        Return EntityList
    End Function

    Public Function GetDocument() As DocumentoCbTable

        ' Same pattern as GetDownPaymentHeader, following DocumentID to a DocumentoCbTable.
        Dim EntityList As New DocumentoCbTable(ModelContext, Nothing, Nothing)
        EntityList.Init()

        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Then Return EntityList
        If EntityIsDeleted Then Return EntityList
        If IsNothing(DocumentID) Then Return EntityList
        If DocumentID < 1 Then Return EntityList

        EntityList = New DocumentoCbTable(ModelContext, DocumentID, Nothing)
        EntityList.Init()
        Select Case EntityList.IsInDatabase()
            Case -1
                Return Nothing
            Case 0
                Return EntityList
            Case Else
                If EntityList.Refresh() = False Then Return Nothing
        End Select

        Return EntityList
    End Function

    Public Function GetPayment() As PagamentoAutoCliCbTable

        ' Same pattern for PaymentID and PagamentoAutoCliCbTable. For example, PaymentID Nothing
        ' or 0 yields the blank instance, while a PaymentID of 57 that is found and refreshed
        ' yields the loaded payment.
        Dim EntityList As New PagamentoAutoCliCbTable(ModelContext, Nothing, Nothing)
        EntityList.Init()

        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Then Return EntityList
        If EntityIsDeleted Then Return EntityList
        If IsNothing(PaymentID) Then Return EntityList
        If PaymentID < 1 Then Return EntityList

        EntityList = New PagamentoAutoCliCbTable(ModelContext, PaymentID, Nothing)
        EntityList.Init()
        ' As in the other two methods, -1 gives Nothing and 0 gives the unrefreshed instance.
        Select Case EntityList.IsInDatabase()
            Case -1
                Return Nothing
            Case 0
                Return EntityList
            Case Else
                If EntityList.Refresh() = False Then Return Nothing
        End Select

        Return EntityList
    End Function

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException()
    End Function

#End Region

End Class
End Namespace
