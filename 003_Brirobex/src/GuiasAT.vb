' Lists documents still waiting for an AT code and lets the user attach one to each before marking
' the document as sent. On load, qualifying rows from DOCFINAL_CB fill DataGridViewX1, where only
' the fifth column can be edited. Codes can be typed in or copied from an XML file that is loaded
' into dgDocs and matched by document code. Saving walks the grid and, for each row with a real
' code, writes the code to DOCUMENTO_CB and DOCFINAL_CB and then sets SentAT in both, so the
' document drops out of the next load. Two menu items log the click and then open a
' file-generating form or a web page.
Imports System.Data.SqlClient
Imports System.IO
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml

Public Class GuiasAT

    Private Sub GuiasAT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ConString As String = My.Settings.BrirobexConnectionString
        Dim MyAdapter As SqlDataAdapter
        Dim baseDados As New SqlConnection(ConString)
        Dim dsGuiasAT As DataSet = New DataSet()

        ' Lists only documents whose TIPO_DOC is in the given set, whose INVOICESTATUS is not 'A',
        ' with EMITIR = 1 and SENTAT still 0. The column order here fixes the indexes 0 to 4 that
        ' every other method in the form uses.
        MyAdapter = New SqlDataAdapter("SELECT Codigo, DataEmissao, Cod_Cliente, Nome_Cliente, ATDocCodeID  FROM DOCFINAL_CB WHERE TIPO_DOC IN ('7','8','9','15','19','20') AND INVOICESTATUS <> 'A' AND EMITIR = 1 AND SENTAT = 0", baseDados)
        ' Fill opens and closes the connection itself, so no explicit Open is needed.
        MyAdapter.Fill(dsGuiasAT, "DOCFINAL_CB")
        DataGridViewX1.DataSource = dsGuiasAT.Tables("DOCFINAL_CB")
        DataGridViewX1.Columns(0).Width = 90
        DataGridViewX1.Columns(1).Width = 70
        DataGridViewX1.Columns(2).Width = 90
        DataGridViewX1.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewX1.Columns(1).DefaultCellStyle.Format = "d"
        DataGridViewX1.Columns(0).HeaderText = "Codigo"
        DataGridViewX1.Columns(1).HeaderText = "Emissão"
        DataGridViewX1.Columns(2).HeaderText = "Cod. Cliente"
        DataGridViewX1.Columns(3).HeaderText = "Cliente"
        DataGridViewX1.Columns(4).HeaderText = "Código AT"

        ' Only the AT code column is editable. The other columns identify the document, and column
        ' 0 is read back unchanged as the key when saving.
        DataGridViewX1.Columns(0).ReadOnly = True
        DataGridViewX1.Columns(1).ReadOnly = True
        DataGridViewX1.Columns(2).ReadOnly = True
        DataGridViewX1.Columns(3).ReadOnly = True
        DataGridViewX1.Columns(4).ReadOnly = False

    End Sub

  
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs)
        
    End Sub

    ''' <summary>
    ''' After any edit, rescans every row and turns a blank or whitespace-only AT code into the
    ''' marker "VAZIO", which the save loop skips. A cell already holding "VAZIO" is left as it is.
    ''' </summary>
    Private Sub DataGridViewX1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewX1.CellEndEdit

        For I As Integer = 0 To DataGridViewX1.RowCount - 1
            If DataGridViewX1.Rows(I).Cells(4).Value.ToString = "VAZIO" Then
            ElseIf Trim(DataGridViewX1.Rows(I).Cells(4).Value.ToString) = "" Then
                DataGridViewX1.Rows(I).Cells(4).Value = "VAZIO"
            End If
        Next
       
    End Sub

    ''' <summary>
    ''' Writes the same AT code to the matching CODIGO row in DOCUMENTO_CB and then in DOCFINAL_CB
    ''' on one connection. The second statement reuses the command and its bound parameters; only
    ''' the text changes. If neither throws, the connection is closed and SetDocSentAT_True runs. On
    ''' an exception a warning names the document, and the document is not marked as sent.
    ''' </summary>
    Private Sub Atualiza_Codigo_AT(CodDoc As String, CodDocAT As String)
        Dim baseDados As SqlConnection = Nothing
        Dim SQLString As String = String.Empty
        Dim cmdTmp As SqlCommand
        Dim TemErro As Boolean = False
        Dim ConString As String = My.Settings.BrirobexConnectionString

        Try
            baseDados = New SqlConnection(ConString)

            cmdTmp = New SqlCommand()

            With cmdTmp
                .CommandType = System.Data.CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_CB SET ATDocCodeID = @CodDocAT WHERE CODIGO = @CodDoc"
                .Parameters.AddWithValue("@CodDocAT", CodDocAT)
                .Parameters.AddWithValue("@CodDoc", CodDoc)
                .Connection = baseDados
            End With

            baseDados.Open()
            cmdTmp.ExecuteNonQuery()

            With cmdTmp
                .CommandType = System.Data.CommandType.Text
                .CommandText = "UPDATE DOCFINAL_CB SET ATDocCodeID = @CodDocAT WHERE CODIGO = @CodDoc"
                .Connection = baseDados
            End With

            cmdTmp.ExecuteNonQuery()

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao atualizar codigo AT no documento " + CodDoc, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TemErro = True
        Finally

            baseDados.Close()

            If TemErro = False Then
                SetDocSentAT_True(CodDoc)
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Sets SentAT = 1 for the document in both tables, in the same order and with the same command
    ''' reuse as Atualiza_Codigo_AT. Since the load query requires SENTAT = 0, a marked document is
    ''' no longer listed when the form opens again. Errors only show a warning.
    ''' </summary>
    Private Sub SetDocSentAT_True(CodDoc As String)
        Dim baseDados As SqlConnection = Nothing
        Dim SQLString As String = String.Empty
        Dim cmdTmp As SqlCommand
        Dim ConString As String = My.Settings.BrirobexConnectionString

        Try
            baseDados = New SqlConnection(ConString)

            cmdTmp = New SqlCommand()

            With cmdTmp
                .CommandType = System.Data.CommandType.Text
                .CommandText = "UPDATE DOCUMENTO_CB SET SentAT = 1 WHERE CODIGO = @CodDoc"
                .Parameters.AddWithValue("@CodDoc", CodDoc)
                .Connection = baseDados
            End With

            baseDados.Open()
            cmdTmp.ExecuteNonQuery()

            With cmdTmp
                .CommandType = System.Data.CommandType.Text
                .CommandText = "UPDATE DOCFINAL_CB SET SentAT = 1 WHERE CODIGO = @CodDoc"
                .Connection = baseDados
            End With

            cmdTmp.ExecuteNonQuery()

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao marcar documento " + CodDoc + " como enviado à AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            baseDados.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the chosen XML file into a new DataSet, letting ReadXml infer its tables, and binds
    ''' the first table to dgDocs. An empty path returns at once and leaves dgDocs as it was. Only
    ''' XmlException is caught and reported.
    ''' </summary>
    Private Sub Abrir_Ficheiro(myFile As String)

        Dim settings As New XmlReaderSettings


        If myFile = "" Then
            Exit Sub
        Else

            Dim reader As XmlReader = XmlReader.Create(myFile, settings)
            Dim ds2 As New DataSet
            Try
                ds2.ReadXml(reader)

                If ds2.Tables.Count > 0 Then
                    dgDocs.DataSource = ds2.Tables(0)
                End If
            Catch ex As XmlException
                BrirobexComponents.MessageBox.Show("Erro ao ler o ficheiro " + myFile, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                reader.Close()
            End Try
            ds2.Dispose()

        End If

    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        If DataGridViewX1.RowCount > 0 Then
            For I As Integer = 0 To DataGridViewX1.RowCount - 1
                ' Cells holding "VAZIO" or a blank code are skipped; every other row is saved and
                ' marked as sent to the AT.
                If DataGridViewX1.Rows(I).Cells(4).Value.ToString = "VAZIO" OrElse Trim(DataGridViewX1.Rows(I).Cells(4).Value.ToString) = "" Then
                Else
                    ' Column 0 is the document code and is passed as CODIGO to both updates. Each
                    ' row opens its own connections, so a row that fails shows a warning and the
                    ' loop goes on to the next row.
                    Atualiza_Codigo_AT(DataGridViewX1.Rows(I).Cells(0).Value.ToString, DataGridViewX1.Rows(I).Cells(4).Value.ToString)
                End If
            Next
            ' The form closes once every row has been tried, whether or not any update failed.
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim ficheiro As String = String.Empty
        Dim NomeFich As String = String.Empty


        Dim openFileDialog1 As New OpenFileDialog
        With openFileDialog1
            .InitialDirectory = Environment.CurrentDirectory
            .Title = "Abrir Ficheiro Xml AT"
            .Filter = "Xml files (*.xml)|*.xml"
            .FilterIndex = 1
            .RestoreDirectory = True

        End With

        If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ficheiro = openFileDialog1.FileName
            Dim myFileInfo As New System.IO.FileInfo(ficheiro)
            NomeFich = myFileInfo.Name
        End If

        ' If the dialog is cancelled, ficheiro stays empty, the label is cleared and
        ' Abrir_Ficheiro does nothing. Whatever dgDocs already holds is still matched below.
        lblFicheiroAT.Text = ficheiro

        Abrir_Ficheiro(ficheiro)

        If dgDocs.RowCount > 0 Then
            dgDocs.Columns(0).HeaderText = "Documento"
            dgDocs.Columns(1).HeaderText = "Código AT"
            dgDocs.Columns(0).Width = 120
            dgDocs.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' Compares the first column of each file row with the Codigo of every grid row as
            ' exact strings. On a match, the file's second column is copied into the Código AT
            ' cell. For example, file row ("A1", "X9") sets the AT code of the grid row with
            ' Codigo "A1" to X9. If the file lists a code twice, the later row wins.
            For I As Integer = 0 To dgDocs.RowCount - 1
                For J As Integer = 0 To DataGridViewX1.RowCount - 1
                    If dgDocs.Rows(I).Cells(0).Value.ToString = DataGridViewX1.Rows(J).Cells(0).Value.ToString Then
                        DataGridViewX1.Rows(J).Cells(4).Value = dgDocs.Rows(I).Cells(1).Value
                    End If
                Next
            Next
        End If

    End Sub

    Private Sub GerarFicheiroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerarFicheiroToolStripMenuItem.Click
        ' Logs the user name, date, time, form title and menu text, then opens FrmSaft10401
        ' modally with the connection string.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " & Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Click: " + Me.GerarFicheiroToolStripMenuItem.Text)
        Dim frmFuncao As New FrmSaft10401(My.Settings.BrirobexConnectionString)
        frmFuncao.ShowDialog()


    End Sub

    Private Sub EnviarFicheiroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnviarFicheiroToolStripMenuItem.Click
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " & Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Click: " + Me.EnviarFicheiroToolStripMenuItem.Text)

        ' Opens the web address with the shell's default handler; this form does not track what
        ' happens there.
        System.Diagnostics.Process.Start("https://faturas.portaldasfinancas.gov.pt/DocTransporte/enviarSaftAppletForm.action")

    End Sub
End Class
