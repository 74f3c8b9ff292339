Partial Class Optimizacao

    ''' <summary>
    ''' A stock sheet taken out of stock by the optimisation (product code, width, height and
    ''' warehouse), kept so that it can be put back (Adiciona_Chapas_Stock) or have
    ''' its lot offcuts updated.
    ''' </summary>
    Public Structure Chapas_Descontadas
        Dim Vidro As String
        Dim Largura As Integer
        Dim Altura As Integer
        Dim Armazem As String
    End Structure

End Class
