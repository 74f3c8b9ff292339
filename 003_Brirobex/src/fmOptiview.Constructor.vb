' Builds the lot-optimisation form. It stores the optional lot code, creates the designer
' components, and links each child binding source to a parent binding source through a named
' relation. It then reads once from the database whether DXF output is enabled. The fields hold
' the drawing and printing state for the form's other parts: sheet and cut counters, fonts, pens
' and fixed-size record arrays.
Imports System.Data.SqlClient
Imports FensaRia
Imports System.Drawing.Printing
Imports System
Imports System.Drawing
Imports DevComponents.DotNetBar
Imports FensaRia.FensaRia
Imports System.Math
Imports System.Data
Imports DevComponents.DotNetBar.SuperGrid
Imports Brirobex.Relatorios


Partial Public Class fmOptiview
   Inherits System.Windows.Forms.Form

   Public Sub New(Optional CodLote As String = "")
      ' The lot code is stored before InitializeComponent, so it is already set while the designer
      ' code runs.
      CodeLoteV = CodLote
      InitializeComponent()
      ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
      Follow(Me, OptimizacoesBindingSource, SheetInfoBindingSource, "FK_SheetInfo_Optimizacoes")
      Follow(Me, SheetInfoBindingSource, PieceBindingSource, "FK_Piece_Optimizacoes")
      Follow(Me, SheetInfoBindingSource, WasteBindingSource, "FK_Waste_SheetInfo")
      Follow(Me, SheetInfoBindingSource, CutBindingSource, "FK_Cut_SheetInfo")

      ' Add any initialization after the InitializeComponent() call.

      _configuracoesHasDxf = GetConfiguracoesHasDxf()
   End Sub

   Private Current_X As Integer = 0
   Private Previous_X As Integer = 0
   Private X_em_X_Passa_Chapa As Boolean = False

   ''' <summary>
   ''' Pens.Black is a shared system pen, so this field must never be disposed or have its
   ''' properties changed.
   ''' </summary>
   Dim myPen As Pen = Pens.Black
   ''' <summary>
   ''' VB array bounds are upper indexes, so this holds two elements (0 and 1). Likewise,
   ''' linhas(500) holds 501 elements.
   ''' </summary>
   Private Pieces(1) As Piece
   Private BladeWidth As Integer = 0
   Private OptimLevel As Integer = 50
   Private RandSeed As Integer = 1
   Private curentSheet As Integer = 0
   Private hasImaginaryX As Boolean = False
   Private RendimentoGlobal As Double = 0
   Dim F As New Font("Arial", 7, FontStyle.Regular)
   Dim FMedidas As New Font("Arial", 6, FontStyle.Regular)
   Dim linhas(500) As Principal.Linhas_Lote
   Dim Chapa_Actual As Integer = 0
   Dim Chapa_Espessura As Integer = 0
   Dim Chapa_Altura As Integer = 0
   Dim Chapa_Largura As Integer = 0
   Dim Chapa_CodChapa As String = String.Empty
   Dim form_load As Boolean = True

   Dim Lpedidos(10000) As FensaRia.FensaRia.Pedidos
   Dim File_N_Dat(500) As FensaRia.FensaRia.Exportar_File_N_Dat
   Dim File_Linhas_Dat(500) As FensaRia.FensaRia.Exportar_File_Linhas_Dat
   Dim File_Struct(1000) As Struct_CNC
   Dim Corte_Actual As Integer = 0

   Dim PosVidroFont As System.Drawing.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular)
   ''' <summary>
   ''' If BankGothic Md BT is not installed, GDI+ substitutes a default family instead of throwing.
   ''' </summary>
   Dim HeadFont As System.Drawing.Font = New System.Drawing.Font("BankGothic Md BT", 18.0!, System.Drawing.FontStyle.Bold)
   Dim SubTitleFont As System.Drawing.Font = New System.Drawing.Font("BankGothic Md BT", 14.0!, System.Drawing.FontStyle.Regular)
   Dim TitleFont As System.Drawing.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular)
   Dim Titulo As System.Drawing.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
   Dim NVidroFont As System.Drawing.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
   Dim TabelaVidrosFont As System.Drawing.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)
   Dim TabelaTitleFont As System.Drawing.Font = New System.Drawing.Font("BankGothic Md BT", 11.0!, System.Drawing.FontStyle.Regular)

   ''' <summary>
   ''' A width of 0 draws one device pixel wide at any zoom or scale transform.
   ''' </summary>
   Dim MyPenBlue As Pen = New Pen(Color.Blue, 0)
   Dim MyPenRed As Pen = New Pen(Color.Red, 0)
   Dim MyPenBlack As Pen = New Pen(Color.Black, 0)

   Dim inf_chapa(500) As FensaRia.FensaRia.InfoChapa
   Dim inf_vidros(10000) As InfoVidros
   Dim numch As Integer = 0

   Dim MrgX As Integer = 25
   Dim MrgY As Integer = 100
   Dim CNC_Dados(500) As FensaRia.FensaRia.Estrutura_Cnc
   Dim DadosPiece2(500) As FensaRia.FensaRia.Piece2
   Dim CNC_Dados_Numeric(500) As Estrutura_Cnc2

   Private _configuracoesHasDxf As Boolean = False
   ''' <summary>
   ''' Returns the first row's hasDxf value, treating NULL as True. If the table has no rows, the
   ''' scalar is Nothing and CBool gives False. Any exception is swallowed, so a failed connection
   ''' or query also yields False.
   ''' </summary>
   Private Function GetConfiguracoesHasDxf() As Boolean

      Dim con As SqlConnection = Nothing
      Dim _return As Boolean = False

      Dim strConexao As String = My.Settings.BrirobexConnectionString
      Try
         con = New SqlConnection(strConexao)
         Dim cmd As New SqlCommand
         cmd.CommandType = CommandType.Text
         cmd.CommandText = "SELECT TOP 1 ISNULL(hasDxf, 1) FROM configuracoes"
         cmd.Connection = con

         con.Open()
         _return = CBool(cmd.ExecuteScalar())

      Catch ex As Exception

      Finally
         ' Closing in Finally releases the connection on both success and failure.
         If con IsNot Nothing Then con.Close()
      End Try

      Return _return

   End Function

   ''' <summary>
   ''' Two-element arrays (indexes 0 and 1), in the same way as Pieces.
   ''' </summary>
   Dim LinhasVidros(1) As Total_Vidros
   Dim InfoLinhasVidros(1) As InfoTotal_Vidros

End Class
