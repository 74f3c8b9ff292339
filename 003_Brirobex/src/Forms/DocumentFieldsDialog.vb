Imports System.Data.SqlClient

''' <summary>
''' Shared dialog that corrects some columns of one document header (DOCUMENTO_CB, by its code):
''' one text box per column, given values or, when none are given, the stored ones; OK writes them
''' with a parameterised UPDATE. Columns named Data_* are saved as dates (empty = NULL).
''' </summary>
Public Class DocumentFieldsDialog
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Document Codigo: it keys both the SELECT and the UPDATE and is shown in the title.
    ''' </summary>
    Private ReadOnly _codigo As String
    ''' <summary>
    ''' Column names go into the SQL text as given. Index i matches Caixas(i), legendas(i) and
    ''' valores(i).
    ''' </summary>
    Private ReadOnly _colunas As String()
    ''' <summary>
    ''' Text boxes in the same order as _colunas. They are protected so subclasses can read or fill
    ''' them.
    ''' </summary>
    Protected ReadOnly Caixas As New List(Of TextBox)
    Private WithEvents BtnOK As New Button With {.Text = "OK"}
    ''' <summary>
    ''' Its DialogResult closes the form with Cancel without any handler.
    ''' </summary>
    Private WithEvents BtnCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal titulo As String, ByVal codigo As String, ByVal colunas As String(), ByVal legendas As String(),
                   Optional ByVal valores As String() = Nothing, Optional ByVal multilinha As Boolean = False)
        _codigo = codigo
        _colunas = colunas
        Text = titulo & " - " & codigo
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent

        Dim y As Integer = 8
        ' legendas, and valores when given, must have at least as many items as colunas, or
        ' indexing throws.
        For i As Integer = 0 To colunas.Length - 1
            Controls.Add(New Label With {.Text = legendas(i), .Location = New Point(8, y + 3), .AutoSize = True})
            Dim caixa As New TextBox With {.Location = New Point(140, y), .Width = 300, .Multiline = multilinha}
            ' Multiline boxes are 120 high, and y moves down by each box's height plus 6, so the
            ' buttons and ClientSize follow the boxes.
            If multilinha Then caixa.Height = 120 : caixa.ScrollBars = ScrollBars.Vertical
            If valores IsNot Nothing Then caixa.Text = valores(i)
            Controls.Add(caixa)
            Caixas.Add(caixa)
            y += caixa.Height + 6
        Next
        BtnOK.Location = New Point(284, y + 4)
        BtnCancelar.Location = New Point(365, y + 4)
        Controls.Add(BtnOK)
        Controls.Add(BtnCancelar)
        ClientSize = New Size(450, y + 36)
        ' With multiline boxes there is no AcceptButton, so Enter adds a line in the box instead
        ' of pressing OK.
        AcceptButton = If(multilinha, Nothing, BtnOK)
        CancelButton = BtnCancelar
        ' Stored values are read only when the caller gave none, so given values win.
        If valores Is Nothing Then Carregar()
    End Sub

    ''' <summary>
    ''' Reads the first row with this Codigo, column by position in _colunas order. If no row
    ''' matches, the boxes stay empty. On an error a message is shown and the boxes keep their text.
    ''' </summary>
    Private Sub Carregar()
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Dim cmd As New SqlCommand("SELECT " & String.Join(", ", _colunas) & " FROM DOCUMENTO_CB WHERE Codigo = @Codigo", cn)
                cmd.Parameters.AddWithValue("@Codigo", _codigo)
                cn.Open()
                Using dr As SqlDataReader = cmd.ExecuteReader()
                    If dr.Read() Then
                        For i As Integer = 0 To _colunas.Length - 1
                            ' Convert.ToString turns DBNull into an empty string.
                            Caixas(i).Text = Convert.ToString(dr(i))
                        Next
                    End If
                End Using
            End Using
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao carregar dados do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Dim cmd As New SqlCommand(String.Empty, cn)
                Dim sets As New List(Of String)
                For i As Integer = 0 To _colunas.Length - 1
                    Dim valor As Object = Caixas(i).Text
                    ' Data_ columns get a Date when IsDate accepts the text; otherwise they get
                    ' DBNull. So an empty box, or text such as "abc", saves NULL. Other columns
                    ' are sent as strings, and an empty box stays an empty string.
                    If _colunas(i).StartsWith("Data_") Then valor = If(IsDate(Caixas(i).Text), CObj(CDate(Caixas(i).Text)), DBNull.Value)
                    cmd.Parameters.AddWithValue("@p" & i, valor)
                    ' Parameters are named @p0, @p1 and so on by column index, matching the SET
                    ' list.
                    sets.Add(_colunas(i) & " = @p" & i)
                Next
                ' Updates every header with this Codigo. If none matches, nothing changes and the
                ' dialog still closes with OK.
                cmd.CommandText = "UPDATE DOCUMENTO_CB SET " & String.Join(", ", sets) & " WHERE Codigo = @Codigo"
                cmd.Parameters.AddWithValue("@Codigo", _codigo)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar dados do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' On failure the dialog stays open with its text, so the user can retry or cancel.
            Exit Sub
        End Try
        DialogResult = DialogResult.OK
        Close()
    End Sub

End Class
