Imports System.Collections.Specialized
Imports Brirobex.Model

Partial Public Class FrmGroupedProduct
    Inherits Brirobex.View.FrmSimpleMasterDetail

    Public Sub New()
        ' The search matches the text anywhere in Code or Description, and results are ordered by
        ' Code.
        MyBase.New(My.Settings.BrirobexConnectionString, "ID", "Code;Description", "SELECT * FROM GroupedProductHeader WHERE Code LIKE '%' + @Code + '%' OR Description LIKE '%' + @Description + '%' ORDER BY Code ASC", "SELECT COUNT(*) FROM GroupedProductHeader")

        ' Inicializa os componentes de Windows Forms.
        InitializeComponent()

        ' Define alias para tabelas de master/detalhe.
        MasterGrid = DgvMasterDesign
        DetailPanel = PnlDetailDesign

        ' The base name must match the embedded resource. A wrong name fails only when a string is
        ' first looked up, not here.
        _locRM = New System.Resources.ResourceManager("Brirobex.FrmGroupedProductMessages", GetType(FrmGroupedProduct).Assembly)
        _bodyEntity = Nothing
        _detailEntity = Nothing
        _workEntity = Nothing
        _bodyEntities = Nothing
        _detailEntities = Nothing
        _workEntities = Nothing
        _bodyEntitiesStucture = Nothing
        _detailEntitiesStructure = Nothing
        _workEntitiesStructure = Nothing

        ' Configura as grelhas de master/detalhe para modo não auto-gerado de colunas.
        DgvBodyMaster.AutoGenerateColumns = False
        ' Without this the grids would add a column for every field of the bound tables beside the
        ' designer columns.
        DgvDetailMaster.AutoGenerateColumns = False
        DgvWorkMaster.AutoGenerateColumns = False

        ' Preenche comboBoxes com lista de valores (se aplicável)
        LoadControlCmbBodyProductType()
    End Sub

    ''' <summary>
    ''' Builds empty tables with each level's columns for the grids. It stops with False at the
    ''' first structure that comes back Nothing, and the tables after it keep their previous value.
    ''' </summary>
    Private Function LoadEntitiesDataTableStructure() As Boolean
        ' body data table structure.
        Dim bodyEntity As GroupedProductBodyTable = New GroupedProductBodyTable(ModelContext, Nothing, Nothing)
        bodyEntity.Init()
        _bodyEntitiesStucture = bodyEntity.LoadStructureAsDataTable()
        If (IsNothing(_bodyEntitiesStucture)) Then
            Return False
        End If

        ' detail data table structure.
        Dim detailEntity As GroupedProductDetailTable = New GroupedProductDetailTable(ModelContext, Nothing, Nothing)
        detailEntity.Init()
        _detailEntitiesStructure = detailEntity.LoadStructureAsDataTable()
        If (IsNothing(_detailEntitiesStructure)) Then
            Return False
        End If

        ' work data table structure.
        Dim workEntity As GroupedProductWorkTable = New GroupedProductWorkTable(ModelContext, Nothing, Nothing)
        workEntity.Init()
        _workEntitiesStructure = workEntity.LoadStructureAsDataTable()
        If (IsNothing(_workEntitiesStructure)) Then
            Return False
        End If

        Return True
    End Function

    Private Sub LoadControlCmbBodyProductType()
        CmbBodyProductType.Items.Clear()
        CmbBodyProductType.Items.Add(String.Empty)
        CmbBodyProductType.Items.Add("PC")
        CmbBodyProductType.Items.Add("VS")
    End Sub

    Private Sub LoadControlCmbDetailProductType()
        CmbDetailProductType.Items.Clear()
        CmbDetailProductType.Items.Add(String.Empty)

        ' Piece types follow the body: a PC body allows only PC, any other non-empty body allows
        ' VS then CX, and an empty body type leaves only the blank item. _CreateDetailEntity
        ' removes items by index, so this order must be kept.
        If (CmbBodyProductType.SelectedItem = "PC") Then
            CmbDetailProductType.Items.Add("PC")
        ElseIf (CmbBodyProductType.SelectedItem <> String.Empty) Then
            CmbDetailProductType.Items.Add("VS")
            CmbDetailProductType.Items.Add("CX")
        End If
    End Sub

    Private Function LoadControlCmbDetailProductCode() As Boolean
        CmbDetailProductCode.DataSource = Nothing
        Dim productContext As New EntityContext(Of ProdutosTable)(ModelContext, New ProdutosTable(ModelContext, Nothing, Nothing))

        Dim filters As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        filters.Add("Activo", True)
        ' TpPeca 1 products are offered only for PC bodies, and every other body gets TpPeca 0.
        filters.Add("TpPeca", IIf(CmbBodyProductType.SelectedItem = "PC", 1, 0))
        ' Non-PC bodies are narrowed by piece type: CX needs Tipo_Prod_4 = 1, and any other type
        ' needs both Tipo_Prod_4 and Tipo_Prod_5 = 0.
        If (CmbBodyProductType.SelectedItem <> "PC") Then
            If (CmbDetailProductType.SelectedItem = "CX") Then
                filters.Add("Tipo_Prod_4", 1)
            Else
                filters.Add("Tipo_Prod_4", 0)
                filters.Add("Tipo_Prod_5", 0)
            End If
        End If

        Dim order As Dictionary(Of String, String) = New Dictionary(Of String, String)
        order.Add("Codigo", "ASC")

        Dim cmbDS As DataTable = productContext.ListDataTable(filters, order, New String() {"Codigo"})

        ' Returns False with the combo left unbound when the catalogue query gives Nothing.
        If IsNothing(cmbDS) Then
            Return False
        End If

        ' Distinct True keeps one row per Codigo, so a code shared by several products appears
        ' once.
        Dim dv As DataView = New DataView(cmbDS)
        Dim result As DataTable = dv.ToTable(True, "Codigo")

        ' The blank first row lets index 0 mean no product, and it matches the String.Empty that
        ' _ClearDetailEntityForm assigns to SelectedValue.
        Dim r As DataRow = result.NewRow()
        r("Codigo") = String.Empty
        result.Rows.InsertAt(r, 0)

        With CmbDetailProductCode
            .DataSource = result
            .DisplayMember = "Codigo"
            .ValueMember = "Codigo"
        End With

        CmbDetailProductCode.SelectedIndex = 0

        Return True
    End Function

    Private Function LoadControlCmbWorkCode() As Boolean
        CmbWorkCode.DataSource = Nothing

        ' PC bodies and CX pieces take no processing operations, so the combo stays unbound and
        ' this still counts as success.
        If (CmbBodyProductType.SelectedItem = "PC" Or CmbDetailProductType.SelectedItem = "CX") Then
            Return True
        End If

        Dim workCodeContext As New EntityContext(Of NewTransformCbTable)(ModelContext, New NewTransformCbTable(ModelContext, Nothing, Nothing))

        Dim order As New Dictionary(Of String, String)
        order.Add("Codigo", "ASC")

        Dim cmbDS As Dictionary(Of String, NewTransformCbTable) = workCodeContext.List(Nothing, order, Nothing)

        If IsNothing(cmbDS) Then
            Return False
        End If

        With CmbWorkCode
            .DataSource = EntityContext(Of NewTransformCbTable).KeyValueDataSource(cmbDS, _IdFieldName, "Codigo", True)
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

        CmbWorkCode.SelectedIndex = 0

        Return True
    End Function

    Protected Overrides Sub ClearEntityForm()
        ' Variáveis que guardam ID/Code/Description da entidade "GroupedProductheader".
        MyBase.ClearEntityForm()

        ' Preenchimento dos campos "Modelo Geral".
        TxtHeaderCode.Text = String.Empty
        TxtHeaderDescription.Text = String.Empty
        TxtHeaderComments.Text = String.Empty
        ' New products start active.
        ChkHeaderIsActive.Checked = True

        ' Each product starts with empty child collections, and OrderedDictionary keeps rows in
        ' insertion order.
        _bodyEntities = New OrderedDictionary
        _detailEntities = New OrderedDictionary
        _workEntities = New OrderedDictionary

        DgvBodyMaster.DataSource = _bodyEntitiesStucture
        ' The grid is bound to the structure table itself, so this empties that table.
        ' LoadEntitiesDataTableStructure must have run first, or the DirectCast result is Nothing
        ' and Rows throws.
        DirectCast(DgvBodyMaster.DataSource, DataTable).Rows.Clear()

        ' Clearing cascades from body to detail to work, so no lower level keeps rows of a
        ' previous product.
        _ClearBodyEntityForm()
    End Sub

    Private Sub _ClearBodyEntityForm()
        _bodyEntity = Nothing
        CmbBodyProductType.SelectedItem = String.Empty
        NumBodyWidth.Value = 0
        NumBodyHeight.Value = 0
        NumBodyEdgesNumberWidth.Value = 0
        NumBodyEdgesNumberHeight.Value = 0
        ' A body defaults to quantity 1, while _ClearWorkEntityForm sets an operation's quantity
        ' to 0.
        NumBodyQuantity.Value = 1
        TxtBodyNotes.Text = String.Empty

        DgvDetailMaster.DataSource = _detailEntitiesStructure
        DirectCast(DgvDetailMaster.DataSource, DataTable).Rows.Clear()

        _ClearDetailEntityForm()
    End Sub

    Private Sub _ClearDetailEntityForm()
        _detailEntity = Nothing
        CmbDetailProductType.SelectedItem = String.Empty
        CmbDetailProductCode.SelectedValue = String.Empty

        DgvWorkMaster.DataSource = _workEntitiesStructure
        DirectCast(DgvWorkMaster.DataSource, DataTable).Rows.Clear()

        _ClearWorkEntityForm()
    End Sub

    Private Sub _ClearWorkEntityForm()
        _workEntity = Nothing
        CmbWorkCode.SelectedValue = String.Empty
        NumWorkQuantity.Value = 0
    End Sub

    Protected Overrides Function CreateEntity() As AbstractEntity
        ' Validade da licença de utilização.
        If (Val(CStr(Verifica_Validade_Licensa())) >= 0) Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return Nothing
        End If


        ' Chamada do método do controlador que cria nova entidade.
        Dim result As GroupedProductHeaderTable = DirectCast(MyBase.CreateEntity(), GroupedProductHeaderTable)

        ClearEntityForm()

        ' Activa todos os campos do formulário (por defeito estão desactivados).
        GrpHeader.Enabled = True

        ' Instanciação de nova entidade.
        Dim entity As GroupedProductHeaderTable = New GroupedProductHeaderTable(ModelContext, Nothing, Nothing)

        ' Garantir que a instância da entidade em questão contemple todos os campos da chave primária.
        entity.Init()

        ' Assim que cria uma nova entidade, só pode criar um corpo para a mesma.
        BtnBodyCreate.Visible = True

        ' Define o foco no primeiro campo (facilita a inserção).
        TxtHeaderCode.Select()

        Return entity
    End Function

    '  MÉTODOS BODY DO PRODUTO
    '*********************************************************************************

    Private Sub _CreateBodyEntity()
        ' Limpa o formulário de edição das tabelas do Body.
        _ClearBodyEntityForm()

        GrpBodyDetails.Enabled = True
        CmbBodyProductType.Enabled = True

        ' Hiding Create keeps only one new body in edit at a time.
        BtnBodyCreate.Visible = False

        BtnBodyRemove.Visible = False
        BtnBodySave.Visible = True
        BtnBodyCancel.Visible = True

        ' Instanciação de nova entidade.
        _bodyEntity = New GroupedProductBodyTable(ModelContext, Nothing, Nothing)

        ' Garantir que a instância da entidade em questão contemple todos os campos da chave primária.
        _bodyEntity.Init()

        ' Desabilita o formulário de tabelas detalhe.
        GrpDetail.Enabled = False
        GrpWork.Enabled = False
        CmbBodyProductType.Select()
        BlockSave = True
    End Sub

    '  MÉTODOS DETAIL DO PRODUTO
    '*********************************************************************************

    Private Sub _CreateDetailEntity()
        ' Limpa o formulário de edição das tabelas do Detail.
        _ClearDetailEntityForm()

        ' Carrega os items da combo CmbDetailProductType.
        LoadControlCmbDetailProductType()
        ' For a non-PC body the list starts as "", "VS", "CX", and pieces must alternate starting
        ' with VS. With no pieces CX (index 2) is removed, after a VS piece VS (index 1) is
        ' removed, and after a CX piece CX is removed. Example: a last piece of VS leaves "",
        ' "CX".
        If (CmbBodyProductType.SelectedItem <> String.Empty And CmbBodyProductType.SelectedItem <> "PC") Then
            If (DgvDetailMaster.Rows.Count = 0) Then
                ' Se não existem details assume-se que é sempre do tipo "VS".
                CmbDetailProductType.Items.RemoveAt(2)
            Else
                If (DgvDetailMaster.Rows(DgvDetailMaster.Rows.Count - 1).Cells("GroupedProductDetailProductType").Value = "VS") Then
                    CmbDetailProductType.Items.RemoveAt(1)
                ElseIf (DgvDetailMaster.Rows(DgvDetailMaster.Rows.Count - 1).Cells("GroupedProductDetailProductType").Value = "CX") Then
                    CmbDetailProductType.Items.RemoveAt(2)
                End If
            End If
        End If

        GrpDetailDetails.Enabled = True
        CmbDetailProductType.Enabled = True

        BtnDetailCreate.Visible = False

        BtnDetailRemove.Visible = False
        BtnDetailSave.Visible = True
        BtnDetailCancel.Visible = True

        ' Instanciação de nova entidade.
        _detailEntity = New GroupedProductDetailTable(ModelContext, Nothing, Nothing)

        ' Garantir que a instância da entidade em questão contemple todos os campos da chave primária.
        _detailEntity.Init()

        ' Desabilita o formulário de tabelas detalhe.
        GrpBody.Enabled = False
        GrpWork.Enabled = False

        ' Se existirem tipos de peça na combo selecciona o primeiro.
        If (CmbDetailProductType.Items.Count = 2) Then
            ' Two items means exactly one type is allowed, which also covers "", "PC" for a PC
            ' body, so it is chosen for the user. Otherwise only the blank item is selected.
            CmbDetailProductType.SelectedItem = CmbDetailProductType.Items.Item(1)
        Else
            CmbDetailProductType.SelectedItem = CmbDetailProductType.Items.Item(0)
        End If
        CmbDetailProductType.Select()
        BlockSave = True
    End Sub

    '  MÉTODOS WORK DO PRODUTO
    '*********************************************************************************

    Private Sub _CreateWorkEntity()
        ' Limpa o formulário de edição das tabelas do Work.
        _ClearWorkEntityForm()

        GrpWorkDetails.Enabled = True

        BtnWorkCreate.Visible = False

        BtnWorkRemove.Visible = False
        BtnWorkSave.Visible = True
        BtnWorkCancel.Visible = True

        ' Instanciação de nova entidade.
        _workEntity = New GroupedProductWorkTable(ModelContext, Nothing, Nothing)

        ' Garantir que a instância da entidade em questão contemple todos os campos da chave primária.
        _workEntity.Init()

        ' Desabilita o formulário de tabelas detalhe.
        GrpBody.Enabled = False
        GrpDetail.Enabled = False

        CmbWorkCode.Select()
        BlockSave = True
    End Sub

End Class
