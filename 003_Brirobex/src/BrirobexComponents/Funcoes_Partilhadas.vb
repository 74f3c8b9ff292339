' Brirobex's part of the shared helpers module. Killprocess, SimpleCrypt,
' GetValueFromConectionString and the licence check itself are in the part shared with PelvaLix
' (001_PelvaLix/src/Funcoes_Partilhadas.vb, linked into this project).
Imports System.Data.SqlClient
Imports System.IO

Partial Public Module Funcoes_Partilhadas

#Region "Licença e módulos"

    ''' <summary>
    ''' Days past the end of the licence (CONFIGURACOES.DTV) on this program's database. Callers
    ''' treat 0 or more as expired. Any error shows a message and gives 1, so it counts as expired.
    ''' </summary>
    Public Function Verifica_Validade_Licensa() As Long
        Dim licenceException As Exception = Nothing
        Dim daysPast As Long = Verifica_Validade_Licensa(My.Settings.BrirobexConnectionString, licenceException)

        If licenceException IsNot Nothing Then
            LogException(licenceException)
            BrirobexComponents.MessageBox.Show("Erro ao verificar validade da licença!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If

        Return daysPast
    End Function

    ' The licensed modules are the MODULOS columns, whose row Login checks against its signature.
    ' An unreadable or empty column leaves the module off.

    Public Function Verifica_Modulo_Facturacao() As Boolean
        Return Executa_Query_Retorna_Scalar_Boolean("SELECT MODULO1 FROM MODULOS", "", "Erro ao verificar módulo de facturação!", False)
    End Function

    Public Function Verifica_Modulo_Guias() As Boolean
        Return Executa_Query_Retorna_Scalar_Boolean("SELECT MODULO1A FROM MODULOS", "", "Erro ao verificar módulo de guias!", False)
    End Function

    Public Function Verifica_Modulo_Orcamentos() As Boolean
        Return Executa_Query_Retorna_Scalar_Boolean("SELECT MODULO1B FROM MODULOS", "", "Erro ao verificar módulo de orçamentos!", False)
    End Function

    Public Function Verifica_Modulo_Compras() As Boolean
        Return Executa_Query_Retorna_Scalar_Boolean("SELECT MODULO2 FROM MODULOS", "", "Erro ao verificar módulo de compras!", False)
    End Function

    Public Function Verifica_Modulo_Producao() As Boolean
        Return Executa_Query_Retorna_Scalar_Boolean("SELECT MODULO3 FROM MODULOS", "", "Erro ao verificar módulo de produção!", False)
    End Function

    Public Function Verifica_Modulo_ControloProducao() As Boolean
        Return Executa_Query_Retorna_Scalar_Boolean("SELECT MODULO3A FROM MODULOS", "", "Erro ao verificar módulo de controlo de produção!", False)
    End Function

    ''' <summary>
    ''' The optimisation module (MODULOS.MODULO4).
    ''' </summary>
    Public Function GetPermitirOptimizacoes() As Boolean
        Return Executa_Query_Retorna_Scalar_Boolean("SELECT MODULO4 FROM MODULOS", "", "Erro ao verificar módulo de optimização!", False)
    End Function

#End Region

#Region "Registo (log)"

    ''' <summary>
    ''' Appends one audit line ("user : date - time @ form - action") to log.txt in the program
    ''' folder. Writing the log never stops the action being logged.
    ''' </summary>
    Public Sub Escreve_Log(ByVal line As String)
        AcrescentaLinha("log.txt", line)
    End Sub

    ''' <summary>
    ''' Same as Escreve_Log, for the AT transport-guide communications (log_guias.txt).
    ''' </summary>
    Public Sub Escreve_Log_Guias(ByVal line As String)
        AcrescentaLinha("log_guias.txt", line)
    End Sub

    ''' <summary>
    ''' Records the running build ("build: dd.MM.yyyy-HH.mm") in versao.log, the file Login reads
    ''' as the installed version.
    ''' </summary>
    Public Sub Escreve_Log_Version(ByVal build As String)
        Try
            File.WriteAllText(Path.Combine(Application.StartupPath, "versao.log"), build)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes the exception to AppException.log, the same file ModelContext.LogException uses.
    ''' </summary>
    Public Sub LogException(ByVal ex As Exception)
        If ex Is Nothing Then Return
        Try
            Call New Model.ModelContext(String.Empty).LogException(ex)
        Catch
        End Try
    End Sub

    Private Sub AcrescentaLinha(ByVal fileName As String, ByVal line As String)
        Try
            File.AppendAllText(Path.Combine(Application.StartupPath, fileName), line & Environment.NewLine)
        Catch
        End Try
    End Sub

#End Region

#Region "Segurança"

    ''' <summary>
    ''' True when the logged-in user's department (Funcionarios.Departamento, the RoleID) has the
    ''' right ("C", "R", "U", "D", "L" or "A") on the section in SecurityAppAccess. A missing row,
    ''' an unknown right or an error refuses.
    ''' </summary>
    Public Function SecurityAppAccess(ByVal section As String, ByVal right As String) As Boolean
        Dim column As String = If(right, "").Trim.ToUpperInvariant
        If Not {"C", "R", "U", "D", "L", "A"}.Contains(column) Then Return False

        Try
            Dim result As Object = ExecutaScalar("SELECT a." & column & " FROM SecurityAppAccess a INNER JOIN Funcionarios f ON a.RoleID = f.Departamento WHERE f.Apelido = @Apelido AND a.SectionID = @SectionID",
                                                 New SqlParameter("@Apelido", UtilizadorActual()),
                                                 New SqlParameter("@SectionID", If(section, "")))
            If result Is Nothing Then Return False
            Return CBool(result)
        Catch ex As Exception
            LogException(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The logged-in user's role: the description of the department, or its code when it has none.
    ''' </summary>
    Public Function GetSecurityAppUserRole() As String
        Try
            Dim result As Object = ExecutaScalar("SELECT ISNULL(d.Descricao, f.Departamento) FROM Funcionarios f LEFT OUTER JOIN Departamentos d ON d.Codigo = f.Departamento WHERE f.Apelido = @Apelido",
                                                 New SqlParameter("@Apelido", UtilizadorActual()))
            If result Is Nothing Then Return String.Empty
            Return CStr(result).Trim
        Catch ex As Exception
            LogException(ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The stored (SimpleCrypt-encoded) password of an option in PRGPWDS. SimpleCrypt("NADA") means
    ''' the option has no password. An option with no row, or an error, gives an empty string, so
    ''' the caller asks for the code.
    ''' </summary>
    Public Function GetOptionPWD(ByVal optionName As String) As String
        Try
            Dim result As Object = ExecutaScalar("SELECT Password FROM PRGPWDS WHERE Codigo = @Codigo",
                                                 New SqlParameter("@Codigo", If(optionName, "")))
            If result Is Nothing Then Return String.Empty
            Return CStr(result)
        Catch ex As Exception
            LogException(ex)
            BrirobexComponents.MessageBox.Show("Erro ao verificar código de segurança!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return String.Empty
        End Try
    End Function

    Private Function UtilizadorActual() As String
        Return Principal.lblUser.Text.Trim
    End Function

#End Region

#Region "Executa_Query"

    ' Run the caller's SQL, as given, on My.Settings.BrirobexConnectionString. okMsg is shown only by
    ' the _Com_OK variant, errMsg on failure except by the _No_ErrorMsg variants. The scalar ones
    ' return the default for no row, NULL, or an error.

    Public Sub Executa_Query_Sem_Retorno_Sem_OK(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String)
        ExecutaSemRetorno(sql, Nothing, errMsg)
    End Sub

    Public Sub Executa_Query_Sem_Retorno_Com_OK(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String)
        ExecutaSemRetorno(sql, okMsg, errMsg)
    End Sub

    Public Sub Executa_Query_Sem_Retorno_Sem_OK_No_ErrorMsg(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String)
        ExecutaSemRetorno(sql, Nothing, Nothing)
    End Sub

    Public Function Executa_Query_Retorna_Scalar_String(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String, ByVal defaultValue As String) As String
        Return ScalarOuDefeito(sql, errMsg, defaultValue, Function(v) CStr(v))
    End Function

    Public Function Executa_Query_Retorna_Scalar_String_No_ErrorMsg(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String, ByVal defaultValue As String) As String
        Return ScalarOuDefeito(sql, Nothing, defaultValue, Function(v) CStr(v))
    End Function

    Public Function Executa_Query_Retorna_Scalar_Boolean(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String, ByVal defaultValue As Boolean) As Boolean
        Return ScalarOuDefeito(sql, errMsg, defaultValue, Function(v) CBool(v))
    End Function

    Public Function Executa_Query_Retorna_Scalar_Boolean_No_ErrorMsg(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String, ByVal defaultValue As Boolean) As Boolean
        Return ScalarOuDefeito(sql, Nothing, defaultValue, Function(v) CBool(v))
    End Function

    Public Function Executa_Query_Retorna_Scalar_Integer(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String, ByVal defaultValue As Integer) As Integer
        Return ScalarOuDefeito(sql, errMsg, defaultValue, Function(v) CInt(v))
    End Function

    Public Function Executa_Query_Retorna_Scalar_Long(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String, ByVal defaultValue As Long) As Long
        Return ScalarOuDefeito(sql, errMsg, defaultValue, Function(v) CLng(v))
    End Function

    Public Function Executa_Query_Retorna_Scalar_Double(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String, ByVal defaultValue As Double) As Double
        Return ScalarOuDefeito(sql, errMsg, defaultValue, Function(v) CDbl(v))
    End Function

    Private Sub ExecutaSemRetorno(ByVal sql As String, ByVal okMsg As String, ByVal errMsg As String)
        Try
            Using connection As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using command As New SqlCommand(sql, connection)
                    connection.Open()
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            LogException(ex)
            MostraMensagem(errMsg, MessageBoxIcon.Exclamation)
            Return
        End Try
        MostraMensagem(okMsg, MessageBoxIcon.Information)
    End Sub

    Private Function ScalarOuDefeito(Of T)(ByVal sql As String, ByVal errMsg As String, ByVal defaultValue As T, ByVal convert As Func(Of Object, T)) As T
        Try
            Dim result As Object = ExecutaScalar(sql)
            If result Is Nothing Then Return defaultValue
            Return convert(result)
        Catch ex As Exception
            LogException(ex)
            MostraMensagem(errMsg, MessageBoxIcon.Exclamation)
            Return defaultValue
        End Try
    End Function

    ''' <summary>
    ''' First column of the first row on My.Settings.BrirobexConnectionString; Nothing for no row or
    ''' NULL. Errors reach the caller.
    ''' </summary>
    Private Function ExecutaScalar(ByVal sql As String, ByVal ParamArray parameters() As SqlParameter) As Object
        Using connection As New SqlConnection(My.Settings.BrirobexConnectionString)
            Using command As New SqlCommand(sql, connection)
                command.Parameters.AddRange(parameters)
                connection.Open()
                Dim result As Object = command.ExecuteScalar()
                If result Is DBNull.Value Then Return Nothing
                Return result
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Same, through the caller's ModelContext (and its transaction) when it gives one.
    ''' </summary>
    Private Function ExecutaScalar(ByVal ctx As Model.ModelContext, ByVal sql As String, ByVal ParamArray parameters() As SqlParameter) As Object
        If ctx Is Nothing Then Return ExecutaScalar(sql, parameters)

        Dim values As New Dictionary(Of SqlParameter, Object)
        For Each parameter As SqlParameter In parameters
            values.Add(parameter, parameter.Value)
        Next
        Dim success As Boolean = False
        Dim result As Object = ctx.ExecuteScalar(sql, values, success)
        If Not success Then Throw If(ctx.LastException, New Exception("Erro ao executar consulta!"))
        If result Is DBNull.Value Then Return Nothing
        Return result
    End Function

    Private Sub MostraMensagem(ByVal message As String, ByVal icon As MessageBoxIcon)
        If String.IsNullOrEmpty(message) Then Return
        BrirobexComponents.MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, icon)
    End Sub

#End Region

#Region "Empresa e configurações"

    Public Function Verifica_Empresa() As String
        Return Executa_Query_Retorna_Scalar_String("SELECT COMPANYNAME FROM EMPRESA", "", "Erro ao verificar empresa actual!", "")
    End Function

    ''' <summary>
    ''' The company's country (EMPRESA.Country), e.g. "Portugal", "Angola" or "Brasil".
    ''' </summary>
    Public Function Get_Pais() As String
        Return Executa_Query_Retorna_Scalar_String("SELECT COUNTRY FROM EMPRESA", "", "Erro ao verificar país da empresa!", "")
    End Function

    Public Function Get_Simbolo_Moeda() As String
        Return Executa_Query_Retorna_Scalar_String("SELECT SIMBMOEDA FROM CONFIGURACOES", "", "Erro ao verificar símbolo da moeda!", "")
    End Function

    ''' <summary>
    ''' The document watermark image of the current company (ImagemEmpresa.ImagemDoc), or Nothing.
    ''' </summary>
    Public Function Get_Imagem_Doc() As Image
        Try
            Dim result As Object = ExecutaScalar("SELECT ImagemDoc FROM ImagemEmpresa WHERE Empresa = @Empresa",
                                                 New SqlParameter("@Empresa", Verifica_Empresa() & ""))
            If result Is Nothing Then Return Nothing
            ' The stream stays open: a Bitmap needs its stream for as long as it exists.
            Return New Bitmap(New MemoryStream(CType(result, Byte())))
        Catch ex As Exception
            LogException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Glass price for the customer (CLIENTES.Codigo_Manual) from the customer's price table:
    ''' TBPRECOS_LN.Preco, or Preco_Chapa when sold by whole sheet. 0 when there is none.
    ''' </summary>
    Public Function Get_Preco_Produto(ByVal codProduto As Object, ByVal codCliente As String, ByVal vendaChapa As Boolean) As Double
        Try
            Dim result As Object = ExecutaScalar("SELECT " & If(vendaChapa, "Preco_Chapa", "Preco") & " FROM TBPRECOS_LN WHERE CodProduto = @CodProduto AND Id_CB = (SELECT Tb_Precos FROM CLIENTES WHERE Codigo_Manual = @CodCliente)",
                                                 New SqlParameter("@CodProduto", If(codProduto, "").ToString),
                                                 New SqlParameter("@CodCliente", If(codCliente, "")))
            If result Is Nothing Then Return 0
            Return CDbl(result)
        Catch ex As Exception
            LogException(ex)
            BrirobexComponents.MessageBox.Show("Erro ao verificar preço do produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The AT web-service port: "701" is the test service, any other value (e.g. "401") production.
    ''' </summary>
    Public Function Verifica_Server_AT() As String
        Return Executa_Query_Retorna_Scalar_String("SELECT SERVERAT FROM CONFIGURACOES", "", "Erro ao verificar servidor da AT!", "")
    End Function

    Public Function GetSubUserAT() As String
        Return Executa_Query_Retorna_Scalar_String("SELECT SUBUSERAT FROM CONFIGURACOES", "", "Erro ao verificar utilizador da AT!", "")
    End Function

    Public Function GetSubUserATpwd() As String
        Return Executa_Query_Retorna_Scalar_String("SELECT SUBUSERATPWD FROM CONFIGURACOES", "", "Erro ao verificar palavra-passe do utilizador da AT!", "")
    End Function

    Public Function GetPWDCertPFX() As String
        Return Executa_Query_Retorna_Scalar_String("SELECT PWDCERTPFX FROM CONFIGURACOES", "", "Erro ao verificar palavra-passe do certificado!", "")
    End Function

    Public Function GetATComSeriesUsrConfig() As String
        Return Executa_Query_Retorna_Scalar_String("SELECT ATCOMSERIESUSR FROM CONFIGURACOES", "", "Erro ao verificar utilizador de comunicação de séries!", "")
    End Function

    Public Function GetATComSeriesPwdConfig() As String
        Return Executa_Query_Retorna_Scalar_String("SELECT ATCOMSERIESPWD FROM CONFIGURACOES", "", "Erro ao verificar palavra-passe de comunicação de séries!", "")
    End Function

    ''' <summary>
    ''' Whether stock is kept by the newer stock model; Nothing when it cannot be read.
    ''' </summary>
    Public Function GetStockManagementV2Config() As Boolean?
        Return ConfiguracaoBooleana("StockManagementV2")
    End Function

    ''' <summary>
    ''' Whether Optiview exports take part in stock management; Nothing when it cannot be read.
    ''' </summary>
    Public Function GetHasOptiviewSockManagementConfig() As Boolean?
        Return ConfiguracaoBooleana("HasOptiviewStockManagement")
    End Function

    ''' <summary>
    ''' Whether sheets enter stock by internal lot (CONFIGURACOES.Usar_Lote_Interno); Nothing when
    ''' it cannot be read.
    ''' </summary>
    Public Function Verifica_Usar_Lotes_Internos_Vidro(ByVal ctx As Model.ModelContext) As Boolean?
        Return ConfiguracaoBooleana("Usar_Lote_Interno", ctx)
    End Function

    Private Function ConfiguracaoBooleana(ByVal column As String, Optional ByVal ctx As Model.ModelContext = Nothing) As Boolean?
        Try
            Dim result As Object = ExecutaScalar(ctx, "SELECT TOP 1 ISNULL(" & column & ", 0) FROM CONFIGURACOES")
            If result Is Nothing Then Return Nothing
            Return CBool(result)
        Catch ex As Exception
            LogException(ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region "Retalhos"

    ' Offcut rules of a glass product: PRODUTOS.Desperdicio keeps offcuts, and Desperdicio_X and
    ' Desperdicio_Y are the smallest width and height kept.

    Public Function Verifica_Guarda_Retalhos(ByVal codProduto As String, ByVal ctx As Model.ModelContext) As Boolean?
        Try
            Dim result As Object = ExecutaScalar(ctx, "SELECT TOP 1 ISNULL(Desperdicio, 0) FROM PRODUTOS WHERE Codigo = @Codigo",
                                                 New SqlParameter("@Codigo", If(codProduto, "")))
            If result Is Nothing Then Return False
            Return CBool(result)
        Catch ex As Exception
            LogException(ex)
            Return Nothing
        End Try
    End Function

    Public Function Verifica_Largura_Min_Retalhos(ByVal codProduto As String, ByVal ctx As Model.ModelContext) As String
        Return MedidaRetalho("Desperdicio_X", codProduto, ctx)
    End Function

    Public Function Verifica_Altura_Min_Retalhos(ByVal codProduto As String, ByVal ctx As Model.ModelContext) As String
        Return MedidaRetalho("Desperdicio_Y", codProduto, ctx)
    End Function

    Private Function MedidaRetalho(ByVal column As String, ByVal codProduto As String, ByVal ctx As Model.ModelContext) As String
        Try
            Dim result As Object = ExecutaScalar(ctx, "SELECT TOP 1 ISNULL(" & column & ", 0) FROM PRODUTOS WHERE Codigo = @Codigo",
                                                 New SqlParameter("@Codigo", If(codProduto, "")))
            If result Is Nothing Then Return "0"
            Return result.ToString
        Catch ex As Exception
            LogException(ex)
            Return "0"
        End Try
    End Function

#End Region

#Region "Stock físico"

    ''' <summary>
    ''' Takes the quantity out of the physical stock (PRODUTOS.Existencias) of the product size,
    ''' in either orientation, when the product moves stock. Under the newer stock model nothing
    ''' changes here. Returns 0, or -1 on error.
    ''' </summary>
    Public Function Descontar_Stock_Fisico(ByVal codProduto As String, ByVal medX As String, ByVal medY As String, ByVal quantidade As String, Optional ByVal tipoProduto As String = "") As Integer
        Return MoveStockFisico(codProduto, medX, medY, -Val(If(quantidade, "").Replace(",", ".")), "Erro ao descontar stock!")
    End Function

    ''' <summary>
    ''' Puts the quantity back into the physical stock; see Descontar_Stock_Fisico.
    ''' </summary>
    Public Function Adicionar_Stock_Fisico(ByVal codProduto As String, ByVal medX As String, ByVal medY As String, ByVal quantidade As String, Optional ByVal tipoProduto As String = "") As Integer
        Return MoveStockFisico(codProduto, medX, medY, Val(If(quantidade, "").Replace(",", ".")), "Erro ao adicionar stock!")
    End Function

    Private Function MoveStockFisico(ByVal codProduto As String, ByVal medX As String, ByVal medY As String, ByVal quantidade As Double, ByVal errMsg As String) As Integer
        If GetStockManagementV2Config().Equals(True) Then Return 0

        Try
            Using connection As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using command As New SqlCommand("UPDATE PRODUTOS SET Existencias = ISNULL(Existencias, 0) + @Quant WHERE Codigo = @Codigo AND Move_Stock = 1 AND ((MED_X = @MedX AND MED_Y = @MedY) OR (MED_X = @MedY AND MED_Y = @MedX))", connection)
                    command.Parameters.AddWithValue("@Quant", quantidade)
                    command.Parameters.AddWithValue("@Codigo", If(codProduto, ""))
                    command.Parameters.AddWithValue("@MedX", Val(If(medX, "").Replace(",", ".")))
                    command.Parameters.AddWithValue("@MedY", Val(If(medY, "").Replace(",", ".")))
                    connection.Open()
                    command.ExecuteNonQuery()
                End Using
            End Using
            Return 0
        Catch ex As Exception
            LogException(ex)
            BrirobexComponents.MessageBox.Show(errMsg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return -1
        End Try
    End Function

#End Region

#Region "Texto"

    ''' <summary>
    ''' Removes the characters XML 1.0 cannot hold (control characters, lone surrogates), which
    ''' would make XmlWriter.WriteElementString throw. Nothing gives an empty string.
    ''' </summary>
    Public Function RCE(ByVal text As String) As String
        If String.IsNullOrEmpty(text) Then Return String.Empty

        Dim result As New System.Text.StringBuilder(text.Length)
        Dim i As Integer = 0
        While i < text.Length
            If i + 1 < text.Length AndAlso System.Xml.XmlConvert.IsXmlSurrogatePair(text(i + 1), text(i)) Then
                result.Append(text, i, 2)
                i += 2
            Else
                If System.Xml.XmlConvert.IsXmlChar(text(i)) Then result.Append(text(i))
                i += 1
            End If
        End While
        Return result.ToString
    End Function

#End Region

End Module
