' Document type codes (DOCUMENTO_CB.Tipo_Doc, TIPOS_DOCUMENTOS.Codigo) the stock and export
' classes name.

''' <summary>
''' Supplier documents that bring glass into stock.
''' </summary>
Public Enum LetraDocumento As Integer
    FaturaCompraConsumo = 14
    GuiaRemessa = 16
    GuiasTransporteFornecedor = 22
    FaturaCompraConsumoRecibo = 24
End Enum

Public Class TpDocumento

    ''' <summary>
    ''' Export targets: invoice and credit note.
    ''' </summary>
    Public Enum Tipo As Integer
        EXP_FAT = 1
        EXP_NOT = 11
    End Enum

End Class
