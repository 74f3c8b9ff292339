' Attaches files to a payment document identified by Documento and, in "Consulta" mode, lists and
' opens what is already attached to it. Load branches on Abertura: "Consulta" fills DataGridView1
' with image file names and DataGridView2 with the other attachments, while any other value shows
' only the attach panel. Dropping a file or picking one with Button1 sets TextBox1, Ficheiro and
' Extension, and Button2 reads those three to insert one row into IMAGENS_PAGAMENTOS. Images and
' other files share that table and are told apart only by FileType. Non-image files open by being
' written to C:\Brirobex and handed to the shell. Slider zooming relies on OldValue, which
' Get_Imagens_Doc resets whenever it shows a new image.
Imports System.Data.SqlClient
Imports System.IO
Imports FastReport
Imports BrirobexComponents

Public Class Imagens_Pagamentos
    ''' <summary>
    ''' Opening mode passed to the constructor. "Consulta" selects the browse layout; any other
    ''' value, including Nothing, selects the attach layout.
    ''' </summary>
    Private Abertura As String
    Private Documento As String
    ''' <summary>
    ''' Bare file name without its folder. It is stored in the Ficheiro column, and the image grid,
    ''' image lookup, image delete and print all identify image rows by this name.
    ''' </summary>
    Private Ficheiro As String
    ''' <summary>
    ''' Extension of the last chosen file, as Path.GetExtension returns it: dot included and case
    ''' kept. It stays empty until a file has been dropped or picked, so Button2 stores an empty
    ''' FileType in that case.
    ''' </summary>
    Private Extension As String = String.Empty
    ''' <summary>
    ''' Last slider value already applied to the picture size. Slider1_ValueChanged compares against
    ''' it to decide between growing and shrinking.
    ''' </summary>
    Private OldValue As Integer = 0

    ''' <summary>
    ''' Win32 ShellExecuteA. downLoadFile uses it with the "Open" verb to launch a saved attachment
    ''' in whatever program is registered for its extension.
    ''' </summary>
    Declare Function ShellEx Lib "shell32.dll" Alias "ShellExecuteA" _
    (ByVal hWnd As Integer, _
    ByVal lpOperation As String, _
    ByVal lpFile As String, _
    ByVal lpParameters As String, _
    ByVal lpDirectory As String, _
    ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' Both fields are stored before InitializeComponent and are only read later in Load, so they
    ''' are set before any event handler can run.
    ''' </summary>
    Public Sub New(ByVal strAbertura As String, ByVal strDocumento As String)
        Abertura = strAbertura
        Documento = strDocumento
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect. Any other data keeps the default None effect, so
    ''' DragDrop does not fire for it. Drops also need the AllowDrop set in Load.
    ''' </summary>
    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Only the first dropped path is used; any other dropped files are ignored.
        Dim strFiles() As String = e.Data.GetData(DataFormats.FileDrop)

        TextBox1.Text = strFiles(0)
        PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

        ' Takes the text after the last backslash, so "C:\Docs\recibo.jpg" gives "recibo.jpg".
        ' With no backslash, LastIndexOf returns -1, the start becomes 0 and the whole text is
        ' kept.
        Ficheiro = TextBox1.Text.Substring(TextBox1.Text.LastIndexOf("\") + 1, TextBox1.Text.Length - TextBox1.Text.LastIndexOf("\") - 1)

        ' The trimmed path is used only to get the extension. TextBox1 keeps the untrimmed text,
        ' which Button2 later reads.
        Dim fich As String = LTrim(RTrim(TextBox1.Text))
        Extension = Path.GetExtension(fich)

        ' Select Case compares strings case-sensitively, so only all-lowercase or all-uppercase
        ' image extensions are previewed. A mixed case such as ".Jpg" falls to Case Else, and
        ' Button2 then stores the raw file bytes instead of a re-encoded image.
        Select Case Extension
            Case ".bmp", ".jpg", ".jpeg", ".gif", ".png",
                ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
                Dim oldImage As Image = PictureBox1.BackgroundImage
                ' The file is read fully into memory, so the file on disk is not held open. The
                ' MemoryStream is left open because Image.FromStream needs its stream for the
                ' whole life of the image.
                PictureBox1.BackgroundImage = Image.FromStream(New MemoryStream(IO.File.ReadAllBytes(TextBox1.Text)))
                ' The previous image is disposed only after the new one is assigned, so the
                ' PictureBox never paints a disposed image.
                If oldImage IsNot Nothing Then oldImage.Dispose()

            Case Else
                ' Non-image files get a generic placeholder picture instead of a preview.
                PictureBox1.BackgroundImage = My.Resources.myfiles

        End Select

    End Sub

    Private Sub Imagens_Pagamentos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AllowDrop = True

        ' Browse mode: the attach panel is hidden and both lists are filled, and the first image,
        ' if any, is selected and shown.
        If Abertura = "Consulta" Then
            Panel1.Visible = False
            Fill_Nomes_Imagens()

            If DataGridView1.RowCount > 0 Then
                DataGridView1.Rows(0).Selected = True
                Get_Imagens_Doc(DataGridView1.Rows(0).Cells(0).Value.ToString)

            End If

            GetFilesFromDatabase()
        Else
            ' Attach mode: the lists, navigator and zoom slider are hidden, and the form is
            ' narrowed to a fixed 705 pixels and centred.
            SplitContainer1.Panel1Collapsed = True
            BindingNavigator1.Visible = False
            Slider1.Visible = False
            Panel1.Visible = True

            PictureBox1.BorderStyle = BorderStyle.FixedSingle
            Width = 705

            CenterToScreen()

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView1 with unbound rows, one per stored image name, so cell 0 of each row
    ''' holds the FICHEIRO value that Get_Imagens_Doc, delete and print look up by.
    ''' </summary>
    Private Sub Fill_Nomes_Imagens()
        DataGridView1.Rows.Clear()

        Dim ConStr As String = My.Settings.BrirobexConnectionString
        Dim lcn As New SqlClient.SqlConnection(ConStr)
        ' Images are picked by exclusion: any row whose filetype is not one of the six listed
        ' document extensions counts as an image, including rows with an empty filetype.
        Dim da As New System.Data.SqlClient.SqlDataAdapter("SELECT FICHEIRO FROM IMAGENS_PAGAMENTOS WHERE Id_Documento = @Documento and filetype not in ('.pdf','.txt','.doc','.xls','.xlsx','.docx')", lcn)
        da.SelectCommand.Parameters.AddWithValue("@Documento", Documento)
        Dim ds As New DataSet
        da.Fill(ds, "IMAGENS_PAGAMENTOS")

        For Each row As DataRow In ds.Tables("IMAGENS_PAGAMENTOS").Rows
            DataGridView1.Rows.Add()

            DataGridView1.Rows(DataGridView1.RowCount - 1).Cells(0).Value = row("FICHEIRO").ToString

        Next

    End Sub

    Private Function GetOpenFileDialog() As OpenFileDialog
        ' Single-file dialog opening on the Desktop. The first filter groups the image types;
        ' files from the other filters take the ReadFile branch in Button2.
        Return New OpenFileDialog() With { _
            .CheckPathExists = True, _
            .CheckFileExists = True, _
            .Filter = "Imagens (*.bmp;*.jpg;*.jpeg;*.GIF;*.png)|*.bmp;*.jpg;*.jpeg;*.GIF;*.png|pdf files (*.pdf)|*.pdf|text files (*.txt)|*.txt|doc files (*.doc)|*.doc|docx files (*.docx)|*.docx|XLS files (*.xls)|*.xls|XLSX files (*.xlsx)|*.xlsx", _
            .Multiselect = False, _
            .AddExtension = True, _
            .ValidateNames = True, _
            .InitialDirectory = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)}
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using fd As OpenFileDialog = GetOpenFileDialog()
            If fd.ShowDialog(Me) = DialogResult.OK Then
                TextBox1.Text = fd.FileName
                PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

                ' SafeFileName is the name without its folder, the same value DragDrop gets by
                ' cutting at the last backslash.
                Ficheiro = fd.SafeFileName

                Dim fich As String = LTrim(RTrim(TextBox1.Text))
                Extension = Path.GetExtension(fich)

                Select Case Extension
                    Case ".bmp", ".jpg", ".jpeg", ".gif", ".png",
                        ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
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
    ''' Used by Button2 for non-image attachments, so their bytes are stored unchanged. A file
    ''' longer than Integer.MaxValue bytes makes CInt throw an OverflowException, which Button2's
    ''' Catch reports as a save error.
    ''' </summary>
    Private Function ReadFile(ByVal sPath As String) As Byte()
        'Initialize byte array with a null value initially.
        Dim data As Byte() = Nothing

        'Use FileInfo object to get file size.
        Dim fInfo As New FileInfo(sPath)
        Dim numBytes As Long = fInfo.Length

        'Open FileStream to read file
        Using fStream As New FileStream(sPath, FileMode.Open, FileAccess.Read)

            'Use BinaryReader to read file stream into byte array.
            Using br As New BinaryReader(fStream)

                'When you use BinaryReader, you need to supply number of bytes to read from file.
                'In this case we want to read entire file. So supplying total number of bytes.
                data = br.ReadBytes(CInt(numBytes))
            End Using
        End Using

        Return data
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim erro As Boolean = False

        ' Extension and Ficheiro come from the last drop or dialog pick; this check only confirms
        ' that some path is present.
        If TextBox1.Text = "" Then
            BrirobexComponents.MessageBox.Show("Não escolheu nenhum ficheiro para anexar ao documento.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else
            Dim ms As New IO.MemoryStream

            Dim ConStr As String = My.Settings.BrirobexConnectionString
            Dim lcn As New SqlClient.SqlConnection(ConStr)
            Dim SQL As String = "INSERT INTO IMAGENS_PAGAMENTOS (Id_Documento,Imagem,Ficheiro,FileType) VALUES (@Documento,@Imagem,@Ficheiro,@FileType)"

            Dim cmd As New SqlClient.SqlCommand(SQL, lcn)

            Try
                ' Images are stored by re-saving the displayed bitmap in its RawFormat, so the
                ' bytes written are an encoding of the decoded image rather than a copy of the
                ' file on disk.
                Select Case Extension
                    Case ".bmp", ".jpg", ".jpeg", ".gif", ".png",
                         ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"

                        PictureBox1.BackgroundImage.Save(ms, PictureBox1.BackgroundImage.RawFormat)

                        Dim arrImage As Byte() = ms.ToArray
                        ms.Close()

                        ' The image branch types the parameter explicitly as SqlDbType.Image. The
                        ' other branch leaves the provider to infer the type from the byte array.
                        cmd.Parameters.Add(New SqlClient.SqlParameter("@Imagem", System.Data.SqlDbType.Image)).Value = arrImage

                    Case Else
                        Dim data As Byte() = ReadFile(TextBox1.Text)
                        cmd.Parameters.Add(New SqlClient.SqlParameter("@Imagem", data))

                End Select

                cmd.Parameters.Add(New SqlClient.SqlParameter("@FileType", Extension))
                cmd.Parameters.AddWithValue("@Documento", Documento)
                ' A Nothing Ficheiro is stored as an empty string rather than NULL.
                cmd.Parameters.AddWithValue("@Ficheiro", If(Ficheiro, String.Empty))

                lcn.Open()
                cmd.ExecuteNonQuery()

            Catch
                ' Any exception from reading, encoding, opening or inserting lands here, and the
                ' flag stops Finally from reporting success.
                erro = True

                BrirobexComponents.MessageBox.Show("Erro ao gravar o ficheiro anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                ' The Finally block runs on both paths. Only when no error occurred does it show
                ' the success message, set DialogResult to OK so the caller can see a file was
                ' attached, and close the form.
                lcn.Close()
                ms.Dispose()

                If erro = False Then
                    BrirobexComponents.MessageBox.Show("Ficheiro anexo gravado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DialogResult = DialogResult.OK

                    Close()
                End If

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Fetches one attachment's bytes by row id, writes them to C:\Brirobex under the stored file
    ''' name and opens the written file through the shell.
    ''' </summary>
    Private Sub downLoadFile(ByVal iFileId As Long, _
                               ByVal sFileName As String, _
                            ByVal sFileExtension As String)

        Try
            ' Every attachment is written to this one folder. FileMode.Create overwrites any
            ' earlier file with the same name.
            Dim dir As String = "C:\Brirobex"

            Dim strSQL As String

            Dim ConStr As String = My.Settings.BrirobexConnectionString
            Using lcn As New SqlClient.SqlConnection(ConStr)

            lcn.Open()

            strSQL = "Select Imagem from IMAGENS_PAGAMENTOS WHERE Id=" & iFileId

            Dim cmd As New SqlClient.SqlCommand(strSQL, lcn)

            ' ExecuteScalar returns the first column of the first row. When no row has that id it
            ' returns Nothing and nothing is written or opened; a NULL column makes the cast
            ' throw, which ends in the Catch.
            Dim data As Byte() = CType(cmd.ExecuteScalar(), Byte())

            Dim strPath As String = dir & "\" & sFileName

            If (data IsNot Nothing) Then
                ' CreateDirectory does nothing when the folder already exists, so it is called
                ' before every write.
                Directory.CreateDirectory(dir)
                Using fs As New FileStream(strPath, FileMode.Create, FileAccess.Write)
                    fs.Write(data, 0, data.Length)
                    fs.Flush()
                    fs.Close()
                End Using

                ' The window handle is cast to Integer to match the declared signature, and the
                ' shell uses it as the owner window for any message it shows.
                Dim hwnd As Integer = CType(Me.Handle, Integer)

                ShellEx(hwnd, "Open", strPath, "", "", 10)

            End If

            lcn.Close()
            End Using

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao abrir o ficheiro anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the stored bytes for one image name of the current document into PictureBox1 and
    ''' resets the zoom. If several rows share the name, the first row returned is shown.
    ''' </summary>
    Private Sub Get_Imagens_Doc(ByVal img As String)
        Try
            Dim ConStr As String = My.Settings.BrirobexConnectionString
            Dim lcn As New SqlConnection(ConStr)
            Dim CommandText As String = "SELECT IMAGEM FROM IMAGENS_PAGAMENTOS WHERE Id_Documento = @Documento AND FICHEIRO = @Ficheiro"

            Dim cmd As New SqlClient.SqlCommand(CommandText, lcn)
            cmd.Parameters.AddWithValue("@Documento", Documento)
            cmd.Parameters.AddWithValue("@Ficheiro", img)
            Dim DS As New DataSet()
            Dim DA As New SqlDataAdapter(cmd)

            DA.Fill(DS)
            ' With no matching row, Rows(0) throws. The Catch then blanks the picture and shows
            ' the load error.
            Dim Data As Byte() = DS.Tables(0).Rows(0)(0)
            Dim strm As New MemoryStream(Data)
            ' The Bitmap is built on the MemoryStream, and the stream is left open for as long as
            ' the bitmap is in use.
            Dim bmp As New Bitmap(strm)

            Dim oldImage As Image = PictureBox1.BackgroundImage
            PictureBox1.BackgroundImage = bmp
            If oldImage IsNot Nothing Then oldImage.Dispose()
            cmd.Dispose()
            DS.Dispose()
            cmd.Dispose()

            ' The size is restored to 600 by 545 so the slider's zoom steps always start from the
            ' same base.
            PictureBox1.Width = 600
            PictureBox1.Height = 545

            ' OldValue is cleared first, so when setting 0 fires ValueChanged the size set above
            ' stays.
            OldValue = 0
            Slider1.Value = 0

        Catch
            PictureBox1.BackgroundImage = Nothing
            PictureBox1.Refresh()

            BrirobexComponents.MessageBox.Show("Erro ao carregar a imagem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Growing scales by the new slider value and shrinking divides by the old value's factor, not
    ''' by the difference. From 600 wide, 0→1 gives 600+60=660, then 1→2 gives 660+132=792, and
    ''' 2→1 gives 792/1.2=660.
    ''' </summary>
    Private Sub Slider1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider1.ValueChanged
        ' Moving the slider to its current value changes nothing. Setting 0 when OldValue is
        ' already 0, as Get_Imagens_Doc does, therefore keeps the size.
        If Slider1.Value > OldValue Then
            PictureBox1.Width = PictureBox1.Width + (PictureBox1.Width) * (Slider1.Value / 10)
            PictureBox1.Height = PictureBox1.Height + (PictureBox1.Height) * (Slider1.Value / 10)

            OldValue = Slider1.Value

        ElseIf Slider1.Value < OldValue Then
            ' The Double result is converted to Integer on assignment and rounded, so zooming out
            ' and back in can drift a pixel from the earlier size.
            PictureBox1.Width = PictureBox1.Width / (1 + OldValue / 10)
            PictureBox1.Height = PictureBox1.Height / (1 + OldValue / 10)

            OldValue = Slider1.Value

        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected attachment of the active tab after a confirmation. The image tab
    ''' deletes by document and file name, the files tab by row id, and the chosen list is then
    ''' refreshed.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim strSQL As String = String.Empty
        Dim strPergunta As String = String.Empty
        Dim strValor As String = String.Empty
        Dim cont As Integer = 0

        ' Tab 0 is the image list. Any other tab index is treated as the files list.
        If SuperTabControl1.SelectedTabIndex = 0 Then
            If DataGridView1.RowCount > 0 Then
                For c As Integer = 0 To DataGridView1.RowCount - 1
                    If DataGridView1.Rows(c).Selected Then
                        cont += 1
                    End If
                Next

                ' The count only stops multiple selections. The row deleted is CurrentRow, which
                ' is used even when no row is marked as selected.
                If cont > 1 Then
                    BrirobexComponents.MessageBox.Show("Seleccione apenas uma imagem para apagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    strPergunta = "Deseja apagar a imagem seleccionada?"
                    ' Matching on document and file name removes every image row of this document
                    ' that has that name, not just one row.
                    strSQL = "DELETE FROM IMAGENS_PAGAMENTOS WHERE ID_DOCUMENTO = @Documento AND FICHEIRO = @Valor"
                    strValor = DataGridView1.CurrentRow.Cells(0).Value.ToString
                End If

            Else
                Exit Sub
            End If

        Else
            If DataGridView2.RowCount > 0 Then
                For c As Integer = 0 To DataGridView2.RowCount - 1
                    If DataGridView2.Rows(c).Selected Then
                        cont += 1
                    End If
                Next

                If cont > 1 Then
                    BrirobexComponents.MessageBox.Show("Seleccione apenas um ficheiro para apagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    strPergunta = "Deseja apagar o ficheiro seleccionado?"
                    ' The files list deletes by its hidden id column, so exactly one row is
                    ' targeted.
                    strSQL = "DELETE FROM IMAGENS_PAGAMENTOS WHERE ID = @Valor"
                    strValor = DataGridView2.CurrentRow.Cells("id").Value.ToString

                End If

            Else
                Exit Sub
            End If

        End If

        ' Any answer other than No counts as confirmation.
        If BrirobexComponents.MessageBox.Show(strPergunta, System.Windows.Forms.Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.No Then
            Dim Sql As String = strSQL
            Dim Remark As String = String.Empty
            Dim cn As SqlConnection = Nothing
            Dim erro As Boolean = False
            Dim ConStr As String = My.Settings.BrirobexConnectionString

            Try
                cn = New SqlConnection(ConStr)
                Dim cmd As New SqlClient.SqlCommand

                cmd.CommandType = System.Data.CommandType.Text
                cmd.CommandText = Sql
                cmd.Connection = cn
                ' @Documento is bound for both statements. The id-based delete simply does not
                ' reference it.
                cmd.Parameters.AddWithValue("@Documento", If(Documento, String.Empty))
                cmd.Parameters.AddWithValue("@Valor", strValor)

                cn.Open()

                Remark = CType(cmd.ExecuteNonQuery(), String)

            Catch ex As Exception
                BrirobexComponents.MessageBox.Show("Erro ao apagar o ficheiro anexado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                erro = True
            Finally
                ' The connection is closed whether the delete succeeded or failed.
                cn.Close()
            End Try

            ' The lists are refreshed only after a successful delete. On the image tab, the first
            ' remaining image is shown, or a blank resource picture when none are left.
            If erro = False Then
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
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Clicking cell content also raises CellContentClick, so the image is fetched once per
        ' handler for such a click.
        Get_Imagens_Doc(DataGridView1.CurrentRow.Cells(0).Value.ToString)

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Get_Imagens_Doc(DataGridView1.CurrentRow.Cells(0).Value.ToString)

    End Sub

    ''' <summary>
    ''' Prints the selected image rows through a FastReport template, passing the selected file
    ''' names into its query.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim strClausula As String = ""
        Dim report As Report

        For c As Integer = 0 To DataGridView1.RowCount - 1
            If DataGridView1.Rows(c).Selected Then
                If strClausula = "" Then
                    ' Each name is single-quoted with embedded apostrophes doubled. Selecting
                    ' "a.jpg" and "o'b.png" builds 'a.jpg','o''b.png' for the IN list.
                    strClausula += "'" & Replace(DataGridView1.Rows(c).Cells(0).Value.ToString, "'", "''") & "'"
                Else
                    strClausula += ",'" & Replace(DataGridView1.Rows(c).Cells(0).Value.ToString, "'", "''") & "'"
                End If

            End If

        Next

        If strClausula = "" Then
            BrirobexComponents.MessageBox.Show("Seleccione pelo menos uma imagem para imprimir!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        report = New Report

        Try
            ' The template is loaded from the configured reports folder. Every connection it
            ' defines is pointed at the application database, so the report reads the same data as
            ' the form.
            report.Load(My.Settings.Reports.ToString & "\ImagemDocumento.frx")

            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections.Item(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub
        End Try

        ' The template's ADOQuery1 query is replaced so that it returns only this document's rows
        ' whose FICHEIRO is in the selected list. The document value gets the same apostrophe
        ' doubling.
        DirectCast(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = "SELECT * FROM IMAGENS_PAGAMENTOS WHERE ID_DOCUMENTO = '" & Replace(Documento, "'", "''") & "' AND FICHEIRO IN (" & strClausula & ")"
        FastReport.Utils.Config.PreviewSettings.Buttons = PreviewButtons.All

        report.Show()

        report.Dispose()


    End Sub

    ''' <summary>
    ''' Handles only clicks on the ViewFile button column. A ColumnIndex of -1 is the row header and
    ''' is skipped.
    ''' </summary>
    Private Sub dbGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        Try
            If e.ColumnIndex > -1 Then
                If sender.Columns(e.ColumnIndex).Name = "ViewFile" Then
                    Dim filetype = DataGridView2.Rows(e.RowIndex).Cells("FileType").Value

                    ' Only the six document extensions, in all-lowercase or all-uppercase, are
                    ' opened. Other values, including mixed case, do nothing when clicked.
                    If filetype = ".pdf" OrElse filetype = ".txt" OrElse filetype = ".doc" OrElse filetype = ".xls" OrElse filetype = ".xlsx" OrElse filetype = ".docx" OrElse
                        filetype = ".PDF" OrElse filetype = ".TXT" OrElse filetype = ".DOC" OrElse filetype = ".XLS" OrElse filetype = ".XLSX" OrElse filetype = ".DOCX" Then

                        downLoadFile(DataGridView2.Rows(e.RowIndex).Cells("id").Value,
                                     DataGridView2.Rows(e.RowIndex).Cells("Ficheiro").Value,
                                     DataGridView2.Rows(e.RowIndex).Cells("FileType").Value)

                    End If
                End If
            End If

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao abrir o ficheiro anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Binds DataGridView2 to this document's non-image attachments and adds a "Visualizar" button
    ''' column for opening each one.
    ''' </summary>
    Private Sub GetFilesFromDatabase()

        Try
            Dim ConStr As String = My.Settings.BrirobexConnectionString
            Dim lcn As New SqlClient.SqlConnection(ConStr)

            ' This filter is the complement of the one in Fill_Nomes_Imagens, so each row appears
            ' in exactly one of the two lists.
            Dim da As New System.Data.SqlClient.SqlDataAdapter("Select id,Ficheiro,FileType from IMAGENS_PAGAMENTOS where filetype in ('.pdf','.txt','.doc','.xls','.xlsx','.docx') and id_documento = @Documento", lcn)
            da.SelectCommand.Parameters.AddWithValue("@Documento", Documento)

            Dim ds As New DataSet

            da.Fill(ds, "IMAGENS_PAGAMENTOS")

            DataGridView2.DataSource = ds.Tables("IMAGENS_PAGAMENTOS")

            Dim view = New DataGridViewButtonColumn()

            view.HeaderText = "" 'If you don't add this line the Header Caption will be displayed as "Text" 
            view.UseColumnTextForButtonValue = True
            view.Text = "Visualizar"
            view.Name = "ViewFile"
            view.ToolTipText = "Visualizar"
            view.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader
            view.FlatStyle = System.Windows.Forms.FlatStyle.System
            view.DefaultCellStyle.BackColor = Color.Gray
            view.DefaultCellStyle.ForeColor = Color.White

            ' The grid keeps its columns when the DataSource is reset, so the old button column is
            ' removed before a new one is added. Without this step, every refresh would add
            ' another ViewFile column.
            If DataGridView2.Columns.Contains("ViewFile") Then
                DataGridView2.Columns.Remove("ViewFile")
            End If
            DataGridView2.Columns.Add(view)

            ' id and FileType stay in the grid, hidden, because delete and
            ' dbGridView_CellContentClick read them from the row.
            DataGridView2.Columns("id").Visible = False
            DataGridView2.Columns("FileType").Visible = False

            DataGridView2.Columns("Ficheiro").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar o ficheiro anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub SuperTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        ' On the image tab, printing and the slider are enabled and the first image is reselected
        ' and shown. On the files tab, both are disabled or hidden and the placeholder picture is
        ' shown.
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
End Class
