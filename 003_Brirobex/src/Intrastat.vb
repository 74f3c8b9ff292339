' Declares, as a designer-generated partial class, a window built on the DotNetBar Office2007Form
' base. It holds start and end date pickers, a combo box, check boxes, two data grids, a typed
' dataset with its binding sources and table adapters, toolstrips with a text box, dropdown and
' print button, and text boxes for totals. WithEvents on each control field lets Handles clauses
' anywhere in the class bind to that control's events. The constructor builds the controls, and
' Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Intrastat
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DtpData_Inicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpData_Fim As System.Windows.Forms.DateTimePicker
    Friend WithEvents GbConsulta As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ResumoVendasDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BrirobexDataSet As Brirobex.BrirobexDataset
    Friend WithEvents LOTES_LNBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DOCUMENTO_CBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DOCUMENTO_CBTableAdapter As Brirobex.BrirobexDatasetTableAdapters.DOCUMENTO_CBTableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    ''' <summary>
    ''' Panel1 is Private, unlike the other controls, which are Friend, so other code in the
    ''' assembly cannot reach it through this form.
    ''' </summary>
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CLIENTESTableAdapter As Brirobex.BrirobexDatasetTableAdapters.CLIENTESTableAdapter
    Friend WithEvents FiltroDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CLIENTESBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CódigoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodigoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomeClienteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtValor_Total As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txtm2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPC As System.Windows.Forms.CheckBox
    Friend WithEvents chkVT As System.Windows.Forms.CheckBox
    Friend WithEvents chkVD As System.Windows.Forms.CheckBox
    Friend WithEvents chkVS As System.Windows.Forms.CheckBox
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtUn As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Fields declared with Dim at class level are Private, and these strings stay Nothing until
    ''' something assigns them, so code that reads them first must allow for that.
    ''' </summary>
    Dim Filtro As String
    Dim Filtro_Nome As String
    Dim Select_Por_Data As String
    Dim Select_Por_Vendedor As String
    Dim Select_Por_Cliente As String
    Dim Tipos_Doc As String
    ''' <summary>
    ''' An upper bound of 10 gives 11 slots, indices 0 through 10.
    ''' </summary>
    Dim Total_Consulta(10) As Consulta
    Dim Str_Adapt As String
    Dim Str_Adapt_1 As String
    Dim Str_Adapt_2 As String
    Dim Str_Adapt_3 As String
    Dim Str_Adapt_4 As String

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents control field is set before any
    ''' handler or later code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso skips the call when the container was never created. When disposing is
            ' False, the call comes from a finalizer, where managed components must not be
            ' touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form still releases its own resources even if
            ' disposing a component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
