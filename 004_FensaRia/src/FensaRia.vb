' Writes the results of a glass-sheet nesting to cutting-machine files. Each export walks the used
' sheets through indexListaDeChapas into infoSheet, shifts every cut by the sheet's trim margins,
' and writes one text block per sheet to a file chosen in the shared SaveFileDialog1. The formats
' differ in syntax and scale: some write coordinates as they are with a decimal suffix, others
' multiply them by 10 or wrap them in a numbered program with labelled blocks. The .cut export
' also looks up a DXF drawing for each placed piece through BrirobexDXFLib, orders the shapes with
' SortDxfShapes, and can write per-sheet SVG previews built by the SVG helpers instead. Callers
' must fill infoSheet and indexListaDeChapas first, and for the DXF path also Lpedidos and the
' three Dxf fields; the CNC token buffers are class state that each parse overwrites.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports BrirobexDXFLib.Dxf
Imports BrirobexDXFLib.Geom

''' <summary>
''' Every export reads the same instance fields, so loading a second nesting into the same instance
''' replaces the data the next export writes.
''' </summary>
Public Class FensaRia

#Region "Global Variables"
    ''' <summary>
    ''' Combined with And with the two fields below; all three must be set, this one to a value that
    ''' converts to True, before the .cut export looks up DXF drawings. Being Object, it is
    ''' converted at run time each time the condition is evaluated.
    ''' </summary>
    Public ConfiguracoesHasDxf As Object = False
    ''' <summary>
    ''' Passed to every DxfDraw built during the .cut export, together with the log file name and
    ''' the two table names given there.
    ''' </summary>
    Public DxfSqlConnection As SqlConnection = Nothing
    ''' <summary>
    ''' Passed to each DxfDraw and DxfMachineDraw; leaving it Nothing turns the whole DXF lookup off
    ''' for every sheet.
    ''' </summary>
    Public DxfLogFilename As String = Nothing

    ''' <summary>
    ''' Order records looked up by a piece's external ID in the DXF path; the array starts with two
    ''' entries and only ReDim_Pedidos resizes it.
    ''' </summary>
    Public Lpedidos(1) As Pedidos
    '// ************************************************
    '// Arrays que vão conter a informação do Nesting
    '// ************************************************
    Public File_N_Dat(10000) As Exportar_File_N_Dat
    Public File_Linhas_Dat(10000) As Exportar_File_Linhas_Dat
    Public File_Struct(10000) As Struct_CNC
    ''' <summary>
    ''' CNC_Dados_Numeric and CNC_Dados are scratch buffers for tokenized sheet CNC strings,
    ''' refilled from slot 0 on every parse; a string with more than 10001 letter/value pairs would
    ''' run past their end.
    ''' </summary>
    Public CNC_Dados_Numeric(10000) As Estrutura_Cnc2
    Public CNC_Dados(10000) As Estrutura_Cnc
    Public Forma_Linha(10000) As FormaLinha
    ''' <summary>
    ''' txtcnc and NoCuttings_CNC are outputs of the default property: the rebuilt CNC text and the
    ''' number of non-numeric tokens it met.
    ''' </summary>
    Public txtcnc As String
    Public NoCuttings_CNC As Integer
    '// ************************************************
    '// Arrays que vão conter a informação do Nesting
    '// ************************************************
    Public infoSheet() As SheetInfo
    ''' <summary>
    ''' Maps the i-th used sheet (i from 0 to NoUsedSheets - 1) to its position in infoSheet, so it
    ''' needs at least NoUsedSheets entries.
    ''' </summary>
    Public indexListaDeChapas() As Integer
    ''' <summary>
    ''' Last value returned by the default property; a call that has nothing to parse returns it
    ''' again unchanged.
    ''' </summary>
    Private NossoCnc As String
    Private SaveFileDialog1 As New SaveFileDialog
#End Region
#Region "Optima Save"
    ''' <summary>
    ''' Writes an .OPT text file. It has one header, then for each used sheet an [OPT_Pattern] block
    ''' with the glass data, the sheet's own CNC string rewritten as indented axis lines, and a
    ''' [Cuttings] list of segments. Coordinates are the nesting values plus the trim margins,
    ''' written with a .0 suffix. Cancelling the dialog writes nothing and leaves filename as
    ''' passed.
    ''' </summary>
    Public Sub Optima_Optima(ByVal lblchapa As String, ByVal V_Maquinas_Pasta As String, ByVal CodLote As String, ByVal NoUsedSheets As Integer, ByVal Chapa_Espessura As Integer, ByVal Chapa_CodChapa As String, ByVal Descricao_Vidro As String, ByVal LowE As Boolean, ByVal Versao As String, Optional ByRef filename As String = "")
        Dim sheet As SheetInfo = Nothing
        Dim piece As Cut

        Dim i, j As Integer

        ' lblchapa must contain a '/' preceded by a whole number, such as "3/12". Without the
        ' slash, IndexOf gives -1 and Remove throws; a non-numeric prefix makes Int throw. For
        ' "3/12", nuchapa is 2.
        Dim j1 As Integer = lblchapa.IndexOf("/")
        Dim nuchapa As Integer = Int(lblchapa.Remove(j1)) - 1




        ' SaveFileDialog1 is a field shared by every export, so each one sets its own Filter.
        SaveFileDialog1.InitialDirectory = V_Maquinas_Pasta
        SaveFileDialog1.FileName = CodLote
        SaveFileDialog1.Filter = "Ficheiro de Optimização|*.OPT"

        ' Only a confirmed dialog goes on; everything below, including the filename output,
        ' happens inside this branch.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            i = 0
            ' Opened for overwrite with ASCII encoding, so any non-ASCII character in the glass
            ' code or description is written as '?'.
            Dim sw As New StreamWriter(SaveFileDialog1.FileName(), False, System.Text.Encoding.ASCII)

            sw.WriteLine("[OPT_Header]")
            sw.WriteLine("OPTCutVersion=5.0")
            sw.WriteLine("Dimension=mm")

            ' The ddd and MMM parts use the current culture's day and month names, so the Date
            ' line depends on the machine's regional settings.
            Dim dtime As String = System.DateTime.Now.ToString("ddd MMM dd HH:mm:ss yyyy")
            sw.WriteLine("Date=" + dtime)
            sw.WriteLine()
            sw.WriteLine("[OPT_Signature]")
            sw.WriteLine("Creator=BrirobexGlass")
            sw.WriteLine()
            ' One pattern per used sheet, in the order given by indexListaDeChapas rather than by
            ' infoSheet.
            For i = 0 To NoUsedSheets - 1
                sheet = infoSheet(indexListaDeChapas(i))
                '//Definições da chapa
                Dim noCuts As Integer = sheet.getNoCuttings()
                ' getEsbY is the trim along the length, written as part of Width and as TrimLeft;
                ' getEsbX is the trim along the width, written as part of Height and as
                ' TrimBottom. Example: length 3210, width 2250, EsbY 10 and EsbX 20 give
                ' Width=3220.0, Height=2270.0, TrimLeft=10.0, TrimBottom=20.0.
                Dim NewPosY As Integer = sheet.getEsbY
                Dim NewPosX As Integer = sheet.getEsbX
                Dim len As Integer = NewPosY + sheet.getLength()
                Dim width As Integer = NewPosX + sheet.getWidth()

                sw.WriteLine("[OPT_Pattern]")
                sw.WriteLine("GlassID=" + Chapa_CodChapa)
                sw.WriteLine("GlassDescription=" + Descricao_Vidro)
                sw.WriteLine("GlassThickness=" & Chapa_Espessura & ".00")
                sw.WriteLine("GlassCoated=" + If(LowE, "1", "0"))
                sw.WriteLine("GlassType=0")
                sw.WriteLine("Pieces=1")
                sw.WriteLine("Width=" + CStr(len) + ".0")
                sw.WriteLine("Height=" + CStr(width) + ".0")
                sw.WriteLine("TrimLeft=" + CStr(NewPosY) + ".0")
                sw.WriteLine("TrimBottom=" + CStr(NewPosX) + ".0")
                sw.WriteLine("LoaderRack=")

                ' Removes every V and N character, then turns each L0C to L5C marker into a spaced
                ' axis letter, so "L0C1605L1C800" becomes " X 1605 Y 800". The V that stands for
                ' L4C is inserted after the V removal, so it survives.
                Dim V_Cnc As String = sheet.getCNC().Replace("V", "").Replace("N", "").Replace("L0C", " X ").Replace("L1C", " Y ").Replace("L2C", " Z ").Replace("L3C", " W ").Replace("L4C", " V ").Replace("L5C", " A ")
                Dim PosEspaco, Ix As Integer
                Dim SomaLinhas_Aux, ValCnc As Integer

                Dim cnc As String = ""
                SomaLinhas_Aux = 0

                V_Cnc = V_Cnc.Trim
                Dim V_CncPath = ""
                Dim CncRota As Integer = 0
                ' Splits at spaces into alternating letter and number tokens. A letter goes into
                ' Var of the current slot, and the number after it into medida of the same slot,
                ' which then advances; "X 1605 Y 800" yields (X,1605) and (Y,800). The loop bound
                ' is the trimmed length at loop start. Once the text is used up, the remaining
                ' passes see an empty token, take the letter branch, and touch only the slot past
                ' the last pair.
                For Ix = 0 To V_Cnc.Length - 1
                    '// ********************************************
                    '// Retira o Bloco
                    '// ********************************************
                    PosEspaco = V_Cnc.IndexOf(" ")
                    If PosEspaco < 0 Then PosEspaco = V_Cnc.Length
                    Dim bloco As String = V_Cnc.Substring(0, PosEspaco)

                    ' IsNumeric chooses the token kind; a value with decimals passes this test and
                    ' CInt rounds it to a whole number.
                    If IsNumeric(V_Cnc.Substring(0, PosEspaco)) Then
                        ValCnc = CInt(V_Cnc.Substring(0, PosEspaco))
                        CNC_Dados_Numeric(SomaLinhas_Aux).medida = ValCnc
                        bloco = ValCnc
                        CNC_Dados(SomaLinhas_Aux).medida = bloco
                        V_CncPath &= CNC_Dados(SomaLinhas_Aux).medida
                        SomaLinhas_Aux = SomaLinhas_Aux + 1
                    Else
                        CNC_Dados(SomaLinhas_Aux).Var = bloco
                        CNC_Dados_Numeric(SomaLinhas_Aux).Var = bloco
                        V_CncPath &= CNC_Dados(SomaLinhas_Aux).Var
                        CncRota += 1
                    End If
                    cnc &= bloco
                    V_Cnc = V_Cnc.Remove(0, PosEspaco)
                    V_Cnc = V_Cnc.Trim
                Next
                '// ********************************************
                '// Varre todo o CNC
                '// ********************************************
                Dim Z As Integer
                ' One line per stored pair, indented two spaces per axis level from X to A, so the
                ' pairs above print as "X=1605.0" and "  Y=800.0". A letter outside X, Y, Z, W, V
                ' and A gets no indentation.
                For Z = 0 To SomaLinhas_Aux - 1
                    Dim zdestino As String = ""
                    Select Case CNC_Dados(Z).Var

                        Case "X"
                            zdestino = ""
                        Case "Y"
                            zdestino = "  "
                        Case "Z"
                            zdestino = "    "
                        Case "W"
                            zdestino = "      "
                        Case "V"
                            zdestino = "        "
                        Case "A"
                            zdestino = "          "
                    End Select


                    sw.WriteLine(zdestino + CNC_Dados(Z).Var + "=" + CNC_Dados(Z).medida + ".0")
                Next
                sw.WriteLine()
                ' Each [Cuttings] line is a segment from x,y to X,Y in sheet coordinates that
                ' already include the trims.
                sw.WriteLine("[Cuttings]")

                '//Definições das barras de acabamento da chapa
                If (NewPosY > 0) Then
                    sw.WriteLine("x=" + NewPosY.ToString + ".0 y=1.0 X=" + NewPosY.ToString + ".0 Y=" + (sheet.getWidth + NewPosX - 1).ToString + ".0")
                End If
                If (NewPosX > 0) Then
                    If (NewPosY > 0) Then
                        sw.WriteLine("x=" + (NewPosY + 1).ToString + ".0 y=" + NewPosX.ToString + ".0 X=" + sheet.getLength.ToString + ".0 Y=" + NewPosX.ToString + ".0")
                    Else
                        sw.WriteLine("x=1.0 y=" + NewPosX.ToString + ".0 X=" + sheet.getLength.ToString + ".0 Y=" + NewPosX.ToString + ".0")
                    End If
                End If

                '//Definições dos cortes da chapa
                For j = 0 To noCuts - 1
                    piece = sheet.getCut(j)
                    sw.WriteLine("x=" + (piece.getTx + NewPosY).ToString + ".0 y=" + (piece.getTy + NewPosX).ToString + ".0 X=" + (piece.getBx + NewPosY).ToString + ".0 Y=" + (piece.getBy + NewPosX).ToString + ".0")
                Next
            Next
            sw.Close()
            ' filename is ByRef, so the caller gets the chosen path only after the file has been
            ' fully written.
            filename = SaveFileDialog1.FileName()
            MsgBox("Optimização gravada com sucesso na Pasta : " + SaveFileDialog1.FileName())
        End If
    End Sub
#End Region
#Region "Turomas Save"
    ''' <summary>
    ''' Writes the sheets as numbered programs into the chosen name with .R01 appended. Each sheet
    ''' block sits between control characters 2 and 3 and lists trim and cut segments as pairs of
    ''' lines: a start point after GX and an end point after G1X. Every coordinate is multiplied by
    ''' 10. The empty filter and the appended extension make the dialog's name a base name.
    ''' </summary>
    Public Sub Turomas_Turomas(ByVal lblchapa As String, ByVal V_Maquinas_Pasta As String, ByVal CodLote As String, ByVal NoUsedSheets As Integer, ByVal Chapa_Espessura As Integer, ByVal Chapa_CodChapa As String, Optional ByRef filename As String = "")
        Dim sheet As SheetInfo = Nothing
        Dim piece As Cut

        Dim i, j As Integer

        ' Same lblchapa rule as in the .OPT export: the text before '/' must be a whole number.
        Dim j1 As Integer = lblchapa.IndexOf("/")
        Dim nuchapa As Integer = Int(lblchapa.Remove(j1)) - 1



        SaveFileDialog1.InitialDirectory = V_Maquinas_Pasta
        SaveFileDialog1.FileName = CodLote
        SaveFileDialog1.Filter = ""

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            i = 0
            ' Opened for overwrite; the other .R01 export uses the same extension, so saving both
            ' under one base name keeps only the later file.
            Dim sw As New StreamWriter(SaveFileDialog1.FileName() & ".R01", False, System.Text.Encoding.ASCII)

            For i = 0 To NoUsedSheets - 1
                sheet = infoSheet(indexListaDeChapas(i))
                '//Definições da chapa
                Dim noCuts As Integer = sheet.getNoCuttings()
                Dim NewPosY As Integer = sheet.getEsbY
                Dim NewPosX As Integer = sheet.getEsbX

                sw.WriteLine()
                sw.Write(Chr(2))
                sw.WriteLine()

                ' Program numbers are padded to three digits: sheet 7 gives P007, sheet 42 gives
                ' P042, and sheet 123 gives P123. When the first two tests fail the last one
                ' always holds, so exactly one P line is written.
                If (i + 1 > 99) Then
                    sw.WriteLine("P" & (i + 1))
                ElseIf (i + 1 > 9) Then
                    sw.WriteLine("P0" & (i + 1))
                ElseIf (i + 1 < 10) Then
                    sw.WriteLine("P00" & (i + 1))
                End If
                sw.WriteLine("/ Exported by BrirobexGlass  -  DLL Ver. 16.1.2015.6")
                sw.WriteLine("N01")
                ' H is the full height and L the full length including trims, both times 10; width
                ' 2250 with EsbX 20 gives H22700.
                sw.WriteLine("H" & ((sheet.getWidth + NewPosX) * 10))
                sw.WriteLine("L" & ((sheet.getLength + NewPosY) * 10))

                '//Definições das barras de acabamento da chapa
                If (NewPosY > 0) Then
                    sw.Write("GX" + (NewPosY * 10).ToString + "Y" + "0")
                    sw.WriteLine()
                    sw.Write("G1X" + (NewPosY * 10).ToString + "Y" + ((sheet.getWidth + NewPosX) * 10).ToString)
                    sw.WriteLine()
                End If
                If (NewPosX > 0) Then
                    If (NewPosY > 0) Then
                        sw.Write("GX" + ((NewPosY + 1) * 10).ToString + "Y" + (NewPosX * 10).ToString)
                    Else
                        sw.Write("GX" + "0Y" + (NewPosX * 10).ToString)
                    End If
                    sw.WriteLine()
                    sw.Write("G1X" + (sheet.getLength * 10).ToString + "Y" + (NewPosX * 10).ToString)
                    sw.WriteLine()
                End If

                '//Definições dos cortes da chapa
                For j = 0 To noCuts - 1
                    piece = sheet.getCut(j)
                    sw.Write("GX" + ((piece.getTx + NewPosY) * 10).ToString + "Y" + ((piece.getTy + NewPosX) * 10).ToString)
                    sw.WriteLine()
                    sw.Write("G1X" + ((piece.getBx + NewPosY) * 10).ToString + "Y" + ((piece.getBy + NewPosX) * 10).ToString)
                    sw.WriteLine()
                Next
                ' Control character 3 closes the block opened by character 2, before the blank
                ' lines that separate sheets.
                sw.Write(Chr(3))
                sw.WriteLine()

                sw.WriteLine()
                sw.WriteLine()
                sw.WriteLine()
            Next
            sw.Close()
            filename = SaveFileDialog1.FileName()
            MsgBox("Optimização gravada com sucesso na Pasta : " + SaveFileDialog1.FileName())
        End If
    End Sub
#End Region
#Region "Tecnometal Save"
    ''' <summary>
    ''' Writes another .R01 variant. It uses unpadded program numbers P1, P2 and so on, H and L
    ''' lines with a space, G0 start lines carrying a T90 or T0 code, and G1 end lines, with every
    ''' coordinate times 10. It shares the .R01 extension with the other numbered export, so the
    ''' same base name replaces that file.
    ''' </summary>
    Public Sub TecnoMetal(ByVal lblchapa As String, ByVal V_Maquinas_Pasta As String, ByVal CodLote As String, ByVal NoUsedSheets As Integer, ByVal Chapa_Espessura As Integer, ByVal Chapa_CodChapa As String, Optional ByRef filename As String = "")
        Dim sheet As SheetInfo = Nothing
        Dim piece As Cut

        Dim i, j As Integer

        Dim j1 As Integer = lblchapa.IndexOf("/")
        Dim nuchapa As Integer = Int(lblchapa.Remove(j1)) - 1




        SaveFileDialog1.InitialDirectory = V_Maquinas_Pasta
        SaveFileDialog1.FileName = CodLote
        SaveFileDialog1.Filter = ""

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            i = 0
            Dim sw As New StreamWriter(SaveFileDialog1.FileName() & ".R01", False, System.Text.Encoding.ASCII)

            For i = 0 To NoUsedSheets - 1
                sheet = infoSheet(indexListaDeChapas(i))
                '//Definições da chapa
                Dim noCuts As Integer = sheet.getNoCuttings()
                Dim NewPosY As Integer = sheet.getEsbY
                Dim NewPosX As Integer = sheet.getEsbX

                sw.WriteLine("P" & (i + 1))
                sw.WriteLine("/ Exported by BrirobexGlass")
                sw.WriteLine("N1")
                sw.WriteLine("H " & ((sheet.getWidth + NewPosX) * 10))
                sw.WriteLine("L " & ((sheet.getLength + NewPosY) * 10))

                '//Definições das barras de acabamento da chapa
                If (NewPosY > 0) Then
                    sw.Write("G0X" + (NewPosY * 10).ToString + "Y" + "0T90")
                    sw.WriteLine()
                    sw.Write("G1X" + (NewPosY * 10).ToString + "Y" + ((sheet.getWidth + NewPosX) * 10).ToString)
                    sw.WriteLine()
                End If
                If (NewPosX > 0) Then
                    If (NewPosY > 0) Then
                        sw.Write("G0X" + ((NewPosY + 1) * 10).ToString + "Y" + (NewPosX * 10).ToString + "T0")
                    Else
                        sw.Write("G0X" + "0Y" + (NewPosX * 10).ToString + "T0")
                    End If
                    sw.WriteLine()
                    sw.Write("G1X" + (sheet.getLength * 10).ToString + "Y" + (NewPosX * 10).ToString)
                    sw.WriteLine()

                End If
                '//Definições dos cortes da chapa
                For j = 0 To noCuts - 1
                    piece = sheet.getCut(j)
                    Dim tes As String
                    ' A cut whose start and end share the same x is vertical and gets T90; every
                    ' other cut gets T0. For example, (1000,0)-(1000,2250) gets T90 and
                    ' (0,500)-(3210,500) gets T0.
                    If (piece.getTx.ToString = piece.getBx.ToString) Then
                        tes = "T90"
                    Else
                        tes = "T0"
                    End If

                    sw.Write("G0X" + ((piece.getTx + NewPosY) * 10).ToString + "Y" + ((piece.getTy + NewPosX) * 10).ToString + tes)
                    sw.WriteLine()
                    sw.Write("G1X" + ((piece.getBx + NewPosY) * 10).ToString + "Y" + ((piece.getBy + NewPosX) * 10).ToString)
                    sw.WriteLine()

                Next

                sw.WriteLine()
            Next
            sw.Close()
            filename = SaveFileDialog1.FileName()
            MsgBox("Optimização gravada com sucesso na Pasta : " + SaveFileDialog1.FileName())
        End If


    End Sub
#End Region
#Region "Bavelloni Syncro Save"
    ''' <summary>
    ''' Produces one of three outputs chosen by output. A blank value writes one CNC program for all
    ''' sheets to the chosen name plus .cut. "svg" writes a static preview per sheet to name_i.svg,
    ''' and "svga" an animated preview per sheet to name_i.animated.svg. The CNC text and both SVG
    ''' texts are built for every sheet, and only the requested one is written at the end. When the
    ''' DXF fields are set, pieces with a valid drawing add shape geometry and shape cut lists to
    ''' their sheet's program.
    ''' </summary>
    Public Sub Bavelloni_Syncro(ByVal lblchapa As String, ByVal V_Maquinas_Pasta As String, ByVal CodLote As String, ByVal NoUsedSheets As Integer, ByVal Chapa_Espessura As Integer, ByVal Chapa_CodChapa As String, Optional ByVal output As String = Nothing, Optional ByRef filename As String = "")
        Dim sw As StreamWriter = Nothing
        Dim sw_svg_list As List(Of StreamWriter) = Nothing
        Dim sw_svg_animated_list As List(Of StreamWriter) = Nothing

        Dim sheet As SheetInfo = Nothing
        Dim piece As Cut
        Dim lastPiece As Cut
        Dim i, j, z As Integer

        Dim newOffsetY As Integer = 0
        Dim newOffsetX As Integer = 0

        Dim sheetHasDxf As Boolean = False

        Dim UnsortedDxfShapes As Dictionary(Of Integer, DxfMachineDraw) = Nothing
        Dim SortedDxfShapes As Dictionary(Of Integer, DxfMachineDraw) = Nothing

        Dim dxfTempShape As Dictionary(Of String, DxfMachineDraw) = Nothing '// Dictionary que vai ter as dxfShapes disponiveis apenas o Pattern necessário 1 vez!
        Dim dxfParentDraw As DxfDraw = Nothing
        Dim dxfCurrentMachineDraw As DxfMachineDraw = Nothing '// Parent DxfDraw da Máquina
        Dim dxfCurrentPiece As Piece = Nothing

        Dim dwgPieceWidth, dwgPieceHeight, pedido_idx As Integer, pedido_cod_op, pedido_cod_linha As String

        '// Vars para contruir o CNC
        Dim varN1, varN2, varN3, varN4, varN5 As String
        varN1 = String.Empty
        varN2 = String.Empty
        varN3 = String.Empty
        varN4 = String.Empty
        varN5 = String.Empty


        '// Criar flags para o animated SVG
        Dim svgAnimatedCutPathList As List(Of String), svgAnimatedCutPathIdList As List(Of String)
        Dim svgAnimatedcutPathIdLast As String = Nothing

        Dim cnc As String = String.Empty

        ' A Nothing output is handled like a blank one, which selects the .cut file.
        If output Is Nothing Then
            output = ""
        End If

        SaveFileDialog1.InitialDirectory = V_Maquinas_Pasta
        SaveFileDialog1.FileName = CodLote
        SaveFileDialog1.Filter = ""

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Try

            '// Guarda CNC no formato .cut
            If output.Trim = "" Then
                ' If the file cannot be opened, the method shows an error and returns; the Finally
                ' below still runs.
                Try
                    '// Guarda File \ Inicializa Stream para ficheiro
                    sw = New StreamWriter(SaveFileDialog1.FileName & ".cut", False, System.Text.Encoding.ASCII)
                Catch ex As Exception
                    MsgBox("Erro ao abrir ficheiro de CNC para escrita!", MsgBoxStyle.Critical, "Erro")
                    Return
                End Try

                '// Guarda SVG num formato standard para ser visualizado ou usado num ficheiro HTML
            ElseIf output.Trim = "svg" Or output.Trim = "svga" Then

                i = 0

                If output.Trim = "svg" Then
                    sw_svg_list = New List(Of StreamWriter)
                Else
                    sw_svg_animated_list = New List(Of StreamWriter)
                End If


                ' All SVG writers are opened before any sheet is processed, one per used sheet,
                ' with list index i matching sheet i. If one fails, the Return still runs the
                ' Finally, which closes those already opened.
                Do While (i < NoUsedSheets)
                    '// Inicializa Stream para ficheiro SVG da Chapa...
                    Try
                        If output.Trim = "svg" Then
                            sw_svg_list.Add(New StreamWriter(SaveFileDialog1.FileName & "_" & CStr(i) & ".svg", False, System.Text.Encoding.ASCII))
                        Else
                            sw_svg_animated_list.Add(New StreamWriter(SaveFileDialog1.FileName & "_" & CStr(i) & ".animated.svg", False, System.Text.Encoding.ASCII))
                        End If
                    Catch ex As Exception
                        MsgBox("Erro ao abrir ficheiro de SVG para escrita!", MsgBoxStyle.Critical, "Erro")
                        Return
                    End Try
                    i += 1
                Loop

            End If


            i = 0

            svgAnimatedCutPathList = New List(Of String)
            svgAnimatedCutPathIdList = New List(Of String)

            ' Each pass builds sheet i's CNC block and both SVG strings; the two lists grow by one
            ' entry first, so index i is valid on the following lines.
            Do While (i < NoUsedSheets)

                '// Adiciona + 1 peça TYPE = 1
                svgAnimatedCutPathList.Add(String.Empty)
                svgAnimatedCutPathIdList.Add(String.Empty)

                sheet = infoSheet(indexListaDeChapas(i))

                '// Definir newOffsetY e newOffsetX
                newOffsetY = sheet.getEsbY
                newOffsetX = sheet.getEsbX

                ' The SVG canvas covers the sheet with its trims: length plus EsbY wide and width
                ' plus EsbX high.
                svgAnimatedCutPathList(i) = SVGHeader(sheet.getLength + newOffsetY, sheet.getWidth + newOffsetX)
                svgAnimatedCutPathIdList(i) = SVGHeader(sheet.getLength + newOffsetY, sheet.getWidth + newOffsetX)


                ' The DXF lookup runs only when all three DXF fields are set; otherwise
                ' sheetHasDxf keeps its initial False and the sheet gets only straight cuts.
                If ConfiguracoesHasDxf And DxfSqlConnection IsNot Nothing And DxfLogFilename IsNot Nothing Then

                    '// Reset Variaveis
                    sheetHasDxf = False
                    ' Cleared for every sheet, so shape numbering, the shape list and the sort all
                    ' start over on each sheet.
                    UnsortedDxfShapes = Nothing
                    SortedDxfShapes = Nothing
                    dxfTempShape = Nothing

                    ' Walks the placed pieces returned by getUsed, not the cut segments listed
                    ' further down.
                    For z = 0 To sheet.getNoPieces - 1
                        '// Retira PIECE
                        dxfCurrentPiece = sheet.getUsed(z)

                        '// Retira INFO da PIECE
                        dwgPieceWidth = dxfCurrentPiece.getBx - dxfCurrentPiece.getTx
                        dwgPieceHeight = dxfCurrentPiece.getBy - dxfCurrentPiece.getTy

                        '// Vai buscar o ID Externo do Pedido que causou o "CUT" da PIECE
                        pedido_idx = dxfCurrentPiece.getExternalID
                        pedido_cod_op = Lpedidos(pedido_idx).Cod_OP
                        pedido_cod_linha = Lpedidos(pedido_idx).Cod_Linha

                        '//***************************************************
                        '// Procura se existe DxfFile para a peça...
                        '//***************************************************

                        dxfParentDraw = New DxfDraw(pedido_cod_op, CInt(pedido_cod_linha), "FensaRia", DxfSqlConnection, DxfLogFilename, False, "DxfDraw", "DxfDrawDetail")

                        '// Chegou .dxf, processa!
                        If dxfParentDraw.IsValid Then
                            ' sheetHasDxf turns True on the first valid drawing of the sheet and
                            ' is cleared again for the next sheet. It decides every drawing
                            ' branch that follows for this sheet.
                            sheetHasDxf = True

                            If UnsortedDxfShapes Is Nothing Then
                                '// Guarda cada dxf a exportar num Dictionary, PARA ORDENAR
                                UnsortedDxfShapes = New Dictionary(Of Integer, DxfMachineDraw)
                                SortedDxfShapes = New Dictionary(Of Integer, DxfMachineDraw)

                                '// Lista para os shapes OK (Shape ID + Shape Pieces)
                                dxfTempShape = New Dictionary(Of String, DxfMachineDraw)
                            End If

                            dxfCurrentMachineDraw = New DxfMachineDraw("Bavelloni.Syncro#Num1040", dxfParentDraw, DxfLogFilename, False)

                            '// Axis Directions
                            dxfCurrentMachineDraw.AxisOriginTypeX = "C"c 'Center
                            dxfCurrentMachineDraw.AxisOriginTypeY = "M"c 'Middle

                            '// Axis Growth Direction
                            dxfCurrentMachineDraw.AxisGrowthX = 1
                            dxfCurrentMachineDraw.AxisGrowthY = 1

                            '// Shape Angle
                            dxfCurrentMachineDraw.OptimizationShapeAngle = 0

                            '// Piece In/Ext Indexes
                            dxfCurrentMachineDraw.OptimizationPieceInternalIndex = (dxfCurrentPiece.getDemandID)
                            dxfCurrentMachineDraw.OptimizationPieceExternalIndex = (dxfCurrentPiece.getExternalID)

                            '// Piece Position
                            dxfCurrentMachineDraw.OptimizationPiecePos = New RectangleD(dxfCurrentPiece.getTx + newOffsetY, dxfCurrentPiece.getTy + newOffsetX, dxfCurrentPiece.getBx + newOffsetY, dxfCurrentPiece.getBy + newOffsetX)

                            '// Peça rodada ?
                            dxfCurrentMachineDraw.R90Rotated = False
                            '//************************
                            '// Processa dwg da peça
                            '//************************

                            If ((dwgPieceWidth > dwgPieceHeight And dxfParentDraw.Width < dxfParentDraw.Height) Or (dwgPieceWidth < dwgPieceHeight And dxfParentDraw.Width > dxfParentDraw.Height)) Then
                                dxfCurrentMachineDraw.R90Rotated = True
                            End If

                            ' Runs after every setting above is in place, and UUID is read only
                            ' after this call.
                            dxfCurrentMachineDraw.ProcessDxfFileFinal()


                            ' Drawings with the same UUID share one shape number. The first one
                            ' seen gets Count + 1 (1, 2, 3 and so on) and is kept in dxfTempShape
                            ' as the copy whose geometry is written once; later ones reuse its
                            ' number.
                            If Not dxfTempShape.ContainsKey(dxfCurrentMachineDraw.UUID) Then
                                dxfCurrentMachineDraw.OptimizationShapeNr = CType(dxfTempShape.Count + 1, Short)
                                dxfTempShape.Add(dxfCurrentMachineDraw.UUID, dxfCurrentMachineDraw)
                            Else
                                dxfCurrentMachineDraw.OptimizationShapeNr = dxfTempShape(dxfCurrentMachineDraw.UUID).OptimizationShapeNr
                            End If

                            UnsortedDxfShapes.Add(dxfCurrentMachineDraw.OptimizationPieceInternalIndex, dxfCurrentMachineDraw)
                        End If
                    Next

                    If sheetHasDxf Then
                        ' Orders the sheet's shapes by the distance of their centres from the
                        ' origin, farthest first.
                        SortedDxfShapes = SortDxfShapes(UnsortedDxfShapes, "D"c)
                    End If
                End If

                '// CNC HEADER
                varN1 = "N1(" + CodLote.PadLeft(8, "0"c) + (i + 1).ToString.PadLeft(4, "_"c) + ")"
                ' E30000 is the full length times 10, padded to 5 digits. E30001 (full width) and
                ' E30002 (thickness) are not scaled and are padded to 4. Length 3210, width 2250
                ' and thickness 4 with no trims give E30000=32100, E30001=2250 and E30002=0004.
                varN2 = "N2E30000=" & ((sheet.getLength + newOffsetY) * 10).ToString.PadLeft(5, "0"c) + "E30001=" & (sheet.getWidth + newOffsetX).ToString.PadLeft(4, "0"c) + "E30002=" & Chapa_Espessura.ToString.PadLeft(4, "0"c)
                '(N4 = E - 30004 inicia a contagem do número de peça, E - 20002 = 1 partir a chapa com a serra)
                varN3 = "N3E30003=0001E30005=0000"
                varN4 = "N4E30004=0" + StrDup(12, " ")
                ' The sheet code is padded with spaces to 16 characters but never cut, unlike the
                ' .opt export, which truncates it at 16.
                varN5 = "N5(" + Chapa_CodChapa.PadRight(16, " "c) + ")"

                ' Each sheet program opens with % and its 1-based number; all sheets are appended
                ' to the one cnc string written at the end.
                cnc &= "%" & CStr(i + 1) + Environment.NewLine
                cnc &= varN1 + Environment.NewLine
                cnc &= varN2 + Environment.NewLine
                cnc &= varN3 + Environment.NewLine
                cnc &= varN4 + Environment.NewLine
                cnc &= varN5 + Environment.NewLine
                cnc &= "(NUM 1040)" + Environment.NewLine
                cnc &= "E10028=0" + Environment.NewLine
                cnc &= "G77H9100" + Environment.NewLine
                cnc &= "M96" + Environment.NewLine

                '// SE TIVER GEOMETRIAS DXF ANTES DE COMEÇAR A FAZER CORTES, que teja puxadas também nas outras chapas
                If sheetHasDxf Then
                    '// MUDANÇA DE REFERENCIA DE CORTES PARA SER UM OUTRO DESENHO
                    cnc &= "G77N" & CStr(10 + dxfTempShape.Count * 2) & "N" & CStr(12 + dxfTempShape.Count * 2) & Environment.NewLine
                Else
                    cnc &= "G77N10N12" + Environment.NewLine
                End If

                cnc &= "G79E20002=0N6" + Environment.NewLine
                cnc &= "E30004=E30004+1" + Environment.NewLine
                cnc &= "G76N4N4" + Environment.NewLine

                cnc &= "N6G77H9101" + Environment.NewLine
                cnc &= "M02" + Environment.NewLine
                ' Shape output sits between M02 and the cut block. First comes the change of shape
                ' reference from the first sorted shape, the one farthest from the origin. Then
                ' comes the geometry of each distinct shape, once each, in the order the shapes
                ' were first seen.
                If sheetHasDxf Then
                    Dim DxfShape As DxfMachineDraw = Nothing
                    cnc &= SortedDxfShapes.First().Value.ToCNC("ChangeOfShapeReference", Nothing)
                    For Each DxfShape In dxfTempShape.Values
                        cnc &= DxfShape.ToCNC("ShapeGeometry", Nothing)
                    Next
                End If

                If sheetHasDxf Then
                    '//********************************************************************
                    '//-----------------EXISTE DXF ------------------
                    '//********************************************************************

                    cnc &= "N" & CStr(10 + dxfTempShape.Count * 2) & Environment.NewLine
                Else
                    '//********************************************************************
                    '//-----------------NÃO EXISTE DXF -------------------
                    '//********************************************************************
                    cnc &= "N10" + Environment.NewLine
                End If

                cnc &= "G53" + Environment.NewLine
                cnc &= "L918=0" + Environment.NewLine
                ' The first cut is always the vertical trim at x = EsbY from y = 0 to the full
                ' height, even when EsbY is 0; the other exports skip a zero trim.
                cnc &= "L6=" & newOffsetY.ToString & ".0" + "L7=0.0" + "L8=90" + "L13=" & newOffsetY.ToString & ".0" + "L14=" & (sheet.getWidth + newOffsetX).ToString & ".0" + "G77H9030" & Environment.NewLine

                '// SVG Cut (Horizontal)
                svgAnimatedCutPathList(i) &= SVGLineShapeBuild(newOffsetY, 0, newOffsetY, sheet.getWidth + newOffsetX)
                ' The animation chain restarts on every sheet, so the first line of each animated
                ' SVG begins at 2 s.
                svgAnimatedcutPathIdLast = Nothing
                svgAnimatedCutPathIdList(i) &= SVGLineAnimatedShapeBuild(newOffsetY, 0, newOffsetY, sheet.getWidth + newOffsetX, "y", 2, "A", svgAnimatedcutPathIdLast)

                ' lastPiece holds the end point the previous cut reached; it starts at the top end
                ' of the trim line just written.
                lastPiece = New Cut(newOffsetY, 0, newOffsetY, sheet.getWidth + newOffsetX, 0)

                For j = 0 To sheet.getNoCuttings() - 1
                    Dim tempTx, tempTy, temBx, tempBy As Integer
                    tempTx = 0
                    tempTy = 0
                    temBx = 0
                    tempBy = 0

                    piece = sheet.getCut(j)
                    tempTx = piece.getTx
                    tempTy = piece.getTy
                    temBx = piece.getBx
                    tempBy = piece.getBy

                    ' Chooses the cut direction: when the segment's end is closer to the previous
                    ' end point than its start is, start and end are swapped. With no trims, after
                    ' the trim ending at (0,2250), a cut from (1000,0) to (1000,2250) has its
                    ' start about 2462 away and its end 1000 away, so it is written from
                    ' (1000,2250) to (1000,0).
                    If Not IsNothing(lastPiece) Then
                        Dim lastPieceHipotinusa As Decimal = Math.Sqrt((lastPiece.getBx - tempTx) ^ 2 + (lastPiece.getBy - tempTy) ^ 2)
                        Dim newfirstPieceHipotinusa As Decimal = Math.Sqrt((lastPiece.getBx - temBx) ^ 2 + (lastPiece.getBy - tempBy) ^ 2)

                        If newfirstPieceHipotinusa < lastPieceHipotinusa Then
                            tempTx = piece.getBx
                            tempTy = piece.getBy
                            temBx = piece.getTx
                            tempBy = piece.getTy
                        End If
                    End If

                    cnc &= "L6=" & (tempTx + newOffsetY).ToString & ".0"
                    cnc &= "L7=" & (tempTy + newOffsetX).ToString & ".0"
                    ' L8 comes from the unswapped segment: 90 when both ends share x, otherwise 0,
                    ' so swapping the direction never changes it.
                    If piece.getTx().ToString = piece.getBx().ToString Then
                        cnc &= "L8=90"
                    Else
                        cnc &= "L8=0"
                    End If


                    cnc &= "L13=" & (temBx + newOffsetY).ToString & ".0"
                    cnc &= "L14=" & (tempBy + newOffsetX).ToString & ".0G77H9030"

                    cnc &= Environment.NewLine

                    '// SVG Cut (Vertical)
                    svgAnimatedCutPathList(i) &= SVGLineShapeBuild(tempTx + newOffsetY, tempTy + newOffsetX, temBx + newOffsetY, tempBy + newOffsetX)
                    svgAnimatedCutPathIdList(i) &= SVGLineAnimatedShapeBuild(tempTx + newOffsetY, tempTy + newOffsetX, temBx + newOffsetY, tempBy + newOffsetX, "xy", 2, CStr(j), svgAnimatedcutPathIdLast)

                    ' Stored as nesting coordinates without the trims; this end point is the
                    ' reference for the next cut's distance test.
                    lastPiece = New Cut(tempTx, tempTy, temBx, tempBy, piece.getThickness())
                Next


                '// Barra inferior
                cnc &= "L6=" & (sheet.getLength + newOffsetY).ToString & ".0" + "L7=" & newOffsetX.ToString & ".0" + "L8=0" + "L13=" & (0 + newOffsetY).ToString & ".0" + "L14=" & newOffsetX.ToString & ".0" + "G77H9030" & Environment.NewLine

                ' SVG Cut (Horizontal)
                svgAnimatedCutPathList(i) &= SVGLineShapeBuild(sheet.getLength + newOffsetY, newOffsetX, newOffsetY, newOffsetX)
                svgAnimatedCutPathIdList(i) &= SVGLineAnimatedShapeBuild(sheet.getLength + newOffsetY, newOffsetX, newOffsetY, newOffsetX, "x", 2, "Z", svgAnimatedcutPathIdLast)


                '// SE TIVER GEOMETRIAS DXF DEPOIS DE CORTES, que terão que ser puxadas depois de os fazer!
                If sheetHasDxf Then
                    Dim DxfShape As DxfMachineDraw = Nothing
                    For Each DxfShape In SortedDxfShapes.Values
                        cnc &= DxfShape.ToCNC("ShapeListOfCuts", Nothing)

                        '//******************************************************
                        '// SVG generation
                        '//******************************************************
                        svgAnimatedCutPathList(i) &= DxfShape.ToSVG(False, False, Nothing)
                        svgAnimatedCutPathIdList(i) &= DxfShape.ToSVG(False, True, svgAnimatedcutPathIdLast)

                        ' Keeps the animation chain going: the id of the shape's last detail
                        ' becomes the predecessor of the next animation. Dots and commas become
                        ' underscores because SMIL begin values have the form id.end, and a dot
                        ' inside the id would break that reference. Detail types outside L, P, C
                        ' and A leave the previous id in place.
                        Select Case DxfShape.DxfMachineDrawDetailList.Last.Type
                            Case "L"c '// ShapeID is for lines...
                                svgAnimatedcutPathIdLast = "Ls_" & DxfShape.OptimizationUUID & "_" & DxfShape.DxfMachineDrawDetailList.Last.Id.ToString.Replace(".", "_").Replace(",", "_")
                            Case "P"c
                                svgAnimatedcutPathIdLast = "Ls_" & DxfShape.OptimizationUUID & "_" & DxfShape.DxfMachineDrawDetailList.Last.DxfDrawDetailPolylineList.Last.Id.ToString.Replace(".", "_").Replace(",", "_")
                            Case "C"c
                                svgAnimatedcutPathIdLast = "Cs_" & DxfShape.OptimizationUUID & "_" & DxfShape.DxfMachineDrawDetailList.Last.Id.ToString.Replace(".", "_").Replace(",", "_")
                            Case "A"c
                                svgAnimatedcutPathIdLast = "A2s_" & DxfShape.OptimizationUUID & "_" & DxfShape.DxfMachineDrawDetailList.Last.Id.ToString.Replace(".", "_").Replace(",", "_")
                        End Select

                    Next
                End If

                If sheetHasDxf Then
                    '//********************************************************************
                    '//-----------------EXISTE DXF------------------
                    '//********************************************************************
                    cnc &= "N" & CStr(12 + dxfTempShape.Count * 2) & Environment.NewLine
                Else
                    '//********************************************************************
                    '//-----------------NÃO EXISTE DXF -------------------
                    '//********************************************************************
                    cnc &= "N12" + Environment.NewLine
                End If

                svgAnimatedCutPathList(i) &= SVGFooter()
                svgAnimatedCutPathIdList(i) &= SVGFooter()

                i += 1
            Loop

            ' Character 19 is written once, after the last sheet, to close the whole program.
            cnc &= Chr(19) & Environment.NewLine

            ' Only the requested output is written; the texts built for the other two are
            ' discarded.
            If output.Trim = "svg" Or output.Trim = "svga" Then
                i = 0

                Do While (i < NoUsedSheets)
                    '// Guarda SVG
                    If output.Trim = "svg" Then
                        sw_svg_list(i).Write(svgAnimatedCutPathList(i))
                        sw_svg_list(i).Close()
                    ElseIf output.Trim = "svga" Then
                        sw_svg_animated_list(i).Write(svgAnimatedCutPathIdList(i))
                        sw_svg_animated_list(i).Close()
                    End If

                    i += 1
                Loop
            Else
                '// Guarda CNC Final
                sw.Write(cnc)
                sw.Close()

            End If

            filename = SaveFileDialog1.FileName() & ".cut"
            MsgBox("Optimização gravada com sucesso na Pasta : " + SaveFileDialog1.FileName())
            Finally
                ' Writers still open when building fails are closed here too.
                If sw IsNot Nothing Then sw.Close()
                If sw_svg_list IsNot Nothing Then sw_svg_list.ForEach(Sub(w) w.Close())
                If sw_svg_animated_list IsNot Nothing Then sw_svg_animated_list.ForEach(Sub(w) w.Close())
            End Try
        End If
    End Sub
#End Region
#Region "Bavelloni Revolution Save"
    ''' <summary>
    ''' Writes the chosen name plus .opt with one numbered program per sheet, in the same labelled
    ''' block layout as the .cut file. It has no DXF shapes and does not reorder cut directions. The
    ''' header fields are padded by loops. The vertical trim is written before the cuts and the
    ''' bottom bar after them, each only when its trim is positive.
    ''' </summary>
    Public Sub Bavelloni_REV372PR(ByVal lblchapa As String, ByVal V_Maquinas_Pasta As String, ByVal CodLote As String, ByVal NoUsedSheets As Integer, ByVal Chapa_Espessura As Integer, ByVal Chapa_CodChapa As String, Optional ByRef filename As String = "")
        Dim sheet As SheetInfo = Nothing
        Dim piece As Cut
        Dim i, j As Integer
        Dim nuchapa As Integer

        Dim j1 As Integer = lblchapa.IndexOf("/")
        nuchapa = Int(lblchapa.Remove(j1)) - 1

        SaveFileDialog1.InitialDirectory = V_Maquinas_Pasta
        SaveFileDialog1.FileName = CodLote
        SaveFileDialog1.Filter = ""

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            '//***************************************************
            '// Inicializa Stream para ficheiro ...
            '//***************************************************
            i = 0
            Dim sw As New StreamWriter(SaveFileDialog1.FileName() & ".opt", False, System.Text.Encoding.ASCII)
            For i = 0 To NoUsedSheets - 1
                sheet = infoSheet(indexListaDeChapas(i))
                '//Definições da chapa
                Dim noCuts As Integer = sheet.getNoCuttings()
                Dim NewPosY As Integer = sheet.getEsbY
                Dim NewPosX As Integer = sheet.getEsbX

                sw.WriteLine("%" + (i + 1).ToString())

                'Quadro amarelo

                Dim Var_CodLote As String
                Dim Var_Numero As String
                Dim Var_CodChapa As String
                Dim Var_Esp As String = ""
                Var_Numero = ""
                Var_CodLote = ""
                Var_CodChapa = ""

                ' Pads CodLote with leading zeros to 8 characters: the loop runs 8 minus the
                ' length times, so "123" gets five zeros and becomes "00000123"; a code of 8 or
                ' more characters is left as it is.
                For j = CodLote.Length To 7
                    Var_CodLote = Var_CodLote & "0"
                Next
                Var_CodLote = Var_CodLote & CodLote

                ' Same padding with underscores to 4 characters for the sheet number: sheet 1
                ' gives "___1" and sheet 12 gives "__12".
                For j = (i + 1).ToString().Length To 3
                    Var_Numero = Var_Numero & "_"
                Next
                Var_Numero = Var_Numero & i + 1

                sw.WriteLine("N1(" & Var_CodLote & Var_Numero & ")")

                ' Thickness is padded with zeros to 4 digits, so 4 becomes "0004"; unlike the .cut
                ' export, E30000 and E30001 are not padded here.
                For j = Chapa_Espessura.ToString().Length To 3
                    Var_Esp = Var_Esp & "0"
                Next
                Var_Esp = Var_Esp & Chapa_Espessura
                sw.WriteLine("N2" & "E30000=" & ((sheet.getLength + NewPosY) * 10).ToString + "E30001=" & (sheet.getWidth + NewPosX).ToString + "E30002=" & Var_Esp & "")
                sw.WriteLine("N3E30003=0001E30005=0000")
                sw.WriteLine("N4E30004=0")
                Dim Var_Codigo As String = ""

                ' The sheet code is always exactly 16 characters: shorter codes are padded with
                ' spaces and longer ones are cut to their first 16.
                If (Chapa_CodChapa.Length < 16) Then
                    Var_Codigo = Chapa_CodChapa

                    For j = Chapa_CodChapa.Length To 15
                        Var_Codigo = Var_Codigo & " "
                    Next
                Else
                    Var_Codigo = Chapa_CodChapa.Substring(0, 16)
                End If

                sw.WriteLine("N5(" & Var_Codigo & ")")
                sw.WriteLine("(NUM SYNCRO)")
                sw.WriteLine("E10028=0")
                sw.WriteLine("G77H9100")
                sw.WriteLine("M96")
                sw.WriteLine("G77N10N12")
                sw.WriteLine("G79E20002=0N6")
                sw.WriteLine("E30004=E30004+1")
                sw.WriteLine("G76N4N4")
                sw.WriteLine("N6G77H9101")
                sw.WriteLine("M02")
                sw.WriteLine("N10")
                sw.WriteLine("G59XL170YL171CL172")
                sw.WriteLine("EDL172")
                sw.WriteLine("L918=0")

                If (NewPosY > 0) Then
                    sw.WriteLine("L6=" + NewPosY.ToString + ".0" + "L7=0.0" + "L8=90" + "L13=" & NewPosY.ToString & ".0" + "L14=" & (sheet.getWidth + NewPosX).ToString & ".0" + "G77H9030")
                End If


                '//Definições dos cortes da chapa
                For j = 0 To noCuts - 1
                    piece = sheet.getCut(j)

                    sw.Write("L6=" + (piece.getTx + NewPosY).ToString + ".0")
                    sw.Write("L7=" + (piece.getTy + NewPosX).ToString + ".0")


                    ' Same L8 rule as in the .cut export: 90 for a cut whose ends share x,
                    ' otherwise 0.
                    If piece.getTx().ToString = piece.getBx().ToString Then
                        sw.Write("L8=90")
                    Else
                        sw.Write("L8=0")
                    End If

                    sw.Write("L13=" + (piece.getBx + NewPosY).ToString + ".0")
                    sw.Write("L14=" + (piece.getBy + NewPosX).ToString + ".0" + "G77H9030")
                    sw.WriteLine()
                Next

                '// Chapa (2ªBarra)
                If (NewPosX > 0) Then
                    sw.WriteLine("L6=" + (0 + NewPosY).ToString + ".0" + "L7=" + NewPosX.ToString + ".0" + "L8=0" + "L13=" + (sheet.getLength + NewPosY).ToString + ".0" + "L14=" + NewPosX.ToString + ".0" + "G77H9030")
                End If


                sw.WriteLine("ED0")


                sw.WriteLine("G59XYC")
                sw.WriteLine("N12")

                sw.WriteLine(" ")
            Next
            sw.Close()
            filename = SaveFileDialog1.FileName()
            MsgBox("Optimização gravada com sucesso na Pasta : " + SaveFileDialog1.FileName())
        End If
    End Sub
#End Region
#Region "Intermac Save"
    ''' <summary>
    ''' Writes a .CNI file with the same structure as the .OPT export. It uses the section names
    ''' [Header], [Signature] and [Pattern], three decimals on every coordinate, a numeric date, and
    ''' the Versao text in the Creator line. The CNC parsing and the trim and cut segments follow
    ''' the .OPT export step for step.
    ''' </summary>
    Public Sub Intermac_Intermac(ByVal lblchapa As String, ByVal V_Maquinas_Pasta As String, ByVal CodLote As String, ByVal NoUsedSheets As Integer, ByVal Chapa_Espessura As Integer, ByVal Chapa_CodChapa As String, ByVal Descricao_Vidro As String, ByVal LowE As Boolean, ByVal Versao As String, Optional ByRef filename As String = "")
        Dim sheet As SheetInfo = Nothing
        Dim piece As Cut

        Dim i, j As Integer

        Dim j1 As Integer = lblchapa.IndexOf("/")
        Dim nuchapa As Integer = Int(lblchapa.Remove(j1)) - 1




        SaveFileDialog1.InitialDirectory = V_Maquinas_Pasta
        SaveFileDialog1.FileName = CodLote
        SaveFileDialog1.Filter = "Ficheiro de Optimização|*.CNI"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            i = 0
            Dim sw As New StreamWriter(SaveFileDialog1.FileName(), False, System.Text.Encoding.ASCII)

            sw.WriteLine("[Header]")
            sw.WriteLine("OTDCutVersion=2.10")
            sw.WriteLine("Dimension=mm")


            '// Check year
            Dim dyear As String = DateTime.Now.Year.ToString
            If (dyear.Length = 1) Then
                '// add 0 in the year
                dyear = "0" & dyear
            End If

            '// Check month
            Dim dmonth As String = DateTime.Now.Month.ToString
            If (dmonth.Length = 1) Then
                '// add 0 in the month
                dmonth = "0" & dmonth
            End If

            '// Check day
            Dim dday As String = DateTime.Now.Day.ToString
            If (dday.Length = 1) Then
                '// add 0 in the day
                dday = "0" & dday
            End If

            '// Check hour
            Dim dhour As String = DateTime.Now.Hour.ToString
            If (dhour.Length = 1) Then
                '// add 0 in the hour
                dhour = "0" & dhour
            End If

            '// Check minute
            Dim dminute As String = DateTime.Now.Minute.ToString
            If (dminute.Length = 1) Then
                '// add 0 in the minute
                dminute = "0" & dminute
            End If

            '// Check second
            Dim dsecond As String = DateTime.Now.Second.ToString
            If (dsecond.Length = 1) Then
                '// add 0 in the second
                dsecond = "0" & dsecond
            End If

            Dim dtime As String = dyear & "/" & dmonth & "/" & dday & ", " & dhour & ":" & dminute & ":" & dsecond
            sw.WriteLine("Date=" + dtime)
            sw.WriteLine()
            sw.WriteLine("[Signature]")
            sw.WriteLine("Creator=BrirobexGlass, " + Versao)
            sw.WriteLine()
            For i = 0 To NoUsedSheets - 1
                sheet = infoSheet(indexListaDeChapas(i))
                '//Definições da chapa
                Dim noCuts As Integer = sheet.getNoCuttings()
                Dim NewPosY As Integer = sheet.getEsbY
                Dim NewPosX As Integer = sheet.getEsbX
                Dim len As Integer = NewPosY + sheet.getLength()
                Dim width As Integer = NewPosX + sheet.getWidth()

                sw.WriteLine("[Pattern]")
                sw.WriteLine("GlassID=" + Chapa_CodChapa)
                sw.WriteLine("GlassDescription=" + Descricao_Vidro)
                sw.WriteLine("GlassThickness=" & Chapa_Espessura & ".000")
                sw.WriteLine("GlassStructured=0")
                Dim Var_LowE As String = ""

                If (LowE = True) Then
                    Var_LowE = "1"
                Else
                    Var_LowE = "0"
                End If

                sw.WriteLine("GlassCoated=" + Var_LowE)
                sw.WriteLine("Pieces=1")
                sw.WriteLine("Width=" + CStr(len) + ".000")
                sw.WriteLine("Height=" + CStr(width) + ".000")
                sw.WriteLine("TrimLeft=" + CStr(NewPosY) + ".000")
                sw.WriteLine("TrimBottom=" + CStr(NewPosX) + ".000")

                ' Same rewriting and token split as the .OPT export; the shared CNC_Dados buffers
                ' are overwritten for every sheet.
                Dim V_Cnc As String = sheet.getCNC().Replace("V", "").Replace("N", "").Replace("L0C", " X ").Replace("L1C", " Y ").Replace("L2C", " Z ").Replace("L3C", " W ").Replace("L4C", " V ").Replace("L5C", " A ")
                Dim PosEspaco, Ix As Integer
                Dim SomaLinhas_Aux, ValCnc As Integer

                Dim cnc As String = ""
                SomaLinhas_Aux = 0

                V_Cnc = V_Cnc.Trim
                Dim V_CncPath = ""
                Dim CncRota As Integer = 0
                For Ix = 0 To V_Cnc.Length - 1
                    '// ********************************************
                    '// Retira o Bloco
                    '// ********************************************
                    PosEspaco = V_Cnc.IndexOf(" ")
                    If PosEspaco < 0 Then PosEspaco = V_Cnc.Length
                    Dim bloco As String = V_Cnc.Substring(0, PosEspaco)

                    If IsNumeric(V_Cnc.Substring(0, PosEspaco)) Then
                        ValCnc = CInt(V_Cnc.Substring(0, PosEspaco))
                        CNC_Dados_Numeric(SomaLinhas_Aux).medida = ValCnc
                        bloco = ValCnc
                        CNC_Dados(SomaLinhas_Aux).medida = bloco
                        V_CncPath &= CNC_Dados(SomaLinhas_Aux).medida
                        SomaLinhas_Aux = SomaLinhas_Aux + 1
                    Else
                        CNC_Dados(SomaLinhas_Aux).Var = bloco
                        CNC_Dados_Numeric(SomaLinhas_Aux).Var = bloco
                        V_CncPath &= CNC_Dados(SomaLinhas_Aux).Var
                        CncRota += 1
                    End If
                    cnc &= bloco
                    V_Cnc = V_Cnc.Remove(0, PosEspaco)
                    V_Cnc = V_Cnc.Trim
                Next
                '// ********************************************
                '// Varre todo o CNC
                '// ********************************************
                Dim Z As Integer
                For Z = 0 To SomaLinhas_Aux - 1
                    Dim zdestino As String = ""
                    Select Case CNC_Dados(Z).Var

                        Case "X"
                            zdestino = ""
                        Case "Y"
                            zdestino = "  "
                        Case "Z"
                            zdestino = "    "
                        Case "W"
                            zdestino = "      "
                        Case "V"
                            zdestino = "        "
                        Case "A"
                            zdestino = "          "
                    End Select


                    sw.WriteLine(zdestino + CNC_Dados(Z).Var + "=" + CNC_Dados(Z).medida + ".000")
                Next
                sw.WriteLine()
                sw.WriteLine("[Cuttings]")

                '//Definições das barras de acabamento da chapa
                If (NewPosY > 0) Then
                    sw.WriteLine("x=" + NewPosY.ToString + ".000 y=1.000 X=" + NewPosY.ToString + ".000 Y=" + (sheet.getWidth + NewPosX - 1).ToString + ".000")
                End If
                If (NewPosX > 0) Then
                    If (NewPosY > 0) Then
                        sw.WriteLine("x=" + (NewPosY + 1).ToString + ".000 y=" + NewPosX.ToString + ".000 X=" + sheet.getLength.ToString + ".000 Y=" + NewPosX.ToString + ".000")
                    Else
                        sw.WriteLine("x=1.000 y=" + NewPosX.ToString + ".000 X=" + sheet.getLength.ToString + ".000 Y=" + NewPosX.ToString + ".000")
                    End If
                End If

                '//Definições dos cortes da chapa
                For j = 0 To noCuts - 1
                    piece = sheet.getCut(j)
                    sw.WriteLine("x=" + (piece.getTx + NewPosY).ToString + ".000 y=" + (piece.getTy + NewPosX).ToString + ".000 X=" + (piece.getBx + NewPosY).ToString + ".000 Y=" + (piece.getBy + NewPosX).ToString + ".000")
                Next
            Next
            sw.Close()
            filename = SaveFileDialog1.FileName()
            MsgBox("Optimização gravada com sucesso na Pasta : " + SaveFileDialog1.FileName())
        End If

    End Sub
#End Region
#Region "Separa CNC Bottero Modulinea 98"
    ''' <summary>
    ''' Default property, called as instance(text). It rewrites a CNC string into compact text in
    ''' which each axis letter is followed by its value times 10 in hexadecimal. It stores the
    ''' result in txtcnc and NossoCnc, and counts letter tokens in NoCuttings_CNC. Unlike the
    ''' exports, L4C and L5C become Q and R here.
    ''' </summary>
    Default Public ReadOnly Property SepararCnc_Bottero_Modulinea_98(ByVal ValCnc As String)
        Get
            Dim PosEspaco, Ix As Integer
            Dim SomaLinhas, ValCnc_Aux As Integer
            '// ********************************************
            '// Vai Retirar Caracteres Chatos do CNC...
            '// ********************************************
            ValCnc = ValCnc.Replace("V", "")
            ValCnc = ValCnc.Replace("N", "")
            ValCnc = ValCnc.Replace("L0C", " X ") ' Converte o L0 para X
            ValCnc = ValCnc.Replace("L1C", " Y ") ' Converte o L1 para Y
            ValCnc = ValCnc.Replace("L2C", " Z ") ' Converte o L2 para Z
            ValCnc = ValCnc.Replace("L3C", " W ") ' Converte o L3 para W
            ValCnc = ValCnc.Replace("L4C", " Q ") ' Converte o L4 para Q
            ValCnc = ValCnc.Replace("L5C", " R ") ' Converte o L5 para R

            '// ********************************************
            '// Vai Separar As linhas do CNC...
            '// ********************************************
            Dim V_Cnc As String = ValCnc
            Dim TemEspaco As Boolean = True
            Dim SomaLinhas_Aux As Integer = 0
            ' txtcnc and NoCuttings_CNC restart on each call, while the CNC_Dados buffers are
            ' overwritten from slot 0.
            txtcnc = ""
            V_Cnc = V_Cnc.Trim
            Dim V_CncPath = "" ' Guarda o Novo CNC
            SomaLinhas_Aux = 0
            NoCuttings_CNC = 0

            For Ix = 0 To V_Cnc.Length - 1
                '// ********************************************
                '// Retira o Bloco
                '// ********************************************
                PosEspaco = V_Cnc.IndexOf(" ")
                ' The last token has no space after it; that pass records it and leaves through
                ' Ditroca, so the result is complete as soon as the final token is handled.
                If PosEspaco < 0 Then
                    PosEspaco = V_Cnc.Length
                    TemEspaco = False
                End If
                Dim bloco As String = V_Cnc.Substring(0, PosEspaco)

                If IsNumeric(V_Cnc.Substring(0, PosEspaco)) Then
                    ValCnc_Aux = CInt(V_Cnc.Substring(0, PosEspaco))
                    ValCnc_Aux = ValCnc_Aux * 10
                    CNC_Dados_Numeric(SomaLinhas_Aux).medida = ValCnc_Aux
                    ' Hex gives upper-case digits with no prefix and no padding; CNC_Dados_Numeric
                    ' keeps the decimal value.
                    bloco = Hex(ValCnc_Aux)
                    CNC_Dados(SomaLinhas_Aux).medida = bloco
                    V_CncPath &= CNC_Dados(SomaLinhas_Aux).medida
                    SomaLinhas_Aux = SomaLinhas_Aux + 1
                Else
                    CNC_Dados(SomaLinhas_Aux).Var = bloco
                    CNC_Dados_Numeric(SomaLinhas_Aux).Var = bloco

                    V_CncPath &= CNC_Dados(SomaLinhas_Aux).Var
                    NoCuttings_CNC += 1
                End If
                txtcnc &= bloco
                If Not TemEspaco Then
                    NossoCnc = txtcnc
                    SomaLinhas = Ix / 2
                    GoTo Ditroca
                End If
                V_Cnc = V_Cnc.Remove(0, PosEspaco)
                V_Cnc = V_Cnc.Trim
            Next
            '// ********************************************
            '// Varre todo o CNC
            '// ********************************************
            SomaLinhas = Ix / 2
            ' Reached only when the loop ends without a final token, as with an empty input;
            ' NossoCnc then still holds the previous call's result.
            Return NossoCnc
Ditroca:
            Return NossoCnc
        End Get
    End Property

    ''' <summary>
    ''' One letter/value pair of a parsed CNC string: Var is the axis letter and medida the value in
    ''' its written form.
    ''' </summary>
    Public Structure Estrutura_Cnc
        Dim Var As String
        Dim medida As String
        Dim P_Molde As String

    End Structure


    ''' <summary>
    ''' Same layout as Estrutura_Cnc; the parsers put the decimal value here (times 10 in the
    ''' default property), while Estrutura_Cnc gets the form that is written out.
    ''' </summary>
    Public Structure Estrutura_Cnc2
        Dim Var As String
        Dim medida As String
        Dim P_Molde As String

    End Structure
#End Region
#Region "Tamanho Array"
    ''' <summary>
    ''' ReDim without Preserve discards every current order; the new array has numero + 1 entries,
    ''' indices 0 to numero, which must cover every external ID the nesting assigns.
    ''' </summary>
    Public Function ReDim_Pedidos(ByVal numero As Integer) As Boolean
        ReDim Lpedidos(numero)
    End Function
#End Region
#Region "Ordenar DXF"
    ''' <summary>
    ''' Selection sort by the distance of each shape's OptimizationPieceCenterPos from (0,0). Each
    ''' round scans the shapes not yet taken and moves the farthest ("D") or the nearest ("A") into
    ''' a new dictionary under its original key, so n shapes take n rounds of n checks. The
    ''' resulting order lives in the insertion order of the returned dictionary, which the caller
    ''' reads through First() and For Each.
    ''' </summary>
    Public Function SortDxfShapes(ByVal dxfUnsortedShapes As Dictionary(Of Integer, DxfMachineDraw), ByVal order As Char) As Object
        Dim dxfSortedShapes As New Dictionary(Of Integer, DxfMachineDraw)
        Dim usedIndexes As New List(Of Integer)

        For n As Integer = 0 To dxfUnsortedShapes.Count - 1
            Dim bestIndex As Integer = -1
            ' Starting from the opposite extreme makes the first untaken shape always qualify in
            ' each round.
            Dim bestDistance As Decimal = CDec(IIf(order = "D"c, Decimal.MinValue, Decimal.MaxValue))

            For k As Integer = 0 To dxfUnsortedShapes.Count - 1
                If Not usedIndexes.Contains(k) Then
                    Dim distance As Decimal = CDec(Math.Sqrt((Convert.ToDouble(dxfUnsortedShapes(dxfUnsortedShapes.Keys.ElementAtOrDefault(k)).OptimizationPieceCenterPos.X) - 0) ^ 2 + (Convert.ToDouble(dxfUnsortedShapes(dxfUnsortedShapes.Keys.ElementAtOrDefault(k)).OptimizationPieceCenterPos.Y) - 0) ^ 2))

                    ' And binds tighter than Or, so this reads (A and nearer-or-equal) or (D and
                    ' farther-or-equal). Ties go to the later shape; centres at distances 100, 500
                    ' and 300 sorted with "D" come out as 500, 300, 100.
                    If order = "A" And distance <= bestDistance Or order = "D" And distance >= bestDistance Then
                        bestDistance = distance
                        bestIndex = k
                    End If
                End If
            Next

            dxfSortedShapes.Add(dxfUnsortedShapes.Keys.ElementAtOrDefault(bestIndex), dxfUnsortedShapes(dxfUnsortedShapes.Keys.ElementAtOrDefault(bestIndex)))
            usedIndexes.Add(bestIndex)
        Next

        Return dxfSortedShapes
    End Function
#End Region
#Region "SVG"
    Private Function SVGHeader(ByVal width As Integer, ByVal height As Integer) As String
        ' The group moves down by the height and scales y by -1, so sheet coordinates with y
        ' growing upward draw the right way up inside a canvas of the given size.
        Return "<svg width=""" & width & """ height=""" & height & """>" & Environment.NewLine & "<g id=""axis"" transform=""translate(0 " & height & ") scale(1 -1)"">" & Environment.NewLine
    End Function

    Private Function SVGFooter() As String
        Return "</g>" & Environment.NewLine & "</svg>"
    End Function

    Private Function SVGLineShapeBuild(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer) As String
        ' Static red line of width 1, used for the plain preview.
        Return "<line x1=""" & x1 & """ y1=""" & y1 & """ x2=""" & x2 & """ y2=""" & y2 & """ style=""stroke:rgb(255, 0, 0); stroke-width:1"" />" & Environment.NewLine
    End Function

    ''' <summary>
    ''' Builds one line that grows from its start point: aaxis "x" animates x2, "y" animates y2, and
    ''' "xy" animates both, each over duration seconds. A 1 s animation then thins the stroke from 5
    ''' to 1. The first animation waits for idLast's end, or starts at 2 s when idLast is empty. On
    ''' return, idLast names this line's thinning animation, so consecutive calls play one after
    ''' another.
    ''' </summary>
    Private Function SVGLineAnimatedShapeBuild(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal aaxis As String, ByVal duration As Integer, ByVal id As String, ByRef idLast As String) As String
        Dim svgLine As String = String.Empty

        If IsNothing(idLast) Then
            idLast = ""
        End If
        idLast = idLast.Trim

        Select Case aaxis
            Case "x"
                ' The "x" case keeps y2 fixed and "y" keeps x2 fixed, so they fit lines parallel
                ' to one axis: the bottom bar passes equal y values and the first trim equal x
                ' values.
                svgLine = "<line x1=""" & x1 & """ y1=""" & y1 & """ x2=""" & x1 & """ y2=""" & y2 & """ style=""stroke:rgb(255, 0, 0); stroke-width:5"">" & Environment.NewLine
            Case "y"
                svgLine = "<line x1=""" & x1 & """ y1=""" & y1 & """ x2=""" & x2 & """ y2=""" & y1 & """ style=""stroke:rgb(255, 0, 0); stroke-width:5"">" & Environment.NewLine
            Case "xy"
                svgLine = "<line x1=""" & x1 & """ y1=""" & y1 & """ x2=""" & x1 & """ y2=""" & y1 & """ style=""stroke:rgb(255, 0, 0); stroke-width:5"">" & Environment.NewLine
        End Select

        If aaxis.IndexOf("x") > -1 Then
            svgLine &= "<animate id=""Lx_" & id & """ attributeName=""x2"" from=""" & x1 & """ to=""" & x2 & """ dur=""" & duration & "s"" fill=""freeze"" " & IIf(idLast = "", "begin =""2s""", "begin =""" & idLast & ".end""") & " />" & Environment.NewLine
        End If

        If aaxis.IndexOf("y") > -1 Then
            svgLine &= "<animate id=""Ly_" & id & """ attributeName=""y2"" from=""" & y1 & """ to=""" & y2 & """ dur=""" & duration & "s"" fill=""freeze"" " & IIf(idLast = "", "begin =""2s""", "begin =""" & idLast & ".end""") & "/>" & Environment.NewLine
        End If

        ' The thinning starts when the y animation ends if there is one, otherwise when the x
        ' animation ends.
        svgLine &= "<animate id=""Ls_" & id & """ attributeType =""CSS"" attributeName=""stroke-width"" from=""5"" to=""1"" dur=""1s"" fill=""freeze"" " & IIf(aaxis.IndexOf("y") > -1, "begin =""Ly_", "begin =""Lx_") & id & ".end"" />" & Environment.NewLine

        idLast = "Ls_" & id

        svgLine = svgLine & "</line>" & Environment.NewLine

        Return svgLine
    End Function
#End Region
#Region "Estruturas"
    Public Structure Exportar_File_Linhas_Dat
        Dim P_X As Integer
        Dim P_Y As Integer
        Dim P_Molde As Integer
        Dim P2 As Integer
        Dim P3 As Integer
        Dim P4 As Integer
    End Structure

    Public Structure Exportar_File_N_Dat
        Dim N1 As Double
        Dim N2 As Double
        Dim N3 As Double
        Dim N4 As Double
        Dim N5 As Double
        Dim Altura As Double
        Dim Largura As Double
        Dim Tipo_Molde As Double
    End Structure

    Public Structure FormaLinha
        Dim Codigo_Auto As String
        Dim Descricao As String
        Dim CodForma As String
        Dim MrgTop As String
        Dim MrgBot As String
        Dim MrgEsq As String
        Dim MrgDir As String
        Dim Diametro As String
        Dim Raio As String
        Dim Altura As String
        Dim AltEsq As String
        Dim AltDir As String
        Dim Base As String
        Dim AnguloEnt As String
        Dim AnguloSai As String
        Dim Flecha As String
    End Structure

    Public Structure InfoChapa
        Dim CodChapa As String
        Dim MedX As Integer
        Dim MedY As Integer
        Dim TarjaX As Integer
        Dim TarjaY As Integer
        Dim Espessura As Integer
        Dim Descricao As String
        Dim LowE As Integer
    End Structure

    Public Structure InfoVidros
        Dim CodOP As String
        Dim CodLinha As String
        Dim CodForma As String
        Dim codMolde As String
    End Structure

    ''' <summary>
    ''' Order line data; the DXF lookup reads Cod_OP and Cod_Linha, and Cod_Linha must hold
    ''' whole-number text for CInt.
    ''' </summary>
    Public Structure Pedidos
        Dim Cod_OP As String
        Dim Cod_Linha As String
        Dim Med_X As Integer
        Dim Med_Y As Integer
        Dim Quantidade As Integer
        Dim CodForma As String
        Dim Linha As String
        Dim MrgT As Integer
        Dim MrgB As Integer
        Dim MrgE As Integer
        Dim MrgD As Integer
        Dim Raio As Integer
        Dim Diametro As Integer
        Dim AnguloEntrada As Integer
        Dim AnguloSaida As Integer
        Dim AlturaEsq As Integer
        Dim AlturaDir As Integer
        Dim Base As Integer
        Dim Altura As Integer
        Dim TipoMolde As String
        Dim CodVidro As Integer
    End Structure

    Public Structure Piece2
        Dim E_TopX As Integer
        Dim E_TopY As Integer
        Dim E_BottomX As Integer
        Dim E_BottomY As Integer
        Dim E_DemandIndex As Integer
        Dim E_ExternalIndex As Integer
        Dim E_Rotated As Long
    End Structure

    Public Structure Struct_CNC
        Dim Chapa As Integer
        Dim Peca As Integer
        Dim cncTX As Integer
        Dim cncTY As Integer
        Dim cncBX As Integer
        Dim cncBY As Integer
        Dim cncThickness As Integer
        Dim cncLevel As Integer
        Dim cncType As Integer
        Dim rep_Index As Integer
        Dim rep_ID As Integer
    End Structure
#End Region

End Class
