' Maps a price-table header row (table "tbprecos_cb") onto an AbstractEntity, with plain
' properties over backing fields and column metadata registered in TableMetaSetup. The header's
' lines are TbPrecosLnTable rows whose Id_CB holds this entity's EntityId. GetLines and GetLine
' query those lines through an EntityContext of that type using equality filters. Both lookups run
' only once the header has a key, has been loaded from the database and is not marked deleted;
' otherwise they return Nothing. GetLine narrows the query to one product and returns a fresh
' initialised line when none exists.
Imports Brirobex.Model

Namespace Model

    Public Class TbPrecosCbTable
        Inherits AbstractEntity

        ''' <summary>
        ''' Set is Protected because the key is generated by the database (TableIsKeyAuto), so
        ''' outside code can only read it.
        ''' </summary>
        Public Property ID As Int64
            Get
                Return _ID
            End Get
            Protected Set(value As Int64)
                _ID = value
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

        Public Property Data_Criacao As DateTime?
            Get
                Return _Data_Criacao
            End Get
            Set(value As DateTime?)
                _Data_Criacao = value
            End Set
        End Property

        Public Property Vd_Duplo_Base As String
            Get
                Return _Vd_Duplo_Base
            End Get
            Set(value As String)
                _Vd_Duplo_Base = value
            End Set
        End Property

        Public Property Caixa_Base As String
            Get
                Return _Caixa_Base
            End Get
            Set(value As String)
                _Caixa_Base = value
            End Set
        End Property

        Public Property Vd_Duplo_Preco_Base As Decimal?
            Get
                Return _Vd_Duplo_Preco_Base
            End Get
            Set(value As Decimal?)
                _Vd_Duplo_Preco_Base = value
            End Set
        End Property

        Public Property Vd_Triplo_Base As String
            Get
                Return _Vd_Triplo_Base
            End Get
            Set(value As String)
                _Vd_Triplo_Base = value
            End Set
        End Property

        Public Property Caixa_Trp_Base As String
            Get
                Return _Caixa_Trp_Base
            End Get
            Set(value As String)
                _Caixa_Trp_Base = value
            End Set
        End Property

        Public Property Vd_Triplo_Preco_Base As Decimal?
            Get
                Return _Vd_Triplo_Preco_Base
            End Get
            Set(value As Decimal?)
                _Vd_Triplo_Preco_Base = value
            End Set
        End Property

        Public Property Modificado As String
            Get
                Return _Modificado
            End Get
            Set(value As String)
                _Modificado = value
            End Set
        End Property

        Public Property Activa As Boolean?
            Get
                Return _Activa
            End Get
            Set(value As Boolean?)
                _Activa = value
            End Set
        End Property

        ''' <summary>
        ''' Passes the optional key values straight to the base constructor and then sets Activa to
        ''' True, so a new header starts active unless the caller changes it.
        ''' </summary>
        Public Sub New(ByVal modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
            Activa = True
        End Sub

        Protected Overrides Sub TableMetaSetup()
            TableName = "tbprecos_cb"
            TableKey = "ID"
            TableIsKeyAuto = True

            ' Maximum text lengths per column, keyed by the property name as written in this
            ' class.
            TableFieldTextSizes.Add("Descricao", 100)
            TableFieldTextSizes.Add("Vd_Duplo_Base", 30)
            TableFieldTextSizes.Add("Caixa_Base", 30)
            TableFieldTextSizes.Add("Vd_Triplo_Base", 30)
            TableFieldTextSizes.Add("Caixa_Trp_Base", 30)
            TableFieldTextSizes.Add("Modificado", 150)

            ' Both base prices register New Decimal(182, 0, 0, False, 1), whose value is 18.2 (the
            ' integer 182 with scale 1).
            TableFieldDecimalSizes.Add("Vd_Duplo_Preco_Base", New Decimal(182, 0, 0, False, 1))
            TableFieldDecimalSizes.Add("Vd_Triplo_Preco_Base", New Decimal(182, 0, 0, False, 1))

        End Sub

        Public Function GetLines() As Dictionary(Of String, TbPrecosLnTable)

            ' Or evaluates all three checks without short-circuiting. An unset key, a header never
            ' loaded from the database or a deleted header each yield Nothing rather than an empty
            ' dictionary.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
                Return Nothing
            End If

            Dim clsList As New EntityContext(Of TbPrecosLnTable)(ModelContext, New TbPrecosLnTable(ModelContext))
            Dim filters As New Dictionary(Of String, Object)

            filters.Add("Id_CB", EntityId)

            ' Lines are filtered only by Id_CB, and the other two List arguments are passed as
            ' Nothing.
            Return clsList.List(filters, Nothing, Nothing)

        End Function

        Public Function GetLine(produto As ProdutosTable) As TbPrecosLnTable

            ' produto must not be Nothing, because Or evaluates produto.EntityId2 even when an
            ' earlier check has already failed. The product is matched to CodProduto through its
            ' EntityId2, not through its EntityId.
            If IsNothing(EntityId) Or IsNothing(produto.EntityId2) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
                Return Nothing
            End If

            Dim clsList As New EntityContext(Of TbPrecosLnTable)(ModelContext, New TbPrecosLnTable(ModelContext))
            Dim filters As New Dictionary(Of String, Object)

            filters.Add("Id_CB", EntityId)
            filters.Add("CodProduto", produto.EntityId2)

            Dim result As Dictionary(Of String, TbPrecosLnTable) = clsList.List(filters, Nothing, Nothing)

            ' There are three outcomes. Nothing from List is passed on. An empty result yields a
            ' new, unsaved line prepared by Init, whose Id_CB and CodProduto are not filled here.
            ' One or more matches yield the last value of the dictionary.
            If IsNothing(result) Then
                Return Nothing
            ElseIf result.Count = 0 Then
                Dim line As New TbPrecosLnTable(ModelContext)
                line.Init()
                Return line
            End If

            Return result.Values.Last

        End Function

        Public Overrides Function Clone() As Object
            Throw New NotImplementedException
        End Function

        Private _ID As Int64

        Private _Descricao As String

        Private _Data_Criacao As DateTime?

        Private _Vd_Duplo_Base As String

        Private _Caixa_Base As String

        Private _Vd_Duplo_Preco_Base As Decimal?

        Private _Vd_Triplo_Base As String

        Private _Caixa_Trp_Base As String

        Private _Vd_Triplo_Preco_Base As Decimal?

        Private _Modificado As String

        Private _Activa As Boolean?
    End Class

End Namespace
