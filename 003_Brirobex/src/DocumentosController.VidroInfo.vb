' Declares two nested holder classes made only of auto-properties, with no logic: a partial class
' holding one Boolean and several Double values, and a result class that starts out unsuccessful,
' with no error message and -1 in each numeric field until a caller assigns them.
Partial Public Class DocumentosController

#Region "Classes Auxiliares, Argumentos de Eventos"

    Partial Public Class DocumentoLnVidroInfo
        Public Property HasAgravMult As Boolean
        ''' <summary>
        ''' These Doubles set no initial value, so each starts at zero.
        ''' </summary>
        Public Property AgravAreaMinFact As Double
        Public Property AgravMult As Double
        Public Property LarguraAgrav As Double
        Public Property AlturaAgrav As Double
        Public Property AreaUnitAgrav As Double
        Public Property AreaTotalAgrav As Double
        Public Property VidrosAreaUnitAgrav As Double
        Public Property VidrosAreaTotalAgrav As Double
    End Class

    Public Class DocumentoWorkLnVidroInfo
        Public Property IsSuccess As Boolean = False
        Public Property ErrorMessage As String = Nothing
        ''' <summary>
        ''' The -1 defaults, unlike zero, let an unassigned value be told apart from one set to
        ''' zero.
        ''' </summary>
        Public Property NArestasLarg As Double = -1
        Public Property NArestasAlt As Double = -1
        Public Property HasArestasOmissao As Boolean = False
        Public Property ArestaMM As Double = -1
        Public Property ArestaMM_2 As Double = -1
        Public Property ArestaMM_3 As Double = -1
    End Class

#End Region

End Class
