' Moves one line of the open document to a line number the user picks, and then briefly highlights
' the result in the AdvTree1 grid. The click handler reads the selected row's number and the
' line's id from the form and asks for the target number. It then rewrites the LineOrder and Linha
' values of the DocumentoLnTable records that the header's GetLines returns, all inside one
' transaction that is committed or rolled back as a whole. The fields
' _alterarPosicaoDocumentoLnCode and _alterarPosicaoDocumentoLnRequestedCode pass the old and new
' row numbers to two one-shot timer handlers, which clear the highlights after one and two
' seconds.
Imports BrirobexComponents

Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.SuperGrid.Style

Imports BrirobexComponents.Funcoes_Partilhadas
Imports BrirobexComponents.Funcoes_Partilhadas.BrirobexEnums


Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.DotNetBar.TabStrip

Imports System.Runtime.InteropServices

Imports Microsoft.Reporting.WinForms

Imports BrirobexAT

Imports Brirobex.Model

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Fields"

#End Region 'Fields

#Region "Methods"
    ''' <summary>
    ''' Runs as one transaction. It reads the records, gives a valid LineOrder to any line that
    ''' lacks one, shifts the LineOrder values between the old and new positions, renumbers Linha
    ''' from 1, checks the grouped external code blocks, and only then commits. Any failure after
    ''' BeginTransaction rolls back, so partial reorders are discarded.
    ''' </summary>
    Private Sub AlterarPosicaoToolStripMenuItem_Click(sender As System.Object, e As EventArgs) Handles AlterarPosicaoToolStripMenuItem.Click
        Dim lr As String
        Dim vpc As Integer, docln As Long
        Dim codln As String
        Dim yi As Integer
        Dim nl As Integer 'requested line
        Dim auto As Long
        Dim dtp As DocumentoLnTable

        Dim dlrs As Dictionary(Of String, DocumentoLnTable)
        Dim lnIdAuto(0) As Long

        Dim lnId As Long

        Dim parent As Integer
        Dim hash As Dictionary(Of Integer, Boolean)

        ' Per the message shown, a nonnegative value from the licence check means the licence has
        ' expired.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, _
               MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If isDocumentIssued(Codigo_AutoTextBox.Text) Then Exit Sub

        ' The first cell of the selected row holds the line number the user sees. If no row is
        ' selected, codln stays Nothing and the check below exits.
        For i = 0 To AdvTree1.Nodes.Count - 1
            If AdvTree1.Nodes(i).IsSelected Then
                Try
                    codln = AdvTree1.Nodes(i).Cells(0).Text
                Catch ex As Exception
                    ' A failed read becomes "0", which the vpc <= 0 test rejects.
                    codln = 0
                End Try
                Exit For
            End If
        Next
        If IsNothing(codln) Then Exit Sub
        If codln.Trim.Length = 0 Then Exit Sub
        If Not (IsNumeric(codln.Trim)) Then Exit Sub
        Try
            vpc = CInt(codln.Trim)
        Catch ex As Exception
            vpc = 0
        End Try
        If vpc <= 0 Then Exit Sub

        If Codigo_AutoTextBox1.Text.Trim.Length = 0 Then Exit Sub
        If Not (IsNumeric(Codigo_AutoTextBox1.Text.Trim)) Then Exit Sub
        Try
            auto = CLng(Codigo_AutoTextBox1.Text.Trim)
        Catch ex As Exception
            auto = 0
        End Try
        If auto = 0 Then Exit Sub

        ' The default answer is the current number, so accepting it unchanged ends up at the lnId
        ' = docln exit and nothing is changed.
        lr = InputBox("Número de linha pretendido?", "Alteração de número de linha [" & vpc & "]", CStr(vpc))
        If IsNothing(lr) Then Exit Sub
        If lr.Trim.Length = 0 Then Exit Sub
        If Not (IsNumeric(lr.Trim)) Then Exit Sub
        Try
            nl = CInt(lr.Trim)
        Catch ex As Exception
            nl = 0
        End Try
        If nl <= 0 Then Exit Sub

        ' This first read happens before any transaction is opened, so a line that belongs to a
        ' grouped external code block is refused without starting one.
        dtp = New DocumentoLnTable(_modelContext, auto, Nothing)
        If Not (dtp.Refresh()) Then
            MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Not (IsNothing(dtp.GroupedExternalCodeHeaderId)) Then
            If dtp.GroupedExternalCodeHeaderId > 0 Then
                MessageBox.Show("Não pode mover linhas com códigos externos agrupados!", Application.ProductName, _
                          MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        If Not (_modelContext.BeginTransaction()) Then
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The line is read again inside the transaction, so the LineOrder used below comes from
        ' the same transaction that saves the new values.
        dtp = New DocumentoLnTable(_modelContext, auto, Nothing)
        If Not (dtp.Refresh()) Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' A line with no LineOrder, or one that is zero or negative, gets its Codigo_Auto as its
        ' order. The negative values used as markers further down rely on every stored order being
        ' positive.
        If IsNothing(dtp.LineOrder) Then
            dtp.LineOrder = dtp.Codigo_Auto
            If dtp.Save("LineOrder") = False Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao corrigir ordem da linha!", Application.ProductName, _
                          MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If dtp.LineOrder <= 0 Then
            dtp.LineOrder = dtp.Codigo_Auto
            If dtp.Save("LineOrder") = False Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao corrigir ordem da linha!", Application.ProductName, _
                          MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        ' docln is the sort key of the line being moved, not its visible number.
        docln = dtp.LineOrder

        Dim dcb As DocumentoCbTable = dtp.GetDocumentoCb()
        If IsNothing(dcb) Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler cabeçalho de documento!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If IsNothing(dcb.EntityId) Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler cabeçalho de documento (não encontrado)!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        dlrs = dcb.GetLines()


        If IsNothing(dlrs) Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If dlrs.Count = 0 Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler corpo do documento (linhas não encontradas)!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Together with the nl <= 0 test above, the target must lie between 1 and the line count.
        If nl > dlrs.Count Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro: linha fora de limite!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Repairs LineOrder on every line, then finds the line currently shown at the target
        ' number and takes its LineOrder as the destination key lnId.
        For Each _dlr As DocumentoLnTable In dlrs.Values
            If IsNothing(_dlr.LineOrder) Then
                _dlr.LineOrder = _dlr.Codigo_Auto
                If _dlr.Save("LineOrder") = False Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao corrigir ordem de linha de documento!", Application.ProductName, _
                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            If _dlr.LineOrder <= 0 Then
                _dlr.LineOrder = _dlr.Codigo_Auto
                If _dlr.Save("LineOrder") = False Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao corrigir ordem de linha de documento!", Application.ProductName, _
                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            If nl = _dlr.Linha Then
                lnId = _dlr.LineOrder
            End If
        Next
        ' lnId stays 0 when no line has Linha equal to nl.
        If lnId = 0 Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao obter linha pedida!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The lines are read again after the repairs. lnIdAuto keeps a copy of their LineOrder
        ' values by position, and the loop below takes neighbours' values from it by index. That
        ' only works if GetLines lists the lines in ascending LineOrder.
        dlrs = dcb.GetLines()
        If IsNothing(dlrs) Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If dlrs.Count = 0 Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler corpo do documento (linhas não encontradas)!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ReDim Preserve lnIdAuto(dlrs.Count - 1)

        yi = 0
        For Each _dlr As DocumentoLnTable In dlrs.Values
            lnIdAuto(yi) = _dlr.LineOrder
            yi += 1
        Next

        ' The target is the line itself. The rollback also discards any LineOrder repairs made
        ' above.
        If lnId = docln Then
            _modelContext.RollbackTransaction()
            Exit Sub
        End If

        ' Marks every line whose LineOrder lies between docln and lnId, both ends included, by
        ' making it negative in memory. Nothing is saved here, and Math.Abs below recovers the
        ' original value.
        For Each _dlr As DocumentoLnTable In dlrs.Values
            If lnId > docln Then
                If _dlr.LineOrder >= docln And _dlr.LineOrder <= lnId Then
                    _dlr.LineOrder = -1 * _dlr.LineOrder
                End If
            Else
                If _dlr.LineOrder >= lnId And _dlr.LineOrder <= docln Then
                    _dlr.LineOrder = -1 * _dlr.LineOrder
                End If
            End If
        Next

        ' Each marked line gets a new key. The moved line takes lnId, and every other marked line
        ' takes its neighbour's old key, which shifts it one slot toward the gap. For example,
        ' with orders 10,20,30,40, moving 20 down to 40 gives 20→40, 30→20 and 40→30. Moving 40 up
        ' to 20 gives 20→30, 30→40 and 40→20. Only marked lines are saved.
        yi = 0
        For Each _dlr As DocumentoLnTable In dlrs.Values
            If _dlr.LineOrder < 0 Then
                If lnId > docln Then
                    If Math.Abs(CLng(_dlr.LineOrder)) = docln Then
                        _dlr.LineOrder = lnId
                    Else
                        _dlr.LineOrder = lnIdAuto(yi - 1)
                    End If
                Else
                    If Math.Abs(CLng(_dlr.LineOrder)) = docln Then
                        _dlr.LineOrder = lnId
                    Else
                        _dlr.LineOrder = lnIdAuto(yi + 1)
                    End If
                End If
                If _dlr.Save("LineOrder") = False Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao atualizar ordem de linha de documento!", Application.ProductName, _
                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If

            yi += 1
        Next

        ' The lines are read again so they come back in their new order, and Linha is rewritten as
        ' 1, 2, 3 and so on, following that order.
        dlrs = dcb.GetLines()
        If IsNothing(dlrs) Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If dlrs.Count = 0 Then
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao ler corpo do documento (linhas não encontradas)!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        yi = 0
        For Each _dlr As DocumentoLnTable In dlrs.Values
            _dlr.Linha = yi + 1
            If _dlr.Save("Linha") = False Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao atualizar número de linha de documento!", Application.ProductName, _
                          MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            yi += 1
        Next

        ' Checks that the move did not split a grouped block. hash records each group id seen, and
        ' a group's flag turns True once a line with no group id follows it. If a line from an
        ' already-seen group appears while the flag of parent (the last group id seen) is True,
        ' the whole move is rolled back, renumbering included.
        parent = 0
        hash = New Dictionary(Of Integer, Boolean)
        For Each _dlr As DocumentoLnTable In dlrs.Values
            If (Not (IsNothing(_dlr.GroupedExternalCodeHeaderId))) Then
                If Not (hash.Keys.Contains(_dlr.GroupedExternalCodeHeaderId)) Then
                    hash.Add(_dlr.GroupedExternalCodeHeaderId, False)
                Else
                    ' The flag looked up here is the one for parent, not for the current line's
                    ' own group id.
                    If hash(parent) = True Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro: não pode mover linhas para o interior de códigos externos agrupados!", Application.ProductName, _
                                                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    Else
                        If _dlr.GroupedExternalCodeHeaderId <> parent Then
                            hash(parent) = True
                        End If
                    End If
                End If
                parent = _dlr.GroupedExternalCodeHeaderId
            Else
                If hash.Keys.Contains(parent) Then
                    hash(parent) = True
                End If
            End If
        Next

        ' The transaction is committed only after every save and the group check have succeeded.
        If _modelContext.CommitTransaction() = False Then
            _modelContext.RollbackTransaction()

            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The log entry records the user, date and time, the form caption, the document code, and
        ' the old and new line numbers.
        Dim str As String = Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & _
      Now.ToLongTimeString & " @ " & Me.Text & _
      " - Alterar Posição Linha Documento " & CodigoTextBox2.Text & " (" & vpc & " => " & nl & ")"
        Funcoes_Partilhadas.Escreve_Log(str)

        Call Actualiza_Linhas()

        ' These form fields carry the two row numbers to the timer handlers, which run after this
        ' method has returned.
        _alterarPosicaoDocumentoLnCode = vpc
        _alterarPosicaoDocumentoLnRequestedCode = nl

        ' After the reload, the row still numbered vpc holds a different line, one that shifted
        ' into the old slot. It is tinted red, and the moved line, now numbered nl, is tinted
        ' green and selected. The comparison converts the cell text to a number.
        For z = 0 To AdvTree1.Nodes.Count - 1
            If AdvTree1.Nodes(z).Cells(0).Text = _alterarPosicaoDocumentoLnCode Then
                For i = 0 To AdvTree1.Nodes(z).Cells.Count - 1
                    AdvTree1.Nodes(z).Cells(i).StyleNormal = New ElementStyle(Color.Black, Color.PaleVioletRed)
                Next
                Exit For
            End If
        Next

        For z = 0 To AdvTree1.Nodes.Count - 1
            If AdvTree1.Nodes(z).Cells(0).Text = _alterarPosicaoDocumentoLnRequestedCode Then
                For i = 0 To AdvTree1.Nodes(z).Cells.Count - 1
                    AdvTree1.Nodes(z).Cells(i).StyleNormal = New ElementStyle(Color.Black, Color.LightGreen)
                Next
                Exit For
            End If
        Next

        AdvTree1.Refresh()
        For z = 0 To AdvTree1.Nodes.Count - 1
            If AdvTree1.Nodes(z).Cells(0).Text = _alterarPosicaoDocumentoLnRequestedCode Then
                AdvTree1.SelectedNode = AdvTree1.Nodes(z)
                Exit For
            End If
        Next

        MessageBox.Show("Linha alterada (" & vpc & " => " & nl & ")!", Application.ProductName, _
                  MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        ' Two one-shot timers clear the highlights: the red one after one second and the green one
        ' after two.
        Dim oTimer1 As New Timer
        With oTimer1
            AddHandler .Tick, AddressOf AlterarPosicaoTimer1_Tick
            .Interval = 1000
            .Start()
        End With

        Dim oTimer2 As New Timer
        With oTimer2
            AddHandler .Tick, AddressOf AlterarPosicaoTimer2_Tick
            .Interval = 2000
            .Start()
        End With
    End Sub
    ''' <summary>
    ''' Removes the red tint from the row numbered _alterarPosicaoDocumentoLnCode. It then stops the
    ''' timer that raised it, so the handler runs only once for each move.
    ''' </summary>
    Private Sub AlterarPosicaoTimer1_Tick(ByVal obj As Object, ByVal e As System.EventArgs)
        Dim i As Integer

        For z = 0 To AdvTree1.Nodes.Count - 1
            If AdvTree1.Nodes(z).Cells(0).Text = _alterarPosicaoDocumentoLnCode Then
                For i = 0 To AdvTree1.Nodes(z).Cells.Count - 1
                    AdvTree1.Nodes(z).Cells(i).StyleNormal = Nothing
                Next
                Exit For
            End If
        Next

        ' Stopping the timer through the sender prevents further ticks. Setting obj to Nothing
        ' only clears the local parameter.
        CType(obj, System.Windows.Forms.Timer).Stop()
        obj = Nothing

        AdvTree1.Refresh()
    End Sub

    ''' <summary>
    ''' Clears the green row numbered _alterarPosicaoDocumentoLnRequestedCode and then stops its own
    ''' timer. It also resets StyleSelected, because that row was made the selected node.
    ''' </summary>
    Private Sub AlterarPosicaoTimer2_Tick(ByVal obj As Object, ByVal e As System.EventArgs)
        Dim i As Integer

        For z = 0 To AdvTree1.Nodes.Count - 1
            If AdvTree1.Nodes(z).Cells(0).Text = _alterarPosicaoDocumentoLnRequestedCode Then
                For i = 0 To AdvTree1.Nodes(z).Cells.Count - 1
                    AdvTree1.Nodes(z).Cells(i).StyleNormal = Nothing
                    AdvTree1.Nodes(z).Cells(i).StyleSelected = Nothing
                Next
                Exit For
            End If
        Next

        CType(obj, System.Windows.Forms.Timer).Stop()
        obj = Nothing

        AdvTree1.Refresh()
    End Sub
#End Region 'Methods
End Class
