' A customer's external codes (Codigos_Externos_Cliente, Clientes' "Códigos Externos"), typed as the
' user types them: New, the code's boxes, its composition lines, Gravar, a change, Apagar; and the
' pick a document makes of one.
Public Class ExternalCodesTests

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each Fact, so TestDatabase.Create runs
    ''' before every test in this class.
    ''' </summary>
    Public Sub New()
        TestDatabase.Create()
    End Sub

    ''' <summary>
    ''' Focus comes before the text so that the previously focused control gets its leave events, as
    ''' it would when a user moves into the box. Pumping afterwards lets the handlers raised by the
    ''' focus and text changes run before the next step.
    ''' </summary>
    Private Shared Sub Type(form As Form, name As String, text As String)
        Dim box = ProgramForms.Control(Of Control)(form, name)
        box.Focus()
        box.Text = text
        Ui.Pump()
    End Sub

    ''' <summary>
    ''' FindStringExact returns -1 when no item matches. A -1 SelectedIndex clears the selection
    ''' rather than throwing, so a misspelt value leaves the combo empty instead of failing here.
    ''' </summary>
    Private Shared Sub Pick(form As Form, name As String, text As String)
        Dim box = ProgramForms.Control(Of ComboBox)(form, name)
        box.Focus()
        box.SelectedIndex = box.FindStringExact(text)
        Ui.Pump()
    End Sub

    ''' <summary>
    ''' Pumping after the click lets whatever the click opens or saves finish before the next call
    ''' reads the form or the database.
    ''' </summary>
    Private Shared Sub Click(form As Form, name As String)
        ProgramForms.Click(form, name)
        Ui.Pump()
    End Sub

    ''' <summary>Clicks the code's row in the list, or double-clicks it.</summary>
    Private Shared Sub ClickCode(form As Form, code As String, Optional twice As Boolean = False)
        Dim grid = ProgramForms.Control(Of DataGridView)(form, "dgvCodigos")
        ' First throws when no row holds the code, so a missing code fails the test here. CStr of
        ' an empty cell gives Nothing, which never equals the code.
        Dim row = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodExternoDataGridViewTextBoxColumn").Value) = code)
        grid.Focus()
        ' Setting CurrentCell moves the grid's current row as a single click would, but no mouse
        ' message is sent.
        grid.CurrentCell = row.Cells("CodExternoDataGridViewTextBoxColumn")
        ' Setting CurrentCell raises no double-click, so the form's handler is called directly
        ' with column 0 and the row's index.
        If twice Then ProgramForms.Invoke(form, "dgvCodigos_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, row.Index))
        Ui.Pump()
    End Sub

    ''' <summary>Clicks a line of a grid with the mouse, through the message loop as the window system gives it (Mono's queue).</summary>
    Private Shared Sub ClickLine(form As Form, name As String, row As Integer)
        Dim grid = ProgramForms.Control(Of DataGridView)(form, name)
        ' This is the cell of the first visible column in the requested row. The rectangle comes
        ' back empty if that row is not on screen.
        Dim cell = grid.GetCellDisplayRectangle(grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index, row, False)
        ' This is Mono's internal four-parameter XplatUI.PostMessage. Posting through the queue
        ' makes the grid handle a real click, including its mouse-down handling, which setting
        ' CurrentCell skips.
        Dim post = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethods(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).
            First(Function(m) m.Name = "PostMessage" AndAlso m.GetParameters().Length = 4)
        ' The lParam packs the client point with y in the high 16 bits and x in the low 16 bits.
        ' For example, a cell at X=40, Y=22, 100x20 gives x=90 and y=32, so (32<<16) Or 90 =
        ' 2097242.
        Dim at = New IntPtr((cell.Y + cell.Height \ 2) << 16 Or (cell.X + cell.Width \ 2))
        ' &H201 and &H202 are the Windows left-button-down and button-up messages. The down
        ' message carries wParam 1 (left button held) and the up message carries 0.
        For Each message In {&H201, &H202}
            ' Enum.ToObject converts the number to PostMessage's own message enum type, because
            ' reflection's Invoke needs an argument of that parameter type.
            post.Invoke(Nothing, {grid.Handle, [Enum].ToObject(post.GetParameters()(1).ParameterType, message), New IntPtr(If(message = &H201, 1, 0)), at})
        Next
        ' Posted messages are dispatched only here, so the grid has handled both before the caller
        ' looks at the form.
        Ui.Pump()
    End Sub

    ''' <summary>New, the code's boxes, one composition line per work, Gravar.</summary>
    Private Shared Sub NewCode(form As Form, code As String, ParamArray works() As String)
        ' Each helper pumps after it acts, so the steps reach the form one at a time, in the order
        ' a user would perform them.
        Click(form, "BindingNavigatorAddNewItem")
        Type(form, "Cod_ExternoTextBox", code)
        Type(form, "QuantTextBox", "1")
        Type(form, "Med_XTextBox", "1000")
        Type(form, "Med_YTextBox", "800")
        Pick(form, "TipoComboBox", "VS")
        Pick(form, "Cod_ProdComboBox", "FL4")
        ' The price is typed with a decimal comma. The first test expects it to be stored as 12.5.
        Type(form, "TxtPrecoManual", "12,5")
        ' Each work makes one composition line: Adicionar, pick the work, quantity 2, then Gravar
        ' that line. The code itself is saved only after all its lines are added.
        For Each work In works
            Click(form, "btnAdicionarComposto")
            Pick(form, "Cod_WorkComboBox", work)
            Type(form, "QuantTextBox1", "2")
            Click(form, "btnGravarComposto")
        Next
        Click(form, "CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem")
    End Sub

    ''' <summary>The first column of a query's rows, as text.</summary>
    Private Shared Function Column(sql As String) As String()
        Dim rows As New List(Of String)
        ' Both Usings dispose the connection and command even when the query or the read throws.
        Using conn As New SqlConnection(TestDatabase.ConnectionString), cmd As New SqlCommand(sql, conn)
            conn.Open()
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    ' Convert.ToString turns a DBNull into an empty string rather than throwing.
                    rows.Add(Convert.ToString(reader(0)))
                End While
            End Using
        End Using
        Return rows.ToArray()
    End Function

    ''' <summary>The works of the stored composition of the customer's code.</summary>
    Private Shared Function Lines(code As String) As String()
        ' The lines reach the header through Codigo_CB = Cod_Auto. The query counts only customer
        ' C1's code and orders by work, so the arrays compare in a fixed order whatever the insert
        ' order.
        Return Column("SELECT ln.Cod_Work FROM CODIGOS_EXTERNOS_CLIENTE_LN ln JOIN CODIGOS_EXTERNOS_CLIENTE_CB cb ON cb.Cod_Auto = ln.Codigo_CB WHERE cb.Cod_Externo = '" & code & "' AND cb.Cod_Cliente = 'C1' ORDER BY ln.Cod_Work")
    End Function

    <Fact>
    Public Sub CodesTypedForACustomerAreStoredChangedRemovedAndPicked()
        ' WinForms needs a single-threaded-apartment thread, so the whole test body runs inside
        ' RunSta.
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                ' The seed supplies exactly what NewCode picks: customer C1, product FL4, and
                ' works BIS and FURO, all on price table 1.
                TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tb_Precos) VALUES ('C1', 'Vidraria', 1)")
                TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao) VALUES ('FL4', 'Float 4')")
                TestDatabase.Execute("INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, ID_TB_Precos) VALUES ('BIS', 'Bisel', 1), ('FURO', 'Furo', 1)")
                ' The two replies line up with the two message boxes checked later: OK for the
                ' refusal to delete J2, and Yes for the question about deleting J1A.
                Using dialogs As New Dialogs(replies:={"OK", "Yes"}), form = ProgramForms.Create("Codigos_Externos_Cliente", "Edit", "C1")
                    form.Show()
                    Ui.Pump()

                    NewCode(form, "J1", "BIS", "FURO")
                    NewCode(form, "J2", "FURO")
                    Assert.Equal({"BIS", "FURO"}, Lines("J1"))
                    Assert.Equal({"FURO"}, Lines("J2"))
                    Assert.Equal(12.5, CDbl(TestDatabase.Scalar("SELECT Preco_Manual FROM CODIGOS_EXTERNOS_CLIENTE_CB WHERE Cod_Externo = 'J2'")))

                    ' J1 is renamed and saved. Its lines are still found under J1A because they
                    ' follow the header's Cod_Auto, not its code text.
                    ClickCode(form, "J1", twice:=True)
                    Type(form, "Cod_ExternoTextBox", "J1A")
                    Click(form, "CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem")
                    Assert.Equal({"BIS", "FURO"}, Lines("J1A"))

                    ' A document line uses J2: it stays; J1A, unused, goes with its lines.
                    Dim j2 = CLng(TestDatabase.Scalar("SELECT Cod_Auto FROM CODIGOS_EXTERNOS_CLIENTE_CB WHERE Cod_Externo = 'J2'"))
                    ' This document line points at J2's Cod_Auto, which is the link Apagar checks
                    ' before it deletes.
                    TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Cod_Prod, CodigoExternoClienteCbId) VALUES ('FL4', " & j2 & ")")
                    ClickCode(form, "J2")
                    Click(form, "btnApagaCodExterno")
                    ClickCode(form, "J1A")
                    Click(form, "btnApagaCodExterno")
                    Assert.Equal({"O código externo J2 é usado em linhas de documentos e não pode ser apagado!", "Pretende apagar o código externo J1A?"}, dialogs.Messages)
                    Assert.Equal({"J2"}, Column("SELECT Cod_Externo FROM CODIGOS_EXTERNOS_CLIENTE_CB WHERE Cod_Cliente = 'C1'"))
                    ' The single remaining line is J2's FURO; J1A's two lines went with it.
                    Assert.Equal(1L, CLng(TestDatabase.Scalar("SELECT COUNT(*) FROM CODIGOS_EXTERNOS_CLIENTE_LN")))
                End Using

                ' A document picks J2 from the customer's codes.
                Using form = ProgramForms.Create("Codigos_Externos_Cliente", "Pick", "C1")
                    form.Show()
                    Ui.Pump()
                    ClickCode(form, "J2", twice:=True)
                    Assert.Equal("VS", ProgramForms.Control(Of ComboBox)(form, "TipoComboBox").Text)
                    Assert.Equal(DialogResult.OK, form.DialogResult)
                    Assert.Equal(CStr(TestDatabase.Scalar("SELECT Cod_Auto FROM CODIGOS_EXTERNOS_CLIENTE_CB WHERE Cod_Externo = 'J2'")), ProgramForms.Control(Of Control)(form, "Cod_AutoTextBox").Text)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A code clicked after the second work line of another code is the one shown and the one Apagar
    ''' checks: J2, used by a document line, is refused and both codes stay.
    ''' </summary>
    <Fact>
    Public Sub ACodeClickedAfterAnotherCodesSecondWorkIsTheOneShownAndChecked()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tb_Precos) VALUES ('C1', 'Vidraria', 1)")
                TestDatabase.Execute("INSERT INTO PRODUTOS (Codigo, Descricao) VALUES ('FL4', 'Float 4')")
                TestDatabase.Execute("INSERT INTO NEW_TRANSFORM_CB (Codigo, Descricao, ID_TB_Precos) VALUES ('BIS', 'Bisel', 1), ('FURO', 'Furo', 1)")
                ' No replies are given here; Dialogs only records the messages.
                Using dialogs As New Dialogs(), form = ProgramForms.Create("Codigos_Externos_Cliente", "Edit", "C1")
                    form.Show()
                    Ui.Pump()
                    NewCode(form, "J1", "BIS", "FURO")
                    NewCode(form, "J2", "FURO")
                    TestDatabase.Execute("INSERT INTO DOCUMENTO_LN (Cod_Prod, CodigoExternoClienteCbId) VALUES ('FL4', " & CLng(TestDatabase.Scalar("SELECT Cod_Auto FROM CODIGOS_EXTERNOS_CLIENTE_CB WHERE Cod_Externo = 'J2'")) & ")")

                    ' These are real mouse clicks: J1 (row 0), then J1's second composition line,
                    ' then J2 (row 1). The form must end on J2, not on the code whose line was
                    ' clicked last.
                    ClickLine(form, "dgvCodigos", 0)
                    ClickLine(form, "dgvComposicoes", 1)
                    ClickLine(form, "dgvCodigos", 1)
                    Assert.Empty(dialogs.Messages)
                    Assert.Equal("J2", ProgramForms.Control(Of Control)(form, "Cod_ExternoTextBox").Text)
                    Assert.Equal("J2", CStr(ProgramForms.Control(Of DataGridView)(form, "dgvCodigos").CurrentRow.Cells("CodExternoDataGridViewTextBoxColumn").Value))
                    ' The grid's add-row (IsNewRow) is excluded, so only J2's stored FURO line is
                    ' compared.
                    Assert.Equal({"FURO"}, ProgramForms.Control(Of DataGridView)(form, "dgvComposicoes").Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("CodWorkDataGridViewTextBoxColumn").Value)).ToArray())

                    ' Apagar must check J2, the code shown. Its document line makes it refuse, so
                    ' both codes stay.
                    Click(form, "btnApagaCodExterno")
                    Assert.Equal({"O código externo J2 é usado em linhas de documentos e não pode ser apagado!"}, dialogs.Messages)
                    Assert.Equal({"J1", "J2"}, Column("SELECT Cod_Externo FROM CODIGOS_EXTERNOS_CLIENTE_CB ORDER BY Cod_Externo"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A customer's grouped code (FrmGroupedExternalCodes) opened again after the search of the codes
    ''' it can hold was left on a text that its own code does not match.
    ''' </summary>
    <Fact>
    Public Sub AGroupedCodeOpensAgainAfterItsCodesSearchWasNarrowed()
        ProgramForms.RunSta(
            Sub()
                ProgramForms.LoggedIn()
                TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tb_Precos) VALUES ('C1', 'Vidraria', 1)")
                ' The grouped header stores the customer by its numeric Codigo as well as by its
                ' manual code C1.
                Dim client = CInt(TestDatabase.Scalar("SELECT Codigo FROM CLIENTES WHERE Codigo_Manual = 'C1'"))
                TestDatabase.Execute("INSERT INTO CODIGOS_EXTERNOS_CLIENTE_CB (Cod_Cliente, Cod_Externo, Quant) VALUES ('C1', 'J1', 1), ('C1', 'J2', 1)")
                TestDatabase.Execute("INSERT INTO GroupedExternalCodeHeader (Code, ClientID, ClientCode, Description, IsActive, CreatedAt, CreatedBy) VALUES ('KIT1', " & client & ", 'C1', 'Kit um', 1, '2025-03-01', 'admin')")
                ' The body links only J1 to KIT1, so J1 is the one code the grouped code holds.
                TestDatabase.Execute("INSERT INTO GroupedExternalCodeBody (HeaderID, HeaderCode, ExternalCodeID, ExternalCodeCode, Quantity) SELECT 1, 'KIT1', Cod_Auto, Cod_Externo, 1 FROM CODIGOS_EXTERNOS_CLIENTE_CB WHERE Cod_Externo = 'J1'")
                Using dialogs As New Dialogs(), form = ProgramForms.Create("FrmGroupedExternalCodes", client, "Edit")
                    form.Show()
                    Ui.Pump()
                    Dim grid = ProgramForms.Control(Of DataGridView)(form, "DgvMain")
                    ' Double-clicking row 0 opens KIT1. The search box is then narrowed to J2,
                    ' which KIT1 does not hold, and the edit is cancelled before KIT1 is opened
                    ' again.
                    ProgramForms.Invoke(form, "DgvMain_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, 0))
                    Type(form, "TxtExternalCodeFind", "J2")
                    Click(form, "BtnCancel")
                    ProgramForms.Invoke(form, "DgvMain_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, 0))
                    Ui.Pump()

                    Assert.Empty(dialogs.Messages)
                    ' Each list item's text is split on "|" and its second field trimmed. KIT1
                    ' must list J1 despite the search having been left at J2.
                    Assert.Equal({"J1"}, ProgramForms.Control(Of ListBox)(form, "LstExternalCodes").Items.Cast(Of Object)().Select(Function(i) i.ToString().Split("|"c)(1).Trim()).ToArray())
                End Using
            End Sub)
    End Sub

End Class
