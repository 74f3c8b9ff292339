' Lets the user attach one file to a deposit document, or browse the files already stored for it,
' in a single table keyed by the document id given to the constructor. The mode string decides
' which way the form runs. In "Consulta" mode, stored pictures go into DataGridView1 and are
' decoded into PictureBox1, where a slider zooms them. The pdf, txt, doc and xls attachments go
' into DataGridView2 and are written to disk and opened through the shell. Any other mode shows
' the picking panel instead. There, drag and drop or an open dialog sets Ficheiro and Extension,
' and Button2_Click inserts one row from them. The toolbar deletes one item or prints the selected
' pictures through a FastReport report.
Imports System.Data.SqlClient
Imports System.IO
Public Class Imagens_Taloes_Deposito

    ''' <summary>
    ''' Mode chosen by the caller; only the value "Consulta" is tested, in the Load handler, and
    ''' anything else means attach mode.
    ''' </summary>
    Dim Abertura As String
    Dim Documento As String

    ''' <summary>
    ''' Bare file name of the chosen file, stored in the FICHEIRO column and used later to look the
    ''' picture up again.
    ''' </summary>
    Dim Ficheiro As String
    ''' <summary>
    ''' Extension of the chosen file including the dot, e.g. ".png"; it picks both the preview and
    ''' the way Button2_Click obtains the bytes, and is stored as FileType.
    ''' </summary>
    Dim Extension As String = String.Empty

    ''' <summary>
    ''' Slider position at the last resize, so Slider1_ValueChanged can tell whether the slider
    ''' moved up or down.
    ''' </summary>
    Dim OldValue As Integer = 0
    ''' <summary>
    ''' The fields are set before InitializeComponent, so they are already filled when the Load
    ''' handler reads them.
    ''' </summary>
    Public Sub New(ByVal strAbertura As String, ByVal strDocumento As String)
        Abertura = strAbertura
        Documento = strDocumento
        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
    End Sub




    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter

        ' Only file drops are accepted; without the Copy effect the DragDrop event is not raised.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            Return
        End If

    End Sub


    ' The dropped file is shown in the text box
    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

        ' Several files may be dropped at once, but only the first path is used.
        Dim arrFile As String() = e.Data.GetData(DataFormats.FileDrop)

        TextBox1.Text = arrFile(0)

        PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

        ' Keeps the text after the last backslash: "C:\docs\talao.png" gives "talao.png". With no
        ' backslash, LastIndexOf returns -1 and the whole text is kept.
        Ficheiro = TextBox1.Text.Substring(TextBox1.Text.LastIndexOf("\") + 1, TextBox1.Text.Length - TextBox1.Text.LastIndexOf("\") - 1)
        Dim Ficheiroteste As String = LTrim(RTrim(TextBox1.Text))
        Extension = System.IO.Path.GetExtension(Ficheiroteste)

        Select Case Extension

            ' The match is case sensitive, so only the all-lower and all-upper spellings count as
            ' pictures; ".Jpg" falls to Case Else and is stored as a plain file.
            Case ".bmp", ".jpg", ".jpeg", ".gif", ".png", ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
                ' The file is read into memory, so it is not kept open, and the previous picture is
                ' released.
                Dim oldImage As Image = PictureBox1.BackgroundImage
                ' A picture file is decoded for the preview, and Button2_Click later saves this
                ' preview image rather than the file.
                PictureBox1.BackgroundImage = Image.FromStream(New MemoryStream(IO.File.ReadAllBytes(TextBox1.Text)))
                If oldImage IsNot Nothing Then oldImage.Dispose()

            Case Else
                ' Non-picture files get a fixed placeholder, since they cannot be previewed.
                PictureBox1.BackgroundImage = My.Resources.myfiles

        End Select

    End Sub


    Private Sub Imagens_Taloes_Deposito_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Drops are enabled here in both modes, but only the attach panel uses the dropped file.
        Me.AllowDrop = True

        If Abertura = "Consulta" Then

            Panel1.Visible = False

            Fill_Nomes_Imagens()

            ' With no stored pictures, the grid stays empty and no picture is loaded.
            If DataGridView1.RowCount > 0 Then

                DataGridView1.Rows(0).Selected = True

                ' The first row is selected and its picture shown, so the form opens with
                ' something visible.
                Get_Imagens_Doc(DataGridView1.Rows(0).Cells(0).Value.ToString)

            End If

            ' The attachment grid is filled regardless of how many pictures exist.
            GetFilesFromDatabase()

        Else

            ' Attach mode hides the browsing side and the zoom, leaving the picker and a bordered
            ' preview in a form narrowed to 705 px.
            SplitContainer1.Panel1Collapsed = True

            BindingNavigator1.Visible = False

            Slider1.Visible = False

            Panel1.Visible = True

            PictureBox1.BorderStyle = BorderStyle.FixedSingle

            Me.Width = 705

            Me.CenterToScreen()

        End If

    End Sub

    ''' <summary>
    ''' The grid is cleared and refilled each time, so calling this again after a delete does not
    ''' duplicate rows. Pictures are taken as every row whose filetype is not one of the six
    ''' document types, so any other extension lands here.
    ''' </summary>
    Private Sub Fill_Nomes_Imagens()

        DataGridView1.Rows.Clear()

        Dim strsql As String
        Dim connectionString As String = My.Settings.BrirobexConnectionString

        Dim BrirobexConnection As New SqlConnection(connectionString)

        Dim daFicheiro As New SqlDataAdapter("SELECT FICHEIRO FROM IMAGENS_TALOES_DEPOSITO WHERE Id_Documento = @Id_Documento and filetype not in ('.pdf','.txt','.doc','.xls','.xlsx','.docx')", BrirobexConnection)
        daFicheiro.SelectCommand.Parameters.AddWithValue("@Id_Documento", Documento)
        Dim dsFicheiro As New DataSet()

        ' Fill opens and closes the connection by itself, so no explicit Open is needed.
        daFicheiro.Fill(dsFicheiro, "IMAGENS_TALOES_DEPOSITO")

        For Each dr As DataRow In dsFicheiro.Tables("IMAGENS_TALOES_DEPOSITO").Rows

            DataGridView1.Rows.Add()
            DataGridView1.Rows(DataGridView1.RowCount - 1).Cells(0).Value = dr("FICHEIRO").ToString()

        Next
    End Sub

    ''' <summary>
    ''' The dialog allows a single existing file and starts on the desktop. The first filter entry
    ''' groups the picture types, and each document type has its own entry.
    ''' </summary>
    Private Function GetOpenFileDialog() As OpenFileDialog
        Dim openFileDialog As New OpenFileDialog
        openFileDialog.CheckPathExists = True
        openFileDialog.CheckFileExists = True
        openFileDialog.Filter = "Imagens (*.bmp;*.jpg;*.jpeg;*.GIF;*.png)|*.bmp;*.jpg;*.jpeg;*.GIF;*.png|pdf files (*.pdf)|*.pdf|text files (*.txt)|*.txt|doc files (*.doc)|*.doc|docx files (*.docx)|*.docx|XLS files (*.xls)|*.xls|XLSX files (*.xlsx)|*.xlsx"
        openFileDialog.Multiselect = False
        openFileDialog.AddExtension = True
        openFileDialog.ValidateNames = True
        openFileDialog.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Return openFileDialog

    End Function

    ''' <summary>
    ''' Prepares the file the same way as DragDrop. Here the name comes from SafeFileName, and Using
    ''' disposes the dialog when it closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Using fd As OpenFileDialog = GetOpenFileDialog()

            If (fd.ShowDialog(Me) = DialogResult.OK) Then
                TextBox1.Text = fd.FileName

                PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

                Ficheiro = fd.SafeFileName

                Dim Ficheiroteste As String = LTrim(RTrim(TextBox1.Text))
                Extension = System.IO.Path.GetExtension(Ficheiroteste)

                Select Case Extension

                    Case ".bmp", ".jpg", ".jpeg", ".gif", ".png", ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
                        Dim oldImage As Image = PictureBox1.BackgroundImage
                        PictureBox1.BackgroundImage = Image.FromStream(New MemoryStream(IO.File.ReadAllBytes(fd.FileName)))
                        If oldImage IsNot Nothing Then oldImage.Dispose()

                    Case Else
                        PictureBox1.BackgroundImage = My.Resources.myfiles

                End Select

            End If

        End Using


    End Sub

    ''' <summary>
    ''' Reads the whole file into memory. The length from FileInfo is cast with CInt, so a file
    ''' larger than Integer.MaxValue bytes raises an OverflowException there.
    ''' </summary>
    Private Function ReadFile(ByVal sPath As String) As Byte()

        ' Cria uma variavel do tipo FileInfo para obter informações do ficheiro
        Dim fInfo As New FileInfo(sPath)

        Dim numBytes As Long = fInfo.Length

        ' Abrir o ficheiro para leitura
        Dim data As Byte()
        Using fStream As New FileStream(sPath, FileMode.Open, FileAccess.Read)

            ' Declarar as variaveis que vai receber o conteudo do ficheiro
            Using br As New BinaryReader(fStream)

                ' Ler o conteudo do ficheiro no buffer
                data = br.ReadBytes(CInt(numBytes))
            End Using
        End Using
        fInfo = Nothing
        Return data

    End Function

    ''' <summary>
    ''' The file must already have been chosen by drag and drop or the dialog, since Ficheiro,
    ''' Extension and the preview all come from that step.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If TextBox1.Text = "" Then

            BrirobexComponents.MessageBox.Show("Não escolheu nenhum ficheiro para anexar ao documento.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Else

            Dim strsql As String
            Dim Fail As Boolean = False

            Dim ms As New System.IO.MemoryStream

            Dim connectionString As String = My.Settings.BrirobexConnectionString
            Dim BrirobexConnection As New SqlConnection(connectionString)

            strsql = "INSERT INTO IMAGENS_TALOES_DEPOSITO (Id_Documento,Imagem,Ficheiro,FileType) VALUES (@Id_Documento,@Imagem,@Ficheiro,@FileType)"

            Dim cmd5 As SqlCommand = New SqlCommand(strsql, BrirobexConnection)
            cmd5.Parameters.AddWithValue("@Id_Documento", Documento)
            cmd5.Parameters.AddWithValue("@Ficheiro", Ficheiro)

            Try


                Select Case Extension

                    Case ".bmp", ".jpg", ".jpeg", ".gif", ".png", ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"

                        ' The bytes are taken from the preview image in its RawFormat. The preview
                        ' was decoded from the file's own bytes, so it keeps the file's format.
                        PictureBox1.BackgroundImage.Save(ms, PictureBox1.BackgroundImage.RawFormat)
                        Dim ib() As Byte = ms.ToArray()
                        ms.Close()

                        ' The parameter is typed as Image explicitly, so the byte array is sent as
                        ' binary data.
                        cmd5.Parameters.Add(New SqlParameter("@Imagem", SqlDbType.Image)).Value = ib

                    Case Else

                        '  Ler o ficheiro 
                        Dim data As Byte() = ReadFile(TextBox1.Text)

                        ' Associar os dados lidos do ficheiro com o parametro
                        cmd5.Parameters.Add(New SqlParameter("@Imagem", data))


                End Select

                ' FileType is added after the Select because both branches need it; the browse
                ' queries later filter on this value.
                cmd5.Parameters.Add(New SqlParameter("@FileType", Extension))

                BrirobexConnection.Open()
                cmd5.ExecuteNonQuery()

            Catch exp As Exception

                ' A failure suppresses the success message and leaves the form open, so the user
                ' can retry.
                Fail = True

                BrirobexComponents.MessageBox.Show("Erro ao gravar o ficheiro anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Finally

                BrirobexConnection.Close()
                ms.Dispose()

                ' On success the form closes with DialogResult OK, which a caller using ShowDialog
                ' can check.
                If Not Fail Then

                    BrirobexComponents.MessageBox.Show("Ficheiro anexo gravado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                End If

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Fetches the stored bytes of one row by id, writes them under C:\Brirobex and opens the copy
    ''' with the program the shell associates with its extension.
    ''' </summary>
    Private Sub downLoadFile(ByVal iFileId As Long, ByVal sFileName As String, ByVal sFileExtension As String)

        Try

            Dim Ficheiro As String

            Dim displayFormBytes() As Byte
            Dim connectionString As String = My.Settings.BrirobexConnectionString

            Using BrirobexConnection As New SqlConnection(connectionString)

            BrirobexConnection.Open()

            Ficheiro = "Select Imagem from IMAGENS_TALOES_DEPOSITO WHERE Id=" & iFileId
            Dim cmdDownload As New SqlCommand(Ficheiro, BrirobexConnection)
            ' ExecuteScalar returns the Imagem column of the first matching row, or Nothing when
            ' no row matches; in that case nothing is written or opened.
            displayFormBytes = cmdDownload.ExecuteScalar
            Dim strCaminhoFicheiro As String = String.Concat("C:\Brirobex\", sFileName)


            ' The extension is appended only when the name does not already end with it, ignoring
            ' case: "extrato" with ".pdf" gives "extrato.pdf", while "extrato.PDF" stays as it is.
            Dim nomeFicheiro As String = Path.GetFileName(sFileName)
            If Not String.Equals(Path.GetExtension(nomeFicheiro), sFileExtension, StringComparison.OrdinalIgnoreCase) Then
                nomeFicheiro = nomeFicheiro & sFileExtension
            End If


            If Not displayFormBytes Is Nothing Then
                nomeFicheiro = String.Concat("C:\Brirobex\", nomeFicheiro)
                ' CreateDirectory does nothing when the folder already exists.
                Directory.CreateDirectory("C:\Brirobex")
                ' FileMode.Create overwrites an earlier download of the same name.
                Using outputFileStream As New IO.FileStream(nomeFicheiro, IO.FileMode.Create, IO.FileAccess.Write)
                    outputFileStream.Write(displayFormBytes, 0, displayFormBytes.Length)
                    outputFileStream.Flush()
                    outputFileStream.Close()
                End Using

                Dim hdcHwnd As Integer = Me.Handle

                ShellEx(hdcHwnd, "Open", nomeFicheiro, "", "", 10)

            End If

            BrirobexConnection.Close()
            End Using

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao abrir o ficheiro anexo!",
                  Application.ProductName,
                  MessageBoxButtons.OK,
                  MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the picture stored under this document and file name. If several rows share the name,
    ''' the first returned row is shown. If none matches, Rows(0) throws and the catch clears the
    ''' preview.
    ''' </summary>
    Private Sub Get_Imagens_Doc(ByVal img As String)

        Try

            Dim strsql As String

            Dim connectionString As String = My.Settings.BrirobexConnectionString

            Dim BrirobexConnection As New SqlConnection(connectionString)

            strsql = "SELECT IMAGEM FROM IMAGENS_TALOES_DEPOSITO WHERE Id_Documento = @Id_Documento AND FICHEIRO = @Ficheiro"

            Dim cmd As SqlCommand = New SqlCommand(strsql, BrirobexConnection)
            cmd.Parameters.AddWithValue("@Id_Documento", Documento)
            cmd.Parameters.AddWithValue("@Ficheiro", img)
            Dim da1 As SqlDataAdapter = New SqlDataAdapter(cmd)
            Dim ds1 As System.Data.DataSet = New DataSet()
            da1.Fill(ds1)
            Dim rawData() As Byte = CType(ds1.Tables(0).Rows(0).Item(0), Byte())
            ' The MemoryStream is left open because a Bitmap built from a stream needs that stream
            ' for as long as the Bitmap lives.
            Dim ms As New System.IO.MemoryStream(rawData)
            Dim bm As New System.Drawing.Bitmap(ms)
            Dim oldImage As Image = PictureBox1.BackgroundImage
            PictureBox1.BackgroundImage = bm
            ' The previous picture is disposed only after the new one is assigned, so the box
            ' never points at a disposed image.
            If oldImage IsNot Nothing Then oldImage.Dispose()
            cmd.Dispose()
            ds1.Dispose()
            cmd.Dispose()

            ' Resets the box to 600 by 545, the base size that the slider steps scale from.
            PictureBox1.Width = 600
            PictureBox1.Height = 545
            ' OldValue is cleared first, so when setting 0 fires ValueChanged the size set above
            ' stays.
            OldValue = 0
            Slider1.Value = 0

        Catch Exp As Exception

            PictureBox1.BackgroundImage = Nothing
            PictureBox1.Refresh()

            BrirobexComponents.MessageBox.Show("Erro ao carregar a imagem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

    End Sub

    ''' <summary>
    ''' Each step scales the current size, not the original one. Going from 0 to 1 on 600 px gives
    ''' 600 + 60 = 660, and from 1 to 2 gives 660 + 132 = 792. Going back divides by the old
    ''' value's factor, so 2 to 1 gives 792 / 1.2 = 660.
    ''' </summary>
    Private Sub Slider1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Slider1.ValueChanged

        If Slider1.Value > OldValue Then

            PictureBox1.Width = PictureBox1.Width + PictureBox1.Width * (Slider1.Value / 10)
            PictureBox1.Height = PictureBox1.Height + PictureBox1.Height * (Slider1.Value / 10)
            ' OldValue moves to the new position so the next change is compared against it; an
            ' event with an equal value changes nothing.
            OldValue = Slider1.Value

        ElseIf Slider1.Value < OldValue Then

            PictureBox1.Width = PictureBox1.Width / (1 + OldValue / 10)
            PictureBox1.Height = PictureBox1.Height / (1 + OldValue / 10)
            OldValue = Slider1.Value

        End If

    End Sub

    ''' <summary>
    ''' Deletes one item from the active tab. On the picture tab, the row is matched by document and
    ''' file name. On the attachments tab, it is matched by row id. More than one selected row shows
    ''' a warning, and an empty grid does nothing.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        Dim strsql As String = String.Empty
        Dim message As String = String.Empty
        Dim count As Integer = 0
        Dim strFicheiro As String = String.Empty

        If SuperTabControl1.SelectedTabIndex = 0 Then

            If DataGridView1.RowCount > 0 Then

                For i As Integer = 0 To DataGridView1.RowCount - 1
                    If DataGridView1.Rows(i).Selected Then
                        count += 1
                    End If
                Next

                If count > 1 Then
                    BrirobexComponents.MessageBox.Show("Seleccione apenas uma imagem para apagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    message = "Deseja apagar a imagem seleccionada?"

                    ' The name comes from CurrentRow, not from the loop over selected rows.
                    strFicheiro = DataGridView1.CurrentRow.Cells(0).Value.ToString
                    strsql = "DELETE FROM IMAGENS_TALOES_DEPOSITO WHERE ID_DOCUMENTO = @Id_Documento AND FICHEIRO = @Ficheiro"
                End If

            Else
                Exit Sub
            End If

        Else

            If DataGridView2.RowCount > 0 Then
                For i As Integer = 0 To DataGridView2.RowCount - 1
                    If DataGridView2.Rows(i).Selected Then
                        count += 1
                    End If
                Next

                If count > 1 Then
                    BrirobexComponents.MessageBox.Show("Seleccione apenas um ficheiro para apagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                Else

                    message = "Deseja apagar o ficheiro seleccionado?"

                    strsql = "DELETE FROM IMAGENS_TALOES_DEPOSITO WHERE ID = " & DataGridView2.CurrentRow.Cells("id").Value.ToString

                End If

            Else
                Exit Sub
            End If

        End If

        ' Nothing is deleted unless the user confirms.
        If BrirobexComponents.MessageBox.Show(message, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim BrirobexCloneConnection As SqlConnection = Nothing
        Dim stringQuery As String = String.Empty
        Dim connectionString As String = My.Settings.BrirobexConnectionString

        Dim falha As Boolean = False

        Try
            BrirobexCloneConnection = New SqlConnection(connectionString)
            Dim BrirobexCloneCommand As New SqlCommand
            With BrirobexCloneCommand
                .CommandType = CommandType.Text
                .CommandText = strsql
                .Connection = BrirobexCloneConnection
                ' Only the picture-tab statement has parameters; the attachments statement already
                ' contains the id in its text.
                If SuperTabControl1.SelectedTabIndex = 0 Then
                    .Parameters.AddWithValue("@Id_Documento", Documento)
                    .Parameters.AddWithValue("@Ficheiro", strFicheiro)
                End If
            End With
            BrirobexCloneConnection.Open()
            Dim retval As String = BrirobexCloneCommand.ExecuteNonQuery

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao apagar o ficheiro anexado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            falha = True
        Finally

            BrirobexCloneConnection.Close()

        End Try

        ' After a successful delete, the active tab is refreshed: the picture tab shows its first
        ' remaining picture or a placeholder, and the attachments tab is rebound.
        If Not falha Then

            If SuperTabControl1.SelectedTabIndex = 0 Then

                Fill_Nomes_Imagens()

                If DataGridView1.RowCount = 0 Then

                    PictureBox1.BackgroundImage = My.Resources.FBranco

                Else

                    Get_Imagens_Doc(DataGridView1.Rows(0).Cells(0).Value.ToString)

                End If

            Else
                GetFilesFromDatabase()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Clicking a row shows that row's picture.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Get_Imagens_Doc(DataGridView1.CurrentRow.Cells(0).Value.ToString)
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Get_Imagens_Doc(DataGridView1.CurrentRow.Cells(0).Value.ToString)
    End Sub

    ''' <summary>
    ''' Builds a quoted, comma-separated list of the selected names for an IN clause, doubling
    ''' single quotes: O'Neil.jpg becomes 'O''Neil.jpg'.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Dim SelectedImages As String = ""

        For i As Integer = 0 To DataGridView1.RowCount - 1
            If DataGridView1.Rows(i).Selected Then

                If SelectedImages = "" Then
                    SelectedImages = SelectedImages & "'" & DataGridView1.Rows(i).Cells(0).Value.ToString.Replace("'", "''") & "'"
                Else
                    SelectedImages = SelectedImages & ",'" & DataGridView1.Rows(i).Cells(0).Value.ToString.Replace("'", "''") & "'"
                End If
            End If
        Next

        If SelectedImages = "" Then
            BrirobexComponents.MessageBox.Show("Seleccione pelo menos uma imagem para imprimir!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' The report layout is loaded from the configured reports folder, and every connection in
        ' it is pointed at the application's own database.
        Dim ReportSetting As FastReport.Report = New FastReport.Report()

        Try

            ReportSetting.Load(My.Settings.Reports.ToString() & "\ImagemDocumento.frx")

            For i As Integer = 0 To ReportSetting.Dictionary.Connections.Count - 1
                ReportSetting.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch

            ' Any failure while loading is reported as a missing report file, and the report is
            ' disposed before returning.
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ReportSetting.Dispose()
            Return

        End Try

        ' Replaces the query of the report's ADOQuery1 data source, so only the selected pictures
        ' of this document are printed.
        DirectCast(ReportSetting.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = "SELECT * " &
                                                                                          "FROM IMAGENS_TALOES_DEPOSITO " &
                                                                                          "WHERE ID_DOCUMENTO = " & Documento & " " &
                                                                                          "AND FICHEIRO IN (" & SelectedImages & ")"

        FastReport.Utils.Config.PreviewSettings.Buttons = CType(8191, FastReport.PreviewButtons)
        ' Show opens the report preview, and the report is disposed afterwards.
        ReportSetting.Show()
        ReportSetting.Dispose()

    End Sub

#Region "Datagridview2"

    ''' <summary>
    ''' Reacts only to the ViewFile button column, and only when the row's FileType is one of the
    ''' document types in all-lower or all-upper case.
    ''' </summary>
    Private Sub dbGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

        Try

            If e.ColumnIndex > -1 AndAlso sender.Columns(e.ColumnIndex).Name = "ViewFile" Then
                Dim fileType As Object
                fileType = DataGridView2.Rows(e.RowIndex).Cells("FileType").Value
                If fileType = ".pdf" OrElse fileType = ".txt" OrElse fileType = ".doc" OrElse fileType = ".xls" OrElse fileType = ".xlsx" OrElse fileType = ".docx" OrElse fileType = ".PDF" OrElse fileType = ".TXT" OrElse fileType = ".DOC" OrElse fileType = ".XLS" OrElse fileType = ".XLSX" OrElse fileType = ".DOCX" Then

                    downLoadFile(DataGridView2.Rows(e.RowIndex).Cells("id").Value, DataGridView2.Rows(e.RowIndex).Cells("Ficheiro").Value, DataGridView2.Rows(e.RowIndex).Cells("FileType").Value)
                End If
            End If

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao abrir o ficheiro anexo!",
                  Application.ProductName,
                  MessageBoxButtons.OK,
                  MessageBoxIcon.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' Binds DataGridView2 directly to the query result of this document's pdf, txt, doc and xls
    ''' rows, then adds the Visualizar button column.
    ''' </summary>
    Private Sub GetFilesFromDatabase()

        Try

            Dim connectionString As String = My.Settings.BrirobexConnectionString

            Dim BrirobexConnection As New SqlConnection(connectionString)

            Dim daFicheiro As New SqlDataAdapter("Select id,Ficheiro,FileType from IMAGENS_TALOES_DEPOSITO where filetype in ('.pdf','.txt','.doc','.xls','.xlsx','.docx') and id_documento = @Id_Documento", BrirobexConnection)
            daFicheiro.SelectCommand.Parameters.AddWithValue("@Id_Documento", Documento)
            Dim dsFicheiro As New DataSet()

            daFicheiro.Fill(dsFicheiro, "IMAGENS_TALOES_DEPOSITO")

            DataGridView2.DataSource = dsFicheiro.Tables("IMAGENS_TALOES_DEPOSITO")

            Dim btnColumn As New DataGridViewButtonColumn
            btnColumn.HeaderText = ""
            btnColumn.UseColumnTextForButtonValue = True
            btnColumn.Text = "Visualizar"
            btnColumn.Name = "ViewFile"
            btnColumn.ToolTipText = "Visualizar"
            btnColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader
            btnColumn.FlatStyle = FlatStyle.System
            btnColumn.DefaultCellStyle.BackColor = Color.Gray
            btnColumn.DefaultCellStyle.ForeColor = Color.White
            ' The Contains check keeps refreshes after a delete from adding a second button
            ' column.
            If Not DataGridView2.Columns.Contains("ViewFile") Then DataGridView2.Columns.Add(btnColumn)
            ' id and FileType are hidden but stay in the grid, because the view and delete
            ' handlers read them from the cells.
            DataGridView2.Columns("id").Visible = False
            DataGridView2.Columns("FileType").Visible = False
            DataGridView2.Columns("Ficheiro").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao gravar o ficheiro anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)


        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Switching tabs adjusts the preview. The picture tab enables printing and zoom and shows its
    ''' first picture. The attachments tab disables both and shows the placeholder.
    ''' </summary>
    Private Sub SuperTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged

        If SuperTabControl1.SelectedTabIndex = 0 Then

            ToolStripButton1.Enabled = True

            PictureBox1.BackgroundImage = My.Resources.FBranco

            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

            DataGridView1.ClearSelection()

            If DataGridView1.RowCount > 0 Then

                DataGridView1.Rows(0).Selected = True

                Get_Imagens_Doc(DataGridView1.Rows(0).Cells(0).Value.ToString)

            End If

            Slider1.Visible = True

        Else

            ToolStripButton1.Enabled = False

            Slider1.Visible = False

            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

            PictureBox1.BackgroundImage = My.Resources.myfiles

        End If

    End Sub


    ''' <summary>
    ''' Win32 ShellExecute in its ANSI form; downLoadFile calls it to open a saved file with the
    ''' program registered for its extension.
    ''' </summary>
    Private Declare Function ShellEx Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Int32, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Int32) As Int32

End Class
