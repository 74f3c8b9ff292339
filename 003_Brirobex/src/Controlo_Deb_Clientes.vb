' Holds the state of a DotNetBar Office 2007 form: a FastReport report, filter and currency-symbol
' text, paired in-term and out-of-term selection strings, text email server settings and a seller
' client code array. The constructor builds the designer controls, and Dispose frees the
' designer's components before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Controlo_Deb_Clientes

    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim report As FastReport.Report = New FastReport.Report

    Dim Filtro As String
    Dim Filtro_Nome As String
    ''' <summary>
    ''' Starts empty rather than Nothing, unlike the filter strings above, so it can be concatenated
    ''' before it is assigned.
    ''' </summary>
    Dim SimbMoeda As String = String.Empty

    Dim Select_Por_Data_Dentro_Prazo As String
    Dim Select_Por_Data_Fora_Prazo As String
    Dim Select_Por_Vendedor_Dentro_Prazo As String
    Dim Select_Por_Vendedor_Fora_Prazo As String
    Dim Select_Por_Cliente_Dentro_Prazo As String
    Dim Select_Por_Cliente_Fora_Prazo As String

    Dim Select_Por_Data_Dentro_Prazo2 As String
    Dim Select_Por_Cliente_Dentro_Prazo2 As String

    Private Select_Contencioso As String

#Region "Email Notification Server Settings Variables"
    Dim _emailNotifySmtp As String
    Dim _emailNotifyPort As String
    Dim _emailNotifySsl As String
    Dim _emailNotifyFrom As String
    Dim _emailNotifyBcc As String
    Dim _emailNotifyUsername As String
    Dim _emailNotifyPassword As String
#End Region

    ''' <summary>
    ''' Stays Nothing until assigned, so any code that reads it must check for Nothing first.
    ''' </summary>
    Private _sellerClientCodes() As String = Nothing

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from finalization, so the managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if freeing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
