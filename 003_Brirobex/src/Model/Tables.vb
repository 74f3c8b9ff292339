' Defines two entity classes that map database tables onto typed properties by inheriting from
' AbstractEntity. Each class keeps its column values in private backing fields and exposes them
' through properties. Each one overrides TableMetaSetup to give the base class its table name, its
' key columns and the size entries for its text and decimal columns. The constructor passes the
' context and up to two identifiers to the base class. PagamentoAutoCliLnTable also follows its
' receipt code to related header entities, returning a loaded entity, a freshly initialised blank
' one, or Nothing.
Imports Brirobex.DAL.Core
Imports System.Data.SqlClient
Imports Brirobex.Utils
Imports Brirobex.Model
Imports System.Net.Mail

Namespace Model
''' <summary>
''' Entity for the pagamento_auto_cli_ln table. It holds receipt amounts and three parallel QRCode
''' groups, and can resolve Cod_Recibo into a DocFinalCbTable or DocumentoCbTable built on the same
''' ModelContext.
''' </summary>
Public Class PagamentoAutoCliLnTable
    Inherits AbstractEntity

#Region " Table Fields "

    ' unique auto-incremented index (primary key)
    Private _Codigo_Auto As Int64
    ''' <summary>
    ''' The setter is Protected, so code outside this class and its base hierarchy cannot assign the
    ''' auto key. This matches TableIsKeyAuto being True in TableMetaSetup.
    ''' </summary>
    Public Property Codigo_Auto() As Int64
        Get
            Return Me._Codigo_Auto
        End Get
        Protected Set(ByVal Value As Int64)
            Me._Codigo_Auto = Value
        End Set
    End Property

    Private _Codigo As Int64
    ''' <summary>
    ''' This is a plain Int64 column with a public setter. It is separate from Codigo_Auto and is
    ''' not registered as a key in TableMetaSetup.
    ''' </summary>
    Public Property Codigo() As Int64
        Get
            Return Me._Codigo
        End Get
        Set(ByVal Value As Int64)
            Me._Codigo = Value
        End Set
    End Property

    Private _Cod_Recibo As String
    ''' <summary>
    ''' Acts as the link value for GetDocFinalCb and GetDocumentoCb, where Nothing and
    ''' whitespace-only values both mean there is no linked document. TableMetaSetup registers a
    ''' text size of 20 for it.
    ''' </summary>
    Public Property Cod_Recibo() As String
        Get
            Return Me._Cod_Recibo
        End Get
        Set(ByVal Value As String)
            Me._Cod_Recibo = Value
        End Set
    End Property

    Private _Valor_Recibo As Decimal?
    ''' <summary>
    ''' The amount columns are Decimal? so an absent value stays distinct from zero. TableMetaSetup
    ''' registers Valor_Recibo, VDesconto, VPago, VPendente and VRemanescente with the same decimal
    ''' size entry.
    ''' </summary>
    Public Property Valor_Recibo() As Decimal?
        Get
            Return Me._Valor_Recibo
        End Get
        Set(ByVal Value As Decimal?)
            Me._Valor_Recibo = Value
        End Set
    End Property

    Private _Data_Pagamento As Date?
    Public Property Data_Pagamento() As Date?
        Get
            Return Me._Data_Pagamento
        End Get
        Set(ByVal Value As Date?)
            Me._Data_Pagamento = Value
        End Set
    End Property

    Private _VDesconto As Decimal?
    Public Property VDesconto() As Decimal?
        Get
            Return Me._VDesconto
        End Get
        Set(ByVal Value As Decimal?)
            Me._VDesconto = Value
        End Set
    End Property

    Private _VPago As Decimal?
    Public Property VPago() As Decimal?
        Get
            Return Me._VPago
        End Get
        Set(ByVal Value As Decimal?)
            Me._VPago = Value
        End Set
    End Property

    Private _VPendente As Decimal?
    Public Property VPendente() As Decimal?
        Get
            Return Me._VPendente
        End Get
        Set(ByVal Value As Decimal?)
            Me._VPendente = Value
        End Set
    End Property

    Private _VRemanescente As Decimal?
    Public Property VRemanescente() As Decimal?
        Get
            Return Me._VRemanescente
        End Get
        Set(ByVal Value As Decimal?)
            Me._VRemanescente = Value
        End Set
    End Property
#Region " QRCode_I1 "


    Private _QRCode_I1 As String
    ''' <summary>
    ''' Each QRCode group (I, J, K) has the same shape: member 1 is a String registered with text
    ''' size 5, and members 2 to 8 are Decimal? values registered with decimal size entries.
    ''' </summary>
    Public Property QRCode_I1() As String
        Get
            Return Me._QRCode_I1
        End Get
        Set(ByVal Value As String)
            Me._QRCode_I1 = Value
        End Set
    End Property

    Private _QRCode_I2 As Decimal?
    ''' <summary>
    ''' QRCode_I2 through QRCode_I8 are nullable decimals, so unset slots hold Nothing rather than
    ''' 0.
    ''' </summary>
    Public Property QRCode_I2() As Decimal?
        Get
            Return Me._QRCode_I2
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_I2 = Value
        End Set
    End Property

    Private _QRCode_I3 As Decimal?
    Public Property QRCode_I3() As Decimal?
        Get
            Return Me._QRCode_I3
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_I3 = Value
        End Set
    End Property

    Private _QRCode_I4 As Decimal?
    Public Property QRCode_I4() As Decimal?
        Get
            Return Me._QRCode_I4
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_I4 = Value
        End Set
    End Property

    Private _QRCode_I5 As Decimal?
    Public Property QRCode_I5() As Decimal?
        Get
            Return Me._QRCode_I5
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_I5 = Value
        End Set
    End Property

    Private _QRCode_I6 As Decimal?
    Public Property QRCode_I6() As Decimal?
        Get
            Return Me._QRCode_I6
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_I6 = Value
        End Set
    End Property

    Private _QRCode_I7 As Decimal?
    Public Property QRCode_I7() As Decimal?
        Get
            Return Me._QRCode_I7
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_I7 = Value
        End Set
    End Property

    Private _QRCode_I8 As Decimal?
    Public Property QRCode_I8() As Decimal?
        Get
            Return Me._QRCode_I8
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_I8 = Value
        End Set
    End Property
#End Region

#Region " QRCode_J1 "

    Private _QRCode_J1 As String
    Public Property QRCode_J1() As String
        Get
            Return Me._QRCode_J1
        End Get
        Set(ByVal Value As String)
            Me._QRCode_J1 = Value
        End Set
    End Property

    Private _QRCode_J2 As Decimal?
    Public Property QRCode_J2() As Decimal?
        Get
            Return Me._QRCode_J2
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_J2 = Value
        End Set
    End Property

    Private _QRCode_J3 As Decimal?
    Public Property QRCode_J3() As Decimal?
        Get
            Return Me._QRCode_J3
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_J3 = Value
        End Set
    End Property

    Private _QRCode_J4 As Decimal?
    Public Property QRCode_J4() As Decimal?
        Get
            Return Me._QRCode_J4
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_J4 = Value
        End Set
    End Property

    Private _QRCode_J5 As Decimal?
    Public Property QRCode_J5() As Decimal?
        Get
            Return Me._QRCode_J5
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_J5 = Value
        End Set
    End Property

    Private _QRCode_J6 As Decimal?
    Public Property QRCode_J6() As Decimal?
        Get
            Return Me._QRCode_J6
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_J6 = Value
        End Set
    End Property

    Private _QRCode_J7 As Decimal?
    Public Property QRCode_J7() As Decimal?
        Get
            Return Me._QRCode_J7
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_J7 = Value
        End Set
    End Property

    Private _QRCode_J8 As Decimal?
    Public Property QRCode_J8() As Decimal?
        Get
            Return Me._QRCode_J8
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_J8 = Value
        End Set
    End Property
#End Region
#Region " QRCode_K1 "

    Private _QRCode_K1 As String
    ''' <summary>
    ''' The K group is the third copy of the same layout. Its string member QRCode_K1 is registered
    ''' with text size 5, like QRCode_I1 and QRCode_J1.
    ''' </summary>
    Public Property QRCode_K1() As String
        Get
            Return Me._QRCode_K1
        End Get
        Set(ByVal Value As String)
            Me._QRCode_K1 = Value
        End Set
    End Property

    Private _QRCode_K2 As Decimal?
    Public Property QRCode_K2() As Decimal?
        Get
            Return Me._QRCode_K2
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_K2 = Value
        End Set
    End Property

    Private _QRCode_K3 As Decimal?
    Public Property QRCode_K3() As Decimal?
        Get
            Return Me._QRCode_K3
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_K3 = Value
        End Set
    End Property

    Private _QRCode_K4 As Decimal?
    Public Property QRCode_K4() As Decimal?
        Get
            Return Me._QRCode_K4
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_K4 = Value
        End Set
    End Property

    Private _QRCode_K5 As Decimal?
    Public Property QRCode_K5() As Decimal?
        Get
            Return Me._QRCode_K5
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_K5 = Value
        End Set
    End Property

    Private _QRCode_K6 As Decimal?
    Public Property QRCode_K6() As Decimal?
        Get
            Return Me._QRCode_K6
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_K6 = Value
        End Set
    End Property

    Private _QRCode_K7 As Decimal?
    Public Property QRCode_K7() As Decimal?
        Get
            Return Me._QRCode_K7
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_K7 = Value
        End Set
    End Property

    Private _QRCode_K8 As Decimal?
    Public Property QRCode_K8() As Decimal?
        Get
            Return Me._QRCode_K8
        End Get
        Set(ByVal Value As Decimal?)
            Me._QRCode_K8 = Value
        End Set
    End Property
#End Region
#End Region

#Region " newInstance "

    ''' <summary>
    ''' Both identifiers default to Nothing and are forwarded unchanged to AbstractEntity. The
    ''' lookup methods below use id2 to construct related entities from a receipt code.
    ''' </summary>
    Public Sub New(ByVal modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

#End Region

#Region " Interface Methods "
    ''' <summary>
    ''' Supplies the metadata the base class needs for this table. Add, rename or retype a property
    ''' here in step with its TableFieldTextSizes or TableFieldDecimalSizes entry.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "pagamento_auto_cli_ln"
        Me.TableKey = "Codigo_Auto"
        Me.TableIsKeyAuto = True
        ' Only the String columns get text size entries here; Codigo, Codigo_Auto and
        ' Data_Pagamento have none. Each key is added once, and adding it again to a
        ' dictionary-like collection could fail.
        Me.TableFieldTextSizes.Add("Cod_Recibo", 20)
        Me.TableFieldTextSizes.Add("QRCode_I1", 5)
        Me.TableFieldTextSizes.Add("QRCode_J1", 5)
        Me.TableFieldTextSizes.Add("QRCode_K1", 5)

        ' Every decimal column, both the amounts and the QRCode members 2 to 8, is registered with
        ' the identical literal 18.3.
        Me.TableFieldDecimalSizes.Add("Valor_Recibo", 18.3)
        Me.TableFieldDecimalSizes.Add("VDesconto", 18.3)
        Me.TableFieldDecimalSizes.Add("VPago", 18.3)
        Me.TableFieldDecimalSizes.Add("VPendente", 18.3)
        Me.TableFieldDecimalSizes.Add("VRemanescente", 18.3)

        Me.TableFieldDecimalSizes.Add("QRCode_I2", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_I3", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_I4", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_I5", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_I6", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_I7", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_I8", 18.3)

        Me.TableFieldDecimalSizes.Add("QRCode_J2", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_J3", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_J4", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_J5", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_J6", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_J7", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_J8", 18.3)

        Me.TableFieldDecimalSizes.Add("QRCode_K2", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_K3", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_K4", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_K5", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_K6", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_K7", 18.3)
        Me.TableFieldDecimalSizes.Add("QRCode_K8", 18.3)
    End Sub

    ''' <summary>
    ''' Resolves Cod_Recibo into a DocFinalCbTable. It returns Nothing when this entity is not
    ''' loaded or is deleted, or when the lookup's Refresh fails. It returns an initialised blank
    ''' entity when the code is empty, and otherwise the refreshed entity.
    ''' </summary>
    Public Function GetDocFinalCb() As DocFinalCbTable
        ' All three conditions must pass. The entity needs an id, a recorded database load and no
        ' deleted flag, so an unsaved or deleted row never triggers a lookup.
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then
            Return Nothing
        End If

        ' Turns a Nothing code into an empty string so that the Trim call below cannot receive
        ' Nothing.
        Dim _code As String = If(IsNothing(Me.Cod_Recibo), "", Me.Cod_Recibo)
        ' The entity keyed by id2 is built before the emptiness check, and it is discarded if the
        ' code turns out to be blank.
        Dim ent As New DocFinalCbTable(Me.ModelContext, id2:=_code)
        ' Blank and whitespace codes count as "no receipt". For example, Cod_Recibo = "   " trims
        ' to "", so the caller gets a new DocFinalCbTable with id Nothing after Init, not Nothing.
        If _code.Trim = "" Then
            ent = New DocFinalCbTable(Me.ModelContext, id:=Nothing)
            ent.Init()
            Return ent
        Else
            ' A non-blank code that Refresh cannot load, for example "R1" with no matching row,
            ' yields Nothing. Callers must therefore handle Nothing even for rows that carry a
            ' code.
            If Not ent.Refresh() Then : Return Nothing : End If
        End If

        Return ent
    End Function

    ''' <summary>
    ''' Same flow as GetDocFinalCb but builds a DocumentoCbTable from the same Cod_Recibo. Both
    ''' methods read one receipt code, so they look up the two related entities by the same id2
    ''' value.
    ''' </summary>
    Public Function GetDocumentoCb() As DocumentoCbTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then
            Return Nothing
        End If

        ' Nothing becomes "" here for the same reason as in GetDocFinalCb: the Trim comparison
        ' needs a non-null string.
        Dim _code As String = If(IsNothing(Me.Cod_Recibo), "", Me.Cod_Recibo)
        Dim ent As New DocumentoCbTable(Me.ModelContext, id2:=_code)
        If _code.Trim = "" Then
            ent = New DocumentoCbTable(Me.ModelContext, id:=Nothing)
            ent.Init()
            Return ent
        Else
            ' A failed Refresh returns Nothing, while a blank code above returns an initialised
            ' empty entity. Callers must tell these two outcomes apart.
            If Not ent.Refresh() Then : Return Nothing : End If
        End If

        Return ent
    End Function
    Public Overrides Function Clone() As Object
        Throw New NotImplementedException
    End Function
#End Region
End Class

''' <summary>
''' Entity for the new_transform_cb table. Rows are identified by the auto ID and also carry a
''' second key, Codigo, declared in TableMetaSetup.
''' </summary>
Public Class NewTransformCbTable
    Inherits AbstractEntity


#Region "Table Fields"

    Private _ID As Int64
    Public Property ID() As Int64
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As Int64)
            Me._ID = Value
        End Set
    End Property

    Private _Codigo As String
    ''' <summary>
    ''' Registered as TableKey2 with a text size of 50, so this string is the second key the base
    ''' class knows for this table.
    ''' </summary>
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal Value As String)
            Me._Codigo = Value
        End Set
    End Property

    Private _Descricao As String
    Public Property Descricao() As String
        Get
            Return Me._Descricao
        End Get
        Set(ByVal Value As String)
            Me._Descricao = Value
        End Set
    End Property

    Private _MdCalculo As Integer?
    ''' <summary>
    ''' This calculation field is Integer?, so an unset value stays Nothing rather than 0.
    ''' </summary>
    Public Property MdCalculo() As Integer?
        Get
            Return Me._MdCalculo
        End Get
        Set(ByVal Value As Integer?)
            Me._MdCalculo = Value
        End Set
    End Property

    Private _TipoTR As String
    Public Property TipoTR() As String
        Get
            Return Me._TipoTR
        End Get
        Set(ByVal Value As String)
            Me._TipoTR = Value
        End Set
    End Property

    Private _Modificado As String
    Public Property Modificado() As String
        Get
            Return Me._Modificado
        End Get
        Set(ByVal Value As String)
            Me._Modificado = Value
        End Set
    End Property

    Private _Automatico As Boolean?
    ''' <summary>
    ''' Automatico, PAgravar, Automatico_DP and HasArestasOmissao are Boolean?, giving three states:
    ''' True, False and Nothing for not set.
    ''' </summary>
    Public Property Automatico() As Boolean?
        Get
            Return Me._Automatico
        End Get
        Set(ByVal Value As Boolean?)
            Me._Automatico = Value
        End Set
    End Property

    Private _PAgravar As Boolean?
    Public Property PAgravar() As Boolean?
        Get
            Return Me._PAgravar
        End Get
        Set(ByVal Value As Boolean?)
            Me._PAgravar = Value
        End Set
    End Property

    Private _Automatico_DP As Boolean?
    Public Property Automatico_DP() As Boolean?
        Get
            Return Me._Automatico_DP
        End Get
        Set(ByVal Value As Boolean?)
            Me._Automatico_DP = Value
        End Set
    End Property

    Private _ID_TB_Precos As Int64?
    ''' <summary>
    ''' Stored as a nullable Int64, so a row may have no value here.
    ''' </summary>
    Public Property ID_TB_Precos() As Int64?
        Get
            Return Me._ID_TB_Precos
        End Get
        Set(ByVal Value As Int64?)
            Me._ID_TB_Precos = Value
        End Set
    End Property

    Private _HasArestasOmissao As Boolean?
    Public Property HasArestasOmissao() As Boolean?
        Get
            Return Me._HasArestasOmissao
        End Get
        Set(ByVal Value As Boolean?)
            Me._HasArestasOmissao = Value
        End Set
    End Property

    Private _NArestasAlt As Short?
    ''' <summary>
    ''' NArestasAlt, NArestasLarg and the three ArestaMM fields are Short?, so each is limited to
    ''' the Int16 range and may be Nothing.
    ''' </summary>
    Public Property NArestasAlt() As Short?
        Get
            Return Me._NArestasAlt
        End Get
        Set(ByVal Value As Short?)
            Me._NArestasAlt = Value
        End Set
    End Property

    Private _NArestasLarg As Short?
    Public Property NArestasLarg() As Short?
        Get
            Return Me._NArestasLarg
        End Get
        Set(ByVal Value As Short?)
            Me._NArestasLarg = Value
        End Set
    End Property

    Private _ArestaMM As Short?
    Public Property ArestaMM() As Short?
        Get
            Return Me._ArestaMM
        End Get
        Set(ByVal Value As Short?)
            Me._ArestaMM = Value
        End Set
    End Property

    Private _ArestaMM_2 As Short?
    Public Property ArestaMM_2() As Short?
        Get
            Return Me._ArestaMM_2
        End Get
        Set(ByVal Value As Short?)
            Me._ArestaMM_2 = Value
        End Set
    End Property

    Private _ArestaMM_3 As Short?
    Public Property ArestaMM_3() As Short?
        Get
            Return Me._ArestaMM_3
        End Get
        Set(ByVal Value As Short?)
            Me._ArestaMM_3 = Value
        End Set
    End Property

#End Region

#Region " newInstance "

    ''' <summary>
    ''' Forwards the context and the optional identifiers to AbstractEntity, the same way as the
    ''' constructor of PagamentoAutoCliLnTable.
    ''' </summary>
    Public Sub New(ByVal modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub

#End Region

    ''' <summary>
    ''' Declares both TableKey (ID) and TableKey2 (Codigo), while PagamentoAutoCliLnTable sets only
    ''' TableKey.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        Me.TableName = "new_transform_cb"
        Me.TableKey = "ID"
        Me.TableKey2 = "Codigo"
        Me.TableIsKeyAuto = True
        ' All four String columns get a text size of 50. The numeric and Boolean columns have no
        ' size entries, since this table registers no decimal sizes.
        Me.TableFieldTextSizes.Add("Codigo", 50)
        Me.TableFieldTextSizes.Add("Descricao", 50)
        Me.TableFieldTextSizes.Add("TipoTR", 50)
        Me.TableFieldTextSizes.Add("Modificado", 50)
    End Sub

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException
    End Function
End Class

End Namespace
