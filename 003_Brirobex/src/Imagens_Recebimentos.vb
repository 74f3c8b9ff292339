Imports System.Data.SqlClient
Imports System.IO
Imports BrirobexComponents

Public Class Imagens_Recebimentos
    ''' <summary>
    ''' Selects the form's mode: Load compares it with "Consulta" to choose between browsing the
    ''' document's stored attachments and adding a new one.
    ''' </summary>
    Dim Abertura As String
    Dim Documento As String
    ''' <summary>
    ''' File name without its folder, set by the drop handler or the open dialog. Button2 stores it
    ''' in the FICHEIRO column.
    ''' </summary>
    Dim Ficheiro As String
    ''' <summary>
    ''' Extension with its leading dot, as Path.GetExtension returns it. Button2 uses it to choose
    ''' between re-encoding the picture and reading raw bytes, and stores it as FileType, which the
    ''' two lists later filter on.
    ''' </summary>
    Dim Extension As String = String.Empty

    ''' <summary>
    ''' Win32 ShellExecuteA. downLoadFile uses it to open a written file with the program associated
    ''' with its extension.
    ''' </summary>
    Private Declare Function ShellEx Lib "shell32.dll" Alias "ShellExecuteA" _
                               (ByVal hWnd As Integer, ByVal lpOperation As String, _
                               ByVal lpFile As String, ByVal lpParameters As String, _
                               ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer


    ''' <summary>
    ''' Stores the mode and document id before InitializeComponent. Load reads both fields, so they
    ''' must be set before the form is shown.
    ''' </summary>
    Public Sub New(ByVal strAbertura As String, ByVal strDocumento As String)

        Abertura = strAbertura
        Documento = strDocumento

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only file-drop data gets the Copy effect. Any other data keeps the default None effect, so
    ''' DragDrop is not raised for it. Dropping also requires AllowDrop, which Load sets.
    ''' </summary>
    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' When several files are dropped, only the first path is used.
    ''' </summary>
    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop

        Dim myFiles() As String
        myFiles = e.Data.GetData(DataFormats.FileDrop)


        TextBox1.Text = myFiles(0)
        PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

        ' Takes the text after the last backslash. For "C:\Docs\fatura.pdf", LastIndexOf gives 7,
        ' so the start is 8 and the length is 18 - 7 - 1 = 10, giving "fatura.pdf". With no
        ' backslash the index is -1, so the whole text is kept.
        Ficheiro = Me.TextBox1.Text.Substring(Me.TextBox1.Text.LastIndexOf("\") + 1, Me.TextBox1.Text.Length - Me.TextBox1.Text.LastIndexOf("\") - 1)

        Dim strPath As String = Microsoft.VisualBasic.LTrim(Microsoft.VisualBasic.RTrim(Me.TextBox1.Text))

        Extension = System.IO.Path.GetExtension(strPath)

        Select Case Extension
            ' Only all-lowercase and all-uppercase spellings match, so an extension such as ".Jpg"
            ' goes to Case Else. It then shows the generic icon and is later saved as raw file
            ' bytes.
            Case ".bmp", ".jpg", ".jpeg", ".gif", ".png", ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
                Dim oldImage As Image = Me.PictureBox1.BackgroundImage
                ' The file's bytes are read into a MemoryStream rather than opened directly, so
                ' the file on disk is not held open. GDI+ needs the source stream to stay open for
                ' the image's lifetime, so the stream is left undisposed here.
                Me.PictureBox1.BackgroundImage = Image.FromStream(New MemoryStream(IO.File.ReadAllBytes(Me.TextBox1.Text)))
                ' The previous image is disposed only after the control has the new one, so the
                ' control never points at a disposed image.
                If oldImage IsNot Nothing Then oldImage.Dispose()

            Case Else
                Me.PictureBox1.BackgroundImage = My.Resources.myfiles

        End Select


    End Sub

    ''' <summary>
    ''' In "Consulta" mode the form hides the attach panel, lists the document's images, shows the
    ''' first one and fills the documents grid. In any other mode it hides the browsing controls and
    ''' narrows the form so that only the attach panel remains.
    ''' </summary>
    Private Sub Imagens_Recebimentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AllowDrop = True

        If Abertura = "Consulta" Then

            Panel1.Visible = False

            Fill_Nomes_Imagens()

            ' Guards Rows(0). With no images the picture box keeps its designer image.
            If DataGridView1.RowCount > 0 Then
                DataGridView1.Rows(0).Selected = True
                Get_Imagens_Doc(DataGridView1.Rows(0).Cells(0).Value.ToString)
            End If

            GetFilesFromDatabase()

        Else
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
    ''' Rebuilds the image-name list for Documento from rows whose filetype is not one of the six
    ''' document extensions, so every other stored type counts as an image. Fill opens and closes
    ''' the connection itself. There is no Try here, so a database error goes up to the caller.
    ''' </summary>
    Private Sub Fill_Nomes_Imagens()
        DataGridView1.Rows.Clear()

        Dim objConnString As String = My.Settings.BrirobexConnectionString
        Dim objConnection As SqlConnection = New SqlConnection(objConnString)
        Dim objDataAdapter As SqlDataAdapter = New SqlDataAdapter("SELECT FICHEIRO FROM IMAGENS_RECEBIMENTOS WHERE Id_Documento = @Id_Documento and filetype not in ('.pdf','.txt','.doc','.xls','.xlsx','.docx')", objConnection)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@Id_Documento", Documento)
        Dim objDataSet As DataSet = New DataSet
        objDataAdapter.Fill(objDataSet, "IMAGENS_RECEBIMENTOS")

        For Each dr As DataRow In objDataSet.Tables("IMAGENS_RECEBIMENTOS").Rows
            ' Rows are added by hand, one column each, rather than by binding. Later code
            ' therefore reads the name from Cells(0).
            DataGridView1.Rows.Add()
            DataGridView1.Rows(DataGridView1.RowCount - 1).Cells(0).Value = dr.Item("FICHEIRO").ToString
        Next
    End Sub

    ''' <summary>
    ''' Builds a single-selection dialog that starts on the desktop. Its filter lists images first,
    ''' then each document type. The caller owns and disposes the dialog through Using.
    ''' </summary>
    Private Function GetOpenFileDialog() As OpenFileDialog

        Dim fd As New OpenFileDialog()
        fd.CheckPathExists = True
        fd.CheckFileExists = True
        fd.Filter = "Imagens (*.bmp;*.jpg;*.jpeg;*.GIF;*.png)|*.bmp;*.jpg;*.jpeg;*.GIF;*.png|pdf files (*.pdf)|*.pdf|text files (*.txt)|*.txt|doc files (*.doc)|*.doc|docx files (*.docx)|*.docx|XLS files (*.xls)|*.xls|XLSX files (*.xlsx)|*.xlsx"
        fd.Multiselect = False
        fd.AddExtension = True
        fd.ValidateNames = True
        fd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Return fd

    End Function

    ''' <summary>
    ''' Same preview path as the drop handler, except that Ficheiro comes from SafeFileName.
    ''' Cancelling leaves the current file, name and extension unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Using fd As OpenFileDialog = GetOpenFileDialog()

            If fd.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            Me.TextBox1.Text = fd.FileName
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

            Ficheiro = fd.SafeFileName

            Dim strPath As String = Microsoft.VisualBasic.LTrim(Microsoft.VisualBasic.RTrim(Me.TextBox1.Text))

            Extension = System.IO.Path.GetExtension(strPath)

            Select Case Extension
                Case ".bmp", ".jpg", ".jpeg", ".gif", ".png", ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
                    Dim oldImage As Image = Me.PictureBox1.BackgroundImage
                    ' Reads from fd.FileName, which holds the same path as TextBox1 before
                    ' trimming.
                    Me.PictureBox1.BackgroundImage = Image.FromStream(New MemoryStream(IO.File.ReadAllBytes(fd.FileName)))
                    If oldImage IsNot Nothing Then oldImage.Dispose()

                Case Else
                    Me.PictureBox1.BackgroundImage = My.Resources.myfiles

            End Select

        End Using

    End Sub

    ''' <summary>
    ''' Reads the whole file into an array sized from FileInfo.Length. CInt throws OverflowException
    ''' for files over Int32.MaxValue bytes. An empty file gives a zero-length array, and ReadBytes
    ''' returns fewer bytes if the stream ends early.
    ''' </summary>
    Private Function ReadFile(ByVal sPath As String) As Byte()

        'Initialize byte array with a null value initially.
        Dim data() As Byte = Nothing

        'Use FileInfo object to get file size.
        Dim fInfo As New FileInfo(sPath)
        Dim numBytes As Long = fInfo.Length

        'Open FileStream to read file
        Using fStream As New FileStream(sPath, FileMode.Open, FileAccess.Read)

            'Use BinaryReader to read file stream into byte array.
            Using br As New BinaryReader(fStream)

                data = br.ReadBytes(CInt(numBytes))
            End Using
        End Using

        Return data

    End Function

    ''' <summary>
    ''' Saves the chosen file as a new IMAGENS_RECEBIMENTOS row for Documento. An empty path box
    ''' stops the save before any database work.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If Me.TextBox1.Text = "" Then
            MessageBox.Show("Não escolheu nenhum ficheiro para anexar ao documento.", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim erro As Boolean = False

        'MemoryStream contendo uma imagem dispensável 
        'desde que a imagem seja salva como MemoryStream 
        'após a criação de um objeto Bitmap 
        Dim stream As New System.IO.MemoryStream()

        Dim objConnString As String = My.Settings.BrirobexConnectionString
        Dim objConnection As SqlConnection = New SqlConnection(objConnString)

        Dim objSQLString As String = "INSERT INTO IMAGENS_RECEBIMENTOS (Id_Documento,Imagem,Ficheiro,FileType) VALUES (@Id_Documento,@Imagem,@Ficheiro,@FileType)"
        Dim objCommand As SqlCommand = New SqlCommand(objSQLString, objConnection)
        objCommand.Parameters.AddWithValue("@Id_Documento", Documento)
        ' If() replaces a Nothing name with an empty string, so the parameter never carries
        ' Nothing.
        objCommand.Parameters.AddWithValue("@Ficheiro", If(Ficheiro, String.Empty))

        Try

            Select Case Extension
                ' Image types are stored by re-encoding the displayed picture in its RawFormat,
                ' the format it was decoded from. The stored bytes therefore come from the decoded
                ' image, not the file on disk. Every other type stores the file's bytes unchanged.
                Case ".bmp", ".jpg", ".jpeg", ".gif", ".png", ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
                    Me.PictureBox1.BackgroundImage.Save(stream, PictureBox1.BackgroundImage.RawFormat) ' e como byte 
                    Dim buff() As Byte = stream.ToArray()
                    stream.Close()
                    ' The image parameter is typed explicitly as SqlDbType.Image. The raw-file
                    ' branch lets ADO.NET infer varbinary from the Byte() value.
                    objCommand.Parameters.Add(New SqlParameter("@Imagem", SqlDbType.Image)).Value = buff
                Case Else
                    Dim buff() As Byte = ReadFile(Me.TextBox1.Text)
                    objCommand.Parameters.Add(New SqlParameter("@Imagem", buff))
            End Select


            ' FileType keeps the dot and the original case, for example ".PDF". The
            ' document-button handler accepts both cases when deciding whether to open a row.
            objCommand.Parameters.Add(New SqlParameter("@FileType", Extension))

            ' The connection opens only after the bytes are prepared, so a failure to read or
            ' encode the file also lands in Catch without a database round trip.
            objConnection.Open()

            objCommand.ExecuteNonQuery()


        Catch ex As Exception

            erro = True
            MessageBox.Show("Erro ao gravar o ficheiro anexo!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally

            ' Finally runs on both outcomes. Only success shows the confirmation and closes the
            ' form with DialogResult OK, so an opener using ShowDialog can tell a saved attachment
            ' from a cancelled one.
            objConnection.Close()
            stream.Dispose()

            If erro = False Then
                MessageBox.Show("Ficheiro anexo gravado com sucesso!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Fetches one stored file by row id, writes it under C:\Brirobex and opens it through the
    ''' shell. Any failure, including a locked target file, ends in the single error message below.
    ''' </summary>
    Private Sub downLoadFile(ByVal iFileId As Long, ByVal sFileName As String, ByVal sFileExtension As String)
        Try
            'Open connnection to database
            Dim ConnectionString As String = String.Empty

            ConnectionString = My.Settings.BrirobexConnectionString
            Using sqlConnection As New SqlClient.SqlConnection(ConnectionString)
            sqlConnection.Open()

            Dim selectSQL As String = String.Empty
            selectSQL = "Select Imagem from IMAGENS_RECEBIMENTOS WHERE Id=" & iFileId

            Dim binaryFile As Byte() = Nothing
            Dim command As New SqlClient.SqlCommand(selectSQL, sqlConnection)
            ' ExecuteScalar returns the first column of the first row. No matching row gives
            ' Nothing, so nothing is written. A NULL value yields DBNull, which DirectCast rejects
            ' with an exception caught below.
            binaryFile = DirectCast(command.ExecuteScalar(), Byte())

            'Write the bytes to file to your dir (requires the import of System.IO)
            Dim filePath As String = "C:\Brirobex\" & sFileName


            If Not binaryFile Is Nothing Then
                ' GetFileName drops any folder part of the stored name. The extension is appended
                ' only when it is not already there, ignoring case: "relatorio" with ".pdf"
                ' becomes "relatorio.pdf", while "relatorio.PDF" is kept as is.
                Dim localFileName As String = Path.GetFileName(sFileName)
                If Not String.Equals(Path.GetExtension(localFileName), sFileExtension, StringComparison.OrdinalIgnoreCase) Then
                    localFileName &= sFileExtension
                End If

                localFileName = "C:\Brirobex\" & localFileName
                ' CreateDirectory does nothing when the folder already exists. FileMode.Create
                ' then overwrites any earlier copy with the same name.
                Directory.CreateDirectory("C:\Brirobex")
                Using fs As New FileStream(localFileName, FileMode.Create, FileAccess.Write)
                    fs.Write(binaryFile, 0, binaryFile.Length)
                    fs.Flush()
                    fs.Close()
                End Using

                Dim X As Integer

                ' The "Open" verb launches the program associated with the extension, with the
                ' form as owner. A show command of 10 is SW_SHOWDEFAULT.
                X = ShellEx(Me.Handle.ToInt32, "Open", localFileName, "", "", 10)

            End If
            sqlConnection.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show("Erro ao abrir o ficheiro anexo!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the stored bytes for Documento and the given file name into the picture box. When
    ''' several rows share the name, the first row returned is shown. With no row, Rows(0) throws,
    ''' so Catch blanks the picture and shows the error.
    ''' </summary>
    Private Sub Get_Imagens_Doc(ByVal img As String)
        Try

            Dim objConnString As String = My.Settings.BrirobexConnectionString
            Dim objConnection As SqlConnection = New SqlConnection(objConnString)

            Dim objSQLString As String = "SELECT IMAGEM FROM IMAGENS_RECEBIMENTOS WHERE Id_Documento = @Id_Documento AND FICHEIRO = @Ficheiro"

            Dim objCommand As SqlCommand = New SqlCommand(objSQLString, objConnection)
            objCommand.Parameters.AddWithValue("@Id_Documento", Documento)
            objCommand.Parameters.AddWithValue("@Ficheiro", If(img, String.Empty))


            Dim SqlDataAdapter1 As New SqlDataAdapter(objCommand)

            Dim DataSet11 As New DataSet

            SqlDataAdapter1.Fill(DataSet11)

            'apanha a coluna ImagemFicheiro que está na tabela da posição [0] do objeto DataSet11

            Dim bitmapBytes As Byte()


            ' Relies on implicit conversion from Object to Byte(). A NULL column gives DBNull and
            ' lands in Catch.
            bitmapBytes = DataSet11.Tables(0).Rows(0).Item(0)


            ' atribui o array de bytes a um MemoryStream para passar para a imagem


            Dim memoryStream As New MemoryStream(bitmapBytes)

            ' necessário para usar o MemoryStream

            Dim newBitmap As New Bitmap(memoryStream)

            ' imagem na Picturebox

            Dim oldImage As Image = PictureBox1.BackgroundImage
            ' The Bitmap keeps reading from memoryStream, which is therefore not disposed. The old
            ' image is released only after the swap.
            PictureBox1.BackgroundImage = newBitmap
            If oldImage IsNot Nothing Then oldImage.Dispose()


            objCommand.Dispose()
            DataSet11.Dispose()
            objCommand.Dispose()

            ' Resets the picture to the 600x545 base size from which the slider's zoom steps are
            ' calculated.
            PictureBox1.Width = 600
            PictureBox1.Height = 545

            ' OldValue is reset before the slider. If setting Slider1.Value raises ValueChanged,
            ' the new value then equals OldValue and no resize happens.
            OldValue = 0
            Slider1.Value = 0

        Catch

            PictureBox1.BackgroundImage = Nothing
            PictureBox1.Refresh()
            MessageBox.Show("Erro ao carregar a imagem!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

    End Sub

    ''' <summary>
    ''' Last slider value applied to the picture size. Moving the slider down divides by the growth
    ''' factor recorded for this value.
    ''' </summary>
    Dim OldValue As Integer = 0
    ''' <summary>
    ''' Moving up multiplies the current size by 1 + value/10. Moving down divides by 1 +
    ''' OldValue/10, which undoes only the last step. From a width of 600, steps 0→1→2 give 660 then
    ''' 792, and 2→1→0 return to 660 then 600. A direct jump from 2 to 0 gives 792/1.2 = 660. The
    ''' Double results are rounded when assigned to Width and Height.
    ''' </summary>
    Private Sub Slider1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider1.ValueChanged

        If Slider1.Value > OldValue Then

            PictureBox1.Width = PictureBox1.Width + (PictureBox1.Width * (Slider1.Value / 10))
            PictureBox1.Height = PictureBox1.Height + (PictureBox1.Height * (Slider1.Value / 10))

            OldValue = Slider1.Value

        ElseIf Slider1.Value < OldValue Then

            PictureBox1.Width = PictureBox1.Width / (1 + OldValue / 10)
            PictureBox1.Height = PictureBox1.Height / (1 + OldValue / 10)

            OldValue = Slider1.Value

        End If


    End Sub

    ''' <summary>
    ''' Deletes the selected attachment on the active tab. On the images tab, every row of this
    ''' document with that file name is deleted. On the documents tab, deletion is by row id. More
    ''' than one selected row stops the delete, an empty grid exits silently, and the user must
    ''' confirm first.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        Dim StrSQL As String = String.Empty
        Dim StrMessageAsk As String = String.Empty
        Dim StrFicheiro As String = String.Empty
        Dim numSelected As Integer = 0

        If SuperTabControl1.SelectedTabIndex = 0 Then

            If DataGridView1.RowCount > 0 Then

                For a As Integer = 0 To DataGridView1.RowCount - 1
                    If DataGridView1.Rows(a).Selected Then
                        numSelected += 1
                    End If
                Next

                If numSelected > 1 Then
                    MessageBox.Show("Seleccione apenas uma imagem para apagar!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If


                StrMessageAsk = "Deseja apagar a imagem seleccionada?"
                ' Uses CurrentRow, not the counted selection. The count only blocks multi-row
                ' selections.
                StrFicheiro = DataGridView1.CurrentRow.Cells(0).Value.ToString
                StrSQL = "DELETE FROM IMAGENS_RECEBIMENTOS WHERE ID_DOCUMENTO = @Id_Documento AND FICHEIRO = @Ficheiro"
            Else
                Exit Sub
            End If

        Else

            If DataGridView2.RowCount > 0 Then

                For a As Integer = 0 To DataGridView2.RowCount - 1
                    If DataGridView2.Rows(a).Selected Then
                        numSelected += 1
                    End If
                Next

                If numSelected > 1 Then
                    MessageBox.Show("Seleccione apenas um ficheiro para apagar!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                StrMessageAsk = "Deseja apagar o ficheiro seleccionado?"
                ' On this tab the statement uses the id from the hidden "id" column. The
                ' @Id_Documento and @Ficheiro parameters added below are not referenced by this
                ' text.
                StrSQL = "DELETE FROM IMAGENS_RECEBIMENTOS WHERE ID = " & DataGridView2.CurrentRow.Cells("id").Value.ToString
            Else
                Exit Sub
            End If

        End If

        If MessageBox.Show(StrMessageAsk, System.Windows.Forms.Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim myConnection As SqlConnection = Nothing
        Dim mySQL As String = String.Empty
        Dim erro As Boolean = False

        Dim strConnString As String = My.Settings.BrirobexConnectionString


        Try

            myConnection = New SqlConnection(strConnString)

            Dim mycommand As New SqlCommand

            mycommand.CommandType = CommandType.Text
            mycommand.CommandText = StrSQL
            mycommand.Connection = myConnection
            ' Both parameters are added for either statement, so one command setup serves both
            ' tabs.
            mycommand.Parameters.AddWithValue("@Id_Documento", If(Documento, String.Empty))
            mycommand.Parameters.AddWithValue("@Ficheiro", StrFicheiro)

            myConnection.Open()
            mycommand.ExecuteNonQuery()


        Catch ex As Exception
            MessageBox.Show("Erro ao apagar o ficheiro anexado!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            erro = True

        Finally

            myConnection.Close()

        End Try

        ' The grid is refreshed only when the delete succeeded. On the images tab, the first
        ' remaining image is shown, or the blank resource image when none is left.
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

    End Sub

    ''' <summary>
    ''' Clicking a cell and clicking its content both reload the picture of the current row through
    ''' Get_Imagens_Doc.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Get_Imagens_Doc(DataGridView1.CurrentRow.Cells(0).Value.ToString)
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Get_Imagens_Doc(DataGridView1.CurrentRow.Cells(0).Value.ToString)
    End Sub

    ''' <summary>
    ''' Builds a quoted, comma-separated list of the selected image names and prints them through a
    ''' report template. Single quotes are doubled: rows "a.jpg" and "o'neil.png" give
    ''' 'a.jpg','o''neil.png'.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Dim Ficheiros As String = ""
        For a As Integer = 0 To DataGridView1.RowCount - 1

            If DataGridView1.Rows(a).Selected Then
                If Ficheiros = "" Then
                    Ficheiros = Ficheiros & "'" & DataGridView1.Rows(a).Cells(0).Value.ToString.Replace("'", "''") & "'"
                Else
                    Ficheiros = Ficheiros & ",'" & DataGridView1.Rows(a).Cells(0).Value.ToString.Replace("'", "''") & "'"
                End If
            End If
        Next

        If Ficheiros = "" Then
            MessageBox.Show("Seleccione pelo menos uma imagem para imprimir!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim report1 As New FastReport.Report

        Try

            ' The template is read from the folder in the Reports setting. Each connection in the
            ' template is pointed at the application's connection string, so the report reads the
            ' same database as the form.
            report1.Load(My.Settings.Reports.ToString + "\ImagemDocumento.frx")

            For ConnectionIndex As Integer = 0 To report1.Dictionary.Connections.Count - 1
                report1.Dictionary.Connections(ConnectionIndex).ConnectionString = My.Settings.BrirobexConnectionString
            Next


        Catch ex As Exception

            MessageBox.Show("Ficheiro de relatório não encontrado!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            report1.Dispose()
            Exit Sub

        End Try
        ' Replaces the data source query with one limited to this document and the listed names.
        ' Documento is inserted without quotes, so the query text expects a numeric id.
        CType(report1.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = "SELECT * FROM IMAGENS_RECEBIMENTOS WHERE ID_DOCUMENTO = " & Documento & " AND FICHEIRO IN (" & Ficheiros & ")"
        ' Sets a process-wide preview option, so it also applies to reports shown later by other
        ' forms.
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All

        report1.Show()
        report1.Dispose()

    End Sub

    ''' <summary>
    ''' Reacts only to the "ViewFile" button column. A column index of -1 is ignored, and only the
    ''' six document types, in lowercase or uppercase, are downloaded and opened.
    ''' </summary>
    Private Sub dbGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

        Try

            If e.ColumnIndex > -1 Then
                If sender.Columns(e.ColumnIndex).Name = "ViewFile" Then
                    Dim FileType As Object = DataGridView2.Rows(e.RowIndex).Cells("FileType").Value

                    ' FileType is an Object compared late-bound with strings. A DBNull value
                    ' raises an exception that the Catch below reports.
                    If FileType = ".pdf" OrElse FileType = ".txt" OrElse FileType = ".doc" OrElse FileType = ".xls" OrElse FileType = ".xlsx" OrElse FileType = ".docx" OrElse _
                        FileType = ".PDF" OrElse FileType = ".TXT" OrElse FileType = ".DOC" OrElse FileType = ".XLS" OrElse FileType = ".XLSX" OrElse FileType = ".DOCX" Then
                        downLoadFile(CLng(DataGridView2.Rows(e.RowIndex).Cells("id").Value), CStr(DataGridView2.Rows(e.RowIndex).Cells("Ficheiro").Value), CStr(DataGridView2.Rows(e.RowIndex).Cells("FileType").Value))
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Erro ao abrir o ficheiro anexo!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the documents grid to this document's rows with one of the six document extensions.
    ''' The unbound "ViewFile" button column is added only if it is missing, so repeated calls after
    ''' a delete do not duplicate it. The id and FileType columns stay hidden but still feed the
    ''' download.
    ''' </summary>
    Private Sub GetFilesFromDatabase()


        Try

            Dim ConnectionString As String = String.Empty
            ConnectionString = My.Settings.BrirobexConnectionString

            Dim sqlConnection As New SqlClient.SqlConnection(ConnectionString)

            Dim sqlDataAdapter As New SqlClient.SqlDataAdapter("Select id,Ficheiro,FileType from IMAGENS_RECEBIMENTOS where filetype in ('.pdf','.txt','.doc','.xls','.xlsx','.docx') and id_documento = @Id_Documento", sqlConnection)
            sqlDataAdapter.SelectCommand.Parameters.AddWithValue("@Id_Documento", If(Documento, String.Empty))
            Dim dataSet As New DataSet

            sqlDataAdapter.Fill(dataSet, "IMAGENS_RECEBIMENTOS")
            ' Rebinding regenerates the bound columns. The unbound button column survives, which
            ' is why the Contains check is needed.
            DataGridView2.DataSource = dataSet.Tables("IMAGENS_RECEBIMENTOS")

            Dim objButtonColumn As DataGridViewButtonColumn = New DataGridViewButtonColumn()
            objButtonColumn.HeaderText = ""
            objButtonColumn.UseColumnTextForButtonValue = True
            objButtonColumn.Text = "Visualizar"
            objButtonColumn.Name = "ViewFile"
            objButtonColumn.ToolTipText = "Visualizar"
            objButtonColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader
            objButtonColumn.FlatStyle = FlatStyle.System
            objButtonColumn.DefaultCellStyle.BackColor = Color.Gray
            objButtonColumn.DefaultCellStyle.ForeColor = Color.White

            If Not DataGridView2.Columns.Contains("ViewFile") Then
                DataGridView2.Columns.Add(objButtonColumn)
            End If
            ' Hidden rather than removed, because the delete and view handlers read "id" and
            ' "FileType" from these cells.
            DataGridView2.Columns("id").Visible = False
            DataGridView2.Columns("FileType").Visible = False
            DataGridView2.Columns("Ficheiro").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch ex As Exception
            MessageBox.Show("Erro ao gravar o ficheiro anexo!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try


    End Sub

    ''' <summary>
    ''' Switching to the images tab resets the picture to the blank resource and shows the first
    ''' image, with printing and zoom enabled. The documents tab disables printing, hides the slider
    ''' and shows the generic file icon.
    ''' </summary>
    Private Sub SuperTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        If SuperTabControl1.SelectedTabIndex = 0 Then
            ToolStripButton1.Enabled = True
            PictureBox1.BackgroundImage = My.Resources.FBranco
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom

            ' Selection is cleared first so that only row 0 is selected, matching the image that
            ' is loaded.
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
