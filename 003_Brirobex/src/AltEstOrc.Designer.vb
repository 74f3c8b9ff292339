<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AltEstOrc
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.BrirobexDataset = New Brirobex.BrirobexDataset()
        Me.ESTORCAMENTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ESTORCAMENTOSTableAdapter = New Brirobex.BrirobexDatasetTableAdapters.ESTORCAMENTOSTableAdapter()
        Me.TableAdapterManager = New Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ESTORCAMENTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(221, 101)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(95, 30)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = "Cancelar"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(322, 101)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(95, 30)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 1
        Me.ButtonX2.Text = "Ok"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 15)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(392, 23)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "Escolha o estado do orçamento que quer aplicar ao documento."
        '
        'BrirobexDataset
        '
        Me.BrirobexDataset.DataSetName = "BrirobexDataset"
        Me.BrirobexDataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ESTORCAMENTOSBindingSource
        '
        Me.ESTORCAMENTOSBindingSource.DataMember = "ESTORCAMENTOS"
        Me.ESTORCAMENTOSBindingSource.DataSource = Me.BrirobexDataset
        '
        'ESTORCAMENTOSTableAdapter
        '
        Me.ESTORCAMENTOSTableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.DESCONTOS_CLIENTES_WORKSTableAdapter = Nothing
        Me.TableAdapterManager.DOCFINAL_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCFINAL_LNTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_BTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_LNTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_CBTableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_2TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LN_3TableAdapter = Nothing
        Me.TableAdapterManager.DOCUMENTO_WORK_LNTableAdapter = Nothing
        Me.TableAdapterManager.EMPRESA1TableAdapter = Nothing
        Me.TableAdapterManager.EMPRESATableAdapter = Nothing
        Me.TableAdapterManager.ESTORCAMENTOSTableAdapter = Me.ESTORCAMENTOSTableAdapter
        Me.TableAdapterManager.FABRICANTES_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.FORNECEDORESTableAdapter = Nothing
        Me.TableAdapterManager.FUNCIONARIOSTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_CLIENTESTableAdapter = Nothing
        Me.TableAdapterManager.GRUPOS_TRABALHOSTableAdapter = Nothing
        Me.TableAdapterManager.ISENCOES_IVATableAdapter = Nothing
        Me.TableAdapterManager.LINHA_MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_LNTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_TEMP_CBTableAdapter = Nothing
        Me.TableAdapterManager.LOTES_TEMP_LNTableAdapter = Nothing
        Me.TableAdapterManager.Lotes_Tempera_CBTableAdapter = Nothing
        Me.TableAdapterManager.Lotes_Tempera_LNTableAdapter = Nothing
        Me.TableAdapterManager.MAQUINASTableAdapter = Nothing
        Me.TableAdapterManager.MODO_CALCULOTableAdapter = Nothing
        Me.TableAdapterManager.ModulosTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_CBTableAdapter = Nothing
        Me.TableAdapterManager.MOLDES_LNTableAdapter = Nothing
        Me.TableAdapterManager.OBRASTableAdapter = Nothing
        Me.TableAdapterManager.ON_USERS2TableAdapter = Nothing
        Me.TableAdapterManager.OptimizacoesTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_CLI_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTO_AUTO_FORN_LNTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTOS_COMISSOES_CBTableAdapter = Nothing
        Me.TableAdapterManager.PAGAMENTOS_COMISSOES_LNTableAdapter = Nothing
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
        Me.TableAdapterManager.SERIES_DOCTableAdapter = Nothing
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
        Me.TableAdapterManager.TIPOS_DESPESASTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_DOCUMENTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_IVATableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_PRODUTOSTableAdapter = Nothing
        Me.TableAdapterManager.TIPOS_TRANSFORMTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_CBTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORM_LNTableAdapter = Nothing
        Me.TableAdapterManager.UMEDIDATableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.VIATURASTableAdapter = Nothing
        Me.TableAdapterManager.WasteTableAdapter = Nothing
        Me.TableAdapterManager.ZONASTableAdapter = Nothing
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DisplayMember = "Text"
        Me.ComboBoxEx1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.ItemHeight = 14
        Me.ComboBoxEx1.Location = New System.Drawing.Point(12, 58)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(405, 20)
        Me.ComboBoxEx1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboBoxEx1.TabIndex = 5
        '
        'AltEstOrc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(429, 143)
        Me.Controls.Add(Me.ComboBoxEx1)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AltEstOrc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alterar estado do orçamento"
        CType(Me.BrirobexDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ESTORCAMENTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents BrirobexDataset As Brirobex.BrirobexDataset
    Friend WithEvents ESTORCAMENTOSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ESTORCAMENTOSTableAdapter As Brirobex.BrirobexDatasetTableAdapters.ESTORCAMENTOSTableAdapter
    Friend WithEvents TableAdapterManager As Brirobex.BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents ComboBoxEx1 As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
