' Fills and checks the customer form's tax-exemption regime and Portuguese tax-number fields, and
' limits which customer rows the user can see. The tax-number check calls VerificaNIF, colours the
' NIF box by the result, and fills only empty name and address boxes. The two row-access routines
' read the same group label and the same SecurityAppAccess check. One routine narrows the
' binding-source filters and the other rewrites a SQL string. The exemption routines pass the
' regime between the database and RIsencaoComboBox as "Codigo => Mencao_Doc" text, read when a
' customer is shown and written by Codigo_Manual.
Imports Brirobex.Model

Partial Public Class Clientes
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "  Define variavies Globais do Form   "

#End Region

#Region " Verifica NIF "
    ''' <summary>
    ''' The lookup runs only when a country is selected, the NIF is not empty and the country value
    ''' equals "Portugal", ignoring case. Otherwise the box goes back to the window colour and
    ''' nothing is queried.
    ''' </summary>
    Private Sub FormVerificaNIF()
        'Verifica se o NIF introduzido e valido
        'Em caso de cliente Residente em Portugal

        Dim sNomeFirma As String = ""
        Dim sMorada As String = ""
        Dim sCodPostal As String = ""
        Dim sLocalidade As String = ""

        Dim returnedException As System.Exception = Nothing

        Dim Pais As String = "PT"
        Dim NIF As String = NIFTextBox.Text.Trim

        If Not IsNothing(PaisComboBox.SelectedValue) Then
            If NIF.Length = 0 Then
                NIFTextBox.BackColor = SystemColors.Window
                Exit Sub
            ElseIf String.Compare(PaisComboBox.SelectedValue.ToString.Trim, "Portugal", True) <> 0 Then
                NIFTextBox.BackColor = SystemColors.Window
                Exit Sub
            Else
                ' The box is read-only only while VerificaNIF runs, so the number cannot be edited
                ' during the lookup.
                NIFTextBox.ReadOnly = True
                NIFTextBox.BackColor = Color.Beige
            End If

            Dim ret As Int32 = VerificaNIF(Pais, NIF, sNomeFirma, sMorada, sCodPostal, sLocalidade, returnedException)

            NIFTextBox.ReadOnly = False

            ' Orange means not found, green means found, red means invalid, and yellow covers any
            ' other return value, with the returned exception shown in the message.
            If ret = ESTADO_NIF.NAO_ENCONTRADO Then
                NIFTextBox.BackColor = Color.Orange
                BrirobexComponents.MessageBox.Show("NIF não encontrado na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf ret = ESTADO_NIF.ENCONTRADO Then
                NIFTextBox.BackColor = Color.LightGreen
                ' Values from the lookup go only into boxes that are still empty, so text the user
                ' typed is kept.
                If Nome_ClienteTextBox.Text.Trim.Length = 0 Then Nome_ClienteTextBox.Text = sNomeFirma
                If Nome_FirmaTextBox.Text.Trim.Length = 0 Then Nome_FirmaTextBox.Text = sNomeFirma
                ' With prompts and literals excluded, Text holds only the typed characters, so an
                ' unfilled mask reads as length 0. IncludeLiterals is set again after the fill.
                Cod_PostalMaskedTextBox.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals

                If MoradaTextBox.Text.Trim.Length = 0 Or Cod_PostalMaskedTextBox.Text.Trim.Length = 0 Or LocalidadeTextBox.Text.Trim.Length = 0 Then
                    If MoradaTextBox.Text.Trim.Length = 0 Then MoradaTextBox.Text = sMorada
                    If Cod_PostalMaskedTextBox.Text.Trim.Length = 0 Or LocalidadeTextBox.Text.Trim.Length = 0 Then
                        ' The postal code and locality are written as a pair when either box is
                        ' empty and both looked-up values are non-empty. This keeps the two
                        ' consistent but can replace one of them if it was already filled.
                        If sCodPostal.Length > 0 And sLocalidade.Length > 0 Then
                            Cod_PostalMaskedTextBox.Text = sCodPostal
                            LocalidadeTextBox.Text = sLocalidade
                        End If
                    End If
                End If

                Cod_PostalMaskedTextBox.TextMaskFormat = MaskFormat.IncludeLiterals
            ElseIf ret = ESTADO_NIF.INVALIDO Then
                NIFTextBox.BackColor = Color.Red
                BrirobexComponents.MessageBox.Show("NIF Inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                NIFTextBox.BackColor = Color.Yellow
                BrirobexComponents.MessageBox.Show("Erro ao Validar NIF!" & Chr(13) + Chr(10) & "O NIF não pode ser verificado." & Chr(13) + Chr(10) & returnedException.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        End If
    End Sub
#End Region

#Region "Load Configuration" 

    ''' <summary>
    ''' Returns the entry enumerated last from the ConfiguracoesTable list, or Nothing when the list
    ''' is Nothing or empty, so callers must check for Nothing.
    ''' </summary>
    Private Function LoadConfiguracao() As ConfiguracoesTable
        Dim MyEntity = New EntityContext(Of ConfiguracoesTable)(_modelContext, New ConfiguracoesTable(_modelContext))

        Dim List As Dictionary(Of String, ConfiguracoesTable) = MyEntity.List()

        If IsNothing(List) Then
            LoadConfiguracao = Nothing
            Exit Function
        ElseIf List.Count = 0 Then
            LoadConfiguracao = Nothing
            Exit Function
        End If

        Dim Config As ConfiguracoesTable = List.Values.Last
        LoadConfiguracao = Config
    End Function
#End Region

#Region " Applicação de filtros de controlo de acessos "

    ''' <summary>
    ''' An empty group label is converted from Int32.MaxValue to "2147483647", so it still produces
    ''' a restriction. Only the label "0" skips all filtering.
    ''' </summary>
    Private Sub SecurityFilterRowsAccess()
        Dim clientGroups As String = Principal.lblClientsGroup.Text.Trim
        Dim appName As String = String.Empty

        If clientGroups = String.Empty Then clientGroups = Int32.MaxValue

        If clientGroups = "0" Then
            'Não há qualquer restrição de controlo de acessos!
            Exit Sub
        End If

        appName = "FRM.TABELAS.CLIENTES"
        ' Nothing filters are set to empty so the Trim and IndexOf calls below can run.
        If IsNothing(CLIENTESBindingSource.Filter) Then CLIENTESBindingSource.Filter = String.Empty
        If IsNothing(GRUPOS_CLIENTESBindingSource.Filter) Then GRUPOS_CLIENTESBindingSource.Filter = String.Empty

        ' When SecurityAppAccess returns False, customers are limited to the label's group, and
        ' the groups list is limited to that same code. An existing filter is extended with AND
        ' unless it already contains the clause, so calling this again does not repeat it.
        If SecurityAppAccess(appName, "A") = False Then
            If CLIENTESBindingSource.Filter.Trim.Length = 0 Then
                CLIENTESBindingSource.Filter = "Grupo_Clientes = " & clientGroups & ""
            ElseIf CLIENTESBindingSource.Filter.Trim.IndexOf("Grupo_Clientes = " & clientGroups & "") = -1 Then
                CLIENTESBindingSource.Filter &= " AND Grupo_Clientes = " & clientGroups
            End If

            If GRUPOS_CLIENTESBindingSource.Filter.Trim.Length = 0 Then
                GRUPOS_CLIENTESBindingSource.Filter = "Codigo = " & clientGroups & ""
            ElseIf GRUPOS_CLIENTESBindingSource.Filter.Trim.IndexOf("Codigo = " & clientGroups & "") = -1 Then
                GRUPOS_CLIENTESBindingSource.Filter &= " AND Codigo = " & clientGroups
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as SecurityFilterRowsAccess, applied to SQL text. A Nothing query returns an empty
    ''' string and label "0" returns the query unchanged.
    ''' </summary>
    Private Function SecurityFilterRowsAccessSqlFilter(ByVal sql As String) As String
        Dim clientGroups As String = Principal.lblClientsGroup.Text.Trim
        Dim appName As String = String.Empty

        If clientGroups = String.Empty Then clientGroups = Int32.MaxValue

        If IsNothing(sql) Then
            sql = String.Empty
            Return sql
        ElseIf clientGroups = "0" Then
            'Não há qualquer restrição de controlo de acessos!
            Return sql
        End If

        appName = "FRM.TABELAS.CLIENTES"

        If SecurityAppAccess(appName, "A") = False Then
            ' pos starts at the last index, so without "ORDER BY" the test below fails and
            ' SqlBegin keeps the whole query. Example with group 3: "SELECT * FROM Clientes ORDER
            ' BY Nome" splits into "SELECT * FROM Clientes" and "ORDER BY Nome", giving "SELECT *
            ' FROM Clientes WHERE Grupo_Clientes = 3 ORDER BY Nome".
            Dim pos As Int32 = sql.Length - 1
            Dim SqlBegin As String
            Dim SqlEnd As String = String.Empty

            SqlBegin = sql

            If sql.IndexOf("ORDER BY") <> -1 Then pos = sql.IndexOf("ORDER BY")

            If pos < sql.Length - 1 Then
                SqlBegin = sql.Substring(0, pos)
                SqlEnd = sql.Substring(pos, sql.Length - pos)
            End If

            SqlBegin = SqlBegin.Trim
            SqlEnd = SqlEnd.Trim

            ' The keyword searches are case-sensitive. If "WHERE" is present, the clause is added
            ' with AND before any ORDER BY, unless it is already in the text.
            If sql.Trim.IndexOf("WHERE") = -1 Then
                sql = SqlBegin & " WHERE Grupo_Clientes = " & clientGroups & " " & SqlEnd
            ElseIf sql.Trim.IndexOf("Grupo_Clientes = " & clientGroups & "") = -1 Then
                sql = SqlBegin & " AND Grupo_Clientes = " & clientGroups & " " & SqlEnd
            End If

            sql = sql.Trim
        End If

        Return sql
    End Function

#End Region

    ''' <summary>
    ''' Every row except M17 is shown as "Codigo =&gt; Mencao_Doc", the format that
    ''' RIsencaoCodeFromRIsencaoComboBox splits and RIsencaoCodeDatabaseRead matches. The M17 row
    ''' keeps the control's default text.
    ''' </summary>
    Private Sub RIsencaoComboBox_Format(ByVal sender As Object, _
                                        ByVal e As ListControlConvertEventArgs) _
                                        Handles RIsencaoComboBox.Format
        'Format the string of what is shown on the form RIsencaoComboBox

        Dim RowDataView As DataRowView = CType(e.ListItem, DataRowView)
        Dim aRow As DataRow = RowDataView.Row

        If Not aRow("Codigo").Equals("M17") Then
            e.Value = aRow("Codigo") & " => " & aRow("Mencao_Doc")
        Else
            Exit Sub
        End If
    End Sub

    Public Function RIsencaoCodeFromRIsencaoComboBox() As String
        'Esta função extrai o código seleccionado e validado na RIsencaoCombo.Text
        'RIsencaoCombo.Text (o valor seleccionado) deve ser validado
        'O tamanho do código não pode exceder 4 caracteres

        Dim rIsencaoCode As String = Nothing
        Dim rIsencaoCodeRet As String = Nothing
        Dim sql As String
        Dim sqlDict As Dictionary(Of SqlClient.SqlParameter, Object)
        Dim success As Boolean = False
        Dim result As Object

        'Nota: a seguinte linha que extrai o código (Codigo Manual do Regime de Isenção) do texto do texto da RIsencaoCombo.SelectedValue será alterado quando houver alterações à tabela de isenções RIsencaoCode...4 caracteres
        If Not IsNothing(RIsencaoComboBox.SelectedValue) Then
            ' A selected value of a single space maps to M17. Otherwise the code is taken from
            ' text with "=>" after at least two characters. Example: "M07 => Isento" splits on '='
            ' into "M07 " and "> Isento", giving "M07". Text with another '=' yields more than two
            ' parts and no code.
            If RIsencaoComboBox.SelectedValue.ToString = " " Then
                rIsencaoCode = "M17"
            ElseIf RIsencaoComboBox.Text.IndexOf("=>") > 1 Then
                Dim s1 As String() = RIsencaoComboBox.Text.Split(New [Char]() {"="c})
                If s1.Length = 2 Then
                    If s1(0).Trim.Length <= 4 Then rIsencaoCode = s1(0).Trim
                End If
            End If
        End If

        If Not IsNothing(rIsencaoCode) Then
            If rIsencaoCode.Trim.Length > 0 Then
                'Faz validação:
                sql = "SELECT TOP 1 Mencao_Doc FROM Isencoes_Iva WHERE Codigo = @Codigo"
                sqlDict = New Dictionary(Of SqlClient.SqlParameter, Object)
                ' The code is sent as VarChar(4), matching the four-character limit checked above.
                sqlDict.Add(New SqlClient.SqlParameter("@Codigo", SqlDbType.VarChar, 4), rIsencaoCode)

                result = _modelContext.ExecuteScalar(sql, sqlDict, success)
                If success Then
                    If Not IsNothing(result) Then
                        ' The code is accepted only if the Mencao_Doc stored for it equals the
                        ' combo's selected value, so the displayed text and the selection must
                        ' agree. A failed query or no row returns Nothing.
                        If RIsencaoComboBox.SelectedValue.ToString.Trim.Equals(result.ToString.Trim) Then rIsencaoCodeRet = rIsencaoCode
                    End If
                End If
            End If
        End If

        If IsNothing(rIsencaoCodeRet) Then
            RIsencaoCodeFromRIsencaoComboBox = Nothing
        ElseIf rIsencaoCodeRet.Trim.Length = 0 Then
            RIsencaoCodeFromRIsencaoComboBox = Nothing
        Else
            RIsencaoCodeFromRIsencaoComboBox = rIsencaoCodeRet.Trim
        End If
    End Function

    ''' <summary>
    ''' A valid Codigo_ManualTextBox value overrides the codigoManual argument. It must be numeric,
    ''' at most 10 characters and between 1 and 999999999. Otherwise the argument is used, and a
    ''' non-numeric or Nothing value returns False before any update.
    ''' </summary>
    Public Overloads Function RIsencaoCodeDatabaseUpdate _
                                              (Optional ByVal codigoManual As String = Nothing, _
                                               Optional ByVal rIsencaoCode As String = Nothing) As Boolean

        If Codigo_ManualTextBox.Text.Trim.Length > 0 And _
           Codigo_ManualTextBox.Text.Trim.Length <= 10 Then
            If IsNumeric(Codigo_ManualTextBox.Text.Trim) Then
                If CLng(Codigo_ManualTextBox.Text.Trim) > 0 And _
                   CLng(Codigo_ManualTextBox.Text.Trim) <= 999999999 Then
                    'Codigo_Manual do Cliente
                    codigoManual = Codigo_ManualTextBox.Text.Trim
                End If
            End If
        End If

        If Not IsNumeric(codigoManual) Then
            Return False
        End If

        Dim sql As String
        Dim sqlDict As Dictionary(Of SqlClient.SqlParameter, Object)
        Dim linesChanged As Long
        Dim success As Boolean = False

        sql = "UPDATE Clientes SET RIsencaoCode = @rIsencaoCode WHERE Codigo_Manual = @Codigo_Manual"
        sqlDict = New Dictionary(Of SqlClient.SqlParameter, Object)
        sqlDict.Add(New SqlClient.SqlParameter("@rIsencaoCode", SqlDbType.VarChar, 4), rIsencaoCode)
        sqlDict.Add(New SqlClient.SqlParameter("@Codigo_Manual", SqlDbType.VarChar, 10), codigoManual)

        linesChanged = _modelContext.ExecuteNonQuery(sql, sqlDict, success)

        ' True only when exactly one row changed. No match, or several customers with the same
        ' Codigo_Manual, returns False even though an update ran.
        If success = True And linesChanged = 1 Then
            RIsencaoCodeDatabaseUpdate = True
        Else
            RIsencaoCodeDatabaseUpdate = False
        End If
    End Function

    ''' <summary>
    ''' ISNULL lets the query build "code =&gt; text" even when a column is NULL, but a NULL code
    ''' gives " =&gt; ..." and matches no combo item. A failed query shows a message and returns
    ''' False.
    ''' </summary>
    Public Overloads Function RIsencaoCodeDatabaseRead _
                              (Optional ByVal codigoManual As String = Nothing) As Boolean
        'Esta função efectua leitura do Regime de Isenção

        'Nota: a seguinte linha que extrai o código (Codigo Manual do Regime de Isenção) do texto do texto da RIsencaoCombo.SelectedValue será alterado quando houver alterações à tabela de isenções RIsencaoCode...4 caracteres
        Dim sql As String = "SELECT TOP 1 ISNULL(RIsencaoCode, '') + ' => ' + ISNULL(RIsencao, ' ') FROM Clientes WHERE Codigo_Manual = @Codigo_Manual"
        Dim sqlDict As Dictionary(Of SqlClient.SqlParameter, Object)
        Dim success As Boolean = False
        'Recebe em "text", Ex: "M17 => NÃO SUJEITO"
        Dim result As Object

        sqlDict = New Dictionary(Of SqlClient.SqlParameter, Object)
        sqlDict.Add(New SqlClient.SqlParameter("@Codigo_Manual", SqlDbType.VarChar, 10), codigoManual)

        result = _modelContext.ExecuteScalar(sql, sqlDict, success)

        If Not success Then
            BrirobexComponents.MessageBox.Show("Erro ao ler código de Regime de Isenção!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            RIsencaoCodeDatabaseRead = False
            Exit Function
        End If

        Dim found As Boolean = False
        ' New customers always get the M17 item, whatever the query returned. Existing customers
        ' need an exact, case-sensitive match with the "Codigo => Mencao_Doc" text.
        If NewCliente = True Then
            'Novo Cliente
            'Caso de Novo Cliente:
            For Each hItem As Object In RIsencaoComboBox.Items
                If CType(hItem, DataRowView)("Codigo") = "M17" Then
                    RIsencaoComboBox.SelectedItem = hItem
                    found = True
                    Exit For
                End If
            Next
        Else
            'Antigo Cliente:
            For Each hItem As Object In RIsencaoComboBox.Items
                Dim drv As DataRowView = CType(hItem, DataRowView)
                If Not IsNothing(result) AndAlso result.ToString.Equals(drv("Codigo") & " => " & drv("Mencao_Doc")) Then
                    RIsencaoComboBox.SelectedItem = hItem
                    found = True
                    Exit For
                End If
            Next
        End If

        ' When nothing matches, the selection is left unchanged and False is returned.
        RIsencaoCodeDatabaseRead = found
    End Function

End Class
