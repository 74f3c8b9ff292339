Imports BrirobexComponents

''' <summary>
''' Lists document series as a two-level tree: one row per series, with its description as a child
''' node. Filtering and refreshing always rebuild the whole tree from the database.
''' </summary>
Public Class FrmSerials

#Region "Campos"

    ''' <summary>
    ''' Created in Load, opened in Shown and closed in FormClosed. Every query on this form goes
    ''' through it.
    ''' </summary>
    Dim _modelContext As Model.ModelContext = Nothing
    ''' <summary>
    ''' Each entry begins with a numeric code and a space. _LoadData reads that code to choose the
    ''' IsActive filter.
    ''' </summary>
    Dim _states() As String = Nothing

#End Region

#Region "Eventos"

    ' Load do Form - Executa  código de inicialização.
    Private Sub FrmSerials_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)

        ' Instanciar DbContext
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)

        ' Tree View
        TrvSerials.DrawMode = TreeViewDrawMode.OwnerDrawText

    End Sub

    ' Mostrado form - Executa  códigos dependentes da inicialização. 
    ' Trata-se daqueles que precisam de mostrar a form para poderem ser executados.
    Private Sub FrmSerials_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Inicialização de Aspeto.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Abrir contexto
        If Not _modelContext.Open() Then
            ' Without an open context no query can run, so the form closes before any auditing or
            ' loading.
            MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        ' Configurar parâmetros de Auditoria. 
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")

        ' Carregar dados iniciais.
        If Not _LoadInitialData() Then
            ' Loading stops at the first failure. _LoadData is never reached without the filter
            ' states.
            Me.Close()
            Exit Sub
        End If

        ' Carregar dados.
        If Not _LoadData() Then
            Me.Close()
            Exit Sub
        End If

        ' Mudança de Aspeto.
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ' Fecho do form - Executa imediatamente antes da form ser fechada.
    Private Sub FrmSerials_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Configurar parâmetros de Auditoria.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")

    End Sub

    ' Fecho do form - Executa imediatamente após a form ser fechada.
    Private Sub FrmSerials_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Código final
        _modelContext.Close() : _modelContext = Nothing
        ' The context is set to Nothing after Close, so nothing can reuse a closed context.
        _states = Nothing

    End Sub

    ' Tree View - Quando é efetuada uma operação de Desenho (DrawNode)
    Private Sub TrvSerials_DrawNode(sender As Object, e As DrawTreeNodeEventArgs) Handles TrvSerials.DrawNode

        ' Definições
        Dim _foreColor As Color = Color.Black
        ' Nodes without their own font fall back to the tree font.
        Dim _fontStyle As Font = If(IsNothing(e.Node.NodeFont), TrvSerials.Font, e.Node.NodeFont)

        ' Outros objetos para a renderização.
        Dim _drawBrush As Brush = Brushes.LightYellow
        _foreColor = Color.Black
        _fontStyle = New Font(_fontStyle, FontStyle.Regular)

        ' Determinar a côr e Peso do Texto para a opão que se pretende desenhar.
        If Not IsNothing(e.Node.Tag) Then
            ' "SerialDescription" must be tested before "Serial", since description tags also
            ' start with "Serial". Swapping the order would make descriptions bold.
            If e.Node.Tag.ToString.StartsWith("SerialDescription") Then
                __ReplaceFont(_fontStyle, FontStyle.Regular)
            ElseIf e.Node.Tag.ToString.StartsWith("Serial") Then
                __ReplaceFont(_fontStyle, FontStyle.Bold)
            End If
            ' Tags are compared as whole strings. They must match exactly the suffixes _LoadData
            ' appends ("_Inactive", "_ATCode", "_ATCode__IsDefault").
            If e.Node.Tag = "Serial_Inactive" Then
                _foreColor = Color.Silver
            ElseIf e.Node.Tag = "Serial_ATCode" Then
                _foreColor = Color.SteelBlue
            ElseIf e.Node.Tag = "Serial_ATCode__IsDefault" Then
                _foreColor = Color.DarkGreen
            ElseIf e.Node.Tag = "SerialDescription_Inactive" Then
                _foreColor = Color.Silver
            ElseIf e.Node.Tag = "SerialDescription_ATCode" Then
                _foreColor = Color.SteelBlue
            ElseIf e.Node.Tag = "SerialDescription_ATCode__IsDefault" Then
                _foreColor = Color.DarkGreen
            End If
        End If

        ' Se esse node estiver selecionado.
        If (e.State And TreeNodeStates.Selected) <> 0 Then

            ' Selected series rows get a stronger highlight than selected description rows.
            If e.Node.Tag = "Serial" _
                Or e.Node.Tag = "Serial_Inactive" _
                Or e.Node.Tag = "Serial_ATCode" _
                Or e.Node.Tag = "Serial_ATCode__IsDefault" Then
                _drawBrush = Brushes.Yellow
            ElseIf e.Node.Tag = "SerialDescription" _
                Or e.Node.Tag = "SerialDescription_Inactive" _
                Or e.Node.Tag = "SerialDescription_ATCode" _
                Or e.Node.Tag = "SerialDescription__IsDefault" Then
                _drawBrush = Brushes.LightYellow
            End If

            ' Fabricar um elemento gráfico de seleção
            e.Graphics.FillRectangle(_drawBrush, e.Bounds)

            ' Desenhar o texto do nó.
            TextRenderer.DrawText(e.Graphics, e.Node.Text, _fontStyle, e.Bounds, _foreColor, Color.Empty, TextFormatFlags.VerticalCenter)

        Else

            ' Fabricar um elemento gráfico com cor Branca
            e.Graphics.FillRectangle(SystemBrushes.Window, e.Bounds)

            ' Desenhar o texto do nó.
            TextRenderer.DrawText(e.Graphics, e.Node.Text, _fontStyle, e.Bounds, _foreColor, Color.Empty, TextFormatFlags.VerticalCenter)

        End If

        _fontStyle.Dispose()

    End Sub

    ' Tree View Serials - Double Click
    Private Sub TrvSerials_DoubleClick(sender As Object, e As System.EventArgs) Handles TrvSerials.DoubleClick

        ' Definições
        Dim _id As Integer = __GetSerialIDFromTreeSelectedNode()

        ' If ID is positive, open form.
        If _id > 0 Then

            ' Form de Pesquisa
            Dim _threadObj As New FrmSerial(_id)

            ' Mostrar Form.
            _threadObj.ShowDialog(Me)
            _threadObj.Dispose()

            ' Refrescar dados
            BtnToolbarRefresh_Click(sender, e)

        End If

    End Sub

    ' Combo Box Serials Status Filter - Selected Index Change.
    Private Sub CmbSerialsStatusFilter_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbSerialsStatusFilter.SelectedIndexChanged

        ' Every change of filter re-queries the database. A failed load closes the form.
        If Not _LoadData() Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    ' Text Box Serials Filter - TextChanged.
    Private Sub TxtSerialsTextFilter_TextChanged(sender As Object, e As EventArgs) Handles TxtSerialsTextFilter.TextChanged

        ' Runs a query on each keystroke, not only when typing ends.
        If Not _LoadData() Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    ' Barra de Ferramentas - Botão Novo - Click.
    Private Sub BtnToolbarNew_Click(sender As Object, e As EventArgs) Handles BtnToolbarNew.Click

        ' Form de Pesquisa
        Dim _threadObj As New FrmSerial(0)

        ' Mostrar Form.
        _threadObj.ShowDialog(Me)
        _threadObj.Dispose()

        ' Refrescar dados
        BtnToolbarRefresh_Click(sender, e)

    End Sub

    ' Barra de Ferramentas - Botão Refrescar - Click. Lê os dados da BD.
    Private Sub BtnToolbarRefresh_Click(sender As Object, e As EventArgs) Handles BtnToolbarRefresh.Click

        ' Carregar dados.
        If Not _LoadData() Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    ' Barra de Ferramentas - Botão Cancelar - Click. 
    Private Sub BtnToolbarCancel_Click(sender As Object, e As EventArgs) Handles BtnToolbarCancel.Click

    End Sub

#End Region

#Region "Métodos Privados"

    ''' <summary>
    ''' Carrega dados iniciais para servirem de suporte à fucionalidade do Form. Devolve um valor lógico que repsenta se a execução teve sucesso ou não.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _LoadInitialData() As Boolean

        ' Definições
        _states = __LoadStates()

        ' Estados
        If IsNothing(_states) Then
            ' Logged before the message box, so the audit entry exists even if the user never
            ' dismisses the box.
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler estados!")
            MessageBox.Show("Erro ao ler estados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            With CmbSerialsStatusFilter
                .Items.Clear()
                .Items.AddRange(_states)
                ' Index 0 is "2 - Ativo", so only active series show at first. Setting the index
                ' raises SelectedIndexChanged, which already runs _LoadData here before Shown
                ' calls it again.
                .SelectedIndex = 0
            End With
        End If

        ' Sucesso na execução.
        Return True

    End Function

    ''' <summary>
    ''' Carrega dados relacionados com o Form. Devolve um valor lógico que repsenta se a execução teve sucesso ou não.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _LoadData() As Boolean

        ' Definições
        Dim _result As Boolean = False
        Dim _dt As DataTable = Nothing
        Dim _commandText As String = String.Empty
        Dim _filterParameters As Dictionary(Of System.Data.SqlClient.SqlParameter, Object) = Nothing

        ' Inicialização da TreeView
        TrvSerials.Nodes.Clear()

        ' Construir CommandText
        _commandText += "SELECT" & vbNewLine
        _commandText += "    s.ID" & vbNewLine
        _commandText += "    , s.Code" & vbNewLine
        _commandText += "    , s.Description" & vbNewLine
        _commandText += "    , s.Type" & vbNewLine
        _commandText += "    , s.Period" & vbNewLine
        _commandText += "    , s.BeginDate" & vbNewLine
        _commandText += "    , s.EndDate" & vbNewLine
        _commandText += "    , s.ATCode" & vbNewLine
        _commandText += "    , s.IsImport" & vbNewLine
        _commandText += "    , s.IsBoxVAT" & vbNewLine
        _commandText += "    , s.IsDefault" & vbNewLine
        _commandText += "    , s.IsActive" & vbNewLine
        _commandText += "    , s.IsDeleted" & vbNewLine
        _commandText += "    , s.CreatedAt" & vbNewLine
        _commandText += "    , s.CreatedBy" & vbNewLine
        _commandText += "    , s.UpdatedAt" & vbNewLine
        _commandText += "    , s.UpdatedBy" & vbNewLine
        _commandText += "    , s.DeletedAt" & vbNewLine
        _commandText += "    , s.DeletedBy" & vbNewLine
        _commandText += "FROM Serial s" & vbNewLine
        _commandText += "WHERE" & vbNewLine
        ' An empty filter matches every non-null code. The parameter is sized 8, so only the first
        ' 8 characters typed take part, and any % or _ typed act as LIKE wildcards.
        _commandText += "        s.Code LIKE '%' + @Filter_Text + '%'" & vbNewLine
        _commandText += "    AND " & vbNewLine
        ' Two flags cover all three choices. True/True keeps active rows, False/False keeps
        ' inactive rows, and True/False keeps both. Rows whose IsActive is NULL never match.
        _commandText += "        (s.IsActive = @Filter_IsActive_1 OR s.IsActive = @Filter_IsActive_2)" & vbNewLine
        ' Newest series first, assuming IDs grow with creation.
        _commandText += "ORDER BY s.ID DESC" & vbNewLine

        ' Parâmetros do filtro.
        _filterParameters = New Dictionary(Of System.Data.SqlClient.SqlParameter, Object)

        ' Texto a pesquisar no código.
        _filterParameters.Add( _
                New System.Data.SqlClient.SqlParameter("@Filter_Text", SqlDbType.VarChar, 8), _
                TxtSerialsTextFilter.Text.Trim())

        ' Estados a filtrar.
        Select Case CmbSerialsStatusFilter.Items(CmbSerialsStatusFilter.SelectedIndex).ToString.Split(CType(" ", Char))(0)
            ' The key is the text before the first space, e.g. "2 - Ativo" gives "2". The cases
            ' must follow the texts in __LoadStates, because an unmatched key adds no IsActive
            ' parameters.
            Case "2"    ' Estados Ativos
                _filterParameters.Add(New System.Data.SqlClient.SqlParameter("@Filter_IsActive_1", SqlDbType.Bit), True)
                _filterParameters.Add(New System.Data.SqlClient.SqlParameter("@Filter_IsActive_2", SqlDbType.Bit), True)
            Case "1"    ' Estados Inativos
                _filterParameters.Add(New System.Data.SqlClient.SqlParameter("@Filter_IsActive_1", SqlDbType.Bit), False)
                _filterParameters.Add(New System.Data.SqlClient.SqlParameter("@Filter_IsActive_2", SqlDbType.Bit), False)
            Case "0"    ' Todos os Estados
                _filterParameters.Add(New System.Data.SqlClient.SqlParameter("@Filter_IsActive_1", SqlDbType.Bit), True)
                _filterParameters.Add(New System.Data.SqlClient.SqlParameter("@Filter_IsActive_2", SqlDbType.Bit), False)
        End Select

        ' Ler a tabela Serial da base de dados.
        _dt = _modelContext.ExecuteReader(_commandText, _filterParameters, _result)

        ' Se ocorreu alguma excepção durante a leitura dos dados...
        If Not _result Then
            ' Returning False makes every caller close the form.
            MessageBox.Show("Erro ao ler Processos de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            _modelContext.LogException(_modelContext.LastException)
            Return False
        End If

        ' Preenche a árvore.
        Dim _i As Integer = 0
        ' _i counts only the nodes actually added. It must rise only inside the If, so that
        ' Nodes(_i) is the series node just created.
        For Each _row As DataRow In _dt.Rows

            ' Definições
            Dim _serialNodeText As String = "   "

            ' Preenche o Nó.
            If Not _row("Code") = "0" Then
                ' Each column is padded and then cut to a fixed width so that, in the monospaced
                ' font, it lines up under the header label. For example, code "FT" becomes "FT"
                ' plus 8 spaces, and a 12-character code loses its last 2.
                _serialNodeText += " " & _row("Code").ToString.PadRight(10, Chr(32)).Substring(0, 10)
                _serialNodeText += "   " & _row("Type").ToString.PadRight(13, Chr(32)).Substring(0, 13)
                _serialNodeText += "   " & _row("Period").ToString.PadRight(13, Chr(32)).Substring(0, 13)
                ' ToString of a date includes the time. Cutting to 10 characters keeps only the
                ' leading part.
                _serialNodeText += "   " & _row("BeginDate").ToString.PadRight(10, Chr(32)).Substring(0, 10)
                _serialNodeText += "   " & _row("EndDate").ToString.PadRight(10, Chr(32)).Substring(0, 10)
                If _row("IsImport") = True Then
                    _serialNodeText += "   X"
                Else
                    _serialNodeText += "   -"
                End If
                ' Fixed gaps keep the X/- marks under their header columns.
                _serialNodeText += "         "
                If _row("IsBoxVAT") = True Then
                    _serialNodeText += "   X"
                Else
                    _serialNodeText += "   -"
                End If
                _serialNodeText += "         "
                ' A NULL IsDefault shows as "-", the same as False.
                If IsDBNull(_row("IsDefault")) Then
                    _serialNodeText += "   -"
                Else
                    If _row("IsDefault") = True Then
                        _serialNodeText += "   X"
                    Else
                        _serialNodeText += "   -"
                    End If
                End If
                _serialNodeText += "         "
                _serialNodeText += "   " & _row("ATCode").ToString.PadRight(15, Chr(32)).Substring(0, 15)

                ' Criar Nó
                Dim _serialNode As New TreeNode(_serialNodeText)
                ' Precedence: inactive wins over the AT-code colours. IsDefault alone, without an
                ' ATCode, leaves the plain tag.
                _serialNode.Tag = "Serial"
                If _row("IsActive") = False Then
                    _serialNode.Tag &= "_Inactive"
                ElseIf Not IsDBNull(_row("ATCode")) And Not IsDBNull(_row("IsDefault")) AndAlso _row("IsDefault") = True Then
                    _serialNode.Tag &= "_ATCode__IsDefault"
                ElseIf Not IsDBNull(_row("ATCode")) Then
                    _serialNode.Tag &= "_ATCode"
                End If
                ' __GetSerialIDFromTreeSelectedNode parses the ID back out of this "SerialID_<ID>"
                ' form.
                _serialNode.Name = "SerialID_" & _row("ID")
                TrvSerials.Nodes.Add(_serialNode)

                'Definições
                Dim _serialDescriptionNodeText As String = ""

                ' Preenche o Nó Description.
                _serialDescriptionNodeText = "          " & _row("Description").PadRight(127, " ").Substring(0, 127)

                ' Gets the same suffix rules as its parent, so it takes the same colour. It has no
                ' Name, so an ID is found through the parent.
                Dim _serialDescriptionNode As New TreeNode(_serialDescriptionNodeText)
                _serialDescriptionNode.Tag = "SerialDescription"
                If _row("IsActive") = False Then
                    _serialDescriptionNode.Tag &= "_Inactive"
                ElseIf Not IsDBNull(_row("ATCode")) And Not IsDBNull(_row("IsDefault")) AndAlso _row("IsDefault") = True Then
                    _serialDescriptionNode.Tag &= "_ATCode__IsDefault"
                ElseIf Not IsDBNull(_row("ATCode")) Then
                    _serialDescriptionNode.Tag &= "_ATCode"
                End If
                TrvSerials.Nodes(_i).Nodes.Add(_serialDescriptionNode)

                'Increment
                _i += 1
            End If

        Next _row

        ' Sucesso na execução.
        Return True

    End Function

    Private Sub __ReplaceFont(ByRef font As Font, ByVal style As FontStyle)
        Dim _oldFont As Font = font
        font = New Font(_oldFont, style)
        _oldFont.Dispose()
    End Sub

    ''' <summary>
    ''' Carrega estados a aplicar como possíveis de filtrar o estado das Séries.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function __LoadStates() As String()
        ' Entry order sets the default filter, because _LoadInitialData selects index 0.
        Return New String() _
            {
                "2 - Ativo",
                "1 - Inativo",
                "0 - Todos"
            }
    End Function

    ''' <summary>
    ''' Obtém o ID da Série do nó selecionado (ou do seu pai); devolve 0 se não existir nó válido e -1 se o ID não for positivo.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function __GetSerialIDFromTreeSelectedNode() As Integer

        ' Definições
        Dim _id As Integer = 0

        ' SerialID is valid ?
        If IsNothing(TrvSerials.SelectedNode) Then
            ' 0 means there is nothing to open and -1 means an unusable ID. Callers act only when
            ' the result is above 0.
            Return 0
        Else
            ' Get selected or parent node.
            Dim _selectedNodeOrParent As TreeNode = If(IsNothing(TrvSerials.SelectedNode.Parent), _
                                                            TrvSerials.SelectedNode, _
                                                            TrvSerials.SelectedNode.Parent)
            ' SerialID is valid ?
            If IsNothing(_selectedNodeOrParent) Then
                Return 0
            ElseIf _selectedNodeOrParent.Name.IndexOf("SerialID_") = -1 Then
                ' Checking the prefix first keeps Replace from being applied to names of other
                ' kinds.
                Return 0
            ElseIf Not IsNumeric(_selectedNodeOrParent.Name.Replace("SerialID_", String.Empty)) Then
                Return 0
            Else
                ' Get ID from Node.Name
                Try
                    ' A numeric text outside the Integer range throws here, and the result is -1.
                    _id = CInt(_selectedNodeOrParent.Name.Replace("SerialID_", String.Empty))
                Catch ex As Exception
                    Return -1
                End Try
                ' Is ID positive ?
                If _id <= 0 Then
                    Return -1
                Else
                    Return _id
                End If
            End If
        End If

    End Function

#End Region

#Region "Tratar de Processos de Adiantamento"

    ' Seleção de Node
    Private Sub TrvDownPayments_DoubleClick(sender As Object, e As EventArgs) Handles TrvSerials.DoubleClick

        ' Definições
        Dim _serialID As Integer = __GetSerialIDFromTreeSelectedNode()

        ' If ID is positive, open form.
        If _serialID > 0 Then

            ' Definição de Objeto SerialTable.
            Dim _serial As New Brirobex.Model.SerialTable(_modelContext, _serialID, Nothing)
            ' This handler also runs on every double click of TrvSerials, together with
            ' TrvSerials_DoubleClick. A double click therefore both opens the editor and reloads
            ' the list.
            If Not _serial.Refresh() Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Série de Documentos!")    ' Auditoria.
                MessageBox.Show("Erro ao ler Série de Documentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Carregar dados.
            BtnToolbarRefresh_Click(sender, e)

        End If

    End Sub

#End Region

End Class
