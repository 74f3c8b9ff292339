' Exports the current optimisation as text files for the machine picked in
' View_MaquinasDataGridView. It first probes for free OPTn folders, then asks for a target file
' through SaveFileDialog1. It writes one .opt file with a hex-encoded record for each used sheet,
' taken from draw_Dll. Then, for each shape row in GridFormaLinha, it writes a numbered .DAT
' outline file, plus one .DAT file for each sub-mould row that DGSubMoldes holds for that shape.
' Form fields filePath, filePath2 and draw_Dll.File_N_Dat are changed along the way, and the
' chosen path is handed back through the ByRef parameter.
Imports ADODB
Imports BrirobexComponents
Imports FensaRia
Imports System.IO


Partial Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Runs the whole export synchronously on the UI thread. filename is ByRef, so the caller
    ''' receives the path chosen in the dialog. If the user cancels, nothing is written and filename
    ''' keeps whatever the caller passed in.
    ''' </summary>
    Private Sub Bottero_332BKM_R(Optional ByRef filename As String = "")
        Dim X As Integer
        Dim K As Integer
        Dim Contador As Integer
        Dim continuar_AAApasta As Boolean
        ' lblChapa is expected to read like "3/10". The part before the slash is the one-based
        ' number of the sheet on screen. If the text has no slash, IndexOf returns -1 and
        ' Remove(-1) throws before anything is exported.
        Dim i As Integer = lblChapa.Text.IndexOf("/")
        ' Converts the one-based sheet number to a zero-based index, so "3/10" gives 3 - 1 = 2.
        ' This index is used only after the .opt loop, to redraw the sheet the user was looking
        ' at.
        Dim IndexDaChapaUsada As Integer = Int(lblChapa.Text.Remove(i)) - 1
        filePath = ""
        continuar_AAApasta = True
        Dim contadorApasta As Integer = 0
        Dim caminhoExportar As String = String.Empty
        ' Probes OPT1, OPT2, … under the export folder in column 4 of the current machine row and
        ' stops at the first one that does not exist. With OPT1 and OPT2 present, the loop ends
        ' with contadorApasta = 3 and filePath ending in "\OPT3". No folder is created here.
        Do While continuar_AAApasta = True
            contadorApasta = contadorApasta + 1
            caminhoExportar = View_MaquinasDataGridView.CurrentRow.Cells(4).Value
            filePath = View_MaquinasDataGridView.CurrentRow.Cells(4).Value & "\OPT" & contadorApasta
            continuar_AAApasta = My.Computer.FileSystem.DirectoryExists(filePath)

        Loop


        ' The dialog opens in the machine's export folder, not the OPTn folder, and proposes the
        ' lot code as the file name. The filter limits the choice to *.opt.
        SaveFileDialog1.InitialDirectory = caminhoExportar
        SaveFileDialog1.FileName = CodLote
        SaveFileDialog1.Filter = "Ficheiro de Optimização|*.opt"

        ' Every file is written only when the user confirms the dialog. The path found by the
        ' folder probe is replaced by the dialog's choice.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filePath = SaveFileDialog1.FileName
            ' The .DAT files always go to the machine export folder taken from the grid. That
            ' folder is InitialDirectory plus a backslash, whatever folder was chosen in the
            ' dialog for the .opt file.
            Dim DirectorioAActuar As String = SaveFileDialog1.InitialDirectory & "\"
            filePath = filePath
            filePath2 = filePath
            ' Replace strips every occurrence of the lot code from the chosen path and leaves the
            ' rest, extension included, in the form field filePath2. With CodLote "L12" and path
            ' "D:\Exp\L12.opt" the result is "D:\Exp\.opt".
            filePath2 = filePath2.Replace(CodLote, "")

            ' Opens the .opt file for overwrite (append = False) with the form's UTF-8 encoding.
            ' The Finally below closes it even if drawing a sheet throws, but such an exception
            ' still leaves the sub before any .DAT file is written.
            Dim sw As New StreamWriter(filePath, False, _utf8WithoutBom)
            Try

            Contador = 0
            ' Walks the first NoUsedSheets entries of draw_Dll.indexListaDeChapas. Each entry maps
            ' a position to a sheet slot in infoSheet. With NoUsedSheets = 0 the .opt file is
            ' created empty.
            While Contador < NoUsedSheets
                ' Each sheet is drawn before its record is written. The redraw after the loop
                ' restores the display afterwards.
                Draw(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Contador)))
                ' The record's length is the sheet length plus the Y value from getEsbY(), in the
                ' same units as the drawing. It is scaled by 10 before hex encoding.
                Dim sheetLength As Integer = draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Contador)).getLength() + draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Contador)).getEsbY()

                ' Hex() writes upper-case hexadecimal with no prefix or padding. For example,
                ' width 3210 plus getEsbX() 15 gives 3225, times 10 is 32250, which Hex turns into
                ' "7DFA". The field therefore has no fixed width.
                Dim Largura As String = Hex((draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Contador)).getWidth + draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Contador)).getEsbX) * 10)
                Dim Compri As String = Hex(sheetLength * 10)
                Dim oriFeix As String = "e1"
                Dim framePerfil As String = ""
                ' The LowE flag of the sheet's entry in inf_chapa chooses the code that goes into
                ' the record. A value of exactly 1 gives "m1" and any other value gives "m2".
                If inf_chapa(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Contador)).getSheetIndex()).LowE = 1 Then
                    framePerfil = "m1"
                Else
                    framePerfil = "m2"
                End If

                ' Both X and Y values are doubled as well as scaled by 10. For example, getEsbY()
                ' = 15 gives 15 * 10 * 2 = 300, written as "12C". The record places the Y value
                ' after "x" and the X value after "y".
                Dim esboroY As String = Hex(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Contador)).getEsbY() * 10 * 2)
                Dim esboroX As String = Hex(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Contador)).getEsbX() * 10 * 2)

                ' The record is "[P1H", the one-based sheet position in hex, then "R" length, "R"
                ' width, the two codes, "x"/"y" values and the free text from TxtCnc, closed by
                ' "]". With the figures above, the first sheet becomes
                ' "[P1H1R587AR7DFAe1m1x12Cy12C…]", where 2250 + 15 gives 22650 = "587A". Sheet 10
                ' gets "HA", not "H10".
                sw.Write("[P1H" & Hex(Contador + 1) & "R" & Compri & "R" & Largura & oriFeix & framePerfil & "x" & esboroY & "y" & esboroX & TxtCnc.Text & "]")

                ' Line breaks go only between records, so the file does not end with a newline.
                ' One used sheet gives a single line with no terminator.
                If Contador < NoUsedSheets - 1 Then
                    sw.WriteLine()
                End If
                Contador = Contador + 1
            End While
            ' Redraws the sheet the label points to, because the loop above left the last exported
            ' sheet on screen.
            Draw(draw_Dll.infoSheet(IndexDaChapaUsada))

            Finally
            sw.Close()
            End Try

            K = 0
            ' Shape rows start at index 1, so row 0 of GridFormaLinha is never exported. The K = 0
            ' assignment above is overwritten by the loop header.
            For K = 1 To GridFormaLinha.RowCount - 1
                ' Column 2 holds the shape type. Rows whose type is 0 get no .DAT file and no
                ' sub-mould files.
                If GridFormaLinha.Rows(K).Cells(2).Value <> 0 Then
                    Dim idnovacor As Integer = GridFormaLinha.Rows(K).Cells(0).Value
                    ' Each file is named after the id in column 0 of the row, for example id 57
                    ' gives "57.DAT" in the machine export folder. Two rows with the same id write
                    ' to the same file, and the later row wins.
                    filePath = DirectorioAActuar & idnovacor & ".DAT"

                    ' Any previous file for this id is deleted first, so a shape type that writes
                    ' nothing still leaves a fresh file holding only the terminator line.
                    continuar_AAApasta = System.IO.File.Exists(filePath)
                    If continuar_AAApasta = True Then
                        System.IO.File.Delete(filePath)
                    End If

                    If contadorApasta > 32000 Then
                        MessageBox.Show("Impossivel exportar, Apague o conteudo da pasta DAT")
                    End If
                    contadorApasta = contadorApasta - 1

                    ' The shape file stays open while the sub-mould files below are written. The
                    ' Try/Finally that follows closes it even if a cell conversion throws.
                    Dim sw1 As New StreamWriter(filePath, False, _utf8WithoutBom)
                    Try
                    Contador = 0

                    ' DGSubMoldes is read straight after this call, and the code relies on it
                    ' holding the sub-mould rows for idnovacor in the form's model context.
                    Preenche_Grid_Sub_Moldes(idnovacor, Me._modelContext)
                    Dim DimVertical As Double
                    Dim DimHorizontal As Double
                    ' Picks the outer dimensions passed to every sub-mould file. By default the
                    ' vertical comes from column 10 and the horizontal from column 11, and the
                    ' cases below override this per shape type.
                    If DGSubMoldes.RowCount > 0 Then
                        DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                        DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)
                        Dim TipoModelo_ = GridFormaLinha.Rows(K).Cells(2).Value
                        ' For types 24 and 20, and for 18 and 19 below, the vertical is read from
                        ' column 14 instead of column 10.
                        If TipoModelo_ = 24 OrElse TipoModelo_ = 20 Then
                            DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(14).Value)
                            DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)
                        Else
                            Select Case TipoModelo_
                                Case 1
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)
                                Case 2
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                Case 3
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                Case 4
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                Case 5
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                Case 6
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                ' Type 7 swaps sources: the vertical comes from column 11 and the
                                ' horizontal from column 7.
                                Case 7
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(7).Value)

                                ' Types 8, 9 and 10, and any type not listed, keep the column
                                ' 10/11 values read just above.
                                Case 8, 9, 10

                                Case 11, 12
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                Case 13, 15
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                Case 18
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(14).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                Case 19
                                    DimVertical = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(14).Value)
                                    DimHorizontal = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                            End Select
                        End If

                        Dim local1 As Integer = 0
                        Dim local2 As Integer = 0
                        Dim local3 As Integer = 0
                        Dim local4 As Integer = 0
                        Dim local5 As Integer = 0
                        Dim Nomeficheiro As String
                        ' Writes one file for each sub-mould row, named after that row's column 6
                        ' value. A value already used by a shape id overwrites that shape's file
                        ' in the same folder.
                        For X = 0 To DGSubMoldes.RowCount - 1
                            Nomeficheiro = DirectorioAActuar & DGSubMoldes.Rows(X).Cells(6).Value & ".DAT"
                            Dim ssw As New StreamWriter(Nomeficheiro, False, _utf8WithoutBom)
                            Try

                            ' Every line carries an explicit CR before the writer's own newline,
                            ' so lines end with CR followed by the platform newline. The header
                            ' gives horizontal first, then vertical.
                            ssw.WriteLine(DimHorizontal & "    " & DimVertical & "    " & vbCr)
                            ' Column 1 of the sub-mould row selects the layout. Only 1000, 1001
                            ' and 1002 add a table and segment rows; any other value gives just
                            ' the header and the terminator.
                            Select Case DGSubMoldes.Rows(X).Cells(1).Value 'se for : CGZFrestas
                                ' In type 1000, the count line "1" is followed by one "1 1 1 0"
                                ' table line and 29 filler lines (0 To 28). The table therefore
                                ' always has 30 lines, which 1002 keeps as 2 + 28.
                                Case 1000
                                    ssw.WriteLine("1" & vbCr)
                                    ssw.WriteLine("1       1       1       0" & vbCr)
                                    local1 = 1
                                    ' Assigning to an Integer rounds with banker's rounding. A
                                    ' vertical of 1200 gives 1199.
                                    local2 = CInt(DimVertical - 1)
                                    local3 = 0
                                    local4 = DGSubMoldes.Rows(X).Cells(3).Value
                                    local5 = DGSubMoldes.Rows(X).Cells(3).Value

                                    For Contador = 0 To 28
                                        ssw.WriteLine("0       0       1       0" & vbCr)
                                    Next
                                    ' With vertical 1200 and column 3 = 400, this writes "1   1199
                                    ' 0   400   400     1000". The Replace calls leave these
                                    ' integer values unchanged.
                                    ssw.WriteLine(local1.ToString.Replace(",", ".") & "   " & local2.ToString.Replace(",", ".") & "   " & local3.ToString.Replace(",", ".") & "   " & local4.ToString.Replace(",", ".") & "   " & local5.ToString.Replace(",", ".") & "     1000" & vbCr)

                                ' Type 1001 mirrors 1000: column 4 is held fixed in the first two
                                ' fields, and the last two run from 1 to horizontal − 1. For
                                ' example, horizontal 800 and column 4 = 300 give "300   300   0
                                ' 1   799     1000".
                                Case 1001
                                    ssw.WriteLine("1" & vbCr)
                                    ssw.WriteLine("1       1       1       0" & vbCr)
                                    local1 = DGSubMoldes.Rows(X).Cells(4).Value
                                    local2 = DGSubMoldes.Rows(X).Cells(4).Value
                                    local3 = 0
                                    local4 = 1
                                    local5 = CInt(DimHorizontal - 1)
                                    For Contador = 0 To 28
                                        ssw.WriteLine("0       0       1       0" & vbCr)
                                    Next
                                    ssw.WriteLine(local1.ToString.Replace(",", ".") & "   " & local2.ToString.Replace(",", ".") & "   " & local3.ToString.Replace(",", ".") & "   " & local4.ToString.Replace(",", ".") & "   " & local5.ToString.Replace(",", ".") & "     1000" & vbCr)

                                ' Type 1002 writes two table lines and 28 fillers, then two rows
                                ' centred on the point given by columns 4 and 3. Each row spreads
                                ' column 5 half on each side of that point.
                                Case 1002
                                    ssw.WriteLine("2" & vbCr)
                                    ssw.WriteLine("1       1       1       0" & vbCr)
                                    ssw.WriteLine("2       2       1       0" & vbCr)

                                    For Contador = 0 To 27
                                        ssw.WriteLine("0       0       1       0" & vbCr)
                                    Next
                                    local1 = DGSubMoldes.Rows(X).Cells(4).Value
                                    local2 = DGSubMoldes.Rows(X).Cells(4).Value
                                    local3 = 0
                                    ' The cell values are late-bound Objects, so the / gives a
                                    ' Double that is then rounded into the Integer local. With
                                    ' column 3 = 500 and column 5 = 41, this gives 479.5 → 480 and
                                    ' 520.5 → 520 under banker's rounding.
                                    local4 = DGSubMoldes.Rows(X).Cells(3).Value - DGSubMoldes.Rows(X).Cells(5).Value / 2
                                    local5 = DGSubMoldes.Rows(X).Cells(3).Value + DGSubMoldes.Rows(X).Cells(5).Value / 2
                                    ssw.WriteLine(local1.ToString.Replace(",", ".") & "   " & local2.ToString.Replace(",", ".") & "   " & local3.ToString.Replace(",", ".") & "   " & local4.ToString.Replace(",", ".") & "   " & local5.ToString.Replace(",", ".") & "     1000" & vbCr)
                                    ' The second row spreads along the other pair. With column 4 =
                                    ' 300 and column 5 = 40 it writes "280   320   0   500   500
                                    ' 1000".
                                    local1 = DGSubMoldes.Rows(X).Cells(4).Value - DGSubMoldes.Rows(X).Cells(5).Value / 2
                                    local2 = DGSubMoldes.Rows(X).Cells(4).Value + DGSubMoldes.Rows(X).Cells(5).Value / 2
                                    local3 = 0
                                    local4 = DGSubMoldes.Rows(X).Cells(3).Value
                                    local5 = DGSubMoldes.Rows(X).Cells(3).Value
                                    ssw.WriteLine(local1.ToString.Replace(",", ".") & "   " & local2.ToString.Replace(",", ".") & "   " & local3.ToString.Replace(",", ".") & "   " & local4.ToString.Replace(",", ".") & "   " & local5.ToString.Replace(",", ".") & "     1000" & vbCr)


                            End Select
                            ' Every sub-mould file ends with this six-field terminator. The line
                            ' is written without the CR used on the other lines.
                            ssw.WriteLine("999999        999999      999999      999999      999999      999999")
                            Finally
                            ssw.Close()
                            End Try
                        Next
                    End If

                    Dim KFR2 As Double
                    Dim KFR3 As Double
                    Dim KFR4 As Double
                    Dim KFR5 As Double
                    Dim KFR6 As Double
                    Dim KFR7 As Double
                    Dim KFR8 As Double
                    Dim KFR9 As Double
                    Dim KFR10 As Double
                    Dim KFR11 As Double
                    Dim KFR12 As Double
                    Dim KFR13 As Double
                    Dim KFR14 As Double
                    ' KFR2…KFR13 take grid columns 3…14 in order (KFRn = column n + 1). They go
                    ' through ToString and the implicit String-to-Double conversion of the current
                    ' culture. An empty or non-numeric cell throws, so every exported row needs
                    ' numbers in all these columns.
                    KFR2 = GridFormaLinha.Rows(K).Cells(3).Value.ToString()
                    KFR3 = GridFormaLinha.Rows(K).Cells(4).Value.ToString()
                    KFR4 = GridFormaLinha.Rows(K).Cells(5).Value.ToString()
                    KFR5 = GridFormaLinha.Rows(K).Cells(6).Value.ToString()
                    KFR6 = GridFormaLinha.Rows(K).Cells(7).Value.ToString()
                    KFR7 = GridFormaLinha.Rows(K).Cells(8).Value.ToString()
                    KFR8 = GridFormaLinha.Rows(K).Cells(9).Value.ToString()
                    KFR9 = GridFormaLinha.Rows(K).Cells(10).Value.ToString()
                    KFR10 = GridFormaLinha.Rows(K).Cells(11).Value.ToString()
                    KFR11 = GridFormaLinha.Rows(K).Cells(12).Value.ToString()
                    KFR12 = GridFormaLinha.Rows(K).Cells(13).Value.ToString()
                    KFR13 = GridFormaLinha.Rows(K).Cells(14).Value.ToString()

                    ' Writes the header of the shape file: dimensions first, then a count line
                    ' "1", one table line and 29 fillers. Types 8, 9, 10 and any type not listed
                    ' get no header at all.
                    Dim TipoModelo = GridFormaLinha.Rows(K).Cells(2).Value
                    Dim VertTeste As Double
                    Dim HortTeste As Double

                    ' For types 24 and 20 the header reads the vertical from column 10. The
                    ' sub-mould block above used column 14 for the same types.
                    If TipoModelo = 24 OrElse TipoModelo = 20 Then

                        VertTeste = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                        HortTeste = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                        sw1.WriteLine(HortTeste & "    " & VertTeste & "    " & vbCr)
                        sw1.WriteLine(1 & vbCr)
                        sw1.WriteLine("1       1       1       0" & vbCr)
                        For Contador = 0 To 28
                            sw1.WriteLine("0       0       1       0" & vbCr)
                        Next
                    Else

                        Select Case TipoModelo
                            Case 1
                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                sw1.WriteLine("1       1       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            Case 2
                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                sw1.WriteLine("1       1       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            Case 3
                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                sw1.WriteLine("1       1       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            Case 4
                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                sw1.WriteLine("1       1       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            Case 5
                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                ' Type 5 is the same as types 1–4 except that its table line has 2
                                ' in the second field. Types 25–28 below use the same line.
                                sw1.WriteLine("1       2       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            Case 6
                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                ' Type 6 puts 3 in the second field of its table line.
                                sw1.WriteLine("1       3       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            Case 7
                                ' Type 7 reads the vertical from column 11 and the horizontal from
                                ' column 14. Its sub-mould files, by contrast, took the horizontal
                                ' from column 7.
                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(14).Value)

                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                sw1.WriteLine("1       1       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            ' Types 8, 9 and 10 write no header here and no segment row below.
                            ' Their file holds only the terminator line.
                            Case 8, 9, 10

                            Case 11, 12

                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                ' The + binds tighter than &, so the vertical is summed with KFR2
                                ' before the concatenation. For example, 1000 + 50 writes "1050".
                                ' The same applies to types 13 and 15.
                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 + KFR2 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                sw1.WriteLine("1       1       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            Case 13, 15
                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(10).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 + KFR2 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                sw1.WriteLine("1       1       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            Case 19, 18
                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(14).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)

                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                sw1.WriteLine("1       1       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                            ' Types 25–28 share one header that takes the vertical from column 14
                            ' and the horizontal from column 11. Their segment rows differ below.
                            Case 25, 26, 27, 28

                                Dim VertTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(14).Value)
                                Dim HortTeste1 = Convert.ToDouble(GridFormaLinha.Rows(K).Cells(11).Value)
                                sw1.WriteLine(HortTeste1 & "    " & VertTeste1 & "    " & vbCr)
                                sw1.WriteLine(1 & vbCr)
                                ' This table line uses 2 in the second field, matching the two
                                ' segment rows each of these types writes.
                                sw1.WriteLine("1       2       1       0" & vbCr)
                                For Contador = 0 To 28
                                    sw1.WriteLine("0       0       1       0" & vbCr)
                                Next
                        End Select
                    End If

                    Contador = 0
                    Contador = Contador + 1

                    Dim KTipoOrientacao As Integer
                    Dim KFrsVa1 As Double = 0
                    Dim KFrsVa2 As Double = 0
                    Dim KFrsVa3 As Double = 0
                    Dim KFrsVa4 As Double = 0
                    Dim KFrsVa5 As Double = 0

                    ' Writes the segment rows: five numbers followed by "     1000". Doubles go
                    ' through ToString and then Replace(",", "."), so a comma-decimal culture
                    ' still writes a point. 2π becomes "6.28318530717959". Values as small as
                    ' 0.000001 print as "1E-06".
                    Dim Forma = GridFormaLinha.Rows(K).Cells(2).Value
                    Select Case Forma
                        Case 24, 20

                            ' Types 24 and 20 get one all-zero segment row.
                            KFrsVa1 = 0
                            KFrsVa2 = 0
                            KFrsVa3 = 0
                            KFrsVa4 = 0
                            KFrsVa5 = 0
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)

                        ' Format with "####.######" rounds to six decimals as text, and CDbl
                        ' parses it back with the same culture. For example, KFR7 = 250, KFR4 = 10
                        ' and KFR2 = 20 give 260 and 270.
                        Case 1
                            KFrsVa1 = CDbl(Format(KFR7 + KFR4, "####.######"))
                            KFrsVa2 = CDbl(Format(KFR7 + KFR2, "####.######"))
                            ' The third field is KFR7 less 0.111111, and the last two run from 0
                            ' to 2π, a full turn. With KFR7 = 250 the row becomes "260   270
                            ' 249.888889   0   6.28318530717959     1000".
                            KFrsVa3 = KFR7 - 0.111111
                            KFrsVa4 = 0
                            KFrsVa5 = 2 * Math.PI
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        ' Type 2 writes the same row as type 1. It also records twice KFR7 as both
                        ' height and width in draw_Dll.File_N_Dat at index K, so KFR7 = 250 stores
                        ' 500. That array must therefore have an entry for each exported grid row.
                        Case 2
                            KFrsVa1 = CDbl(Format(KFR7 + KFR4, "####.######"))
                            KFrsVa2 = CDbl(Format(KFR7 + KFR2, "####.######"))
                            KFrsVa3 = KFR7 - 0.111111
                            KFrsVa4 = 0
                            KFrsVa5 = 2 * Math.PI
                            draw_Dll.File_N_Dat(K).Altura = KFR7 * 2
                            draw_Dll.File_N_Dat(K).Largura = KFR7 * 2
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        ' Types 3 and 4 differ from 1 only in taking the second field from KFR3
                        ' (column 4) instead of KFR2.
                        Case 3
                            KFrsVa1 = CDbl(Format(KFR7 + KFR4, "####.######"))
                            KFrsVa2 = CDbl(Format(KFR7 + KFR3, "####.######"))
                            KFrsVa3 = KFR7 - 0.111111
                            KFrsVa4 = 0
                            KFrsVa5 = 2 * Math.PI
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        Case 4
                            KFrsVa1 = CDbl(Format(KFR7 + KFR4, "####.######"))
                            KFrsVa2 = CDbl(Format(KFR7 + KFR3, "####.######"))
                            KFrsVa3 = KFR7 - 0.111111
                            KFrsVa4 = 0
                            KFrsVa5 = 2 * Math.PI
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        ' Type 5 splits KFR10 at its midpoint into two rows, with each end pulled
                        ' in by 0.000001. For example, KFR9 = 600 and KFR10 = 800 give a first row
                        ' spanning 0.000001 to 599.999999 and 0.000001 to 399.999999.
                        Case 5

                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR9 - 0.000001
                            KFrsVa3 = 0
                            KFrsVa4 = 0.000001
                            KFrsVa5 = KFR10 / 2 - 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                            ' The second row runs in the opposite direction over the first two
                            ' fields and covers the upper half, from 400 to 799.999999 in the
                            ' example. The half point itself (KFR10 / 2) is not pulled in.
                            KFrsVa1 = KFR9 - 0.000001
                            KFrsVa2 = 0.000001
                            KFrsVa3 = 0
                            KFrsVa4 = KFR10 / 2
                            KFrsVa5 = KFR10 - 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        ' Type 6 writes three rows shaped like type 5, but each first-two-field
                        ' value is shifted by KFR2 and each last-two-field value by KFR4. The
                        ' third row closes back to the starting pair.
                        Case 6
                            KFrsVa1 = 0 + KFR2 + 0.000001
                            KFrsVa2 = KFR9 + KFR2 - 0.000001
                            KFrsVa3 = 0
                            KFrsVa4 = 0 + KFR4 + 0.000001
                            KFrsVa5 = KFR10 / 2 + KFR4 - 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                            KFrsVa1 = KFR9 + KFR2 - 0.000001
                            KFrsVa2 = 0 + KFR2 + 0.000001
                            KFrsVa3 = 0
                            KFrsVa4 = KFR10 / 2 + KFR4
                            KFrsVa5 = KFR10 + KFR4 - 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                            KFrsVa1 = 0 + KFR2 + 0.000001
                            KFrsVa2 = 0 + KFR2 + 0.000001
                            KFrsVa3 = 0
                            KFrsVa4 = KFR10 + KFR4 - 0.000001
                            KFrsVa5 = 0 + KFR4 + 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        ' Type 7 writes one row using KFR10, KFR9 and KFR8, with each end pulled
                        ' in by 0.000001.
                        Case 7
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR10 - 0.000001
                            KFrsVa3 = 0
                            KFrsVa4 = KFR9 - 0.000001
                            KFrsVa5 = KFR8 - 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        ' Types 8, 9 and 10 add no segment rows.
                        Case 8, 9, 10

                        Case 11, 12
                            Dim h1 As Double
                            Dim b1 As Double
                            Dim nc As Double
                            Dim w1 As Double
                            Dim w2 As Double
                            Dim f1 As Double
                            Dim rad As Double
                            Dim xcentrorectangulo As Double
                            Dim Altofinaltesta As Double
                            Dim xx As Double
                            Dim yy As Double
                            Dim angulofinaltesta As Single
                            Dim xyfinalsegmento As Double
                            Dim yyfinalsegmento As Double
                            Dim xxfinalsegmento As Double
                            Dim mm As Single
                            Dim xinicioframe As Double
                            Dim xfimframe As Double
                            Dim xcentroframe As Double
                            Dim ChapGrossa As Double

                            ' For types 11 and 12, the term under the root is 4·KFR7² − KFR10². If
                            ' KFR10 exceeds 2·KFR7, Sqrt returns NaN, and NaN runs through to the
                            ' angles and is written as "NaN". For example, KFR7 = 500 and KFR10 =
                            ' 800 give √360000 = 600, so h1 = 200.
                            h1 = KFR7 - 0.5 * Math.Sqrt(4 * (KFR7 * KFR7) - KFR10 * KFR10)
                            b1 = KFR7
                            ' nc is half the root, so w1 − nc² reduces to (KFR10/2)², and w2
                            ' becomes nc / (KFR10/2). In the example, nc = 300, w1 = 250000, and
                            ' w2 = 300/400 = 0.75.
                            nc = KFR7 - h1
                            w1 = (nc * nc) + (KFR10 / 2) * (KFR10 / 2)
                            w2 = nc / Math.Sqrt(w1 - (nc * nc))

                            ' Turns the ratio into an angle in degrees, so atan(0.75) gives about
                            ' 36.87°.
                            w2 = Math.Atan(w2) / Math.PI * 180

                            xinicioframe = 0
                            xfimframe = KFR10
                            xcentroframe = 0 + (xfimframe - xinicioframe) / 2
                            xcentroframe = xcentroframe - b1

                            Dim lixo1 As New System.Drawing.Rectangle(RecX - (b1 - ChapGrossa / 2), RecY, RecWidth + (b1 - ChapGrossa / 2) * 2, RecHeight + (b1 - ChapGrossa / 2) * 2)
                            Dim angulo As Single
                            ' angulo is a Single, so the degree value keeps only about seven
                            ' significant digits before it is converted back to radians below.
                            angulo = 180 + w2

                            KFrsVa1 = KFR10 / 2
                            KFrsVa2 = KFR9 - KFR7
                            KFrsVa3 = KFR7
                            ' Expanding the terms leaves angulo in radians minus π, which is just
                            ' w2 in radians (≈ 0.6435 in the example), less 0.000001.
                            KFrsVa4 = (Math.PI / 2) - ((Math.PI * 2 - (angulo * Math.PI / 180 + Math.PI / 2))) - 0.000001
                            ' This reduces to π − w2 in radians (≈ 2.4981 in the example), plus
                            ' 0.000001. The two angles are therefore mirror images about π/2. With
                            ' KFR9 = 900, the row reads "400   400   500   ≈0.6435   ≈2.4981
                            ' 1000".
                            KFrsVa5 = Math.PI * 2 - (angulo * Math.PI / 180) + 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)

                        Case 13, 15
                            Dim hh As Double
                            ' For types 13 and 15, hh is the rise between column 14 and column 3.
                            ' bb is column 11 less columns 5 and 6.
                            hh = KFR13 - KFR2
                            Dim bb As Double
                            bb = KFR10 - KFR4 - KFR5
                            Dim h1 As Double
                            ' (4hh² + bb²) / (8hh) equals hh/2 + bb²/(8hh), the radius of a
                            ' circular arc with chord bb and rise hh. If hh is 0, this divides by
                            ' zero. For example, hh = 200 and bb = 800 give 500.
                            h1 = ((4 * (hh * hh)) + (bb * bb)) / (8 * hh)
                            Dim nc As Double
                            nc = h1 - hh
                            Dim w1 As Double
                            w1 = (nc * nc) + ((KFR10 / 2) * (KFR10 / 2))
                            Dim w2 As Double
                            ' As for types 11 and 12, the ratio reduces to nc / (KFR10/2). The
                            ' example gives nc = 300, a ratio of 0.75 and again about 36.87°.
                            w2 = (nc) / (Math.Sqrt(w1 - (nc * nc)))
                            w2 = Math.Atan(w2) / Math.PI * 180
                            Dim xinicioframe As Double
                            xinicioframe = 0
                            Dim xfimframe As Double
                            xfimframe = KFR10
                            Dim Rh As Double
                            Dim ChapGrossa As Double
                            Dim xcentroframe As Double
                            xcentroframe = 0 + (xfimframe - xinicioframe) / 2
                            xcentroframe = xcentroframe - Rh
                            Dim lixo1 As New System.Drawing.Rectangle(RecX - (Rh - ChapGrossa / 2), RecY, RecWidth + (Rh - ChapGrossa / 2) * 2, RecHeight + (Rh - ChapGrossa / 2) * 2)
                            Dim angulo As Single
                            angulo = 180 + w2
                            ' Written like types 11 and 12, with the same KFR10/2, KFR9 − KFR7 and
                            ' KFR7 fields. The angles have no 0.000001 adjustment in this case.
                            KFrsVa1 = KFR10 / 2
                            KFrsVa2 = KFR9 - KFR7
                            KFrsVa3 = KFR7
                            ' This simplifies to w2 in radians. The next line simplifies to π −
                            ' w2.
                            KFrsVa4 = (Math.PI / 2) - ((Math.PI * 2 - (angulo * Math.PI / 180 + Math.PI / 2)))
                            KFrsVa5 = Math.PI * 2 - (angulo * Math.PI / 180)
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)

                        ' Type 19 writes one row like type 7, but with KFR13 in place of KFR10 in
                        ' the second field.
                        Case 19
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR13 - 0.000001
                            KFrsVa3 = 0
                            KFrsVa4 = KFR9 - 0.000001
                            KFrsVa5 = KFR8 - 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)

                        Case 18
                            ' For type 18, bb is column 11 less columns 5 and 6, h1 is KFR7, and
                            ' dc = KFR8 − KFR9. The steps below find a point (ys, ms) with ys² +
                            ' ms² = KFR7² that lies on the line ys = (dc/bb)·ms − c.
                            Dim bb As Double
                            bb = KFR10 - KFR4 - KFR5
                            Dim h1 As Double
                            h1 = KFR7
                            Dim b1 As Double
                            b1 = KFR8
                            Dim nc As Double
                            nc = KFR9
                            Dim dc As Double
                            dc = b1 - nc
                            Dim xns As Double
                            ' Before it is squared and incremented a few lines below, xns is the
                            ' slope dc/bb. If bb is 0, this and c divide by zero.
                            xns = (2 * dc) / (2 * bb)

                            Dim Xsc As Double
                            ' Xsc and c are the same value, (bb² + dc²) / (2bb). For example, bb =
                            ' 400 and dc = 0 give 200.
                            Xsc = (-(-(bb * bb) - (dc * dc))) / (2 * bb)
                            Dim c As Double
                            c = (-(-(bb * bb) - (dc * dc))) / (2 * bb)
                            Dim ns As Double
                            ns = (-(Xsc * xns * 2))
                            xns = xns * xns + 1
                            Dim lp As Double
                            lp = (-((h1 * h1) - (c * c)))
                            Dim ms As Double
                            ' Takes the larger root of xns·m² + ns·m + lp = 0, which comes from
                            ' putting the line into the circle equation. If the discriminant is
                            ' negative, Sqrt returns NaN. For example, KFR7 = 250, bb = 400 and dc
                            ' = 0 give ms = √(62500 − 40000) = 150.
                            ms = (-ns + Math.Sqrt(ns * ns - 4 * (xns * lp))) / (2 * xns)
                            Dim ys As Double
                            ' This equals (dc/bb)·ms − c, so the example gives ys = −200. Then
                            ' (−200)² + 150² = 250².
                            ys = (2 * dc * ms - (bb * bb) - (dc * dc)) / (2 * bb)

                            Dim conn As Integer
                            Dim deltaxc As Integer
                            conn = (ys + ms)
                            deltaxc = (h1 - conn)
                            Dim xfinalsegmento As Double
                            Dim yfinalsegmento As Double
                            ' The second point is shifted by bb along one axis and by −dc along
                            ' the other. In the example it is (200, 150).
                            xfinalsegmento = ys + bb
                            yfinalsegmento = ms - dc

                            Dim angulofinal As Double
                            Dim angulofim As Double

                            If KFR8 > KFR9 Then

                                ' Atan of the ratio lies in (−π/2, π/2). Adding π to negative
                                ' results puts both angles in [0, π). In the example,
                                ' atan(150/−200) becomes ≈ 2.4981 and atan(150/200) ≈ 0.6435.
                                angulofinal = Math.Atan(ms / ys)
                                If angulofinal < 0 Then
                                    angulofinal = angulofinal + Math.PI
                                End If
                                angulofim = Math.Atan(yfinalsegmento / xfinalsegmento)
                                If angulofim < 0 Then
                                    angulofim = angulofim + Math.PI
                                End If

                            Else

                                angulofinal = Math.Atan(ms / ys)
                                angulofim = Math.Atan(yfinalsegmento / xfinalsegmento)
                                If angulofim < 0 Then
                                    angulofim = angulofim + Math.PI
                                End If
                                If angulofinal < 0 Then
                                    angulofinal = angulofinal + Math.PI
                                End If
                            End If
                            ' ms is shifted only after the angles are fixed, so these offsets move
                            ' the written position without changing the angles.
                            ms = ms - KFR13
                            Dim pp As Double
                            ' When KFR8 > KFR9, the second field becomes −(ms − KFR13) − KFR2.
                            ' Otherwise the two shifts combine to ms − KFR8, so with KFR8 = KFR9 =
                            ' 600 the example writes "200   450   250   ≈0.6435   ≈2.4981
                            ' 1000".
                            If KFR8 > KFR9 Then
                                KFrsVa1 = (-ys)
                                KFrsVa2 = (-ms) - KFR2

                                KFrsVa3 = KFR7
                                KFrsVa4 = angulofim
                                KFrsVa5 = angulofinal
                                sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                            Else
                                pp = (KFR13 - KFR8)
                                ms = ms + pp
                                KFrsVa1 = (-ys)
                                KFrsVa2 = (-ms)
                                KFrsVa3 = KFR7
                                KFrsVa4 = angulofim
                                KFrsVa5 = angulofinal
                                sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                            End If

                        ' Types 25–28 each write two rows with KFR13 in the second field. They
                        ' differ only in the order of the last two fields. Type 25 takes 0.000001
                        ' → KFR8 in the first row, then KFR10 − KFR9 → KFR10 − 0.000001.
                        Case 25
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR13
                            KFrsVa3 = 0
                            KFrsVa4 = 0.000001
                            KFrsVa5 = KFR8
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR13
                            KFrsVa3 = 0
                            KFrsVa4 = KFR10 - KFR9
                            KFrsVa5 = KFR10 - 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        ' Type 26 reverses both pairs of type 25: KFR8 → 0.000001, then KFR10 −
                        ' 0.000001 → KFR10 − KFR9.
                        Case 26
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR13
                            KFrsVa3 = 0
                            KFrsVa4 = KFR8
                            KFrsVa5 = 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR13
                            KFrsVa3 = 0
                            KFrsVa4 = KFR10 - 0.000001
                            KFrsVa5 = KFR10 - KFR9
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        ' Type 27 keeps the first row of type 25 and the second row of type 26.
                        Case 27
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR13
                            KFrsVa3 = 0
                            KFrsVa4 = 0.000001
                            KFrsVa5 = KFR8
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR13
                            KFrsVa3 = 0
                            KFrsVa4 = KFR10 - 0.000001
                            KFrsVa5 = KFR10 - KFR9
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                        ' Type 28 takes the first row of type 26 and the second row of type 25.
                        Case 28
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR13
                            KFrsVa3 = 0
                            KFrsVa4 = KFR8
                            KFrsVa5 = 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)
                            KFrsVa1 = 0.000001
                            KFrsVa2 = KFR13
                            KFrsVa3 = 0
                            KFrsVa4 = KFR10 - KFR9
                            KFrsVa5 = KFR10 - 0.000001
                            sw1.WriteLine(KFrsVa1.ToString.Replace(",", ".") & "   " & KFrsVa2.ToString.Replace(",", ".") & "   " & KFrsVa3.ToString.Replace(",", ".") & "   " & KFrsVa4.ToString.Replace(",", ".") & "   " & KFrsVa5.ToString.Replace(",", ".") & "     1000" & vbCr)



                    End Select


                    ' Every shape file ends with the same six-field terminator, even when its type
                    ' wrote no header or segment rows.
                    sw1.WriteLine("999999        999999      999999      999999      999999      999999")
                    Finally
                    sw1.Close()
                    End Try
                End If
                Dim frs As Integer
                frs = GridFormaLinha.Rows(K).Cells(2).Value
            Next

            ' Hands the chosen .opt path back to the caller through the ByRef parameter. This
            ' happens only after every .DAT file has been written.
            filename = SaveFileDialog1.FileName

            ' The message shows the full path chosen in the dialog with ".opt" appended to it.
            MessageBox.Show("Optimização gravada com sucesso na Pasta : " & SaveFileDialog1.FileName.ToString & ".opt", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

End Class
