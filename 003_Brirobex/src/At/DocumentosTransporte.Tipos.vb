' Types of the transport-document web service proxy (At/DocumentosTransporte.vb) that its
' generated code uses and that were not in it: the schema's MovementStatus and MovementType
' enumerations and the choice of element name for StockMovement.Item.

Namespace At

    ''' <summary>
    ''' N: normal, T: on behalf of third parties, A: cancelled (anulado).
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")>
    Public Enum MovementStatus
        N
        T
        A
    End Enum

    ''' <summary>
    ''' GR: delivery note (guia de remessa), GT: transport guide, GA: own-asset movement, GC:
    ''' consignment, GD: return (devolução).
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/")>
    Public Enum MovementType
        GR
        GT
        GA
        GC
        GD
    End Enum

    ''' <summary>
    ''' Which element name StockMovement.Item is written under.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://servicos.portaldasfinancas.gov.pt/sgdtws/documentosTransporte/", IncludeInSchema:=False)>
    Public Enum ItemChoiceType
        CustomerTaxID
        SupplierTaxID
    End Enum

End Namespace
