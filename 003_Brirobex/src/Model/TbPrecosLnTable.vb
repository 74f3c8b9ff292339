' Maps a price-table line (table "tbprecos_ln") onto an AbstractEntity. Each row ties a product
' code to a header through Id_CB and carries its prices, a discount and a calculation-mode number.
' The constructor sets every price and the discount to 0 and MdCalculo to 3, so a new line never
' starts with null amounts. TableMetaSetup registers the table name, the auto key and the column
' sizes. GetModoCalculo turns MdCalculo into a loaded ModoCalculoTable.
Imports Brirobex.Model

Namespace Model

    Public Class TbPrecosLnTable
        Inherits AbstractEntity

        Public Property ID As Int64
            Get
                Return _ID
            End Get
            Protected Set(value As Int64)
                _ID = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the EntityId of the owning TbPrecosCbTable, and that class's GetLines and GetLine
        ''' filter on this column.
        ''' </summary>
        Public Property Id_CB As Int64?
            Get
                Return _Id_CB
            End Get
            Set(value As Int64?)
                _Id_CB = value
            End Set
        End Property

        Public Property CodProduto As String
            Get
                Return _CodProduto
            End Get
            Set(value As String)
                _CodProduto = value
            End Set
        End Property

        Public Property Preco As Decimal?
            Get
                Return _Preco
            End Get
            Set(value As Decimal?)
                _Preco = value
            End Set
        End Property

        Public Property Preco_Duplo As Decimal?
            Get
                Return _Preco_Duplo
            End Get
            Set(value As Decimal?)
                _Preco_Duplo = value
            End Set
        End Property

        Public Property Preco_Triplo As Decimal?
            Get
                Return _Preco_Triplo
            End Get
            Set(value As Decimal?)
                _Preco_Triplo = value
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

        ''' <summary>
        ''' Key of the ModoCalculoTable row that GetModoCalculo loads. When it is Nothing, that
        ''' method returns a blank, initialised mode instead.
        ''' </summary>
        Public Property MdCalculo As Integer?
            Get
                Return _MdCalculo
            End Get
            Set(value As Integer?)
                _MdCalculo = value
            End Set
        End Property

        Public Property Preco_Chapa As Decimal?
            Get
                Return _Preco_Chapa
            End Get
            Set(value As Decimal?)
                _Preco_Chapa = value
            End Set
        End Property

        Public Property DESCONTO As Decimal?
            Get
                Return _DESCONTO
            End Get
            Set(value As Decimal?)
                _DESCONTO = value
            End Set
        End Property

        ''' <summary>
        ''' Starting values for a new line: all amounts and DESCONTO are 0, and MdCalculo is 3, the
        ''' key GetModoCalculo will load unless it is changed.
        ''' </summary>
        Public Sub New(ByVal modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
            Preco = 0
            Preco_Duplo = 0
            Preco_Triplo = 0
            MdCalculo = 3
            Preco_Chapa = 0
            DESCONTO = 0
        End Sub

        Protected Overrides Sub TableMetaSetup()
            TableName = "tbprecos_ln"
            TableKey = "ID"
            TableIsKeyAuto = True

            TableFieldTextSizes.Add("CodProduto", 30)
            TableFieldTextSizes.Add("Modificado", 150)

            ' The four price columns register 18.3 (the integer 183 with scale 1), while DESCONTO
            ' registers 18.2, the same value as the header's base prices.
            TableFieldDecimalSizes.Add("Preco", New Decimal(183, 0, 0, False, 1))
            TableFieldDecimalSizes.Add("Preco_Duplo", New Decimal(183, 0, 0, False, 1))
            TableFieldDecimalSizes.Add("Preco_Triplo", New Decimal(183, 0, 0, False, 1))
            TableFieldDecimalSizes.Add("Preco_Chapa", New Decimal(183, 0, 0, False, 1))
            TableFieldDecimalSizes.Add("DESCONTO", New Decimal(182, 0, 0, False, 1))
        End Sub

        Public Function GetModoCalculo() As ModoCalculoTable

            ' Same guard as the header lookups: a line that is unsaved, never loaded or deleted
            ' yields Nothing.
            If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
                Return Nothing
            End If

            ' A missing MdCalculo becomes -1, and a stored -1 is treated the same way. For
            ' example, MdCalculo = 3 gives id 3, and the mode with key 3 is then loaded by
            ' Refresh.
            Dim id As Integer = If(IsNothing(MdCalculo), -1, MdCalculo)

            ' This object is built before the -1 check and is discarded when id is -1.
            Dim cliente As New ModoCalculoTable(ModelContext, id, Nothing)

            If id = -1 Then
                ' With no mode set, the method returns a new ModoCalculoTable with no key,
                ' prepared by Init, rather than Nothing.
                cliente = New ModoCalculoTable(ModelContext, Nothing, Nothing)
                cliente.Init()
                Return cliente
            End If

            ' A failed Refresh returns Nothing, which callers can tell apart from the blank mode
            ' returned when no mode is set.
            If Not cliente.Refresh() Then Return Nothing

            Return cliente
        End Function

        Public Overrides Function Clone() As Object
            Throw New NotImplementedException
        End Function

        Private _ID As Int64

        Private _Id_CB As Int64?

        Private _CodProduto As String

        Private _Preco As Decimal?

        Private _Preco_Duplo As Decimal?

        Private _Preco_Triplo As Decimal?

        Private _Modificado As String

        Private _MdCalculo As Integer?

        Private _Preco_Chapa As Decimal?

        Private _DESCONTO As Decimal?
    End Class

End Namespace
