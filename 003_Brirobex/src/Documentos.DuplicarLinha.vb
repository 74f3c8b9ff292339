Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies each document line whose CODIGO_AUTO appears in Codigo_AutoTextBox1 into the document
    ''' whose code is in Codigo_AutoTextBox. It then clones that line's child rows under the new
    ''' line id: work rows in three tables, profile lines, rincão lines and AGRAVAMENTOS_LINHA rows.
    ''' The function has no declared return type. It returns 0 whether the copy succeeded or failed,
    ''' so a caller learns of a failure only from the warning box.
    ''' </summary>
    Private Function Duplicar_Linha_Documento(ByVal CodDocSelec As String)

        ' ConnIns carries every INSERT into DOCUMENTO_LN and stays open for the whole loop. The
        ' Finally block closes it whether the loop ended normally or through the Catch.
        Dim ConnIns As SqlClient.SqlConnection = Nothing
        Dim MySQLAl As String = String.Empty
        Dim TabOrigem As String = String.Empty

        Dim MinhaConn As String
        Dim CmdInsert As SqlClient.SqlCommand
        Dim InsertedID As String = String.Empty

        ' PR, EX, OP, PT and FA fill the Pronto, Executing, Optimizado, Optimizado2 and
        ' Optimizado3 columns of the new line (INSERT positions 31 to 35). They replace whatever
        ' the source line held in those columns.
        Dim PR As Integer
        Dim EX As Integer
        Dim OP As Integer
        Dim PT As Integer
        Dim FA As Integer

        MinhaConn = My.Settings.BrirobexConnectionString

        Try

            ConnIns = New SqlClient.SqlConnection(MinhaConn)
            CmdInsert = New SqlClient.SqlCommand
            ConnIns.Open()

            Dim MinhaConn3 As String
            MinhaConn3 = My.Settings.BrirobexConnectionString

            Dim Tabela3 As SqlClient.SqlDataAdapter
            Dim Update3 As SqlClient.SqlConnection
            Dim Myds3 As DataSet

            ' The SELECT runs on its own connection built from the same connection string,
            ' separate from the one used for the inserts.
            Update3 = New SqlClient.SqlConnection(MinhaConn3)

            ' Codigo_AutoTextBox1.Text is spliced into the IN list, so it must hold
            ' comma-separated numeric ids; for example, "12,15" selects two lines. Empty text
            ' yields "IN ()", which the server rejects, and the Catch then shows the warning. This
            ' column order is the contract for everything below: the loop reads cells by position,
            ' and position n here is copied into position n of the INSERT list. Position 0 is the
            ' exception; it is replaced by the target document code.
            Tabela3 = New SqlClient.SqlDataAdapter("SELECT Codigo_Auto,Cod_Prod,Quantidade,Largura,Altura,CBarras,Area,Peso_Unit,Peso_TL,Notas,TpProd,CaixaDp,Cod_Prod_Dp,CaixaTrp,Cod_Prod_Trp,Descricao,ArestaMM,Area_Unit,Preco_M2,Preco_Unit,Descontos,Preco_Total,Desconto_1,Desconto_2,Desconto_3,NArestasLarg,NArestasAlt,Instalacao,NPerfilAlt,NPerfilLarg,Forma,Pronto,Executing,Optimizado,Optimizado2,Optimizado3,Linha,AreaOptz,Export_GRM,Export_GT,Export_GTO,Export_OP,Export_OPNC,Export_OPM,Export_FT,Export_ORC,Export_OPMT,Export_NTD,Export_NTC,Export_VND,CodGRM,CodGT,CodGTO,CodOP,CodOPNC,CodOPM,CodFT,CodORC,CodOPMT,CodNTD,CodNTC,CodVND,Prioritario,CodDEV,CodEMP,CodENC,Export_DEV,Export_EMP,Export_ENC,QuantProduzir,ArestaMM_2,ArestaMM_3,QuantProduzido,UMedida,Valor1,Valor2,Valor3,PrecoBase,ValorCXDP,ValorCXTP,PrecoManual,Taxa_Iva,Valor_Iva,Referencia,Agravamentos,Decalado,LargOpti_1,LargOpti_2,LargOpti_3,AltOpti_1,AltOpti_2,AltOpti_3,ISNULL(Area_Unit_Optz,'0'),ISNULL(Area_Total_Optz,'0'),ISNULL(Peso_unit_Optz,'0'),ISNULL(Peso_Total_Optz,'0'),Cod_NC,Export_NC,CodFornecedor,ChMdCalc,MdCalc,CprdDesc,QtCprd,ISNULL(RIsencao,' '),ISNULL(RIsencaoCode,'M17'),VChapa,CtrCustos,VLargura,VAltura,ISNULL(QuantProduzir_2, 0) AS QuantProduzir_2,ISNULL(QuantProduzido_2, 0) AS QuantProduzido_2,ISNULL(QuantProduzir_3, 0) AS QuantProduzir_3,ISNULL(QuantProduzido_3, 0) AS QuantProduzido_3, OFM_StockIn, OFM_Garbage, OFM_StockOut_IDs, Export_FR, CodFR FROM DOCUMENTO_LN WHERE CODIGO_AUTO IN (" & Me.Codigo_AutoTextBox1.Text & ")", Update3)

            Myds3 = New DataSet

            ' Fill opens and closes Update3 by itself because that connection is closed when Fill
            ' starts, so only ConnIns needs an explicit Close.
            Tabela3.Fill(Myds3, "DOCUMENTO_LN")
            ' Binding the result replaces what GridLinhas showed. The loop then reads the values
            ' back from the grid, so the cell indices below assume the grid's columns were
            ' generated in SELECT order.
            Me.GridLinhas.DataSource = Myds3.Tables("DOCUMENTO_LN")

            ' With no rows in the grid, Temp is -1 and the loop body never runs, so nothing is
            ' inserted.
            Dim Temp As Integer = Me.GridLinhas.RowCount - 1

            For i As Integer = 0 To Temp

                ' The product type comes from the form, not from the row, so every copied line
                ' gets the same five flags. A type outside the four cases leaves the flags at
                ' their initial 0, the same result as "VT".
                Select Case Me.TpProdTextBox.Text

                    ' "PC" sets all five flags. "VS" keeps only Optimizado2 and Optimizado3, "VD"
                    ' only Optimizado3, and "VT" none.
                    Case "PC"

                        PR = 1
                        EX = 1
                        OP = 1
                        PT = 1
                        FA = 1

                    Case "VS"

                        PR = 0
                        EX = 0
                        OP = 0
                        PT = 1
                        FA = 1

                    Case "VD"

                        PR = 0
                        EX = 0
                        OP = 0
                        PT = 0
                        FA = 1

                    Case "VT"

                        PR = 0
                        EX = 0
                        OP = 0
                        PT = 0
                        FA = 0

                End Select

                ' Each EX_ flag turns a grid cell into 1 or 0 for the INSERT, and its cell index
                ' equals its array position below. The suffixes do not always match the column
                ' read. By position in both lists, EX_DEV carries Prioritario (62), EX_EMP
                ' Export_DEV (66), EX_ENC Export_EMP (67), EX_NC Export_ENC (68), EX_FR
                ' PrecoManual (80), EX_EXPNC Export_NC (97) and EX_EXPFR Export_FR (116). Any edit
                ' must keep the cell index and the array position equal.
                Dim EX_GRM As Integer
                Dim EX_GT As Integer
                Dim EX_GTO As Integer
                Dim EX_OP As Integer
                Dim EX_OPNC As Integer
                Dim EX_OPM As Integer
                Dim EX_FT As Integer
                Dim EX_ORC As Integer
                Dim EX_OPMT As Integer
                Dim EX_NTD As Integer
                Dim EX_NTC As Integer
                Dim EX_VND As Integer
                Dim EX_DEV As Integer
                Dim EX_EMP As Integer
                Dim EX_ENC As Integer
                Dim EX_NC As Integer
                Dim EX_FR As Integer
                Dim EX_AGR As Integer
                Dim EX_DEC As Integer
                Dim EX_EXPNC As Integer
                Dim EX_CHMD As Integer
                Dim EX_VCHAPA As Integer
                Dim EX_EXPFR As Integer


                ' A Boolean cell's ToString gives "True" or "False", so only a true value becomes
                ' 1. A database NULL arrives as DBNull, whose ToString is empty, so it becomes 0.
                If Me.GridLinhas.Rows(i).Cells(38).Value.ToString = "True" Then
                    EX_GRM = 1
                Else
                    EX_GRM = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(39).Value.ToString = "True" Then
                    EX_GT = 1
                Else
                    EX_GT = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(40).Value.ToString = "True" Then
                    EX_GTO = 1
                Else
                    EX_GTO = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(41).Value.ToString = "True" Then
                    EX_OP = 1
                Else
                    EX_OP = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(42).Value.ToString = "True" Then
                    EX_OPNC = 1
                Else
                    EX_OPNC = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(43).Value.ToString = "True" Then
                    EX_OPM = 1
                Else
                    EX_OPM = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(44).Value.ToString = "True" Then
                    EX_FT = 1
                Else
                    EX_FT = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(45).Value.ToString = "True" Then
                    EX_ORC = 1
                Else
                    EX_ORC = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(46).Value.ToString = "True" Then
                    EX_OPMT = 1
                Else
                    EX_OPMT = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(47).Value.ToString = "True" Then
                    EX_NTD = 1
                Else
                    EX_NTD = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(48).Value.ToString = "True" Then
                    EX_NTC = 1
                Else
                    EX_NTC = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(49).Value.ToString = "True" Then
                    EX_VND = 1
                Else
                    EX_VND = 0
                End If

                ' Cell 62 is Prioritario in the SELECT list, and this flag is written back at
                ' position 62 of the INSERT, which is also Prioritario.
                If Me.GridLinhas.Rows(i).Cells(62).Value.ToString = "True" Then
                    EX_DEV = 1
                Else
                    EX_DEV = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(66).Value.ToString = "True" Then
                    EX_EMP = 1
                Else
                    EX_EMP = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(67).Value.ToString = "True" Then
                    EX_ENC = 1
                Else
                    EX_ENC = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(68).Value.ToString = "True" Then
                    EX_NC = 1
                Else
                    EX_NC = 0
                End If

                ' Cell 80 is PrecoManual, and the flag returns to PrecoManual at position 80.
                If Me.GridLinhas.Rows(i).Cells(80).Value.ToString = "True" Then
                    EX_FR = 1
                Else
                    EX_FR = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(84).Value.ToString = "True" Then
                    EX_AGR = 1
                Else
                    EX_AGR = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(85).Value.ToString = "True" Then
                    EX_DEC = 1
                Else
                    EX_DEC = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(97).Value.ToString = "True" Then
                    EX_EXPNC = 1
                Else
                    EX_EXPNC = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(99).Value.ToString = "True" Then
                    EX_CHMD = 1
                Else
                    EX_CHMD = 0
                End If

                ' EX_VCHAPA is passed below as the Integer itself rather than its string, so this
                ' one parameter is typed as int while the others are strings.
                If Me.GridLinhas.Rows(i).Cells(105).Value.ToString = "True" Then
                    EX_VCHAPA = 1
                Else
                    EX_VCHAPA = 0
                End If

                If Me.GridLinhas.Rows(i).Cells(116).Value.ToString = "True" Then
                    EX_EXPFR = 1
                Else
                    EX_EXPFR = 0
                End If


                'Inserir um novo Registo
                With CmdInsert

                    .CommandType = CommandType.Text
                    ' The INSERT and SELECT SCOPE_IDENTITY() run as one batch on ConnIns.
                    ' ExecuteScalar therefore receives the identity generated by this INSERT in
                    ' this scope, not one produced by a trigger or another session.
                    .CommandText = "INSERT INTO DOCUMENTO_LN (Codigo,Cod_Prod,Quantidade,Largura,Altura,CBarras,Area,Peso_Unit,Peso_TL,Notas,TpProd,CaixaDp,Cod_Prod_Dp,CaixaTrp,Cod_Prod_Trp,Descricao,ArestaMM,Area_Unit,Preco_M2,Preco_Unit,Descontos,Preco_Total,Desconto_1,Desconto_2,Desconto_3,NArestasLarg,NArestasAlt,Instalacao,NPerfilAlt,NPerfilLarg,Forma,Pronto,Executing,Optimizado,Optimizado2,Optimizado3,Linha,AreaOptz,Export_GRM,Export_GT,Export_GTO,Export_OP,Export_OPNC,Export_OPM,Export_FT,Export_ORC,Export_OPMT,Export_NTD,Export_NTC,Export_VND,CodGRM,CodGT,CodGTO,CodOP,CodOPNC,CodOPM,CodFT,CodORC,CodOPMT,CodNTD,CodNTC,CodVND,Prioritario,CodDEV,CodEMP,CodENC,Export_DEV,Export_EMP,Export_ENC,QuantProduzir,ArestaMM_2,ArestaMM_3,QuantProduzido,UMedida,Valor1,Valor2,Valor3,PrecoBase,ValorCXDP,ValorCXTP,PrecoManual,Taxa_Iva,Valor_Iva,Referencia,Agravamentos,Decalado,LargOpti_1,LargOpti_2,LargOpti_3,AltOpti_1,AltOpti_2,AltOpti_3,Area_Unit_Optz,Area_Total_Optz,Peso_unit_Optz,Peso_Total_Optz,cod_nc,export_nc,CodFornecedor,ChMdCalc,MdCalc,CprdDesc,QtCprd,RIsencao,RIsencaoCode,VChapa,CtrCustos,VLargura,VAltura,QuantProduzir_2,QuantProduzido_2,QuantProduzir_3,QuantProduzido_3, OFM_StockIn, OFM_Garbage, OFM_StockOut_IDs, Export_FR, CodFR) VALUES (@V0,@V1,@V2,@V3,@V4,@V5,@V6,@V7,@V8,@V9,@V10,@V11,@V12,@V13,@V14,@V15,@V16,@V17,@V18,@V19,@V20,@V21,@V22,@V23,@V24,@V25,@V26,@V27,@V28,@V29,@V30,@V31,@V32,@V33,@V34,@V35,@V36,@V37,@V38,@V39,@V40,@V41,@V42,@V43,@V44,@V45,@V46,@V47,@V48,@V49,@V50,@V51,@V52,@V53,@V54,@V55,@V56,@V57,@V58,@V59,@V60,@V61,@V62,@V63,@V64,@V65,@V66,@V67,@V68,@V69,@V70,@V71,@V72,@V73,@V74,@V75,@V76,@V77,@V78,@V79,@V80,@V81,@V82,@V83,@V84,@V85,@V86,@V87,@V88,@V89,@V90,@V91,@V92,@V93,@V94,@V95,@V96,@V97,@V98,@V99,@V100,@V101,@V102,@V103,@V104,@V105,@V106,@V107,@V108,@V109,@V110,@V111,@V112,@V113,@V114,@V115,@V116,@V117) SELECT SCOPE_IDENTITY()"
                    ' CmdInsert is reused for every row. Without the Clear, the second row would
                    ' add @V118 onward while the old @V0 to @V117 kept the first row's values.
                    .Parameters.Clear()
                    ' Array position is the parameter number and must follow the INSERT column
                    ' order. Numeric cells go through Replace(",", ".") because ToString follows
                    ' the current culture: a Decimal 12.5 under a comma-decimal culture reads
                    ' "12,5" and becomes "12.5", which the server can convert from the string
                    ' parameter. Text columns such as Cod_Prod, CBarras, Descricao and
                    ' CodFornecedor skip the replace. Positions 31 to 35 take the product-type
                    ' flags instead of the source cells.
                    For Each Valor As Object In New Object() {Me.Codigo_AutoTextBox.Text, Me.GridLinhas.Rows(i).Cells(1).Value.ToString, Me.GridLinhas.Rows(i).Cells(2).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(3).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(4).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(5).Value.ToString, Me.GridLinhas.Rows(i).Cells(6).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(7).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(8).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(9).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(10).Value.ToString, Me.GridLinhas.Rows(i).Cells(11).Value.ToString, Me.GridLinhas.Rows(i).Cells(12).Value.ToString, Me.GridLinhas.Rows(i).Cells(13).Value.ToString, Me.GridLinhas.Rows(i).Cells(14).Value.ToString, Me.GridLinhas.Rows(i).Cells(15).Value.ToString, Me.GridLinhas.Rows(i).Cells(16).Value.ToString, Me.GridLinhas.Rows(i).Cells(17).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(18).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(19).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(20).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(21).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(22).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(23).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(24).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(25).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(26).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(27).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(28).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(29).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(30).Value.ToString.Replace(",", "."), PR.ToString, EX.ToString, OP.ToString, PT.ToString, FA.ToString, Me.GridLinhas.Rows(i).Cells(36).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(37).Value.ToString.Replace(",", "."), EX_GRM.ToString, EX_GT.ToString, EX_GTO.ToString, EX_OP.ToString, EX_OPNC.ToString, EX_OPM.ToString, EX_FT.ToString, EX_ORC.ToString, EX_OPMT.ToString, EX_NTD.ToString, EX_NTC.ToString, EX_VND.ToString, Me.GridLinhas.Rows(i).Cells(50).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(51).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(52).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(53).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(54).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(55).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(56).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(57).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(58).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(59).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(60).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(61).Value.ToString.Replace(",", "."), EX_DEV.ToString, Me.GridLinhas.Rows(i).Cells(63).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(64).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(65).Value.ToString.Replace(",", "."), EX_EMP.ToString, EX_ENC.ToString, EX_NC.ToString, Me.GridLinhas.Rows(i).Cells(69).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(70).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(71).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(72).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(73).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(74).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(75).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(76).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(77).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(78).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(79).Value.ToString.Replace(",", "."), EX_FR.ToString, Me.GridLinhas.Rows(i).Cells(81).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(82).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(83).Value.ToString.Replace(",", "."), EX_AGR.ToString, EX_DEC.ToString, Me.GridLinhas.Rows(i).Cells(86).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(87).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(88).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(89).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(90).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(91).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(92).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(93).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(94).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(95).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(96).Value.ToString.Replace(",", "."), EX_EXPNC.ToString, Me.GridLinhas.Rows(i).Cells(98).Value.ToString, EX_CHMD.ToString, Me.GridLinhas.Rows(i).Cells(100).Value.ToString, Me.GridLinhas.Rows(i).Cells(101).Value.ToString, Me.GridLinhas.Rows(i).Cells(102).Value.ToString, Me.GridLinhas.Rows(i).Cells(103).Value.ToString, Me.GridLinhas.Rows(i).Cells(104).Value.ToString, EX_VCHAPA, Me.GridLinhas.Rows(i).Cells(106).Value.ToString, Me.GridLinhas.Rows(i).Cells(107).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(108).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(109).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(110).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(111).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(112).Value.ToString.Replace(",", "."), Me.GridLinhas.Rows(i).Cells(113).Value.ToString, Me.GridLinhas.Rows(i).Cells(114).Value.ToString, Me.GridLinhas.Rows(i).Cells(115).Value.ToString, EX_EXPFR.ToString, Me.GridLinhas.Rows(i).Cells(117).Value.ToString.Replace(",", ".")}
                        ' After the Clear, the count is 0, so the n-th value added is named @Vn.
                        ' This gives @V0 to @V117 for the 118 values, matching the VALUES clause.
                        ' AddWithValue infers each parameter's type from its value, so the strings
                        ' go as nvarchar and the server converts them to the column types.
                        .Parameters.AddWithValue("@V" & .Parameters.Count, Valor)
                    Next
                    .Connection = ConnIns

                End With

                ' SCOPE_IDENTITY returns a numeric value, and assigning it to the String
                ' InsertedID uses implicit conversion, so 57 becomes "57". Every following query
                ' splices in this string as the new line id.
                InsertedID = CmdInsert.ExecuteScalar

                ' Each new id is appended after a comma, so copying two lines that receive ids 57
                ' and 58 adds ",57,58". The following steps need the new id and must come after
                ' the INSERT. The line's barcode is rewritten from its own id, overwriting the
                ' CBarras copied from the source, and LineOrder is set equal to the id. Child rows
                ' are then selected by cell 0, the source line's Codigo_Auto, and re-owned by
                ' InsertedID.
                LinhasDivididas = LinhasDivididas & "," & InsertedID

                'Inserir o código de barras da Linha
                Call Actualiza_CodBarras_Linha(InsertedID)

                'Actualizar ordem da linha
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_LN SET LineOrder = CODIGO_AUTO WHERE CODIGO_AUTO = '" & InsertedID & "'", String.Empty, "Erro ao actualizar ordem da linha!")

                'Exportar Trabalhos de Produção para o Documento
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("INSERT INTO DOCUMENTO_WORK_LN (CodigoCB, Codwork, Quantidade, Valor, CodLinhaDocumento, Pronto, Executing, CodBarras, Preco, Cod_Lote) (SELECT CodigoCB, Codwork, Quantidade, Valor, " & InsertedID & " as CodLinhaDocumento, Pronto, Executing, CodBarras, Preco, Cod_Lote FROM DOCUMENTO_WORK_LN WHERE CodLinhaDocumento = " & Me.GridLinhas.Rows(i).Cells(0).Value.ToString & ")", String.Empty, "Erro ao exportar trabalhos das linhas!")

                'Inserir o código de barras do trabalho na Linha
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_WORK_LN SET CODBARRAS = '*W-1-' + CAST(CODAUTO AS VARCHAR) + '-' + CODWORK + '*' WHERE CODLINHADOCUMENTO = " & InsertedID, String.Empty, "Erro ao actualizar código de barras da linha!")

                ' All three work tables follow the same pattern: copy the source line's rows under
                ' InsertedID, then rebuild CodBarras from each copied row's own CODAUTO, since the
                ' copied value came from the source row. The digit after W identifies the table; a
                ' row with CODAUTO 900 and CODWORK 'C01' here gets "*W-2-900-C01*". The update
                ' filters on the new line id, which was created moments before, so only the rows
                ' just copied are touched.
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("INSERT INTO DOCUMENTO_WORK_LN_2 (CodigoCB, Codwork, Quantidade, Valor, CodLinhaDocumento, Pronto, Executing, CodBarras, Preco, Cod_Lote) (SELECT CodigoCB, Codwork, Quantidade, Valor, " & InsertedID & " as CodLinhaDocumento, Pronto, Executing, CodBarras, Preco, Cod_Lote FROM DOCUMENTO_WORK_LN_2 WHERE CodLinhaDocumento = " & Me.GridLinhas.Rows(i).Cells(0).Value.ToString & ")", String.Empty, "Erro ao exportar trabalhos das linhas!")

                'Inserir o código de barras do trabalho na Linha
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_WORK_LN_2 SET CODBARRAS = '*W-2-' + CAST(CODAUTO AS VARCHAR) + '-' + CODWORK + '*' WHERE CODLINHADOCUMENTO = " & InsertedID, String.Empty, "Erro ao actualizar código de barras da linha!")

                ' This is the third work table, with the same copy-then-barcode order and "*W-3-"
                ' as the prefix.
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("INSERT INTO DOCUMENTO_WORK_LN_3 (CodigoCB, Codwork, Quantidade, Valor, CodLinhaDocumento, Pronto, Executing, CodBarras, Preco, Cod_Lote) (SELECT CodigoCB, Codwork, Quantidade, Valor, " & InsertedID & " as CodLinhaDocumento, Pronto, Executing, CodBarras, Preco, Cod_Lote FROM DOCUMENTO_WORK_LN_3 WHERE CodLinhaDocumento = " & Me.GridLinhas.Rows(i).Cells(0).Value.ToString & ")", String.Empty, "Erro ao exportar trabalhos das linhas!")

                'Inserir o código de barras do trabalho na Linha
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_WORK_LN_3 SET CODBARRAS = '*W-3-' + CAST(CODAUTO AS VARCHAR) + '-' + CODWORK + '*' WHERE CODLINHADOCUMENTO = " & InsertedID, String.Empty, "Erro ao actualizar código de barras da linha!")

                'Exportar Linhas de Perfil para o Documento
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("INSERT INTO PERFIL_VD_DOCUMENTO (Codigo, Quant_A, Med_A, Quant_B, Med_B, Quant_C, Med_C, Quant_D, Med_D, Cod_Perfil, Corte_Recto, Corte_Inclinado, Cruzeta, Med_ACt, Med_BCt, Med_CCt, Med_DCt) " & " (SELECT " & InsertedID & " AS Codigo, Quant_A, Med_A, Quant_B, Med_B, Quant_C, Med_C, Quant_D, Med_D, Cod_Perfil, Corte_Recto, Corte_Inclinado, Cruzeta, Med_ACt, Med_BCt, Med_CCt, Med_DCt FROM " & " PERFIL_VD_DOCUMENTO WHERE CODIGO = " & Me.GridLinhas.Rows(i).Cells(0).Value.ToString & ")", String.Empty, "Erro ao exportar linhas de perfil!")


                ' Rincão lines are keyed by LINHA_DOC, and the profile lines copied just above are
                ' keyed by Codigo. Both are cloned with InsertedID in the key column and, unlike
                ' work rows, have no barcode to rebuild.
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("INSERT INTO RINCAO_VD_DOCUMENTO (LINHA_DOC,LARGURA,INICIO,FIM,VERTICAL,HORIZONTAL,MARGEM) " & "(SELECT " & InsertedID & " AS LINHA_DOC,LARGURA,INICIO,FIM,VERTICAL,HORIZONTAL,MARGEM FROM " & "RINCAO_VD_DOCUMENTO WHERE LINHA_DOC = " & Me.GridLinhas.Rows(i).Cells(0).Value.ToString & ")", String.Empty, "Erro ao copiar linhas de rincão!")

                ' AGRAVAMENTOS_LINHA rows are keyed by Codigo and copied last. The line's own
                ' Agravamentos column was already copied with the other columns.
                Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("INSERT INTO AGRAVAMENTOS_LINHA (Codigo, Descricao, Valor, Metodo) (SELECT " & InsertedID & " AS Codigo, Descricao, Valor, Metodo FROM AGRAVAMENTOS_LINHA WHERE CODIGO = " & Me.GridLinhas.Rows(i).Cells(0).Value.ToString & ")", String.Empty, "Erro ao exportar agravamentos da linha!")

            Next

        Catch Excecao As Exception
            ' Any exception, in the load or in any row, ends the loop here. Lines and child rows
            ' inserted for earlier rows are not removed, and the exception itself is neither shown
            ' nor kept; only this fixed warning appears.
            BrirobexComponents.MessageBox.Show("Erro ao duplicar a linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

            ' This runs on both paths, so the insert connection is released even after a failure.
            ConnIns.Close()

        End Try

        ' The function returns 0 on every path.
        Return 0

    End Function

    Private Sub Actualiza_CodBarras_Linha(ByVal CodL As String)

        Dim CodBarras As String

        CodBarras = "*L-" & CodL & "*"

        'Actualizar o código de barras da linha do documento
        Call Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_LN SET CBARRAS = '" & CodBarras & "' WHERE CODIGO_AUTO = '" & CodL & "'", String.Empty, "Erro ao actualizar código de barras da linha!")

    End Sub

End Class
