' Handles closing of the main form and the licence, demo and connection checks, using the
' CONFIGURACOES table in SQL Server through the connection string from settings. On close, the
' user is asked to confirm unless sair is already set; on exit it logs, runs the ON_USERS2
' adapter's DeleteUser with the name in lblUser, saves the table and exits.
' Actualiza_Data_Licenca_Actual stores SimpleCrypt of today's dd-MM-yyyy in DTA, while
' Verifica_Validade_Data applies SimpleCrypt to DTA and expects a day-first date back. The shared
' fields emFecho and sair, set here, decide whether a close raised by Application.Exit prompts
' again.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml

Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Set while Principal_FormClosing runs, so the close that Application.Exit raises on this same
    ''' form returns at once instead of prompting a second time.
    ''' </summary>
    Private emFecho As Boolean

    Private Sub Principal_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' A close raised again by Application.Exit while this handler is still running is skipped.
        If emFecho Then Return
        ' Must be set before any branch reaches Application.Exit, because that call re-enters this
        ' handler before it returns.
        emFecho = True

        ' sair is set once leaving is already decided, for instance by Ler_Licenca when no licence
        ' text is read, so no question is asked and only the cleanup runs.
        If sair Then

            ' The log line has the form user : short date - long time @ window title - FECHAR.
            Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")

            ' DeleteUser is called with the user name shown in lblUser, then Update sends any
            ' pending changes of the ON_USERS2 table in the data set.
            Me.ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
            Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)
        Else

            ' Each language branch has the same flow and differs only in the prompt text; any
            ' value of My.Settings.idioma not listed uses Case Else.
            Select Case My.Settings.idioma

                Case "it-IT"

                    If BrirobexComponents.MessageBox.Show("Vuoi uscire dal programma ?               ", _
                                    Application.ProductName, _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        ' Answering No cancels the close and the form stays open; the log and
                        ' cleanup do not run.
                        e.Cancel = True
                    Else

                        ' Set before Application.Exit so that closes raised afterwards take the
                        ' sair path and are not asked again.
                        sair = True

                        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")
                        Me.ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                        Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)

                        ' Application.Exit raises FormClosing again for this form; that nested
                        ' call returns at the emFecho check, because emFecho is still True here.
                        Application.Exit()
                    End If

                Case "fr-FR"

                    If BrirobexComponents.MessageBox.Show("Deseja sair do programa ?               ", _
                                      Application.ProductName, _
                                      MessageBoxButtons.YesNo, _
                                      MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        e.Cancel = True
                    Else

                        sair = True

                        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")
                        Me.ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                        Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)

                        Application.Exit()
                    End If

                Case "en-EN"

                    If BrirobexComponents.MessageBox.Show("Do you wish to exit the application ?               ", _
                                    Application.ProductName, _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        e.Cancel = True
                    Else

                        sair = True

                        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")
                        Me.ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                        Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)

                        Application.Exit()
                    End If

                Case "pt-PT"

                    If BrirobexComponents.MessageBox.Show("Deseja sair do programa ?               ", _
                                      Application.ProductName, _
                                      MessageBoxButtons.YesNo, _
                                      MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        e.Cancel = True
                    Else

                        sair = True

                        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")
                        Me.ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                        Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)

                        Application.Exit()
                    End If

                Case "es-ES"

                    If BrirobexComponents.MessageBox.Show("Quieres salir del programa ?               ", _
                                   Application.ProductName, _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        e.Cancel = True
                    Else

                        sair = True

                        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")
                        Me.ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                        Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)

                        Application.Exit()
                    End If

                Case Else

                    If BrirobexComponents.MessageBox.Show("Deseja sair do programa ?               ", _
                                     Application.ProductName, _
                                     MessageBoxButtons.YesNo, _
                                     MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        e.Cancel = True
                    Else

                        sair = True

                        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")
                        Me.ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                        Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)

                        Application.Exit()
                    End If

            End Select

        End If

        ' Reset so that, after a cancelled close, the next close attempt runs the question again.
        emFecho = False

    End Sub

    ''' <summary>
    ''' Runs the same user cleanup when the form raises Leave; any error from the adapter is
    ''' swallowed.
    ''' </summary>
    Private Sub Principal_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
        Try
            Me.ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
            Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Returns the number of days from the date kept in DTA to today as a string, for example "3"
    ''' when that date is three days before today, or a negative count when it lies after today. It
    ''' returns an empty string when any step fails. Having no As clause, the function returns
    ''' Object.
    ''' </summary>
    Private Function Verifica_Validade_Data()

        Dim SQLConn As SqlConnection = Nothing
        Dim SQLCmd As SqlCommand
        Dim Validade As String = String.Empty
        Dim DiaActual As String
        Dim MesActual As String
        Dim AnoActual As String
        Dim DataProg As String
        Dim DataPerm As String

        ' Day and month are padded to two digits, so day 5 becomes "05" and the text is always
        ' dd-MM-yyyy, the day-first order that style 103 in the query reads.
        DiaActual = Today.Date.Day.ToString
        If DiaActual.Length = 1 Then DiaActual = "0" & DiaActual
        MesActual = Today.Date.Month.ToString
        If MesActual.Length = 1 Then MesActual = "0" & MesActual
        AnoActual = Today.Date.Year.ToString
        DataProg = DiaActual & "-" & MesActual & "-" & AnoActual

        DataPerm = String.Empty

        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try
            SQLConn = New SqlConnection(ConnString)

            SQLCmd = New SqlCommand
            SQLCmd.CommandType = CommandType.Text

            'LER DATA DA BASE DE DADOS (CULTURA DE MERDA)
            SQLCmd.CommandText = "SELECT DTA FROM CONFIGURACOES"
            SQLCmd.Connection = SQLConn
            SQLConn.Open()

            DataPerm = CType(SQLCmd.ExecuteScalar(), String)
            ' DTA is stored as SimpleCrypt output, so the value is passed through SimpleCrypt
            ' before SQL Server converts it as a date.
            DataPerm = SimpleCrypt(DataPerm)

            With SQLCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT DATEDIFF(day,convert(smalldatetime,@DataPerm,103),convert(smalldatetime,@DataProg,103)) AS DiffDate"
                ' Only the CommandText changes and the same command object is reused; a Nothing
                ' read from DTA is sent as an empty string.
                .Parameters.AddWithValue("@DataPerm", If(DataPerm, String.Empty))
                .Parameters.AddWithValue("@DataProg", DataProg)

                .Connection = SQLConn
            End With
            ' DATEDIFF(day, stored, today) yields an integer, which is turned into its string form
            ' here.
            Validade = CType(SQLCmd.ExecuteScalar(), String)
            Exit Try

        Catch ex As Exception

            ' On any failure the message is shown and Validade keeps its empty initial value.
            BrirobexComponents.MessageBox.Show("Erro ao verificar versão actual do software!", _
                            Application.ProductName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)

        Finally
            SQLConn.Close()

        End Try

        Return Validade

    End Function

    ''' <summary>
    ''' Writes today's date, padded as in Verifica_Validade_Data and then passed through
    ''' SimpleCrypt, into DTA. The UPDATE has no WHERE, so every CONFIGURACOES row gets it. The
    ''' function returns 0 whether or not the write succeeds.
    ''' </summary>
    Private Function Actualiza_Data_Licenca_Actual()
        Dim SQLConn As SqlConnection = Nothing
        Dim SQLCmd As SqlCommand
        Dim strResult As String
        Dim DiaActual As String
        Dim MesActual As String
        Dim AnoActual As String
        Dim DataProg As String

        strResult = String.Empty

        DiaActual = Today.Date.Day.ToString
        If DiaActual.Length = 1 Then DiaActual = "0" & DiaActual
        MesActual = Today.Date.Month.ToString
        If MesActual.Length = 1 Then MesActual = "0" & MesActual
        AnoActual = Today.Date.Year.ToString
        DataProg = DiaActual & "-" & MesActual & "-" & AnoActual

        'GUARDAR DATA CRIPTADA
        DataProg = SimpleCrypt(DataProg)

        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try

            SQLConn = New SqlConnection(ConnString)
            SQLCmd = New SqlCommand
            SQLCmd.CommandType = CommandType.Text
            SQLCmd.CommandText = "UPDATE CONFIGURACOES SET DTA = @DTA"
            SQLCmd.Parameters.AddWithValue("@DTA", If(DataProg, String.Empty))
            SQLCmd.Connection = SQLConn

            SQLConn.Open()

            strResult = CType(SQLCmd.ExecuteNonQuery(), String)

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao actualizar data actual da licença!", _
                            Application.ProductName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)

        Finally
            SQLConn.Close()

        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Returns "OK" when the demo may run and "NOK" otherwise. A CNTDM value of exactly "I" passes
    ''' without being changed; a value above zero passes and is lowered by one; zero, a negative
    ''' value or text that Val reads as 0 gives "NOK". For example, "2" is written back as "1" and
    ''' returns "OK", "1" becomes "0" and returns "OK", and the next call returns "NOK".
    ''' </summary>
    Private Function Verificar_Demo_Version()

        Dim SQLConn As SqlConnection = Nothing
        Dim SQLCmd As SqlCommand
        Dim Contador As String = String.Empty
        Dim ControlarDemo As String = "NOK"

        Dim ConnString As String = My.Settings.BrirobexConnectionString

        Try

            SQLConn = New SqlConnection(ConnString)
            SQLCmd = New SqlCommand
            SQLCmd.CommandType = CommandType.Text
            SQLCmd.CommandText = "SELECT CNTDM FROM CONFIGURACOES"
            SQLCmd.Connection = SQLConn

            SQLConn.Open()

            Contador = CType(SQLCmd.ExecuteScalar(), String)

            If Contador = "I" Then
                ControlarDemo = "OK"
            ElseIf Val(Contador) > 0 Then
                ' Val parses the leading number, so "3" gives 3 and the stored value becomes "2".
                Contador = CStr(Val(Contador) - 1)

                'ACTUALIZA BASE DADOS
                SQLCmd.CommandType = CommandType.Text
                SQLCmd.CommandText = "UPDATE CONFIGURACOES SET CNTDM = @CNTDM"
                ' The command had no parameters before this point, so @CNTDM is its only one.
                SQLCmd.Parameters.AddWithValue("@CNTDM", Contador)
                SQLCmd.Connection = SQLConn
                Contador = CType(SQLCmd.ExecuteNonQuery(), String)

                ControlarDemo = "OK"
            Else
                ' An error anywhere in the Try leaves ControlarDemo at its initial "NOK", so a
                ' failed read is treated like an exhausted counter.
                ControlarDemo = "NOK"
            End If

        Catch ex As Exception

            BrirobexComponents.MessageBox.Show("Erro ao verificar validade da demonstração!", _
                          Application.ProductName, _
                          MessageBoxButtons.OK, _
                          MessageBoxIcon.Warning)

        Finally
            SQLConn.Close()

        End Try

        Return ControlarDemo

    End Function

    Private Sub Versao_Optimizador()

        BrirobexComponents.MessageBox.Show("FALTA ESCONDER TODAS AS OPÇÕES QUE NAO SÃO NECESSÁRIAS À VERSÃO DE OPTIMIZADOR!", _
                     Application.ProductName, _
                     MessageBoxButtons.OK, _
                     MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Reads every .lic file in the program folder, passes each line through SimpleCrypt and joins
    ''' the results with new lines. The only test made here is that some text was read. An error
    ''' stops the reading but keeps what was already collected.
    ''' </summary>
    Private Sub Ler_Licenca()
        Dim Leitura As String = String.Empty

        Try

            Dim sFiles() As String
            Dim s As String

            sFiles = System.IO.Directory.GetFiles(Application.StartupPath, "*.lic")
            For Each s In sFiles

                Dim objReader As New System.IO.StreamReader(s)
                Dim FileLine As String = ""
                Dim CountLine As Long = 1

                While Not objReader.EndOfStream
                    FileLine = objReader.ReadLine()

                    ' vbNewLine is added even when SimpleCrypt returns an empty string, so any
                    ' file with at least one line makes Leitura non-empty.
                    Leitura = Leitura & SimpleCrypt(FileLine) & vbNewLine

                    CountLine = CountLine + 1

                End While
            Next
        Catch

        End Try

        ' Empty when there are no .lic files, when every file is empty, or when an error came
        ' before the first line.
        If Leitura.Length = 0 Then

            BrirobexComponents.MessageBox.Show("Ficheiro de licença inválido!", _
                            Application.ProductName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)

            ' sair is set first so that the FormClosing raised by Application.Exit closes without
            ' the confirmation question.
            sair = True
            Application.Exit()

        End If

    End Sub

    ''' <summary>
    ''' Replaces with Conn every text value under userSettings/PelvaLix.My.MySettings/setting
    ''' that starts with "Data Source". Other values are left as they are. It always returns 0.
    ''' </summary>
    Private Function Actualiza_updater_Connection_String(ByVal Conn As String)
        ' With no resolver, the document loads without fetching any external resource the config
        ' might reference.
        Dim xdoc As XmlDocument = New XmlDocument
        xdoc.XmlResolver = Nothing
        Dim Sr As New StreamReader(Application.StartupPath & "\PelvaLix.exe.config")
        Dim xElem As XmlElement
        ' Load the XML into the Document
        xdoc.Load(Sr)

        For Each xElem In xdoc.DocumentElement
            If xElem.Name = "userSettings" Then
                For Each xnode1 As XmlElement In xElem
                    If xnode1.Name = "PelvaLix.My.MySettings" Then
                        For Each xnode2 As Xml.XmlElement In xnode1
                            If xnode2.Name = "setting" Then
                                For Each xnode3 As Xml.XmlElement In xnode2
                                    For Each xnode4 As XmlNode In xnode3.ChildNodes
                                        ' Only the child nodes of each element under a setting are
                                        ' tested, which in a settings file are the text nodes of
                                        ' the value elements.
                                        If xnode4.Value.ToString().StartsWith("Data Source") Then
                                            xnode4.Value = Conn
                                        End If
                                    Next

                                Next


                            End If
                        Next

                    End If

                Next


            End If
        Next

        ' The reader is released before the same file is opened again for writing.
        Sr.Dispose()
        Sr.Close()

        'SAVE FILE

        Dim xmlWriter As New StreamWriter(Application.StartupPath & "\PelvaLix.exe.config")

        ' Save rewrites the whole config file from the document in memory, so other settings are
        ' written back as they were loaded.
        xdoc.Save(xmlWriter)

        xmlWriter.Dispose()
        xmlWriter.Close()

        Return 0

    End Function

End Class
