Imports Brirobex.Model

' The control fields that Codigos_Externos_Cliente.Designer.vb creates (its declarations are not in
' that file), the designer's Dispose, and the constructor and load that DocumentosController calls:
' New Codigos_Externos_Cliente("Pick", customer code), then ShowDialog and Cod_AutoTextBox / dgvCodigos.
Partial Public Class Codigos_Externos_Cliente
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>"Pick" when a document picks one of the customer's codes; anything else edits them.</summary>
    Private Modo As String

    ''' <summary>
    ''' The constructor stores only the mode and the customer code; nothing is read from the
    ''' database until Load runs, which a form does just before it is first shown, so the caller can
    ''' construct the form and then call ShowDialog.
    ''' </summary>
    Public Sub New(ByVal modo As String, ByVal codCliente As String)
        InitializeComponent()
        ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
        Follow(Me, CODIGOS_EXTERNOS_CLIENTE_CBBindingSource, CODIGOS_EXTERNOS_CLIENTE_LNBindingSource, "CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN")
        ' Visual Basic names are case-insensitive, so the parameter modo hides the field Modo, and
        ' Me. is needed to reach the field; the same holds for CodCliente on the next line.
        Me.Modo = modo
        Me.CodCliente = codCliente
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when disposing the components throws, so
        ' the form's own handles are still released.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the customer's external codes (header and composition) and marks which have a DXF drawing.
    ''' </summary>
    Private Sub Codigos_Externos_Cliente_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ToolStripTextBoxes.Widen(Me)
        BoundControls.Track(Me)
        ' A new context is built from the connection string in the settings on each load and
        ' opened at once, before any of the data below is read.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
        _modelContext.Open()
        ' The glass and spacer boxes list the articles, the composition's work box the works of the
        ' customer's price table (as Documentos looks them up); each box its own view.
        Using produtos As New BrirobexDatasetTableAdapters.PRODUTOSTableAdapter()
            ' PRODUTOS is filled once and shared by all five article boxes in the loop below.
            produtos.Fill(Me.BrirobexDataset.PRODUTOS)
        End Using
        For Each combo As ComboBox In New ComboBox() {Cod_ProdComboBox, CX1ComboBox, Cod_Prod_2ComboBox, CX2ComboBox, Cod_Prod_3ComboBox}
            ' Each box gets its own DataView because controls bound to the same list share one
            ' current position, so choosing an article in one box would move the others too.
            combo.DataSource = New DataView(Me.BrirobexDataset.PRODUTOS)
            combo.DisplayMember = "Codigo"
            combo.ValueMember = "Codigo"
        Next
        Dim trabalhos As New DataTable
        ' The inner SELECT finds the price table of the customer whose Codigo_Manual matches, and
        ' the outer one lists that table's distinct work codes; when no customer matches, the
        ' comparison with NULL keeps every row out and the box is empty.
        Using adapter As New SqlClient.SqlDataAdapter("SELECT DISTINCT Codigo FROM NEW_TRANSFORM_CB WHERE ID_TB_Precos = (SELECT Tb_Precos FROM CLIENTES WHERE Codigo_Manual = @Cliente) ORDER BY Codigo", My.Settings.BrirobexConnectionString)
            ' A Nothing customer code is sent as an empty string, so the parameter always carries
            ' a value.
            adapter.SelectCommand.Parameters.AddWithValue("@Cliente", If(CodCliente, ""))
            adapter.Fill(trabalhos)
        End Using
        Cod_WorkComboBox.DataSource = trabalhos
        Cod_WorkComboBox.DisplayMember = "Codigo"
        Cod_WorkComboBox.ValueMember = "Codigo"
        ' The calculation modes before the codes, so the box shows each code's mode.
        Me.MODO_CALCULOTableAdapter.Fill(Me.BrirobexDataset.MODO_CALCULO)
        ' Headers are filled before their composition lines, the parent-then-child order of the
        ' relation that the constructor's Follow call binds the two lists through.
        Me.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Fill(Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_CB)
        Me.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Fill(Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_LN)
        ' Single quotes in the code are doubled so the code stays one literal inside the filter
        ' expression: a code A'B becomes the filter Cod_Cliente = 'A''B'.
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.Filter = "Cod_Cliente = '" & Replace(If(CodCliente, ""), "'", "''") & "'"
        ' GetDxfStateIds gathers the ids in column DataGridViewTextBoxColumn1 of the grid's rows,
        ' and LoadGridDxfStates marks ColHasDxf for those rows; it runs after the filter is set,
        ' last in the load.
        LoadGridDxfStates(dgvCodigos.Rows, "DataGridViewTextBoxColumn1", "ColHasDxf", GetDxfStateIds(dgvCodigos.Rows, "DataGridViewTextBoxColumn1"))
    End Sub

    ''' <summary>In pick mode a double-clicked code is the one chosen; otherwise it is edited.</summary>
    Private Sub dgvCodigos_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCodigos.CellDoubleClick
        ' RowIndex is -1 for the column header row, so a double-click there does nothing; on a
        ' modal form, setting DialogResult closes it, and the caller then reads the chosen code
        ' from the form.
        If Modo = "Pick" AndAlso e.RowIndex >= 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ElseIf e.RowIndex >= 0 Then
            ' Outside pick mode the same double-click opens the row for editing instead of closing
            ' the form.
            Edita(True)
        End If
    End Sub

    ''' <summary>Cancelar drops what was typed since the last Gravar: codes and composition lines.</summary>
    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        ' CancelEdit first ends the edit still pending on the current row of each list;
        ' RejectChanges then returns every row to its last accepted state, removing added rows and
        ' restoring changed or deleted ones, lines before the headers they belong to.
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.CancelEdit()
        Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource.CancelEdit()
        Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_LN.RejectChanges()
        Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_CB.RejectChanges()
        MostraLista()
        Edita(False)
        ' In pick mode a cancel also closes the dialog with Cancel, so the caller takes no code.
        If Modo = "Pick" Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' WithEvents on these fields is what lets the Handles clauses in this class attach to the
    ''' controls' events.
    ''' </summary>
    Friend WithEvents CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents CODIGOS_EXTERNOS_CLIENTE_CBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BrirobexDataset As Brirobex.BrirobexDataset
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnApagaCodExterno As System.Windows.Forms.ToolStripButton
    Friend WithEvents CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Cod_ClienteTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Cod_ExternoTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents QuantTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Med_XTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Med_YTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents dgvCodigos As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents CodExternoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodProdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MedXDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MedYDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Preco_Manual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHasDxf As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LastInvoice As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents LastInvoiceQuantity As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents LastInvoiceUnitValue As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents LastInvoicesQuantity As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents LastInvoicesValue As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dgvComposicoes As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents CodWorkDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NAltDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NLargDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cod_Auto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODIGOS_EXTERNOS_CLIENTE_LNBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NVidroNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cod_WorkComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAdicionarComposto As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnApagarComposto As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGravarComposto As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelarComposto As System.Windows.Forms.ToolStripButton
    Friend WithEvents NLargNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents NAltNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cod_AutoTextBox1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Codigo_CBTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents QuantTextBox1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Cod_ProdComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TipoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CX1ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Cod_Prod_2ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CX2ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Cod_Prod_3ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ChkPrecoManual As System.Windows.Forms.CheckBox
    Friend WithEvents GrpPrecoManual As System.Windows.Forms.GroupBox
    Friend WithEvents Desconto_3TextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Desconto_2TextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Desconto_1TextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MdCalcComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MODO_CALCULOBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AgravamentosCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtPrecoManual As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents txtFind As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BtnOperations As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnPriceAdjustmentByGlassType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnReportsPrice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnDxf As System.Windows.Forms.Button
    ''' <summary>
    ''' The table adapters fill BrirobexDataset in Load; MODO_CALCULO is filled before the codes so
    ''' each code's calculation mode can be shown.
    ''' </summary>
    Friend WithEvents CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter As Brirobex.BrirobexDatasetTableAdapters.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter As Brirobex.BrirobexDatasetTableAdapters.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter
    Friend WithEvents MODO_CALCULOTableAdapter As Brirobex.BrirobexDatasetTableAdapters.MODO_CALCULOTableAdapter
    Friend WithEvents GrpVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents VMed_XTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents VMed_YTextBox As DevComponents.DotNetBar.Controls.TextBoxX

End Class
