' Checks a SAF-T XML file against an XSD in the application folder and returns True or False. A
' failure is logged as critical rather than thrown.
Imports BrirobexComponents.BrirobexHelper
Imports BrirobexComponents.BrirobexControls

Partial Public Class FrmSaft10401
    Inherits Form

    Private Function ValidateXmlTempFile(filename As String) As Boolean
        Try

            Dim xmlSchema As String = IO.Path.Combine(Application.StartupPath, "SAFTPT10401XSD10.xsd")

            Dim xmlSettings As New Xml.XmlReaderSettings
            Dim reader As Xml.XmlReader = Nothing

            Dim xmlDoc As New Xml.XmlDocument

            ' The schema path is relative to the startup folder, so a missing XSD throws here and
            ' the method returns False.
            xmlSettings.Schemas.Add("urn:OECD:StandardAuditFile-Tax:PT_1.04_01", xmlSchema)
            xmlSettings.ValidationType = Xml.ValidationType.Schema
            xmlSettings.ValidationFlags = Xml.Schema.XmlSchemaValidationFlags.ProcessInlineSchema Or Xml.Schema.XmlSchemaValidationFlags.ReportValidationWarnings
            ' No ValidationEventHandler is attached, so a schema validation error surfaces as an
            ' exception.
            reader = Xml.XmlReader.Create(filename, xmlSettings)
            Using reader
                ' Loading reads the whole file, so validation happens here and stops at the first
                ' error.
                xmlDoc.Load(reader)
            End Using

            Return True

        Catch ex As Exception
            ' Any failure ends here, including I/O, malformed XML or validation errors.
            LogMessage("Erro ao validar estrutura de ficheiro SAFT (" & ex.Message & ")" & _tempFilename & "!", eLogMessageType.Critico, True)
            Return False
        End Try
    End Function

End Class
