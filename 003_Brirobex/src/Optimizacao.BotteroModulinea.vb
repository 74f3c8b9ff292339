' Bottero_Modulinea_98 exports the current optimisation as text files once the user confirms a
' save dialog. It first writes one .opt file with a bracketed header record for each used sheet,
' then walks the shape rows of GridFormaLinha. For each row with a non-zero shape code in cell 2,
' it writes one .DAT file per row that DGSubMoldes holds after Preenche_Grid_Sub_Moldes. It then
' writes one .DAT file named after cell 0, whose table and geometry records depend on that shape
' code. Input comes from form-level members: the machine folder in cell 4 of the current
' View_MaquinasDataGridView row, CodLote, NoUsedSheets, draw_Dll, inf_chapa and TxtCnc. Draw is
' called for every sheet while the headers are built and once more for the sheet named in
' lblChapa, so the display ends on the labelled sheet.
Imports BrirobexComponents
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.IO.Ports
Imports System.Web.Services.Protocols
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports System.Collections.Generic
Imports System.Math
Imports System.Net.Mime

Partial Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' filename is ByRef and is set to the chosen .opt path only when the run reaches its end; it
    ''' keeps the caller's value on Cancel and when a shape code 24 row ends the run early. Every
    ''' file is opened with _utf8WithoutBom and append set to False, so an existing file of the same
    ''' name is replaced. Numbers are turned into text with the current culture and then have commas
    ''' swapped for points, so decimals always use a point.
    ''' </summary>
    Private Sub Bottero_Modulinea_98(Optional ByRef filename As String = "")
        Dim Sheet As Integer
        Dim n As Integer
        ' IndexOf returns -1 when the label has no slash, and Remove(-1) then throws
        ' ArgumentOutOfRangeException, so lblChapa must hold text such as 3/12 before this runs.
        Dim PosEspaco = lblChapa.Text.IndexOf("/")
        ' The number before the slash is one-based, so 3/12 gives PosAtual 2, the zero-based sheet
        ' that is drawn again after the header loop.
        Dim PosAtual As Integer = Int(lblChapa.Text.Remove(PosEspaco)) - 1
        ' filePath is a form-level field; after this reset, a cancelled dialog leaves it holding
        ' the last folder probed by the loop below.
        filePath = ""
        Dim ver As Boolean = True
        Dim con As Integer = 0
        Dim BrirobexFile As String = String.Empty
        ' Probes OPT1, OPT2 and so on under the machine folder until a name is not an existing
        ' directory, so con ends at the first free number. For example, with OPT1 and OPT2 present
        ' it stops at con 3 and filePath ends as folder\OPT3; the loop itself creates nothing.
        While ver = True
            con += 1
            ' CurrentRow must be set, otherwise reading its cells throws NullReferenceException;
            ' the same folder is read on every pass, so only con changes between passes.
            BrirobexFile = View_MaquinasDataGridView.CurrentRow.Cells(4).Value
            filePath = View_MaquinasDataGridView.CurrentRow.Cells(4).Value & "\OPT" & con
            ver = My.Computer.FileSystem.DirectoryExists(filePath)

        End While

        ' The dialog opens in the machine folder itself, not in the OPTn folder found above, and
        ' proposes CodLote as the file name.
        SaveFileDialog1.InitialDirectory = BrirobexFile
        SaveFileDialog1.FileName = CodLote

        SaveFileDialog1.Filter = "Ficheiro de Optimização|*.opt"
        Dim fic As StreamWriter
        Dim NewPath As String

        ' Everything below runs only when the user presses OK; any other result skips straight to
        ' the end with no file written and no message.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            filePath = SaveFileDialog1.FileName
            ' NewPath comes from InitialDirectory rather than from the chosen file name, so every
            ' .DAT file goes to the machine folder even when the user browses elsewhere for the
            ' .opt file.
            NewPath = SaveFileDialog1.InitialDirectory & "\"
            filePath2 = filePath
            ' Replace removes every occurrence of CodLote from the chosen path, so C:\M\L123.opt
            ' with CodLote L123 becomes C:\M\.opt; filePath2 is a form-level field and is not read
            ' again in this method.
            filePath2 = filePath2.Replace(CodLote, "")

            fic = New StreamWriter(filePath, False, _utf8WithoutBom)
            ' One header record per used sheet, taken in the order of draw_Dll.indexListaDeChapas,
            ' so the record number follows the used-sheet order and not the sheet's own index.
            For Sheet = 0 To NoUsedSheets - 1
                ' Each sheet goes through Draw before its record is built; the record then reads
                ' getLength, getWidth, getEsbX and getEsbY of that same sheet.
                Draw(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Sheet)))
                ' The written length is the sheet length plus its EsbY value, e.g. 3000 plus 15
                ' gives 3015.
                Dim Comprimento = draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Sheet)).getLength + draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Sheet)).getEsbY

                ' Hex rounds a Double to a whole number before converting, so sizes are written as
                ' tenths in upper-case hexadecimal without prefix. Width 2000 plus EsbX 15 gives
                ' 2015, times 10 is 20150, written as 4EB6.
                Dim _Largura As String = Hex((draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Sheet)).getWidth + draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Sheet)).getEsbX) * 10)
                ' With the length of 3015 from above, 30150 is written as 75C6.
                Dim _Comprimento As String = Hex(Comprimento * 10)
                Dim _Espessura As String = "e0"
                Dim _Cor As String = ""
                ' inf_chapa is indexed by the sheet's getSheetIndex, not by the loop position;
                ' LowE equal to 1 selects m1, and any other value selects m2.
                If inf_chapa(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Sheet)).getSheetIndex).LowE = 1 Then
                    _Cor = "m1"
                Else
                    _Cor = "m2"
                End If
                ' Both edge values are scaled to tenths and then doubled, so EsbY 15 becomes 300,
                ' written as 12C. The x field carries the EsbY figure and the y field the EsbX
                ' figure.
                Dim _eixoY As String = Hex((draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Sheet)).getEsbY * 10) * 2)
                Dim _eixoX As String = Hex((draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(Sheet)).getEsbX * 10) * 2)
                ' With the numbers above and LowE 1, the first sheet gives
                ' [P1H1R75C6R4EB6e0m1x12Cy12C, then TxtCnc.Text and the closing bracket. The sheet
                ' number is also hexadecimal, so the eleventh sheet is written as P1HB.
                fic.WriteLine("[P1H" & Hex((Sheet + 1)) & "R" & _Comprimento & "R" & _Largura & _Espessura & _Cor & "x" & _eixoY & "y" & _eixoX & TxtCnc.Text & "]")
            Next
            ' Redraws the sheet named in lblChapa, so the display returns to the sheet the user
            ' was on before the export loop moved through every used sheet.
            Draw(draw_Dll.infoSheet(PosAtual))
            ' [P0H0] closes the sheet list and is written without a line terminator, so the .opt
            ' file ends directly after it.
            fic.Write("[P0H0]")
            fic.Close()
            n = 0
            ' Rows 1 to RowCount - 1 are exported, so grid row 0 never produces files. n also
            ' indexes draw_Dll.File_N_Dat for shape code 2 further down.
            For n = 1 To GridFormaLinha.RowCount - 1
                Dim CodForma As Integer
                ' A shape code of 0 in cell 2 skips the row completely: no sub-mould files and no
                ' main .DAT file.
                If GridFormaLinha.Rows(n).Cells(2).Value <> 0 Then
                    CodForma = CInt(GridFormaLinha.Rows(n).Cells(0).Value)
                    Sheet = 0

                    ' Preenche_Grid_Sub_Moldes receives the row's code from cell 0 and the shared
                    ' _modelContext. The loop below reads DGSubMoldes immediately afterwards, so
                    ' whatever rows DGSubMoldes then holds become sub-mould files for this shape.
                    Preenche_Grid_Sub_Moldes(CodForma, _modelContext)
                    If DGSubMoldes.RowCount > 0 Then
                        ' Dim1 comes from cell 14 and Dim2 from cell 11. Every branch of the
                        ' Select below assigns those same two cells again, and codes 8, 9, 10 or
                        ' unlisted codes keep them, so the sub-mould header pair is the same for
                        ' every shape code.
                        Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                        Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)

                        Select Case GridFormaLinha.Rows(n).Cells(2).Value
                            Case 24, 20
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 1
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 2
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 3
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 4
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 5
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 6
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 7
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 8, 9, 10
                            Case 11, 12
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 13, 15
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 18
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            Case 19
                                Dim1 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                                Dim2 = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)

                        End Select
                        ' Ss1 to Ss5 are Integer, so each Double assigned to them is rounded to
                        ' the nearest whole number, with ties going to the even neighbour: 377.5
                        ' becomes 378 and 422.5 becomes 422. The comma replacements that follow
                        ' therefore only see whole numbers.
                        Dim Ss1 As Integer = 0
                        Dim Ss2 As Integer = 0
                        Dim Ss3 As Integer = 0
                        Dim Ss4 As Integer = 0
                        Dim Ss5 As Integer = 0
                        ' Each sub-mould row gets its own file named from its cell 8 plus .DAT in
                        ' NewPath; two rows with the same cell 8 value write the same file, and
                        ' the later row replaces the earlier one.
                        For d = 0 To DGSubMoldes.RowCount - 1
                            ' This local filePath hides the form-level field of the same name only
                            ' inside this loop; the later assignment after the loop writes to the
                            ' field again.
                            Dim filePath As String = NewPath & DGSubMoldes.Rows(d).Cells(8).Value & ".DAT"
                            Using CNC_FIC As New StreamWriter(filePath, False, _utf8WithoutBom)
                            ' The first line holds Dim2 then Dim1, each followed by .000000 and
                            ' four spaces. Dim2 1200 and Dim1 800 give 1200.000000    800.000000
                            ' with the trailing spaces kept.
                            CNC_FIC.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")

                            ' Cell 1 of the sub-mould row selects the record layout. A value other
                            ' than 1000 to 1003 leaves the file with only the size line above and
                            ' the 999999 terminator below.
                            Select Case DGSubMoldes.Rows(d).Cells(1).Value

                                ' Every layout writes a count line, then that many active table
                                ' rows, then 0 0 1 0 padding rows, so the table always has 30
                                ' rows: here one active row plus 29 padding rows.
                                Case 1000
                                    CNC_FIC.WriteLine("1")
                                    CNC_FIC.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                                    Ss1 = 1
                                    ' Dim1 is a Double, and assigning Dim1 - 1 to the Integer Ss2
                                    ' rounds it, so Dim1 800 gives 799.
                                    Ss2 = Dim1 - 1
                                    Ss3 = 0
                                    Ss4 = DGSubMoldes.Rows(d).Cells(3).Value
                                    Ss5 = DGSubMoldes.Rows(d).Cells(3).Value
                                    For i = 0 To 28
                                        CNC_FIC.WriteLine("0       0       1       0")
                                    Next

                                    Dim aa1 As String = Ss1.ToString.Replace(",", ".")
                                    Dim aa2 As String = Ss2.ToString.Replace(",", ".")
                                    Dim aa3 As String = Ss3.ToString.Replace(",", ".")
                                    Dim aa4 As String = Ss4.ToString.Replace(",", ".")
                                    Dim aa5 As String = Ss5.ToString.Replace(",", ".")
                                    ' Five tab-separated fields, each given a fixed .0000000000
                                    ' suffix, then two tabs and 1000. With Dim1 800 and cell 3 at
                                    ' 400 the fields are 1, 799, 0, 400 and 400: the first two
                                    ' span the width while the last two stay fixed.
                                    CNC_FIC.WriteLine(aa1 & ".0000000000" & vbTab & aa2 & ".0000000000" & vbTab & aa3 & ".0000000000" & vbTab & aa4 & ".0000000000" & vbTab & aa5 & ".0000000000" & vbTab & vbTab & "1000" & "")
                                ' Mirror of 1000: the first two fields stay fixed at cell 4 while
                                ' the last two run from 1 to Dim2 - 1. Dim2 1200 and cell 4 at 600
                                ' give 600, 600, 0, 1 and 1199.
                                Case 1001
                                    CNC_FIC.WriteLine(1 & "")
                                    CNC_FIC.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                                    Ss1 = DGSubMoldes.Rows(d).Cells(4).Value
                                    Ss2 = DGSubMoldes.Rows(d).Cells(4).Value
                                    Ss3 = 0
                                    Ss4 = 1
                                    Ss5 = Dim2 - 1
                                    For i = 0 To 28
                                        CNC_FIC.WriteLine("0       0       1       0")
                                    Next
                                    Dim aa1 As String = Ss1.ToString.Replace(",", ".")
                                    Dim aa2 As String = Ss2.ToString.Replace(",", ".")
                                    Dim aa3 As String = Ss3.ToString.Replace(",", ".")
                                    Dim aa4 As String = Ss4.ToString.Replace(",", ".")
                                    Dim aa5 As String = Ss5.ToString.Replace(",", ".")
                                    CNC_FIC.WriteLine(aa1 & ".0000000000" & vbTab & aa2 & ".0000000000" & vbTab & aa3 & ".0000000000" & vbTab & aa4 & ".0000000000" & vbTab & aa5 & ".0000000000" & vbTab & vbTab & "1000" & "")
                                ' Two active rows and 28 padding rows keep the table at 30 rows,
                                ' and two records follow, one for each active row.
                                Case 1002
                                    CNC_FIC.WriteLine(2 & "")
                                    CNC_FIC.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                                    CNC_FIC.WriteLine("2" & "       " & "2" & "       " & "1" & "       " & "0")
                                    For i = 0 To 27
                                        CNC_FIC.WriteLine("0       0       1       0")
                                    Next
                                    Ss1 = DGSubMoldes.Rows(d).Cells(4).Value
                                    Dim aas1 As String = Ss1.ToString.Replace(",", ".")
                                    Ss2 = DGSubMoldes.Rows(d).Cells(4).Value
                                    Dim aas2 As String = Ss2.ToString.Replace(",", ".")
                                    Ss3 = 0
                                    Dim aas3 As String = Ss3.ToString.Replace(",", ".")
                                    ' Cell 7 is split evenly around cell 3 here and around cell 4
                                    ' in the second record. With cell 3 at 400, cell 4 at 600 and
                                    ' cell 7 at 50, the records are 600, 600, 0, 375, 425 and then
                                    ' 575, 625, 0, 400, 400.
                                    Ss4 = DGSubMoldes.Rows(d).Cells(3).Value - DGSubMoldes.Rows(d).Cells(7).Value / 2
                                    Dim aas4 As String = Ss4.ToString.Replace(",", ".")
                                    ' With cell 7 at 45, the half-width is 22.5 and Integer
                                    ' rounding turns 377.5 into 378 and 422.5 into 422, so the two
                                    ' ends are no longer symmetric around 400.
                                    Ss5 = DGSubMoldes.Rows(d).Cells(3).Value + DGSubMoldes.Rows(d).Cells(7).Value / 2
                                    Dim aas5 As String = Ss5.ToString.Replace(",", ".")
                                    CNC_FIC.WriteLine(aas1 & ".0000000000" & vbTab & aas2 & ".0000000000" & vbTab & aas3 & ".0000000000" & vbTab & aas4 & ".0000000000" & vbTab & aas5 & ".0000000000" & vbTab & vbTab & "1000" & "")
                                    Ss1 = DGSubMoldes.Rows(d).Cells(4).Value - DGSubMoldes.Rows(d).Cells(7).Value / 2
                                    aas1 = Ss1.ToString.Replace(",", ".")
                                    Ss2 = DGSubMoldes.Rows(d).Cells(4).Value + DGSubMoldes.Rows(d).Cells(7).Value / 2
                                    aas2 = Ss2.ToString.Replace(",", ".")
                                    Ss3 = 0
                                    aas3 = Ss3.ToString.Replace(",", ".")
                                    Ss4 = DGSubMoldes.Rows(d).Cells(3).Value
                                    aas4 = Ss4.ToString.Replace(",", ".")
                                    Ss5 = DGSubMoldes.Rows(d).Cells(3).Value
                                    aas5 = Ss5.ToString.Replace(",", ".")
                                    CNC_FIC.WriteLine(aas1 & ".0000000000" & vbTab & aas2 & ".0000000000" & vbTab & aas3 & ".0000000000" & vbTab & aas4 & ".0000000000" & vbTab & aas5 & ".0000000000" & vbTab & vbTab & "1000" & "")
                                ' The record takes cells 4, 6, a fixed 0, 3 and 5 straight from
                                ' the sub-mould row, rounded to whole numbers by the Integer
                                ' fields.
                                Case 1003
                                    CNC_FIC.WriteLine("1" & "")
                                    CNC_FIC.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                                    Ss1 = DGSubMoldes.Rows(d).Cells(4).Value
                                    Ss2 = DGSubMoldes.Rows(d).Cells(6).Value
                                    Ss3 = 0
                                    Ss4 = DGSubMoldes.Rows(d).Cells(3).Value
                                    Ss5 = DGSubMoldes.Rows(d).Cells(5).Value
                                    For i = 0 To 28
                                        CNC_FIC.WriteLine("0       0       1       0")
                                    Next
                                    Dim aa1 As String = Ss1.ToString.Replace(",", ".")
                                    Dim aa2 As String = Ss2.ToString.Replace(",", ".")
                                    Dim aa3 As String = Ss3.ToString.Replace(",", ".")
                                    Dim aa4 As String = Ss4.ToString.Replace(",", ".")
                                    Dim aa5 As String = Ss5.ToString.Replace(",", ".")
                                    CNC_FIC.WriteLine(aa1 & ".0000000000" & vbTab & aa2 & ".0000000000" & vbTab & aa3 & ".0000000000" & vbTab & aa4 & ".0000000000" & vbTab & aa5 & ".0000000000" & vbTab & vbTab & "1000" & "")

                            End Select

                            ' Six 999999 fields separated by seven spaces end every sub-mould
                            ' file, including files whose cell 1 value wrote no table.
                            CNC_FIC.WriteLine("999999       999999       999999       999999       999999       999999")
                            CNC_FIC.Close()
                            End Using
                        Next
                    End If
                    ' Shape code 24 stops the whole export here, after its sub-mould files. Later
                    ' grid rows are not exported, its own main .DAT file is not written, filename
                    ' is not set and the final message is not shown. The code 24 branches further
                    ' down therefore only ever run for code 20.
                    Select Case GridFormaLinha.Rows(n).Cells(2).Value
                        Case 24
                            BrirobexComponents.MessageBox.Show("Optimização gravada com sucesso." _
                                                              , Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                    End Select
                    CodForma = CInt(GridFormaLinha.Rows(n).Cells(0).Value)
                    ' The main file is named from cell 0, so code 57 gives NewPath & 57.DAT. If a
                    ' sub-mould row of this shape used the same name in cell 8, this file replaces
                    ' it.
                    filePath = NewPath & CodForma & ".DAT"
                    ' Any existing file with this name is deleted before the new one is created.
                    ver = IO.File.Exists(filePath)
                    If ver Then
                        IO.File.Delete(filePath)
                    End If
                    ' con still holds the number found by the OPTn probe. Above 32000 the user
                    ' only sees a message; the export goes on regardless.
                    If con > 32000 Then
                        BrirobexComponents.MessageBox.Show("Impossivel exportar, Apague o conteudo da pasta DAT")

                    End If

                    con -= 1
                    Using outputFile As New StreamWriter(filePath, False, _utf8WithoutBom)
                    Dim xx, yy, a0, a1, a2, a3, a4 As Double
                    Dim aa0, ab1, ab2, ei, tr As Double


                    ' Cells 3 to 14 are read into xx, yy, a0, a1, a2, a3, a4, aa0, ab1, ab2, ei
                    ' and tr in that order. A cell whose Value is Nothing throws on ToString, and
                    ' CDbl parses the text with the current culture's decimal separator.
                    xx = CDbl(GridFormaLinha.Rows(n).Cells(3).Value.ToString())
                    yy = CDbl(GridFormaLinha.Rows(n).Cells(4).Value.ToString())
                    a0 = CDbl(GridFormaLinha.Rows(n).Cells(5).Value.ToString())
                    a1 = CDbl(GridFormaLinha.Rows(n).Cells(6).Value.ToString())
                    a2 = CDbl(GridFormaLinha.Rows(n).Cells(7).Value.ToString())
                    a3 = CDbl(GridFormaLinha.Rows(n).Cells(8).Value.ToString())
                    a4 = CDbl(GridFormaLinha.Rows(n).Cells(9).Value.ToString())
                    aa0 = CDbl(GridFormaLinha.Rows(n).Cells(10).Value.ToString())
                    ab1 = CDbl(GridFormaLinha.Rows(n).Cells(11).Value.ToString())
                    ab2 = CDbl(GridFormaLinha.Rows(n).Cells(12).Value.ToString())
                    ei = CDbl(GridFormaLinha.Rows(n).Cells(13).Value.ToString())

                    tr = CDbl(GridFormaLinha.Rows(n).Cells(14).Value.ToString())
                    ' Each branch writes the size line with Dim2 before Dim1, a count, the active
                    ' rows and padding to 30 rows. Dim1 comes from cell 10 for codes 1, 2, 5, 6,
                    ' 11, 12, 13, 15, 20 and 24, and from cell 14 for 3, 4, 7, 18, 19, 22 and 25
                    ' to 28. Codes 8, 9, 10 and unlisted codes write nothing here.
                    Select Case GridFormaLinha.Rows(n).Cells(2).Value
                        Case 24, 20
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(10).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next

                        Case 1
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(10).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        Case 2
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(10).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        Case 3
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        Case 4
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        Case 5
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(10).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            ' Code 5 writes two geometry records below, so its count is 2 with 28
                            ' padding rows.
                            outputFile.WriteLine(2 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("2" & "       " & "2" & "       " & "1" & "       " & "0")
                            For i = 0 To 27
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        Case 6
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(10).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            ' Code 6 writes three geometry records below, so its count is 3 with
                            ' 27 padding rows.
                            outputFile.WriteLine(3 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("2" & "       " & "2" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("3" & "       " & "3" & "       " & "1" & "       " & "0")
                            For i = 0 To 26
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        Case 7
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        ' Codes 8, 9 and 10 write no table here and no geometry below, so their
                        ' main file holds only the 999999 terminator.
                        Case 8, 9, 10
                        Case 11, 12
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(10).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        Case 13, 15
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(10).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        ' Codes 18, 19 and 22 share the cell 14 size line and a single active row,
                        ' matching the one record each writes below.
                        Case 18, 19, 22
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        ' Codes 25 to 28 each write two straight records below, hence a count of 2
                        ' and 28 padding rows.
                        Case 25, 26, 27, 28
                            Dim Dim1 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(14).Value)
                            Dim Dim2 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells(11).Value)
                            outputFile.WriteLine(Dim2.ToString() & "." & "000000" & "    " & Dim1.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(2 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("2" & "       " & "2" & "       " & "1" & "       " & "0")
                            For i = 0 To 27
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        Case 29
                            ' Codes 29 and up read the columns named Altura and Base instead of
                            ' numbered cells, and Base takes the first position that Dim2 holds
                            ' for the other codes.
                            Dim Dim5 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells("Altura").Value)
                            Dim Dim6 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells("Base").Value)
                            outputFile.WriteLine(Dim6.ToString() & "." & "000000" & "    " & Dim5.ToString() & "." & "000000" & "    " & "" & "")
                            ' Code 29 writes four arcs below, so its count is 4 with 26 padding
                            ' rows; the count must always match the number of geometry records
                            ' written afterwards.
                            outputFile.WriteLine(4 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("2" & "       " & "2" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("3" & "       " & "3" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("4" & "       " & "4" & "       " & "1" & "       " & "0")
                            For i = 0 To 25
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        ' Each code listed here writes exactly two arc records below.
                        Case 30, 31, 36, 37, 42, 43
                            Dim Dim5 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells("Altura").Value)
                            Dim Dim6 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells("Base").Value)
                            outputFile.WriteLine(Dim6.ToString() & "." & "000000" & "    " & Dim5.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(2 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("2" & "       " & "2" & "       " & "1" & "       " & "0")
                            For i = 0 To 27
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        ' Codes 32 to 35 each write a single arc record below.
                        Case 32, 33, 34, 35
                            Dim Dim5 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells("Altura").Value)
                            Dim Dim6 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells("Base").Value)
                            outputFile.WriteLine(Dim6.ToString() & "." & "000000" & "    " & Dim5.ToString() & "." & "000000" & "    " & "" & "")
                            outputFile.WriteLine(1 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            For i = 0 To 28
                                outputFile.WriteLine("0       0       1       0")
                            Next
                        ' Codes 38 to 41 each write three arc records below.
                        Case 38, 39, 40, 41
                            Dim Dim5 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells("Altura").Value)
                            Dim Dim6 As Double = System.Convert.ToDouble(GridFormaLinha.Rows(n).Cells("Base").Value)
                            outputFile.WriteLine(Dim6.ToString() & "." & "000000" & "    " & Dim5.ToString() & "." & "000000" & "    " & "" & "")

                            outputFile.WriteLine(3 & "")
                            outputFile.WriteLine("1" & "       " & "1" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("2" & "       " & "2" & "       " & "1" & "       " & "0")
                            outputFile.WriteLine("3" & "       " & "3" & "       " & "1" & "       " & "0")
                            For i = 0 To 26
                                outputFile.WriteLine("0       0       1       0")
                            Next

                    End Select
                    Sheet = 0
                    Sheet += 1
                    Dim Rf, Raio, cross, dE, dB, CENTROX As Double
                    Dim X0 As Double = 0, Y0 As Double = 0, X1 As Double = 0, X2 As Double = 0, Y1 As Double = 0
                    ' Straight records are written as X0 X1 X2 Y0 Y1, separated by three spaces,
                    ' then five spaces, 1000 and Chr(13). For the arc codes 11, 12, 13, 15 and 18,
                    ' the order is X0 Y0 X1 X2 Y1 instead. Because WriteLine adds its own line end
                    ' after the Chr(13), those lines end with a carriage return followed by the
                    ' normal line break.
                    Select Case GridFormaLinha.Rows(n).Cells(2).Value
                        Case 1
                            ' Format rounds to at most ten decimals and drops trailing zeros; the
                            ' resulting string is then converted back to Double with the current
                            ' culture. With a3 250, a0 10 and yy 20 the record is 260, 270,
                            ' 249.888889, 0 and 6.2831853072, followed by 1000.
                            X0 = Format(a3 + a0, "####.##########")
                            X1 = Format(a3 + yy, "####.##########")
                            X2 = Format(a3 - 0.111111, "####.##########")
                            Y0 = 0
                            Y1 = Format(2 * Math.PI, "####.##########")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 2
                            X0 = Format(a3 + a0, "####.##########")
                            X1 = Format(a3 + yy, "####.##########")
                            X2 = Format(a3 - 0.111111, "####.##########")
                            Y0 = 0
                            Y1 = Format(2 * Math.PI, "####.##########")
                            ' Code 2 also stores twice a3 as both Altura and Largura of
                            ' draw_Dll.File_N_Dat(n), indexed by the grid row, so a3 250 stores
                            ' 500 in each.
                            draw_Dll.File_N_Dat(n).Altura = a3 * 2
                            draw_Dll.File_N_Dat(n).Largura = a3 * 2
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 3
                            X0 = Format(a3 + a0, "####.##########")
                            X1 = Format(a3 + yy, "####.##########")
                            X2 = Format(a3 - 0.111111, "####.##########")
                            Y0 = 0
                            Y1 = Format(2 * Math.PI, "####.##########")
                            outputFile.Write(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 4
                            X0 = Format(a3 + a0, "####.##########")
                            X1 = Format(a3 + yy, "####.##########")
                            X2 = Format(a3 - 0.111111, "####.##########")
                            Y0 = 0
                            Y1 = Format(2 * Math.PI, "####.##########")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 5
                            ' Code 5 splits the height ab1 at its middle into two records, each
                            ' kept 0.000001 inside the ends. With aa0 600 and ab1 1000 they are
                            ' 1E-06, 599.999999, 0, 1E-06, 499.999999 and then 599.999999, 1E-06,
                            ' 0, 500, 999.999999, because Double.ToString writes 0.000001 as
                            ' 1E-06.
                            X0 = 0.000001
                            X1 = Format(aa0 - 0.000001, "####.##########")
                            X2 = 0
                            Y0 = 0.000001
                            Y1 = Format(ab1 / 2 - 0.000001, "####.##########")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))

                            X0 = Format(aa0 - 0.000001, "####.##########")
                            X1 = 0.000001
                            X2 = 0
                            Y0 = ab1 / 2
                            Y1 = Format(ab1 - 0.000001, "####.##########")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 6
                            ' Code 6 shifts the code 5 pair by xx across and a0 up and adds a
                            ' third record back down at the start. With xx 10, a0 20, aa0 600 and
                            ' ab1 1000 the third record is 10.000001, 10.000001, 0, 1019.999999,
                            ' 20.000001, ending where the first record began.
                            X0 = 0 + xx + 0.000001
                            X1 = aa0 + xx - 0.000001
                            X2 = 0
                            Y0 = 0 + a0 + 0.000001
                            Y1 = ab1 / 2 + a0 - 0.000001
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))

                            X0 = aa0 + xx - 0.000001
                            X1 = 0 + xx + 0.000001
                            X2 = 0
                            Y0 = ab1 / 2 + a0
                            Y1 = ab1 + a0 - 0.000001
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))

                            X0 = 0 + xx + 0.000001
                            X1 = 0 + xx + 0.000001
                            X2 = 0
                            Y0 = ab1 + a0 - 0.000001
                            Y1 = 0 + a0 + 0.000001
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 7
                            ' Code 7 uses the tab-separated layout of the sub-mould files, with a
                            ' fixed .0000000000 suffix on each field, for the values a4, aa0, 0, 0
                            ' and ab1.
                            X0 = a4
                            X1 = aa0
                            X2 = 0
                            Y0 = 0
                            Y1 = ab1
                            Dim aa01 As String = X0.ToString.Replace(",", ".")
                            Dim aa11 As String = X1.ToString.Replace(",", ".")
                            Dim aa21 As String = X2.ToString.Replace(",", ".")
                            Dim aa31 As String = Y0.ToString.Replace(",", ".")
                            Dim aa41 As String = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(aa01 & ".0000000000" & vbTab & aa11 & ".0000000000" & vbTab & aa21 & ".0000000000" & vbTab & aa31 & ".0000000000" & vbTab & aa41 & ".0000000000" & vbTab & vbTab & "1000" & "")
                        Case 8, 9, 10
                        Case 11, 12
                            ' Rf is the sagitta of a chord of length ab1 in a circle of radius a3,
                            ' so Tc, which is a3 - Rf, is the distance from the centre to that
                            ' chord. ab1 larger than twice a3 makes the square root negative and
                            ' every result NaN.
                            Rf = a3 - 0.5 * Sqrt(4 * (a3 * a3) - ab1 * ab1)
                            Raio = a3
                            Dim Tc = (a3 - Rf)
                            ' Aa2 works out to a3 squared, so golp is Tc over half of ab1 turned
                            ' into degrees. With a3 500 and ab1 800: Rf 200, Tc 300, golp is the
                            ' arctangent of 0.75, about 36.87 degrees.
                            Dim Aa2 = Tc * Tc + (ab1 / 2) * (ab1 / 2)
                            Dim golp = Tc / Sqrt(Aa2 - Tc * Tc)
                            golp = Atan(golp) / Math.PI * 180
                            Dim PosY1 As Double = 0
                            Dim PosY2 As Double = ab1
                            CENTROX = 0 + (PosY2 - PosY1) / 2 - Raio
                            Dim RaioV As Double
                            Dim rect As New Rectangle(RecX - (Raio - RaioV / 2), RecY, RecWidth + (Raio - RaioV / 2) * 2, RecHeight + (Raio - RaioV / 2) * 2)
                            ' Angulo1 is Single, so the angle keeps only about seven significant
                            ' digits before it is turned back into radians.
                            Dim Angulo1 As Single = 180 + golp
                            X0 = ab1 / 2
                            Y0 = (aa0 - a3)
                            X1 = (a3)
                            ' The expression reduces to Angulo1 in radians minus pi, which is golp
                            ' in radians less 0.000001, and Y1 reduces to pi minus golp plus
                            ' 0.000001. For the example above that is about 0.6435 and 2.4981,
                            ' with centre X0 400 and Y0 aa0 minus 500.
                            X2 = 1.5707963267948966 - (6.283185307179586 - ((Angulo1 * Math.PI / 180) + 1.5707963267948966)) - 0.000001
                            Y1 = 6.283185307179586 - (Angulo1 * Math.PI / 180) + 0.000001
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & _
                                         X1.ToString.Replace(",", ".") & "   " & X2.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 13, 15
                            dB = tr - xx
                            dE = ab1 - a0 - a1
                            ' The first term is the radius of a circle through a chord of length
                            ' dE with sagitta dB, from which dB is subtracted. With tr 600, xx
                            ' 500, ab1 1000, a0 0 and a1 0 this gives dB 100, dE 1000 and Raio
                            ' 1200. A dB of zero divides by zero.
                            Raio = (4 * (dB * dB) + (dE * dE)) / (8 * dB) - dB
                            Dim Aa2 = Raio * Raio + (ab1 / 2) * (ab1 / 2)
                            Dim golp = Raio / Sqrt(Aa2 - Raio * Raio)
                            golp = Atan(golp) / Math.PI * 180
                            Dim PosY1 As Double = 0
                            Dim PosY2 As Double = ab1
                            CENTROX = 0 + (PosY2 - PosY1) / 2 - cross
                            Dim RaioV As Double
                            Dim rect As New Rectangle(RecX - (cross - RaioV / 2), RecY, RecWidth + (cross - RaioV / 2) * 2, RecHeight + (cross - RaioV / 2) * 2)
                            Dim Angulo1 As Single = 180 + golp
                            X0 = ab1 / 2
                            Y0 = aa0 - a3
                            X1 = a3
                            ' Raio only sets the angles: golp is the arctangent of Raio over half
                            ' of ab1, about 67.38 degrees in the example, giving about 1.1760 and
                            ' 1.9656 radians with no 0.000001 margin. The written radius is still
                            ' a3.
                            X2 = 1.5707963267948966 - (6.283185307179586 - ((Angulo1 * Math.PI / 180) + 1.5707963267948966))
                            Y1 = 6.283185307179586 - (Angulo1 * Math.PI / 180)
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & _
                                         X1.ToString.Replace(",", ".") & "   " & X2.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 19
                            ' Code 19 writes one straight record from 0.000001 to tr less 0.000001
                            ' across, with Y running from aa0 down to a4, both pulled in by
                            ' 0.000001.
                            X0 = 0.000001
                            X1 = tr - 0.000001 'Base
                            X2 = 0
                            Y0 = aa0 - 0.000001
                            Y1 = a4 - 0.000001
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 18
                            ' Finds a point at distance a3 from two points that are cntDist apart
                            ' across and bbb, which is a4 minus aa0, apart in height. CatAng1 is
                            ' its horizontal and cf its vertical offset from the first point.
                            Dim cntDist = ab1 - a0 - a1
                            Dim cntGate = a3
                            Dim evea = a4
                            Dim a = aa0
                            Dim bbb = evea - a
                            Dim cb = bbb * 2 / (2 * cntDist)

                            Dim cc = -(-(cntDist * cntDist) - bbb * bbb) / (2 * cntDist) : Dim cd = cc
                            Dim ca = -(cntGate * cntGate - cd * cd)
                            cc = -(cc * cb * 2)
                            cb = cb * cb + 1
                            ' cb, cc and ca are the coefficients of the quadratic in the vertical
                            ' offset; the plus sign takes the larger root. If a3 is smaller than
                            ' half the distance between the two points, the square root is of a
                            ' negative number and the record becomes NaN.
                            Dim cf = ((-cc + Sqrt(cc * cc - 4 * (cb * ca))) / (2 * cb))
                            Dim CatAng1 = (2 * bbb * cf - cntDist * cntDist - bbb * bbb) / (2 * cntDist) 'cateto angulo baixo
                            Dim ce As Integer = CatAng1 + cf
                            Dim cg As Integer = cntGate - ce
                            Dim CatOp1 = CatAng1 + cntDist  'cateto oposto ang baixo
                            Dim CatOp2 = cf - bbb
                            Dim GolpB As Double
                            Dim GolpU As Double
                            ' Both branches compute the same two arctangents and shift negative
                            ' results by pi, so each angle ends in the range from 0 up to pi;
                            ' GolpB is measured at the first point and GolpU at the second.
                            If evea > a Then
                                GolpB = Math.Atan(cf / CatAng1)
                                If GolpB < 0 Then GolpB += Math.PI
                                GolpU = Math.Atan(CatOp2 / CatOp1)
                                If GolpU < 0 Then GolpU += Math.PI
                            Else
                                GolpB = Math.Atan(cf / CatAng1)
                                GolpU = Math.Atan(CatOp2 / CatOp1)
                                If GolpU < 0 Then GolpU += Math.PI
                                If GolpB < 0 Then GolpB += Math.PI
                            End If
                            ' When a4 exceeds aa0 the centre height becomes tr minus cf minus xx;
                            ' otherwise it becomes a4 minus cf. In both cases the centre's X is
                            ' minus CatAng1.
                            cf = cf - tr
                            If evea > a Then
                                X0 = -CatAng1
                                Y0 = -cf - xx
                                X1 = a3
                                X2 = GolpU
                                Y1 = GolpB
                            Else
                                cf += tr - evea
                                X0 = -CatAng1
                                Y0 = -cf
                                X1 = a3
                                X2 = GolpU
                                Y1 = GolpB
                            End If
                            ' Example with ab1 1000, a0 and a1 0, a3 1000 and a4 equal to aa0 at
                            ' 300: cf is about 866.03, CatAng1 -500, GolpU about 1.0472 and GolpB
                            ' about 2.0944. The record reads 500, about -566.03, 1000, 1.0472 and
                            ' 2.0944.
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & _
                                         X1.ToString.Replace(",", ".") & "   " & X2.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 22
                            ' Code 22 runs right to left across tr, with Y from ab1 minus a4 to
                            ' ab1 minus aa0.
                            X0 = tr - 0.000001
                            X1 = 0.000001 'Base
                            X2 = 0
                            Y0 = ab1 - a4
                            Y1 = ab1 - aa0
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 24, 20
                            ' Only code 20 reaches this branch, since code 24 ends the export
                            ' before its main file; it writes a record of five zeros.
                            X0 = 0
                            X1 = 0
                            X2 = 0
                            Y0 = 0
                            Y1 = 0
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 25
                            ' Codes 25 to 28 each write two straight records across the full tr
                            ' width, one near the bottom up to a4 and one near the top from ab1
                            ' minus aa0. The order of Y0 and Y1 sets the direction of each: 25
                            ' runs both upward, 26 both downward, 27 the first up and the second
                            ' down, and 28 the reverse.
                            X0 = 0.000001
                            X1 = tr 'Base
                            X2 = 0
                            Y0 = 0.000001
                            Y1 = a4
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))

                            X0 = 0.000001
                            X1 = tr 'Base
                            X2 = 0
                            Y0 = ab1 - aa0
                            Y1 = ab1 - 0.000001
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 26
                            X0 = 0.000001
                            X1 = tr 'Base
                            X2 = 0
                            Y0 = a4
                            Y1 = 0.000001
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))

                            X0 = 0.000001
                            X1 = tr 'Base
                            X2 = 0
                            Y0 = ab1 - 0.000001
                            Y1 = ab1 - aa0
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 27
                            X0 = 0.000001
                            X1 = tr 'Base
                            X2 = 0
                            Y0 = 0.000001
                            Y1 = a4
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))

                            X0 = 0.000001
                            X1 = tr 'Base
                            X2 = 0
                            Y0 = ab1 - 0.000001
                            Y1 = ab1 - aa0
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 28
                            X0 = 0.000001
                            X1 = tr 'Base
                            X2 = 0
                            Y0 = a4
                            Y1 = 0.000001
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))

                            X0 = 0.000001
                            X1 = tr 'Base

                            X2 = 0
                            Y0 = ab1 - aa0
                            Y1 = ab1 - 0.000001

                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & "   " & X1.ToString.Replace(",", ".") & "   " & _
                                         X2.ToString.Replace(",", ".") & "   " & Y0.ToString.Replace(",", ".") & "   " & Y1.ToString.Replace(",", ".") & "     " & "1000" & Chr(13))
                        Case 29
                            ' Code 29 writes four arcs of radius a3 in turn, centred at (a3,
                            ' tr-a3), (ab1-a3, tr-a3), (ab1-a3, a3) and (a3, a3), sweeping pi to
                            ' pi/2, pi/2 to 0, 0 to -pi/2 and -pi/2 to -pi. With ab1 1000, tr 800
                            ' and a3 50, the first record starts 50.0000000000, 750.0000000000,
                            ' 50.0000000000.
                            X0 = a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 3.1415926536
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")

                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & _
                                         ".0000000000" & "   " & XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 1.5707963268
                            XA = X2.ToString.Replace(",", ".")

                            Y1 = 0
                            YA = Y1.ToString.Replace(",", ".")
                            ' A zero angle prints as the single character 0, so it is padded to
                            ' 0.0000000000 to match the other angles; the non-zero angles already
                            ' print with ten decimals.
                            If YA.Length = 1 Then
                                YA = YA & ".0000000000"
                            End If
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = a3
                            X1 = a3
                            X2 = 0
                            XA = X2.ToString.Replace(",", ".")
                            If XA.Length = 1 Then
                                XA = XA & ".0000000000"
                            End If
                            Y1 = -1.5707963268
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                         XA & "   " & YA & "     " & "1000")
                            X0 = a3
                            Y0 = a3
                            X1 = a3
                            X2 = -1.5707963268
                            XA = X2.ToString.Replace(",", ".")
                            Y1 = -3.1415926536
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        ' Codes 30 to 43 write subsets of the four code 29 arcs, in the same order
                        ' and with the same numbers; code 30 keeps the first two, the ones centred
                        ' at height tr minus a3.
                        Case 30
                            X0 = a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 3.1415926536
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")

                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & _
                                         ".0000000000" & "   " & XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 1.5707963268
                            XA = X2.ToString.Replace(",", ".")

                            Y1 = 0
                            YA = Y1.ToString.Replace(",", ".")
                            If YA.Length = 1 Then
                                YA = YA & ".0000000000"
                            End If
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        ' Code 31 keeps the third and fourth arcs, both centred at height a3.
                        Case 31

                            X0 = ab1 - a3
                            Y0 = a3
                            X1 = a3
                            X2 = 0
                            Dim XA As String = X2.ToString.Replace(",", ".")
                            If XA.Length = 1 Then
                                XA = XA & ".0000000000"
                            End If
                            Y1 = -1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                            X0 = a3
                            Y0 = a3
                            X1 = a3
                            X2 = -1.5707963268
                            XA = X2.ToString.Replace(",", ".")
                            Y1 = -3.1415926536
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        ' Codes 32 to 35 keep a single arc each: 32 the first, 33 the second, 34
                        ' the fourth and 35 the third.
                        Case 32
                            X0 = a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 3.1415926536
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")

                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & _
                                         ".0000000000" & "   " & XA & "   " & YA & "     " & "1000")
                        Case 33
                            X0 = ab1 - a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 1.5707963268
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 0
                            Dim YA As String = Y1.ToString.Replace(",", ".")
                            If YA.Length = 1 Then
                                YA = YA & ".0000000000"
                            End If
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        Case 34
                            X0 = a3
                            Y0 = a3
                            X1 = a3
                            X2 = -1.5707963268
                            Dim XA As String = X2.ToString.Replace(",", ".")
                            Y1 = -3.1415926536
                            Dim YA As String = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        Case 35
                            X0 = ab1 - a3
                            Y0 = a3
                            X1 = a3
                            X2 = 0
                            Dim XA As String = X2.ToString.Replace(",", ".")
                            If XA.Length = 1 Then
                                XA = XA & ".0000000000"
                            End If
                            Y1 = -1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        ' Code 36 keeps the first and third arcs, and code 37 the second and
                        ' fourth.
                        Case 36
                            X0 = a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 3.1415926536
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")

                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & _
                                         ".0000000000" & "   " & XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = a3
                            X1 = a3
                            X2 = 0
                            XA = X2.ToString.Replace(",", ".")
                            If XA.Length = 1 Then
                                XA = XA & ".0000000000"
                            End If
                            Y1 = -1.5707963268
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                         XA & "   " & YA & "     " & "1000")
                        Case 37
                            X0 = ab1 - a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 1.5707963268
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 0
                            Dim YA As String = Y1.ToString.Replace(",", ".")
                            If YA.Length = 1 Then
                                YA = YA & ".0000000000"
                            End If
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                            X0 = a3
                            Y0 = a3
                            X1 = a3
                            X2 = -1.5707963268
                            XA = X2.ToString.Replace(",", ".")
                            Y1 = -3.1415926536
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        ' Codes 38 to 41 each leave out one arc: 38 drops the fourth, 39 the
                        ' third, 40 the second and 41 the first.
                        Case 38
                            X0 = a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 3.1415926536
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")

                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & _
                                                ".0000000000" & "   " & XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 1.5707963268
                            XA = X2.ToString.Replace(",", ".")

                            Y1 = 0
                            YA = Y1.ToString.Replace(",", ".")
                            If YA.Length = 1 Then
                                YA = YA & ".0000000000"
                            End If
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = a3
                            X1 = a3
                            X2 = 0
                            XA = X2.ToString.Replace(",", ".")
                            If XA.Length = 1 Then
                                XA = XA & ".0000000000"
                            End If
                            Y1 = -1.5707963268
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        Case 39
                            X0 = a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 3.1415926536
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")

                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & _
                                         ".0000000000" & "   " & XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 1.5707963268
                            XA = X2.ToString.Replace(",", ".")

                            Y1 = 0
                            YA = Y1.ToString.Replace(",", ".")
                            If YA.Length = 1 Then
                                YA = YA & ".0000000000"
                            End If
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                            X0 = a3
                            Y0 = a3
                            X1 = a3
                            X2 = -1.5707963268
                            XA = X2.ToString.Replace(",", ".")
                            Y1 = -3.1415926536
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        Case 40
                            X0 = a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 3.1415926536
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")

                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & _
                                                ".0000000000" & "   " & XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = a3
                            X1 = a3
                            X2 = 0
                            XA = X2.ToString.Replace(",", ".")
                            If XA.Length = 1 Then
                                XA = XA & ".0000000000"
                            End If
                            Y1 = -1.5707963268
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                            X0 = a3
                            Y0 = a3
                            X1 = a3
                            X2 = -1.5707963268
                            XA = X2.ToString.Replace(",", ".")
                            Y1 = -3.1415926536
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        Case 41
                            X0 = ab1 - a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 1.5707963268
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 0
                            Dim YA As String = Y1.ToString.Replace(",", ".")
                            If YA.Length = 1 Then
                                YA = YA & ".0000000000"
                            End If
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = a3
                            X1 = a3
                            X2 = 0
                            XA = X2.ToString.Replace(",", ".")
                            If XA.Length = 1 Then
                                XA = XA & ".0000000000"
                            End If
                            Y1 = -1.5707963268
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                            X0 = a3
                            Y0 = a3
                            X1 = a3
                            X2 = -1.5707963268
                            XA = X2.ToString.Replace(",", ".")
                            Y1 = -3.1415926536
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        ' Code 42 keeps the first and fourth arcs, and code 43 the second and
                        ' third.
                        Case 42
                            X0 = a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 3.1415926536
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 1.5707963268
                            Dim YA As String = Y1.ToString.Replace(",", ".")

                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & _
                                                ".0000000000" & "   " & XA & "   " & YA & "     " & "1000")
                            X0 = a3
                            Y0 = a3
                            X1 = a3
                            X2 = -1.5707963268
                            XA = X2.ToString.Replace(",", ".")
                            Y1 = -3.1415926536
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                        Case 43
                            X0 = ab1 - a3
                            Y0 = tr - a3
                            X1 = a3
                            X2 = 1.5707963268
                            Dim XA As String = X2.ToString.Replace(",", ".")

                            Y1 = 0
                            Dim YA As String = Y1.ToString.Replace(",", ".")
                            If YA.Length = 1 Then
                                YA = YA & ".0000000000"
                            End If
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                            X0 = ab1 - a3
                            Y0 = a3
                            X1 = a3
                            X2 = 0
                            XA = X2.ToString.Replace(",", ".")
                            If XA.Length = 1 Then
                                XA = XA & ".0000000000"
                            End If
                            Y1 = -1.5707963268
                            YA = Y1.ToString.Replace(",", ".")
                            outputFile.WriteLine(X0.ToString.Replace(",", ".") & ".0000000000" & "   " & Y0.ToString.Replace(",", ".") & ".0000000000" & "   " & X1.ToString.Replace(",", ".") & ".0000000000" & "   " & _
                                                 XA & "   " & YA & "     " & "1000")
                    End Select
                    ' The main file ends with six 999999 fields separated by six spaces, written
                    ' without a line terminator, while sub-mould files use seven spaces and
                    ' WriteLine.
                    outputFile.Write("999999      999999      999999      999999      999999      999999")
                    outputFile.Close()
                    End Using

                End If
                Select Case CInt(GridFormaLinha.Rows(n).Cells(2).Value)
                    Case 2

                End Select
            Next
            ' filename is only set here, after every grid row has been exported.
            filename = SaveFileDialog1.FileName

            ' The success message names the .opt file only; the .DAT files sit in NewPath, which
            ' may be a different folder.
            BrirobexComponents.MessageBox.Show("Optimização gravada com sucesso na Pasta : " & SaveFileDialog1.FileName _
                                                     , Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
End Class
