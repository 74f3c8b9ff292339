Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The constructor does not set this field, so it stays Nothing until something assigns it
    ''' after construction.
    ''' </summary>
    Private _modelContext As Model.ModelContext
    ''' <summary>
    ''' Holds the constructor's required TipoExportacao argument, set before InitializeComponent
    ''' runs.
    ''' </summary>
    Private _tpExportacao As String
    ''' <summary>
    ''' Both document types start at 0 until set elsewhere.
    ''' </summary>
    Private _tpDocOrigem As Integer = 0
    Private _tpDocDestino As Integer = 0
    Private _contadorDocumento As String = String.Empty
    Private _codDocAuto As String = String.Empty
    ''' <summary>
    ''' Unlike the string fields around it, this one has no initializer, so it starts as Nothing
    ''' rather than an empty string.
    ''' </summary>
    Private _novoDocumento As String
    Private _newCodINT As String = String.Empty
    ''' <summary>
    ''' Starts as Nothing rather than an empty dictionary, so code reading it before assignment has
    ''' to handle Nothing.
    ''' </summary>
    Private _dataToExport As Dictionary(Of String, List(Of Long)) = Nothing
    ''' <summary>
    ''' Also Nothing until assigned, like the dictionary above.
    ''' </summary>
    Private _dataExported As List(Of String) = Nothing
    ''' <summary>
    ''' Declared with Dim and no As clause, so it is private and takes its type from the
    ''' initializer: Boolean when Option Infer is on, Object otherwise.
    ''' </summary>
    Dim _isToolStripEditing = False
    ''' <summary>
    ''' Typed by its initializer in the same way; the constructor overwrites it with documentCode,
    ''' which is an empty string when the caller omits it.
    ''' </summary>
    Private _documentCode = String.Empty
    ''' <summary>
    ''' Nullable so that Nothing can stand apart from an explicit True or False.
    ''' </summary>
    Private _stockManagementV2 As Boolean? = Nothing
    ''' <summary>
    ''' Starts False and is not set anywhere in this class.
    ''' </summary>
    Dim _isFormLoaded As Boolean = False

    ''' <summary>
    ''' Only TipoExportacao is required, so a caller can write New Tree_Export_Doc(tipo) and get an
    ''' empty document code.
    ''' </summary>
    Public Sub New(ByVal TipoExportacao As String, Optional documentCode As String = "")

        ' Both arguments are stored before InitializeComponent, so they are already set before any
        ' control exists; documentCode defaults to an empty string when omitted.
        _tpExportacao = TipoExportacao
        _documentCode = documentCode

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects must not be touched, so the container is released only on an explicit
            ' Dispose.
            If disposing AndAlso components IsNot Nothing Then
                ' CtxDQuantity is the only component built with Me.components, so this call
                ' disposes that context menu. The controls in the Controls collections are
                ' released by the base Dispose.
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if disposing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tree_Export_Doc))
        Me.TreeListView = New WinControls.ListView.TreeListView
        Me.ContainerColumnHeader1 = New WinControls.ListView.ContainerColumnHeader
        Me.ContainerColumnHeader3 = New WinControls.ListView.ContainerColumnHeader
        Me.ContainerColumnHeader4 = New WinControls.ListView.ContainerColumnHeader
        Me.ContainerColumnHeader5 = New WinControls.ListView.ContainerColumnHeader
        Me.ContainerColumnHeader6 = New WinControls.ListView.ContainerColumnHeader
        Me.ContainerColumnHeader7 = New WinControls.ListView.ContainerColumnHeader
        Me.ContainerColumnHeader2 = New WinControls.ListView.ContainerColumnHeader
        Me.ContainerColumnHeaderQuantity = New WinControls.ListView.ContainerColumnHeader
        Me.ContainerColumnHeaderChecksum = New WinControls.ListView.ContainerColumnHeader
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GridWork3 = New System.Windows.Forms.DataGridView
        Me.GridWork2 = New System.Windows.Forms.DataGridView
        Me.GridLinhas = New System.Windows.Forms.DataGridView
        Me.GridWork1 = New System.Windows.Forms.DataGridView
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.PesquisaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CódigoClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NomeClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DocumentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBoxAno1 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripComboBoxAno2 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripComboBoxExportados = New System.Windows.Forms.ToolStripComboBox
        Me.GridLinhasExp = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnOK = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnRefresh = New System.Windows.Forms.Button
        Me.BtnClearFilter = New System.Windows.Forms.Button
        Me.CtxDQuantity = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TsmiLine = New System.Windows.Forms.ToolStripMenuItem
        Me.TstxtDQuantity = New System.Windows.Forms.ToolStripTextBox
        Me.Panel1.SuspendLayout()
        CType(Me.GridWork3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridWork2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLinhas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.GridLinhasExp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.CtxDQuantity.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeListView
        '
        Me.TreeListView.AlwaysShowPlusMinus = True
        Me.TreeListView.Columns.AddRange(New WinControls.ListView.ContainerColumnHeader() {Me.ContainerColumnHeader1, Me.ContainerColumnHeader3, Me.ContainerColumnHeader4, Me.ContainerColumnHeader5, Me.ContainerColumnHeader6, Me.ContainerColumnHeader7, Me.ContainerColumnHeader2, Me.ContainerColumnHeaderQuantity, Me.ContainerColumnHeaderChecksum})
        Me.TreeListView.DefaultImageIndex = -1
        Me.TreeListView.DefaultSelectedImageIndex = -1
        resources.ApplyResources(Me.TreeListView, "TreeListView")
        Me.TreeListView.MultiSelect = True
        Me.TreeListView.Name = "TreeListView"
        Me.TreeListView.RowSelectColor = System.Drawing.Color.LimeGreen
        Me.TreeListView.TrackHistory = True
        '
        'ContainerColumnHeader1
        '
        resources.ApplyResources(Me.ContainerColumnHeader1, "ContainerColumnHeader1")
        '
        'ContainerColumnHeader3
        '
        resources.ApplyResources(Me.ContainerColumnHeader3, "ContainerColumnHeader3")
        '
        'ContainerColumnHeader4
        '
        resources.ApplyResources(Me.ContainerColumnHeader4, "ContainerColumnHeader4")
        '
        'ContainerColumnHeader5
        '
        resources.ApplyResources(Me.ContainerColumnHeader5, "ContainerColumnHeader5")
        '
        'ContainerColumnHeader6
        '
        resources.ApplyResources(Me.ContainerColumnHeader6, "ContainerColumnHeader6")
        '
        'ContainerColumnHeader7
        '
        resources.ApplyResources(Me.ContainerColumnHeader7, "ContainerColumnHeader7")
        '
        'ContainerColumnHeader2
        '
        resources.ApplyResources(Me.ContainerColumnHeader2, "ContainerColumnHeader2")
        '
        'ContainerColumnHeaderQuantity
        '
        resources.ApplyResources(Me.ContainerColumnHeaderQuantity, "ContainerColumnHeaderQuantity")
        '
        'ContainerColumnHeaderChecksum
        '
        resources.ApplyResources(Me.ContainerColumnHeaderChecksum, "ContainerColumnHeaderChecksum")
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TreeListView)
        Me.Panel1.Controls.Add(Me.GridWork3)
        Me.Panel1.Controls.Add(Me.GridWork2)
        Me.Panel1.Controls.Add(Me.GridLinhas)
        Me.Panel1.Controls.Add(Me.GridWork1)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Controls.Add(Me.GridLinhasExp)
        Me.Panel1.Name = "Panel1"
        '
        'GridWork3
        '
        Me.GridWork3.AllowUserToAddRows = False
        Me.GridWork3.AllowUserToDeleteRows = False
        Me.GridWork3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.GridWork3, "GridWork3")
        Me.GridWork3.Name = "GridWork3"
        Me.GridWork3.ReadOnly = True
        Me.GridWork3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'GridWork2
        '
        Me.GridWork2.AllowUserToAddRows = False
        Me.GridWork2.AllowUserToDeleteRows = False
        Me.GridWork2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.GridWork2, "GridWork2")
        Me.GridWork2.Name = "GridWork2"
        Me.GridWork2.ReadOnly = True
        Me.GridWork2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'GridLinhas
        '
        Me.GridLinhas.AllowUserToAddRows = False
        Me.GridLinhas.AllowUserToDeleteRows = False
        Me.GridLinhas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.GridLinhas, "GridLinhas")
        Me.GridLinhas.Name = "GridLinhas"
        Me.GridLinhas.ReadOnly = True
        Me.GridLinhas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'GridWork1
        '
        Me.GridWork1.AllowUserToAddRows = False
        Me.GridWork1.AllowUserToDeleteRows = False
        Me.GridWork1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.GridWork1, "GridWork1")
        Me.GridWork1.Name = "GridWork1"
        Me.GridWork1.ReadOnly = True
        Me.GridWork1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesquisaToolStripMenuItem, Me.ToolStripTextBox1, Me.ToolStripMenuItem1, Me.ToolStripComboBoxAno1, Me.ToolStripComboBoxAno2, Me.ToolStripComboBoxExportados})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.[System]
        '
        'PesquisaToolStripMenuItem
        '
        Me.PesquisaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoClienteToolStripMenuItem, Me.NomeClienteToolStripMenuItem, Me.DocumentoToolStripMenuItem})
        Me.PesquisaToolStripMenuItem.Name = "PesquisaToolStripMenuItem"
        resources.ApplyResources(Me.PesquisaToolStripMenuItem, "PesquisaToolStripMenuItem")
        '
        'CódigoClienteToolStripMenuItem
        '
        Me.CódigoClienteToolStripMenuItem.Name = "CódigoClienteToolStripMenuItem"
        resources.ApplyResources(Me.CódigoClienteToolStripMenuItem, "CódigoClienteToolStripMenuItem")
        '
        'NomeClienteToolStripMenuItem
        '
        Me.NomeClienteToolStripMenuItem.Name = "NomeClienteToolStripMenuItem"
        resources.ApplyResources(Me.NomeClienteToolStripMenuItem, "NomeClienteToolStripMenuItem")
        '
        'DocumentoToolStripMenuItem
        '
        Me.DocumentoToolStripMenuItem.Checked = True
        Me.DocumentoToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DocumentoToolStripMenuItem.Name = "DocumentoToolStripMenuItem"
        resources.ApplyResources(Me.DocumentoToolStripMenuItem, "DocumentoToolStripMenuItem")
        '
        'ToolStripTextBox1
        '
        resources.ApplyResources(Me.ToolStripTextBox1, "ToolStripTextBox1")
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ToolStripComboBoxAno1
        '
        Me.ToolStripComboBoxAno1.Name = "ToolStripComboBoxAno1"
        resources.ApplyResources(Me.ToolStripComboBoxAno1, "ToolStripComboBoxAno1")
        '
        'ToolStripComboBoxAno2
        '
        Me.ToolStripComboBoxAno2.Name = "ToolStripComboBoxAno2"
        resources.ApplyResources(Me.ToolStripComboBoxAno2, "ToolStripComboBoxAno2")
        '
        'ToolStripComboBoxExportados
        '
        Me.ToolStripComboBoxExportados.Name = "ToolStripComboBoxExportados"
        resources.ApplyResources(Me.ToolStripComboBoxExportados, "ToolStripComboBoxExportados")
        '
        'GridLinhasExp
        '
        Me.GridLinhasExp.AllowUserToAddRows = False
        Me.GridLinhasExp.AllowUserToDeleteRows = False
        Me.GridLinhasExp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridLinhasExp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        resources.ApplyResources(Me.GridLinhasExp, "GridLinhasExp")
        Me.GridLinhasExp.Name = "GridLinhasExp"
        Me.GridLinhasExp.ReadOnly = True
        Me.GridLinhasExp.RowHeadersVisible = False
        Me.GridLinhasExp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Column1
        '
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.Name = "ListBox1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        Me.ToolStripStatusLabel1.Spring = True
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        resources.ApplyResources(Me.ToolStripProgressBar1, "ToolStripProgressBar1")
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnRefresh
        '
        resources.ApplyResources(Me.BtnRefresh, "BtnRefresh")
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'BtnClearFilter
        '
        resources.ApplyResources(Me.BtnClearFilter, "BtnClearFilter")
        Me.BtnClearFilter.Name = "BtnClearFilter"
        Me.BtnClearFilter.UseVisualStyleBackColor = True
        '
        'CtxDQuantity
        '
        Me.CtxDQuantity.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiLine, Me.TstxtDQuantity})
        Me.CtxDQuantity.Name = "CtxDQuantity"
        resources.ApplyResources(Me.CtxDQuantity, "CtxDQuantity")
        '
        'TsmiLine
        '
        Me.TsmiLine.Name = "TsmiLine"
        resources.ApplyResources(Me.TsmiLine, "TsmiLine")
        '
        'TstxtDQuantity
        '
        resources.ApplyResources(Me.TstxtDQuantity, "TstxtDQuantity")
        Me.TstxtDQuantity.Name = "TstxtDQuantity"
        '
        'Tree_Export_Doc
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BtnClearFilter)
        Me.Controls.Add(Me.BtnRefresh)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Tree_Export_Doc"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GridWork3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridWork2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLinhas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridWork1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.GridLinhasExp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.CtxDQuantity.ResumeLayout(False)
        Me.CtxDQuantity.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' The controls are declared WithEvents so that event handlers in this class can attach to them
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents TreeListView As WinControls.ListView.TreeListView
    ''' <summary>
    ''' The nine headers are added to TreeListView in the order 1, 3, 4, 5, 6, 7, 2, Quantity,
    ''' Checksum. The number in a name is therefore not its display position; for example,
    ''' ContainerColumnHeader2 is the seventh column.
    ''' </summary>
    Friend WithEvents ContainerColumnHeader1 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ContainerColumnHeader2 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader3 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader4 As WinControls.ListView.ContainerColumnHeader
    ''' <summary>
    ''' All five grids are read-only, block adding and deleting rows, and select full rows. Only
    ''' GridLinhasExp has a designer-defined column (Column1) and hidden row headers.
    ''' </summary>
    Friend WithEvents GridWork3 As System.Windows.Forms.DataGridView
    Friend WithEvents GridWork2 As System.Windows.Forms.DataGridView
    Friend WithEvents GridWork1 As System.Windows.Forms.DataGridView
    Friend WithEvents GridLinhas As System.Windows.Forms.DataGridView
    Friend WithEvents GridLinhasExp As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' MenuStrip1 lies inside Panel1, is the form's MainMenuStrip, and has AllowMerge False, so its
    ''' items are not merged into another menu.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PesquisaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NomeClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Of the three search options, only this one starts checked.
    ''' </summary>
    Friend WithEvents DocumentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' ListBox1 is added straight to the form rather than to Panel1 with the grids.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ContainerColumnHeader5 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader6 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader7 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' Uses Marquee style, so it shows ongoing activity without a progress value.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBoxAno1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBoxAno2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents BtnClearFilter As System.Windows.Forms.Button
    ''' <summary>
    ''' InitializeComponent gives it TsmiLine and TstxtDQuantity but does not assign it to any
    ''' control's ContextMenuStrip property.
    ''' </summary>
    Friend WithEvents CtxDQuantity As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsmiLine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TstxtDQuantity As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripComboBoxExportados As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ContainerColumnHeaderChecksum As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeaderQuantity As WinControls.ListView.ContainerColumnHeader
End Class
