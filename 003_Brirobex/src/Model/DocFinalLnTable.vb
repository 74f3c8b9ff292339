Namespace Model

    ''' <summary>
    ''' A line of a final document, stored in "docfinal_ln" and keyed by Codigo_Auto. Its Codigo holds
    ''' the Codigo_Auto of its DocFinalCbTable header.
    ''' </summary>
    Public Class DocFinalLnTable
        Inherits AbstractEntity

        ''' <summary>
        ''' Backing field for Codigo_Auto. Only the Protected setter below writes it, so code
        ''' outside this class and its subclasses can read the row key but cannot assign it.
        ''' </summary>
        Private _Codigo_Auto As Long

        ''' <summary>
        ''' TableMetaSetup names this column as TableKey and sets TableIsKeyAuto = True. Public code
        ''' can read the key here but cannot assign it.
        ''' </summary>
        Public Property Codigo_Auto As Long
            Get
                Return _Codigo_Auto
            End Get
            Protected Set(ByVal value As Long)
                _Codigo_Auto = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable, so a line can be held with no header link (Nothing). It has the same Long type
        ''' as the header's Codigo_Auto that it stores.
        ''' </summary>
        Public Property Codigo As Long?
        Public Property Cod_Prod As String
        ''' <summary>
        ''' Most value properties from here on are Nullable, so Nothing can stand for an unset
        ''' column, distinct from 0 or False. Every Decimal? property in the class has a matching
        ''' entry in TableFieldDecimalSizes.
        ''' </summary>
        Public Property Quantidade As Decimal?
        Public Property Largura As Integer?
        Public Property Altura As Integer?
        Public Property VLargura As Integer?
        Public Property VAltura As Integer?
        Public Property CBarras As String
        Public Property Area As Decimal?
        Public Property Peso_Unit As Decimal?
        Public Property Peso_TL As Decimal?
        Public Property CodWork As Integer?
        Public Property Notas As String
        Public Property TpProd As String
        Public Property CaixaDp As String
        Public Property Cod_Prod_Dp As String
        Public Property CaixaTrp As String
        Public Property Cod_Prod_Trp As String
        Public Property Descricao As String
        Public Property ArestaMM As Integer?
        Public Property Area_Unit As Decimal?
        Public Property Preco_M2 As Decimal?
        Public Property Preco_Unit As Decimal?
        Public Property Descontos As Decimal?
        Public Property Preco_Total As Decimal?
        Public Property Desconto_1 As Decimal?
        Public Property Desconto_2 As Decimal?
        Public Property Desconto_3 As Decimal?
        Public Property NArestasLarg As Integer?
        Public Property NArestasAlt As Integer?
        Public Property Instalacao As String
        Public Property NPerfilAlt As Integer?
        Public Property NPerfilLarg As Integer?
        Public Property Forma As String
        Public Property Pronto As Boolean?
        Public Property Executing As Boolean?
        Public Property Optimizado As Boolean?
        Public Property Optimizado2 As Boolean?
        Public Property Optimizado3 As Boolean?
        Public Property Linha As Integer?
        Public Property AreaOptz As Decimal?
        ''' <summary>
        ''' Each Export_ flag has a Cod string with the same suffix, for example Export_GRM with
        ''' CodGRM and Export_FT_FC with CodFT_FC. Export_NC goes with Cod_NC. Each of those Cod
        ''' strings is given 100 in TableFieldTextSizes.
        ''' </summary>
        Public Property Export_GRM As Boolean?
        Public Property Export_GT As Boolean?
        Public Property Export_GTO As Boolean?
        Public Property Export_OP As Boolean?
        Public Property Export_OPNC As Boolean?
        Public Property Export_OPM As Boolean?
        Public Property Export_FT As Boolean?
        Public Property Export_ORC As Boolean?
        Public Property Export_OPMT As Boolean?
        Public Property Export_NTD As Boolean?
        Public Property Export_NTC As Boolean?
        Public Property Export_VND As Boolean?
        Public Property CodGRM As String
        Public Property CodGT As String
        Public Property CodGTO As String
        Public Property CodOP As String
        Public Property CodOPNC As String
        Public Property CodOPM As String
        Public Property CodFT As String
        Public Property CodORC As String
        Public Property CodOPMT As String
        Public Property CodNTD As String
        Public Property CodNTC As String
        Public Property CodVND As String
        Public Property Prioritario As Boolean?
        Public Property Export_DEV As Boolean?
        Public Property Export_ENC As Boolean?
        Public Property Export_EMP As Boolean?
        Public Property CodDEV As String
        Public Property CodENC As String
        Public Property CodEMP As String
        ''' <summary>
        ''' QuantProduzir and QuantProduzido are Integer?, unlike the Decimal? Quantidade, so they
        ''' cannot carry fractional quantities.
        ''' </summary>
        Public Property QuantProduzir As Integer?
        Public Property ArestaMM_2 As Integer?
        Public Property ArestaMM_3 As Integer?
        Public Property QuantProduzido As Integer?
        Public Property UMedida As String
        Public Property Valor1 As Decimal?
        Public Property Valor2 As Decimal?
        Public Property Valor3 As Decimal?
        Public Property PrecoBase As Decimal?
        Public Property ValorCXDP As Decimal?
        Public Property ValorCXTP As Decimal?
        Public Property PrecoManual As Boolean?
        Public Property Taxa_Iva As Decimal?
        Public Property Valor_Iva As Decimal?
        Public Property Referencia As String
        Public Property Agravamentos As Boolean?
        Public Property LargOpti_1 As Integer?
        Public Property LargOpti_2 As Integer?
        Public Property AltOpti_1 As Integer?
        Public Property AltOpti_2 As Integer?
        Public Property LargOpti_3 As Integer?
        Public Property AltOpti_3 As Integer?
        Public Property Decalado As Boolean?
        Public Property Area_Unit_Optz As Decimal?
        Public Property Area_Total_Optz As Decimal?
        Public Property Peso_Unit_Optz As Decimal?
        Public Property Peso_Total_Optz As Decimal?
        Public Property Cod_NC As String
        Public Property Export_NC As Boolean?
        Public Property CodFornecedor As String
        Public Property Export_FT_FC As Boolean?
        Public Property CodFT_FC As String
        Public Property Export_GRM_FC As Boolean?
        Public Property CodGRM_FC As String
        Public Property Export_GT_FC As Boolean?
        Public Property CodGT_FC As String
        Public Property Export_GTO_FC As Boolean?
        Public Property CodGTO_FC As String
        Public Property Export_VND_FC As Boolean?
        Public Property CodVND_FC As String
        Public Property MdCalc As String
        Public Property ChMdCalc As Boolean?
        Public Property CPrdDesc As String
        Public Property QtCPrd As String
        Public Property Export_FTA As Boolean?
        Public Property CodFTA As String
        Public Property Export_NTCA As Boolean?
        Public Property CodNTCA As String

        ''' <summary>
        ''' Passes the context and both optional ids unchanged to AbstractEntity's constructor. This
        ''' class does nothing else on construction.
        ''' </summary>
        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        Protected Overrides Sub TableMetaSetup()
            TableName = "docfinal_ln"
            TableKey = "Codigo_Auto"
            TableIsKeyAuto = True

            ' One text size per String property, listed in declaration order. All 40 String
            ' properties appear, so a newly added String property has no size until an entry is
            ' added here.
            TableFieldTextSizes.Add("Cod_Prod", 30)
            TableFieldTextSizes.Add("CBarras", 100)
            TableFieldTextSizes.Add("Notas", 160)
            TableFieldTextSizes.Add("TpProd", 3)
            TableFieldTextSizes.Add("CaixaDp", 30)
            TableFieldTextSizes.Add("Cod_Prod_Dp", 30)
            TableFieldTextSizes.Add("CaixaTrp", 30)
            TableFieldTextSizes.Add("Cod_Prod_Trp", 30)
            TableFieldTextSizes.Add("Descricao", 250)
            ' Instalacao is given a size of 1 and TpProd, MdCalc and QtCPrd a size of 3, the
            ' smallest sizes in the list.
            TableFieldTextSizes.Add("Instalacao", 1)
            TableFieldTextSizes.Add("Forma", 50)
            TableFieldTextSizes.Add("CodGRM", 100)
            TableFieldTextSizes.Add("CodGT", 100)
            TableFieldTextSizes.Add("CodGTO", 100)
            TableFieldTextSizes.Add("CodOP", 100)
            TableFieldTextSizes.Add("CodOPNC", 100)
            TableFieldTextSizes.Add("CodOPM", 100)
            TableFieldTextSizes.Add("CodFT", 100)
            TableFieldTextSizes.Add("CodORC", 100)
            TableFieldTextSizes.Add("CodOPMT", 100)
            TableFieldTextSizes.Add("CodNTD", 100)
            TableFieldTextSizes.Add("CodNTC", 100)
            TableFieldTextSizes.Add("CodVND", 100)
            TableFieldTextSizes.Add("CodDEV", 100)
            TableFieldTextSizes.Add("CodENC", 100)
            TableFieldTextSizes.Add("CodEMP", 100)
            TableFieldTextSizes.Add("UMedida", 50)
            TableFieldTextSizes.Add("Referencia", 30)
            TableFieldTextSizes.Add("Cod_NC", 100)
            TableFieldTextSizes.Add("CodFornecedor", 10)
            TableFieldTextSizes.Add("CodFT_FC", 100)
            TableFieldTextSizes.Add("CodGRM_FC", 100)
            TableFieldTextSizes.Add("CodGT_FC", 100)
            TableFieldTextSizes.Add("CodGTO_FC", 100)
            TableFieldTextSizes.Add("CodVND_FC", 100)
            TableFieldTextSizes.Add("MdCalc", 3)
            TableFieldTextSizes.Add("CPrdDesc", 20)
            TableFieldTextSizes.Add("QtCPrd", 3)
            TableFieldTextSizes.Add("CodFTA", 100)
            TableFieldTextSizes.Add("CodNTCA", 100)
            ' Every Decimal? property gets the same 18.3D value, written as a Decimal literal.
            ' None of the Integer?, Boolean? or Long? properties has an entry in either
            ' dictionary.
            TableFieldDecimalSizes.Add("Quantidade", 18.3D)
            TableFieldDecimalSizes.Add("Area", 18.3D)
            TableFieldDecimalSizes.Add("Peso_Unit", 18.3D)
            TableFieldDecimalSizes.Add("Peso_TL", 18.3D)
            TableFieldDecimalSizes.Add("Area_Unit", 18.3D)
            TableFieldDecimalSizes.Add("Preco_M2", 18.3D)
            TableFieldDecimalSizes.Add("Preco_Unit", 18.3D)
            TableFieldDecimalSizes.Add("Descontos", 18.3D)
            TableFieldDecimalSizes.Add("Preco_Total", 18.3D)
            TableFieldDecimalSizes.Add("Desconto_1", 18.3D)
            TableFieldDecimalSizes.Add("Desconto_2", 18.3D)
            TableFieldDecimalSizes.Add("Desconto_3", 18.3D)
            TableFieldDecimalSizes.Add("AreaOptz", 18.3D)
            TableFieldDecimalSizes.Add("Valor1", 18.3D)
            TableFieldDecimalSizes.Add("Valor2", 18.3D)
            TableFieldDecimalSizes.Add("Valor3", 18.3D)
            TableFieldDecimalSizes.Add("PrecoBase", 18.3D)
            TableFieldDecimalSizes.Add("ValorCXDP", 18.3D)
            TableFieldDecimalSizes.Add("ValorCXTP", 18.3D)
            TableFieldDecimalSizes.Add("Taxa_Iva", 18.3D)
            TableFieldDecimalSizes.Add("Valor_Iva", 18.3D)
            TableFieldDecimalSizes.Add("Area_Unit_Optz", 18.3D)
            TableFieldDecimalSizes.Add("Area_Total_Optz", 18.3D)
            TableFieldDecimalSizes.Add("Peso_Unit_Optz", 18.3D)
            TableFieldDecimalSizes.Add("Peso_Total_Optz", 18.3D)
        End Sub

        ''' <summary>
        ''' MemberwiseClone makes a shallow copy. The Long, nullable value and String fields
        ''' declared here are copied as values (strings are immutable), while any reference-type
        ''' fields held by AbstractEntity end up shared by the copy and the original. The copy keeps
        ''' the same Codigo_Auto, so both objects carry the same row key.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Return Me.MemberwiseClone()
        End Function

    End Class

End Namespace
