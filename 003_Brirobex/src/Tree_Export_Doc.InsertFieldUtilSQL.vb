' Formats one database value as a SQL literal between an optional prefix and suffix, picking the
' format from the given type or else from the value's runtime type.
Imports Logging
Imports System.Web
Imports System.IO.File
Imports System.Drawing.Imaging
Imports System.Drawing.ImageFormat

Partial Public Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Function InsertFieldUtilSQL(ByVal dbValue As Object,
                                        Optional ByVal prefix As String = "",
                                        Optional ByVal suffix As String = "",
                                        Optional ByVal fieldType As System.Type = Nothing) As String

        Dim r As String

        ' A null value leaves fieldType as Nothing, but the check below returns NULL first.
        If IsNothing(fieldType) AndAlso Not IsNothing(dbValue) Then
            fieldType = dbValue.GetType
        End If
        If (IsDBNull(dbValue) Or IsNothing(dbValue)) Then
            r = "NULL"
        Else
            Select Case fieldType

                Case GetType(System.Boolean)
                    r = If(True.Equals(dbValue), "1", "0")

                Case GetType(System.Decimal),
                     GetType(System.Double),
                     GetType(System.Single)
                    ' Commas become dots, so "3,5" from a comma-decimal culture is written as
                    ' '3.5'.
                    r = "'" & dbValue.ToString.Trim.Replace(",", ".") & "'"

                Case GetType(System.Int32),
                     GetType(System.Int64)
                    If IsNumeric(dbValue) Then
                        ' Rounds to a whole number first, and Math.Round's default banker's
                        ' rounding turns 2.5 into 2.
                        r = CLng(Math.Round(CDec(dbValue), 0)).ToString.Trim & ""
                    Else
                        r = dbValue.ToString.Trim & ""
                    End If

                Case GetType(System.String)
                    ' Doubling single quotes keeps apostrophes inside the literal, so O'Brien
                    ' becomes 'O''Brien'.
                    r = "'" & dbValue.ToString.Trim.Replace("'", "''") & "'"

                Case Else
                    r = dbValue.ToString.Trim & ""

            End Select
        End If

        Return prefix & r & suffix

    End Function

End Class
