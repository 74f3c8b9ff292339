' Handles profile-line removal, mould dimension lookups and delivery-date estimates for the
' Documentos form. Most query methods open their own SqlConnection from
' My.Settings.BrirobexConnectionString and close it in Finally. Apaga_Perfil can instead run on a
' caller's connection and transaction through a ModelContext. PlannData_m2 reads daily capacity
' from CAPACIDADES_PROD and weighted glass areas from Get_Total_M2_Documento,
' Get_Total_M2_Anteriores and Get_Total_M2_Dia, then turns them into a date and hour in
' Data_EntregaDateTimePicker. PlannData_Unid sets that picker from unit counts instead, and mould
' codes typed in FormaTextBox fill the height and width boxes.
Imports System.Data.SqlClient

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Apaga_Perfil"

    ''' <summary>
    ''' Returns stock for the PERFIL_VD_DOCUMENTO row Linha to PRODUTOS, deletes the row and reloads
    ''' the adapter. Tipo_DocTextBox picks which stock columns change. It returns False on any
    ''' exception and True otherwise; without a modelContext the error is shown in a message box
    ''' instead of being logged.
    ''' </summary>
    Private Function Apaga_Perfil(ByVal Linha As String, Optional modelContext As Model.ModelContext = Nothing, Optional errorMessage As String = "") As Boolean
        Dim con As SqlConnection = Nothing
        Dim cmd As SqlCommand
        Dim DBConnectionstring As String
        DBConnectionstring = My.Settings.BrirobexConnectionString
        Try
            con = New SqlConnection(DBConnectionstring)
            cmd = New SqlCommand
            ' One @Linha parameter serves every command text below, because the same SqlCommand is
            ' reused; a Nothing Linha is sent as an empty string.
            cmd.Parameters.AddWithValue("@Linha", If(Linha, ""))
            con.Open()

            ' Only the listed type codes touch stock; for any other Tipo_Doc the row is just
            ' deleted.
            Select Case Tipo_DocTextBox.Text

                Case "3", "4", "5", "6"
                    With cmd
                        .CommandType = CommandType.Text
                        ' The restored quantity is the sum of quant times med over the four pairs,
                        ' divided by 1000; for example quant_a 2 and med_a 1500 with the other
                        ' pairs zero adds 3. If no row matches @Linha, the outer WHERE compares
                        ' Codigo with NULL and no product is updated.
                        .CommandText = "UPDATE PRODUTOS SET EXISTEN_DISPON = EXISTEN_DISPON + (select SUM((quant_a*med_a)+(quant_b*med_b)+(quant_c*med_c)+(quant_d*med_d))/1000 from PERFIL_VD_DOCUMENTO where Codigo = @Linha) where Codigo = (select Cod_Perfil from PERFIL_VD_DOCUMENTO where Codigo = @Linha)"

                        ' The local connection is opened above even when a modelContext is given;
                        ' in that case the command runs on the context's connection and
                        ' transaction so it commits or rolls back with the caller's work.
                        If (IsNothing(modelContext)) Then
                            .Connection = con
                        Else
                            .Connection = modelContext.SqlConnection
                            .Transaction = modelContext.SqlTransaction
                        End If

                    End With
                    cmd.ExecuteNonQuery()

                Case "8", "9", "1", "7", "13", "45"
                    With cmd
                        .CommandType = CommandType.Text
                        ' These document types restore both physical stock (EXISTENCIAS) and
                        ' available stock (EXISTEN_DISPON), so two updates run in turn.
                        .CommandText = "UPDATE PRODUTOS SET EXISTENCIAS = EXISTENCIAS + (select SUM((quant_a*med_a)+(quant_b*med_b)+(quant_c*med_c)+(quant_d*med_d))/1000 from PERFIL_VD_DOCUMENTO where Codigo = @Linha) where Codigo = (select Cod_Perfil from PERFIL_VD_DOCUMENTO where Codigo = @Linha)"

                        If (IsNothing(modelContext)) Then
                            .Connection = con
                        Else
                            .Connection = modelContext.SqlConnection
                            .Transaction = modelContext.SqlTransaction
                        End If

                    End With
                    cmd.ExecuteNonQuery()

                    With cmd
                        .CommandType = CommandType.Text
                        .CommandText = "UPDATE PRODUTOS SET EXISTEN_DISPON = EXISTEN_DISPON + (select SUM((quant_a*med_a)+(quant_b*med_b)+(quant_c*med_c)+(quant_d*med_d))/1000 from PERFIL_VD_DOCUMENTO where Codigo = @Linha) where Codigo = (select Cod_Perfil from PERFIL_VD_DOCUMENTO where Codigo = @Linha)"

                        If (IsNothing(modelContext)) Then
                            .Connection = con
                        Else
                            .Connection = modelContext.SqlConnection
                            .Transaction = modelContext.SqlTransaction
                        End If
                    End With
                    cmd.ExecuteNonQuery()

            End Select

            ' The delete must come after the updates, because they read the quantities from the
            ' very row removed here; reversed, they would find nothing to add back.
            With cmd
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM PERFIL_VD_DOCUMENTO WHERE CODIGO = @Linha"

                If (IsNothing(modelContext)) Then
                    .Connection = con
                Else
                    .Connection = modelContext.SqlConnection
                    .Transaction = modelContext.SqlTransaction
                End If

            End With
            cmd.ExecuteNonQuery()

            If (IsNothing(modelContext)) Then
                ' The adapter uses the same connection or transaction as the delete, so the reload
                ' sees the row already gone within that transaction.
                PERFIL_VD_DOCUMENTOTableAdapter.Connection = con
            Else
                PERFIL_VD_DOCUMENTOTableAdapter.Connection = modelContext.SqlConnection
                PERFIL_VD_DOCUMENTOTableAdapter.Transaction = modelContext.SqlTransaction
            End If

            PERFIL_VD_DOCUMENTOTableAdapter.Fill(Me.BrirobexDataSet.PERFIL_VD_DOCUMENTO)

        Catch ex As Exception
            ' With a context, the error is logged through it and the dialog is skipped;
            ' errorMessage is a ByVal parameter, so the assignment stays local.
            If Not IsNothing(modelContext) Then
                modelContext.LogException(_modelContext.LastException)
                errorMessage = "Erro ao actualizar perfil!"
            Else
                BrirobexComponents.MessageBox.Show("Erro ao actualizar perfil!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            Return False
        Finally
            ' Only the locally created connection is closed here; the context's connection is left
            ' open for its owner.
            If con IsNot Nothing Then
                con.Close()
            End If
        End Try
        Return True
    End Function

#End Region

#Region "Scripts Calculo Data de Produção "

    ''' <summary>
    ''' An empty, blank or zero mould code opens the mould table for picking; any other code opens
    ''' Visualiza_Molde with that code as its argument.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click

        If FormaTextBox.Text = "" Or FormaTextBox.Text = " " Or FormaTextBox.Text = "0" Then
            Principal.AddChildForm(Of TabelaFormas_TipoMolde)(sender, True, Nothing)

        Else
            Principal.AddChildFormArgs(GetType(Visualiza_Molde), sender, New Object() {FormaTextBox.Text}, True, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Only digits and control keys such as Backspace pass through, so FormaTextBox holds a numeric
    ''' mould code.
    ''' </summary>
    Private Sub FormaTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FormaTextBox.KeyPress

        'VALIDA PARA SÓ ACEITAR NÚMEROS... 
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then

            e.Handled = True

        End If

        ' Enter recalculates the price and moves focus to NotasTextBox.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            Verifica_Preco_Base_MAIS_Agravamentos()
            NotasTextBox.Focus()
        End If

    End Sub

    Private Sub FormaTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FormaTextBox.TextChanged
        ' Emptying the box writes "0", which fires TextChanged again and then falls into the "0"
        ' branch, where no lookup runs. SelectAll lets the next digit replace the zero.
        If FormaTextBox.Text.Length = 0 Then
            FormaTextBox.Text = "0"
            FormaTextBox.SelectAll()
        Else
            ' "System.Data.DataRowView" is the text a bound row object can show instead of a code,
            ' so it is skipped along with "0" to avoid a useless lookup.
            If FormaTextBox.Text <> "0" AndAlso FormaTextBox.Text.Trim <> "System.Data.DataRowView" Then
                AlturaTextBox.Text = Get_Altura_Forma(FormaTextBox.Text)
                LarguraTextBox.Text = Get_Largura_Forma(FormaTextBox.Text)
            End If
        End If
    End Sub

    Private Function Get_Largura_Forma(ByVal CodMolde As String)
        Return CStr(Get_Valor_Forma("SELECT BASE FROM TABELA_MOLDES_CB WHERE CODIGO_AUTO = @CodMolde", CodMolde, "Erro ao verificar largura do molde!"))
    End Function

    Private Function Get_Altura_Forma(ByVal CodMolde As String)
        Return CStr(Get_Valor_Forma("SELECT ALTURA FROM TABELA_MOLDES_CB WHERE CODIGO_AUTO = @CodMolde", CodMolde, "Erro ao verificar altura do molde!"))
    End Function

    Private Function Get_Valor_Forma(ByVal Query As String, ByVal CodMolde As String, ByVal MsgErro As String) As String
        Dim con As SqlConnection = Nothing
        Try
            con = New SqlConnection(My.Settings.BrirobexConnectionString)
            Dim cmd As New SqlCommand(Query, con)
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@CodMolde", If(CodMolde, ""))
            con.Open()
            Dim valor As Object = cmd.ExecuteScalar()
            If valor Is Nothing OrElse IsDBNull(valor) Then
                Return ""
            End If
            Return CStr(valor)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show(MsgErro, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return ""
        Finally
            If con IsNot Nothing Then
                con.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Estimates the delivery date and time from glass area. Capacity per day comes from
    ''' Get_Total_M2_Dia(), load is weighted area, and a working day is taken as horaDiaVidro hours.
    ''' Whole multiples of capacity become days, and the remainder becomes hours and minutes added
    ''' to the date. It always returns 0; the result lives only in Data_EntregaDateTimePicker.
    ''' </summary>
    Private Function PlannData_m2()
        Dim anterior, diasOcupados, atual As Double
        Dim DiaTotalCapacidade As Integer = 0
        Dim m2Date As Double = 0
        Dim m2Hoje As Double = 0
        Dim m2Atual As Double = 0
        Dim m2Total As Double = 0
        Dim minResult As Double = 0

        ' reajusteHrIdaHoje is the extra hour. reajusteHrVoltaHoje is the hour threshold that
        ' triggers it. reajusteHrIdaDate is the base hour used when the target day is free, or
        ' added on top when it is not.
        Dim reajusteHrIdaHoje As Double = 1 ' Acrescentar 1 à primeira hora quando ocorrer entrega 'extra' ao proximo dia.
        Dim reajusteHrVoltaHoje As Double = 4
        Dim reajusteHrIdaDate As Double = 8
        Dim horaDiaVidro As Double = 8

        ' Date.Today has no time part, so all hours and minutes below are counted from midnight.
        Data_EntregaDateTimePicker.Value = Date.Today

        DiaTotalCapacidade = Get_Total_M2_Dia()
        atual = Get_Total_M2_Documento(CodigoTextBox2.Text)
        anterior = Get_Total_M2_Anteriores(Data_EntregaDateTimePicker.Value)

        ' Days occupied is whole-capacity division of the combined area; with capacity 100,
        ' anterior 0 and atual 250 it gives 2. When anterior is 0 and atual equals capacity
        ' exactly, no branch matches and diasOcupados keeps its default 0.
        If anterior = 0 And atual < DiaTotalCapacidade Then
            diasOcupados = 0
        ElseIf anterior = 0 And atual > DiaTotalCapacidade Then
            diasOcupados = atual \ DiaTotalCapacidade
        ElseIf anterior > 0 Then
            If anterior + atual > DiaTotalCapacidade Then
                diasOcupados = (anterior + atual) \ DiaTotalCapacidade
            Else
                diasOcupados = 0
            End If
        End If

        ' The leftover area becomes hours of an 8-hour day; with capacity 100 and atual 250, the
        ' remainder 50 gives 50 × 8 / 100 = 4 hours.
        m2Atual = (atual Mod DiaTotalCapacidade) * horaDiaVidro / DiaTotalCapacidade
        m2Atual = Math.Round(m2Atual, 2, MidpointRounding.AwayFromZero)
        Data_EntregaDateTimePicker.Value = DateAdd(DateInterval.Day, CInt(diasOcupados), Data_EntregaDateTimePicker.Value)

        ' m2Date stays 0 when nothing was issued earlier today. Otherwise it is the other area
        ' already due on the target date.
        If anterior = 0 Then
            m2Date = 0
        Else
            m2Date = Get_Total_M2_Dia(Data_EntregaDateTimePicker.Value)
        End If

        ' Area above one day's capacity is reduced by the capacity of the days already counted.
        If m2Date > DiaTotalCapacidade Then
            m2Date = m2Date - (DiaTotalCapacidade * diasOcupados)
        End If

        m2Hoje = 0
        ' A free target day starts at hour 8; a busy one converts its remaining area to hours the
        ' same way as m2Atual.
        If m2Date = 0 Then
            m2Hoje = reajusteHrIdaDate
        Else
            m2Hoje = Math.Round((m2Date Mod DiaTotalCapacidade) * horaDiaVidro / DiaTotalCapacidade, 2, MidpointRounding.AwayFromZero)
        End If

        m2Total = m2Hoje + m2Atual

        ' With capacity 100, a free day and atual 60: m2Atual is 4.8, which exceeds 4, so m2Total
        ' becomes 8 + 4.8 + 1 = 13.8. At 50 it is exactly 4, so no hour is added and the total is
        ' 12.
        If m2Hoje = reajusteHrIdaDate And m2Atual > reajusteHrVoltaHoje Then
            m2Total += reajusteHrIdaHoje
        End If

        Dim hor As Double = Int(m2Total)
        ' Only the fraction becomes minutes: 13.8 gives hor 13 and Round(0.8, 2) × 60 = 48
        ' minutes.
        minResult = Math.Round(m2Total - hor, 2, MidpointRounding.AwayFromZero) * 60

        ' A free day gets the whole hours added directly. A busy day gets 8 more hours first, so
        ' 13.8 there lands at 21:48 instead of 13:48.
        If m2Date = 0 Then
            'Caso não haja nada neste dia entrega em espelho no proprio dia.
            '(m2 idas + m2 atual)
            Data_EntregaDateTimePicker.Value = DateAdd(DateInterval.Hour, Int(m2Total), Data_EntregaDateTimePicker.Value)
        Else
            'Caso haja ja trabalhos neste dia, a hora de trabalhos existentes dentro da capacidade diaria e maior que 8 horas calculados
            'depois, entrega será para o dia a seguir.
            '8HORAS + (m2 idas + m2 atual) das horas que sobraram pq ja excederam as 8 horas em m2 calculados anteriormente.
            Data_EntregaDateTimePicker.Value = DateAdd(DateInterval.Hour, reajusteHrIdaDate + Int(m2Total), Data_EntregaDateTimePicker.Value)
        End If

        Data_EntregaDateTimePicker.Value = DateAdd(DateInterval.Minute, minResult, Data_EntregaDateTimePicker.Value)

        PlannData_m2 = 0

    End Function

    ''' <summary>
    ''' Reads the daily glass capacity. Funcoes_Partilhadas receives 0 as the value to fall back on,
    ''' which PlannData_m2 then divides by.
    ''' </summary>
    Private Function Get_Total_M2_Dia()
        '23/07/2012
        Get_Total_M2_Dia = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Double("SELECT C_VIDRO_DUP FROM CAPACIDADES_PROD", "", "Erro ao verificar quantidade de vidro a cortar no documento x!", 0)
    End Function

    ''' <summary>
    ''' Returns the weighted not-ready area of document Doc: VS lines count once, VD twice, VT three
    ''' times. On error the dialog is shown and the total stays 0.
    ''' </summary>
    Private Function Get_Total_M2_Documento(ByVal Doc As String)

        '23/07/2012
        Dim con As SqlConnection = Nothing
        Dim dblVS As Double = 0
        Dim dblVD As Double = 0
        Dim dblVT As Double = 0
        Dim dblTotal As Double = 0

        Dim DBConnectionstring As String
        DBConnectionstring = My.Settings.BrirobexConnectionString

        Try
            con = New SqlConnection(DBConnectionstring)
            Dim cmd As New SqlClient.SqlCommand
            cmd.Parameters.AddWithValue("@Doc", If(Doc, ""))
            con.Open()

            cmd.CommandType = CommandType.Text
            ' Doc is the visible document code; DOCUMENTO_CB maps it to codigo_auto, which is the
            ' key DOCUMENTO_LN lines use.
            cmd.CommandText = "SELECT ISNULL(SUM(dbo.DOCUMENTO_LN.Area),0) AS AREA_TOTAL " _
 & "FROM dbo.DOCUMENTO_LN where Codigo = (select codigo_auto from DOCUMENTO_CB where codigo = (@Doc)) and (Pronto = '0') AND (TpProd LIKE 'VS')"

            cmd.Connection = con

            ' ISNULL makes an empty sum 0, so CDbl never sees DBNull. The same command and @Doc
            ' parameter are reused by the next two queries.
            dblVS = CDbl(cmd.ExecuteScalar())

            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT ISNULL(SUM(dbo.DOCUMENTO_LN.Area),0)*2 AS AREA_TOTAL " _
& "FROM dbo.DOCUMENTO_LN where Codigo = (select codigo_auto from DOCUMENTO_CB where codigo = (@Doc)) and (Pronto = '0') AND (TpProd LIKE 'VD')"

            cmd.Connection = con

            dblVD = CDbl(cmd.ExecuteScalar())
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT ISNULL(SUM(dbo.DOCUMENTO_LN.Area),0)*3 AS AREA_TOTAL " _
& "FROM dbo.DOCUMENTO_LN where Codigo = (select codigo_auto from DOCUMENTO_CB where codigo = (@Doc)) and (Pronto = '0') AND (TpProd LIKE 'VT')"

            cmd.Connection = con

            dblVT = CDbl(cmd.ExecuteScalar())
            ' For 10 m² VS, 5 m² VD and 2 m² VT the total is 10 + 10 + 6 = 26.
            dblTotal = dblVS + dblVD + dblVT

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar quantidade de vidro a cortar no documento x!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            con.Close()
        End Try
        Get_Total_M2_Documento = dblTotal
    End Function

    ''' <summary>
    ''' Sums the weighted not-ready area of type 3, 5 and 6 documents issued on day Dia whose
    ''' codigo_auto is lower than the current one in Codigo_AutoTextBox.
    ''' </summary>
    Private Function Get_Total_M2_Anteriores(ByVal Dia As String)

        '23/07/2012
        Dim con As SqlConnection = Nothing
        Dim cmd As SqlCommand
        Dim dblVS As Double = 0
        Dim dblVD As Double = 0
        Dim dblVT As Double = 0
        Dim dblTotal As Double = 0

        Dim DBConnectionstring As String
        DBConnectionstring = My.Settings.BrirobexConnectionString

        Try
            con = New SqlConnection(DBConnectionstring)
            cmd = New SqlClient.SqlCommand
            cmd.Parameters.AddWithValue("@Dia", If(Dia, ""))
            con.Open()

            With cmd
                .CommandType = CommandType.Text
                ' The inner varchar round trip with style 105 (dd-mm-yyyy) drops the time from
                ' dataemissao, so all documents of that calendar day match @Dia.
                .CommandText = "SELECT ISNULL(SUM(dbo.DOCUMENTO_LN.Area),0) AS AREA_TOTAL" _
& " FROM dbo.DOCUMENTO_LN where Codigo in (select codigo_auto from DOCUMENTO_CB" _
& " where convert(smalldatetime,convert(varchar,dataemissao,105),105) = convert(smalldatetime,@Dia,105)" _
& " and codigo_auto < " & Val(Codigo_AutoTextBox.Text) & " and Tipo_Doc in ( '3','5','6')) and (Pronto = '0') AND (TpProd LIKE 'VS')"
                .Connection = con
            End With

            dblVS = CDbl(cmd.ExecuteScalar())

            With cmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT ISNULL(SUM(dbo.DOCUMENTO_LN.Area),0)*2 AS AREA_TOTAL" _
& " FROM dbo.DOCUMENTO_LN where Codigo in (select codigo_auto from DOCUMENTO_CB" _
& " where convert(smalldatetime,convert(varchar,dataemissao,105),105) = convert(smalldatetime,@Dia,105)" _
& " and codigo_auto < " & Val(Codigo_AutoTextBox.Text) & " and Tipo_Doc in ( '3','5','6')) and (Pronto = '0') AND (TpProd LIKE 'VD')"
                .Connection = con
            End With

            dblVD = CDbl(cmd.ExecuteScalar())

            With cmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT ISNULL(SUM(dbo.DOCUMENTO_LN.Area),0)*3 AS AREA_TOTAL" _
& " FROM dbo.DOCUMENTO_LN where Codigo in (select codigo_auto from DOCUMENTO_CB" _
& " where convert(smalldatetime,convert(varchar,dataemissao,105),105) = convert(smalldatetime,@Dia,105)" _
& " and codigo_auto < " & Val(Codigo_AutoTextBox.Text) & " and Tipo_Doc in ( '3','5','6')) and (Pronto = '0') AND (TpProd LIKE 'VT')"
                .Connection = con
            End With

            dblVT = CDbl(cmd.ExecuteScalar())

            dblTotal = dblVS + dblVD + dblVT

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar quantidade de vidro a cortar no dia x!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            con.Close()
        End Try
        Get_Total_M2_Anteriores = dblTotal
    End Function

    ''' <summary>
    ''' Sums the weighted not-ready area of type 3, 5 and 6 documents due for delivery on day Dia,
    ''' leaving out the current document. It uses data_entrega, where Get_Total_M2_Anteriores uses
    ''' emission date.
    ''' </summary>
    Private Function Get_Total_M2_Dia(ByVal Dia As String)

        '23/07/2012
        Dim con As SqlConnection = Nothing
        Dim cmd As SqlCommand
        Dim dblVS As Double = 0
        Dim dblVD As Double = 0
        Dim dblVT As Double = 0
        Dim dblTotal As Double = 0

        Dim DBConnectionstring As String
        DBConnectionstring = My.Settings.BrirobexConnectionString

        Try
            con = New SqlConnection(DBConnectionstring)
            cmd = New SqlClient.SqlCommand
            cmd.Parameters.AddWithValue("@Dia", If(Dia, ""))
            ' @Codigo is compared with DOCUMENTO_CB.Codigo so the document being planned is not
            ' counted twice against its own delivery day.
            cmd.Parameters.AddWithValue("@Codigo", If(CodigoTextBox2.Text, ""))
            con.Open()

            With cmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT ISNULL(SUM(dbo.DOCUMENTO_LN.Area),0) AS AREA_TOTAL" _
                & " FROM dbo.DOCUMENTO_LN where Codigo in (select codigo_auto from DOCUMENTO_CB" _
                & " where convert(smalldatetime,convert(varchar,data_entrega,105),105) = convert(smalldatetime,@Dia,105)" _
                & " and Tipo_Doc in ( '3','5','6') and Codigo not in (@Codigo)) and (Pronto = '0') AND (TpProd LIKE 'VS')"
                .Connection = con
            End With

            dblVS = CDbl(cmd.ExecuteScalar())

            With cmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT ISNULL(SUM(dbo.DOCUMENTO_LN.Area),0)*2 AS AREA_TOTAL" _
& " FROM dbo.DOCUMENTO_LN where Codigo in (select codigo_auto from DOCUMENTO_CB" _
& " where convert(smalldatetime,convert(varchar,data_entrega,105),105) = convert(smalldatetime,@Dia,105)" _
& " and Tipo_Doc in ( '3','5','6') and Codigo not in (@Codigo)) and (Pronto = '0') AND (TpProd LIKE 'VD')"
                .Connection = con
            End With

            dblVD = CDbl(cmd.ExecuteScalar())

            With cmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT ISNULL(SUM(dbo.DOCUMENTO_LN.Area),0)*3 AS AREA_TOTAL" _
& " FROM dbo.DOCUMENTO_LN where Codigo in (select codigo_auto from DOCUMENTO_CB" _
& " where convert(smalldatetime,convert(varchar,data_entrega,105),105) = convert(smalldatetime,@Dia,105)" _
& " and Tipo_Doc in ( '3','5','6') and Codigo not in (@Codigo)) and (Pronto = '0') AND (TpProd LIKE 'VT')"
                .Connection = con
            End With

            dblVT = CDbl(cmd.ExecuteScalar())

            dblTotal = dblVS + dblVD + dblVT

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar quantidade de vidro a cortar no dia x!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            con.Close()
        End Try
        Get_Total_M2_Dia = dblTotal
    End Function

    ''' <summary>
    ''' Pushes the delivery date forward by whole days of the unit backlog. When the backlog spills
    ''' past full days, a localized message shows the new date. It returns 0, including on error.
    ''' </summary>
    Private Function PlannData_Unid()
        Dim Existencia_VS, Existencia_VD, Existencia_VT As Double
        Dim Existencia As Double
        Dim DiaProducao As Integer = 0

        Dim con As SqlConnection = Nothing
        Dim cmd1 As SqlCommand
        Dim cmd2 As SqlCommand
        Dim DBConnectionstring As String
        Dim add_days As Boolean
        DBConnectionstring = My.Settings.BrirobexConnectionString

        Try
            con = New SqlConnection(DBConnectionstring)
            cmd1 = New SqlCommand
            cmd2 = New SqlCommand
            con.Open()

            ' Only document types 3, 5 and 6 gather a backlog; for other types the three counts
            ' stay 0 and no days are added.
            Select Case lblTipoDoc.Text

                Case "3", "5", "6"

                    With cmd1
                        .CommandType = CommandType.Text
                        ' Counts units across all not-ready type 3, 5 and 6 documents, not only
                        ' today's. VD and VT results below are doubled and tripled.
                        .CommandText = "SELECT SUM(QUANTIDADE) AS QUANT_TOTAL FROM DOCUMENTO_LN WHERE CODIGO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE TIPO_DOC IN (3,5,6)) AND PRONTO = '0' AND TPPROD LIKE 'VS'"
                        .Connection = con
                    End With
                    Try
                        ' With no matching lines the sum is NULL, which cannot convert to Double,
                        ' so the inner Catch sets the count to 0 and the next query still runs.
                        Existencia_VS = cmd1.ExecuteScalar
                    Catch
                        Existencia_VS = 0
                    End Try

                    With cmd1
                        .CommandType = CommandType.Text
                        .CommandText = "SELECT SUM(QUANTIDADE) AS QUANT_TOTAL FROM DOCUMENTO_LN WHERE CODIGO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE TIPO_DOC IN (3,5,6)) AND PRONTO = '0' AND TPPROD LIKE 'VD'"
                        .Connection = con
                    End With
                    Try
                        Existencia_VD = cmd1.ExecuteScalar
                        Existencia_VD = Existencia_VD * 2
                    Catch
                        Existencia_VD = 0
                    End Try


                    With cmd1
                        .CommandType = CommandType.Text
                        .CommandText = "SELECT SUM(QUANTIDADE) AS QUANT_TOTAL FROM DOCUMENTO_LN WHERE CODIGO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE TIPO_DOC IN (3,5,6)) AND PRONTO = '0' AND TPPROD LIKE 'VT'"
                        .Connection = con
                    End With
                    Try
                        Existencia_VT = cmd1.ExecuteScalar
                        Existencia_VT = Existencia_VT * 3
                    Catch
                        Existencia_VT = 0
                    End Try

            End Select

            With cmd2
                .CommandType = CommandType.Text
                .CommandText = "SELECT C_VIDRO_DUP_UN FROM CAPACIDADES_PROD"
                .Connection = con
            End With
            ' C_VIDRO_DUP_UN is the number of units that can be produced per day.
            DiaProducao = cmd2.ExecuteScalar

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar capacidade de produção!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        Finally
            con.Close()
        End Try

        con.Close()

        Existencia = Existencia_VS + Existencia_VD + Existencia_VT

        ' With 250 units and capacity 100, Num_Dias is 2 and Resto 50, so the message is shown.
        ' 200 units gives 2 days and no message, and 50 units gives no days and no message.
        Dim Num_Dias As Double = Existencia \ DiaProducao
        Dim Resto As Integer = Existencia Mod DiaProducao

        add_days = False

        If Resto > 0 And Num_Dias > 0 Then
            add_days = True
        End If

        ' Days are added to the date parsed from the picker's text, not reset to today as in
        ' PlannData_m2.
        Data_EntregaDateTimePicker.Value = DateAdd(DateInterval.Day, CInt(Num_Dias), CDate(Data_EntregaDateTimePicker.Text))

        If add_days = True Then

            ' All cases except es-ES hold the same Portuguese text. Any other idioma value leaves
            ' msg as it was before.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Excedeu a capacidade diária de produção." & vbNewLine & _
                     "A data de entrega prevista para este pedido será " & Data_EntregaDateTimePicker.Text

                Case "fr-FR"
                    msg = "Excedeu a capacidade diária de produção." & vbNewLine & _
                     "A data de entrega prevista para este pedido será " & Data_EntregaDateTimePicker.Text

                Case "en-EN"
                    msg = "Excedeu a capacidade diária de produção." & vbNewLine & _
                     "A data de entrega prevista para este pedido será " & Data_EntregaDateTimePicker.Text

                Case "pt-PT"
                    msg = "Excedeu a capacidade diária de produção." & vbNewLine & _
                     "A data de entrega prevista para este pedido será " & Data_EntregaDateTimePicker.Text

                Case "es-ES"
                    msg = "Excede la capacidad de producción diaria." & vbNewLine & _
                     "La fecha de entrega se espera para " & Data_EntregaDateTimePicker.Text

            End Select

            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Return 0
    End Function


#End Region

End Class
