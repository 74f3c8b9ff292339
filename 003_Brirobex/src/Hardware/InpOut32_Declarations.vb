' Port access of the parallel-port foot pedals (fmOptiview) through the inpout32 library.

Public Module InpOut32_Declarations

    ''' <summary>
    ''' Reads one byte from an I/O port, e.g. 889 (&amp;H379), the status register of LPT1 where the
    ''' pedals are wired.
    ''' </summary>
    Public Function Inp(ByVal PortAddress As Integer) As Integer
        Return Global.InpOut32.Inp32(CShort(PortAddress))
    End Function

End Module
