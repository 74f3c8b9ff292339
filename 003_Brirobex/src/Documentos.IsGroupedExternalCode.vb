' Reports whether one document line is linked to a grouped external code header, loading the line
' through the shared model context and returning a three-way status.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Brirobex.Relatorios
Imports Brirobex.Lib
Imports Brirobex.Tributacao
Imports ADODB
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Rendering
Imports System.Net.Mail
Imports Brirobex.Utilidades
Imports BSE.Windows.Forms
Imports Brirobex.Microdestilaria
Imports Brirobex.Assinaturas
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevComponents.Schedule.Model
Imports DevComponents.DotNetBar.SuperGrid
Imports BrirobexComponents.BrirobexGrid
Imports BrirobexInternetServices.IS.Ws.XmlEmissor
Imports Brirobex.Enumeradores
Imports DevComponents
Imports System.Drawing.Printing
Imports Brirobex.IntegracaoMetodos
Imports Brirobex.CrossSoftware
Imports FensaRia.NFe

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Códigos externos agrupados"

    ''' <summary>
    ''' Returns -1 when the line cannot be loaded, passing the context's last exception back through
    ''' ex; 0 when no header is linked; 1 otherwise.
    ''' </summary>
    Private Function IsGroupedExternalCode(ByVal documentoLnID As Long, Optional ByRef ex As Exception = Nothing, Optional ByRef groupedExternalCodeHeader As Brirobex.Model.GroupedExternalCodeHeaderTable = Nothing) As Int16

        Dim documentoLn As New Brirobex.Model.DocumentoLnTable(_modelContext, documentoLnID, Nothing)

        ' The header fields are read only after Refresh succeeds.
        If Not documentoLn.Refresh Then
            ex = _modelContext.LastException
            Return -1
        End If

        ' Both header fields being Nothing means no link.
        If IsNothing(documentoLn.GroupedExternalCodeHeaderId) And IsNothing(documentoLn.GroupedExternalCodeHeaderCode) Then
            Return 0
        End If

        ' A non-positive id with a blank or whitespace-only code also counts as unlinked: id 0
        ' with code "  " gives 0, while id 5 gives 1.
        If (documentoLn.GroupedExternalCodeHeaderId <= 0 AndAlso If(documentoLn.GroupedExternalCodeHeaderCode, String.Empty).Trim.Length = 0) Then
            Return 0
        End If

        Return 1

    End Function

#End Region

End Class
