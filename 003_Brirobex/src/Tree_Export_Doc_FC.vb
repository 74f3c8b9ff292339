<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Tree_Export_Doc_FC
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The upper bound is 1, so the array has two elements, at indexes 0 and 1.
    ''' </summary>
    Dim StructDocumentos(1) As StructDocs_FC

    ''' <summary>
    ''' Both type fields start at 0. They are instance fields, so each open form keeps its own pair.
    ''' </summary>
    Dim TpDocOrigem_FC As Integer = 0
    Dim TpDocDestino_FC As Integer = 0

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string members and comparisons work on it
    ''' before any assignment.
    ''' </summary>
    Dim Contador_Documento As String = String.Empty

    ''' <summary>
    ''' Both selection strings start empty, so checking the length of either is safe before the
    ''' first assignment.
    ''' </summary>
    Dim Linhas_Selec As String = String.Empty
    Dim Linhas_Todas_Selec As String = String.Empty

    ''' <summary>
    ''' These integer fields start at 0 for every new form instance.
    ''' </summary>
    Dim Todas_as_Linhas As Integer = 0

    Dim Tipo_Pesquisa As Integer = 0


    ''' <summary>
    ''' As a field initializer, this builds the context when the form is constructed, before the
    ''' constructor body calls InitializeComponent. It uses the connection string from My.Settings.
    ''' </summary>
    Private _modelContext As New Model.ModelContext(My.Settings.BrirobexConnectionString)

    ''' <summary>
    ''' Nullable, so a state that has not been set stays distinct from False.
    ''' </summary>
    Private _stockManagementV2 As Boolean? = Nothing

    Dim CodDocAuto As String = String.Empty

    ''' <summary>
    ''' Unlike the other string fields, this starts as Nothing, so calling a member on it before
    ''' assignment throws.
    ''' </summary>
    Dim NovoDocumento As String

    Dim NSelec As Integer = 0

    ''' <summary>
    ''' Like the other string fields except NovoDocumento, this starts empty, so string members can
    ''' be called on it before it is assigned.
    ''' </summary>
    Dim CodigosDocAgrp As String = String.Empty

    ''' <summary>
    ''' InitializeComponent must run first, since every control field stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only when called through Dispose, not from the
            ' finalizer; components is checked because it is Nothing until InitializeComponent
            ' runs.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes each component that was added to it.
                components.Dispose()
            End If
        Finally
            ' Being in the Finally, the base form is disposed even if releasing the components
            ' throws.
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
        Me.components = New System.ComponentModel.Container()
        Me.TreeListView = New WinControls.ListView.TreeListView()
        Me.ContainerColumnHeader1 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader3 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader4 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader5 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader6 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader7 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader2 = New WinControls.ListView.ContainerColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GridWork3 = New System.Windows.Forms.DataGridView()
        Me.GridWork2 = New System.Windows.Forms.DataGridView()
        Me.GridLinhas = New System.Windows.Forms.DataGridView()
        Me.GridWork1 = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PesquisaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CódigoClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomeClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.GridLinhasExp = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel1.SuspendLayout()
        CType(Me.GridWork3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridWork2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLinhas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.GridLinhasExp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeListView
        '
        Me.TreeListView.AlwaysShowPlusMinus = True
        Me.TreeListView.Columns.AddRange(New WinControls.ListView.ContainerColumnHeader() {Me.ContainerColumnHeader1, Me.ContainerColumnHeader3, Me.ContainerColumnHeader4, Me.ContainerColumnHeader5, Me.ContainerColumnHeader6, Me.ContainerColumnHeader7, Me.ContainerColumnHeader2})
        Me.TreeListView.DefaultImageIndex = -1
        Me.TreeListView.DefaultSelectedImageIndex = -1
        Me.TreeListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListView.Location = New System.Drawing.Point(0, 0)
        Me.TreeListView.MultiSelect = True
        Me.TreeListView.Name = "TreeListView"
        Me.TreeListView.RowSelectColor = System.Drawing.Color.LimeGreen
        Me.TreeListView.Size = New System.Drawing.Size(759, 474)
        Me.TreeListView.TabIndex = 104
        Me.TreeListView.TrackHistory = True
        '
        'ContainerColumnHeader1
        '
        Me.ContainerColumnHeader1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader1.Text = "Documento"
        Me.ContainerColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ContainerColumnHeader1.Width = 110
        '
        'ContainerColumnHeader3
        '
        Me.ContainerColumnHeader3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader3.Text = "Cliente"
        Me.ContainerColumnHeader3.Width = 300
        '
        'ContainerColumnHeader4
        '
        Me.ContainerColumnHeader4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader4.Text = "Emissão"
        Me.ContainerColumnHeader4.Width = 100
        '
        'ContainerColumnHeader5
        '
        Me.ContainerColumnHeader5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader5.Text = "Quant."
        Me.ContainerColumnHeader5.Width = 80
        '
        'ContainerColumnHeader6
        '
        Me.ContainerColumnHeader6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader6.Text = "Largura"
        Me.ContainerColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ContainerColumnHeader6.Width = 80
        '
        'ContainerColumnHeader7
        '
        Me.ContainerColumnHeader7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader7.Text = "Altura"
        Me.ContainerColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ContainerColumnHeader7.Width = 80
        '
        'ContainerColumnHeader2
        '
        Me.ContainerColumnHeader2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader2.Text = "ID"
        Me.ContainerColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ContainerColumnHeader2.Width = 30
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TreeListView)
        Me.Panel1.Controls.Add(Me.GridWork3)
        Me.Panel1.Controls.Add(Me.GridWork2)
        Me.Panel1.Controls.Add(Me.GridLinhas)
        Me.Panel1.Controls.Add(Me.GridWork1)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Controls.Add(Me.GridLinhasExp)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 501)
        Me.Panel1.TabIndex = 105
        '
        'GridWork3
        '
        Me.GridWork3.AllowUserToAddRows = False
        Me.GridWork3.AllowUserToDeleteRows = False
        Me.GridWork3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridWork3.Location = New System.Drawing.Point(239, 353)
        Me.GridWork3.Name = "GridWork3"
        Me.GridWork3.ReadOnly = True
        Me.GridWork3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridWork3.Size = New System.Drawing.Size(68, 56)
        Me.GridWork3.TabIndex = 111
        '
        'GridWork2
        '
        Me.GridWork2.AllowUserToAddRows = False
        Me.GridWork2.AllowUserToDeleteRows = False
        Me.GridWork2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridWork2.Location = New System.Drawing.Point(165, 352)
        Me.GridWork2.Name = "GridWork2"
        Me.GridWork2.ReadOnly = True
        Me.GridWork2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridWork2.Size = New System.Drawing.Size(68, 56)
        Me.GridWork2.TabIndex = 110
        '
        'GridLinhas
        '
        Me.GridLinhas.AllowUserToAddRows = False
        Me.GridLinhas.AllowUserToDeleteRows = False
        Me.GridLinhas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridLinhas.Location = New System.Drawing.Point(16, 349)
        Me.GridLinhas.Name = "GridLinhas"
        Me.GridLinhas.ReadOnly = True
        Me.GridLinhas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridLinhas.Size = New System.Drawing.Size(68, 56)
        Me.GridLinhas.TabIndex = 108
        '
        'GridWork1
        '
        Me.GridWork1.AllowUserToAddRows = False
        Me.GridWork1.AllowUserToDeleteRows = False
        Me.GridWork1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridWork1.Location = New System.Drawing.Point(91, 352)
        Me.GridWork1.Name = "GridWork1"
        Me.GridWork1.ReadOnly = True
        Me.GridWork1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridWork1.Size = New System.Drawing.Size(68, 56)
        Me.GridWork1.TabIndex = 109
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesquisaToolStripMenuItem, Me.ToolStripTextBox1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 474)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(759, 25)
        Me.MenuStrip1.TabIndex = 112
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PesquisaToolStripMenuItem
        '
        Me.PesquisaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CódigoClienteToolStripMenuItem, Me.NomeClienteToolStripMenuItem, Me.DocumentoToolStripMenuItem})
        Me.PesquisaToolStripMenuItem.Image = My.Resources.Resources.find1
        Me.PesquisaToolStripMenuItem.Name = "PesquisaToolStripMenuItem"
        Me.PesquisaToolStripMenuItem.Size = New System.Drawing.Size(77, 21)
        Me.PesquisaToolStripMenuItem.Text = "&Pesquisa"
        '
        'CódigoClienteToolStripMenuItem
        '
        Me.CódigoClienteToolStripMenuItem.Name = "CódigoClienteToolStripMenuItem"
        Me.CódigoClienteToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.CódigoClienteToolStripMenuItem.Text = "Código Cliente"
        '
        'NomeClienteToolStripMenuItem
        '
        Me.NomeClienteToolStripMenuItem.Checked = True
        Me.NomeClienteToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NomeClienteToolStripMenuItem.Name = "NomeClienteToolStripMenuItem"
        Me.NomeClienteToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.NomeClienteToolStripMenuItem.Text = "Nome Cliente"
        '
        'DocumentoToolStripMenuItem
        '
        Me.DocumentoToolStripMenuItem.Name = "DocumentoToolStripMenuItem"
        Me.DocumentoToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.DocumentoToolStripMenuItem.Text = "Documento"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(650, 21)
        '
        'GridLinhasExp
        '
        Me.GridLinhasExp.AllowUserToAddRows = False
        Me.GridLinhasExp.AllowUserToDeleteRows = False
        Me.GridLinhasExp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridLinhasExp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.GridLinhasExp.Location = New System.Drawing.Point(458, 277)
        Me.GridLinhasExp.Name = "GridLinhasExp"
        Me.GridLinhasExp.ReadOnly = True
        Me.GridLinhasExp.RowHeadersVisible = False
        Me.GridLinhasExp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridLinhasExp.Size = New System.Drawing.Size(68, 118)
        Me.GridLinhasExp.TabIndex = 109
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(706, 519)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(66, 25)
        Me.btnOK.TabIndex = 106
        Me.btnOK.Text = "&Ok"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(634, 519)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(66, 25)
        Me.Button2.TabIndex = 107
        Me.Button2.Text = "&Cancelar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(29, 365)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(84, 30)
        Me.ListBox1.TabIndex = 108
        '
        'Tree_Export_Doc_FC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(785, 556)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Tree_Export_Doc_FC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exportar Documento"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GridWork3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridWork2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLinhas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridWork1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.GridLinhasExp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Declared WithEvents so handlers can attach through Handles clauses. It fills Panel1 and
    ''' allows multiple selection. Its columns show in the order they are added in
    ''' InitializeComponent, not in the numeric order of their names, so the ID column comes last.
    ''' </summary>
    Friend WithEvents TreeListView As WinControls.ListView.TreeListView
    Friend WithEvents ContainerColumnHeader1 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ContainerColumnHeader2 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader3 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader4 As WinControls.ListView.ContainerColumnHeader
    ''' <summary>
    ''' The work grids are small and read-only, block adding or deleting rows, and select whole
    ''' rows.
    ''' </summary>
    Friend WithEvents GridWork3 As System.Windows.Forms.DataGridView
    Friend WithEvents GridWork2 As System.Windows.Forms.DataGridView
    Friend WithEvents GridWork1 As System.Windows.Forms.DataGridView
    Friend WithEvents GridLinhas As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Has one text column and no row headers, and is taller than the work grids.
    ''' </summary>
    Friend WithEvents GridLinhasExp As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Set as the form's MainMenuStrip and docked at the bottom of Panel1. It holds the Pesquisa
    ''' menu and the text box side by side.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PesquisaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CódigoClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The only search item that starts checked.
    ''' </summary>
    Friend WithEvents NomeClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' Added to the form itself rather than to Panel1, so it does not move with the panel.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ContainerColumnHeader5 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader6 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader7 As WinControls.ListView.ContainerColumnHeader

End Class
