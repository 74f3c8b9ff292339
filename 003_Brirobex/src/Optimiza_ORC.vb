' Loads the lines of one document, turns them into temporary cutting lots for the logged-in user,
' and lets the user open one lot for optimisation. The constructor stores the document code. Load
' queries that document's lines into the main grid, renames the grid columns, and then calls
' Cria_Lotes_S_Fornecedor. That method first clears the user's old temporary lots through
' Limpa_Lotes_Temporarios and then inserts one lot header per distinct glass product code, with
' its line rows. Only after that are LOTES_TEMP_CB and LOTES_TEMP_LN filled, so the new lots are
' shown. Double-clicking a lot runs Grid, which groups the lot's lines by size through
' Preenche_Filtro and copies the result into fields of Principal before opening the optimisation
' child form.
Imports Brirobex.BrirobexDatasetTableAdapters
Imports System.Data.SqlClient

Public Class Optimiza_ORC

    Private CodigoDocumento As String

    Public Sub New(ByVal CodDocumento As String)
        CodigoDocumento = CodDocumento
        InitializeComponent()
        ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
        Follow(Me, LOTES_TEMP_CBBindingSource, LOTES_TEMP_LNBindingSource, "FK__LOTES_TEMP_LN__Cod_Lo__03BB8E22")
    End Sub


    Private Sub Optimiza_ORC_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes one log line made of the user label, the current date and long time, the form
        ' title and the word FECHAR, then refreshes Principal.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub


    Private Sub Optimiza_ORC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Principal.Refresh()

        ' INSERIR LOTES
        Dim RConn As String
        RConn = My.Settings.BrirobexConnectionString

        Dim MyConn As SqlConnection = New SqlConnection(RConn)
        Dim MyCmd As SqlDataAdapter
        Dim Ds As DataSet

        ' The join pairs each header with the lines whose Codigo equals the header's Codigo_Auto.
        ' Ordering by Cod_Prod keeps lines with the same first-glass product next to each other,
        ' both in the grid and in the scans that build the lots.
        MyCmd = New SqlDataAdapter("SELECT TOP 100 PERCENT dbo.DOCUMENTO_CB.Codigo, dbo.DOCUMENTO_LN.Linha, dbo.DOCUMENTO_LN.Quantidade, dbo.DOCUMENTO_LN.QuantProduzir, " & _
        "dbo.DOCUMENTO_LN.QuantProduzido, dbo.DOCUMENTO_LN.TpProd, dbo.DOCUMENTO_LN.Cod_Prod, dbo.DOCUMENTO_LN.LargOpti_1, dbo.DOCUMENTO_LN.AltOpti_1, " & _
        "dbo.DOCUMENTO_LN.Cod_Prod_Dp, dbo.DOCUMENTO_LN.LargOpti_2, dbo.DOCUMENTO_LN.AltOpti_2, dbo.DOCUMENTO_LN.Cod_Prod_Trp, dbo.DOCUMENTO_LN.LargOpti_3, " & _
        "dbo.DOCUMENTO_LN.AltOpti_3, dbo.DOCUMENTO_LN.Forma, dbo.DOCUMENTO_LN.Codigo_Auto, dbo.DOCUMENTO_LN.Optimizado, dbo.DOCUMENTO_LN.Optimizado2, " & _
        "dbo.DOCUMENTO_LN.Optimizado3, dbo.DOCUMENTO_LN.ArestaMM, dbo.DOCUMENTO_LN.NArestasLarg, dbo.DOCUMENTO_LN.NArestasAlt, dbo.DOCUMENTO_LN.ArestaMM_2, " & _
        "dbo.DOCUMENTO_LN.ArestaMM_3, dbo.DOCUMENTO_LN.CodFornecedor " & _
"FROM dbo.DOCUMENTO_CB INNER JOIN dbo.DOCUMENTO_LN ON dbo.DOCUMENTO_CB.Codigo_Auto = dbo.DOCUMENTO_LN.Codigo " & _
"WHERE   (dbo.DOCUMENTO_CB.Codigo IN (@Codigo)) ORDER BY dbo.DOCUMENTO_LN.Cod_Prod", MyConn)
        MyCmd.SelectCommand.Parameters.AddWithValue("@Codigo", CodigoDocumento)


        Ds = New DataSet
        MyCmd.Fill(Ds, "DOCUMENTO_LN")
        ' Binding the DataTable makes the grid generate one column per selected field. The
        ' index-based setup below depends on that order.
        DOCUMENTO_LNDataGridView.DataSource = Ds.Tables("DOCUMENTO_LN")

        ' The query returns 26 fields, yet indexes here run from 0 to 26. The names line up with
        ' the SELECT list shifted by one (1 is Codigo, 7 is Cod_Prod, 17 is Codigo_Auto, 26 is
        ' CodFornecedor), so the grid has one column ahead of the bound ones. Reordering the
        ' SELECT list or the grid's own columns shifts every mapping below.
        DOCUMENTO_LNDataGridView.Columns(0).Name = "S"
        DOCUMENTO_LNDataGridView.Columns(0).HeaderText = "S"
        DOCUMENTO_LNDataGridView.Columns(0).Width = 25


        ' The Name values set in this block are the keys Cria_Lotes_S_Fornecedor uses to read
        ' cells (CodigoOP, Linha, CodProd, Optz1, ArestaMM and the rest). Renaming one here breaks
        ' that method.
        DOCUMENTO_LNDataGridView.Columns(1).Name = "CodigoOP"
        DOCUMENTO_LNDataGridView.Columns(1).HeaderText = "Código"
        DOCUMENTO_LNDataGridView.Columns(1).Width = 90
        DOCUMENTO_LNDataGridView.Columns(1).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(2).HeaderText = "L"
        DOCUMENTO_LNDataGridView.Columns(2).Name = "Linha"
        DOCUMENTO_LNDataGridView.Columns(2).Width = 30
        DOCUMENTO_LNDataGridView.Columns(2).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(3).HeaderText = "Pedido"
        DOCUMENTO_LNDataGridView.Columns(3).Name = "Quantidade"
        DOCUMENTO_LNDataGridView.Columns(3).Width = 50
        DOCUMENTO_LNDataGridView.Columns(3).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(3).DefaultCellStyle.Format = "N0"
        DOCUMENTO_LNDataGridView.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DOCUMENTO_LNDataGridView.Columns(4).HeaderText = "Produzir"
        DOCUMENTO_LNDataGridView.Columns(4).Name = "QuantProduzir"
        DOCUMENTO_LNDataGridView.Columns(4).Width = 50
        DOCUMENTO_LNDataGridView.Columns(4).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(4).DefaultCellStyle.Format = "N0"
        DOCUMENTO_LNDataGridView.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DOCUMENTO_LNDataGridView.Columns(5).HeaderText = "Produzido"
        DOCUMENTO_LNDataGridView.Columns(5).Name = "QuantProduzido"
        DOCUMENTO_LNDataGridView.Columns(5).Width = 55
        DOCUMENTO_LNDataGridView.Columns(5).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(5).DefaultCellStyle.Format = "N0"
        DOCUMENTO_LNDataGridView.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DOCUMENTO_LNDataGridView.Columns(6).HeaderText = "TpP"
        DOCUMENTO_LNDataGridView.Columns(6).Name = "TpProd"
        DOCUMENTO_LNDataGridView.Columns(6).Width = 40
        DOCUMENTO_LNDataGridView.Columns(6).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(6).Visible = True
        DOCUMENTO_LNDataGridView.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DOCUMENTO_LNDataGridView.Columns(7).HeaderText = "1º Vidro"
        DOCUMENTO_LNDataGridView.Columns(7).Name = "CodProd"
        ' The three product-code columns share the leftover width, and the fixed-width size
        ' columns sit between them.
        DOCUMENTO_LNDataGridView.Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DOCUMENTO_LNDataGridView.Columns(7).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(7).DefaultCellStyle.Font = New Font(DOCUMENTO_LNDataGridView.DefaultCellStyle.Font, FontStyle.Bold)

        DOCUMENTO_LNDataGridView.Columns(8).HeaderText = "Larg. [mm]"
        DOCUMENTO_LNDataGridView.Columns(8).Name = "LargOpti_1"
        DOCUMENTO_LNDataGridView.Columns(8).Width = 60
        DOCUMENTO_LNDataGridView.Columns(8).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DOCUMENTO_LNDataGridView.Columns(9).HeaderText = "Alt. [mm]"
        DOCUMENTO_LNDataGridView.Columns(9).Name = "AltOpti_1"
        DOCUMENTO_LNDataGridView.Columns(9).Width = 55
        DOCUMENTO_LNDataGridView.Columns(9).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DOCUMENTO_LNDataGridView.Columns(10).HeaderText = "2º Vidro"
        DOCUMENTO_LNDataGridView.Columns(10).Name = "Cod_Prod_DP"
        DOCUMENTO_LNDataGridView.Columns(10).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DOCUMENTO_LNDataGridView.Columns(10).Visible = True
        DOCUMENTO_LNDataGridView.Columns(10).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(10).DefaultCellStyle.Font = New Font(DOCUMENTO_LNDataGridView.DefaultCellStyle.Font, FontStyle.Bold)

        DOCUMENTO_LNDataGridView.Columns(11).HeaderText = "Larg. [mm]"
        DOCUMENTO_LNDataGridView.Columns(11).Name = "LargOpti_2"
        DOCUMENTO_LNDataGridView.Columns(11).Width = 60
        DOCUMENTO_LNDataGridView.Columns(11).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        DOCUMENTO_LNDataGridView.Columns(12).HeaderText = "Alt. [mm]"
        DOCUMENTO_LNDataGridView.Columns(12).Name = "AltOpti_2"
        DOCUMENTO_LNDataGridView.Columns(12).Width = 55
        DOCUMENTO_LNDataGridView.Columns(12).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        DOCUMENTO_LNDataGridView.Columns(13).HeaderText = "3º Vidro"
        DOCUMENTO_LNDataGridView.Columns(13).Name = "Cod_Prod_TRP"
        DOCUMENTO_LNDataGridView.Columns(13).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DOCUMENTO_LNDataGridView.Columns(13).Visible = True
        DOCUMENTO_LNDataGridView.Columns(13).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(13).DefaultCellStyle.Font = New Font(DOCUMENTO_LNDataGridView.DefaultCellStyle.Font, FontStyle.Bold)

        DOCUMENTO_LNDataGridView.Columns(14).HeaderText = "Larg. [mm]"
        DOCUMENTO_LNDataGridView.Columns(14).Name = "LargOpti_3"
        DOCUMENTO_LNDataGridView.Columns(14).Width = 60
        DOCUMENTO_LNDataGridView.Columns(14).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DOCUMENTO_LNDataGridView.Columns(15).HeaderText = "Alt. [mm]"
        DOCUMENTO_LNDataGridView.Columns(15).Name = "AltOpti_3"
        DOCUMENTO_LNDataGridView.Columns(15).Width = 55
        DOCUMENTO_LNDataGridView.Columns(15).ReadOnly = True
        DOCUMENTO_LNDataGridView.Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        DOCUMENTO_LNDataGridView.Columns(16).HeaderText = "CodForma"
        DOCUMENTO_LNDataGridView.Columns(16).Name = "CodForma"
        DOCUMENTO_LNDataGridView.Columns(16).Width = 50
        ' The hidden columns from here on still carry the shape, auto code, optimised flags and
        ' edge data that lot creation reads.
        DOCUMENTO_LNDataGridView.Columns(16).Visible = False
        DOCUMENTO_LNDataGridView.Columns(16).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(17).HeaderText = "CodAuto"
        DOCUMENTO_LNDataGridView.Columns(17).Name = "CodAuto"
        DOCUMENTO_LNDataGridView.Columns(17).Width = 50
        DOCUMENTO_LNDataGridView.Columns(17).Visible = False
        DOCUMENTO_LNDataGridView.Columns(17).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(18).HeaderText = "Optz1"
        DOCUMENTO_LNDataGridView.Columns(18).Name = "Optz1"
        DOCUMENTO_LNDataGridView.Columns(18).Width = 40
        DOCUMENTO_LNDataGridView.Columns(18).Visible = False
        DOCUMENTO_LNDataGridView.Columns(18).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(19).HeaderText = "Optz2"
        DOCUMENTO_LNDataGridView.Columns(19).Name = "Optz2"
        DOCUMENTO_LNDataGridView.Columns(19).Width = 40
        DOCUMENTO_LNDataGridView.Columns(19).Visible = False
        DOCUMENTO_LNDataGridView.Columns(19).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(20).HeaderText = "Optz3"
        DOCUMENTO_LNDataGridView.Columns(20).Name = "Optz3"
        DOCUMENTO_LNDataGridView.Columns(20).Width = 40
        DOCUMENTO_LNDataGridView.Columns(20).Visible = False
        DOCUMENTO_LNDataGridView.Columns(20).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(21).HeaderText = "ArestaMM"
        DOCUMENTO_LNDataGridView.Columns(21).Name = "ArestaMM"
        DOCUMENTO_LNDataGridView.Columns(21).Width = 40
        DOCUMENTO_LNDataGridView.Columns(21).Visible = False
        DOCUMENTO_LNDataGridView.Columns(21).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(22).Name = "NArestasLarg"
        DOCUMENTO_LNDataGridView.Columns(22).Width = 30
        DOCUMENTO_LNDataGridView.Columns(22).Visible = False
        DOCUMENTO_LNDataGridView.Columns(22).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(23).Name = "NArestasAlt"
        DOCUMENTO_LNDataGridView.Columns(23).Width = 30
        DOCUMENTO_LNDataGridView.Columns(23).Visible = False
        DOCUMENTO_LNDataGridView.Columns(23).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(24).HeaderText = "ArestaMM_2"
        DOCUMENTO_LNDataGridView.Columns(24).Name = "ArestaMM_2"
        DOCUMENTO_LNDataGridView.Columns(24).Width = 30
        DOCUMENTO_LNDataGridView.Columns(24).Visible = False
        DOCUMENTO_LNDataGridView.Columns(24).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(25).HeaderText = "ArestaMM_3"
        DOCUMENTO_LNDataGridView.Columns(25).Name = "ArestaMM_3"
        DOCUMENTO_LNDataGridView.Columns(25).Width = 30
        DOCUMENTO_LNDataGridView.Columns(25).Visible = False
        DOCUMENTO_LNDataGridView.Columns(25).ReadOnly = True

        DOCUMENTO_LNDataGridView.Columns(26).HeaderText = "CodFor"
        DOCUMENTO_LNDataGridView.Columns(26).Name = "CodFor"
        DOCUMENTO_LNDataGridView.Columns(26).Width = 30
        DOCUMENTO_LNDataGridView.Columns(26).Visible = False
        DOCUMENTO_LNDataGridView.Columns(26).ReadOnly = True


        ' Runs after the columns are named, because it reads cells by those names. It runs before
        ' the two fills below so that the tables load the lots it has just inserted.
        Cria_Lotes_S_Fornecedor()

        Me.LOTES_TEMP_CBTableAdapter.Fill(Me.BrirobexDataset.LOTES_TEMP_CB)
        ' Shows only the headers whose UTILIZADOR equals the logged-in user label. That is the
        ' same value passed to InsertQuery and used by Limpa_Lotes_Temporarios.
        LOTES_TEMP_CBBindingSource.Filter = "UTILIZADOR = '" & Principal.lblUser.Text & "'"


        ' All temporary lines are loaded. The relation set up in the constructor limits the lines
        ' grid to those of the header currently selected.
        Me.LOTES_TEMP_LNTableAdapter.Fill(Me.BrirobexDataset.LOTES_TEMP_LN)

    End Sub

    ''' <summary>
    ''' Rebuilds the current user's temporary lots from the lines grid, one lot header per distinct
    ''' product code found in any of the three glass columns. Each row adds one lot line for every
    ''' slot whose code matches the lot and whose optimised flag is False. Rows whose ordered and
    ''' to-produce quantities are equal are also recorded in DGrid1 together with the slot number.
    ''' </summary>
    Private Sub Cria_Lotes_S_Fornecedor()
        Dim I1, Y, J, I3, W, R As Integer
        Dim Cod_op, Cod_Linha, Med_X, Med_Y, Qua, DtLote, CodForn, Filtro, NumLote, Linhas, Forma As String
        Dim cantox As Integer = 0
        Dim cantoy As Integer = 0
        Dim Linha_Aux As String = String.Empty

        ' Today's date at midnight, held as text in the current culture. CDate turns it back into
        ' a date when each header is inserted.
        DtLote = Date.Now.Date

        Linhas = String.Empty

        'ESCREVER NOS LOTES TEMP TODOS OS CODIGOS_PRODUTO
        ' NAO ESQUECER DE ELIMINAR O UTILIZADOR LOGADO POR QUESTOES DE ERROS MULTIUSER

        Dim x As Integer
        Dim Codigo_Produto As String
        Dim Produtos As New List(Of String)

        ' Row 0 seeds both the list and the joined string, so the grid must hold at least one
        ' line. The first loop then skips row 0, because its code is already in Produtos.
        Codigo_Produto = DOCUMENTO_LNDataGridView.Rows(0).Cells("CodProd").Value.ToString
        Produtos.Add(DOCUMENTO_LNDataGridView.Rows(0).Cells("CodProd").Value.ToString)
        x = 1

        ' Gathers each distinct first-glass code in row order. The two loops after it append
        ' second- and third-glass codes, skip blank cells, and never repeat a code already
        ' collected from any column.
        For I1 = 0 To (DOCUMENTO_LNDataGridView.RowCount - 1)
            If Not Produtos.Contains(DOCUMENTO_LNDataGridView.Rows(I1).Cells("CodProd").Value.ToString) Then
                Produtos.Add(DOCUMENTO_LNDataGridView.Rows(I1).Cells("CodProd").Value.ToString)
                x += 1
                Codigo_Produto &= ";" & DOCUMENTO_LNDataGridView.Rows(I1).Cells("CodProd").Value.ToString
            End If
        Next
        For I1 = 0 To (DOCUMENTO_LNDataGridView.RowCount - 1)
            If DOCUMENTO_LNDataGridView.Rows(I1).Cells("Cod_Prod_DP").Value.ToString <> String.Empty _
               AndAlso Not Produtos.Contains(DOCUMENTO_LNDataGridView.Rows(I1).Cells("Cod_Prod_DP").Value.ToString) Then
                Produtos.Add(DOCUMENTO_LNDataGridView.Rows(I1).Cells("Cod_Prod_DP").Value.ToString)
                x += 1
                Codigo_Produto &= ";" & DOCUMENTO_LNDataGridView.Rows(I1).Cells("Cod_Prod_DP").Value.ToString
            End If

        Next
        For I1 = 0 To (DOCUMENTO_LNDataGridView.RowCount - 1)
            If DOCUMENTO_LNDataGridView.Rows(I1).Cells("Cod_Prod_TRP").Value.ToString <> String.Empty _
               AndAlso Not Produtos.Contains(DOCUMENTO_LNDataGridView.Rows(I1).Cells("Cod_Prod_TRP").Value.ToString) Then
                Produtos.Add(DOCUMENTO_LNDataGridView.Rows(I1).Cells("Cod_Prod_TRP").Value.ToString)
                x += 1
                Codigo_Produto &= ";" & DOCUMENTO_LNDataGridView.Rows(I1).Cells("Cod_Prod_TRP").Value.ToString
            End If
        Next
        ' Removes any trailing separators. The count below depends on separators appearing only
        ' between codes.
        Codigo_Produto = Codigo_Produto.TrimEnd(";")

        'VERIFICAR QUANTOS FORNECEDORES ESTAO ENVOLVIDOS NO DOCUMENTO
        '------------------------------------------------------------

        x = 1
        For Each CHR As Char In Codigo_Produto
            If CHR = ";" Then x += 1
        Next
        ' Array of exactly x slots, indexed from 0 to x - 1.
        Dim arr(x - 1) As String
        If x > 0 Then

            ' Takes codes from the end of the string, so arr ends up in reverse order of
            ' discovery. For example, A;B;C gives arr = C, B, A, and lots are created in that
            ' order.
            For I1 = 0 To (x - 1)
                Dim Posicao As Integer
                Posicao = Codigo_Produto.LastIndexOf(";")
                arr(I1) = Trim(Codigo_Produto.Substring(Posicao + 1))
                ' On the final pass no separator remains, LastIndexOf returns -1, and Substring(0)
                ' takes the whole remaining text as the last code.
                If Posicao > 0 Then
                    Codigo_Produto = Codigo_Produto.Substring(0, Posicao)
                End If
            Next
        Else
            arr(I1) = Codigo_Produto
            x = 1
        End If

        ' DGrid1 is rebuilt here. It collects, per lot line, the line's auto code and slot number
        ' when the ordered quantity equals the quantity to produce.
        DGrid1.Rows.Clear()

        ' Old temporary lots of this user are removed before new ones are inserted, so reopening
        ' the form does not stack duplicate lots.
        Limpa_Lotes_Temporarios(Principal.lblUser.Text)

        For I1 = 0 To x - 1
            ' One header per code. The product code goes in as the first value, along with the
            ' date, False, "0" and the user name.
            LOTES_TEMP_CBTableAdapter.InsertQuery((arr(I1).ToString), CDate(DtLote), False, "0", Principal.lblUser.Text)
            ' Number of the header just inserted. Every line written for this code uses it as the
            ' lot key.
            NumLote = LOTES_TEMP_CBTableAdapter.LastInsert().Value

            ' A plain-text summary of each lot and its lines is built up in Linha_Aux alongside
            ' the inserts.
            Linha_Aux &= "---------------------------------------------------------------------------------------------------" & vbNewLine

            Linha_Aux &= "                                               LOTE : " & NumLote.ToString & " - " & DtLote
            Linha_Aux &= vbNewLine & "                                      PEDIDOS A OPTIMIZAR - " & arr(I1).ToString
            Linha_Aux &= vbNewLine & "---------------------------------------------------------------------------------------------------" & vbNewLine & vbNewLine


            ' Every row is scanned for every lot. The three slot checks are independent, so a row
            ' whose first and second glass share a code adds two lines to the same lot.
            For W = 0 To (DOCUMENTO_LNDataGridView.RowCount - 1)
                'BUSCAR OS CODIGOS DOS PRODUTOS PARA ESCREVER NAS LOTES_LINHAS
                '------------------------------------------------------------

                ' As verificações a seguir aplicam-se à primeira coluna (1) do ficheiro de origem
                If DOCUMENTO_LNDataGridView.Rows(W).Cells("CodProd").Value.ToString = arr(I1).ToString _
                   AndAlso DOCUMENTO_LNDataGridView.Rows(W).Cells("Optz1").Value = False Then

                    ' Reached only when the row's first-glass code equals this lot's code and its
                    ' first optimised flag is False, so glass already optimised is left out.
                    Cod_op = DOCUMENTO_LNDataGridView.Rows(W).Cells("CodigoOP").Value.ToString
                    Cod_Linha = DOCUMENTO_LNDataGridView.Rows(W).Cells("Linha").Value.ToString

                    ' Edge allowance is added to the cut size. ArestaMM 2 with NArestasLarg 2 and
                    ' LargOpti_1 1000 gives Med_X 1004. Val yields 0 for a blank or non-numeric
                    ' text or a NULL (read as blank), so missing edge data adds nothing. The Double
                    ' result is rounded into the Integer cantox.
                    cantox = Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("ArestaMM").Value & "") * Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("NArestasLarg").Value & "")
                    cantoy = Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("ArestaMM").Value & "") * Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("NArestasAlt").Value & "")

                    Med_X = (Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("LargOpti_1").Value) + cantox).ToString
                    Med_Y = (Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("AltOpti_1").Value) + cantoy).ToString

                    ' The lot quantity is QuantProduzir, not the ordered Quantidade. It must be
                    ' numeric text, because CInt converts it at the insert.
                    Qua = DOCUMENTO_LNDataGridView.Rows(W).Cells("QuantProduzir").Value.ToString
                    Forma = DOCUMENTO_LNDataGridView.Rows(W).Cells("CodForma").Value.ToString
                    Linha_Aux &= "   CODIGO OP ...: " & Cod_op & vbNewLine
                    Linha_Aux &= "   LINHA .......: " & Cod_Linha.Replace("*", "") & vbNewLine
                    Linha_Aux &= "   MEDIDA X ....: " & Med_X & " mm" & vbNewLine
                    Linha_Aux &= "   MEDIDA Y ....: " & Med_Y & " mm" & vbNewLine
                    Linha_Aux &= "   QUANTIDADE ..: " & Qua & " un." & vbNewLine & vbNewLine

                    '--------------------------------------------------------------------
                    LOTES_TEMP_LNTableAdapter.InsertQuery(CInt(NumLote), Cod_op, Cod_Linha, CDec(Med_X), CDec(Med_Y), CInt(Qua), Forma)

                    ' Records the row in DGrid1 only when the whole ordered quantity is to be
                    ' produced. For example, 10 ordered and 10 to produce is recorded; 10 and 6 is
                    ' not.
                    If DOCUMENTO_LNDataGridView.Rows(W).Cells("Quantidade").Value = DOCUMENTO_LNDataGridView.Rows(W).Cells("QuantProduzir").Value Then
                        DGrid1.Rows.Add()
                        DGrid1.Rows(DGrid1.RowCount - 1).Cells("CodL").Value = DOCUMENTO_LNDataGridView.Rows(W).Cells("CodAuto").Value.ToString
                        DGrid1.Rows(DGrid1.RowCount - 1).Cells("NVd").Value = "1"
                    End If
                End If

                ' As verificações a seguir aplicam-se à segunda coluna (2) do ficheiro de origem
                If DOCUMENTO_LNDataGridView.Rows(W).Cells("Cod_Prod_DP").Value.ToString = arr(I1).ToString _
                    AndAlso DOCUMENTO_LNDataGridView.Rows(W).Cells("Optz2").Value = False Then

                    ' Second-glass slot. The steps match the first slot, but the lot code is
                    ' compared with Cod_Prod_DP and the flag checked is the second one.
                    Cod_op = DOCUMENTO_LNDataGridView.Rows(W).Cells("CodigoOP").Value.ToString
                    Cod_Linha = DOCUMENTO_LNDataGridView.Rows(W).Cells("Linha").Value.ToString

                    ' Uses the second glass's own edge thickness, ArestaMM_2, with the same edge
                    ' counts along width and height as the first glass.
                    cantox = Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("ArestaMM_2").Value & "") * Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("NArestasLarg").Value & "")
                    cantoy = Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("ArestaMM_2").Value & "") * Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("NArestasAlt").Value & "")

                    Med_X = (Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("LargOpti_2").Value) + cantox).ToString
                    Med_Y = (Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("AltOpti_2").Value) + cantoy).ToString

                    Qua = DOCUMENTO_LNDataGridView.Rows(W).Cells("QuantProduzir").Value.ToString
                    Forma = DOCUMENTO_LNDataGridView.Rows(W).Cells("CodForma").Value.ToString

                    Linha_Aux &= "   CODIGO OP ...: " & Cod_op & vbNewLine
                    Linha_Aux &= "   LINHA .......: " & Cod_Linha.Replace("*", "") & vbNewLine
                    Linha_Aux &= "   MEDIDA X ....: " & Med_X & " mm" & vbNewLine
                    Linha_Aux &= "   MEDIDA Y ....: " & Med_Y & " mm" & vbNewLine
                    Linha_Aux &= "   QUANTIDADE ..: " & Qua & " un." & vbNewLine & vbNewLine

                    ' INSERIR AS LOTES_LINHAS
                    '--------------------------------------------------------------------
                    LOTES_TEMP_LNTableAdapter.InsertQuery(CInt(NumLote), Cod_op, Cod_Linha, CDec(Med_X), CDec(Med_Y), CInt(Qua), Forma)

                    If DOCUMENTO_LNDataGridView.Rows(W).Cells("Quantidade").Value = DOCUMENTO_LNDataGridView.Rows(W).Cells("QuantProduzir").Value Then
                        DGrid1.Rows.Add()
                        DGrid1.Rows(DGrid1.RowCount - 1).Cells("CodL").Value = DOCUMENTO_LNDataGridView.Rows(W).Cells("CodAuto").Value.ToString
                        ' Slot number 2 tells the list building below which list this auto code
                        ' belongs to.
                        DGrid1.Rows(DGrid1.RowCount - 1).Cells("NVd").Value = "2"
                    End If

                End If

                ' As verificações a seguir aplicam-se à terceira coluna (3) do ficheiro de origem
                If DOCUMENTO_LNDataGridView.Rows(W).Cells("Cod_Prod_TRP").Value.ToString = arr(I1).ToString _
                    AndAlso DOCUMENTO_LNDataGridView.Rows(W).Cells("Optz3").Value = False Then

                    ' Third-glass slot, handled like the other two with Cod_Prod_TRP and the third
                    ' optimised flag.
                    Cod_op = DOCUMENTO_LNDataGridView.Rows(W).Cells("CodigoOP").Value.ToString
                    Cod_Linha = DOCUMENTO_LNDataGridView.Rows(W).Cells("Linha").Value.ToString

                    ' Edge thickness comes from ArestaMM_3, while the width and height edge counts
                    ' are shared with the other slots.
                    cantox = Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("ArestaMM_3").Value & "") * Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("NArestasLarg").Value & "")
                    cantoy = Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("ArestaMM_3").Value & "") * Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("NArestasAlt").Value & "")

                    Med_X = (Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("LargOpti_3").Value) + cantox).ToString
                    Med_Y = (Val(DOCUMENTO_LNDataGridView.Rows(W).Cells("AltOpti_3").Value) + cantoy).ToString

                    Qua = DOCUMENTO_LNDataGridView.Rows(W).Cells("QuantProduzir").Value.ToString
                    Forma = DOCUMENTO_LNDataGridView.Rows(W).Cells("CodForma").Value.ToString

                    Linha_Aux &= "   CODIGO OP ...: " & Cod_op & vbNewLine
                    Linha_Aux &= "   LINHA .......: " & Cod_Linha.Replace("*", "") & vbNewLine
                    Linha_Aux &= "   MEDIDA X ....: " & Med_X & " mm" & vbNewLine
                    Linha_Aux &= "   MEDIDA Y ....: " & Med_Y & " mm" & vbNewLine
                    Linha_Aux &= "   QUANTIDADE ..: " & Qua & " un." & vbNewLine & vbNewLine

                    ' INSERIR AS LOTES_LINHAS
                    '--------------------------------------------------------------------
                    LOTES_TEMP_LNTableAdapter.InsertQuery(CInt(NumLote), Cod_op, Cod_Linha, CDec(Med_X), CDec(Med_Y), CInt(Qua), Forma)

                    If DOCUMENTO_LNDataGridView.Rows(W).Cells("Quantidade").Value = DOCUMENTO_LNDataGridView.Rows(W).Cells("QuantProduzir").Value Then
                        DGrid1.Rows.Add()
                        DGrid1.Rows(DGrid1.RowCount - 1).Cells("CodL").Value = DOCUMENTO_LNDataGridView.Rows(W).Cells("CodAuto").Value.ToString
                        DGrid1.Rows(DGrid1.RowCount - 1).Cells("NVd").Value = "3"
                    End If

                End If
            Next

        Next

        ' Builds one quoted, comma-separated list of auto codes per slot number from DGrid1. Each
        ' list starts with a single quote, so a slot with no rows stays one character long.
        Dim CodigosProd1, CodigosProd2, CodigosProd3, CodigosProd4 As String
        CodigosProd1 = "'"
        CodigosProd2 = "'"
        CodigosProd3 = "'"

        ' Worked example: DGrid1 rows (10, slot 1), (11, slot 2), (12, slot 1) give CodigosProd1 =
        ' '10','12' and leave CodigosProd2 as '11',' until the trim below.
        For I1 = 0 To (DGrid1.RowCount - 1)

            ' Encontrar código pelo número da coluna 1, 2 ou 3 colocando-o na variável dada : CodigosProd1, etc
            Select Case DGrid1.Rows(I1).Cells("NVd").Value.ToString
                Case "1"        ' Se for o 1ª Vidro
                    CodigosProd1 &= DGrid1.Rows(I1).Cells("CodL").Value.ToString
                    ' The closing quote is chosen by whether this is the last row of the whole
                    ' DGrid1, not the last row of this slot. Every list except the one holding the
                    ' final row therefore ends with ','.
                    If I1 <> DGrid1.RowCount - 1 Then
                        CodigosProd1 &= "','"
                    Else
                        CodigosProd1 &= "'"
                    End If

                Case "2"        ' Se for o 2º Vidro
                    CodigosProd2 &= DGrid1.Rows(I1).Cells("CodL").Value.ToString
                    If I1 <> DGrid1.RowCount - 1 Then
                        CodigosProd2 &= "','"
                    Else
                        CodigosProd2 &= "'"
                    End If

                Case "3"       ' Se for o 3º Vidro
                    CodigosProd3 &= DGrid1.Rows(I1).Cells("CodL").Value.ToString
                    If I1 <> DGrid1.RowCount - 1 Then
                        CodigosProd3 &= "','"
                    Else
                        CodigosProd3 &= "'"
                    End If

            End Select

        Next

        ' Removes the trailing ,' left by the separator. For example, '11',' becomes '11'. A list
        ' that already ends in a closing quote after a code is unchanged.
        If CodigosProd1.Length > 2 AndAlso CodigosProd1.Substring(CodigosProd1.Length - 2, 2) = ",'" Then
            CodigosProd1 = CodigosProd1.Remove(CodigosProd1.Length - 2, 2)
        End If


        If CodigosProd2.Length > 2 AndAlso CodigosProd2.Substring(CodigosProd2.Length - 2, 2) = ",'" Then CodigosProd2 = CodigosProd2.Remove(CodigosProd2.Length - 2, 2)

        If CodigosProd3.Length > 2 AndAlso CodigosProd3.Substring(CodigosProd3.Length - 2, 2) = ",'" Then CodigosProd3 = CodigosProd3.Remove(CodigosProd3.Length - 2, 2)

    End Sub

    ''' <summary>
    ''' Deletes every temporary lot header of the given user and the lines belonging to those
    ''' headers. Both deletes run on one open connection. Any failure only shows a warning, and the
    ''' caller goes on inserting new lots.
    ''' </summary>
    Private Function Limpa_Lotes_Temporarios(ByVal Utilizador As String)

        Dim MyConn As SqlConnection = Nothing
        Dim SQLString As String = String.Empty

        SQLString = My.Settings.BrirobexConnectionString
        Try

            MyConn = New SqlConnection(SQLString)

            Dim myComm As New SqlCommand
            myComm.CommandType = CommandType.Text
            ' Lines are deleted first, because the subquery finds them through the user's headers.
            ' Once those headers are gone, their lines could no longer be reached this way.
            myComm.CommandText = ("DELETE FROM LOTES_TEMP_LN WHERE COD_LOTE IN (SELECT COD_LOTE FROM LOTES_TEMP_CB WHERE UTILIZADOR = @Utilizador)")
            myComm.Connection = MyConn
            myComm.Parameters.AddWithValue("@Utilizador", Utilizador)
            MyConn.Open()
            myComm.ExecuteNonQuery()

            myComm.CommandType = CommandType.Text
            ' The same command object is reused, so the @Utilizador parameter added above still
            ' applies to this statement.
            myComm.CommandText = ("DELETE FROM LOTES_TEMP_CB WHERE UTILIZADOR = @Utilizador")
            myComm.Connection = MyConn
            myComm.ExecuteNonQuery()

        Catch ex As Exception
            ' The exception is not passed on. The form keeps loading with whatever old lots
            ' remain.
            BrirobexComponents.MessageBox.Show("Erro ao apagar lotes antigos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            MyConn.Close()
        End Try

        ' The result is always 0, and the caller ignores it.
        Return 0

    End Function

    Private Sub LOTES_TEMP_CBDataGridView_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LOTES_TEMP_CBDataGridView.CellContentDoubleClick
        ' Clicking on the cell content or anywhere else in a header cell both lead to Grid, which
        ' acts on the current row.
        Call Grid()
    End Sub

    Private Sub LOTES_TEMP_CBDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LOTES_TEMP_CBDataGridView.CellDoubleClick
        Call Grid()
    End Sub

    ''' <summary>
    ''' Loads the given lot's lines into DataGridView1, merged by size: one row per Med_X and Med_Y
    ''' pair, with the quantities summed.
    ''' </summary>
    Private Sub Preenche_Filtro(ByVal Cod_Lote As String)
        Dim Linha As Integer
        Dim RConn As String
        RConn = My.Settings.BrirobexConnectionString
        Dim Codigo_Documento As String

        Dim MyConn As SqlConnection = New SqlConnection(RConn)
        Dim MyCmd As SqlDataAdapter
        Dim Ds As DataSet

        MyCmd = New SqlDataAdapter("SELECT Med_X, Med_Y, SUM(Quantidade) AS Quantidade FROM Lotes_Temp_LN WHERE Cod_Lote = @Cod_Lote GROUP BY Med_X, Med_Y", MyConn)
        MyCmd.SelectCommand.Parameters.AddWithValue("@Cod_Lote", Cod_Lote)

        Ds = New DataSet
        MyCmd.Fill(Ds, "Lotes_Temp_LN")
        DataGridView1.DataSource = Ds.Tables("Lotes_Temp_LN")

    End Sub

    ''' <summary>
    ''' Passes the current lot header and its size rows to Principal, then opens the optimisation
    ''' child form. Every value is set before AddChildFormArgs is called.
    ''' </summary>
    Private Sub Grid()

        Dim Linha As Integer
        Dim Codigo As String

        ' Header cells 0, 1 and 2 are copied in grid column order. Changing the column order of
        ' LOTES_TEMP_CBDataGridView changes what is passed on.
        Principal.C_planoPedido = LOTES_TEMP_CBDataGridView.CurrentRow.Cells(0).Value.ToString
        Principal.C_Descricao = LOTES_TEMP_CBDataGridView.CurrentRow.Cells(1).Value.ToString
        Principal.C_data = LOTES_TEMP_CBDataGridView.CurrentRow.Cells(2).Value.ToString


        Codigo = LOTES_TEMP_CBDataGridView.CurrentRow.Cells(0).Value.ToString

        Preenche_Filtro(Codigo)

        ' The number of grouped size rows, stored as text.
        Principal.Numero_Linhas_Lote = DataGridView1.RowCount.ToString

        ' Copies each grouped row into Principal.LinhasLote at the same index, so that array must
        ' have at least as many entries as DataGridView1 has rows.
        For Linha = 0 To DataGridView1.RowCount - 1
            Principal.LinhasLote(Linha).Med_X = DataGridView1.Rows(Linha).Cells(0).Value.ToString
            Principal.LinhasLote(Linha).Med_Y = DataGridView1.Rows(Linha).Cells(1).Value.ToString
            Principal.LinhasLote(Linha).Quantidade = DataGridView1.Rows(Linha).Cells(2).Value.ToString
        Next

        ' Header cell 1 and the lot key in cell 0 are passed on separately from the fields set
        ' above, with cell 0 kept as its raw value.
        Principal.CodProdOptz = LOTES_TEMP_CBDataGridView.CurrentRow.Cells(1).Value.ToString
        Principal.CodLoteOptz = LOTES_TEMP_CBDataGridView.CurrentRow.Cells(0).Value
        ' Opens the optimisation form as a child of Principal with the argument Optimize_orc.
        Principal.AddChildFormArgs(GetType(Brirobex.Optimizacao), "Optimize_orc", New Object() {"Optimize_orc"}, True, Nothing)
    End Sub

    Private Sub LOTES_TEMP_CBDataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LOTES_TEMP_CBDataGridView.CellContentClick

    End Sub
End Class
