' Declares the designer half of a Windows Forms window, meaning the controls it hosts, how its
' component container is disposed, and a few private fields. The controls form several groups. A
' header group holds code and description text boxes, type and period combos, begin and end date
' pickers, and flag checkboxes. A document-type group holds two DataGridViews and two context
' menus. There is also a toolbar with save, delete, print and cancel buttons, and a status strip
' of created, updated and deleted labels. Every control is declared WithEvents, so any method of
' the class can attach to its events with a Handles clause.
Imports DevComponents.DotNetBar
Imports Brirobex.Model
Imports Brirobex.Tools
Imports Brirobex.View

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSerial
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the container throws, so
        ' the form's own resources are still released.
        Try
            ' The container is disposed only on the explicit Dispose path, where disposing is
            ' True. It is also skipped when it is Nothing, which happens if no component was ever
            ' added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrpSerialPeriod As System.Windows.Forms.GroupBox
    Friend WithEvents CmbPeriods As System.Windows.Forms.ComboBox
    Friend WithEvents DtpSerialBeginDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblSerialBeginDate As System.Windows.Forms.Label
    Friend WithEvents DtpSerialEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblSerialEndDate As System.Windows.Forms.Label
    Friend WithEvents ChkSerialIsBoxVAT As System.Windows.Forms.CheckBox
    Friend WithEvents LblSerialType As System.Windows.Forms.Label
    Friend WithEvents CmbTypes As System.Windows.Forms.ComboBox
    Friend WithEvents LblSerialDescription As System.Windows.Forms.Label
    Friend WithEvents LblSerialCode As System.Windows.Forms.Label
    Friend WithEvents TxtSerialDescription As System.Windows.Forms.TextBox
    Friend WithEvents TxtSerialCode As System.Windows.Forms.TextBox
    Friend WithEvents GrpSerialDocType As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The two grids are separate DataGridView instances. Nothing in their declarations ties either
    ''' one to a column set, so that link is made where columns are added.
    ''' </summary>
    Friend WithEvents DgvSerialDocType2 As System.Windows.Forms.DataGridView
    Friend WithEvents DgvSerialDocType1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so a Tick handler can read and write
    ''' these controls without marshalling.
    ''' </summary>
    Friend WithEvents TmrCounters As System.Windows.Forms.Timer
    Friend WithEvents ChkSerialIsImport As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The status labels come in four-part sets for deleted, updated and created: a caption, an
    ''' "At" label, a separator and a "By" label. LblMainSeparator1 and LblMainSeparator2 sit
    ''' between the sets.
    ''' </summary>
    Friend WithEvents LblMainDeletedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeleted As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TlbMain As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblMainUpdatedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StaMain As System.Windows.Forms.StatusStrip
    Friend WithEvents LblUnsignedAT As System.Windows.Forms.Label
    Friend WithEvents ChkSerialIsDefault As System.Windows.Forms.CheckBox
    Friend WithEvents LblInactive As System.Windows.Forms.Label
    Friend WithEvents LblSystem As System.Windows.Forms.Label
    Friend WithEvents LblControl As System.Windows.Forms.Label
    Friend WithEvents LblInternal As System.Windows.Forms.Label
    Friend WithEvents LblSignedAT As System.Windows.Forms.Label
    Friend WithEvents ChkSerialIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents GrpSerial As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The columns are declared as two parallel sets of ten, with suffixes 2 and 1. Each set has
    ''' eight DotNetBar label columns and two checkbox columns, so a change to one set's layout
    ''' usually needs the same change in the other.
    ''' </summary>
    Friend WithEvents DgcSerialDocTypeID2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgvSerialDocTypeDocTypeID2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeDocTypeCode2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeATDocTypeCode2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeATCode2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeStart2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeCounter2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeCounterUpdated2 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeIsActive2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgcSerialDocTypeIsDefault2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgcSerialDocTypeID1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgvSerialDocTypeDocTypeID1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeDocTypeCode1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeATDocTypeCode1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeATCode1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeStart1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeCounter1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeCounterUpdated1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcSerialDocTypeIsActive1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgcSerialDocTypeIsDefault1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Each context menu holds one menu item: MnuComunicate2 in CtxSerial2 and MnuComunicate1 in
    ''' CtxSerial1.
    ''' </summary>
    Friend WithEvents CtxSerial2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuComunicate2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CtxSerial1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuComunicate1 As System.Windows.Forms.ToolStripMenuItem

#Region "[Fields]"

    ''' <summary>
    ''' These fields hold per-instance state for the form and are assigned nowhere in this
    ''' declaration. Reference fields start as Nothing, and _id starts at 0.
    ''' </summary>
    Private _modelContext As ModelContext
    Private _serial As SerialTable
    ''' <summary>
    ''' Both dictionaries use String keys. Calling Add with a key that already exists throws
    ''' ArgumentException, while assigning through the indexer overwrites the existing entry.
    ''' </summary>
    Private _serialDocTypeList As Dictionary(Of String, SerialDocTypeTable)
    Private _tiposDocumentosList As Dictionary(Of String, TiposDocumentosTable)
    Private _id As Integer
    ''' <summary>
    ''' _types and _periods stay Nothing until they are assigned, so any code that indexes or
    ''' enumerates them must run after that assignment.
    ''' </summary>
    Private _types As String()
    Private _periods As String()

#End Region

End Class
