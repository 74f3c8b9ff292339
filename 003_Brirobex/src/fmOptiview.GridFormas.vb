' Expands the lot lines shown in LOTES_LNDataGridView into one record per glass piece, reading
' mold dimensions from TABELA_MOLDES_CB for lines that have a mold code.
' Preenche_Lpedidos_GridFormas fills the shared Lpedidos and inf_vidros arrays and the per-glass
' counters in LinhasVidros. It then rebuilds GridFormaLinha as an unbound grid listing each
' piece's mold values. InserirInfoLinhaLote turns an order code and line into a short "glass/line"
' key and counts repeats of that key in LinhasVidros, so LinhasVidros must be reset first, which
' the fill routine does.
Imports System.Math
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports FensaRia.FensaRia
Imports System.Drawing.Printing
Imports FensaRia
Imports System.Collections.Generic

Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Lpedidos and inf_vidros are written by index up to the sum of Lotes_LN_QuantVD over all
    ''' rows, so the caller must have sized both arrays at least that large.
    ''' </summary>
    Private Sub Preenche_Lpedidos_GridFormas()
        Dim num_row As Integer
        Dim Contador As Integer
        Dim Contador2 As Integer
        Dim y As Integer

        num_row = LOTES_LNDataGridView.RowCount

        TotalVidros = 0

        txtCnc.Text = ""
        Chapa_Actual = 0


        ' LinhasVidros gets one slot per lot row, each marked "Novo" as free, so at most num_row
        ' distinct glass/line keys can be counted.
        ReDim LinhasVidros(num_row - 1)

        For y = 0 To LinhasVidros.Length - 1
            LinhasVidros(y).Vidro = "Novo"
            LinhasVidros(y).Actual = 0
            LinhasVidros(y).Total = 0
        Next

        Contador = 0
        Contador2 = 0


        For i = 0 To num_row - 1

            ' A mold code of 0 means the line has no mold, so each piece gets zeroed shape fields
            ' and no database query is made.
            If LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_CodForma").Value = 0 Then

                For Rep As Integer = 0 To LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_QuantVD").Value - 1
                    Lpedidos(Contador).Cod_OP = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Cod_OP").Value
                    Lpedidos(Contador).Cod_Linha = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Cod_Linha").Value.ToString
                    ' Sizes are divided by 10, so a stored Med_X of 1250 becomes 125.
                    Lpedidos(Contador).Med_X = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Med_X").Value / 10
                    Lpedidos(Contador).Med_Y = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Med_Y").Value / 10
                    Lpedidos(Contador).Quantidade = 1
                    Lpedidos(Contador).CodForma = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_CodForma").Value
                    Lpedidos(Contador).Linha = 0
                    Lpedidos(Contador).MrgT = 0
                    Lpedidos(Contador).MrgB = 0
                    Lpedidos(Contador).MrgE = 0
                    Lpedidos(Contador).MrgD = 0
                    Lpedidos(Contador).Diametro = 0
                    Lpedidos(Contador).Raio = 0
                    Lpedidos(Contador).AlturaEsq = 0
                    Lpedidos(Contador).AlturaDir = 0
                    Lpedidos(Contador).Base = 0
                    Lpedidos(Contador).AnguloEntrada = 0
                    Lpedidos(Contador).AnguloSaida = 0

                    Lpedidos(Contador).TipoMolde = 0
                    Lpedidos(Contador).Altura = 0


                    Contador = Contador + 1

                    ' The glass counter is updated once per piece, so a line with QuantVD 3 adds 3
                    ' to both Actual and Total of its key; here this happens only for lines
                    ' without a mold.
                    InserirInfoLinhaLote(LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Cod_OP").Value, LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Cod_Linha").Value.ToString)
                Next
            Else
                GridFormaLinha.Columns.Clear()

                Dim cn As String = My.Settings.BrirobexConnectionString
                Dim conn As New SqlConnection(cn)

                Dim ds As DataSet
                Dim da As SqlDataAdapter


                ' GridFormaLinha is used as a scratch grid holding the mold row for this lot line;
                ' the reads below and in the inf_vidros loop take its first row by column
                ' position.
                da = New SqlDataAdapter("SELECT * FROM TABELA_MOLDES_CB WHERE codigo_auto = @codigo_auto", conn)
                da.SelectCommand.Parameters.AddWithValue("@codigo_auto", LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_CodForma").Value.ToString)


                ds = New DataSet()

                da.Fill(ds, "TABELA_MOLDES_CB")
                GridFormaLinha.DataSource = ds.Tables("TABELA_MOLDES_CB")
                GridFormaLinha.Refresh()


                For Rep As Integer = 0 To LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_QuantVD").Value - 1
                    Lpedidos(Contador).Cod_OP = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Cod_OP").Value.ToString()
                    Lpedidos(Contador).Cod_Linha = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Cod_Linha").Value.ToString()
                    Lpedidos(Contador).Med_X = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Med_X").Value / 10
                    Lpedidos(Contador).Med_Y = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Med_Y").Value / 10
                    Lpedidos(Contador).Quantidade = 1
                    Lpedidos(Contador).CodForma = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_CodForma").Value

                    ' Column positions follow the TABELA_MOLDES_CB layout: 0 is the key, 2 the
                    ' mold type, 3 to 8 margins, diameter and radius, 9 Altura, and 10 to 14 side
                    ' heights, base and angles.
                    Lpedidos(Contador).Linha = GridFormaLinha.Rows(0).Cells(0).Value.ToString
                    Lpedidos(Contador).MrgT = CInt(GridFormaLinha.Rows(0).Cells(3).Value.ToString)
                    Lpedidos(Contador).MrgB = CInt(GridFormaLinha.Rows(0).Cells(4).Value.ToString)
                    Lpedidos(Contador).MrgE = CInt(GridFormaLinha.Rows(0).Cells(5).Value.ToString)
                    Lpedidos(Contador).MrgD = CInt(GridFormaLinha.Rows(0).Cells(6).Value.ToString)
                    Lpedidos(Contador).Diametro = CInt(GridFormaLinha.Rows(0).Cells(7).Value.ToString)
                    Lpedidos(Contador).Raio = CInt(GridFormaLinha.Rows(0).Cells(8).Value.ToString)
                    Lpedidos(Contador).AlturaEsq = CInt(GridFormaLinha.Rows(0).Cells(10).Value.ToString)
                    Lpedidos(Contador).AlturaDir = CInt(GridFormaLinha.Rows(0).Cells(11).Value.ToString)
                    Lpedidos(Contador).Base = CInt(GridFormaLinha.Rows(0).Cells(12).Value.ToString)
                    Lpedidos(Contador).AnguloEntrada = CInt(GridFormaLinha.Rows(0).Cells(13).Value.ToString)
                    Lpedidos(Contador).AnguloSaida = CInt(GridFormaLinha.Rows(0).Cells(14).Value.ToString)

                    Lpedidos(Contador).TipoMolde = GridFormaLinha.Rows(0).Cells(2).Value.ToString
                    Lpedidos(Contador).Altura = CInt(GridFormaLinha.Rows(0).Cells(9).Value.ToString)


                    Contador = Contador + 1
                Next
            End If


            ' TotalVidros counts pieces, not lot lines.
            TotalVidros = TotalVidros + LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_QuantVD").Value

            ' inf_vidros is filled in the same piece order as Lpedidos, using Contador2 as its own
            ' index.
            For j = 0 To LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_QuantVD").Value - 1

                inf_vidros(Contador2).CodOP = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Cod_OP").Value.ToString
                inf_vidros(Contador2).CodLinha = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_Cod_Linha").Value.ToString
                inf_vidros(Contador2).CodForma = LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_CodForma").Value

                Try
                    If LOTES_LNDataGridView.Rows(i).Cells("Lotes_LN_CodForma").Value = 0 Then
                        inf_vidros(Contador2).codMolde = 0
                    Else
                        ' The grid still holds the mold row fetched earlier in this same
                        ' iteration, so this is the mold type of the current line.
                        inf_vidros(Contador2).codMolde = GridFormaLinha.Rows(0).Cells(2).Value.ToString()
                    End If
                Catch
                    inf_vidros(Contador2).codMolde = 0
                End Try

                Contador2 = Contador2 + 1

            Next
        Next
        ' Unbinding the query result lets the grid be rebuilt with fixed, manually filled columns.
        GridFormaLinha.DataSource = Nothing
        GridFormaLinha.Columns.Clear()

        ' The rebuilt grid has no Altura column, so from position 9 onward its columns sit one
        ' lower than in the table read above.
        GridFormaLinha.Columns.Add("Codigo_Auto", "Codigo_Auto")
        GridFormaLinha.Columns.Add("Descricao", "Descricao")
        GridFormaLinha.Columns.Add("TipoMolde", "TipoMolde")
        GridFormaLinha.Columns.Add("MrgT", "MrgT")
        GridFormaLinha.Columns.Add("MrgB", "MrgB")
        GridFormaLinha.Columns.Add("MrgE", "MrgE")
        GridFormaLinha.Columns.Add("MrgD", "MrgD")
        GridFormaLinha.Columns.Add("Diametro", "Diametro")
        GridFormaLinha.Columns.Add("Raio", "Raio")
        GridFormaLinha.Columns.Add("AlturaEsq", "AlturaEsq")
        GridFormaLinha.Columns.Add("AlturaDir", "AlturaDir")
        GridFormaLinha.Columns.Add("Base", "Base")
        GridFormaLinha.Columns.Add("AnguloEntrada", "AnguloEntrada")
        GridFormaLinha.Columns.Add("AnguloSaida", "AnguloSaida")
        ' Row 0 stays empty; piece i is written to row i + 1.
        GridFormaLinha.Rows.Add()

        For i = 0 To Contador - 1
            GridFormaLinha.Rows.Add()
            GridFormaLinha.Rows(i + 1).Cells(0).Value = Lpedidos(i).Linha
            GridFormaLinha.Rows(i + 1).Cells(2).Value = Lpedidos(i).TipoMolde
            GridFormaLinha.Rows(i + 1).Cells(3).Value = Lpedidos(i).MrgT
            GridFormaLinha.Rows(i + 1).Cells(4).Value = Lpedidos(i).MrgB
            GridFormaLinha.Rows(i + 1).Cells(5).Value = Lpedidos(i).MrgE
            GridFormaLinha.Rows(i + 1).Cells(6).Value = Lpedidos(i).MrgD
            GridFormaLinha.Rows(i + 1).Cells(7).Value = Lpedidos(i).Diametro
            GridFormaLinha.Rows(i + 1).Cells(8).Value = Lpedidos(i).Raio
            GridFormaLinha.Rows(i + 1).Cells(9).Value = Lpedidos(i).AlturaEsq
            GridFormaLinha.Rows(i + 1).Cells(10).Value = Lpedidos(i).AlturaDir
            GridFormaLinha.Rows(i + 1).Cells(11).Value = Lpedidos(i).Base
            GridFormaLinha.Rows(i + 1).Cells(12).Value = Lpedidos(i).AnguloEntrada
            GridFormaLinha.Rows(i + 1).Cells(13).Value = Lpedidos(i).AnguloSaida
        Next
    End Sub


    ''' <summary>
    ''' Builds a "glass/line" key from the order code Vidro and the line, then counts it in
    ''' LinhasVidros; if the key is new and no "Novo" slot is left, nothing is recorded.
    ''' </summary>
    Private Sub InserirInfoLinhaLote(ByVal Vidro As String, ByVal Linha As String)

        Dim y As Integer
        Dim Vidro_Temp As String
        Dim Posicao As Long
        Dim Novo_Vidro_Temp As String
        Dim Linha_Temp As String = String.Empty


        Vidro_Temp = Vidro
        ' InStr is 1-based and returns 0 when the character is missing, so Posicao doubles as the
        ' start index for Substring to skip past the separator.
        Posicao = InStr(Vidro_Temp, "/")

        If Posicao > 0 Then

            Linha_Temp = Linha
            Posicao = InStr(Vidro_Temp, "/")

            Dim conta = InStr(Vidro_Temp, " ")
            Dim teste As String
            teste = Vidro_Temp.Substring(0, conta - 1)
            ' Keeps only the text after the first slash, so "A 12/345" gives "345".
            Vidro_Temp = Vidro_Temp.Substring(Posicao, Vidro_Temp.Length - Posicao)

        Else

            Linha_Temp = Linha
            ' Without a slash the code needs a hyphen; if there is none, Posicao is 0 and
            ' Substring(0, -1) raises.
            Posicao = InStr(Vidro_Temp, "-")
            Dim teste As String

            teste = Vidro_Temp.Substring(0, Posicao - 1)
            ' Drops the prefix up to the first hyphen: "OP-00123-7" becomes "00123-7".
            Vidro_Temp = Vidro_Temp.Substring(Posicao, Vidro_Temp.Length - Posicao)
            Posicao = InStr(Vidro_Temp, "-")


            If Posicao > 0 Then
                ' With a second hyphen the middle part is kept and leading zeros removed while
                ' more than one character remains, so "00123-7" gives "123" and "000" gives "0";
                ' without a second hyphen the remainder is kept unchanged and its zeros stay.
                Vidro_Temp = Vidro_Temp.Substring(0, Posicao - 1)
                Dim charray() As Char = Vidro_Temp.ToCharArray
                '   char arrays are easier to manipulate  
                While charray.Length > 1 AndAlso charray(0) = "0"
                    '   while the first char in charray is a 0  
                    charray = Vidro_Temp.Remove(0, 1)
                    '   reset charray to be more chars from str  
                    Vidro_Temp = New String(charray)
                    '   Convert charray to a string  
                End While

            End If

        End If

        ' With the example above and line "5", the key is "123/5".
        Novo_Vidro_Temp = Vidro_Temp.ToString & "/" & Linha_Temp.ToString

        ' A key already present is counted again and the routine stops, so each key occupies only
        ' one slot.
        For y = 0 To LinhasVidros.Length - 1
            If LinhasVidros(y).Vidro = Novo_Vidro_Temp Then
                LinhasVidros(y).Actual = LinhasVidros(y).Actual + 1
                LinhasVidros(y).Total = LinhasVidros(y).Total + 1
                Exit Sub
            End If
        Next

        'Caso o vidro não esteja já na lista de vidros
        'insere o vidro

        For y = 0 To LinhasVidros.Length - 1
            ' Free slots are taken in order, so keys appear in LinhasVidros in the order their
            ' first piece was processed.
            If LinhasVidros(y).Vidro = "Novo" Then
                LinhasVidros(y).Vidro = Novo_Vidro_Temp
                LinhasVidros(y).Actual = LinhasVidros(y).Actual + 1
                LinhasVidros(y).Total = LinhasVidros(y).Total + 1
                Exit Sub
            End If
        Next

    End Sub


End Class
