' Holds the designer side of a Windows Forms form: the labels, toolbar and print buttons and
' comments box it declares, and the cleanup run on disposal. It also declares private fields for a
' model context, a numeric id, several table-typed records and a dictionary of SerialTable values
' keyed by string.
Imports Brirobex.Model

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDPDownPaymentInvoice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the component container throws,
        ' so the base form still releases its resources.
        Try
            ' Components are disposed only on an explicit Dispose call (disposing True), not
            ' during finalization, and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblProcessSellerTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessCurrencyTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessCurrency As System.Windows.Forms.Label
    Friend WithEvents LblProcessConstruction As System.Windows.Forms.Label
    Friend WithEvents LblProcessCode As System.Windows.Forms.Label
    Friend WithEvents miniToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnIssue As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrpComments As System.Windows.Forms.GroupBox
    Friend WithEvents TxtComments As System.Windows.Forms.TextBox
    Friend WithEvents LblStatusAborted As System.Windows.Forms.Label
    Friend WithEvents BtnPrint As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents BtnPrintLogo1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnPrintLogo0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblDocumentDescriptionPrefix As System.Windows.Forms.Label


#Region "Fields"


    Private _modelContext As ModelContext
    Private _downPaymentHeader As DownPaymentHeaderTable
    ''' <summary>
    ''' A Long field starts at 0 until it is assigned.
    ''' </summary>
    Private _id As Long
    Private _documentoCb As DocumentoCbTable
    Private _documentoLn As DocumentoLnTable
    Private _downPaymentBody As DownPaymentBodyTable
    Private _seller As FuncionariosTable
    Private _vatType As TiposIvaTable
    Private _taxExemption As IsencoesIvaTable
    Private _currency As TipoMoedaTable
    Private _construction As ObrasTable
    Private _customer As ClientesTable
    Private _zone As ZonasTable
    Private _country As PaisesTable
    ''' <summary>
    ''' A Dictionary holds one SerialTable per key, and Add throws if the key is already present.
    ''' </summary>
    Private _series As Dictionary(Of String, SerialTable)

#End Region


End Class
