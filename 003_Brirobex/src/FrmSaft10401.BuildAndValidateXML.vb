' Runs LoadDataToXml on an STA worker thread, waits for it, then validates the temporary XML file,
' returning False when applying regional settings, the wait or validation fails.
Imports System.Data.SqlClient
Imports Brirobex.Daos
Imports Brirobex.Tools
Imports Daos = Brirobex.Daos
Imports BrirobexComponents
Imports System.Web.Services.Description
Imports Brirobex.Ats
Imports System.IO.Compression
Imports System.Threading
Imports Brirobex.Modules

Partial Public Class FrmSaft10401
    Inherits System.Windows.Forms.Form

    Private Function BuildAndValidateXML() As Boolean
        PgbProgress.Value = 95
        BtnCreate.Text = "a construir e validar ficheiro SAFT ..."
        ' DoEvents lets the form repaint so the new progress and text show before the blocking
        ' wait.
        Application.DoEvents()
        Dim loadDataToXmlThread As New Thread(AddressOf LoadDataToXml)

        If Not ApplyRegionalSettings(loadDataToXmlThread) Then
            LogMessage("Erro ao aplicar definições regionais. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End If

        ' The apartment state must be set before Start, otherwise it throws.
        loadDataToXmlThread.SetApartmentState(ApartmentState.STA)
        loadDataToXmlThread.Start()

        Try
            ' Join blocks the UI thread until loading ends, so validation only sees a finished
            ' file.
            loadDataToXmlThread.Join()
        Catch ex As Exception
            LogMessage("Erro ao caregar dados. O ficheiro de SAFT não pode ser gerado!", -1, True)
            Return False
        End Try

        If Not ValidateXmlTempFile(_tempFilename) Then Return False
        Return True
    End Function
End Class
