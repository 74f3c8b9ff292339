Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls


Partial Public Class Produtos
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer

    Dim _pesoVidroMultiplicador As Decimal = -1


    Dim EditReg As Boolean = False
    Dim CStockFor As Boolean = False

    Dim novoprod As Boolean = False

    Dim CatSelec As String = String.Empty

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, and stay Nothing when the designer
        ' created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base cleanup runs whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub
End Class
