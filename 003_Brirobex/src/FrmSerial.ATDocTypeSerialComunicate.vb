' Registers a document series with the AT series web service from the serial form, then records
' the result in the local database. ATDocTypeSerialComunicate builds the connection settings from
' shared configuration and asks the user to confirm. It then checks the serial, the start date and
' the document type, and queries the service for that series before asking it to register the
' series. A successful registration is written inside one database transaction, first through the
' proxy and then through an UPDATE of SerialDocType, and after that the form's _serial record is
' saved. Each failure shows a message box and leaves the method, and the later failures also write
' a log line.
Imports BSE.Windows.Forms
Imports BrirobexComponents
Imports System.IO
Imports System.Reflection

Partial Public Class FrmSerial
    Inherits System.Windows.Forms.Form

#Region "Methods"

    ''' <summary>
    ''' Runs the whole request in one pass. Every check that fails shows an error and returns, so a
    ''' later step runs only if all earlier steps succeeded. DocTypeID decides whether anything is
    ''' sent at all. DocTypeCode is used for the type lookup and for the SerialDocType key. Start
    ''' becomes the first sequence number sent with the registration.
    ''' </summary>
    Private Sub ATDocTypeSerialComunicate(ByVal DocTypeID As Integer, ByVal DocTypeCode As String, ByVal ATDocTypeCode As String, ByVal ATCode As String, ByVal Start As Long, ByVal Counter As Long, ByVal IsActive As Boolean)

        ' Stops at once when the AT server check returns "701". The message shown to the user says
        ' that series communication has no test module.
        If Funcoes_Partilhadas.Verifica_Server_AT() = "701" Then
            MessageBox.Show("O Sistema de Comunicação de Séries não implementa o módulo de Testes!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'SERVIÇO REST
        Dim _user As String = Funcoes_Partilhadas.GetATComSeriesUsrConfig
        ' These configured credentials take priority over the sub-user values read below, but only
        ' when both of them are filled in.
        Dim _pwd As String = Funcoes_Partilhadas.GetATComSeriesPwdConfig
        Dim _NIF As String = "666"
        Dim _serviceUrl As String = My.Settings.AT_SeriesWSServiceUrl

        ' Default credentials for the web service, used unless the configured user and password
        ' pair replaces them.
        Dim _SubuserNIF As String = Funcoes_Partilhadas.GetSubUserAT
        Dim _SubuserPWD As String = Funcoes_Partilhadas.GetSubUserATpwd

        Dim _pfxPwd As String = Funcoes_Partilhadas.GetPWDCertPFX

        ' These are bare file names. They are joined to the executable's directory after the user
        ' confirms, so both files must sit beside the executable.
        Dim _LocalPfxFile As String = "999999990_0914.pfx"
        Dim _LocalCerFile As String = "ChaveCifraPublicaAT2025.cer"

        'CONFIG SUBUSER TO USE
        If Not String.IsNullOrWhiteSpace(_user) And Not String.IsNullOrWhiteSpace(_pwd) Then
            ' The replacement happens only when both the user and the password are non-blank. A
            ' single configured value is ignored, so a user from one source is never paired with a
            ' password from the other.
            _SubuserNIF = _user
            _SubuserPWD = _pwd
        End If

        ' The prompt shows the chosen user in brackets so the operator can see which credentials
        ' will be sent. Any answer other than Yes ends the method with nothing sent.
        If MessageBox.Show($"[{_SubuserNIF}] Tem a certeza que deseja comunicar à AT a série para o tipo de documento {DocTypeCode}({ATDocTypeCode})?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim PrimaveraDir As String = Nothing

            If IsNothing(PrimaveraDir) Then
                Try
                    ' CodeBase is a file URI. Uri.LocalPath turns it into a normal path, and
                    ' GetDirectoryName removes the assembly name to leave the folder. Any
                    ' exception here stops the method before any connection is attempted.
                    PrimaveraDir = System.IO.Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly().CodeBase).LocalPath)
                Catch ex As Exception
                    MessageBox.Show("Erro ao obter Directório Base de Aplicação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If

            _LocalCerFile = IO.Path.Combine(PrimaveraDir, _LocalCerFile)
            _LocalPfxFile = IO.Path.Combine(PrimaveraDir, _LocalPfxFile)

            Dim serviceParam As BrirobexAT.Input.ServiceConnParam
            ' ServiceConnParam reports problems through its Errors text rather than by throwing. A
            ' non-Nothing Errors value aborts the method. The proxy and both request-parameter
            ' objects below follow the same pattern.
            serviceParam = New BrirobexAT.Input.ServiceConnParam(_serviceUrl, _SubuserNIF, _SubuserPWD, _LocalCerFile, _LocalPfxFile, _pfxPwd)
            If Not IsNothing(serviceParam.Errors) Then
                MessageBox.Show(serviceParam.Errors, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The database parameters wrap the SqlConnection of the same _modelContext that later
            ' opens the transaction and runs the SerialDocType update.
            Dim dbParam As New BrirobexAT.Input.DatabaseConnParam(_modelContext.SqlConnection)

            ' The proxy is built once and used for both calls, the series query and the
            ' registration. It also performs the first database update. When one of its calls
            ' returns Nothing or False, the error text is taken from Proxy.Errors.
            Dim Proxy As New BrirobexAT.SeriesWSProxy(_NIF, serviceParam, dbParam)
            If Not IsNothing(Proxy.Errors) Then
                MessageBox.Show(Proxy.Errors, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim serial As String
            ' The serial comes from the form's text box, not from a parameter. The blank check
            ' trims the value, but the untrimmed text is what gets sent. So "   " is rejected,
            ' while " A1" is sent with its leading space.
            serial = TxtSerialCode.Text
            If serial.Trim.Length = 0 Then
                MessageBox.Show("O campo <Série> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'SERIE TIPO
            Dim SerieTipo As BrirobexAT.SeriesWSProxy.SerieTipoEnum
            ' The series type is always P in this method.
            SerieTipo = BrirobexAT.SeriesWSProxy.SerieTipoEnum.P

            'CHECK INTERVALO PRIMEIRO DIA DISPONÍVEL - PODE SER MAIOR ATE UM ANO
            Dim QuerySerieBeginDate As New DateTime(DtpSerialBeginDate.Value.Year, DtpSerialBeginDate.Value.Month, DtpSerialBeginDate.Value.Day, 0, 0, 0)
            ' The time part of both dates is removed, so only whole days are compared. The allowed
            ' range runs from today to exactly one year ahead, and both ends are included. Picking
            ' yesterday fails, picking the same day next year passes, and picking the day after
            ' that fails.
            If QuerySerieBeginDate < New DateTime(Date.Now.Year, Date.Now.Month, Date.Now.Day, 0, 0, 0) _
                Or QuerySerieBeginDate > Date.Today.AddYears(1) Then
                MessageBox.Show("O campo <DataInicioPrevUtiliz> está fora do intervalo permitido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'CALCULO DO DocType da AT
            If Brirobex.Model.DocumentoCbTable.TipoDocumentosEmissao.Contains(DocTypeID) OrElse DocTypeID = Brirobex.Model.DocumentoCbTable.TipoDocumento.PagamentoCliente Then

                'ATENÇÃO TIPOS DE DOCUMENTOS DESCONTINUADOS
                If New Integer() {9, 19}.Contains(DocTypeID) Then
                    ' Type IDs 9 and 19 are refused here, even when they are in the emission list.
                    ' This check runs before the other field checks.
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - O Tipo de documento está descontinuado no Brirobex!")
                    MessageBox.Show($"O Tipo de documento está descontinuado no Brirobex!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                'CHECKS
                If DocTypeCode.Trim.Length = 0 Then
                    ' An empty or all-space DocTypeCode is rejected, because the type lookup and
                    ' the SerialDocType key below both depend on it.
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - O campo <TipoDoc> é obrigatório!")
                    MessageBox.Show("O campo <TipoDoc> é obrigatório!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Turns a Nothing ATCode into an empty string.
                If IsNothing(ATCode) Then
                    ATCode = String.Empty
                End If

                If Not IsNumeric(Start) Then
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - O campo <NumInicialSeq> é obrigatório e tem que ser numérico!")
                    MessageBox.Show("O campo <NumInicialSeq> é obrigatório e tem que ser numérico!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' The first sequence number must be 1 or more. A value of 0 or any negative value
                ' is rejected.
                If Start <= 0 Then
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - O campo <NumInicialSeq> é obrigatório e tem que ser superior a zero!")
                    MessageBox.Show("O campo <NumInicialSeq> é obrigatório e tem que ser superior a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim _typeFound As Boolean = False

                'CONFIG DOCTYP
                Dim _DocType As BrirobexAT.SeriesWSProxy.TipoDocEnum = Nothing

                ' Walks the loaded document types and looks for an entry whose Abreviatura equals
                ' DocTypeCode exactly; String.Equals compares ordinally and is case-sensitive. The
                ' entry's Codigo is parsed as a TipoDocumento name or number and looked up in
                ' BrirobexATDocTypeTranslator. A matching entry with no translation is skipped,
                ' and the loop stops at the first entry that can be translated.
                For Each TiposDocumento In _tiposDocumentosList.Values
                    If DocTypeCode.Equals(TiposDocumento.Abreviatura) Then
                        If Model.DocumentoCbTable.BrirobexATDocTypeTranslator.Keys.Contains(DirectCast([Enum].Parse(GetType(Model.DocumentoCbTable.TipoDocumento), TiposDocumento.Codigo.Value), Model.DocumentoCbTable.TipoDocumento)) Then
                            _DocType = Model.DocumentoCbTable.BrirobexATDocTypeTranslator(DirectCast([Enum].Parse(GetType(Model.DocumentoCbTable.TipoDocumento), TiposDocumento.Codigo.Value), Model.DocumentoCbTable.TipoDocumento))
                            _typeFound = True
                            Exit For
                        End If
                    End If
                Next

                ' Without a translated AT document type the method cannot query or register, so it
                ' stops here.
                If Not _typeFound Then
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - O tipo de documento <{DocTypeCode}> não tem correspondência com os tipos de documento da AT!")
                    MessageBox.Show($"O tipo de documento <{DocTypeCode}> não tem correspondência com os tipos de documento da AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim ConsultSerieParam As BrirobexAT.Input.SeriesConsultarParam
                ' The query filters only by serial and AT document type. Every other filter is
                ' left as Nothing.
                ConsultSerieParam = New BrirobexAT.Input.SeriesConsultarParam(serial, Nothing, Nothing, _DocType, Nothing, Nothing, Nothing, Nothing, Nothing)
                If Not IsNothing(ConsultSerieParam.Errors) Then
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - {ConsultSerieParam.Errors}")
                    MessageBox.Show(ConsultSerieParam.Errors, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim QueryResp As BrirobexAT.Output.SeriesResp
                ' ConsultarSeries returns Nothing on failure. In that case the reason is read from
                ' Proxy.Errors, which is checked next.
                QueryResp = Proxy.ConsultarSeries(ConsultSerieParam)

                'VERIFICA SE EXISTE SERIE JA COMUNICADA PARA ESTE TIPO OU SE NÃO TEM SÉRIE JÁ COMUNICADA
                If IsNothing(QueryResp) Then
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - {Proxy.Errors}")
                    MessageBox.Show(Proxy.Errors, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                'CHECK RSPOSTA DA AT
                If IsNothing(QueryResp.infoResultOper) Then
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Não foi possível obter o resultado da operação!")
                    MessageBox.Show("Não foi possível obter o resultado da operação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    ' The query counts as successful only when codResultOper is 2002. Any other
                    ' code is shown to the user together with msgResultOper, and the method stops.
                    If QueryResp.infoResultOper.codResultOper <> 2002 Then
                        Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - {QueryResp.infoResultOper.codResultOper}: {QueryResp.infoResultOper.msgResultOper}")
                        MessageBox.Show($"{QueryResp.infoResultOper.codResultOper}: {QueryResp.infoResultOper.msgResultOper}", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else
                        If Not IsNothing(QueryResp.infoSerie) Then
                            ' A query by serial and type should find at most one series. More than
                            ' one is treated as inconsistent, and the method stops before anything
                            ' is registered.
                            If QueryResp.infoSerie.Length > 1 Then
                                Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Erro na obtenção de infoSerie (incongruência > 1)!")
                                MessageBox.Show("Erro na obtenção de infoSerie (incongruência > 1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                        End If
                        Dim MsgResult As DialogResult
                        ' A missing infoSerie counts as zero entries. When exactly one series
                        ' already exists, an extra question appears, and its default button is No.
                        ' With zero entries this question is skipped.
                        If If(IsNothing(QueryResp.infoSerie), 0, QueryResp.infoSerie.Length) > 0 Then
                            MsgResult = System.Windows.Forms.MessageBox.Show("A Série " & serial & " para o Tipo de Documento" & DocTypeCode & "(" & _DocType.ToString & ") já se encontra comunicada!", "Confirma envio de pedido de registo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            If MsgResult <> DialogResult.Yes Then
                                Exit Sub
                            End If
                        End If
                        ' The default button is Cancel. Only an explicit Yes goes on to the
                        ' registration.
                        MsgResult = System.Windows.Forms.MessageBox.Show("Confirma o registo da série " & serial & " para o tipo de documento " & DocTypeCode & "(" & _DocType.ToString & ")?", "Confirmação", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                        If MsgResult = DialogResult.No OrElse MsgResult = DialogResult.Cancel Then Exit Sub
                    End If
                End If

                Dim RegisteSerieParam As BrirobexAT.Input.SeriesRegistarParam
                ' The registration sends the serial as typed, the fixed type P, the translated
                ' document type, Start, and the begin date with its time removed.
                RegisteSerieParam = New BrirobexAT.Input.SeriesRegistarParam(serial, SerieTipo, _DocType, Start, QuerySerieBeginDate)
                If Not IsNothing(RegisteSerieParam.Errors) Then
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - {RegisteSerieParam.Errors}")
                    MessageBox.Show(RegisteSerieParam.Errors, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' QueryResp is reused for the registration reply, so the checks below look at the
                ' registration result, not the earlier query.
                QueryResp = Proxy.RegistaSerie(RegisteSerieParam)
                If IsNothing(QueryResp) Then
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - {Proxy.Errors}")
                    MessageBox.Show(Proxy.Errors, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                'CHECK RSPOSTA DA AT
                If IsNothing(QueryResp.infoResultOper) Then
                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Não foi possível obter o resultado da operação!")
                    MessageBox.Show("Não foi possível obter o resultado da operação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    ' The registration counts as successful only when codResultOper is 2001. Any
                    ' other code is shown together with its message.
                    If QueryResp.infoResultOper.codResultOper <> 2001 Then
                        Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - {QueryResp.infoResultOper.codResultOper}: {QueryResp.infoResultOper.msgResultOper}")
                        MessageBox.Show($"{QueryResp.infoResultOper.codResultOper}: {QueryResp.infoResultOper.msgResultOper}", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else
                        ' The reply must hold exactly one series. The steps below read that single
                        ' entry through FirstOrDefault and First.
                        If IsNothing(QueryResp.infoSerie) Then
                            Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Não foi possível obter o resultado da operação (infoSerie)!")
                            MessageBox.Show("Não foi possível obter o resultado da operação (infoSerie)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        ElseIf QueryResp.infoSerie.Length <> 1 Then
                            Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Erro na obtenção de infoSerie (incongruência != 1)!")
                            MessageBox.Show("Erro na obtenção de infoSerie (incongruência != 1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            Dim Trans As SqlClient.SqlTransaction
                            Try
                                ' The transaction starts only after the web service has accepted
                                ' the registration. Any rollback below undoes only local changes;
                                ' the series stays registered with the service.
                                _modelContext.BeginTransaction()
                                Trans = _modelContext.SqlTransaction
                            Catch ex As Exception
                                Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Erro ao iníciar Transação de Base de Dados ({ex.Message}!")
                                MessageBox.Show($"Erro ao iníciar Transação de Base de Dados ({ex.Message}!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End Try

                            ' AtualizaBaseDados is given the registration reply and the open
                            ' transaction. A False result rolls back, and the error text comes
                            ' from Proxy.Errors.
                            If Not Proxy.AtualizaBaseDados(QueryResp, Trans) Then
                                _modelContext.RollbackTransaction()
                                Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Erro ao Atualizar Tabela de Séries ({Proxy.Errors})!")
                                MessageBox.Show($"Erro ao Atualizar Tabela de Séries ({Proxy.Errors})!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            Else

                                ' Updates the SerialDocType row whose Code matches. The Code value
                                ' is built below from the document type and the serie returned by
                                ' the service.
                                Dim SalesSerialPersistQuery As String = "UPDATE SerialDocType SET ATCode = @ATCode, IsActive = @IsActive, IsDeleted = @IsDeleted WHERE Code = @Code"

                                Dim Success As Boolean = False
                                Dim SalesSerialPersistParams As New Dictionary(Of SqlClient.SqlParameter, Object)
                                ' The validation code returned by the service is stored as ATCode,
                                ' as a VarChar of up to 35 characters.
                                SalesSerialPersistParams.Add(New SqlClient.SqlParameter("@ATCode", SqlDbType.VarChar, 35), QueryResp.infoSerie.FirstOrDefault.codValidacaoSerie)
                                ' The estado returned by the service sets the flags. "A" means
                                ' active and not deleted. "N" means inactive and deleted. "F", a
                                ' closed series, means inactive but not deleted.
                                Select Case QueryResp.infoSerie.FirstOrDefault.estado
                                    Case "A"
                                        SalesSerialPersistParams.Add(New SqlClient.SqlParameter("@IsActive", SqlDbType.Bit), True)
                                    Case "N"
                                        SalesSerialPersistParams.Add(New SqlClient.SqlParameter("@IsActive", SqlDbType.Bit), False)
                                    Case "F"
                                        'SERIE FECHADA
                                        SalesSerialPersistParams.Add(New SqlClient.SqlParameter("@IsActive", SqlDbType.Bit), False)
                                End Select
                                Select Case QueryResp.infoSerie.FirstOrDefault.estado
                                    Case "A"
                                        SalesSerialPersistParams.Add(New SqlClient.SqlParameter("@IsDeleted", SqlDbType.Bit), False)
                                    Case "N"
                                        SalesSerialPersistParams.Add(New SqlClient.SqlParameter("@IsDeleted", SqlDbType.Bit), True)
                                    Case "F"
                                        'SERIE FECHADA
                                        SalesSerialPersistParams.Add(New SqlClient.SqlParameter("@IsDeleted", SqlDbType.Bit), False)
                                End Select
                                ' The key is the document type code, then "@", then the serie from
                                ' the reply; for example, "FT" and "A1" give "FT@A1". The serie
                                ' comes from the service reply, not from the text box.
                                SalesSerialPersistParams.Add(New SqlClient.SqlParameter("@Code", SqlDbType.VarChar, 38), $"{DocTypeCode}@{QueryResp.infoSerie.FirstOrDefault.serie}")

                                Dim lines As Long
                                ' ExecuteNonQuery returns the number of affected rows and reports
                                ' success through Success, which is passed by reference.
                                lines = _modelContext.ExecuteNonQuery(SalesSerialPersistQuery, SalesSerialPersistParams, Success)

                                ' Both failures roll back the whole transaction, including the
                                ' proxy's earlier update. Zero affected rows means no
                                ' SerialDocType row has that Code, and two or more means the Code
                                ' is repeated.
                                If Success = False Then
                                    _modelContext.RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Erro ao atualizar série na base de dados!")
                                    MessageBox.Show("Erro ao atualizar série na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                ElseIf lines <> 1 Then
                                    _modelContext.RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Erro ao atualizar série na base de dados (!=1)!")
                                    MessageBox.Show("Erro ao atualizar série na base de dados (!=1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                End If

                                'SUBMETE
                                Try
                                    ' A commit that throws is followed by a rollback, and the
                                    ' exception message is shown to the user.
                                    _modelContext.CommitTransaction()
                                Catch ex As Exception
                                    _modelContext.RollbackTransaction()
                                    Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Erro ao submeter Transação ({ex.Message})!")
                                    MessageBox.Show($"Erro ao submeter Transação ({ex.Message})!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                End Try

                            End If

                            ' This runs after the commit, so a failed save here cannot undo the
                            ' committed SerialDocType changes. The save is given only the "ATCode"
                            ' field.
                            _serial.ATCode = 1
                            If _serial.Save("ATCode") = False Then
                                ' The exception kept by the model context is logged before the
                                ' warning is shown.
                                _modelContext.LogException(_modelContext.LastException)
                                Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - ERRO - Erro ao comunicar Série!")
                                MessageBox.Show("Erro ao comunicar Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                ' Calling First is fine here, because the reply was already
                                ' checked to hold exactly one series. The message shows the serie,
                                ' the type and the validation code as returned by the service.
                                MessageBox.Show($"Série [{QueryResp.infoSerie.First.serie}] para o tipo de documento [{DocTypeCode} ({QueryResp.infoSerie.First.tipoDoc})] comunicada com sucesso e com o código [{QueryResp.infoSerie.First.codValidacaoSerie}]", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Funcoes_Partilhadas.Escreve_Log($"{Principal.lblUser.Text} : {Now.ToShortDateString} - {Now.ToLongTimeString} @ {Me.Text} - INFO - Série [{QueryResp.infoSerie.First.serie}] para o tipo de documento [{DocTypeCode} ({QueryResp.infoSerie.First.tipoDoc})] comunicada com sucesso e com o código [{QueryResp.infoSerie.First.codValidacaoSerie}]")
                            End If
                        End If
                    End If

                End If

            End If

        End If

    End Sub

#End Region

End Class
