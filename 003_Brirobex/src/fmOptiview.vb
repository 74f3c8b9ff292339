' Declares the designer-managed side of a Windows Forms window that shows data from a typed
' dataset. The dataset tables Optimizacoes, SheetInfo, Piece, Waste, Cut and LOTES_LN each get a
' table adapter, a binding source and a DataGridView. The window also has a picture box, a waste
' list box, labels, a toolbar of navigation and action buttons, a timer and a save-file dialog. A
' block of private fields holds counters, coordinates, colors and Boolean display flags that the
' form's methods share for the life of the instance. Dispose releases the designer component
' container and then hands off to the base Form.
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports FensaRia.FensaRia
Imports FensaRia
Imports System.Drawing.Printing
Imports System.Data.Common
Imports BrirobexComponents
Imports System.ComponentModel
Imports System.Windows.Forms.ComponentModel.Com2Interop

Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form's cleanup still runs even if disposing the
        ' component container throws.
        Try
            ' disposing is False when the call comes from the finalizer, so managed components are
            ' skipped in that case. components stays Nothing if the designer never created a
            ' container, and the IsNot check guards against that.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Putting this in Finally means the window handle and child controls are released on
            ' every path out of the method.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on form methods bind to this field's events. If the field is
    ''' assigned a new object, those handlers move to the new object automatically.
    ''' </summary>
    Friend WithEvents BrirobexDataset As Brirobex.BrirobexDataset
    Friend WithEvents OptimizacoesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OptimizacoesTableAdapter As Brirobex.BrirobexDatasetTableAdapters.OptimizacoesTableAdapter
    ''' <summary>
    ''' In typed datasets, a TableAdapterManager can push pending changes from several table
    ''' adapters to the database in one ordered call.
    ''' </summary>
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents SheetInfoTableAdapter As Brirobex.BrirobexDatasetTableAdapters.SheetInfoTableAdapter
    ''' <summary>
    ''' The grids below are typed as plain DataGridView, so their contents come from whatever data
    ''' source they are bound to at runtime.
    ''' </summary>
    Friend WithEvents OptimizacoesDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SheetInfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PieceTableAdapter As Brirobex.BrirobexDatasetTableAdapters.PieceTableAdapter
    Friend WithEvents SheetInfoDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents PieceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WasteTableAdapter As Brirobex.BrirobexDatasetTableAdapters.WasteTableAdapter
    Friend WithEvents PieceDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents WasteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CutTableAdapter As Brirobex.BrirobexDatasetTableAdapters.CutTableAdapter
    Friend WithEvents WasteDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CutBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CutDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnFirst As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' PictureBox that can show an Image, such as the one held in the public bmp field further
    ''' down.
    ''' </summary>
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbWaste As System.Windows.Forms.ListBox
    Friend WithEvents txtCnc As System.Windows.Forms.Label
    Friend WithEvents btnPrevious As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLast As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Only this toolbar button keeps its default designer name, so nothing in its name tells you
    ''' what it does.
    ''' </summary>
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridFormaLinha As System.Windows.Forms.DataGridView
    Friend WithEvents SheetInfo_ID_Sheet_Info As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_ID_Lote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_Num As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_lngSheetIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_length As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_width As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_dblCoveredSurface As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_intNoCuttings As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_intNoPieces As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_intNoWastes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_cnc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_EsbX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SheetInfo_EsbY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piece_ID_Piece As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piece_Id_SheetInfo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piece_Num As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piece_TopX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piece_TopY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piece_BottomX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piece_BottomY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piece_DemandIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piece_ExternalIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Waste_Id_Waste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Waste_Num As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Waste_TopX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Waste_TopY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Waste_BottomX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Waste_BottomY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Waste_Id_Sheet_Info As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_ID_Cut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_Num As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_ID_Lote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_Sheet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_TopX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_TopY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_BottomX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_BottomY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_Thickness As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cut_Id_Sheet_Info As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LOTES_LNTableAdapter As Brirobex.BrirobexDatasetTableAdapters.LOTES_LNTableAdapter
    Friend WithEvents LOTES_LNBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LOTES_LNDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lotes_LN_Cod_OP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lotes_LN_Cod_Linha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lotes_LN_Med_X As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lotes_LN_Med_Y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lotes_LN_QuantVD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lotes_LN_CodForma As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Optimizacoes_N_Chapas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnTerminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblchapa As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblLenxWid As System.Windows.Forms.Label
    Friend WithEvents tbUtilizedSurface As System.Windows.Forms.Label
    Friend WithEvents lblProduto As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch these controls
    ''' directly, but a slow handler will freeze the window.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents IdAutoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdLoteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChapaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PecaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CncTXDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CncTYDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CncBXDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CncBYDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The control type comes from WindowsControlLibrary1, not from Windows Forms itself.
    ''' </summary>
    Friend WithEvents RotatingLabel1 As WindowsControlLibrary1.RotatingLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblLote As System.Windows.Forms.Label
    Friend WithEvents BtnExportOpt As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' ShowDialog on a SaveFileDialog returns DialogResult.OK only when the user confirms a file
    ''' name. Code should check that result before using FileName.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

#Region "Declarações"
    ' declaraçoes
    Private CodeLoteV As String
    ''' <summary>
    ''' The array is declared without bounds, so it stays Nothing until it is assigned or ReDim'd.
    ''' Indexing it before that throws NullReferenceException.
    ''' </summary>
    Private SheetInfo_Array() As FensaRia.SheetInfo
    ''' <summary>
    ''' Short holds -32768 to 32767, so counting past 32767 in this field or in rez raises an
    ''' OverflowException when integer overflow checks are on.
    ''' </summary>
    Private iteration As Short
    Private rez As Short
    ''' <summary>
    ''' tx, ty, bx and by are class-level Integers that start at zero. Every method reads and writes
    ''' the same values, so the last writer wins.
    ''' </summary>
    Private tx As Integer
    Private ty As Integer
    Private bx As Integer
    Private by As Integer
    ''' <summary>
    ''' thick, like the following Integer fields, defaults to 0 until some method assigns it.
    ''' </summary>
    Private thick As Integer
    Private dem_Index As Integer
    Private rotated As Integer
    Private dem_ID As Integer
    Private rep_ID As Integer
    Private rep_Index As Integer
    Private priority As Integer
    ''' <summary>
    ''' NoCuttings, NoWastes and NoPieces are Integer counters that start at 0. They are shared
    ''' state, so a method that reads them sees whatever value was set last.
    ''' </summary>
    Private NoCuttings As Integer
    Private NoWastes As Integer
    Private NoPieces As Integer
    ''' <summary>
    ''' SizeF defaults to width and height 0. Code that divides by these sizes before a measurement
    ''' is stored would divide by zero.
    ''' </summary>
    Private text_size As SizeF
    ''' <summary>
    ''' i is a form-level field, not a local. A loop that uses i and calls another method that also
    ''' loops on i would have its counter overwritten.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Like SheetInfo_Array, this array is Nothing until assigned. Both fields have the same
    ''' element type but are separate references.
    ''' </summary>
    Private infoSheet() As FensaRia.SheetInfo
    Private NoSheets As Integer ' no of sheets used
    Private NoUsedSheets As Integer
    ''' <summary>
    ''' Public, unlike the other fields, so code outside the form can read or replace the image it
    ''' holds.
    ''' </summary>
    Public bmp As Image
    ''' <summary>
    ''' String fields default to Nothing, not an empty string. Concatenation treats Nothing as
    ''' empty, but calling an instance method on it throws.
    ''' </summary>
    Private NossoCnc As String

    ''' <summary>
    ''' RecX, RecY, RecWidth and RecHeight are Integers, so any rectangle built from them uses
    ''' whole-unit coordinates.
    ''' </summary>
    Private RecX As Integer
    Private RecY As Integer
    Private RecWidth As Integer
    Private RecHeight As Integer
    Private temp As Integer
    Private text_size2 As SizeF

    ''' <summary>
    ''' These String fields start as Nothing.
    ''' </summary>
    Private val_Cod_Linha As String
    Private val_C_planoPedido As String
    Private val_C_Descricao As String
    Private val_C_Data As String
    ''' <summary>
    ''' val_n_linhas is an Integer that starts at 0, like the counters in the following lines.
    ''' </summary>
    Private val_n_linhas As Integer
    Private Limpa_Moldes As Integer
    Private NoCuttings_Valores As Integer
    Private NoCuttings_CNC As Integer
    Private Num_Cortes As Integer
    Private Contador_File_N_Dat As Integer
    ''' <summary>
    ''' Color is a structure whose default value is Color.Empty. A Color field that is never
    ''' assigned draws as transparent black if used as is.
    ''' </summary>
    Private Cor_Medidas As Color
    Private Cor_OF As Color
    Private Cor_Vidro_Inicio As Color
    Private Cor_Vidro_Fim As Color
    Private Cor_Contador As Color
    Private Cor_Desp_Inicio As Color
    Private Cor_Desp_Fim As Color
    ''' <summary>
    ''' The Boolean fields below all default to False, so every option they control is off until
    ''' code sets it.
    ''' </summary>
    Private Forca_Vertical As Boolean
    Private Forca_Horizontal As Boolean
    Private Maq_Esquerda As Boolean
    Private Mostra_Medidas As Boolean
    Private Mostra_Posicao As Boolean
    Private Mostra_OP As Boolean
    Private Mostra_Numeracao As Boolean
    Private Permitir_Z_cut As Boolean
    Private Forcar_Tamanho As Boolean
    Private MostraQtd As Boolean
    Private MostraFimPedido As Boolean
    ''' <summary>
    ''' vidroID is an Integer that starts at 0 until assigned.
    ''' </summary>
    Private vidroID As Integer
    Private L As Integer
    Private W As Integer
    Private u As Integer
    Private rot As Integer
    Private external_ID As Integer
    ''' <summary>
    ''' Chapa_X, Chapa_Y, Max_Chapa_X and Max_Chapa_Y are Integers, so fractional values assigned to
    ''' them are rounded, with ties going to the nearest even number.
    ''' </summary>
    Private Chapa_X As Integer
    Private Chapa_Y As Integer
    Private Max_Chapa_X As Integer
    Private Max_Chapa_Y As Integer
    ''' <summary>
    ''' j is shared across the form's methods in the same way as i.
    ''' </summary>
    Private j As Integer
    Private Level As Integer
    Private Tarja As Integer
    ''' <summary>
    ''' Distancia_Minima is an Integer that starts at 0 until assigned.
    ''' </summary>
    Private Distancia_Minima As Integer
    ''' <summary>
    ''' Total_Chapas, Chapa and TotalVidros are Integers that start at 0.
    ''' </summary>
    Private Total_Chapas As Integer
    Private Chapa As Integer
    Private TotalVidros As Integer

    ''' <summary>
    ''' CodLoteData and CodLote are Strings that start as Nothing, as does CodeLoteV at the top of
    ''' the region.
    ''' </summary>
    Private CodLoteData As String
    Private CodLote As String
    ''' <summary>
    ''' texta_num_CNC is an Integer that starts at 0.
    ''' </summary>
    Private texta_num_CNC As Integer
#End Region
End Class
