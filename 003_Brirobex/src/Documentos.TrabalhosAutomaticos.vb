' Adds work (transformation) rows to a document line and keeps DOCUMENTO_WORK_LN in step with
' them. Inserir_Trabalhos_Automaticos reads the automatic transformations of the customer's price
' table and checks each one against blocked codes and the product type. It then works out a
' quantity, prices the work with Verifica_Trabalhos_Automaticos, stores it with
' Inserir_Trabalho_Automatico, and finally rebuilds the line description. Inserir_Work_Molde and
' Inserir_Dobragem each find the document's work header code, insert one work row with quantity 1,
' read back its identity and stamp a barcode built from that identity. Each then refreshes the
' lines when asked to. All of these share form state: CodigoTextBox2 holds the document code, and
' the msg, CodWork and QtTrab fields are shared too.
Imports System.Data.SqlClient
Imports BrirobexComponents

Partial Public Class Documentos
    Inherits Form

    ''' <summary>
    ''' UltimaLinha identifies the document line that receives the works and is passed unchanged to
    ''' every helper; actualizaLinhas is not read in this method.
    ''' </summary>
    Private Sub Inserir_Trabalhos_Automaticos(ByVal UltimaLinha As String, Optional ByVal actualizaLinhas As Boolean = True)
        Dim TransformName As String = String.Empty

        Dim tipoTr As String = String.Empty
        Dim Quant As Integer = 0

        Dim PVP_Work As Double = 0

        ' NewCorte is cleared before any early exit, so it is False even when the product check
        ' below aborts the method.
        NewCorte = False

        ' Products of type "PC" take no works. The message depends on the language setting, and
        ' for an unlisted language no message is shown, but the Exit Sub after the Select still
        ' stops the method.
        If TpProdTextBox.Text = "PC" Then
            Select Case My.Settings.idioma
                Case "it-IT"
                    MessageBox.Show("Não pode adicionar trabalhos a uma peça!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                Case "fr-FR"
                    MessageBox.Show("Não pode adicionar trabalhos a uma peça!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                Case "en-EN"
                    MessageBox.Show("You cannot add a transformation on an accessory!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Case "pt-PT"
                    MessageBox.Show("Não pode adicionar trabalhos a uma peça!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub

                Case "es-ES"
                    MessageBox.Show("No se puede agregar transformaciones a una pieza!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
            End Select
            Exit Sub
        End If

        Dim SQLConnString As String = My.Settings.BrirobexConnectionString
        Dim SQLData_Connection As New SqlClient.SqlConnection(SQLConnString)

        ' The subquery picks the price table of the customer whose manual code is in
        ' Cod_ClienteTextBox, and only transformations flagged AUTOMATICO_DP = 1 in that table are
        ' returned. If no customer matches, the comparison is against NULL and no rows come back,
        ' so the loop is skipped and only the description is rebuilt.
        Dim SQLString As String = "SELECT * FROM NEW_TRANSFORM_CB WHERE AUTOMATICO_DP = 1 AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = @CodigoCliente)"

        Dim SQLData_Adapter As New SqlClient.SqlDataAdapter(SQLString, SQLData_Connection)
        SQLData_Adapter.SelectCommand.Parameters.AddWithValue("@CodigoCliente", Cod_ClienteTextBox.Text)

        Dim Prods As New DataSet

        ' Fill opens and closes the connection on its own, so no explicit Open or Close is needed
        ' here.
        SQLData_Adapter.Fill(Prods, "NEW_TRANSFORM_CB")

        For Each Rec As DataRow In Prods.Tables("NEW_TRANSFORM_CB").Rows

            tipoTr = Rec("TIPOTR").ToString
            ' CodWork is a form-level field rather than a local variable, so after the loop it
            ' still holds the code of the last row processed.
            CodWork = Rec("CODIGO").ToString
            TransformName = Rec("DESCRICAO").ToString

            Dim CodCorte, CodDobragem, CodMontagem As String

            CodCorte = String.Empty
            CodDobragem = String.Empty
            CodMontagem = String.Empty

            Dim CodButyl, CodSilica As String

            CodButyl = String.Empty
            CodSilica = String.Empty

            ' Every language maps to the same five codes, so the blocked list below does not
            ' change with the interface language.
            Select Case My.Settings.idioma
                Case "it-IT"
                    CodCorte = "CORTE"
                    CodDobragem = "DOBRAGEM"
                    CodMontagem = "MONTAGEM"
                    CodButyl = "BUTYL"
                    CodSilica = "SILICA"
                Case "fr-FR"
                    CodCorte = "CORTE"
                    CodDobragem = "DOBRAGEM"
                    CodMontagem = "MONTAGEM"
                    CodButyl = "BUTYL"
                    CodSilica = "SILICA"
                Case "en-EN"
                    CodCorte = "CORTE"
                    CodDobragem = "DOBRAGEM"
                    CodMontagem = "MONTAGEM"
                    CodButyl = "BUTYL"
                    CodSilica = "SILICA"

                Case "pt-PT"
                    CodCorte = "CORTE"
                    CodDobragem = "DOBRAGEM"
                    CodMontagem = "MONTAGEM"
                    CodButyl = "BUTYL"
                    CodSilica = "SILICA"

                Case "es-ES"
                    CodCorte = "CORTE"
                    CodDobragem = "DOBRAGEM"
                    CodMontagem = "MONTAGEM"
                    CodButyl = "BUTYL"
                    CodSilica = "SILICA"
            End Select

            ' Hitting one of these codes ends the whole method, not just the current row. Rows
            ' processed earlier are already stored, later rows are never inserted and
            ' Cria_Descricao_da_Linha is not reached.
            If CodWork = CodCorte Or CodWork = CodDobragem Or CodWork = CodMontagem Or
                CodWork = CodButyl Or CodWork = CodSilica Then
                Select Case My.Settings.idioma
                    Case "it-IT"
                        MessageBox.Show("Não pode aplicar este trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    Case "fr-FR"
                        MessageBox.Show("Não pode aplicar este trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    Case "en-EN"
                        MessageBox.Show("You cannot apply this transformation!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    Case "pt-PT"
                        MessageBox.Show("Não pode aplicar este trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub

                    Case "es-ES"
                        MessageBox.Show("No se puede aplicar esta transformación!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                End Select
                Exit Sub

            End If

            ' PRFD on a "VS" product also ends the whole run. On any other product type, PRFD
            ' passes this check but is then skipped by the test that follows.
            If CodWork = "PRFD" And TpProdTextBox.Text = "VS" Then
                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "Não pode aplicar perfil a um vidro simples!"
                    Case "fr-FR"
                        msg = "Não pode aplicar perfil a um vidro simples!"
                    Case "en-EN"
                        msg = "You cannot add decorative profile to a flat glass!"
                    Case "pt-PT"
                        msg = "Não pode aplicar perfil a um vidro simples!"
                    Case "es-ES"
                        msg = "No se puede aplicar barrotilho a un vidrio simple!"
                End Select

                MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            ' The log entry records user, date, time, form caption, transformation name and
            ' document code, and it is written before the quantity prompt, so a cancelled prompt
            ' is still logged.
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString() + " - " + Now.ToLongTimeString() + " @ " + Me.Text + " - Inserir Trabalho Automatico" + TransformName + " : " + CodigoTextBox2.Text)

            If CodWork <> "PRFD" Then

                Select Case tipoTr

                    ' The type names cover several languages because TIPOTR is stored as text. For
                    ' these types the user is asked for a count, with the line quantity offered as
                    ' the default.
                    Case "Furos", "Holes", "Agujeros", "Outros", "Others", "Entalhes e Enconches", "Carvings and Fittings", "Cantos", "Corners", "Molde", "Shape", "Forma", "Guichet"
                        Try

                            Select Case My.Settings.idioma
                                Case "it-IT"

                                    msg = "Quantidade de " + TransformName.ToString + " ?"
                                Case "fr-FR"

                                    msg = "Quantidade de " + TransformName.ToString + " ?"
                                Case "en-EN"

                                    msg = "Quantity of " + TransformName.ToString + " ?"
                                Case "pt-PT"
                                    msg = "Quantidade de " + TransformName.ToString + " ?"

                                Case "es-ES"
                                    msg = "Cantidad de " + TransformName.ToString + " ?"
                            End Select
                            ' InputBox returns text that is converted implicitly to Integer, so
                            ' typing "3" gives Quant = 3 and QtTrab = 3. Cancel returns an empty
                            ' string, and that, like any non-numeric text, fails the conversion;
                            ' the Catch then exits the whole method.
                            Quant = InputBox(msg, Application.ProductName, Me.QuantidadeTextBox.Text)
                            QtTrab = Quant
                        Catch
                            Exit Sub
                        End Try

                    Case Else
                        ' All other types take the line quantity without asking, and CInt throws
                        ' if QuantidadeTextBox is not numeric.
                        Quant = CInt(Me.QuantidadeTextBox.Text)

                End Select

                ' The price depends on the work code, the quantity, the document code, the value
                ' selected in Vd1 and the target line.
                PVP_Work = Verifica_Trabalhos_Automaticos(CodWork, Quant, CodigoTextBox2.Text, Vd1.SelectedValue, UltimaLinha)

                ' Preco_Trabalho is a form-level field that is not assigned anywhere in this file.
                Inserir_Trabalho_Automatico(QtTrab, PVP_Work, Preco_Trabalho, UltimaLinha)

            End If

        Next

        ' The description is rebuilt once, after every automatic work has been stored.
        Cria_Descricao_da_Linha(UltimaLinha)

    End Sub

    ''' <summary>
    ''' Adds a mould work row (MOLDE, or FORMA under es-ES) to line Linha. The function has no
    ''' declared type, so it returns Object, and the value is 0 on every path.
    ''' </summary>
    Private Function Inserir_Work_Molde(ByVal Linha As String, Optional ByVal actualizaLinhas As Boolean = True)
        Dim conn As SqlClient.SqlConnection = Nothing

        Dim cmd As SqlClient.SqlCommand
        Dim cmd2 As SqlClient.SqlCommand

        Dim CodCB As Integer
        Dim CodAuto As String

        Dim SQLConnString As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(SQLConnString)
            cmd = New SqlClient.SqlCommand
            cmd2 = New SqlClient.SqlCommand
            conn.Open()
            cmd.CommandType = CommandType.Text
            ' LIKE without wildcards acts as an equality test unless the document code itself
            ' contains % or _. When no header row exists, ExecuteScalar yields Nothing, which
            ' converts to CodCB = 0.
            cmd.CommandText = "SELECT Codigo FROM DOCUMENTO_WORK_CB WHERE CodDocumento LIKE @CodDocumento"
            cmd.Parameters.AddWithValue("@CodDocumento", CodigoTextBox2.Text)
            cmd.Connection = conn
            CodCB = cmd.ExecuteScalar

            With cmd2
                .CommandType = CommandType.Text

                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "MOLDE"

                    Case "fr-FR"
                        msg = "MOLDE"

                    Case "en-EN"
                        msg = "MOLDE"

                    Case "pt-PT"
                        msg = "MOLDE"

                    Case "es-ES"
                        msg = "FORMA"
                End Select

                ' IF NOT EXISTS keeps one mould row per line, and that row is created with Pronto
                ' set to 1. IDENT_CURRENT runs whether or not the insert happened and returns the
                ' table's latest identity from any session, so when the row already existed
                ' CodAuto names whichever row was inserted last.
                .CommandText = "IF NOT EXISTS (SELECT CODWORK FROM DOCUMENTO_WORK_LN " & _
                "WHERE CodLinhaDocumento = @Linha AND CODWORK = '" & msg & "') BEGIN " & _
                            "INSERT INTO DOCUMENTO_WORK_LN " & _
                            "(CodigoCB,Codwork,Quantidade,CodLinhaDocumento,Valor,Pronto,Executing,Preco) " & _
                            "VALUES ('" & CodCB.ToString & "','" & msg & "','1'," & _
                            "@Linha,'0','1','0','0') END SELECT IDENT_CURRENT ('DOCUMENTO_WORK_LN')"
                .Parameters.AddWithValue("@Linha", Linha)

                .Connection = conn
            End With

            CodAuto = cmd2.ExecuteScalar

            ' cmd is reused with its @CodDocumento parameter still attached; the UPDATE text does
            ' not refer to it.
            With cmd
                .CommandType = CommandType.Text

                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "MOLDE"

                    Case "fr-FR"
                        msg = "MOLDE"

                    Case "en-EN"
                        msg = "MOLDE"

                    Case "pt-PT"
                        msg = "MOLDE"

                    Case "es-ES"
                        msg = "FORMA"
                End Select

                ' With CodAuto = 57 the barcode becomes "*W-1-57-MOLDE*". The extra CODWORK filter
                ' means that if row 57 is not a mould row, nothing is updated.
                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET " & _
                            "CODBARRAS = '*W-1-" & CodAuto & "-" & msg & "*' WHERE CODAUTO ='" & CodAuto & "' AND " &
                            "CODWORK = '" & msg & "'"
                .Connection = conn
            End With

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' Any failure in the three commands lands here. There is no transaction, so a row
            ' inserted before the failure remains without its barcode.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Erro ao inserir trabalho de molde!"
                Case "fr-FR"
                    msg = "Erro ao inserir trabalho de molde!"
                Case "en-EN"
                    msg = "Erro ao inserir trabalho de molde!"
                Case "pt-PT"
                    msg = "Erro ao inserir trabalho de molde!"
                Case "es-ES"
                    msg = "Error al crear transformación de forma!"
            End Select

            MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally
            conn.Close()
        End Try

        ' The refresh runs even after a failure, so the grid reflects whatever was actually
        ' written.
        If actualizaLinhas Then
            Actualiza_Linhas()
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Adds a DOBRAGEM work row to line Linha, with Pronto set to 0. There is no existence check,
    ''' so each call adds another row, and the return value is always 0.
    ''' </summary>
    Private Function Inserir_Dobragem(ByVal Linha As String, Optional ByVal actualizaLinhas As Boolean = True)
        Dim conn As SqlClient.SqlConnection = Nothing

        Dim cmd As SqlClient.SqlCommand
        Dim cmd2 As SqlClient.SqlCommand

        Dim CodCB As Integer
        Dim CodAuto As String

        Dim SQLConnString As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(SQLConnString)
            cmd = New SqlClient.SqlCommand
            cmd2 = New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT Codigo FROM DOCUMENTO_WORK_CB WHERE CodDocumento LIKE @CodDocumento"
            cmd.Parameters.AddWithValue("@CodDocumento", CodigoTextBox2.Text)
            cmd.Connection = conn
            conn.Open()
            CodCB = cmd.ExecuteScalar

            With cmd2
                .CommandType = CommandType.Text
                ' SCOPE_IDENTITY returns the identity produced by this batch's insert, so CodAuto
                ' always names the row just created.
                .CommandText = "INSERT INTO DOCUMENTO_WORK_LN " & _
                            "(CodigoCB,Codwork,Quantidade,CodLinhaDocumento,Valor,Pronto,Executing,Preco) " & _
                            "VALUES ('" & CodCB.ToString & "','DOBRAGEM','1'," & _
                            "@Linha,'0','0','0','0') SELECT SCOPE_IDENTITY()"
                .Parameters.AddWithValue("@Linha", Linha)
                .Connection = conn
            End With

            CodAuto = cmd2.ExecuteScalar

            With cmd
                .CommandType = CommandType.Text
                ' With an identity of 120 the barcode becomes "*W-1-120-DOBRAGEM*", and only that
                ' row is updated.
                .CommandText = "UPDATE DOCUMENTO_WORK_LN SET " & _
                            "CODBARRAS = '*W-1-" & CodAuto & "-DOBRAGEM*' WHERE CODAUTO ='" & CodAuto & "'"
                .Connection = conn
            End With

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' The error text is fixed and does not follow the language setting.
            MessageBox.Show("Erro ao inserir dobragem!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally
            conn.Close()
        End Try

        ' Callers that insert several works can pass False and refresh the lines once at the end.
        If actualizaLinhas Then
            Actualiza_Linhas()
        End If

        Return 0

    End Function

End Class
