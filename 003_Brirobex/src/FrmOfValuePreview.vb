Imports System.Data.SqlClient

''' <summary>
''' Preview of one document's lines. The context is created in Load, opened in Shown so the window
''' is already visible while querying, and closed in Closed; a failed open or load closes the form.
''' </summary>
Public Class FrmOfValuePreview

    ''' <summary>
    ''' Variáveis Globais
    ''' </summary>
    Private _modelContext As Model.ModelContext   ' Modelo de Dados para aceder à Base de Dados Empresarial
    Private _documentCode As String               ' Código de Documento
    Private _documentId As Long                   ' ID de Documento
    Private _documentValue As Decimal             ' Valor do Documento
    ''' <summary>
    ''' Bound to the grid and also passed unchanged to the report viewer.
    ''' </summary>
    Private _data As DataTable                    ' Informação do Documento

    ''' <summary>
    ''' Construtor de Classe
    ''' </summary>
    ''' <param name="documentCode">Código de Documento de Venda</param>
    Public Sub New(Optional ByVal documentCode As String = "")

        ' Inicializar Componente Gráfico deste Form
        InitializeComponent()

        ' Não Permitir a Geração de Colunas Automática por parte do DataGrid
        DgvDocLines.AutoGenerateColumns = False

        ' Criar Variáveis Globais
        Me._modelContext = Nothing
        ' The trimmed code is shown, queried and printed; passing Nothing explicitly raises an
        ' exception, since only the default is an empty string.
        Me._documentCode = documentCode.Trim
        Me._documentId = 0
        Me._documentValue = 0
        Me._data = Nothing

    End Sub

    ''' <summary>
    ''' Evento de Carregamento do Formulário
    ''' </summary>
    ''' <param name="sender">Origem de Invocação</param>
    ''' <param name="e">Argumentos de Evento de Invocação</param>
    Private Sub FrmOfValuePreview_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Abrir Modelo de Dados para aceder à Base de Dados
        Me._modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)

        ' Atribuir Dados iniciais ao Form
        Me.LblDocumentCode.Text = Me._documentCode

    End Sub

    ''' <summary>
    ''' Evento de Fecho do Form
    ''' </summary>
    ''' <param name="sender">Origem de Invocação</param>
    ''' <param name="e">Argumentos do Evento de Fecho</param>
    Private Sub FrmOfValuePreview_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' Fechar Modelo de Dados para aceder à Base de Dados
        Me._modelContext.Close()
        Me._modelContext = Nothing

    End Sub

    ''' <summary>
    ''' Evento de Apresentação do Form
    ''' </summary>
    ''' <param name="sender">Origem de Invocação</param>
    ''' <param name="e">Argumentos de Evento de Invocação</param>
    Private Sub FrmOfValuePreview_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Alterar Cursor para Modo Stress
        Cursor.Current = Cursors.WaitCursor

        ' Abrir Ligação à Base de Dados
        If Not Me._modelContext.Open() Then

            ' Informar Utilizador
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao aceder a base de dados!",
                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' Fechar Formulário
            Me.Close() : Exit Sub

        End If

        ' Carregar Dados de Documento
        If Not Me._LoadData() Then

            ' Fechar Formulário
            Me.Close() : Exit Sub

        End If

        ' Alterar Cursor para Modo Normal
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Carregar Dados Iniciais
    ''' </summary>
    Private Function _LoadData() As Boolean

        ' Variáveis de Trabalho
        Dim adoResult As Boolean = False
        Dim sqlCmd As String = String.Empty
        Dim sqlArgs As Dictionary(Of SqlParameter, Object) = Nothing

        ' Limpar Linhas na Grelha
        Me.DgvDocLines.Rows.Clear()

        '
        ' Carregar Dados de Documento
        '

        sqlCmd &= "SELECT" & vbNewLine
        ' With automatic columns off, each alias must equal a grid column's DataPropertyName; ID
        ' feeds the hidden column.
        sqlCmd &= "    dln.Codigo_Auto AS ID" & vbNewLine
        sqlCmd &= "    , dln.Codigo AS DocID" & vbNewLine
        sqlCmd &= "    , dln.Linha" & vbNewLine
        sqlCmd &= "    , dln.Descricao" & vbNewLine
        sqlCmd &= "    , dln.Quantidade" & vbNewLine
        sqlCmd &= "    , dln.Largura" & vbNewLine
        sqlCmd &= "    , dln.Altura" & vbNewLine
        sqlCmd &= "    , dln.PrecoBase" & vbNewLine
        sqlCmd &= "    , dln.Preco_M2" & vbNewLine
        sqlCmd &= "    , dln.Preco_Unit" & vbNewLine
        sqlCmd &= "    , dln.Descontos" & vbNewLine
        sqlCmd &= "    , dln.Preco_Total" & vbNewLine
        ' The header total repeats on every line, so only the first row is read for it.
        sqlCmd &= "    , dcb.ValorTotal" & vbNewLine
        sqlCmd &= "FROM Documento_Ln dln" & vbNewLine
        ' The line's Codigo holds the header's Codigo_Auto, not the document code matched below.
        sqlCmd &= "LEFT OUTER JOIN Documento_Cb dcb ON dln.Codigo = dcb.Codigo_Auto" & vbNewLine
        ' Filtering on a header column drops every line whose header found no match, so this outer
        ' join returns the same rows as an inner join.
        sqlCmd &= "WHERE dcb.Codigo = @Codigo" & vbNewLine
        ' Grid row order follows the line number.
        sqlCmd &= "ORDER BY dln.Linha ASC" & vbNewLine

        ' Defenir Argumentos da Consulta SQL
        sqlArgs = New Dictionary(Of SqlParameter, Object)

        ' ... Código
        sqlArgs.Add(New SqlParameter("@Codigo", SqlDbType.VarChar, 20), Me._documentCode)

        ' Executar Consulta
        Me._data = Me._modelContext.ExecuteReader(sqlCmd, sqlArgs, adoResult)

        ' Assegurar que a Consulta funcionou
        If adoResult = False Then

            ' Informar Utilizador
            BrirobexComponents.MessageBox.Show("Erro ao ler Documento!",
                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' Informar Sistema
            Me._modelContext.LogException(Me._modelContext.LastException)

            ' Sair
            Return False

        End If

        '
        ' Carregar Linhas de Documento
        '

        ' Definir Variaveis
        Me._documentId = 0
        ' Stays 0 when the code matches no lines.
        If Me._data.Rows.Count > 0 Then Me._documentId = CLng(Me._data.Rows(0)("DocID"))

        ' Processar Resultado das Linhas
        Me.DgvDocLines.DataSource = Me._data

        ' Calcular Valor Total do Documento
        If Me._data.Rows.Count > 0 Then
            ' A NULL header total makes CDec raise an exception; with no rows the value stays 0
            ' and the label keeps its placeholder.
            Me._documentValue = CDec(Me._data.Rows(0)("ValorTotal"))
            ' The implicit conversion follows the current culture with no fixed decimals, so
            ' 1234.5 shows as "1234,5" under Portuguese settings.
            Me.LblValue.Text = Me._documentValue
        End If

        '
        ' Final
        '

        ' Retornar Successo
        Return True

    End Function

    ''' <summary>
    ''' Carregar Dados da Empresa
    ''' </summary>
    ''' <returns>Registo Empresarial</returns>
    Private Function LoadEmpresa() As Model.EmpresaTable

        ' Variáveis de Trabalho
        Dim ctxEmpresa As Model.EntityContext(Of Model.EmpresaTable)
        ' The record returned is the last value in this dictionary.
        Dim rowEmpresa As Dictionary(Of String, Model.EmpresaTable)

        ' Carregar Dados da Empresa
        ctxEmpresa = New Model.EntityContext(Of Model.EmpresaTable)(Me._modelContext, New Model.EmpresaTable(Me._modelContext, Nothing, Nothing))

        ' Listar Informação da Empresa
        rowEmpresa = ctxEmpresa.List(Nothing, Nothing, Nothing)

        ' Verificar Existência de Valores
        If IsNothing(rowEmpresa) Then

            ' Sair
            Return Nothing

        Else
            ' An empty list is treated like a missing one, so the caller shows the same error for
            ' both.
            If rowEmpresa.Count = 0 Then

                ' Assinalar Erro
                Return Nothing

            End If
        End If

        ' Retornar Último Valor Obtido
        Return rowEmpresa.Values.Last

    End Function

    ''' <summary>
    ''' Ação de Imprimir Documento
    ''' </summary>
    ''' <param name="sender">Origem do Evento</param>
    ''' <param name="e">Argumentos do Evento</param>
    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click

        ' Carregar Dados de Empresa
        Dim rowEmpresa As Model.EmpresaTable = Me.LoadEmpresa()

        ' Verificar Se Foi Possível carregar os Dados da Empresa
        If IsNothing(rowEmpresa) Then

            ' Assinalar Utilizador
            BrirobexComponents.MessageBox.Show("Erro ao ler empresa!",
                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' Sair
            Return

        End If

        Dim empresaText As String = rowEmpresa.CompanyName

        ' Configurar Argumentos
        Dim reportParams As New Dictionary(Of String, Object)

        ' ... Documento e Empresa
        reportParams.Add("DocumentCodeParameter", Me._documentCode)
        ' Stays 0 when the document had no lines.
        reportParams.Add("DocumentValueParameter", Me._documentValue)
        reportParams.Add("CompanyNameParameter", empresaText)

        ' Abrir Visualizador de Relatório
        Principal.AddChildFormArgs(GetType(FrmRdlReportViewer), sender,
                                   New Object() {Me._data, reportParams}, True, Nothing)

    End Sub

End Class
