''' <summary>
''' Lets the user pick lines from one grouped product in a dialog. DetailEntity loads the header by
''' id, fills the header labels and builds one grid row per body line, with a text cell listing its
''' products and works looked up in the database. SaveEntity copies the checked rows' edited values
''' into the body entities, stores them as the pick result and closes with OK, while CancelEntity
''' closes with Cancel. The three ordered dictionaries are shared state: ClearEntityForm resets
''' them, DetailEntity fills them, and SaveEntity reads the body lines, so a detail load must come
''' before a save.
''' </summary>
Public Class FrmGroupedProductPick

#Region "Campos e constantes de classe"

    ' Nome do campo chave da grid principal
    Private Const _IdFieldName As String = "ID"

    ' Campos utilizados para o preenchimento do filtro de pesquisa de registos da Master Grid
    Private Const _FilterFieldNames As String = "Code;Description"

    ' SQL usado para preencher a Master Grid
    Private Const _Sql As String = "SELECT * FROM GroupedProductHeader WHERE Code LIKE '%' + @Code + '%' OR Description LIKE '%' + @Description + '%' ORDER BY Code ASC"
    ''' <summary>
    ''' Unlike _Sql, the count query has no WHERE clause, so it ignores the Code and Description
    ''' search terms.
    ''' </summary>
    Private Const _SqlCount As String = "SELECT COUNT(*) FROM GroupedProductHeader"

    ' Objetos de resource para mensagens
    Private _locRM As System.Resources.ResourceManager

    ' Entidades de suporte durante o processamento
    Private _bodyEntities As Collections.Specialized.OrderedDictionary
    ''' <summary>
    ''' Values are detail lines, each tied to a body line through its BodyID.
    ''' </summary>
    Private _detailEntities As Collections.Specialized.OrderedDictionary
    ''' <summary>
    ''' Values are work lines, each tied to a detail line through its DetailID.
    ''' </summary>
    Private _workEntities As Collections.Specialized.OrderedDictionary

#End Region

#Region "Inicialização do form"

    ' Construtor
    Public Sub New()
        ' The connection string, key field, filter fields and both queries go to the base
        ' constructor before any designer control exists.
        MyBase.New(My.Settings.BrirobexConnectionString, _IdFieldName, _FilterFieldNames, _Sql, _SqlCount)

        ' Invocação obrigatória pelo Windows Form Designer
        InitializeComponent()

        ' Indicação das grids de dados Master e Detail
        MasterGrid = DgvMasterDesign
        ' This must follow InitializeComponent, because the grid and panel are created there.
        DetailPanel = PnlDetailDesign

        ' Load resources
        _locRM = New System.Resources.ResourceManager("Brirobex.FrmGroupedProductPickMessages", GetType(FrmGroupedProductPick).Assembly)

        ' Inicialização dos campos de suporte às entidades durante o processamento
        _bodyEntities = Nothing
        ' These stay Nothing until ClearEntityForm or DetailEntity replaces them.
        _detailEntities = Nothing
        _workEntities = Nothing

        ' Inicialização da AutodetailGrid
        DgvBodyMaster.AutoGenerateColumns = False

        ' Inicialização do modo do form
        FormMode = FormModeEnum.Pick

    End Sub

#End Region

#Region "Sub-procedimentos gerais"

    ' Limpa o form
    Protected Overrides Sub ClearEntityForm()

        MyBase.ClearEntityForm()
        LblHeaderCodeValue.Text = String.Empty
        LblHeaderDescriptionValue.Text = String.Empty
        DgvBodyMaster.DataSource = Nothing

        ' Fresh empty dictionaries mean a load that fails later leaves empty collections, not
        ' lines from the previously shown entity.
        _bodyEntities = New Collections.Specialized.OrderedDictionary
        _detailEntities = New Collections.Specialized.OrderedDictionary
        _workEntities = New Collections.Specialized.OrderedDictionary

    End Sub

    ' Exibe o form
    Protected Overrides Function DetailEntity(id As Object) As Model.AbstractEntity

        ' Inicializações
        ClearEntityForm()

        ' Leitura dos dados para o form
        Dim list As New Model.GroupedProductHeaderTable(ModelContext, id, Nothing)
        ' Any failed check warns the user and returns Nothing, so no half-filled entity is handed
        ' back.
        If Not list.Refresh() Then
            MessageAndLog(_locRM.GetString("Error_Loading_Entity"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If
        If IsNothing(list) Then
            MessageAndLog(_locRM.GetString("Error_Loading_Entity"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If
        If IsNothing(list.EntityId) Then
            MessageAndLog(_locRM.GetString("Error_Loading_Entity"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If
        ' An id of zero or below counts as not found, the same as a missing id.
        If list.EntityId <= 0 Then
            MessageAndLog(_locRM.GetString("Error_Loading_Entity"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        ' Recupera as entidades associadas à entidade de header
        _bodyEntities = list.GetLinesAsOrderedDictionary
        ' Each line set is checked separately with its own message key, so the warning names the
        ' part that failed.
        If IsNothing(_bodyEntities) Then
            MessageAndLog(_locRM.GetString("Error_Loading_Structure"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If
        _detailEntities = list.GetDetailLinesAsOrderedDictionary
        If IsNothing(_detailEntities) Then
            MessageAndLog(_locRM.GetString("Error_Loading_Products"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If
        _workEntities = list.GetWorkLinesAsOrderedDictionary
        If IsNothing(_workEntities) Then
            MessageAndLog(_locRM.GetString("Error_Loading_Works"), MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If

        ' Alimenta os dados do header
        With list
            LblHeaderCodeValue.Text = .Code
            LblHeaderDescriptionValue.Text = .Description
            LblDetailCreatedAt.Text = .CreatedAt
            LblDetailCreatedBy.Text = .CreatedBy
            ' A record that was never updated shows its creation date and user as the last update.
            LblDetailUpdatedAt.Text = If(IsNothing(.UpdatedAt), .CreatedAt, .UpdatedAt)
            LblDetailUpdatedBy.Text = If(IsNothing(.UpdatedBy), .CreatedBy, .UpdatedBy)
        End With

        ' Alimenta os dados da grid de produtos
        DgvBodyMaster.DataSource = Nothing
        ' Rows are added in the dictionary's order, one per body line.
        For Each body As Model.GroupedProductBodyTable In _bodyEntities.Values
            ' There are 11 cells: id, selection (checked by default), type, quantity, width,
            ' height, the two edge counts, notes, then index 9 for the text built below and index
            ' 10 left empty.
            Dim row = New Object(10) {body.EntityId, True, body.ProductType, body.Quantity, body.Width, body.Height, body.EdgesWidthNumber, body.EdgesHeightNumber, body.Notes, Nothing, Nothing}

            ' Produtos e trabalhos
            Dim cellValue = String.Empty
            ' Every detail line is scanned for each body line, and each match costs one database
            ' query.
            For Each det As Model.GroupedProductDetailTable In _detailEntities.Values
                If det.BodyID <> body.ID Then
                    Continue For
                End If

                Dim sql As String = "SELECT TOP(1) Descricao FROM Produtos WHERE Codigo = @ProductCode"
                Dim parameters As New Generic.Dictionary(Of SqlClient.SqlParameter, Object)
                parameters.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.NVarChar, 30), det.ProductCode)
                Dim productFound As Boolean
                ' ExecuteScalar reports through productFound whether a row came back; when none
                ' does, the description is empty.
                Dim productDesc = ModelContext.ExecuteScalar(sql, parameters, productFound)
                If productFound Then
                    productDesc = CStr(productDesc)
                Else
                    productDesc = String.Empty
                End If
                ' When the description equals the code, only the padded code is shown. For
                ' example, code "A1" with description "Panel" gives "A1" padded to 20 characters
                ' followed by " - Panel".
                If det.ProductCode = productDesc Then
                    cellValue &= det.ProductCode.PadRight(20, " ") & vbCrLf
                Else
                    cellValue &= det.ProductCode.PadRight(20, " ") & " - " & productDesc & vbCrLf
                End If
                ' A detail with children gets an indented separator of 62 dashes before its work
                ' lines.
                If det.ChildsCount > 0 Then
                    cellValue &= "   " & StrDup(62, "-") & vbCrLf
                End If

                For Each wrk As Model.GroupedProductWorkTable In _workEntities.Values
                    If wrk.DetailID = det.ID Then

                        Dim jobSql As String = "SELECT TOP(1) Descricao FROM New_Transform_Cb WHERE ID = @WorkID"
                        Dim jobParams As New Generic.Dictionary(Of SqlClient.SqlParameter, Object)
                        jobParams.Add(New SqlClient.SqlParameter("@WorkID", SqlDbType.BigInt), wrk.WorkID)
                        Dim jobFound As Boolean
                        Dim jobDesc = ModelContext.ExecuteScalar(jobSql, jobParams, jobFound)
                        If jobFound Then
                            jobDesc = CStr(jobDesc)
                        Else
                            jobDesc = String.Empty
                        End If
                        ' The description is padded and then cut to exactly 25 characters so the
                        ' columns line up. "Cut" gains 22 spaces, while a 30-character text keeps
                        ' only its first 25.
                        cellValue &= "   : " & wrk.WorkCode.PadRight(15, " ") & " - " & CStr(jobDesc).PadRight(25, " ").Substring(0, 25) & "   # " & wrk.Quantity & vbCrLf

                    End If
                Next

            Next
            ' TrimEnd with the CR and LF characters drops the final line break. A body line with
            ' no details gets an empty cell.
            row(9) = cellValue.TrimEnd(vbCrLf.ToCharArray())

            ' Alimenta
            DgvBodyMaster.Rows.Add(row)

        Next body

        ' The loaded header table is returned to the base class as the shown entity.
        Return list

    End Function

    ' Lista as entidades
    Protected Overrides Function ListEntities() As Boolean
        ' This only delegates and adds no behaviour of its own.
        Return MyBase.ListEntities
    End Function

    ' Grava a entidade
    Protected Overrides Function SaveEntity() As Boolean

        ' Finaliza qualquer edição em curso
        DgvBodyMaster.EndEdit()

        ' Preenchimento dos dados das lines a partir do detalhe escolhido e recolha das lines finais escolhidas
        Dim finalBodyEntities As New Collections.Specialized.OrderedDictionary
        ' For each body line, the grid is searched for the checked row with the same ID, and Exit
        ' For stops at the first match. Results keep body order, keyed by EntityId.
        For Each body As Model.GroupedProductBodyTable In _bodyEntities.Values
            For Each row As DataGridViewRow In DgvBodyMaster.Rows
                If row.Cells("GroupedProductBodySelection").Value And body.EntityId = row.Cells("GroupedProductBodyID").Value Then
                    body.Quantity = row.Cells("GroupedProductBodyQuantity").Value
                    ' Type "PC" zeroes both dimensions and both edge counts, whatever was typed.
                    If row.Cells("GroupedProductBodyProductType").Value = "PC" Then
                        body.Width = 0
                        body.Height = 0
                        body.EdgesWidthNumber = 0
                        body.EdgesHeightNumber = 0
                    Else
                        ' Width and height below 1 are raised to 1.
                        If row.Cells("GroupedProductBodyWidth").Value < 1 Then
                            body.Width = 1
                        Else
                            body.Width = row.Cells("GroupedProductBodyWidth").Value
                        End If
                        If row.Cells("GroupedProductBodyHeight").Value < 1 Then
                            body.Height = 1
                        Else
                            body.Height = row.Cells("GroupedProductBodyHeight").Value
                        End If
                        ' Both values are reset only when both exceed 3210. For example, 4000×500
                        ' is kept, but 4000×4000 becomes 1×1.
                        If body.Width > 3210 And body.Height > 3210 Then
                            body.Width = 1
                            body.Height = 1
                        End If
                        body.EdgesWidthNumber = row.Cells("GroupedProductBodyEdgesWidthNumber").Value
                        body.EdgesHeightNumber = row.Cells("GroupedProductBodyEdgesHeightNumber").Value
                    End If
                    body.Notes = row.Cells("GroupedProductBodyNotes").Value
                    ' The entity objects from _bodyEntities are changed in place, and those same
                    ' objects go into the result.
                    finalBodyEntities.Add(body.EntityId, body)
                    Exit For
                End If
            Next row
        Next body

        ' Atribuição dos valores da pick
        _pickResult = finalBodyEntities
        ' The dialog result is set before Close, so the form closes reporting OK.
        DialogResult = DialogResult.OK

        ' Termina
        Close()
        Return True

    End Function

    ' Cancela a escolha
    Protected Overrides Sub CancelEntity()
        MyBase.CancelEntity()
        ' Cancel is set only after the base cancel has run.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub FrmGroupedProduct_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    ''' <summary>
    ''' On close, the resource manager and the line dictionaries are released.
    ''' </summary>
    Private Sub FrmGroupedProduct_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Unload resources
        _locRM = Nothing

        ' Liberta as variáveis de entidade
        _bodyEntities = Nothing
        _detailEntities = Nothing
        _workEntities = Nothing

    End Sub
#End Region

End Class
