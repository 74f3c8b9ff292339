' Stock and configuration routines for the optimisation form run their SQL on the connection and
' transaction held by a Brirobex ModelContext, so a caller can commit or roll back the changes
' together. Cut sheets take units off PRODUTOS stock. Restored sheets add units back, either from
' the TChapas_Descontadas list or from the SheetInfo rows of the lot in the CodLote field. When
' internal lots are in use, the links in LOTES_OPT_LOTES_INTERNOS give each linked lot one sheet
' back in STOCKLOTES, and the links are then marked deleted. Most methods report failure by
' returning False or Nothing rather than throwing, and stop at the first failed statement.
Imports System.Data.SqlClient

Partial Friend Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Variáveis Globais"
    'Variáveis para Iteração de Ciclos

    '-----Variáveis para Ler Configurações-----
    'Configurações de Forçagem

    'Variáveis para percorrer Grids e alterna a impressão em frente e trás

    'Variáveis de "Controlo de Vidros e Chapas"

    'Object Model
#End Region

#Region "Lotes Internos"

    ''' <summary>
    ''' Runs a single scalar statement on the context's open connection and inside its current
    ''' transaction. Sucesso is True only when the statement ran without an exception. A DBNull
    ''' result and a query that matches no rows both come back as Nothing, so callers must test the
    ''' flag to tell a failure from an empty answer; the exception itself is swallowed here.
    ''' </summary>
    Private Function Executa_Comando(modelContext As Brirobex.Model.ModelContext, Sql As String, ByRef Sucesso As Boolean, ParamArray Parametros() As SqlParameter) As Object
        Dim Command As New SqlCommand
        With Command
            .CommandType = CommandType.Text
            .CommandText = Sql
            .Parameters.AddRange(Parametros)
            ' The command joins the context's transaction, because SqlClient rejects a command on
            ' a connection with a pending local transaction unless that transaction is set on it.
            .Connection = modelContext.SqlConnection
            .Transaction = modelContext.SqlTransaction
        End With

        Try
            Dim Res As Object = Command.ExecuteScalar()
            Sucesso = True
            If IsDBNull(Res) Then
                Return Nothing
            End If
            Return Res
        Catch ex As Exception
            Sucesso = False
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the STOCK flag of a lot as a tri-state: True or False when the row exists, with a NULL
    ''' flag read as 0 and so False. It returns Nothing when the lot code matches no row or the
    ''' query failed. Marca_Stock_Descontado writes the value 1 that this reads back.
    ''' </summary>
    Private Function Verifica_Stock_Descontado(CLote As String, modelContext As Brirobex.Model.ModelContext) As Nullable(Of Boolean)
        Dim err As Boolean = False
        Dim Res As Nullable(Of Boolean) = Executa_Comando(_modelContext, "SELECT ISNULL(STOCK,0) AS STOCK FROM LOTES_CB WHERE COD_LOTE = @CLote", err, New SqlParameter("@CLote", If(CLote, "")))

        ' err holds Executa_Comando's success flag, so Not err means the query failed.
        If Not err Or IsNothing(Res) Then
            Return Nothing
        End If
        Return Res
    End Function

    ''' <summary>
    ''' Sets the lot's STOCK flag to 1 and returns the success flag, so True means the update ran,
    ''' even when no lot matched the code.
    ''' </summary>
    Private Function Marca_Stock_Descontado(CLote As String, modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim err As Boolean = False

        Executa_Comando(_modelContext, "UPDATE LOTES_CB SET STOCK = 1 WHERE COD_LOTE = @CLote", err, New SqlParameter("@CLote", If(CLote, "")))
        Return err
    End Function

    ''' <summary>
    ''' Returns the lot's RETALHOS text, with a NULL column read as an empty string; Nothing means
    ''' the query failed or no lot has that code.
    ''' </summary>
    Private Function Get_Retalhos_Lote(Lote As String, modelContext As Brirobex.Model.ModelContext) As String
        Dim err As Boolean = False
        Dim res As String = Executa_Comando(modelContext, "SELECT isnull(RETALHOS,'') FROM LOTES_CB WHERE COD_LOTE = @Lote", err, New SqlParameter("@Lote", If(Lote, "")))

        If Not err Then
            Return Nothing
        End If
        Return res
    End Function

    ''' <summary>
    ''' Gives sheets back to internal lots for the lot in the CodLote field. The Usar_Lote_Interno
    ''' setting is read first: a failed read or no value stops with False, and when the setting is
    ''' off nothing changes and True is returned. Otherwise each live link row (IsDeleted &lt;&gt;
    ''' 1) adds one sheet to its internal lot, and the links are then soft-deleted. Any failure
    ''' returns False at once, leaving earlier updates pending in the shared transaction.
    ''' </summary>
    Private Function Repoe_Chapas_Stock_Lote(modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim Connection As SqlConnection = modelContext.SqlConnection
        Dim Transaction As SqlTransaction = modelContext.SqlTransaction

        Dim errUsar As Boolean = False
        Dim UsarLote As Nullable(Of Boolean) = _modelContext.ExecuteScalar("SELECT Usar_Lote_Interno FROM CONFIGURACOES", Nothing, errUsar)

        If Not errUsar Or IsNothing(UsarLote) Then
            Return False
        End If

        If UsarLote Then
            Dim VerificaUsaLoteInterno_Command As New SqlCommand()
            With VerificaUsaLoteInterno_Command
                .CommandType = CommandType.Text
                .CommandText = "SELECT ID_LOTE_INTERNO FROM LOTES_OPT_LOTES_INTERNOS WHERE IsDeleted <> 1 AND COD_LOTE = @CodLote"
                .Parameters.AddWithValue("@CodLote", If(CodLote, ""))
                .Connection = Connection
                .Transaction = Transaction
            End With
            Dim VerificaUsaLoteInterno_Adapter As New SqlDataAdapter(VerificaUsaLoteInterno_Command)
            Dim VerificaUsaLoteInterno_DataSet As New DataSet

            Try
                VerificaUsaLoteInterno_Adapter.Fill(VerificaUsaLoteInterno_DataSet, "LOTES_OPT_LOTES_INTERNOS")
            Catch ex As Exception
                Return False
            End Try

            ' There is one increment per link row, so an internal lot linked twice to the same lot
            ' gets two sheets back.
            For Each Row As DataRow In VerificaUsaLoteInterno_DataSet.Tables("LOTES_OPT_LOTES_INTERNOS").Rows
                If Not Adiciona_Chapas_Lote_Interno(Row("ID_LOTE_INTERNO").ToString, modelContext) Then
                    Return False
                End If
            Next

            'Apagar Lote Interno apenas quando repoem stock (foi cancelado)
            If Not Apaga_Lotes_Internos_Lote_OP(CodLote, modelContext) Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes RetalhosLote into the RETALHOS column of the lot in CodLote. The same update is
    ''' issued once per entry of TChapas_Descontadas, so with an empty list nothing is written and
    ''' True is returned; the first failed update returns False.
    ''' </summary>
    Private Function Actualiza_Retalhos_Lote(RetalhosLote As String, modelContext As Brirobex.Model.ModelContext) As Boolean
        For i = 0 To TChapas_Descontadas.Count - 1
            Dim err As Boolean = False

            Executa_Comando(modelContext, "UPDATE LOTES_CB SET RETALHOS = @RetalhosLote WHERE COD_LOTE = @CodLote", err,
                            New SqlParameter("@RetalhosLote", If(RetalhosLote, "")),
                            New SqlParameter("@CodLote", If(CodLote, "")))

            If Not err Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Subtracts Qunt from an internal lot's available quantity in STOCKLOTES and returns True when
    ''' the statement ran.
    ''' </summary>
    Private Function Descontar_Stock_Lote_Interno(Qunt As String, ID_Lote As String, modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim err As Boolean = False
        ' The quantity travels as text with commas turned into dots, so a value formatted as "1,5"
        ' is sent as "1.5", and SQL Server does the numeric conversion.
        Executa_Comando(_modelContext, "UPDATE STOCKLOTES SET QUANTDISPONIVEL = (QUANTDISPONIVEL - @Qunt) WHERE ID = @ID_Lote", err,
                        New SqlParameter("@Qunt", If(Qunt, "").Replace(",", ".")),
                        New SqlParameter("@ID_Lote", If(ID_Lote, "")))
        Return err
    End Function

    ''' <summary>
    ''' Adds exactly one sheet back to an internal lot; the restore paths call it once per link row.
    ''' </summary>
    Private Function Adiciona_Chapas_Lote_Interno(IDLote As String, modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim err As Boolean = False
        Executa_Comando(modelContext, "UPDATE stocklotes SET QuantDisponivel=QuantDisponivel+1 WHERE (id = @IDLote )", err, New SqlParameter("@IDLote", If(IDLote, "")))
        Return err
    End Function

    ''' <summary>
    ''' Records that internal lot LtInterno supplied the lot CLote; these are the rows the restore
    ''' paths later read back. Returns True when the insert ran.
    ''' </summary>
    Private Function Grava_Lote_Interno_Lote_OP(CLote As String, LtInterno As String, modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim err As Boolean = False
        Executa_Comando(_modelContext, "INSERT INTO LOTES_OPT_LOTES_INTERNOS (COD_LOTE,ID_LOTE_INTERNO) VALUES (@CLote,@LtInterno)", err,
                        New SqlParameter("@CLote", If(CLote, "")),
                        New SqlParameter("@LtInterno", If(LtInterno, "")))
        Return err
    End Function

    ''' <summary>
    ''' Soft-deletes every link of the given lot code, stamping the database clock time and the user
    ''' name shown on the Principal form. The parameter is compared with COD_LOTE, so callers pass
    ''' the lot code. Rows already marked deleted match too and are stamped again.
    ''' </summary>
    Private Function Apaga_Lotes_Internos_Lote_OP(IDLote As String, modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim err As Boolean = False
        Executa_Comando(modelContext, "UPDATE LOTES_OPT_LOTES_INTERNOS SET IsDeleted = 1, DeletedAt = GETDATE(), DeletedBy = @DeletedBy WHERE (COD_LOTE = @IDLote )", err,
                        New SqlParameter("@DeletedBy", Principal.lblUser.Text.Trim),
                        New SqlParameter("@IDLote", If(IDLote, "")))
        Return err
    End Function

#End Region

#Region "Lote Interno Linha Documento"

    ''' <summary>
    ''' Appends an internal lot code to the COD_LOTE text of one document line, found by its LINHA
    ''' number within the DOCUMENTO_CB document whose Codigo is CDoc. Returns False if either
    ''' statement throws.
    ''' </summary>
    Private Function Actualiza_Lote_Interno_Linha_Documento(CDoc As String, CLin As String, LIntern As String, ByRef modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim Connection As SqlConnection = modelContext.SqlConnection
        Dim Transaction As SqlTransaction = modelContext.SqlTransaction

        Dim Command As New SqlCommand

        With Command
            .CommandType = CommandType.Text
            ' Turns every NULL COD_LOTE in the table into an empty string first. Under SQL
            ' Server's default setting, concatenating with NULL yields NULL, so without this step
            ' the append below would leave NULL instead of the code.
            .CommandText = "UPDATE DOCUMENTO_LN SET COD_LOTE = '' WHERE COD_LOTE IS NULL"
            .Connection = Connection
            .Transaction = Transaction
        End With

        Try
            ' The affected-row count is converted and discarded; only the exception path decides
            ' the result.
            Dim i As Boolean = Command.ExecuteNonQuery()
        Catch
            Return False
        End Try

        'Actualiza a linha especifica é associado um lote interno de modo a ficar so associada a essa linha 
        'esta alteração é efectuada na tabela Documento_Ln 
        Command = New SqlCommand
        With Command
            .CommandType = CommandType.Text
            ' Each call appends "code; ", so lots L7 then L8 give "L7; L8; ". Each nested subquery
            ' must return at most one row: if several rows match, SQL Server raises an error and
            ' the method returns False. If none match, no row changes and True is still returned.
            .CommandText = "UPDATE DOCUMENTO_LN SET COD_LOTE = COD_LOTE + @LIntern + '; ' WHERE CODIGO_AUTO = " & "(SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE LINHA = @CLin AND Codigo = (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE Codigo = @CDoc))"
            .Parameters.AddWithValue("@LIntern", If(LIntern, ""))
            .Parameters.AddWithValue("@CLin", If(CLin, ""))
            .Parameters.AddWithValue("@CDoc", If(CDoc, ""))
            .Connection = Connection
            .Transaction = Transaction
        End With

        Try
            Dim i As Boolean = Command.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

#End Region

#Region "Stock de Chapas"

    ''' <summary>
    ''' Restores one unit of PRODUTOS stock in the 'Armazém Chapa' warehouse for each SheetInfo row
    ''' of the lot in CodLote. Each sheet is matched on its length plus EsbX and its width plus
    ''' EsbY.
    ''' </summary>
    Private Function Repoe_Chapas_Stock(modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim Connection As SqlConnection = modelContext.SqlConnection
        Dim Transaction As SqlTransaction = modelContext.SqlTransaction

        Dim Command As New SqlCommand
        Dim DataAdapter As SqlDataAdapter
        Dim DataSet As DataSet

        'Obtem as chapas
        With Command
            .CommandType = CommandType.Text
            ' Example: a sheet with length 3210, EsbX 0, width 2250 and EsbY 0 is matched against
            ' MED_X 3210 and MED_Y 2250. The inner join yields nothing for a lot without SheetInfo
            ' rows, which then restores nothing and returns True.
            .CommandText = "SELECT dbo.LOTES_CB.Cod_Lote, dbo.LOTES_CB.Cod_Produto as CodProduto, " & _
                           " dbo.SheetInfo.[length] + dbo.SheetInfo.EsbX as Med_X, dbo.SheetInfo.width + dbo.SheetInfo.EsbY as Med_Y  " & _
                           " FROM dbo.SheetInfo INNER JOIN " & _
                           " dbo.LOTES_CB ON dbo.SheetInfo.ID_Lote = dbo.LOTES_CB.Cod_Lote " & _
                           " WHERE (dbo.LOTES_CB.Cod_Lote = @CodLote)"
            .Parameters.AddWithValue("@CodLote", If(CodLote, ""))
            .Connection = Connection
            .Transaction = Transaction
        End With

        'Obtem os dados em "memória"
        DataAdapter = New SqlDataAdapter(Command)
        DataSet = New DataSet

        Try
            DataAdapter.Fill(DataSet, "LOTES_CB")
        Catch ex As Exception
            Return False
        End Try

        'Cria um novo comando e altera a tabela PRODUTOS
        For Each Chapa As DataRow In DataSet.Tables("LOTES_CB").Rows
            'Inicia e altera o comando
            Command = New SqlCommand
            With Command
                .CommandType = CommandType.Text
                ' The sizes are written into the SQL text from the row values, so they must format
                ' as plain numbers. Two equal sheets run this twice and add 2 to the same product
                ' row. A statement that matches no product changes nothing and is not a failure.
                .CommandText = "UPDATE PRODUTOS SET Existencias=Existencias+1, Existen_Dispon=Existen_Dispon+1 " & _
                               "WHERE (CODIGO = @CodProduto) AND (MED_X = " & Chapa("Med_X").ToString & ") AND (MED_Y = " & Chapa("Med_Y").ToString & ") AND (ARMAZEM = 'Armazém Chapa')"
                .Parameters.AddWithValue("@CodProduto", Chapa("CodProduto").ToString)
                .Connection = Connection
                .Transaction = Transaction
            End With

            'Tenta adicionar a chapa a stock
            Try
                Command.ExecuteNonQuery()
            Catch ex As Exception
                Return False
            End Try
        Next

        Return True
    End Function

    ''' <summary>
    ''' Puts the sheets listed in TChapas_Descontadas back into PRODUTOS stock, one unit per entry
    ''' in that entry's own warehouse, matched on Vidro, Largura as MED_X and Altura as MED_Y. It
    ''' then asks Funcoes_Partilhadas whether glass internal lots are used. A Nothing answer returns
    ''' False after the product updates have already run. A True answer gives each linked internal
    ''' lot one sheet back and soft-deletes the links, the same way Repoe_Chapas_Stock_Lote does.
    ''' </summary>
    Private Function Adiciona_Chapas_Stock(modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim Connection As SqlConnection = modelContext.SqlConnection
        Dim Transaction As SqlTransaction = modelContext.SqlTransaction

        Dim Command As SqlCommand

        'Adiciona as chapas normais
        For i = 0 To (TChapas_Descontadas.Count) - 1

            Command = New SqlCommand
            With Command
                .CommandType = CommandType.Text
                .CommandText = "UPDATE PRODUTOS SET Existencias=Existencias+1, Existen_Dispon=Existen_Dispon+1 " & _
                               "WHERE (CODIGO = @Vidro) AND (MED_X = " & TChapas_Descontadas(i).Largura & ") " & _
                               "AND (MED_Y = " & TChapas_Descontadas(i).Altura & ") AND (ARMAZEM = @Armazem)"
                .Parameters.AddWithValue("@Vidro", If(TChapas_Descontadas(i).Vidro, ""))
                .Parameters.AddWithValue("@Armazem", If(TChapas_Descontadas(i).Armazem, ""))
                .Connection = Connection
                .Transaction = Transaction
            End With

            Try
                Command.ExecuteNonQuery()
            Catch ex As Exception
                Return False
            End Try
        Next

        '///// Verificação se as chapas devem entrar em stock cada uma a uma ou se é efectuado por lote interno
        Dim VerificaLoteInterno As Nullable(Of Boolean) = Funcoes_Partilhadas.Verifica_Usar_Lotes_Internos_Vidro(modelContext)
        If IsNothing(VerificaLoteInterno) Then
            Return False
        End If

        If VerificaLoteInterno Then
            Dim VerificaUsaLoteInterno_Command As New SqlCommand()
            With VerificaUsaLoteInterno_Command
                .CommandType = CommandType.Text
                .CommandText = "SELECT ID_LOTE_INTERNO FROM LOTES_OPT_LOTES_INTERNOS WHERE IsDeleted <> 1 AND COD_LOTE = @CodLote"
                .Parameters.AddWithValue("@CodLote", If(CodLote, ""))
                .Connection = Connection
                .Transaction = Transaction
            End With
            Dim VerificaUsaLoteInterno_Adapter As New SqlDataAdapter(VerificaUsaLoteInterno_Command)
            Dim VerificaUsaLoteInterno_DataSet As New DataSet

            Try
                VerificaUsaLoteInterno_Adapter.Fill(VerificaUsaLoteInterno_DataSet, "LOTES_OPT_LOTES_INTERNOS")
            Catch ex As Exception
                Return False
            End Try

            For Each Row As DataRow In VerificaUsaLoteInterno_DataSet.Tables("LOTES_OPT_LOTES_INTERNOS").Rows
                If Not Adiciona_Chapas_Lote_Interno(Row("ID_LOTE_INTERNO").ToString, modelContext) Then
                    Return False
                End If
            Next

            '/////<<apagar o lote interno depois de repor em stock devido à foto do lote opt ter q permanecer
            If Not Apaga_Lotes_Internos_Lote_OP(CodLote, modelContext) Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Takes one sheet of the given glass code, size and warehouse out of PRODUTOS stock. It
    ''' returns False unless PRODUTOSDataGridView has a first row whose second cell holds a value;
    ''' the grid's content is not used in the update itself.
    ''' </summary>
    Private Function Desconta_Chapas_Stock(TVidro As String, tLarg As Integer, tAlt As Integer, Armazem As String, modelContext As Brirobex.Model.ModelContext) As Boolean
        If PRODUTOSDataGridView.Rows.Count = 0 Then
            Return False
        End If
        If PRODUTOSDataGridView.Rows(0).Cells.Count = 0 Then
            Return False
        End If
        If IsDBNull(PRODUTOSDataGridView.Rows(0).Cells(1).Value) Or IsNothing(PRODUTOSDataGridView.Rows(0).Cells(1).Value) Then
            Return False
        End If

        Dim errDesconta As Boolean = False

        ' Text values are embedded with single quotes doubled, so a code AB'C becomes 'AB''C'; the
        ' sizes are integers and go in as digits. The flag from ExecuteScalar is returned
        ' unchanged, and elsewhere in this class a False flag from it is read as failure.
        _modelContext.ExecuteScalar("UPDATE PRODUTOS SET Existencias=Existencias-1, Existen_Dispon=Existen_Dispon-1 WHERE (CODIGO = '" & Replace(TVidro, "'", "''") & "') AND (MED_X = " & tLarg & ") AND (MED_Y = " & tAlt & ") AND (ARMAZEM = '" & Replace(Armazem, "'", "''") & "')", Nothing, errDesconta)

        Return errDesconta
    End Function

    ''' <summary>
    ''' Takes one unit off PRODUTOS stock for every product COD_AUTO in a comma-separated list:
    ''' "12,15," loses its trailing comma, and products 12 and 15 are each decremented once. An
    ''' empty list returns True with no change, and the first failed statement returns False.
    ''' </summary>
    Private Function Desconta_Retalhos_Criados(RetLotes As String, modelContext As Brirobex.Model.ModelContext) As Boolean
        If RetLotes = "" Then
            Return True
        End If

        If RetLotes.Substring((RetLotes.Length - 1), 1) = "," Then
            RetLotes = RetLotes.Remove(RetLotes.Length - 1, 1)
        End If

        'Split In Codes of Glasses
        Dim GlassesCodes() As String = RetLotes.Split(",")

        If GlassesCodes.Count < 1 Then 'Not Allowed. Every Optimization must cut at least one glass. If optimizes, cuts.
            Return False
        End If

        For Each Glass As String In GlassesCodes
            'Verify if Glass Exists
            Dim GExists As Integer = 0
            Dim GExistsErr As Boolean = False
            ' The count is not used further; only the success flag is checked. The update below
            ' runs whether or not the product exists, and ISNULL treats a NULL stock as 0, so it
            ' becomes -1.
            GExists = Executa_Comando(modelContext, "SELECT COUNT(*) FROM PRODUTOS WHERE COD_AUTO = @Glass", GExistsErr, New SqlParameter("@Glass", Glass))

            If Not GExistsErr Then
                Return False
            End If

            Dim InsertErr As Boolean = False
            Executa_Comando(modelContext, "UPDATE PRODUTOS SET Existencias = ISNULL(Existencias, 0) - 1, Existen_Dispon = ISNULL(Existen_Dispon, 0) - 1 WHERE COD_AUTO = @Glass", InsertErr, New SqlParameter("@Glass", Glass))
            If Not InsertErr Then
                Return False
            End If
        Next
        Return True
    End Function

#End Region

#Region "Selects Diversos"
    ''' <summary>
    ''' Returns the description of the first product with the given CODIGO, or Nothing when the
    ''' query fails or finds none. The code goes into the SQL literal with single quotes doubled.
    ''' </summary>
    Private Function Verifica_Descricao_Produto(CodProd As String, modelContext As Brirobex.Model.ModelContext) As String
        Dim Err As Boolean = False
        Dim Descricao As String = modelContext.ExecuteScalar("SELECT TOP(1) DESCRICAO FROM PRODUTOS WHERE CODIGO = '" & Replace(CodProd, "'", "''") & "'", Nothing, Err)

        If Not Err Then
            Return Nothing
        End If
        If IsNothing(Descricao) Then
            Return Nothing
        End If
        Return Descricao
    End Function

    ''' <summary>
    ''' Same lookup as above for TIPO_PROD_3, read as a Boolean flag; Nothing covers both a failed
    ''' query and no result.
    ''' </summary>
    Private Function Verifica_LowE(CodProd As String, modelContext As Brirobex.Model.ModelContext) As Nullable(Of Boolean)
        Dim Err As Boolean = False
        Dim LowE As Nullable(Of Boolean) = modelContext.ExecuteScalar("SELECT TOP(1) TIPO_PROD_3 FROM PRODUTOS WHERE CODIGO = '" & Replace(CodProd, "'", "''") & "'", Nothing, Err)

        If Not Err Then
            Return Nothing
        End If
        If IsNothing(LowE) Then
            Return Nothing
        End If
        Return LowE
    End Function

    ''' <summary>
    ''' Loads every TABELA_MOLDES_LN row of a mould into DGSubMoldes by binding the filled table as
    ''' its data source. If the query fails, the grid keeps its previous data and False is returned.
    ''' </summary>
    Private Function Preenche_Grid_Sub_Moldes(CodMolde As String, modelContext As Brirobex.Model.ModelContext) As Boolean
        Dim Connection As SqlConnection = modelContext.SqlConnection
        Dim Transaction As SqlTransaction = modelContext.SqlTransaction

        Dim SelectMoldesLN_Command As New SqlCommand
        With SelectMoldesLN_Command
            .CommandType = CommandType.Text
            .CommandText = "SELECT Codigo,CodForma,Descricao,CrdX,CrdY,CrdX2,CrdY2,Diametro, codigo_Auto " & _
                            " FROM TABELA_MOLDES_LN WHERE CODIGO = @CodMolde"
            .Parameters.AddWithValue("@CodMolde", If(CodMolde, ""))
            .Connection = Connection
            .Transaction = Transaction
        End With

        Dim SelectMoldesLN_Adapter As New SqlDataAdapter(SelectMoldesLN_Command)
        Dim SelectMoldesLN_DataSet As New DataSet

        Try
            SelectMoldesLN_Adapter.Fill(SelectMoldesLN_DataSet, "TABELA_MOLDES_LN")
        Catch ex As Exception
            Return False
        End Try

        DGSubMoldes.DataSource = SelectMoldesLN_DataSet.Tables("TABELA_MOLDES_LN")
        Return True
    End Function

    ''' <summary>
    ''' Reads the MAQUINASC flag of MODULOS through the shared Boolean helper, passing it an error
    ''' message and False as the last argument.
    ''' </summary>
    Private Function LigaMaquinaCorte() As Boolean
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Boolean("SELECT MAQUINASC FROM MODULOS", "", "Erro ao verificar ligação à máquina de corte!", False)
    End Function

    ''' <summary>
    ''' Loads eleven display and cutting settings from CONFIGURACOES into form fields, one scalar
    ''' query each, in the order listed. Forca_Vertical and Forca_Horizontal receive the constants 1
    ''' and 0 whenever the table has a row; with an empty table every query returns Nothing. An
    ''' exception stops the loading with False: fields read before it keep their new values and the
    ''' rest keep their old ones.
    ''' </summary>
    Private Function Verifica_Configs(modelContext As Brirobex.Model.ModelContext) As Boolean
        'Obtem as configurações da opt de impressão
        Dim Connection As SqlConnection = modelContext.SqlConnection
        Dim Transaction As SqlTransaction = modelContext.SqlTransaction
        Dim Read_Config_Command As New SqlCommand, Read_Config_Command2 As New SqlCommand, Read_Config_Command3 As New SqlCommand, Read_Config_Command4 As New SqlCommand,
            Read_Config_Command5 As New SqlCommand, Read_Config_Command6 As New SqlCommand, Read_Config_Command7 As New SqlCommand, Read_Config_Command8 As New SqlCommand,
            Read_Config_Command9 As New SqlCommand, Read_Config_Command10 As New SqlCommand, Read_Config_Command11 As New SqlCommand

        With Read_Config_Command
            .CommandType = CommandType.Text
            .CommandText = "SELECT 1 FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With

        With Read_Config_Command2
            .CommandType = CommandType.Text
            .CommandText = "SELECT 0 FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With

        With Read_Config_Command3
            .CommandType = CommandType.Text
            .CommandText = "SELECT Mostra_Medidas FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With

        With Read_Config_Command4
            .CommandType = CommandType.Text
            .CommandText = "SELECT Maquina_Esquerda FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With
        With Read_Config_Command5
            .CommandType = CommandType.Text
            .CommandText = "SELECT Mostra_Posicao FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With
        With Read_Config_Command6
            .CommandType = CommandType.Text
            .CommandText = "SELECT Mostra_OP FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With
        With Read_Config_Command7
            .CommandType = CommandType.Text
            .CommandText = "SELECT Mostra_Numeracao FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With
        With Read_Config_Command8
            .CommandType = CommandType.Text
            .CommandText = "SELECT AllowZcut FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With
        With Read_Config_Command9
            .CommandType = CommandType.Text
            .CommandText = "SELECT Forca_Tamanho FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With
        With Read_Config_Command10
            .CommandType = CommandType.Text
            .CommandText = "SELECT QtdActualTotal FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With
        With Read_Config_Command11
            .CommandType = CommandType.Text
            .CommandText = "SELECT MarcarFimPedido FROM CONFIGURACOES"
            .Connection = Connection
            .Transaction = Transaction
        End With

        Try
            Forca_Vertical = Read_Config_Command.ExecuteScalar
            Forca_Horizontal = Read_Config_Command2.ExecuteScalar
            Mostra_Medidas = Read_Config_Command3.ExecuteScalar
            Maq_Esquerda = Read_Config_Command4.ExecuteScalar
            Mostra_Posicao = Read_Config_Command5.ExecuteScalar
            Mostra_OP = Read_Config_Command6.ExecuteScalar
            Mostra_Numeracao = Read_Config_Command7.ExecuteScalar
            Permitir_Z_cut = Read_Config_Command8.ExecuteScalar
            Forcar_Tamanho = Read_Config_Command9.ExecuteScalar
            MostraQtd = Read_Config_Command10.ExecuteScalar()
            MostraFimPedido = Read_Config_Command11.ExecuteScalar()
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Reads PRINTOPT through the shared helper and converts it to Boolean; with no declared return
    ''' type the function returns Object.
    ''' </summary>
    Private Function Verifica_Print_OPT_To_PDF()
        Return CBool(Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Boolean("SELECT PRINTOPT FROM CONFIGURACOES", "", "Erro ao verificar impressão para pdf!", False))
    End Function

    ''' <summary>
    ''' Reads the PDFPRINTER name as a string, passing an empty string to the helper as the last
    ''' argument.
    ''' </summary>
    Private Function Verifica_Printer_PDF()
        Return CStr(Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT PDFPRINTER FROM CONFIGURACOES", "", "Erro ao verificar impressora de pdf!", ""))
    End Function

    ''' <summary>
    ''' Returns the DescStockAuto setting as a tri-state: Nothing means the read failed or gave no
    ''' value, so callers must handle Nothing separately from False.
    ''' </summary>
    Private Function Verifica_DescStockAuto(modelContext As Brirobex.Model.ModelContext) As Nullable(Of Boolean)
        Dim Err As Boolean = False
        Dim Res As Nullable(Of Boolean) = modelContext.ExecuteScalar("SELECT DescStockAuto FROM CONFIGURACOES", Nothing, Err)

        If Not Err Or IsNothing(Res) Then
            Return Nothing
        End If
        Return Res
    End Function

    ''' <summary>
    ''' Returns the ChapaStockOrcamentos setting, falling back to 200 when the read fails or yields
    ''' nothing, so callers always get a number.
    ''' </summary>
    Private Function Verifica_Stock_Chapas_Orcamento(modelContext As Brirobex.Model.ModelContext) As Integer
        Dim Err As Boolean
        Dim Res As Integer? = _modelContext.ExecuteScalar("SELECT ChapaStockOrcamentos FROM CONFIGURACOES", Nothing, Err)

        If Not Err Or IsNothing(Res) Then
            'Define 200 como valor por defeito
            Return 200
        End If
        Return Res
    End Function

    ''' <summary>
    ''' Returns the RestockAuto setting as a tri-state, read the same way as DescStockAuto.
    ''' </summary>
    Private Function Verifica_RestockAuto(modelContext As Brirobex.Model.ModelContext) As Nullable(Of Boolean)
        Dim Err As Boolean = False
        Dim Res As Nullable(Of Boolean) = _modelContext.ExecuteScalar("SELECT RestockAuto FROM CONFIGURACOES", Nothing, Err)

        If Not Err Or IsNothing(Res) Then
            Return Nothing
        End If
        Return Res
    End Function

#End Region

    ''' <summary>
    ''' Counts cut pieces per glass code and document line in LinhasVidros, whose free slots hold
    ''' "Novo", so labels can be ordered by how many of each have been seen. The key is the number
    ''' parsed out of Vidro, then "/", then Linha.
    ''' </summary>
    Private Sub InserirInfoLinhaLote(Vidro As String, Linha As String)
        Dim NewVidro As String = Vidro
        Dim CodVidro As String = String.Empty
        Dim Pos As Long = InStr(NewVidro, "/")
        Dim NumLinha As String = String.Empty
        Dim InicioNumLinha As Integer = 0
        Dim EspacoAPartirInicio As Integer = 0

        ' A code containing "/" keeps everything after the first "/": "AB 12/3" gives "3", so the
        ' key becomes "3/" plus Linha.
        If Pos > 0 Then 'Verticais Guilhotina
            NumLinha = Linha
            InicioNumLinha = InStr(NewVidro, "/")
            EspacoAPartirInicio = InStr(NewVidro, " ")
            If EspacoAPartirInicio > 0 Then CodVidro = NewVidro.Substring(0, (EspacoAPartirInicio - 1))

            'Separar numero da linha no codigo vidro
            NewVidro = NewVidro.Substring(InicioNumLinha, NewVidro.Length - InicioNumLinha)

        Else
            'Verticais Z-Cut
            NumLinha = Linha
            ' Otherwise the code must contain "-"; without one, Substring gets a length of -1 and
            ' throws. For "V4-0012-5", the text after the first "-" is "0012-5", which is cut at
            ' the next "-" to "0012".
            InicioNumLinha = InStr(NewVidro, "-")
            CodVidro = NewVidro.Substring(0, (InicioNumLinha - 1))

            'Separar numero da linha no codigo vidro
            'se o codigo_Auto for menor que 1000 ou 100 apresenta o erro " Value was either too large or small for UInt32. "devido á remoção dos espaços qnd o valor é inferior
            'correcção á função de passagem para char 
            NewVidro = NewVidro.Substring(InicioNumLinha, NewVidro.Length - InicioNumLinha)
            InicioNumLinha = InStr(NewVidro, "-")

            ' With no second "-" the whole remainder is kept and zeros are not stripped, so
            ' "V4-012" gives "012".
            If InicioNumLinha > 0 Then
                NewVidro = NewVidro.Substring(0, InicioNumLinha - 1)

                '//// — Remove Os primeiros dígitos enquanto que o seu valor é 0
                Dim Numeros() As Char = NewVidro.ToCharArray

                ' Leading zeros are dropped one at a time, but the last character is always kept,
                ' so "0012" becomes "12" and "000" becomes "0".
                Do While Numeros.Length > 1 AndAlso Numeros(0) = "0"
                    Numeros = NewVidro.Remove(0, 1)
                    NewVidro = New String(Numeros)
                Loop

            End If
        End If

        'Guarda qtd de cada vidro de modo a saber qual a etiqueta a imprimir primeiro
        Dim Codigo As String = NewVidro.ToString & "/" & NumLinha.ToString

        ' A key already present only has Actual and Total raised by one.
        For Vidro1 As Integer = 0 To LinhasVidros.Length - 1 Step 1
            If LinhasVidros(Vidro1).Vidro = Codigo Then
                'Já existe o vidro no qual ja não é necessário percorrer todos os ciclos
                LinhasVidros(Vidro1).Actual += 1
                LinhasVidros(Vidro1).Total += 1
                Exit Sub
            End If
        Next

        ' A new key takes the first "Novo" slot; if no slot is free, the piece is not counted.
        For Vidro2 As Integer = 0 To LinhasVidros.Length - 1 Step 1
            If LinhasVidros(Vidro2).Vidro = "Novo" Then
                'Adiciona este vidro
                LinhasVidros(Vidro2).Vidro = Codigo
                LinhasVidros(Vidro2).Actual += 1
                LinhasVidros(Vidro2).Total += 1
                Exit Sub
            End If
        Next
    End Sub

End Class
