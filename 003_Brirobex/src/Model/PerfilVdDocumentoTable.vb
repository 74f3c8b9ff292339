' Holds one row of the perfil_vd_documento table: four quantity/measure pairs labelled A to D, a
' second "Ct" measure for each letter, a profile code, two cut flags and a Cruzeta value. The
' constructor passes the context and optional ids to AbstractEntity, and the TableMetaSetup
' override declares the table name, keys and field sizes. Clone copies every property into a fresh
' instance. CloneAsNew builds on Clone and then clears the row identity, so the copy is no longer
' tied to the source row.
Namespace Model
Public Class PerfilVdDocumentoTable
    Inherits AbstractEntity

    Private _Codigo_Auto As Long

    Public Property Codigo_Auto() As Long
        Get
            Return _Codigo_Auto
        End Get
        Protected Set(ByVal value As Long)
            _Codigo_Auto = value
        End Set
    End Property

    ''' <summary>
    ''' Each nullable field reads Nothing until set, except the three initialised below.
    ''' </summary>
    Private _Codigo As Long?
    Private _Quant_A As Integer?
    Private _Med_A As Decimal?
    Private _Quant_B As Integer?
    Private _Med_B As Decimal?
    Private _Quant_C As Integer?
    Private _Med_C As Decimal?
    Private _Quant_D As Integer?
    Private _Med_D As Decimal?
    Private _Cod_Perfil As String
    ''' <summary>
    ''' A new instance starts with straight cut False, inclined cut True and Cruzeta 0 instead of
    ''' Nothing.
    ''' </summary>
    Private _Corte_Recto As Boolean? = False
    Private _Corte_Inclinado As Boolean? = True
    Private _Cruzeta As Decimal? = 0D
    Private _Med_ACt As Decimal?
    Private _Med_BCt As Decimal?
    Private _Med_CCt As Decimal?
    Private _Med_DCt As Decimal?

    Public Property Codigo() As Long?
        Get
            Return _Codigo
        End Get
        Set(ByVal value As Long?)
            _Codigo = value
        End Set
    End Property

    Public Property Quant_A() As Integer?
        Get
            Return _Quant_A
        End Get
        Set(ByVal value As Integer?)
            _Quant_A = value
        End Set
    End Property

    Public Property Med_A() As Decimal?
        Get
            Return _Med_A
        End Get
        Set(ByVal value As Decimal?)
            _Med_A = value
        End Set
    End Property

    Public Property Quant_B() As Integer?
        Get
            Return _Quant_B
        End Get
        Set(ByVal value As Integer?)
            _Quant_B = value
        End Set
    End Property

    Public Property Med_B() As Decimal?
        Get
            Return _Med_B
        End Get
        Set(ByVal value As Decimal?)
            _Med_B = value
        End Set
    End Property

    Public Property Quant_C() As Integer?
        Get
            Return _Quant_C
        End Get
        Set(ByVal value As Integer?)
            _Quant_C = value
        End Set
    End Property

    Public Property Med_C() As Decimal?
        Get
            Return _Med_C
        End Get
        Set(ByVal value As Decimal?)
            _Med_C = value
        End Set
    End Property

    Public Property Quant_D() As Integer?
        Get
            Return _Quant_D
        End Get
        Set(ByVal value As Integer?)
            _Quant_D = value
        End Set
    End Property

    Public Property Med_D() As Decimal?
        Get
            Return _Med_D
        End Get
        Set(ByVal value As Decimal?)
            _Med_D = value
        End Set
    End Property

    Public Property Cod_Perfil() As String
        Get
            Return _Cod_Perfil
        End Get
        Set(ByVal value As String)
            _Cod_Perfil = value
        End Set
    End Property

    Public Property Corte_Recto() As Boolean?
        Get
            Return _Corte_Recto
        End Get
        Set(ByVal value As Boolean?)
            _Corte_Recto = value
        End Set
    End Property

    Public Property Corte_Inclinado() As Boolean?
        Get
            Return _Corte_Inclinado
        End Get
        Set(ByVal value As Boolean?)
            _Corte_Inclinado = value
        End Set
    End Property

    Public Property Cruzeta() As Decimal?
        Get
            Return _Cruzeta
        End Get
        Set(ByVal value As Decimal?)
            _Cruzeta = value
        End Set
    End Property

    Public Property Med_ACt() As Decimal?
        Get
            Return _Med_ACt
        End Get
        Set(ByVal value As Decimal?)
            _Med_ACt = value
        End Set
    End Property

    Public Property Med_BCt() As Decimal?
        Get
            Return _Med_BCt
        End Get
        Set(ByVal value As Decimal?)
            _Med_BCt = value
        End Set
    End Property

    Public Property Med_CCt() As Decimal?
        Get
            Return _Med_CCt
        End Get
        Set(ByVal value As Decimal?)
            _Med_CCt = value
        End Set
    End Property

    Public Property Med_DCt() As Decimal?
        Get
            Return _Med_DCt
        End Get
        Set(ByVal value As Decimal?)
            _Med_DCt = value
        End Set
    End Property

    ''' <summary>
    ''' Cada parâmetro "id" passado ao contexto deve corresponder 
    ''' a um campo marcado como PrimaryKey = true
    ''' Normalmente, financeiro, compra, venda, serviços e obras, são chaveados por Empresa_Id + uma chave sequencial
    ''' e o cadastros do sistema são chaveados por Codigo
    ''' </summary>
    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        ' The optional ids are forwarded unchanged to the base constructor; this class adds no
        ' construction logic.
        MyBase.New(modelContext, id, id2)

    End Sub

    ''' <summary>
    ''' Cada chamada a TableMetaSetup deve definir no mínimo TableName
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        TableName = "perfil_vd_documento"
        ' Codigo_Auto is the primary key and Codigo is the second key. TableIsKeyAuto marks the
        ' first key as generated automatically.
        TableKey = "Codigo_Auto"
        TableKey2 = "Codigo"
        TableIsKeyAuto = True

        ' Cod_Perfil is given a text size of 30.
        TableFieldTextSizes.Add("Cod_Perfil", 30)
        ' Every Decimal? property gets the same decimal-size entry. The Integer? quantities and
        ' the Boolean? flags get no size entry.
        TableFieldDecimalSizes.Add("Med_A", 18.2D)
        TableFieldDecimalSizes.Add("Med_B", 18.2D)
        TableFieldDecimalSizes.Add("Med_C", 18.2D)
        TableFieldDecimalSizes.Add("Med_D", 18.2D)
        TableFieldDecimalSizes.Add("Cruzeta", 18.2D)
        TableFieldDecimalSizes.Add("Med_ACt", 18.2D)
        TableFieldDecimalSizes.Add("Med_BCt", 18.2D)
        TableFieldDecimalSizes.Add("Med_CCt", 18.2D)
        TableFieldDecimalSizes.Add("Med_DCt", 18.2D)

    End Sub

    Public Overrides Function Clone() As Object
        ' The copy is created with the same ModelContext and no ids. Its identity comes only from
        ' the assignments that follow.
        Dim newObj = New PerfilVdDocumentoTable(Me.ModelContext)
        ' Init runs before the copying, so the assignments below overwrite any value Init gives
        ' these properties.
        newObj.Init()
        ' Copying EntityId makes the clone refer to the same record as the source.
        newObj.EntityId = Me.EntityId
        ' This works despite the Protected setter because the code runs inside the class.
        newObj.Codigo_Auto = Codigo_Auto
        newObj.Codigo = Codigo
        newObj.Quant_A = Quant_A
        newObj.Med_A = Med_A
        newObj.Quant_B = Quant_B
        newObj.Med_B = Med_B
        newObj.Quant_C = Quant_C
        newObj.Med_C = Med_C
        newObj.Quant_D = Quant_D
        newObj.Med_D = Med_D
        newObj.Cod_Perfil = Cod_Perfil
        ' Nothing values are copied as well. A source with Corte_Recto = Nothing therefore yields
        ' a clone with Nothing, not the False default.
        newObj.Corte_Recto = Corte_Recto
        newObj.Corte_Inclinado = Corte_Inclinado
        newObj.Cruzeta = Cruzeta
        newObj.Med_ACt = Med_ACt
        newObj.Med_BCt = Med_BCt
        newObj.Med_CCt = Med_CCt
        newObj.Med_DCt = Med_DCt

        Return newObj
    End Function

    Public Function CloneAsNew() As Object
        ' Clone returns Object, so the result is cast back to reach the typed properties.
        Dim newObj As PerfilVdDocumentoTable = CType(Me.Clone, PerfilVdDocumentoTable)
        ' Clearing EntityId and Codigo_Auto removes the row identity, while Codigo and all
        ' measures stay. For example, a source with Codigo_Auto 57 and Codigo 12 gives a copy with
        ' Codigo_Auto 0 and Codigo 12.
        newObj.EntityId = Nothing
        newObj.Codigo_Auto = 0
        Return newObj
    End Function
End Class
End Namespace
