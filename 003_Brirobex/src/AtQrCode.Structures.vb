Imports System.Drawing.Imaging
Imports BrirobexInternetServices
Imports QRCoder

Partial Public Class AtQrCode

#Region "PRIVATE STRUCTURES"

    ''' <summary>
    ''' Data fields for the QR code
    ''' </summary>
    Public Structure AtQrCodeData
        Public A As String
        Public B As String
        Public C As String
        Public D As String
        Public E As String
        Public F As String
        Public G As String
        Public H As String
        Public I1 As String
        Public I2 As String
        Public I3 As String
        Public I4 As String
        Public I5 As String
        Public I6 As String
        Public I7 As String
        Public I8 As String
        Public J1 As String
        Public J2 As String
        Public J3 As String
        Public J4 As String
        Public J5 As String
        Public J6 As String
        Public J7 As String
        Public J8 As String
        Public K1 As String
        Public K2 As String
        Public K3 As String
        Public K4 As String
        Public K5 As String
        Public K6 As String
        Public K7 As String
        Public K8 As String
        Public L As String
        Public M As String
        Public N As String
        Public O As String
        Public P As String
        Public Q As String
        Public R As String
        Public S As String
    End Structure

    ''' <summary>
    ''' The two separators should differ, or a field name could not be told apart from its value.
    ''' </summary>
    Private Structure AtQrCodeDataConfig
        ''' <summary>
        ''' Character used to separate the data dictionary fields
        ''' </summary>
        Public DataSeparator As String

        ''' <summary>
        ''' Character used to separate the field name from the field value
        ''' </summary>
        Public FieldSeparator As String
    End Structure

    ''' <summary>
    ''' The two dictionaries are looked up by field name, so their keys must match the names listed
    ''' in DataRequired.
    ''' </summary>
    Private Structure AtQrCodeDataValidation
        ''' <summary>
        ''' An array with the fields that must have values 
        ''' </summary>
        Public DataRequired() As String

        ''' <summary>
        ''' This dictionary will hold all the datatypes for the fields
        ''' </summary>
        Public DataTypes As Dictionary(Of String, Type)

        ''' <summary>
        ''' This dictionary will hold the sizes for the fields
        ''' </summary>
        Public DataSizes As Dictionary(Of String, Decimal)
    End Structure

    Private Structure AtQrCodeTechConfig
        Public ECC As String
        Public Type As String
        Public Size As Short
        Public Version As Short
        Public WDimension As Short
        Public HDimension As Short
        Public Margin As Decimal
    End Structure

#End Region

    ''' <summary>
    ''' Callers must not pass Nothing, because ToString would throw. A comma becomes a dot so the
    ''' decimal separator is always a dot. If there is still no dot, ".00" is appended. For example,
    ''' "12,5" becomes "12.5" and "12" becomes "12.00". Existing decimals are kept as they are and
    ''' not padded.
    ''' </summary>
    Private Function _FormatDecimalValue(ByVal value As Object) As String
        Dim formatedValue As String = value.ToString().Replace(",", ".")

        If formatedValue.IndexOf(".") = -1 Then
            formatedValue += ".00"
        End If

        Return formatedValue
    End Function

End Class
