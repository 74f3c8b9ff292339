<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lotes_Tempera
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GridLinhas = New System.Windows.Forms.DataGridView()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.DtpData_Inicio = New System.Windows.Forms.DateTimePicker()
        Me.DtpData_Fim = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GridTemp = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.Lotes_Tempera_CBBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Lotes_Tempera_CBTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.Lotes_Tempera_CBTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.Lotes_Tempera_LNTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.Lotes_Tempera_LNTableAdapter()
        Me.Lotes_Tempera_LNBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.GridLinhas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lotes_Tempera_CBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lotes_Tempera_LNBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridLinhas
        '
        Me.GridLinhas.AllowUserToAddRows = False
        Me.GridLinhas.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Beige
        Me.GridLinhas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridLinhas.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GridLinhas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridLinhas.Location = New System.Drawing.Point(9, 42)
        Me.GridLinhas.MultiSelect = False
        Me.GridLinhas.Name = "GridLinhas"
        Me.GridLinhas.ReadOnly = True
        Me.GridLinhas.RowHeadersVisible = False
        Me.GridLinhas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridLinhas.Size = New System.Drawing.Size(594, 348)
        Me.GridLinhas.TabIndex = 0
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Location = New System.Drawing.Point(9, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.Text = "Data Emissão"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Location = New System.Drawing.Point(117, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(88, 17)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.Text = "Tipo de Vidro"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(228, 16)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton3.TabIndex = 4
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Ordem de Fabrico"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'DtpData_Inicio
        '
        Me.DtpData_Inicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpData_Inicio.Location = New System.Drawing.Point(41, 47)
        Me.DtpData_Inicio.Name = "DtpData_Inicio"
        Me.DtpData_Inicio.Size = New System.Drawing.Size(98, 20)
        Me.DtpData_Inicio.TabIndex = 5
        '
        'DtpData_Fim
        '
        Me.DtpData_Fim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpData_Fim.Location = New System.Drawing.Point(173, 47)
        Me.DtpData_Fim.Name = "DtpData_Fim"
        Me.DtpData_Fim.Size = New System.Drawing.Size(98, 20)
        Me.DtpData_Fim.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(145, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "até"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "De :"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton4.Location = New System.Drawing.Point(356, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton4.TabIndex = 9
        Me.RadioButton4.Text = "Tudo"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(525, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 24)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "&Criar Lote"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GridTemp
        '
        Me.GridTemp.AllowUserToAddRows = False
        Me.GridTemp.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Beige
        Me.GridTemp.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.GridTemp.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GridTemp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTemp.Location = New System.Drawing.Point(9, 42)
        Me.GridTemp.Name = "GridTemp"
        Me.GridTemp.ReadOnly = True
        Me.GridTemp.RowHeadersVisible = False
        Me.GridTemp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTemp.Size = New System.Drawing.Size(594, 348)
        Me.GridTemp.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(277, 44)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 24)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "&Filtrar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BrirobexDataset
        '
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Lotes_Tempera_CBBindingSource
        '
        Me.Lotes_Tempera_CBBindingSource.DataMember = "Lotes_Tempera_CB"
        Me.Lotes_Tempera_CBBindingSource.DataSource = Me.BrirobexDataset
        '
        'Lotes_Tempera_CBTableAdapter
        '
        Me.Lotes_Tempera_CBTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.ABRVDOCSTableAdapter = Nothing
        Me.TableAdapterManager.AGDIMENSIONAISTableAdapter = Nothing
        Me.TableAdapterManager.AGFORMASTableAdapter = Nothing
        Me.TableAdapterManager.AGRAVAMENTOS_LINHATableAdapter = Nothing
        Me.TableAdapterManager.ARMAZENSTableAdapter = Nothing
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.CAPACIDADES_PRODTableAdapter = Nothing
        Me.TableAdapterManager.CATEGORIASTableAdapter = Nothing
        Me.TableAdapterManager.CAVALETESTableAdapter = Nothing
        Me.TableAdapterManager.CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.COND_PAGAMENTOTableAdapter = Nothing
        Me.TableAdapterManager.CONFIGURACOESTableAdapter = Nothing
        Me.TableAdapterManager.CONTAS_SNCTableAdapter = Nothing
        Me.TableAdapterManager.CORESTableAdapter = Nothing
        Me.TableAdapterManager.CutTableAdapter = Nothing
        Me.TableAdapterManager.DELETEPASSTableAdapter = Nothing
        Me.TableAdapterManager.DEPARTAMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_BTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_LNTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_2TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_3TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LNTableAdapter = Nothing
        Me.TableAdapterManager.EMPRESA1TableAdapter = Nothing
        Me.TableAdapterManager.EMPRESATableAdapter = Nothing
        Me.TableAdapterManager.FABRICANTES_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.FUNCIONARIOSTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_TRABALHOSTableAdapter = Nothing
        Me.TableAdapterManager.LINHA_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_LNTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_TEMP_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_TEMP_LNTableAdapter = Nothing
        Me.TableAdapterManager.Lotes_Tempera_CBTableAdapter = Me.Lotes_Tempera_CBTableAdapter
        Me.TableAdapterManager.Lotes_Tempera_LNTableAdapter = Me.Lotes_Tempera_LNTableAdapter
        Me.TableAdapterManager.MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.MODO_CALCULOTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.OBRASTableAdapter = Nothing
        Me.TableAdapterManager.ON_USERS2TableAdapter = Nothing
        Me.TableAdapterManager.OptimizacoesTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAISESTableAdapter = Nothing
        Me.TableAdapterManager.PERFIL_VD_DOCUMENTOTableAdapter = Nothing
        Me.TableAdapterManager.PieceTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOS_FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.PRODUTOSTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_CBTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_FOR_LNTableAdapter = Nothing
        Me.TableAdapterManager.RECIBOS_LNTableAdapter = Nothing
        Me.TableAdapterManager.SheetInfoTableAdapter = Nothing
        Me.TableAdapterManager.SMSSTableAdapter = Nothing
        Me.TableAdapterManager.SUB_MOLDESTableAdapter = Nothing
        Me.TableAdapterManager.TABELA_MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.TABELA_MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.TBPRECOS_CBTableAdapter = Nothing
        Me.TableAdapterManager.TBPRECOS_LNTableAdapter = Nothing
        Me.TableAdapterManager.TIPO_MOEDATableAdapter = Nothing
        Me.TableAdapterManager.TIPO_RAPPELTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_CLIENTETableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DESCONTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DOCUMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_IVATableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_TRANSFORMTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.UMEDIDATableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.VIATURASTableAdapter = Nothing
        Me.TableAdapterManager.WasteTableAdapter = Nothing
        Me.TableAdapterManager.ZONASTableAdapter = Nothing
        '
        'Lotes_Tempera_LNTableAdapter
        '
        Me.Lotes_Tempera_LNTableAdapter.ClearBeforeFill = True
        '
        'Lotes_Tempera_LNBindingSource
        '
        Me.Lotes_Tempera_LNBindingSource.DataMember = "FK_Lotes_Tempera_LN_Lotes_Tempera_CB"
        Me.Lotes_Tempera_LNBindingSource.DataSource = Me.Lotes_Tempera_CBBindingSource
        '
        'Lotes_Tempera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(610, 399)
        Me.Controls.Add(Me.GridTemp)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.GridLinhas)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DtpData_Fim)
        Me.Controls.Add(Me.DtpData_Inicio)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Lotes_Tempera"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Criar Lotes de Tempera"
        CType(Me.GridLinhas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lotes_Tempera_CBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lotes_Tempera_LNBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridLinhas As System.Windows.Forms.DataGridView
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents DtpData_Inicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpData_Fim As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GridTemp As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BrirobexDataset As Brirobex.BrirobexDataset
    Friend WithEvents Lotes_Tempera_CBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Lotes_Tempera_CBTableAdapter As Brirobex.BrirobexDatasetTableAdapters.Lotes_Tempera_CBTableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents Lotes_Tempera_LNTableAdapter As Brirobex.BrirobexDatasetTableAdapters.Lotes_Tempera_LNTableAdapter
    Friend WithEvents Lotes_Tempera_LNBindingSource As System.Windows.Forms.BindingSource
End Class
