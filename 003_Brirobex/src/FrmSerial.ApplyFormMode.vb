' Drives the form for editing one serial and its per-document-type settings. The constructor
' stores the record id. Load creates the model context from the configured connection string.
' Shown opens that context, logs the start, fills the combos and grids through _LoadInitialData
' and then _LoadData, and only then starts TmrCounters. A failing step ends with the form closing,
' so later steps run only after the earlier ones succeed. _ApplyFormMode locks the inputs, unlocks
' them according to the id, the loaded list and the serial's ATCode, and then colours and locks
' grid rows by document type ID in both grids.
Imports BrirobexComponents

Partial Public Class FrmSerial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An id of 0, the default, is what _ApplyFormMode treats as a new record. The other fields
    ''' stay Nothing here: _modelContext is set in Load, and _types, _periods and
    ''' _tiposDocumentosList are set in _LoadInitialData.
    ''' </summary>
    Public Sub New(Optional ByVal id As Integer = 0)

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        _modelContext = Nothing
        _serial = Nothing
        _serialDocTypeList = Nothing
        _tiposDocumentosList = Nothing
        _id = id

        _types = Nothing
        _periods = Nothing
    End Sub


    ''-----------------------------------------------------
    '' Manipuladores de eventos.
    '' Aqui não são tratadas as excepções ou erros, que são
    '' tratadas pelas rotinas chamadas.
    ''-----------------------------------------------------

    ''------------------------------------
    ''Carregamento do formulário
    ''------------------------------------
    Private Sub FrmSerial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only creates the context. The connection is opened in the Shown handler, which WinForms
        ' raises after Load, so _modelContext is already set there.
        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)
    End Sub

    ''------------------------------------
    ''Form visível
    ''------------------------------------
    Private Sub FrmSerial_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'Definir o cursor inicial
        Cursor.Current = Cursors.WaitCursor
        'Abrir a ligação à base de dados
        If Not _modelContext.Open Then
            ' Open returns False on failure, and closing here skips both the start log entry and
            ' all loading.
            MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Close()
            Exit Sub
        End If

        'Gerar registo de log
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "INICIO")

        'Carregar elementos iniciais
        If Not _LoadInitialData() Then
            ' _LoadInitialData logs and shows its own error before returning False, so this
            ' handler only has to close the form.
            Close()
            Return
        End If


        'Carregar dados
        If Not _LoadData() Then
            ' _LoadData runs only once the combos, the document type list and the empty grid rows
            ' exist.
            Close()
            Return
        End If

        'Iniciar os contadores
        TmrCounters.Enabled = True

        'Repor o cursor
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Every editable control is locked first, and the blocks that follow only switch controls on,
    ''' so when several blocks match, their effects add up. For example, with _id = 5, an empty
    ''' _serialDocTypeList and a blank ATCode, both the new-record block and the new-communication
    ''' block run. That leaves code, description, dates and both flags editable, with Save and
    ''' Delete visible. CmbPeriods, CmbTypes, ChkSerialIsBoxVAT and ChkSerialIsImport are never
    ''' re-enabled here.
    ''' </summary>
    Private Sub _ApplyFormMode()
        ''Métodos iniciais
        TxtSerialCode.ReadOnly = True
        TxtSerialDescription.ReadOnly = True
        CmbPeriods.Enabled = False
        DtpSerialBeginDate.Enabled = False
        DtpSerialEndDate.Enabled = False
        CmbTypes.Enabled = False
        ChkSerialIsBoxVAT.Enabled = False
        ChkSerialIsImport.Enabled = False
        ChkSerialIsActive.Enabled = False
        ChkSerialIsDefault.Enabled = False

        ' Or and And evaluate both operands, so _serialDocTypeList and _serial must already be set
        ' when this runs, even when _id is 0.
        If _id = 0 Or _serialDocTypeList.Count = 0 Then
            'Novo registo
            TxtSerialCode.ReadOnly = False
            TxtSerialDescription.ReadOnly = False
            DtpSerialBeginDate.Enabled = True
            DtpSerialEndDate.Enabled = True
            TxtSerialCode.ReadOnly = False
            TxtSerialDescription.ReadOnly = False
            ChkSerialIsActive.Enabled = True
            ChkSerialIsDefault.Enabled = True

            BtnSave.Visible = True
        End If

        ' A blank ATCode also opens code, description and dates and shows Delete. A filled ATCode
        ' adds only the active and default flags, unless the block above already unlocked more.
        If _id <> 0 And String.IsNullOrWhiteSpace(_serial.ATCode) Then
            'Nova comunicação
            TxtSerialCode.ReadOnly = False
            TxtSerialDescription.ReadOnly = False
            DtpSerialBeginDate.Enabled = True
            DtpSerialEndDate.Enabled = True
            ChkSerialIsActive.Enabled = True
            ChkSerialIsDefault.Enabled = True

            BtnSave.Visible = True
            BtnDelete.Visible = True

        ElseIf _id <> 0 And Not String.IsNullOrWhiteSpace(_serial.ATCode) Then
            'Alterar
            ChkSerialIsActive.Enabled = True
            ChkSerialIsDefault.Enabled = True

            BtnSave.Visible = True
        End If

        'Formatar Grelha
        '****************************************************************************
        'Tipos de Documentoe de Emissão
        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType1.Rows
            ' Rows whose type ID is in the emission list from Model.DocumentoCbTable get bold text
            ' in every visible column and a gold background. CInt needs each row's ID cell to hold
            ' a number.
            If Model.DocumentoCbTable.TipoDocumentosEmissao.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID1").Value)) Then

                dgrSerialDocType.Cells("DgcSerialDocTypeDocTypeCode1").Style.Font = New Font(DgvSerialDocType1.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeATDocTypeCode1").Style.Font = New Font(DgvSerialDocType1.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeATCode1").Style.Font = New Font(DgvSerialDocType1.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeStart1").Style.Font = New Font(DgvSerialDocType1.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeCounter1").Style.Font = New Font(DgvSerialDocType1.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive1").Style.Font = New Font(DgvSerialDocType1.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeIsDefault1").Style.Font = New Font(DgvSerialDocType1.DefaultCellStyle.Font, FontStyle.Bold)

                dgrSerialDocType.DefaultCellStyle.BackColor = Color.Gold

            End If
        Next

        ' The same rule is applied to the second grid, which holds the document types after the
        ' first 15.
        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType2.Rows
            If Model.DocumentoCbTable.TipoDocumentosEmissao.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID2").Value)) Then
                dgrSerialDocType.Cells("DgcSerialDocTypeDocTypeCode2").Style.Font = New Font(DgvSerialDocType2.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeATDocTypeCode2").Style.Font = New Font(DgvSerialDocType1.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeATCode2").Style.Font = New Font(DgvSerialDocType2.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeStart2").Style.Font = New Font(DgvSerialDocType2.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeCounter2").Style.Font = New Font(DgvSerialDocType2.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive2").Style.Font = New Font(DgvSerialDocType2.DefaultCellStyle.Font, FontStyle.Bold)
                dgrSerialDocType.Cells("DgcSerialDocTypeIsDefault2").Style.Font = New Font(DgvSerialDocType2.DefaultCellStyle.Font, FontStyle.Bold)

                dgrSerialDocType.DefaultCellStyle.BackColor = Color.Gold

            End If
        Next
        '****************************************************************************

        '****************************************************************************
        'Tipos de Documentos acessórios que não são Instalados no Sistema
        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType1.Rows
            ' These loops run after the gold pass and overwrite the row background, so a row
            ' matching both ends gray while keeping its bold font.
            If {2, 25}.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID1").Value)) Then
                dgrSerialDocType.DefaultCellStyle.BackColor = Color.Gray
            End If
        Next
        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType2.Rows
            If {2, 25}.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID2").Value)) Then
                dgrSerialDocType.DefaultCellStyle.BackColor = Color.Gray
            End If
        Next

        'Documentos fixos
        ' Faturas e Talões
        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType1.Rows
            ' Forces the active flag on and makes it read-only, so these types cannot be switched
            ' off in the grid.
            If {26, 27}.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID1").Value)) Then
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive1").Value = True
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive1").ReadOnly = True
                dgrSerialDocType.DefaultCellStyle.BackColor = Color.PaleGoldenrod
            End If
        Next
        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType2.Rows
            If {26, 27}.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID2").Value)) Then
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive2").Value = True
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive2").ReadOnly = True
                dgrSerialDocType.DefaultCellStyle.BackColor = Color.PaleGoldenrod
            End If
        Next

        ' Factura Recibo, Factura Simplificada e Factura Emitida por Terceiros por utilização de recursos próprios
        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType1.Rows
            ' Uses the same lock as the group above with a different colour, so the two fixed
            ' groups stay distinguishable.
            If {28, 29, 30}.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID1").Value)) Then
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive1").Value = True
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive1").ReadOnly = True
                dgrSerialDocType.DefaultCellStyle.BackColor = Color.LightPink
            End If
        Next
        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType2.Rows
            If {28, 29, 30}.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID2").Value)) Then
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive2").Value = True
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive2").ReadOnly = True
                dgrSerialDocType.DefaultCellStyle.BackColor = Color.LightPink
            End If
        Next
        '****************************************************************************
        '****************************************************************************
        'Desativar Tipos de Documentoe de Emissão para o caso dos documentos acessórios que não são Instalados no Sistema
        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType1.Rows
            ' This pass runs last, so for IDs 2 and 25 both flags end False and read-only,
            ' whatever earlier passes set.
            If {2, 25}.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID1").Value)) Then
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive1").Value = False
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive1").ReadOnly = True
                dgrSerialDocType.Cells("DgcSerialDocTypeIsDefault1").Value = False
                dgrSerialDocType.Cells("DgcSerialDocTypeIsDefault1").ReadOnly = True
            End If

        Next

        For Each dgrSerialDocType As DataGridViewRow In DgvSerialDocType2.Rows
            If {2, 25}.Contains(CInt(dgrSerialDocType.Cells("DgvSerialDocTypeDocTypeID2").Value)) Then
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive2").Value = False
                dgrSerialDocType.Cells("DgcSerialDocTypeIsActive2").ReadOnly = True
                dgrSerialDocType.Cells("DgcSerialDocTypeIsDefault2").Value = False
                dgrSerialDocType.Cells("DgcSerialDocTypeIsDefault2").ReadOnly = True
            End If
        Next
    End Sub

    Private Function _LoadInitialData() As Boolean
        Dim index As Integer = 0
        'Definir a lista de tipos
        _types = {"Convencional", "Eletrónica"}
        _periods = {"Anual", "Plurianual"}
        ' A blank first item, which _SaveData rejects, so a stored Type or Period of 1 is the first entry.
        CmbTypes.Items.Add(String.Empty)
        CmbTypes.Items.AddRange(_types)
        CmbTypes.SelectedIndex = 0
        CmbPeriods.Items.Add(String.Empty)
        CmbPeriods.Items.AddRange(_periods)
        CmbPeriods.SelectedIndex = 0

        'Carregar elementos iniciais
        _tiposDocumentosList = LoadDocumentTypes()

        'Tipos de documento
        If IsNothing(LoadDocumentTypes()) Then
            ' Uses the same user, date, time and form title prefix as the start entry, with ERRO
            ' and the message appended.
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "ERRO" & " - " & "Erro ao ler tipos de documento!")
            MessageBox.Show("Erro ao ler tipos de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' False makes the Shown handler close the form before _LoadData is reached.
            Return False
        End If
        ' With SelectedIndex 0, both combos show the blank first item, so their Text starts empty.
        CmbTypes.Text = CStr(CmbTypes.Items.Item(CmbTypes.SelectedIndex))
        CmbPeriods.Text = CStr(CmbPeriods.Items.Item(CmbPeriods.SelectedIndex))

        'Criar as linhas iniciais das tabelas de estimativas
        index = 0
        ' Clearing first makes row indexes start at 0, which the tooltip pass below relies on.
        DgvSerialDocType1.Rows.Clear()
        DgvSerialDocType2.Rows.Clear()
        For Each tipoDocumento As Model.TiposDocumentosTable In _tiposDocumentosList.Values
            ' The first 15 types go to DgvSerialDocType1 and the rest to DgvSerialDocType2. With
            ' 20 types, indexes 0 to 14 fill the first grid and 15 to 19 become rows 0 to 4 of the
            ' second. Each row carries the type's Codigo_Auto and Abreviatura, with zero, empty
            ' and False defaults in the other columns.
            If index < 15 Then
                DgvSerialDocType1.Rows.Add(0, tipoDocumento.Codigo_Auto, tipoDocumento.Abreviatura, String.Empty, 0, 0, String.Empty, False, False)
            Else
                DgvSerialDocType2.Rows.Add(0, tipoDocumento.Codigo_Auto, tipoDocumento.Abreviatura, String.Empty, 0, 0, String.Empty, False, False)
            End If

            index = index + 1
        Next

        'Passar os tooltips
        index = 0
        ' This second pass walks the same Values collection in the same order, so the counter
        ' lands on the row each type was added to.
        For Each tipoDocumento As Model.TiposDocumentosTable In _tiposDocumentosList.Values
            If index < 15 Then
                DgvSerialDocType1.Rows(index).Cells("DgcSerialDocTypeDocTypeCode1").ToolTipText = tipoDocumento.Descricao
            Else
                ' Subtracting 15 maps the overall index to a row of the second grid; index 17, for
                ' example, becomes row 2.
                DgvSerialDocType2.Rows(index - 15).Cells("DgcSerialDocTypeDocTypeCode2").ToolTipText = tipoDocumento.Descricao
            End If
            index = index + 1
        Next

        Return True
    End Function

End Class
