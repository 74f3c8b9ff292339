' Queries the DOCUMENTO_CB table to tell whether a document, identified by its code, already has
' export flags set. Each function builds one COUNT(*) query: it matches the code and ORs together
' a fixed set of EXPORT_ columns compared with '1'. It hands the query to
' Executa_Query_Retorna_Scalar_Integer with an error message. The functions differ only in which
' flag columns they test.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports BrirobexDXF
Imports BrirobexDXFLib
Imports Microsoft.VisualBasic.FileIO


Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Header"


    ''' <summary>
    ''' Tests eleven flags, including OP, GRM, FT and VND but not NTD, NTC, EMP, ENC or NC. A result
    ''' of 0 means no row with this code has any of those flags set to '1'.
    ''' </summary>
    Private Function Verifica_ORC_Exportada(ByVal CodDocumento As String)

        ' Replace doubles each apostrophe so the code stays inside the SQL literal; for example
        ' A'1 becomes 'A''1' in the query.
        Return Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE CODIGO = '" & Replace(CodDocumento, "'", "''") & "' AND " & _
                "(EXPORT_OP = '1' OR EXPORT_OPM = '1' OR EXPORT_OPNC = '1' OR EXPORT_OPMT = '1' OR EXPORT_GRM = '1' OR " & _
                    "EXPORT_GT = '1' OR EXPORT_GTO = '1' OR EXPORT_DEV = '1' OR EXPORT_FT = '1' OR EXPORT_VND = '1' OR " & _
                    "EXPORT_FR = '1')", "", "Erro ao verificar documento exportado!", 0)


    End Function


    ''' <summary>
    ''' Tests OPNC, NTD, NTC, FT and NC; a nonzero count means some row with this code carries at
    ''' least one of them.
    ''' </summary>
    Private Function Verifica_VND_Exportada(ByVal CodDocumento As String)
        Return Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE CODIGO = '" & Replace(CodDocumento, "'", "''") & "' AND " & _
                "(EXPORT_OPNC = '1' OR EXPORT_NTD = '1' OR EXPORT_NTC = '1' OR EXPORT_FT = '1' OR EXPORT_NC = '1')", "", "Erro ao verificar documento exportado!", 0)
    End Function


    ''' <summary>
    ''' Uses the same five flag columns as Verifica_VND_Exportada, so both return the same count for
    ''' the same code.
    ''' </summary>
    Private Function Verifica_FR_Exportada(ByVal CodDocumento As String)
        Return Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE CODIGO = '" & Replace(CodDocumento, "'", "''") & "' AND " & _
                "(EXPORT_OPNC = '1' OR EXPORT_NTD = '1' OR EXPORT_NTC = '1' OR EXPORT_FT = '1' OR EXPORT_NC = '1')", "", "Erro ao verificar documento exportado!", 0)

    End Function


    ''' <summary>
    ''' Tests fifteen flags, every column in these queries except EXPORT_DEV itself.
    ''' </summary>
    Private Function Verifica_DEV_Exportada(ByVal CodDocumento As String)
        Return Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE CODIGO = '" & Replace(CodDocumento, "'", "''") & "' AND " & _
              "(EXPORT_GRM = '1' OR EXPORT_GT = '1' OR EXPORT_GTO = '1' OR EXPORT_OP = '1' OR EXPORT_OPNC = '1' OR EXPORT_OPM = '1' OR EXPORT_OPMT = '1' OR EXPORT_NTD = '1' OR EXPORT_NTC = '1' OR EXPORT_VND = '1' OR " & _
                  "EXPORT_FR = '1' OR EXPORT_FT = '1' OR EXPORT_EMP = '1' OR EXPORT_ENC = '1' OR EXPORT_NC = '1')", "", "Erro ao verificar documento exportado!", 0)

    End Function

    ''' <summary>
    ''' Tests the same broad list but leaves out EXPORT_EMP and includes EXPORT_DEV instead.
    ''' </summary>
    Private Function Verifica_EMP_Exportada(ByVal CodDocumento As String)
        Return Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE CODIGO = '" & Replace(CodDocumento, "'", "''") & "' AND " & _
              "(EXPORT_GRM = '1' OR EXPORT_GT = '1' OR EXPORT_GTO = '1' OR EXPORT_OP = '1' OR EXPORT_OPNC = '1' OR EXPORT_OPM = '1' OR EXPORT_OPMT = '1' OR EXPORT_NTD = '1' OR EXPORT_NTC = '1' OR EXPORT_VND = '1' OR " & _
                  "EXPORT_FR = '1' OR EXPORT_DEV = '1' OR EXPORT_FT = '1' OR EXPORT_ENC = '1' OR EXPORT_NC = '1')", "", "Erro ao verificar documento exportado!", 0)

    End Function


    ''' <summary>
    ''' Tests the same broad list but leaves out EXPORT_ENC and includes EXPORT_EMP.
    ''' </summary>
    Private Function Verifica_ENC_Exportada(ByVal CodDocumento As String)
        Return Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE CODIGO = '" & Replace(CodDocumento, "'", "''") & "' AND " & _
              "(EXPORT_GRM = '1' OR EXPORT_GT = '1' OR EXPORT_GTO = '1' OR EXPORT_OP = '1' OR EXPORT_OPNC = '1' OR EXPORT_OPM = '1' OR EXPORT_OPMT = '1' OR EXPORT_NTD = '1' OR EXPORT_NTC = '1' OR EXPORT_VND = '1' OR " & _
                  "EXPORT_FR = '1' OR EXPORT_DEV = '1' OR EXPORT_EMP = '1' OR EXPORT_FT = '1' OR EXPORT_NC = '1')", "", "Erro ao verificar documento exportado!", 0)
    End Function

    ''' <summary>
    ''' Tests the same broad list but leaves out EXPORT_NC and includes EXPORT_ENC.
    ''' </summary>
    Private Function Verifica_NC_Exportada(ByVal CodDocumento As String)
        Return Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE CODIGO = '" & Replace(CodDocumento, "'", "''") & "' AND " & _
              "(EXPORT_GRM = '1' OR EXPORT_GT = '1' OR EXPORT_GTO = '1' OR EXPORT_OP = '1' OR EXPORT_OPNC = '1' OR EXPORT_OPM = '1' OR EXPORT_OPMT = '1' OR EXPORT_NTD = '1' OR EXPORT_NTC = '1' OR EXPORT_VND = '1' OR " & _
                  "EXPORT_FR = '1' OR EXPORT_DEV = '1' OR EXPORT_EMP = '1' OR EXPORT_FT = '1' OR EXPORT_ENC = '1')", "", "Erro ao verificar documento exportado!", 0)
    End Function

#End Region


End Class
