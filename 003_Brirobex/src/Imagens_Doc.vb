''' <summary>
''' Form for viewing and adding files attached to one document, with the file bytes stored in a
''' database. The constructor's Abertura value picks the layout. "Consulta" lists the stored
''' attachments in two grids: images in DataGridView1, with preview, zoom and printing, and office
''' or CAD documents in DataGridView2, which are written to disk and opened with the shell. Any
''' other value shows the attach layout, where a file is dropped onto the form or picked with
''' Button1 and then inserted by Button2. Ficheiro and Extension carry the chosen file from that
''' pick or drop to Button2, and Documento keys every query. When Verifica_Empresa() matches the
''' name compared here, lookups read the anexos and bo tables instead of IMAGENS_DOCUMENTO, while
''' inserts and deletes always use IMAGENS_DOCUMENTO.
''' </summary>
Public Class Imagens_Doc

    ''' <summary>
    ''' Layout mode set by the constructor; Load treats only the exact value "Consulta" as browsing,
    ''' and any other value as attaching.
    ''' </summary>
    Private Abertura As String
    Private Documento As String
    ''' <summary>
    ''' File name without folder of the file chosen by drop or dialog, stored in the Ficheiro column
    ''' by Button2_Click.
    ''' </summary>
    Private Ficheiro As String
    ''' <summary>
    ''' Extension of the chosen file including its dot (for example ".jpg"); it decides whether
    ''' Button2_Click re-encodes the preview or stores the raw bytes.
    ''' </summary>
    Private Extension As String = String.Empty
    ''' <summary>
    ''' Slider position before the latest change, so Slider1_ValueChanged can tell growth from
    ''' shrinkage and undo the previous scale factor.
    ''' </summary>
    Private OldValue As Integer = 0

    Sub New(ByVal strAbertura As String, ByVal strDocumento As String)

        Abertura = strAbertura
        Documento = strDocumento
        InitializeComponent()

    End Sub

#Region "Arrastar ficheiros"
    ''' <summary>
    ''' Only file drops get the Copy effect; any other data keeps the default None effect, so the
    ''' drop is refused. Load sets AllowDrop for this to fire.
    ''' </summary>
    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        Dim MyFiles() As String

        ' Get A file or files they dragged onto the textbox
        MyFiles = e.Data.GetData(DataFormats.FileDrop)

        ' Only the first path is used when several files are dropped at once.
        TextBox1.Text = MyFiles(0)
        PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        ' Keeps the text after the last backslash, e.g. "C:\Fotos\a.jpg" gives LastIndexOf 8,
        ' length 14, so Substring(9, 5) is "a.jpg"; with no backslash the index is -1 and the
        ' whole text is kept.
        Ficheiro = TextBox1.Text.Substring(Me.TextBox1.Text.LastIndexOf("\") + 1, Me.TextBox1.Text.Length - Me.TextBox1.Text.LastIndexOf("\") - 1)
        Dim strFileName As String = LTrim(RTrim(TextBox1.Text))
        Extension = IO.Path.GetExtension(strFileName)

        ' The match is case-sensitive on the listed spellings, so a mixed-case extension such as
        ' ".Jpg" takes Case Else and is later saved as raw bytes.
        Select Case Extension
            Case ".bmp", ".jpg", ".jpeg", ".gif", ".png", ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
                Dim oldImage As Image = PictureBox1.BackgroundImage
                ' The image is decoded from an in-memory copy of the file, so the file on disk is
                ' not held open while it is previewed.
                PictureBox1.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(TextBox1.Text)))
                If oldImage IsNot Nothing Then oldImage.Dispose()
            Case Else
                ' Non-image files get a generic icon; Button2_Click then reads the file again from
                ' TextBox1 instead of using this picture.
                PictureBox1.BackgroundImage = My.Resources.myfiles

        End Select

    End Sub

#End Region

    Private Sub Imagens_Doc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In the alternate branch the delete button is disabled, since ToolStripButton2_Click
        ' deletes only from IMAGENS_DOCUMENTO.
        If Verifica_Empresa() = "Empresa Exemplo Unipessoal" Then ToolStripButton2.Enabled = False

        Me.AllowDrop = True

        ' Browsing mode: Fill_Nomes_Imagens must run before Get_Imagens_Doc and
        ' GetFilesFromDatabase, because it may replace Documento with the key those queries
        ' expect.
        If Abertura = "Consulta" Then
            Panel1.Visible = False
            Fill_Nomes_Imagens()                 'preenche datagridview com nomes dos ficheiros de imagens
            If DataGridView1.RowCount > 0 Then
                DataGridView1.Rows(0).Selected = True
                Get_Imagens_Doc(DataGridView1.Rows(0).Cells(0).Value.ToString)        'Show the first Image on the database
            End If
            GetFilesFromDatabase()
        Else
            ' Attach mode hides the list, navigator and zoom slider and widens the form to a fixed
            ' width before centering it.
            SplitContainer1.Panel1Collapsed = True
            BindingNavigator1.Visible = False
            Slider1.Visible = False
            Panel1.Visible = True
            PictureBox1.BorderStyle = BorderStyle.FixedSingle
            Me.Width = 705
            Me.CenterToScreen()

        End If

    End Sub

    Private Sub Fill_Nomes_Imagens()
        DataGridView1.Rows.Clear()
        Dim mySettings = My.MySettings.Default
        Dim strConnString As String = mySettings.BrirobexConnectionString
        Dim SqlConn As New SqlClient.SqlConnection(strConnString)
        Dim Sql As String = String.Empty
        ' In this branch the document id is swapped for its CodOrc value from documento_cb, and
        ' that value stays in Documento for all later calls.
        If Verifica_Empresa() = "Empresa Exemplo Unipessoal" Then
            Documento = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("select CodOrc from documento_cb where codigo_auto = " & Documento, "", "", "")
            ' The subquery matches @Documento against obrano and the year of dataobra joined by
            ' "/", e.g. obrano 125 gives "125/" followed by the year. Extensions here are stored
            ' without a dot.
            Sql = "SELECT fname FROM vidreira.dbo.anexos WHERE oritable='BO' AND recstamp =(SELECT TOP 1 bostamp FROM vidreira.dbo.bo WHERE vidreira.dbo.bo.ndos=7 and CAST(CAST(obrano AS VARCHAR(6)) + '/'+ CAST(YEAR(dataobra) AS VARCHAR(4)) AS VARCHAR)=@Documento) and fext not in ('pdf','txt','doc','docx','xls','xlsx','dwg','dxf')"
        Else
            ' Here FileType is stored with its leading dot, as Button2_Click writes it; rows whose
            ' type is in this list appear in DataGridView2 through GetFilesFromDatabase instead.
            Sql = "SELECT FICHEIRO FROM IMAGENS_DOCUMENTO WHERE Id_Documento = @Documento and filetype not in ('.pdf','.txt','.doc','.docx','.xls','.xlsx','.dwg','.dxf')"
        End If
        Dim SqlDataAdp As New SqlClient.SqlDataAdapter(Sql, SqlConn)
        SqlDataAdp.SelectCommand.Parameters.AddWithValue("@Documento", Documento)
        Dim myDataSet As New DataSet

        SqlDataAdp.Fill(myDataSet, "IMAGENS_DOCUMENTO")
        Dim row As DataRow

        ' Column names differ per branch (fname or FICHEIRO), but both fill the first grid column,
        ' which Get_Imagens_Doc later uses as the file key.
        For Each row In myDataSet.Tables("IMAGENS_DOCUMENTO").Rows
            DataGridView1.Rows.Add()
            If Verifica_Empresa() = "Empresa Exemplo Unipessoal" Then
                DataGridView1.Rows(DataGridView1.RowCount - 1).Cells(0).Value = row("fname").ToString()
            Else
                DataGridView1.Rows(DataGridView1.RowCount - 1).Cells(0).Value = row("FICHEIRO").ToString()
            End If
        Next
    End Sub

    Private Function GetOpenFileDialog() As OpenFileDialog
        Dim dialog As New OpenFileDialog()
        dialog.CheckPathExists = True
        dialog.CheckFileExists = True
        ' The first filter entry lists images; the other entries match the document types shown in
        ' DataGridView2. Which path Button2_Click takes depends on the extension, not on the
        ' chosen filter.
        dialog.Filter = "Documentos (*.bmp;*.jpg;*.jpeg;*.GIF;*.png)|*.bmp;*.jpg;*.jpeg;*.GIF;*.png|" & "pdf files (*.pdf)|*.pdf|text files (*.txt)|*.txt|doc files (*.doc)|*.doc|docx files (*.docx)|*.docx|XLS files (*.xls)|*.xls|XLSX files (*.xlsx)|*.xlsx|dwg files (*.dwg)|*.dwg|dxf files (*.dxf)|*.dxf"
        dialog.Multiselect = False
        dialog.AddExtension = True
        dialog.ValidateNames = True
        dialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Return dialog
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using dialog As OpenFileDialog = GetOpenFileDialog()
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = dialog.FileName
                PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
                ' SafeFileName holds the name without its folder, matching what the drag path
                ' computes by hand.
                Ficheiro = dialog.SafeFileName
                Dim strFileName As String = LTrim(RTrim(TextBox1.Text))
                Extension = IO.Path.GetExtension(strFileName)

                Select Case Extension
                    Case ".bmp", ".jpg", ".jpeg", ".gif", ".png", ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
                        Dim oldImage As Image = PictureBox1.BackgroundImage
                        PictureBox1.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(dialog.FileName)))
                        If oldImage IsNot Nothing Then oldImage.Dispose()
                    Case Else
                        PictureBox1.BackgroundImage = My.Resources.myfiles
                End Select
            End If
        End Using

    End Sub

    Private Function ReadFile(ByVal sPath As String) As Byte()
        ' Abre o arquivo em um fileStream
        Dim fInfo As System.IO.FileInfo = New System.IO.FileInfo(sPath)
        ' The length is read before opening the stream. A file over Integer.MaxValue bytes makes
        ' CInt throw OverflowException, which the caller's Catch reports as a save error.
        Dim numBytes As Long = fInfo.Length
        Dim data As Byte()
        Using fStream As New System.IO.FileStream(sPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)

            ' Lê o arquivo em um buffer
            Using br As New System.IO.BinaryReader(fStream)

                ' Converte o objeto BinaryReader para um Array de Bytes
                data = br.ReadBytes(CInt(numBytes))
            End Using
        End Using

        Return data
    End Function
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Then
            BrirobexComponents.MessageBox.Show("Não escolheu nenhum ficheiro para anexar ao documento.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim Err_Out As Boolean = False
            Dim strm As New System.IO.MemoryStream()
            Dim mySettings = My.MySettings.Default
            Dim strConnString As String = mySettings.BrirobexConnectionString
            Dim Conn As New SqlClient.SqlConnection(strConnString)
            ' The insert always targets Imagens_Documento, whichever branch Verifica_Empresa
            ' selects for reading.
            Dim Sql As String = "INSERT INTO Imagens_Documento (Id_Documento,Imagem,Ficheiro,FileType) VALUES (@Documento,@Imagem,@Ficheiro,@FileType)"
            Dim SqlCmd As New SqlClient.SqlCommand(Sql, Conn)
            SqlCmd.Parameters.AddWithValue("@Documento", Documento)
            SqlCmd.Parameters.AddWithValue("@Ficheiro", Ficheiro)

            Try
                Select Case Extension
                    Case ".bmp", ".jpg", ".jpeg", ".gif", ".png", ".BMP", ".JPG", ".JPEG", ".GIF", ".PNG"
                        ' Image files are stored as the preview image re-saved in its own
                        ' RawFormat, not as the original file bytes.
                        PictureBox1.BackgroundImage.Save(strm, PictureBox1.BackgroundImage.RawFormat)
                        Dim buf As Byte() = strm.ToArray()
                        strm.Close()
                        SqlCmd.Parameters.Add(New SqlClient.SqlParameter("@Imagem", SqlDbType.Image)).Value = buf
                    Case Else
                        ' Other files are stored byte for byte from the path in TextBox1.
                        Dim NewMyFiles = ReadFile(TextBox1.Text)
                        SqlCmd.Parameters.Add(New SqlClient.SqlParameter("@Imagem", NewMyFiles))

                End Select

                ' Extension keeps its leading dot, which is the form the dotted filters in
                ' Fill_Nomes_Imagens and GetFilesFromDatabase expect.
                SqlCmd.Parameters.Add(New SqlClient.SqlParameter("@FileType", Extension))
                Conn.Open()
                SqlCmd.ExecuteNonQuery()

            Catch ex As Exception
                Err_Out = True
                BrirobexComponents.MessageBox.Show("Erro ao gravar a ficheiro anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                Conn.Close()
                strm.Dispose()
                ' Only a save without exception closes the form with DialogResult.OK; after an
                ' error the form stays open so the user can retry.
                If Err_Out = False Then
                    BrirobexComponents.MessageBox.Show("Ficheiro anexo gravado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' ANSI ShellExecute import used by downLoadFile to open a written file with the program
    ''' Windows associates with it.
    ''' </summary>
    Private Declare Function ShellEx Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, _
    ByVal lpOperation As String, ByVal lpFile As String, _
    ByVal lpParameters As String, ByVal lpDirectory As String, _
    ByVal nShowCmd As Integer) As Integer


    Private Sub downLoadFile(ByVal iFileId As Object, ByVal sFileName As String, ByVal sFileExtension As String)
        Dim Sql As String = ""
        Try
            Dim mySettings = My.MySettings.Default
            Dim strConnString As String = mySettings.BrirobexConnectionString
            Using SqlConn As New SqlClient.SqlConnection(strConnString)
            SqlConn.Open()
            If Verifica_Empresa() = "Empresa Exemplo Unipessoal" Then
                ' In this branch iFileId is the fname value aliased as id by GetFilesFromDatabase,
                ' so the attachment is found by name within the document.
                Sql = "SELECT bdados FROM vidreira.dbo.anexos WHERE oritable='BO' AND recstamp = (SELECT TOP 1 bostamp FROM vidreira.dbo.bo WHERE vidreira.dbo.bo.ndos=7 and CAST(CAST(obrano AS VARCHAR(6)) + '/'+ CAST(YEAR(dataobra) AS VARCHAR(4)) AS VARCHAR)=@Documento) and fname = '" & iFileId & "'"
            Else
                ' In the IMAGENS_DOCUMENTO branch iFileId is the numeric Id column of the row.
                Sql = "Select Imagem from imagens_documento WHERE Id=" & iFileId
            End If
            Dim oDwnCmd As New SqlClient.SqlCommand(Sql, SqlConn)
            oDwnCmd.Parameters.AddWithValue("@Documento", Documento)
            ' ExecuteScalar returns Nothing when no row matches, so nothing is written; a NULL
            ' column yields DBNull, the cast throws, and the Catch reports it.
            Dim bFileData() As Byte = CType(oDwnCmd.ExecuteScalar, Byte())
            ' Files go to a fixed folder under their stored name; FileMode.Create overwrites any
            ' earlier copy with the same name.
            Dim sDirPath As String = "C:\Brirobex\" + sFileName
            If Not bFileData Is Nothing Then
                IO.Directory.CreateDirectory("C:\Brirobex")
                Using oFls As New System.IO.FileStream(sDirPath, IO.FileMode.Create, IO.FileAccess.Write)
                    oFls.Write(bFileData, 0, bFileData.Length)
                    oFls.Flush()
                    oFls.Close()
                End Using
                Dim txt As Integer
                Dim strFunction, stringParam, stringOption As String
                txt = Me.Handle
                strFunction = "Open"
                stringParam = ""
                stringOption = ""
                ' Opens the written copy with the "Open" verb, so later edits affect only that
                ' disk copy, not the stored bytes.
                ShellEx(txt, strFunction, sDirPath, stringParam, stringOption, 10)
            End If

            SqlConn.Close()
            End Using

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao abrir o ficheiro anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Get_Imagens_Doc(ByVal img As String)
        Try
            Dim mySettings = My.MySettings.Default
            Dim strConnString As String = mySettings.BrirobexConnectionString
            Dim SqlConn As New SqlClient.SqlConnection(strConnString)
            Dim Sql As String = String.Empty
            If Verifica_Empresa() = "Empresa Exemplo Unipessoal" Then
                Sql = "SELECT bdados FROM vidreira.dbo.anexos WHERE oritable='BO' AND recstamp = (SELECT TOP 1 bostamp FROM vidreira.dbo.bo WHERE vidreira.dbo.bo.ndos=7 and CAST(CAST(obrano AS VARCHAR(6)) + '/'+ CAST(YEAR(dataobra) AS VARCHAR(4)) AS VARCHAR)=@Documento) and fname = @Img"
            Else
                Sql = "SELECT IMAGEM FROM IMAGENS_DOCUMENTO WHERE Id_Documento = @Documento AND FICHEIRO = @Img"
            End If
            Dim SqlCmd As New SqlClient.SqlCommand(Sql, SqlConn)
            SqlCmd.Parameters.AddWithValue("@Documento", Documento)
            SqlCmd.Parameters.AddWithValue("@Img", img)
            Dim SqlDataAdp As New SqlClient.SqlDataAdapter(SqlCmd)
            Dim myDataSet As New DataSet
            SqlDataAdp.Fill(myDataSet)
            ' With no matching row, Rows(0) throws, and the Catch clears the preview and shows an
            ' error.
            Dim LogoReader() As Byte = DirectCast(myDataSet.Tables(0).Rows(0).Item(0), Byte())
            Dim mem As New System.IO.MemoryStream(LogoReader)
            Dim bmpTmp As New Bitmap(mem)
            ' The previous image is disposed only after the new one is shown, so the PictureBox
            ' never paints a disposed image.
            Dim oldImage As Image = PictureBox1.BackgroundImage
            PictureBox1.BackgroundImage = bmpTmp
            If oldImage IsNot Nothing Then oldImage.Dispose()
            SqlCmd.Dispose()
            myDataSet.Dispose()
            SqlCmd.Dispose()
            PictureBox1.Width = 600
            PictureBox1.Height = 545
            ' OldValue is reset before the slider so that the ValueChanged event raised by setting
            ' 0 sees no difference and keeps the fixed size just set.
            OldValue = 0
            Slider1.Value = 0
        Catch
            ' A failed load leaves an empty preview rather than the previous document's image.
            PictureBox1.BackgroundImage = Nothing
            PictureBox1.Refresh()
            BrirobexComponents.MessageBox.Show("Erro ao carregar a imagem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Slider1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Slider1.ValueChanged
        ' Each rise multiplies the current size by 1 + Value/10: from 600 wide, Value 1 gives 660,
        ' then Value 2 gives 660 + 132 = 792. The Double result is converted back to Integer.
        If Slider1.Value > OldValue Then
            PictureBox1.Width = PictureBox1.Width + PictureBox1.Width * (Slider1.Value / 10)
            PictureBox1.Height = PictureBox1.Height + PictureBox1.Height * (Slider1.Value / 10)
            OldValue = Slider1.Value

        ElseIf Slider1.Value < OldValue Then
            ' Shrinking divides by the factor of the previous value, so going from 2 to 1 gives
            ' 792 / 1.2 = 660, and from 1 to 0 gives 660 / 1.1 = 600.
            PictureBox1.Width = PictureBox1.Width / (1 + OldValue / 10)
            PictureBox1.Height = PictureBox1.Height / (1 + OldValue / 10)
            OldValue = Slider1.Value

        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim Sql As String = String.Empty
        Dim TextoAviso As String = String.Empty
        Dim Selecao As Integer = 0
        Dim Valor As String = String.Empty

        ' Tab 0 deletes an image by document and file name; the other tab deletes a document by
        ' its Id. More than one selected row is rejected in both.
        If SuperTabControl1.SelectedTabIndex = 0 Then
            If DataGridView1.RowCount > 0 Then
                For linha As Integer = 0 To DataGridView1.RowCount - 1
                    If DataGridView1.Rows(linha).Selected = True Then Selecao += 1
                Next
                If Selecao > 1 Then
                    BrirobexComponents.MessageBox.Show("Seleccione apenas uma imagem para apagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    TextoAviso = "Deseja apagar a imagem seleccionada?"
                    ' The name comes from the current row, and every row of this document with
                    ' that file name matches the delete.
                    Valor = DataGridView1.CurrentRow.Cells(0).Value.ToString
                    Sql = "DELETE FROM IMAGENS_DOCUMENTO WHERE ID_DOCUMENTO = @Documento AND FICHEIRO = @Valor"
                End If
            Else
                Exit Sub
            End If
        Else
            If DataGridView2.RowCount > 0 Then
                For linha As Integer = 0 To DataGridView2.RowCount - 1
                    If DataGridView2.Rows(linha).Selected = True Then Selecao += 1
                Next
                If Selecao > 1 Then
                    BrirobexComponents.MessageBox.Show("Seleccione apenas um ficheiro para apagar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    TextoAviso = "Deseja apagar o ficheiro seleccionado?"
                    Valor = DataGridView2.CurrentRow.Cells("id").Value.ToString()
                    ' @Documento is still bound but unused here; only the Id selects the row.
                    Sql = "DELETE FROM IMAGENS_DOCUMENTO WHERE ID = @Valor"
                End If
            Else
                Exit Sub
            End If

        End If

        ' Nothing is deleted unless the user confirms with Yes.
        If BrirobexComponents.MessageBox.Show(TextoAviso, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim SqlConn As SqlClient.SqlConnection = Nothing
        Dim Msg As String = String.Empty
        Dim err_out As Boolean = False
        Dim mySettings = My.MySettings.Default
        Dim strConnString As String = mySettings.BrirobexConnectionString
        Try
            SqlConn = New SqlClient.SqlConnection(strConnString)
            Dim SqlCmd As New SqlClient.SqlCommand
            SqlCmd.CommandType = CommandType.Text
            SqlCmd.CommandText = Sql
            SqlCmd.Parameters.AddWithValue("@Documento", Me.Documento)
            SqlCmd.Parameters.AddWithValue("@Valor", Valor)
            SqlCmd.Connection = SqlConn
            SqlConn.Open()
            Msg = SqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao apagar o ficheiro anexado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            err_out = True
        Finally
            SqlConn.Close()
        End Try

        ' After a delete, only the list of the active tab is reloaded; tab 0 shows the first
        ' remaining image or the blank resource when none remain.
        If err_out = False Then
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

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' The first cell holds the file name used as @Img by Get_Imagens_Doc.
        Get_Imagens_Doc(DataGridView1.CurrentRow.Cells(0).Value.ToString)         'Show the Image on the database
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Get_Imagens_Doc(DataGridView1.CurrentRow.Cells(0).Value.ToString)        'Show the Image on the database
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim FilesSelected As String = ""
        Dim FileNames As New System.Collections.Generic.List(Of String)
        For x = 0 To DataGridView1.RowCount - 1
            If DataGridView1.Rows(x).Selected = True Then
                ' Parameter names are numbered before each add, so two selected rows give
                ' "@Ficheiro0,@Ficheiro1" with FileNames(0) and FileNames(1) bound to them later.
                Dim NomeParam As String = "@Ficheiro" & FileNames.Count.ToString()
                FileNames.Add(DataGridView1.Rows(x).Cells(0).Value.ToString)
                If FilesSelected = "" Then
                    FilesSelected += NomeParam
                Else
                    FilesSelected += "," & NomeParam
                End If
            End If
        Next
        If FilesSelected = "" Then
            BrirobexComponents.MessageBox.Show("Seleccione pelo menos uma imagem para imprimir!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim rel As FastReport.Report = New FastReport.Report

        Try
            If Verifica_Empresa() = "Empresa Exemplo Unipessoal" Then
                ' The report layout is loaded from the folder in the Reports setting; a separate
                ' layout file is used for the alternate branch.
                rel.Load(My.Settings.Reports.ToString & "\ImagemDocumento_Vidreira.frx")
            Else
                rel.Load(My.Settings.Reports.ToString & "\ImagemDocumento.frx")
            End If
            ' Every connection stored in the report is pointed at the application's connection
            ' string before data is fetched.
            For i As Integer = 0 To rel.Dictionary.Connections.Count - 1
                rel.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            rel.Dispose()
            Exit Sub
        End Try

        ' The report must define a data source named ADOQuery1; its query is replaced below to
        ' match the selected rows.
        Dim Data As FastReport.Data.TableDataSource = rel.GetDataSource("ADOQuery1")
        If Verifica_Empresa() = "Empresa Exemplo Unipessoal" Then
            ' Only parameter names are joined into the IN list; the file names themselves are
            ' bound as values through AddReportParameter.
            Data.SelectCommand = "SELECT fname + '.' + fext as Ficheiro, bdados as Imagem FROM vidreira.dbo.anexos WHERE oritable='BO' AND recstamp = (SELECT TOP 1 bostamp FROM vidreira.dbo.bo WHERE vidreira.dbo.bo.ndos=7 and CAST(CAST(obrano AS VARCHAR(6)) + '/'+ CAST(YEAR(dataobra) AS VARCHAR(4)) AS VARCHAR)=@Documento) and fname IN (" & FilesSelected & ")"
            DirectCast(rel.FindObject("Text3"), FastReport.TextObject).Text = Documento
        Else
            Data.SelectCommand = "SELECT * FROM IMAGENS_DOCUMENTO WHERE ID_DOCUMENTO = @Documento AND FICHEIRO IN (" & FilesSelected & ")"
        End If
        AddReportParameter(Data, "@Documento", Documento)
        For i As Integer = 0 To FileNames.Count - 1
            AddReportParameter(Data, "@Ficheiro" & i.ToString(), FileNames(i))
        Next
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All
        rel.Show()
        rel.Dispose()
    End Sub

    Private Sub AddReportParameter(ByVal Data As FastReport.Data.TableDataSource, ByVal Nome As String, ByVal Valor As String)
        Dim Param As New FastReport.Data.CommandParameter()
        Param.Name = Nome
        ' Every report parameter is typed NVarChar and receives its value as a string.
        Param.DataType = CInt(SqlDbType.NVarChar)
        Param.Value = Valor
        Data.Parameters.Add(Param)
    End Sub

    Private Sub dbGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        Try
            ' Clicks are handled only in the ViewFile button column; other cells do nothing.
            If e.ColumnIndex > -1 Then
                If sender.Columns(e.ColumnIndex).Name = "ViewFile" Then
                    Dim ext As Object = DataGridView2.Rows(e.RowIndex).Cells("FileType").Value
                    ' Extensions are accepted with or without the dot, since one branch stores
                    ' types as ".pdf" and the other as "pdf"; mixed-case spellings match neither
                    ' list and do nothing.
                    If (ext = ".pdf" OrElse ext = ".txt" OrElse ext = ".doc" OrElse ext = ".xls" OrElse ext = ".xlsx" OrElse ext = ".docx" OrElse ext = ".dwg" OrElse ext = ".dxf" OrElse ext = ".PDF" OrElse ext = ".TXT" OrElse ext = ".DOC" OrElse ext = ".XLS" OrElse ext = ".XLSX" OrElse ext = ".DOCX" OrElse ext = ".DWG" OrElse ext = ".DXF") Then
                        downLoadFile(DataGridView2.Rows(e.RowIndex).Cells("id").Value, DataGridView2.Rows(e.RowIndex).Cells("Ficheiro").Value, DataGridView2.Rows(e.RowIndex).Cells("FileType").Value)
                    ElseIf (ext = "pdf" OrElse ext = "txt" OrElse ext = "doc" OrElse ext = "xls" OrElse ext = "xlsx" OrElse ext = "docx" OrElse ext = "dwg" OrElse ext = "dxf" OrElse ext = "PDF" OrElse ext = "TXT" OrElse ext = "DOC" OrElse ext = "XLS" OrElse ext = "XLSX" OrElse ext = "DOCX" OrElse ext = "DWG" OrElse ext = "DXF") Then
                        downLoadFile(DataGridView2.Rows(e.RowIndex).Cells("id").Value, DataGridView2.Rows(e.RowIndex).Cells("Ficheiro").Value, DataGridView2.Rows(e.RowIndex).Cells("FileType").Value)
                    End If
                End If
            End If
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao abrir o ficheiro anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub GetFilesFromDatabase()
        Try
            Dim mySettings = My.MySettings.Default
            Dim strConnString As String = mySettings.BrirobexConnectionString
            Dim SqlConn As New SqlClient.SqlConnection(strConnString)
            Dim Sql As String = String.Empty
            If Verifica_Empresa() = "Empresa Exemplo Unipessoal" Then
                ' Columns are aliased to id, Ficheiro and FileType so both branches bind the same
                ' grid columns; Ficheiro joins name and extension, which makes it the name written
                ' to disk.
                Sql = "SELECT fname as id, fname + '.' + fext as Ficheiro, fext as FileType FROM vidreira.dbo.anexos WHERE oritable='BO' AND recstamp =(SELECT TOP 1 bostamp FROM vidreira.dbo.bo WHERE vidreira.dbo.bo.ndos=7 and CAST(CAST(obrano AS VARCHAR(6)) + '/'+ CAST(YEAR(dataobra) AS VARCHAR(4)) AS VARCHAR)=@Documento) and fext in ('pdf','txt','doc','xls','xlsx','docx','dwg','dxf')"
            Else
                Sql = "Select id,Ficheiro,FileType from imagens_documento where filetype in ('.pdf','.txt','.doc','.xls','.xlsx','.docx','.dwg','.dxf') and id_documento = @Documento"
            End If
            Dim SqlDataAdp As New SqlClient.SqlDataAdapter(Sql, SqlConn)
            SqlDataAdp.SelectCommand.Parameters.AddWithValue("@Documento", Documento)
            Dim myDataSet As New DataSet

            If Verifica_Empresa() = "Empresa Exemplo Unipessoal" Then
                SqlDataAdp.Fill(myDataSet, "ANEXOS")
                DataGridView2.DataSource = myDataSet.Tables("ANEXOS")
            Else
                SqlDataAdp.Fill(myDataSet, "IMAGENS_DOCUMENTO")
                ' DataTable names are matched case-insensitively here, so the table filled as
                ' IMAGENS_DOCUMENTO is found under either spelling.
                DataGridView2.DataSource = myDataSet.Tables("imagens_documento")
            End If


            ' The button column is added only once, because this method runs again after each
            ' delete and rebinds the grid.
            If Not Me.DataGridView2.Columns.Contains("ViewFile") Then
                Dim dbViewColumn As New DataGridViewButtonColumn()
                dbViewColumn.HeaderText = ""
                dbViewColumn.UseColumnTextForButtonValue = True
                dbViewColumn.Text = "Visualizar"
                dbViewColumn.Name = "ViewFile"
                dbViewColumn.ToolTipText = "Visualizar"
                dbViewColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader
                dbViewColumn.FlatStyle = FlatStyle.System
                dbViewColumn.DefaultCellStyle.BackColor = Color.Gray
                dbViewColumn.DefaultCellStyle.ForeColor = Color.White

                Me.DataGridView2.Columns.Add(dbViewColumn)
            End If
            ' id and FileType stay in the grid for downLoadFile and the click handler but are
            ' hidden from the user.
            Me.DataGridView2.Columns("id").Visible = False
            Me.DataGridView2.Columns("FileType").Visible = False
            Me.DataGridView2.Columns("Ficheiro").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar o ficheiro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub SuperTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        ' Entering the image tab resets the preview to blank and then loads the first image, if
        ' any, with zoom back at 0.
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
            ' Printing and zoom apply only to images, so they are turned off on the documents tab,
            ' which shows a generic icon instead.
            ToolStripButton1.Enabled = False
            Slider1.Visible = False
            PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
            PictureBox1.BackgroundImage = My.Resources.myfiles

        End If
    End Sub


End Class
