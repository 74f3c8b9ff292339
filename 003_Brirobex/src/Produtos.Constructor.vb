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
        ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
        Follow(Me, PRODUTOSBindingSource, PRODUTOS_FORNECEDORESBindingSource, "FK__PRODUTOS___CodPr__190BB0C3")
        Follow(Me, PRODUTOSBindingSource, PRODUTOS_CLIENTESBindingSource1, "PRODUTOS_CLIENTES_PRODUTOS")
        Follow(Me, PRODUTOSBindingSource, STOCKLOTESBindingSource, "PRODUTOS_STOCKLOTES")
        BoundControls.Track(Me)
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
