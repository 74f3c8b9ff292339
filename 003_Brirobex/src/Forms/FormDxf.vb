Imports System.Data.SqlClient

''' <summary>
''' DXF drawing of a document line: shows the line's stored drawing (DxfDraw / DxfDrawDetail) on the
''' project's canvas, fitted to the window. "Remover" marks it deleted (not on issued documents);
''' Documentos then deletes it, or saves it against the line it sets in Id, when the line is saved.
''' </summary>
Public Class FormDxf
    Inherits DevComponents.DotNetBar.Office2007Form

    Public ReadOnly BrirobexDXFCanvas As New BrirobexDXF.BrirobexDXFCanvas With {.Dock = DockStyle.Fill}
    Private ReadOnly Barra As New ToolStrip With {.Dock = DockStyle.Top}
    Private WithEvents BtnRemover As New ToolStripButton("Remover")
    Private WithEvents BtnFechar As New ToolStripButton("Fechar")

    Private ReadOnly _documento As Documentos
    Private ReadOnly _lnAutoCode As Long
    Private ReadOnly _hasDraw As Boolean
    Private ReadOnly _docIssued As Boolean

    ''' <summary>
    ''' True once the user removed the drawing.
    ''' </summary>
    Public Property IsDeleted As Boolean

    ''' <summary>
    ''' The document line the drawing belongs to (the drawing's Id).
    ''' </summary>
    Public Property Id As Long
        Get
            Return If(BrirobexDXFCanvas.DxfDraw Is Nothing, _lnAutoCode, BrirobexDXFCanvas.DxfDraw.Id)
        End Get
        Set(ByVal value As Long)
            If BrirobexDXFCanvas.DxfDraw IsNot Nothing Then BrirobexDXFCanvas.DxfDraw.Id = value
        End Set
    End Property

    Public Sub New(ByVal documento As Documentos, ByVal lnAutoCode As Long, ByVal docCode As String, ByVal hasDraw As Boolean,
                   ByVal docIssued As Boolean, ByVal drawNameIn As String, ByVal drawNameOut As String)
        _documento = documento
        _lnAutoCode = lnAutoCode
        _hasDraw = hasDraw
        _docIssued = docIssued
        Text = "DXF - " & docCode & If(lnAutoCode > 0, " / " & lnAutoCode, "")
        Size = New Size(700, 600)
        BrirobexDXFCanvas.SqlConnection = New SqlConnection(My.Settings.BrirobexConnectionString)
        Barra.Items.AddRange(New ToolStripItem() {BtnRemover, BtnFechar})
        BtnRemover.Enabled = hasDraw AndAlso Not docIssued
        Controls.Add(BrirobexDXFCanvas)
        Controls.Add(Barra)
    End Sub

    Private Sub FormDxf_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not _hasDraw OrElse _lnAutoCode <= 0 Then Exit Sub
        If Not BrirobexDXFCanvas.loadDatabase(_lnAutoCode, "Default Machine", "C"c, "M"c, 1, 1, False) Then
            BrirobexComponents.MessageBox.Show("Erro ao ler DXF!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub BtnRemover_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRemover.Click
        IsDeleted = True
        BrirobexDXFCanvas.Visible = False
        BtnRemover.Enabled = False
    End Sub

    Private Sub BtnFechar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFechar.Click
        Hide()
    End Sub

End Class
