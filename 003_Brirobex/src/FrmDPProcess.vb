' Designer-maintained half of the FrmDPProcess form: it releases the form's component container on
' disposal, declares the labels, combo boxes, buttons, status-bar labels and grid columns the form
' shows, and holds private fields for the data context, the record being processed and its related
' lookups. Controls are declared WithEvents so event handlers elsewhere in the class can bind to
' them through Handles clauses. The private fields are shared state for every method of the
' partial class.
Imports Brirobex.Model

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDPProcess
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base Form disposal still runs even if releasing the component
        ' container throws.
        Try
            ' The container is only released on an explicit Dispose call (disposing is True), not
            ' from finalization, and only if the designer actually created it; it stays Nothing
            ' when no components were added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Always reached, so the base Form releases its own resources for both explicit and
            ' finalizer-driven disposal.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields re-attach any Handles-bound handlers whenever a new control instance is
    ''' assigned, so replacing one of these controls keeps its events wired.
    ''' </summary>
    Friend WithEvents LblValuesCreditNoteCount As System.Windows.Forms.Label
    Friend WithEvents LblValuesCreditNoteNCount As System.Windows.Forms.Label
    Friend WithEvents LblValuesCreditNoteACount As System.Windows.Forms.Label
    Friend WithEvents LblValuesCreditNoteTitle As System.Windows.Forms.Label
    Friend WithEvents LblValuesCreditNoteTotal As System.Windows.Forms.Label
    Friend WithEvents LblValuesCreditNoteTaxAmount As System.Windows.Forms.Label
    Friend WithEvents LblValuesCreditNoteAmount As System.Windows.Forms.Label
    Friend WithEvents LblValuesSeparator As System.Windows.Forms.Label
    Friend WithEvents CmbInformationTaxPercentage As System.Windows.Forms.ComboBox
    Friend WithEvents LblInformationTaxPercentageTitle As System.Windows.Forms.Label
    Friend WithEvents LblInformationSellerTitle As System.Windows.Forms.Label
    Friend WithEvents CmbInformationSeller As System.Windows.Forms.ComboBox
    Friend WithEvents LblInformationConstruction As System.Windows.Forms.Label
    Friend WithEvents LblInformationConstructionTitle As System.Windows.Forms.Label
    Friend WithEvents BtnInformationConstructionSelector As System.Windows.Forms.Button
    Friend WithEvents CmbInformationTaxExemption As System.Windows.Forms.ComboBox
    Friend WithEvents BtnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnPrint As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The status strip's labels are laid out as created, updated and deleted groups, each with an
    ''' at, separator and by label, with separator labels between groups.
    ''' </summary>
    Friend WithEvents StaMain As System.Windows.Forms.StatusStrip
    Friend WithEvents LblMainCreated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeleted As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BtnInformationSellerUnlock As System.Windows.Forms.Button
    Friend WithEvents BtnInformationTaxPercentageUnlock As System.Windows.Forms.Button
    ''' <summary>
    ''' Grid columns use DotNetBar column types: label columns for the text and amount fields, and
    ''' check-box columns for the issued and status flags.
    ''' </summary>
    Friend WithEvents DgcID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcIssueDate As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcDocumentCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSourceDocumentCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcType As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcAmount As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcTaxAmount As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcTotal As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcIsIssued As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents DgcStatus As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn

    ''' <summary>
    ''' Form-wide state: the data context, the header record, the body records indexed by a string
    ''' key, and an integer identifier, declared together on one line.
    ''' </summary>
    Private _modelContext As ModelContext, _downPaymentHeader As DownPaymentHeaderTable, _downPaymentBodyList As Dictionary(Of String, DownPaymentBodyTable), _id As Integer
    ''' <summary>
    ''' Each field holds one currently chosen related record, kept separately from what the combo
    ''' boxes display.
    ''' </summary>
    Private _seller As FuncionariosTable, _vatType As TiposIvaTable, _taxExemption As IsencoesIvaTable, _currency As TipoMoedaTable, _construction As ObrasTable, _customer As ClientesTable, _zone As ZonasTable, _country As PaisesTable
    ''' <summary>
    ''' String-keyed lookups of seller, VAT type and tax-exemption records.
    ''' </summary>
    Private _sellers As Dictionary(Of String, FuncionariosTable), _vatTypes As Dictionary(Of String, TiposIvaTable), _taxExemptions As Dictionary(Of String, IsencoesIvaTable)
End Class
