' Declares the controls and form-wide state of the Optimizacao form, a DotNetBar Office2007Form
' whose class is split across partial files. The grids, table adapters, binding sources, toolstrip
' items and print documents are held as WithEvents fields, so event handlers anywhere in the class
' can bind to them with Handles clauses. The long block of Dim fields is class-level state, so
' values persist between method calls and event handlers instead of being reset each time. The
' ModelContext field at the end links the form to the Brirobex.Model types.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Math
Imports System.Text
Imports System.Data.OleDb
Imports Brirobex.Model


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so Handles clauses can attach handlers; assigning a new control to the
    ''' field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents View_MaquinasDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnBack As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Two instances of the project's PrntDoc type, each WithEvents, so each can have its own
    ''' handlers for the events it raises.
    ''' </summary>
    Friend WithEvents PrntDoc2 As PrntDoc
    Friend WithEvents PrntDoc3 As PrntDoc
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PastaOPT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MComunicacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxChapaX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxChapaY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NNiveis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PosicaoChapa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Corte_Maximo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tstMaquina As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TxtCnc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Typed-dataset table adapter paired with a BindingSource; the adapter's Fill and Update
    ''' methods move rows between the database and the dataset's DataTable for LOTES_TEMP_LN.
    ''' </summary>
    Friend WithEvents LOTES_TEMP_LNBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LOTES_TEMP_LNTableAdapter As Brirobex.BrirobexDatasetTableAdapters.LOTES_TEMP_LNTableAdapter
    Friend WithEvents LOTES_TEMP_LNDataGridView As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The _tmp and _Tmp suffixes keep these column fields distinct from the Cod_Auto, Cod_OP,
    ''' Med_X and similar columns declared below, because every field in the class needs its own
    ''' name.
    ''' </summary>
    Friend WithEvents Cod_Lote_tmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cod_auto_tmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cod_op_Tmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cod_Linha_tmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Med_x_tmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Med_Y_Tmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantVD_tmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodForma_Tmp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtCod_Forn As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A second adapter and binding source pair, this one for the LOTES_CB table of the same typed
    ''' dataset.
    ''' </summary>
    Friend WithEvents LOTES_CBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LOTES_CBTableAdapter As Brirobex.BrirobexDatasetTableAdapters.LOTES_CBTableAdapter
    Friend WithEvents DGSubMoldes As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSaveImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cod_Auto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cod_OP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cod_Linha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Med_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Med_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantVD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodForma As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prior As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A text box hosted in a ToolStrip, not a standalone TextBox; its Text is read and set the
    ''' same way.
    ''' </summary>
    Friend WithEvents TxtExportDebug As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Descricao As DataGridViewTextBoxColumn
    Friend WithEvents LowE As DataGridViewCheckBoxColumn
    Friend WithEvents Cod_Produto As DataGridViewTextBoxColumn
    Friend WithEvents Medida_X As DataGridViewTextBoxColumn
    Friend WithEvents Medida_Y As DataGridViewTextBoxColumn
    Friend WithEvents QuantCHP As DataGridViewTextBoxColumn
    Friend WithEvents Existen_Dispon As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents Espessura As DataGridViewTextBoxColumn
    Friend WithEvents TarjaX As DataGridViewTextBoxColumn
    Friend WithEvents TarjaY As DataGridViewTextBoxColumn
    Friend WithEvents TarjaX2 As DataGridViewTextBoxColumn
    Friend WithEvents TarjaY2 As DataGridViewTextBoxColumn
    Friend WithEvents Distancia_Min As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents Desperdicio As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents Prioritario As DataGridViewTextBoxColumn
    Friend WithEvents Picked As DataGridViewCheckBoxColumn

    ''' <summary>
    ''' Win32 PathFileExistsA returns nonzero when the file or directory exists and 0 otherwise.
    ''' Test the result against 0, not True: Win32 TRUE is 1 while VB True is -1. Because the ANSI
    ''' entry point is used, the path is marshalled through the system code page, so characters
    ''' outside that code page may not survive.
    ''' </summary>
    Private Declare Function PathFileExists Lib "shlwapi.dll" Alias "PathFileExistsA" (ByVal pszPath As String) As Integer
    Friend WithEvents demandGrid As DataGridView
    Friend WithEvents repositoryGrid As DataGridView


#Region "Declarações"
    ''' <summary>
    ''' Dim at class level declares Private fields, visible to every member of Optimizacao across
    ''' its partial files but not to other classes.
    ''' </summary>
    Dim Tipo_Optimize As String
    ''' <summary>
    ''' Unlike the fields around it, this one is Public and can be read or replaced from outside the
    ''' form.
    ''' </summary>
    Public bmp As Image
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until a ReDim or an assignment; indexing it
    ''' before then throws NullReferenceException.
    ''' </summary>
    Dim ListaDeChapas() As Integer
    ''' <summary>
    ''' SizeF fields start as SizeF.Empty, with width and height both 0.
    ''' </summary>
    Dim text_size As SizeF
    Dim text_size2 As SizeF
    'variables used to create differente arrows'
    Dim iteration As Integer
    ''' <summary>
    ''' A Short holds only -32768 to 32767; with VB's default overflow checking, assigning a larger
    ''' Integer throws OverflowException.
    ''' </summary>
    Dim rez As Short
    Dim tx As Integer
    Dim ty As Integer
    Dim bx As Integer
    Dim by As Integer
    Dim thick As Integer
    Dim dem_Index As Integer
    Dim rotated As Integer
    Dim dem_ID As Integer
    Dim rep_ID As Integer
    Dim rep_Index As Integer
    Dim priority As Integer
    Dim NoCuttings As Integer
    Dim NoWastes As Integer
    Dim NoPieces As Integer
    Dim i As Integer
    Dim NoSheets As Integer
    Dim NoUsedSheets As Integer
    Dim NossoCnc As String
    Dim RecX As Integer
    Dim RecY As Integer
    Dim RecWidth As Integer
    Dim RecHeight As Integer
    ''' <summary>
    ''' Being a field rather than a local, this value persists between calls and is shared by any
    ''' methods that use it.
    ''' </summary>
    Dim temp As Integer
    Dim val_Cod_Linha As String
    Dim val_C_planoPedido As String
    Dim val_C_Descricao As String
    Dim val_C_Data As String
    Dim val_n_linhas As Integer
    Dim Limpa_Moldes As Integer
    Dim NoCuttings_Valores As Integer
    Dim Num_Cortes As Integer
    Dim Contador_File_N_Dat As Integer
    Dim Chapa_With As Integer
    Dim Chapa_Height As Integer
    Dim NumberStages As Integer
    ''' <summary>
    ''' Boolean fields start as False until a method sets them.
    ''' </summary>
    Dim Forca_Vertical As Boolean
    Dim Forca_Horizontal As Boolean
    Dim Maq_Esquerda As Boolean
    Dim Mostra_Medidas As Boolean
    Dim Mostra_Posicao As Boolean
    Dim Mostra_OP As Boolean
    Dim Mostra_Numeracao As Boolean
    Dim Permitir_Z_cut As Boolean
    Dim Forcar_Tamanho As Boolean
    Dim MostraQtd As Boolean
    Dim MostraFimPedido As Boolean
    Dim vidroID As Integer
    Dim L As Integer
    Dim W As Integer
    Dim u As Integer
    Dim rot As Integer
    Dim external_ID As Integer
    Dim Chapa_X As Integer
    Dim Chapa_Y As Integer
    ''' <summary>
    ''' Integer fields start at 0, so a dimension read before assignment is zero.
    ''' </summary>
    Dim Max_Chapa_X As Integer
    Dim Max_Chapa_Y As Integer
    Dim j As Integer
    Dim Level As Integer
    Dim Tarja As Integer
    Dim Distancia_Minima As Integer
    Dim Total_Chapas As Integer
    Dim Chapa As Integer
    Dim TotalVidros As Integer
    ''' <summary>
    ''' String fields start as Nothing. The &amp; operator treats Nothing as empty, but calling a
    ''' member such as Length on it throws.
    ''' </summary>
    Dim CodLoteData As String
    Dim CodLote As String
    Dim texta_num_CNC As Integer
    Dim filePath As String
    Dim filePath2 As String
    ''' <summary>
    ''' Starts as False, like the other Boolean fields.
    ''' </summary>
    Dim optimi As Boolean
    'string para colocar o tipo de visualização do desenho - normal ou Baseado no código
    Dim TipoVD As String

#End Region

    ''' <summary>
    ''' Holds a ModelContext from the imported Brirobex.Model namespace. It is Nothing until
    ''' assigned, so any use must come after that assignment.
    ''' </summary>
    Private _modelContext As ModelContext
End Class
