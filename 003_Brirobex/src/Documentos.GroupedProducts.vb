' Adds a grouped product, picked in a dialog, to the open document by driving the form's own
' line-editing controls rather than writing lines directly. It presses toolbar buttons, fills text
' and combo boxes, and calls their KeyPress handlers with an Enter key so each field is processed
' as if typed. Each picked body becomes one document line: its detail rows fill the glass and box
' selectors, and works attached to glass details are inserted through
' Insere_Trabalho_Produtos_Agrupados once the line exists. A first pass only loads the structure
' and totals the expected units, and a second pass inserts them. Tree node counts taken before and
' after confirm what was added, and the navigator and tree stay disabled until an exit path
' re-enables them.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports BrirobexComponents
Imports System.Xml.XPath

Imports System.IO.Path

Imports QRCoder

Imports BrirobexAT

Imports System.Collections.Specialized
Imports DevComponents.AdvTree
Imports Brirobex.Model

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Produto Agrupado"

    ''' <summary>
    ''' Handler for the grouped-product button. It is also called again with Nothing for both
    ''' arguments when the user asks to insert another, so nothing in it may depend on sender or e.
    ''' </summary>
    Private Sub BtnGroupedProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGroupedProducts.Click

        ' Val turns the license check's result into a number. Zero or more means expired, and that
        ' includes a non-numeric result, which Val reads as 0. In that case nothing is inserted.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Disabling the navigator and tree stops the user from moving to another record or line
        ' while buttons are pressed in code. DoEvents lets the disabled state paint before the
        ' long run starts.
        DOCUMENTO_CBBindingNavigator.Enabled = False
        AdvTree1.Enabled = False
        Application.DoEvents()

        ' ClickCountBefore counts the tree nodes whose trimmed text is not "»" before anything is
        ' inserted. ClickCountAfter is recounted after each save and again at the end, and the
        ' final difference must equal the number of units inserted.
        Dim ClickCountBefore As Integer = 0
        Dim ClickCountAfter As Integer = 0

        For Each N As Node In AllNodes(AdvTree1.Nodes)
            If Not N.Text.Trim = "»" Then
                ClickCountBefore += 1
            End If
        Next

        ' The document is loaded from the code in Codigo_AutoTextBox only to confirm that it and
        ' its lines can be read; Order is not used after these checks. Convert.ToInt64 throws if
        ' the box does not hold a number.
        Dim Order As New DocumentoCbTable(_modelContext, Convert.ToInt64(Codigo_AutoTextBox.Text), Nothing)

        If Not Order.Refresh Then

            Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao ler documento!")

            MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            DOCUMENTO_CBBindingNavigator.Enabled = True
            AdvTree1.Enabled = True
            Application.DoEvents()

            Exit Sub

        End If

        ' Only Nothing from GetLines counts as a load failure; an empty set of lines passes.
        If IsNothing(Order.GetLines) Then

            Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao carregar linhas de documento!")

            MessageBox.Show("Erro ao carregar linhas de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            DOCUMENTO_CBBindingNavigator.Enabled = True
            AdvTree1.Enabled = True
            Application.DoEvents()

            Exit Sub

        End If

        ' Cancel, a missing PickResult or an empty one leaves the document untouched and only
        ' re-enables the controls.
        Dim ProductPick As New FrmGroupedProductPick

        If ProductPick.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
            DOCUMENTO_CBBindingNavigator.Enabled = True
            AdvTree1.Enabled = True
            Application.DoEvents()
            Exit Sub
        End If

        ' The For Each loops below cast every value of PickResult to GroupedProductBodyTable and
        ' ignore the keys.
        Dim ProductResult As OrderedDictionary = ProductPick.PickResult

        If IsNothing(ProductResult) Then
            DOCUMENTO_CBBindingNavigator.Enabled = True
            AdvTree1.Enabled = True
            Application.DoEvents()
            Exit Sub
        End If

        If ProductResult.Count = 0 Then
            DOCUMENTO_CBBindingNavigator.Enabled = True
            AdvTree1.Enabled = True
            Application.DoEvents()
            Exit Sub
        End If

        ' TotalProducts is the number of units the run expects to add, computed before any change
        ' is made. InsertedProducts counts units as they are added. Both feed the progress bar and
        ' the final check.
        Dim TotalProducts As Integer = 0

        Dim InsertedProducts As Integer = 0

        For Each BodyRow As GroupedProductBodyTable In ProductResult.Values

            ' ModelContext has to be set on each body before GetLinesAsOrderedDictionary so the
            ' body's details can be loaded.
            BodyRow.ModelContext = _modelContext

            Dim Details As OrderedDictionary = BodyRow.GetLinesAsOrderedDictionary

            If IsNothing(Details) Then

                Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao carregar produtos de estrutura de produto agrupado!")

                MessageBox.Show("Erro ao carregar produtos de estrutura de produto agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                DOCUMENTO_CBBindingNavigator.Enabled = True
                AdvTree1.Enabled = True
                Application.DoEvents()

                Exit Sub

            End If

            For Each DetailRow As GroupedProductDetailTable In Details.Values

                Dim Works As OrderedDictionary = DetailRow.GetLinesAsOrderedDictionary

                If IsNothing(Works) Then

                    Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao carregar trabalhos de produto agrupado!")

                    MessageBox.Show("Erro ao carregar trabalhos de produto agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    DOCUMENTO_CBBindingNavigator.Enabled = True
                    AdvTree1.Enabled = True
                    Application.DoEvents()

                    Exit Sub

                End If

                ' Each detail counts one unit plus one per work row.
                TotalProducts += 1

                For Each WorkRow As GroupedProductWorkTable In Works.Values
                    TotalProducts += 1
                Next

            Next

            ' Body weights match those the second pass adds to InsertedProducts: VS adds 1, VD and
            ' VT add 6, and PC adds nothing. For example, a VD body with one box detail and one
            ' glass detail carrying two works gives 6 + 1 + (1 + 2) = 10. The final check needs
            ' both passes to weigh units the same way, so a change to one weighting must be
            ' mirrored in the other.
            If BodyRow.ProductType = "VS" Then
                TotalProducts += 1
            ElseIf BodyRow.ProductType = "VD" Or _
                   BodyRow.ProductType = "VT" Then
                TotalProducts += 6
            End If

        Next

        ' The progress strip is shown only after the whole structure has loaded. Exits before this
        ' point therefore leave it alone, and every later exit hides it again.
        PgbGroupedProducts.Value = 0
        TssGroupedProducts.Visible = True
        LblGroupedProducts.Text = "Produto Agrupado (Aguarde)..."
        LblGroupedProducts.Visible = True
        PgbGroupedProducts.Visible = True

        For Each BodyRow As GroupedProductBodyTable In ProductResult.Values

            ' These values are read before the line is started. EdgeH and EdgeV stay as Object and
            ' are converted with CDec only for non-PC bodies.
            Dim Quantity = BodyRow.Quantity
            Dim Width As Integer = BodyRow.Width
            Dim Height As Integer = BodyRow.Height
            Dim EdgeH As Object = BodyRow.EdgesWidthNumber
            Dim EdgeV As Object = BodyRow.EdgesHeightNumber

            ' Kee carries a carriage return, the Enter key. Passing it straight to the KeyPress
            ' handlers runs their Enter processing without real typing, and the DoEvents after
            ' each one lets the resulting UI updates settle before the next field.
            Dim Kee As New KeyPressEventArgs(ChrW(13))

            BodyRow.ModelContext = _modelContext

            ' Each body type starts its line through a different toolbar button. PC sets only the
            ' quantity, while the others also set width and height. A type not listed here starts
            ' no line, yet its details still go through the steps below.
            Select Case BodyRow.ProductType

                Case "PC"

                    ToolStripButton9.PerformClick()
                    Application.DoEvents()

                    QuantidadeTextBox.Text = Quantity
                    QuantidadeTextBox_KeyPress(QuantidadeTextBox, Kee)
                    Application.DoEvents()

                Case "VS"

                    btnNovo.PerformClick()
                    Application.DoEvents()

                    QuantidadeTextBox.Text = Quantity
                    QuantidadeTextBox_KeyPress(QuantidadeTextBox, Kee)
                    Application.DoEvents()

                    LarguraTextBox.Text = Width
                    LarguraTextBox_KeyPress(QuantidadeTextBox, Kee)
                    ' VLarguraTextBox is emptied after the width handler has run, so it ends up
                    ' blank whatever that handler left in it; VAlturaTextBox is treated the same
                    ' way after the height.
                    VLarguraTextBox.Text = String.Empty
                    Application.DoEvents()

                    AlturaTextBox.Text = Height
                    AlturaTextBox_KeyPress(QuantidadeTextBox, Kee)
                    VAlturaTextBox.Text = String.Empty
                    Application.DoEvents()

                    ' A VS body counts as one unit, and VD and VT bodies count six, matching the
                    ' first pass.
                    InsertedProducts += 1

                Case "VD"

                    BindingNavigatorAddNewItem2.PerformClick()
                    Application.DoEvents()

                    QuantidadeTextBox.Text = Quantity
                    QuantidadeTextBox_KeyPress(QuantidadeTextBox, Kee)
                    Application.DoEvents()

                    LarguraTextBox.Text = Width
                    LarguraTextBox_KeyPress(QuantidadeTextBox, Kee)
                    VLarguraTextBox.Text = String.Empty
                    Application.DoEvents()

                    AlturaTextBox.Text = Height
                    AlturaTextBox_KeyPress(QuantidadeTextBox, Kee)
                    VAlturaTextBox.Text = String.Empty
                    Application.DoEvents()

                    InsertedProducts += 6

                Case "VT"

                    ToolStripButton8.PerformClick()
                    Application.DoEvents()

                    QuantidadeTextBox.Text = Quantity
                    QuantidadeTextBox_KeyPress(QuantidadeTextBox, Kee)
                    Application.DoEvents()

                    LarguraTextBox.Text = Width
                    LarguraTextBox_KeyPress(QuantidadeTextBox, Kee)
                    VLarguraTextBox.Text = String.Empty
                    Application.DoEvents()

                    AlturaTextBox.Text = Height
                    AlturaTextBox_KeyPress(QuantidadeTextBox, Kee)
                    VAlturaTextBox.Text = String.Empty
                    Application.DoEvents()

                    InsertedProducts += 6

            End Select

            ' Details are loaded again rather than reused from the first pass. Here an empty list
            ' is an error, even though the first pass accepted it.
            Dim Details As OrderedDictionary = BodyRow.GetLinesAsOrderedDictionary

            If IsNothing(Details) Then

                Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao carregar produtos de estrutura de produto agrupado!")

                MessageBox.Show("Erro ao carregar produtos de estrutura de produto agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                DOCUMENTO_CBBindingNavigator.Enabled = True
                AdvTree1.Enabled = True
                Application.DoEvents()

                PgbGroupedProducts.Value = 0
                TssGroupedProducts.Visible = False
                LblGroupedProducts.Visible = False
                PgbGroupedProducts.Visible = False

                Exit Sub

            End If

            If Details.Count = 0 Then

                Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao carregar produtos de estrutura de produto agrupado (vazio)!")

                MessageBox.Show("Erro ao carregar produtos de estrutura de produto agrupado (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                DOCUMENTO_CBBindingNavigator.Enabled = True
                AdvTree1.Enabled = True
                Application.DoEvents()

                PgbGroupedProducts.Value = 0
                TssGroupedProducts.Visible = False
                LblGroupedProducts.Visible = False
                PgbGroupedProducts.Visible = False

                Exit Sub

            End If

            ' This first detail loop fills the new line's selectors before it is saved. For PC and
            ' CX details, positions 1, 2 and 4 go to Vd1, Cx1 and Cx2; for VS details, positions
            ' 1, 3 and 5 go to Vd1, Vd2 and Vd3. Details of any other type or position select
            ' nothing but still count as one unit.
            For Each DetailRow As GroupedProductDetailTable In Details.Values

                If DetailRow.ProductType = "PC" Or DetailRow.ProductType = "CX" Then

                    Select Case DetailRow.Position

                        Case 1

                            Vd1.SelectedValue = DetailRow.ProductCode
                            Vd1_KeyPress(QuantidadeTextBox, Kee)
                            Application.DoEvents()

                        Case 2

                            Cx1.SelectedValue = DetailRow.ProductCode
                            Cx1_KeyPress(QuantidadeTextBox, Kee)
                            Application.DoEvents()

                        Case 4

                            Cx2.SelectedValue = DetailRow.ProductCode
                            Cx2_KeyPress(QuantidadeTextBox, Kee)
                            Application.DoEvents()

                    End Select

                ElseIf DetailRow.ProductType = "VS" Then

                    Select Case DetailRow.Position

                        Case 1

                            Vd1.SelectedValue = DetailRow.ProductCode
                            Vd1_KeyPress(QuantidadeTextBox, Kee)
                            Application.DoEvents()

                        Case 3

                            Vd2.SelectedValue = DetailRow.ProductCode
                            Vd2_KeyPress(QuantidadeTextBox, Kee)
                            Application.DoEvents()

                        Case 5

                            Vd3.SelectedValue = DetailRow.ProductCode
                            Vd3_KeyPress(QuantidadeTextBox, Kee)
                            Application.DoEvents()

                    End Select

                End If

                InsertedProducts += 1

                ' Progress is a percentage of TotalProducts. The Double result is rounded when
                ' assigned to the Integer Value, so 3 of 8 units gives 37.5, which becomes 38. The
                ' bar moves only per detail and per work, so a body's own units show at its first
                ' detail.
                PgbGroupedProducts.Value = (InsertedProducts * 100) / TotalProducts
                Application.DoEvents()
            Next

            ' PC bodies get zero edges. Other bodies take the edge counts from the body row, and
            ' CDec turns Nothing into 0.
            If BodyRow.ProductType = "PC" Then
                NArestasLargNumericUpDown.Value = 0
                NArestasAltNumericUpDown.Value = 0
            Else
                NArestasLargNumericUpDown.Value = CDec(EdgeH)
                NArestasAltNumericUpDown.Value = CDec(EdgeV)
            End If

            NotasTextBox.Text = BodyRow.Notes

            ' BodyCountBefore is counted the same way as ClickCountBefore, right before
            ' ToolStripButton4 is pressed. The check below therefore tests whether that one press
            ' added a counted node.
            Dim BodyCountBefore As Integer = 0
            For Each N As Node In AllNodes(AdvTree1.Nodes)
                If Not N.Text.Trim = "»" Then
                    BodyCountBefore += 1
                End If
            Next

            ToolStripButton4.PerformClick()
            Application.DoEvents()

            ClickCountAfter = 0
            For Each N As Node In AllNodes(AdvTree1.Nodes)
                If Not N.Text.Trim = "»" Then
                    ClickCountAfter += 1
                End If
            Next

            ' The comparison is made against the count taken just before this body's line was
            ' saved.
            If AdvTree1.Nodes.Count = 0 Or ClickCountAfter <= BodyCountBefore Then

                ' On failure, ToolStripButton5 is pressed and Actualiza_Linhas is called before
                ' the error is reported. Lines already saved for earlier bodies stay in the
                ' document.
                ToolStripButton5.PerformClick()
                Application.DoEvents()
                Actualiza_Linhas()
                Application.DoEvents()

                Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao inserir linha de documento!")

                MessageBox.Show("Erro ao inserir linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                DOCUMENTO_CBBindingNavigator.Enabled = True
                AdvTree1.Enabled = True
                Application.DoEvents()

                PgbGroupedProducts.Value = 0
                TssGroupedProducts.Visible = False
                LblGroupedProducts.Visible = False
                PgbGroupedProducts.Visible = False

                Exit Sub
            End If

            ' Selecting the last root node and calling the tree's click handler directly makes the
            ' line just saved the current one, so the works below attach to it. This relies on the
            ' new line being the last root node.
            AdvTree1.SelectedNode = AdvTree1.Nodes(AdvTree1.Nodes.Count - 1)
            Application.DoEvents()

            AdvTree1_Click(Nothing, Nothing)
            Application.DoEvents()

            ' The selected index is read and written back unchanged, so the selection does not
            ' move.
            Dim X As Integer = AdvTree1.SelectedIndex
            AdvTree1.SelectedIndex = X
            Application.DoEvents()

            ' The second detail loop handles only VS details. NVidro is set to glass slot 1, 2 or
            ' 3 for positions 1, 3 or 5 before that selector's handler runs. At any other
            ' position, NVidro keeps its previous value and no selector changes, but the detail's
            ' works are still inserted.
            For Each DetailRow As GroupedProductDetailTable In Details.Values

                If DetailRow.ProductType = "VS" Then

                    Select Case DetailRow.Position

                        Case 1
                            NVidro = 1

                            Vd1.SelectedValue = DetailRow.ProductCode
                            Vd1_KeyPress(QuantidadeTextBox, Kee)
                            Application.DoEvents()

                        Case 3
                            NVidro = 2

                            Vd2.SelectedValue = DetailRow.ProductCode
                            Vd2_KeyPress(QuantidadeTextBox, Kee)
                            Application.DoEvents()

                        Case 5
                            NVidro = 3

                            Vd3.SelectedValue = DetailRow.ProductCode
                            Vd3_KeyPress(QuantidadeTextBox, Kee)
                            Application.DoEvents()

                    End Select

                    Dim Works As OrderedDictionary = DetailRow.GetLinesAsOrderedDictionary

                    If IsNothing(Works) Then

                        Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao carregar trabalhos de produto agrupado!")

                        MessageBox.Show("Erro ao carregar trabalhos de produto agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        DOCUMENTO_CBBindingNavigator.Enabled = True
                        AdvTree1.Enabled = True
                        Application.DoEvents()

                        PgbGroupedProducts.Value = 0
                        TssGroupedProducts.Visible = False
                        LblGroupedProducts.Visible = False
                        PgbGroupedProducts.Visible = False

                        Exit Sub

                    End If

                    For Each WorkRow As GroupedProductWorkTable In Works.Values

                        ' Each work is inserted with the body, detail and work ids, plus the
                        ' values of Codigo_AutoTextBox and Codigo_AutoTextBox3 as they stand after
                        ' the line was reselected. A False result stops the run, and the lines and
                        ' works already added stay in place.
                        Dim WorkInserted As Boolean = Insere_Trabalho_Produtos_Agrupados(CInt(BodyRow.EntityId), CInt(DetailRow.EntityId), CInt(WorkRow.EntityId), CLng(Codigo_AutoTextBox.Text), CLng(Codigo_AutoTextBox3.Text))
                        Application.DoEvents()

                        If Not WorkInserted Then

                            Escreve_Log(My.Forms.Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao inserir trabalho de produto agrupado!")

                            MessageBox.Show("Erro ao inserir trabalho de produto agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            DOCUMENTO_CBBindingNavigator.Enabled = True
                            AdvTree1.Enabled = True
                            Application.DoEvents()

                            PgbGroupedProducts.Value = 0
                            TssGroupedProducts.Visible = False
                            LblGroupedProducts.Visible = False
                            PgbGroupedProducts.Visible = False

                            Exit Sub

                        End If

                        ' Each inserted work counts as one unit.
                        InsertedProducts += 1

                        PgbGroupedProducts.Value = (InsertedProducts * 100) / TotalProducts
                        Application.DoEvents()

                    Next

                End If

            Next

            Application.DoEvents()

        Next

        ' Once all bodies are done, the controls are restored and the progress strip hidden before
        ' the final check, and each branch below repeats the same restore.
        DOCUMENTO_CBBindingNavigator.Enabled = True
        AdvTree1.Enabled = True
        Application.DoEvents()

        PgbGroupedProducts.Value = 0
        TssGroupedProducts.Visible = False
        LblGroupedProducts.Visible = False
        PgbGroupedProducts.Visible = False

        ClickCountAfter = 0

        For Each N As Node In AllNodes(AdvTree1.Nodes)
            If Not N.Text.Trim = "»" Then
                ClickCountAfter += 1
            End If
        Next

        ' TD is the net number of counted tree nodes added over the whole run.
        Dim TD As Object = ClickCountAfter - ClickCountBefore

        ' A warning is shown if the expected and inserted units differ, or if the tree did not
        ' grow by exactly the inserted count. For example, 10 expected and 10 inserted but only 9
        ' new nodes gives TD = 9, which triggers the warning. Nothing is rolled back.
        If Not TotalProducts = InsertedProducts Or TD <> InsertedProducts Then
            MessageBox.Show("Erro ao inserir produto agrupado! Poderão estar elementos em FALTA!!! Verifique, por favor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            DOCUMENTO_CBBindingNavigator.Enabled = True
            AdvTree1.Enabled = True
            Application.DoEvents()

            PgbGroupedProducts.Value = 0
            TssGroupedProducts.Visible = False
            LblGroupedProducts.Visible = False
            PgbGroupedProducts.Visible = False

            Exit Sub
        End If

        ' Answering Yes runs the handler again from the top, including the license check and a
        ' fresh pick. Each repeat runs nested inside the previous call.
        If MessageBox.Show("Produto Agrupado Inserido! Inserir Novo?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

            DOCUMENTO_CBBindingNavigator.Enabled = True
            AdvTree1.Enabled = True
            Application.DoEvents()

            PgbGroupedProducts.Value = 0
            TssGroupedProducts.Visible = False
            LblGroupedProducts.Visible = False
            PgbGroupedProducts.Visible = False

            BtnGroupedProducts_Click(Nothing, Nothing)

        Else

            DOCUMENTO_CBBindingNavigator.Enabled = True
            AdvTree1.Enabled = True
            Application.DoEvents()

            PgbGroupedProducts.Value = 0
            TssGroupedProducts.Visible = False
            LblGroupedProducts.Visible = False
            PgbGroupedProducts.Visible = False

        End If

    End Sub

#End Region


End Class
