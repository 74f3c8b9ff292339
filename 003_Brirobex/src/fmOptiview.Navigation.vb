' Handles sheet navigation and the export action for the optimization viewer form. Navigation has
' two modes, chosen by My.Settings.Avanco_Chapa. Whole-sheet mode moves curentSheet and the
' 1-based Chapa_Actual together and redraws with Draw. Step-by-X mode walks the positions inside a
' sheet through Previous_X and Current_X, using Find_Previous_X and Find_Next_X, redraws with
' Draw_X_Em_X, and rolls over to the neighbouring sheet at either end. Both modes share
' curentSheet, SheetInfo_Array and NoUsedSheets, and the button Enabled states follow the
' position. Export either saves the stored CNC text to an .opt file or, with Shift held, reverses
' a cut batch inside one database transaction.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports BrirobexComponents
Imports BrirobexComponents.RegistryAccess
Imports BrirobexServices
Imports BrirobexInternetServices
Imports System.Drawing.Printing
Imports GarvaNix
Imports FensaRia

Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form

    Public Structure InfoTotal_Vidros
        Dim ActualTotal() As String
        Dim InicioFim() As String
    End Structure

    Public Structure Total_Vidros
        Dim Vidro As String
        Dim Actual As Integer
        Dim Total As Integer
    End Structure

    Public Structure Estrutura_Cnc2
        Dim Var As String
        Dim medida As String
        Dim P_Molde As String
    End Structure

    ''' <summary>
    ''' Redraws the current sheet in whichever mode is active so the drawing follows the new form
    ''' size; any drawing exception is swallowed so a resize never raises an error.
    ''' </summary>
    Private Sub fmOptiview_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If My.Settings.Avanco_Chapa = True Then

            Try
                Draw(SheetInfo_Array(curentSheet))
            Catch

            End Try


        Else

            Try
                Draw_X_Em_X(SheetInfo_Array(curentSheet))
            Catch
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Removes every control whose name starts with "GLabel_" before the resize starts, so stale
    ''' labels are not left at old positions.
    ''' </summary>
    Private Sub fmOptiview_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' Loops over a copied ArrayList rather than Me.Controls itself, because removing controls
        ' from the live collection while enumerating it would invalidate the enumeration.
        For Each Ctrl As Control In New System.Collections.ArrayList(Me.Controls)

            ' The length test guarantees at least 7 characters, so Substring(0, 7) cannot throw on
            ' short names such as "Panel1".
            If (Ctrl.Name.ToString.Length > 6) Then
                If Ctrl.Name.ToString.Substring(0, 7).ToString = "GLabel_" Then
                    Me.Controls.RemoveByKey(Ctrl.Name.ToString)
                    Application.DoEvents()
                End If
            End If
        Next
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        ' Whole-sheet mode: First and Previous are disabled once curentSheet reaches 0, and Next
        ' and Last are re-enabled because moving back always leaves a later sheet.
        If My.Settings.Avanco_Chapa = True Then
            btnNext.Enabled = True ' activação do botão de seguinte
            btnLast.Enabled = True

            If curentSheet > 0 Then
                curentSheet -= 1
                Draw(SheetInfo_Array(curentSheet))
                ' The label shows a 1-based position, so curentSheet 2 with 5 used sheets reads
                ' "3/5".
                lblchapa.Text = (curentSheet + 1) & "/" & NoUsedSheets.ToString
                Chapa_Actual -= 1
                If curentSheet = 0 Then
                    btnPrevious.Enabled = False ' desactivação do botão anterior
                    btnFirst.Enabled = False
                End If
            End If

        Else
            btnPrevious.Enabled = True
            btnNext.Enabled = True
            ' Step-by-X mode: the previous boundary becomes the current one, and Find_Previous_X
            ' then supplies the boundary before it.
            Current_X = Previous_X
            Previous_X = Find_Previous_X(Current_X, SheetInfo_Array, curentSheet)
            If curentSheet >= 0 Then
                If curentSheet = 0 And Current_X = 0 Then btnPrevious.Enabled = False ' desactivação do botão traz o x para o X pendente

                ' When Find_Previous_X makes no progress (Previous_X equals Current_X), the code
                ' moves to the prior sheet and walks forward with Find_Next_X until Current_X
                ' reaches that sheet's length, with -1 mapped to the length. Previous_X ends up as
                ' the last boundary before the end, so the final section of that sheet is shown.
                If Previous_X = Current_X And curentSheet > 0 Then
                    curentSheet -= 1
                    While Current_X <> SheetInfo_Array(curentSheet).getLength()
                        Previous_X = Current_X
                        Current_X = Find_Next_X(Current_X, SheetInfo_Array, curentSheet)
                        If Current_X = -1 Then Current_X = SheetInfo_Array(curentSheet).getLength()
                    End While
                End If

                ' Both positions at 0 mean the start of a sheet, so the whole sheet is drawn
                ' instead of a section.
                If Previous_X = 0 And Current_X = 0 Then

                    Draw(SheetInfo_Array(curentSheet))
                    Return
                End If
                Draw_X_Em_X(SheetInfo_Array(curentSheet))

            End If

        End If

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Replaces the picture with a blank white bitmap before drawing, and disposes the old
        ' image afterwards so its GDI resources are released rather than leaked on each click.
        Dim bmp = New Bitmap(Picture1.Width, Picture1.Height)
        Using g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
        End Using
        Dim oldImage = Picture1.Image
        Picture1.Image = bmp
        If oldImage IsNot Nothing Then oldImage.Dispose()

        If My.Settings.Avanco_Chapa = True Then
            btnPrevious.Enabled = True ' activação do botão anterior
            btnFirst.Enabled = True
            ' Whole-sheet mode: advances only while a later sheet exists, and disables Next and
            ' Last on reaching index NoUsedSheets - 1.
            If curentSheet < NoUsedSheets - 1 Then
                curentSheet += 1
                Draw(SheetInfo_Array(curentSheet))
                lblchapa.Text = (curentSheet + 1) & "/" & NoUsedSheets.ToString
                Chapa_Actual += 1
                If curentSheet = NoUsedSheets - 1 Then
                    btnNext.Enabled = False ' desactivação do botão seguinte
                    btnLast.Enabled = False
                End If
            End If

        Else
            btnPrevious.Enabled = True
            btnNext.Enabled = True
            ' Step-by-X mode: a -1 from Find_Next_X means no further boundary, so the sheet length
            ' is used as the end. For example, if Find_Next_X returns -1 from Current_X 2000 on a
            ' sheet of length 3000, Previous_X becomes 2000 and Current_X becomes 3000, and the
            ' section from 2000 to 3000 is drawn.
            Previous_X = Current_X
            Current_X = Find_Next_X(Current_X, SheetInfo_Array, curentSheet)
            If Current_X = -1 Then Current_X = SheetInfo_Array(curentSheet).getLength()

            If curentSheet < NoUsedSheets Then
                ' Next is disabled only when the last used sheet has reached its full length.
                If curentSheet = NoUsedSheets - 1 And Current_X = SheetInfo_Array(curentSheet).getLength() Then btnNext.Enabled = False ' desactivação do botão do seguinte
                ' No progress means the end of the sheet, so the view moves to the next sheet and
                ' resets both positions to 0. The following test then draws that whole sheet.
                If Previous_X = Current_X Then
                    curentSheet += 1
                    Previous_X = 0
                    Current_X = 0
                End If
                If Previous_X = SheetInfo_Array(curentSheet).getLength() Or (Previous_X = 0 And Current_X = 0) Then

                    Draw(SheetInfo_Array(curentSheet))
                    Return
                End If
                Draw_X_Em_X(SheetInfo_Array(curentSheet))
            End If

        End If


    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click


        ' Last and First act only in whole-sheet mode; in step-by-X mode these clicks do nothing.
        If My.Settings.Avanco_Chapa = True Then
            '----------------------verifica a última chapa
            Draw(SheetInfo_Array(NoUsedSheets - 1))
            lblchapa.Text = NoUsedSheets.ToString & "/" & NoUsedSheets.ToString
            curentSheet = NoUsedSheets - 1
            ' Chapa_Actual is 1-based, so the last sheet is NoUsedSheets while curentSheet is
            ' NoUsedSheets - 1.
            Chapa_Actual = NoUsedSheets
            btnNext.Enabled = False ' desactivação
            btnLast.Enabled = False
            btnPrevious.Enabled = True
            btnFirst.Enabled = True
        End If
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click


        If My.Settings.Avanco_Chapa = True Then
            '--------------------verifica a primeira chapa

            Draw(SheetInfo_Array(0))
            lblchapa.Text = "1/" & NoUsedSheets.ToString
            curentSheet = 0
            Chapa_Actual = 1

            btnPrevious.Enabled = False ' desactivação

            btnFirst.Enabled = False

            btnNext.Enabled = True ' activação

            btnLast.Enabled = True ' activação
        End If

    End Sub
    ''' <summary>
    ''' Looks up CODFORNECEDOR for a batch with a parameterized scalar query. A null CodLote is sent
    ''' as an empty string. On any error a message is shown and the empty string is returned. The
    ''' return type is not declared, so the caller receives an Object.
    ''' </summary>
    Private Function Get_CodForLote(ByVal CodLote As String)
        Dim Connection As SqlConnection = Nothing
        Dim CodForLote As String = String.Empty

        Dim ConnectionString As String = My.Settings.BrirobexConnectionString
        Try
            Connection = New SqlConnection(ConnectionString)
            Dim SqlCmd As New SqlCommand
            SqlCmd.CommandType = CommandType.Text
            SqlCmd.CommandText = "SELECT CODFORNECEDOR FROM LOTES_CB WHERE COD_LOTE = @CodLote"
            SqlCmd.Parameters.AddWithValue("@CodLote", If(CodLote, String.Empty))
            SqlCmd.Connection = Connection
            Connection.Open()

            CodForLote = SqlCmd.ExecuteScalar()
        Catch ex As Exception
            MsgBox("Erro ao verificar código do fornecedor!", MsgBoxStyle.Exclamation, Application.ProductName.ToString)
        Finally
            Connection.Close()
        End Try
        Return (CodForLote)
    End Function
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each timer tick polls the port through LerPortaLPT, so polling follows the timer's interval
    ''' and enabled state.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        LerPortaLPT()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Dim Config As New ConfigView

        Config.ShowDialog()
    End Sub

    Private Sub BtnExportOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportOpt.Click

        ' The connection must open first; if it does not, the method stops before reading
        ' anything.
        Dim ModelContext As New Brirobex.Model.ModelContext(My.Settings.BrirobexConnectionString)


        '-------------------Verifica a conecção-----------------------


        If Not ModelContext.Open() Then
            MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub

        End If

        ' CodeLoteV is used as the @ID of OptCNC and also as Cod_Lote in Lotes_Cb, so both tables
        ' are keyed by the same batch number.
        Dim NumDocumento As Object = CodeLoteV
        ' Before each ModelContext call this flag is reset to False, and after the call the code
        ' treats a value that is still False as a failure.
        Dim transactionAlreadyActive As Boolean = False
        Dim Sql As String = String.Empty
        Dim pars As Dictionary(Of SqlParameter, Object) = Nothing

        Dim Fname As String = String.Empty
        Dim FnameRead As String = String.Empty


        ' Holding Shift switches the button from export to reversal. Answering No to the prompt
        ' does nothing.
        If My.Computer.Keyboard.ShiftKeyDown = True Then
            If MessageBox.Show("O Lote foi Cortado!" & vbCrLf & "Pretende anular as operações de stock?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' The reads, deletes, flag reset and document revert all run in one transaction.
                ' Every failure path rolls back before exiting, so the database changes are
                ' applied together or not at all.
                If Not ModelContext.BeginTransaction() Then
                    MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Exit Sub

                End If

                '---------------------Busca o FileName --------------------------
                transactionAlreadyActive = False
                pars = New Dictionary(Of SqlParameter, Object)
                pars.Add(New SqlParameter("@ID", SqlDbType.Int), NumDocumento)
                FnameRead = String.Empty
                Fname = String.Empty
                Sql = "SELECT Filename FROM OptCNC WHERE ID = @ID"
                FnameRead = ModelContext.ExecuteScalar(Sql, pars, transactionAlreadyActive)
                If Not transactionAlreadyActive Or IsNothing(FnameRead) Then
                    ModelContext.RollbackTransaction()
                    MessageBox.Show("Error Checking for Filename Optimization!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Exit Sub
                End If
                If FnameRead.Trim.Length = 0 Then
                    ModelContext.RollbackTransaction()
                    MessageBox.Show("Error Checking for Filename Optimization (empty)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Exit Sub
                End If
                ' The filename is kept before the OptCNC row is deleted, because the row holding
                ' it disappears in the next step.
                Fname = FnameRead.Trim

                '---------------------DELETES --------------------------
                transactionAlreadyActive = False
                pars = New Dictionary(Of SqlParameter, Object)
                pars.Add(New SqlParameter("@ID", SqlDbType.Int), NumDocumento)
                Sql = "DELETE OptCNC WHERE ID = @ID"
                ModelContext.ExecuteNonQuery(Sql, pars, transactionAlreadyActive)
                If Not transactionAlreadyActive Then
                    ModelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao eliminar Optimização (CNC)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Exit Sub
                End If

                transactionAlreadyActive = False
                pars = New Dictionary(Of SqlParameter, Object)
                pars.Add(New SqlParameter("@ID", SqlDbType.Int), NumDocumento)
                ' Resets the batch's Optz, Cortado and Stock flags to 0.
                Sql = "UPDATE Lotes_Cb SET Optz = 0, Cortado = 0, Stock = 0 WHERE Cod_Lote = @ID"
                ModelContext.ExecuteNonQuery(Sql, pars, transactionAlreadyActive)
                If Not transactionAlreadyActive Then
                    ModelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao eliminar Optimização (Lote)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Exit Sub
                End If

                'File delete
                Try
                    ' A failure to delete the file only warns the user to delete it by hand; the
                    ' transaction continues.
                    System.IO.File.Delete(Fname)
                Catch ex As Exception
                    MessageBox.Show("Error ao eliminar o ficheiro <" & Fname & ">. Elimine o ficheiro manualmente, por favor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try

                Dim dockImport As New StockDocImportClass(ModelContext, -1, -1, Nothing, True)
                Dim ExceptionError2 As Exception = Nothing

                ' On a failed revert, both the context's last exception and the revert's own
                ' exception are logged, but only when the revert reported one.
                If Not dockImport.RevertDocument(ModelContext, NumDocumento, -1, ExceptionError2) Then
                    'Log Exception Error 2
                    If Not IsNothing(ExceptionError2) Then
                        ModelContext.LogException(ModelContext.LastException)
                        ModelContext.LogException(ExceptionError2)
                    End If
                    ModelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao anular documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Exit Sub
                Else

                    If Not ModelContext.CommitTransaction() Then
                        ModelContext.RollbackTransaction()
                        MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Exit Sub
                    End If
                    ' After a successful commit the form closes, since the batch it shows no
                    ' longer has an optimization.
                    Me.Close()
                    Exit Sub
                End If

            End If
        Else
            ' Plain export: nothing here is written to the database, so no transaction is opened.
            Application.DoEvents()

            '---------------------Busca o FileName --------------------------
            transactionAlreadyActive = False
            pars = New Dictionary(Of SqlParameter, Object)
            pars.Add(New SqlParameter("@ID", SqlDbType.Int), NumDocumento)
            FnameRead = String.Empty
            Fname = String.Empty
            Sql = "SELECT Filename FROM OptCNC WHERE ID = @ID"
            FnameRead = ModelContext.ExecuteScalar(Sql, pars, transactionAlreadyActive)
            If Not transactionAlreadyActive Or IsNothing(FnameRead) Then
                MessageBox.Show("Error Checking for Filename Optimization!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub
            End If
            If FnameRead.Trim.Length = 0 Then
                MessageBox.Show("Error Checking for Filename Optimization (empty)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub
            End If
            Fname = FnameRead.Trim

            '---------------------Busca o CNC--------------------------
            pars = New Dictionary(Of SqlParameter, Object)
            pars.Add(New SqlParameter("@ID", SqlDbType.Int), NumDocumento)
            Sql = "SELECT CNC FROM OptCNC WHERE ID = @ID"
            ' FnameRead is reused to hold the CNC text, so after this line it no longer holds a
            ' filename. Fname keeps the stored name as the dialog's default.
            FnameRead = ModelContext.ExecuteScalar(Sql, pars, transactionAlreadyActive)
            If Not transactionAlreadyActive Or IsNothing(FnameRead) Then
                MessageBox.Show("Error Reading Exported Optimization!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub
            End If
            If FnameRead.Trim.Length = 0 Then
                MessageBox.Show("Error Reading Exported Optimization (empty)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub
            End If

            SaveFileDialog1.FileName = Fname
            SaveFileDialog1.Filter = ("Ficheiro de Optimização|*.opt")

            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                '--------------------FILE WRITE------------------------------
                Fname = SaveFileDialog1.FileName

                ' Passing False to WriteAllText overwrites any existing file at the chosen path
                ' instead of appending to it.
                My.Computer.FileSystem.WriteAllText(Fname, FnameRead, False)

            End If
        End If


    End Sub

End Class
