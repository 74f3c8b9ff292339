Option Strict Off
Option Explicit On

' The members of the generated TableAdapterManager that its piece does not hold: one property per
' adapter that the forms hand it, the update order, and UpdateAll with its helpers.
Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Private _updateOrder As UpdateOrderOption
        
        Private _cLIENTESTableAdapter As CLIENTESTableAdapter
        
        Private _fORNECEDORESTableAdapter As FORNECEDORESTableAdapter
        
        Private _gRUPOS_CLIENTESTableAdapter As GRUPOS_CLIENTESTableAdapter
        
        Private _tIPO_MOEDATableAdapter As TIPO_MOEDATableAdapter
        
        Private _tIPO_RAPPELTableAdapter As TIPO_RAPPELTableAdapter
        
        Private _tIPOS_CLIENTETableAdapter As TIPOS_CLIENTETableAdapter
        
        Private _tIPOS_DESCONTOSTableAdapter As TIPOS_DESCONTOSTableAdapter
        
        Private _tIPOS_IVATableAdapter As TIPOS_IVATableAdapter
        
        Private _vIATURASTableAdapter As VIATURASTableAdapter
        
        Private _zONASTableAdapter As ZONASTableAdapter
        
        Private _pAISESTableAdapter As PAISESTableAdapter
        
        Private _dEPARTAMENTOSTableAdapter As DEPARTAMENTOSTableAdapter
        
        Private _fUNCIONARIOSTableAdapter As FUNCIONARIOSTableAdapter
        
        Private _cOND_PAGAMENTOTableAdapter As COND_PAGAMENTOTableAdapter
        
        Private _oN_USERS2TableAdapter As ON_USERS2TableAdapter
        
        Private _aRMAZENSTableAdapter As ARMAZENSTableAdapter
        
        Private _cAVALETESTableAdapter As CAVALETESTableAdapter
        
        Private _cORESTableAdapter As CORESTableAdapter
        
        Private _uMEDIDATableAdapter As UMEDIDATableAdapter
        
        Private _pRODUTOSTableAdapter As PRODUTOSTableAdapter
        
        Private _mODO_CALCULOTableAdapter As MODO_CALCULOTableAdapter
        
        Private _aGDIMENSIONAISTableAdapter As AGDIMENSIONAISTableAdapter
        
        Private _aGFORMASTableAdapter As AGFORMASTableAdapter
        
        Private _tRANSFORM_CBTableAdapter As TRANSFORM_CBTableAdapter
        
        Private _tRANSFORM_LNTableAdapter As TRANSFORM_LNTableAdapter
        
        Private _tIPOS_TRANSFORMTableAdapter As TIPOS_TRANSFORMTableAdapter
        
        Private _cATEGORIASTableAdapter As CATEGORIASTableAdapter
        
        Private _aBRVDOCSTableAdapter As ABRVDOCSTableAdapter
        
        Private _lOTES_CBTableAdapter As LOTES_CBTableAdapter
        
        Private _lOTES_LNTableAdapter As LOTES_LNTableAdapter
        
        Private _dELETEPASSTableAdapter As DELETEPASSTableAdapter
        
        Private _cAPACIDADES_PRODTableAdapter As CAPACIDADES_PRODTableAdapter
        
        Private _cONFIGURACOESTableAdapter As CONFIGURACOESTableAdapter
        
        Private _pRODUTOS_FORNECEDORESTableAdapter As PRODUTOS_FORNECEDORESTableAdapter
        
        Private _rECIBOS_CBTableAdapter As RECIBOS_CBTableAdapter
        
        Private _rECIBOS_LNTableAdapter As RECIBOS_LNTableAdapter
        
        Private _rECIBOS_FOR_LNTableAdapter As RECIBOS_FOR_LNTableAdapter
        
        Private _rECIBOS_FOR_CBTableAdapter As RECIBOS_FOR_CBTableAdapter
        
        Private _oBRASTableAdapter As OBRASTableAdapter
        
        Private _pRODUTOS_CLIENTESTableAdapter As PRODUTOS_CLIENTESTableAdapter
        
        Private _mOLDES_CBTableAdapter As MOLDES_CBTableAdapter
        
        Private _mOLDES_LNTableAdapter As MOLDES_LNTableAdapter
        
        Private _dOCUMENTO_CBTableAdapter As DOCUMENTO_CBTableAdapter
        
        Private _dOCUMENTO_LNTableAdapter As DOCUMENTO_LNTableAdapter
        
        Private _dOCUMENTO_WORK_CBTableAdapter As DOCUMENTO_WORK_CBTableAdapter
        
        Private _dOCUMENTO_WORK_LNTableAdapter As DOCUMENTO_WORK_LNTableAdapter
        
        Private _dOCUMENTO_BTableAdapter As DOCUMENTO_BTableAdapter
        
        Private _tIPOS_DOCUMENTOSTableAdapter As TIPOS_DOCUMENTOSTableAdapter
        
        Private _pERFIL_VD_DOCUMENTOTableAdapter As PERFIL_VD_DOCUMENTOTableAdapter
        
        Private _dOCUMENTO_WORK_LN_2TableAdapter As DOCUMENTO_WORK_LN_2TableAdapter
        
        Private _dOCUMENTO_WORK_LN_3TableAdapter As DOCUMENTO_WORK_LN_3TableAdapter
        
        Private _tABELA_MOLDES_CBTableAdapter As TABELA_MOLDES_CBTableAdapter
        
        Private _tABELA_MOLDES_LNTableAdapter As TABELA_MOLDES_LNTableAdapter
        
        Private _sMSSTableAdapter As SMSSTableAdapter
        
        Private _fABRICANTES_MAQUINASTableAdapter As FABRICANTES_MAQUINASTableAdapter
        
        Private _mAQUINASTableAdapter As MAQUINASTableAdapter
        
        Private _lINHA_MAQUINASTableAdapter As LINHA_MAQUINASTableAdapter
        
        Private _optimizacoesTableAdapter As OptimizacoesTableAdapter
        
        Private _wasteTableAdapter As WasteTableAdapter
        
        Private _sheetInfoTableAdapter As SheetInfoTableAdapter
        
        Private _cutTableAdapter As CutTableAdapter
        
        Private _pieceTableAdapter As PieceTableAdapter
        
        Private _aGRAVAMENTOS_LINHATableAdapter As AGRAVAMENTOS_LINHATableAdapter
        
        Private _gRUPOS_TRABALHOSTableAdapter As GRUPOS_TRABALHOSTableAdapter
        
        Private _eMPRESATableAdapter As EMPRESATableAdapter
        
        Private _eMPRESA1TableAdapter As EMPRESA1TableAdapter
        
        Private _cONTAS_SNCTableAdapter As CONTAS_SNCTableAdapter
        
        Private _tBPRECOS_CBTableAdapter As TBPRECOS_CBTableAdapter
        
        Private _tBPRECOS_LNTableAdapter As TBPRECOS_LNTableAdapter
        
        Private _pAGAMENTO_AUTO_FORN_CBTableAdapter As PAGAMENTO_AUTO_FORN_CBTableAdapter
        
        Private _pAGAMENTO_AUTO_FORN_LNTableAdapter As PAGAMENTO_AUTO_FORN_LNTableAdapter
        
        Private _pAGAMENTO_AUTO_CLI_CBTableAdapter As PAGAMENTO_AUTO_CLI_CBTableAdapter
        
        Private _pAGAMENTO_AUTO_CLI_LNTableAdapter As PAGAMENTO_AUTO_CLI_LNTableAdapter
        
        Private _lOTES_TEMP_CBTableAdapter As LOTES_TEMP_CBTableAdapter
        
        Private _lOTES_TEMP_LNTableAdapter As LOTES_TEMP_LNTableAdapter
        
        Private _sUB_MOLDESTableAdapter As SUB_MOLDESTableAdapter
        
        Private _lotes_Tempera_CBTableAdapter As Lotes_Tempera_CBTableAdapter
        
        Private _lotes_Tempera_LNTableAdapter As Lotes_Tempera_LNTableAdapter
        
        Private _dOCFINAL_CBTableAdapter As DOCFINAL_CBTableAdapter
        
        Private _dOCFINAL_LNTableAdapter As DOCFINAL_LNTableAdapter
        
        Private _dESCONTOS_CLIENTES_WORKSTableAdapter As DESCONTOS_CLIENTES_WORKSTableAdapter
        
        Private _modulosTableAdapter As ModulosTableAdapter
        
        Private _pAGAMENTOS_COMISSOES_CBTableAdapter As PAGAMENTOS_COMISSOES_CBTableAdapter
        
        Private _pAGAMENTOS_COMISSOES_LNTableAdapter As PAGAMENTOS_COMISSOES_LNTableAdapter
        
        Private _iSENCOES_IVATableAdapter As ISENCOES_IVATableAdapter
        
        Private _tIPOS_PRODUTOSTableAdapter As TIPOS_PRODUTOSTableAdapter
        
        Private _tIPOS_DESPESASTableAdapter As TIPOS_DESPESASTableAdapter
        
        Private _sERIES_DOCTableAdapter As SERIES_DOCTableAdapter
        
        Private _eSTORCAMENTOSTableAdapter As ESTORCAMENTOSTableAdapter
        
        Private _cONTACTOSTableAdapter As CONTACTOSTableAdapter
        
        Private _bANCOSTableAdapter As BANCOSTableAdapter
        
        Private _tALAO_DEPOSITO_CBTableAdapter As TALAO_DEPOSITO_CBTableAdapter
        
        Private _tALAO_DEPOSITO_LNTableAdapter As TALAO_DEPOSITO_LNTableAdapter
        
        Private _lETRAS_CBTableAdapter As LETRAS_CBTableAdapter
        
        Private _lETRAS_LNTableAdapter As LETRAS_LNTableAdapter
        
        Private _lETRAS_FOR_CBTableAdapter As LETRAS_FOR_CBTableAdapter
        
        Private _lETRAS_FOR_LNTableAdapter As LETRAS_FOR_LNTableAdapter
        
        Private _sTOCKLOTESTableAdapter As STOCKLOTESTableAdapter
        
        Private _cENTROSCUSTOSTableAdapter As CENTROSCUSTOSTableAdapter
        
        Private _cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter As CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter
        
        Private _cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter As CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter
        
        Private _rINCAO_VD_DOCUMENTOTableAdapter As RINCAO_VD_DOCUMENTOTableAdapter
        
        Private _nEW_TRANSFORM_CBTableAdapter As NEW_TRANSFORM_CBTableAdapter
        
        Private _nEW_TRANSFORM_LNTableAdapter As NEW_TRANSFORM_LNTableAdapter
        
        Private _backupDataSetBeforeUpdate As Boolean
        
        Private _connection As Global.System.Data.IDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CLIENTESTableAdapter() As CLIENTESTableAdapter
            Get
                Return Me._cLIENTESTableAdapter
            End Get
            Set
                Me._cLIENTESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property FORNECEDORESTableAdapter() As FORNECEDORESTableAdapter
            Get
                Return Me._fORNECEDORESTableAdapter
            End Get
            Set
                Me._fORNECEDORESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property GRUPOS_CLIENTESTableAdapter() As GRUPOS_CLIENTESTableAdapter
            Get
                Return Me._gRUPOS_CLIENTESTableAdapter
            End Get
            Set
                Me._gRUPOS_CLIENTESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TIPO_MOEDATableAdapter() As TIPO_MOEDATableAdapter
            Get
                Return Me._tIPO_MOEDATableAdapter
            End Get
            Set
                Me._tIPO_MOEDATableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TIPO_RAPPELTableAdapter() As TIPO_RAPPELTableAdapter
            Get
                Return Me._tIPO_RAPPELTableAdapter
            End Get
            Set
                Me._tIPO_RAPPELTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TIPOS_CLIENTETableAdapter() As TIPOS_CLIENTETableAdapter
            Get
                Return Me._tIPOS_CLIENTETableAdapter
            End Get
            Set
                Me._tIPOS_CLIENTETableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TIPOS_DESCONTOSTableAdapter() As TIPOS_DESCONTOSTableAdapter
            Get
                Return Me._tIPOS_DESCONTOSTableAdapter
            End Get
            Set
                Me._tIPOS_DESCONTOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TIPOS_IVATableAdapter() As TIPOS_IVATableAdapter
            Get
                Return Me._tIPOS_IVATableAdapter
            End Get
            Set
                Me._tIPOS_IVATableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property VIATURASTableAdapter() As VIATURASTableAdapter
            Get
                Return Me._vIATURASTableAdapter
            End Get
            Set
                Me._vIATURASTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property ZONASTableAdapter() As ZONASTableAdapter
            Get
                Return Me._zONASTableAdapter
            End Get
            Set
                Me._zONASTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PAISESTableAdapter() As PAISESTableAdapter
            Get
                Return Me._pAISESTableAdapter
            End Get
            Set
                Me._pAISESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DEPARTAMENTOSTableAdapter() As DEPARTAMENTOSTableAdapter
            Get
                Return Me._dEPARTAMENTOSTableAdapter
            End Get
            Set
                Me._dEPARTAMENTOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property FUNCIONARIOSTableAdapter() As FUNCIONARIOSTableAdapter
            Get
                Return Me._fUNCIONARIOSTableAdapter
            End Get
            Set
                Me._fUNCIONARIOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property COND_PAGAMENTOTableAdapter() As COND_PAGAMENTOTableAdapter
            Get
                Return Me._cOND_PAGAMENTOTableAdapter
            End Get
            Set
                Me._cOND_PAGAMENTOTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property ON_USERS2TableAdapter() As ON_USERS2TableAdapter
            Get
                Return Me._oN_USERS2TableAdapter
            End Get
            Set
                Me._oN_USERS2TableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property ARMAZENSTableAdapter() As ARMAZENSTableAdapter
            Get
                Return Me._aRMAZENSTableAdapter
            End Get
            Set
                Me._aRMAZENSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CAVALETESTableAdapter() As CAVALETESTableAdapter
            Get
                Return Me._cAVALETESTableAdapter
            End Get
            Set
                Me._cAVALETESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CORESTableAdapter() As CORESTableAdapter
            Get
                Return Me._cORESTableAdapter
            End Get
            Set
                Me._cORESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property UMEDIDATableAdapter() As UMEDIDATableAdapter
            Get
                Return Me._uMEDIDATableAdapter
            End Get
            Set
                Me._uMEDIDATableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PRODUTOSTableAdapter() As PRODUTOSTableAdapter
            Get
                Return Me._pRODUTOSTableAdapter
            End Get
            Set
                Me._pRODUTOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property MODO_CALCULOTableAdapter() As MODO_CALCULOTableAdapter
            Get
                Return Me._mODO_CALCULOTableAdapter
            End Get
            Set
                Me._mODO_CALCULOTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property AGDIMENSIONAISTableAdapter() As AGDIMENSIONAISTableAdapter
            Get
                Return Me._aGDIMENSIONAISTableAdapter
            End Get
            Set
                Me._aGDIMENSIONAISTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property AGFORMASTableAdapter() As AGFORMASTableAdapter
            Get
                Return Me._aGFORMASTableAdapter
            End Get
            Set
                Me._aGFORMASTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TRANSFORM_CBTableAdapter() As TRANSFORM_CBTableAdapter
            Get
                Return Me._tRANSFORM_CBTableAdapter
            End Get
            Set
                Me._tRANSFORM_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TRANSFORM_LNTableAdapter() As TRANSFORM_LNTableAdapter
            Get
                Return Me._tRANSFORM_LNTableAdapter
            End Get
            Set
                Me._tRANSFORM_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TIPOS_TRANSFORMTableAdapter() As TIPOS_TRANSFORMTableAdapter
            Get
                Return Me._tIPOS_TRANSFORMTableAdapter
            End Get
            Set
                Me._tIPOS_TRANSFORMTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CATEGORIASTableAdapter() As CATEGORIASTableAdapter
            Get
                Return Me._cATEGORIASTableAdapter
            End Get
            Set
                Me._cATEGORIASTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property ABRVDOCSTableAdapter() As ABRVDOCSTableAdapter
            Get
                Return Me._aBRVDOCSTableAdapter
            End Get
            Set
                Me._aBRVDOCSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property LOTES_CBTableAdapter() As LOTES_CBTableAdapter
            Get
                Return Me._lOTES_CBTableAdapter
            End Get
            Set
                Me._lOTES_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property LOTES_LNTableAdapter() As LOTES_LNTableAdapter
            Get
                Return Me._lOTES_LNTableAdapter
            End Get
            Set
                Me._lOTES_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DELETEPASSTableAdapter() As DELETEPASSTableAdapter
            Get
                Return Me._dELETEPASSTableAdapter
            End Get
            Set
                Me._dELETEPASSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CAPACIDADES_PRODTableAdapter() As CAPACIDADES_PRODTableAdapter
            Get
                Return Me._cAPACIDADES_PRODTableAdapter
            End Get
            Set
                Me._cAPACIDADES_PRODTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CONFIGURACOESTableAdapter() As CONFIGURACOESTableAdapter
            Get
                Return Me._cONFIGURACOESTableAdapter
            End Get
            Set
                Me._cONFIGURACOESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PRODUTOS_FORNECEDORESTableAdapter() As PRODUTOS_FORNECEDORESTableAdapter
            Get
                Return Me._pRODUTOS_FORNECEDORESTableAdapter
            End Get
            Set
                Me._pRODUTOS_FORNECEDORESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property RECIBOS_CBTableAdapter() As RECIBOS_CBTableAdapter
            Get
                Return Me._rECIBOS_CBTableAdapter
            End Get
            Set
                Me._rECIBOS_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property RECIBOS_LNTableAdapter() As RECIBOS_LNTableAdapter
            Get
                Return Me._rECIBOS_LNTableAdapter
            End Get
            Set
                Me._rECIBOS_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property RECIBOS_FOR_LNTableAdapter() As RECIBOS_FOR_LNTableAdapter
            Get
                Return Me._rECIBOS_FOR_LNTableAdapter
            End Get
            Set
                Me._rECIBOS_FOR_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property RECIBOS_FOR_CBTableAdapter() As RECIBOS_FOR_CBTableAdapter
            Get
                Return Me._rECIBOS_FOR_CBTableAdapter
            End Get
            Set
                Me._rECIBOS_FOR_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property OBRASTableAdapter() As OBRASTableAdapter
            Get
                Return Me._oBRASTableAdapter
            End Get
            Set
                Me._oBRASTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PRODUTOS_CLIENTESTableAdapter() As PRODUTOS_CLIENTESTableAdapter
            Get
                Return Me._pRODUTOS_CLIENTESTableAdapter
            End Get
            Set
                Me._pRODUTOS_CLIENTESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property MOLDES_CBTableAdapter() As MOLDES_CBTableAdapter
            Get
                Return Me._mOLDES_CBTableAdapter
            End Get
            Set
                Me._mOLDES_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property MOLDES_LNTableAdapter() As MOLDES_LNTableAdapter
            Get
                Return Me._mOLDES_LNTableAdapter
            End Get
            Set
                Me._mOLDES_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOCUMENTO_CBTableAdapter() As DOCUMENTO_CBTableAdapter
            Get
                Return Me._dOCUMENTO_CBTableAdapter
            End Get
            Set
                Me._dOCUMENTO_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOCUMENTO_LNTableAdapter() As DOCUMENTO_LNTableAdapter
            Get
                Return Me._dOCUMENTO_LNTableAdapter
            End Get
            Set
                Me._dOCUMENTO_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOCUMENTO_WORK_CBTableAdapter() As DOCUMENTO_WORK_CBTableAdapter
            Get
                Return Me._dOCUMENTO_WORK_CBTableAdapter
            End Get
            Set
                Me._dOCUMENTO_WORK_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOCUMENTO_WORK_LNTableAdapter() As DOCUMENTO_WORK_LNTableAdapter
            Get
                Return Me._dOCUMENTO_WORK_LNTableAdapter
            End Get
            Set
                Me._dOCUMENTO_WORK_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOCUMENTO_BTableAdapter() As DOCUMENTO_BTableAdapter
            Get
                Return Me._dOCUMENTO_BTableAdapter
            End Get
            Set
                Me._dOCUMENTO_BTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TIPOS_DOCUMENTOSTableAdapter() As TIPOS_DOCUMENTOSTableAdapter
            Get
                Return Me._tIPOS_DOCUMENTOSTableAdapter
            End Get
            Set
                Me._tIPOS_DOCUMENTOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PERFIL_VD_DOCUMENTOTableAdapter() As PERFIL_VD_DOCUMENTOTableAdapter
            Get
                Return Me._pERFIL_VD_DOCUMENTOTableAdapter
            End Get
            Set
                Me._pERFIL_VD_DOCUMENTOTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOCUMENTO_WORK_LN_2TableAdapter() As DOCUMENTO_WORK_LN_2TableAdapter
            Get
                Return Me._dOCUMENTO_WORK_LN_2TableAdapter
            End Get
            Set
                Me._dOCUMENTO_WORK_LN_2TableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOCUMENTO_WORK_LN_3TableAdapter() As DOCUMENTO_WORK_LN_3TableAdapter
            Get
                Return Me._dOCUMENTO_WORK_LN_3TableAdapter
            End Get
            Set
                Me._dOCUMENTO_WORK_LN_3TableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TABELA_MOLDES_CBTableAdapter() As TABELA_MOLDES_CBTableAdapter
            Get
                Return Me._tABELA_MOLDES_CBTableAdapter
            End Get
            Set
                Me._tABELA_MOLDES_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TABELA_MOLDES_LNTableAdapter() As TABELA_MOLDES_LNTableAdapter
            Get
                Return Me._tABELA_MOLDES_LNTableAdapter
            End Get
            Set
                Me._tABELA_MOLDES_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property SMSSTableAdapter() As SMSSTableAdapter
            Get
                Return Me._sMSSTableAdapter
            End Get
            Set
                Me._sMSSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property FABRICANTES_MAQUINASTableAdapter() As FABRICANTES_MAQUINASTableAdapter
            Get
                Return Me._fABRICANTES_MAQUINASTableAdapter
            End Get
            Set
                Me._fABRICANTES_MAQUINASTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property MAQUINASTableAdapter() As MAQUINASTableAdapter
            Get
                Return Me._mAQUINASTableAdapter
            End Get
            Set
                Me._mAQUINASTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property LINHA_MAQUINASTableAdapter() As LINHA_MAQUINASTableAdapter
            Get
                Return Me._lINHA_MAQUINASTableAdapter
            End Get
            Set
                Me._lINHA_MAQUINASTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property OptimizacoesTableAdapter() As OptimizacoesTableAdapter
            Get
                Return Me._optimizacoesTableAdapter
            End Get
            Set
                Me._optimizacoesTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property WasteTableAdapter() As WasteTableAdapter
            Get
                Return Me._wasteTableAdapter
            End Get
            Set
                Me._wasteTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property SheetInfoTableAdapter() As SheetInfoTableAdapter
            Get
                Return Me._sheetInfoTableAdapter
            End Get
            Set
                Me._sheetInfoTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CutTableAdapter() As CutTableAdapter
            Get
                Return Me._cutTableAdapter
            End Get
            Set
                Me._cutTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PieceTableAdapter() As PieceTableAdapter
            Get
                Return Me._pieceTableAdapter
            End Get
            Set
                Me._pieceTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property AGRAVAMENTOS_LINHATableAdapter() As AGRAVAMENTOS_LINHATableAdapter
            Get
                Return Me._aGRAVAMENTOS_LINHATableAdapter
            End Get
            Set
                Me._aGRAVAMENTOS_LINHATableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property GRUPOS_TRABALHOSTableAdapter() As GRUPOS_TRABALHOSTableAdapter
            Get
                Return Me._gRUPOS_TRABALHOSTableAdapter
            End Get
            Set
                Me._gRUPOS_TRABALHOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property EMPRESATableAdapter() As EMPRESATableAdapter
            Get
                Return Me._eMPRESATableAdapter
            End Get
            Set
                Me._eMPRESATableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property EMPRESA1TableAdapter() As EMPRESA1TableAdapter
            Get
                Return Me._eMPRESA1TableAdapter
            End Get
            Set
                Me._eMPRESA1TableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CONTAS_SNCTableAdapter() As CONTAS_SNCTableAdapter
            Get
                Return Me._cONTAS_SNCTableAdapter
            End Get
            Set
                Me._cONTAS_SNCTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TBPRECOS_CBTableAdapter() As TBPRECOS_CBTableAdapter
            Get
                Return Me._tBPRECOS_CBTableAdapter
            End Get
            Set
                Me._tBPRECOS_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TBPRECOS_LNTableAdapter() As TBPRECOS_LNTableAdapter
            Get
                Return Me._tBPRECOS_LNTableAdapter
            End Get
            Set
                Me._tBPRECOS_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PAGAMENTO_AUTO_FORN_CBTableAdapter() As PAGAMENTO_AUTO_FORN_CBTableAdapter
            Get
                Return Me._pAGAMENTO_AUTO_FORN_CBTableAdapter
            End Get
            Set
                Me._pAGAMENTO_AUTO_FORN_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PAGAMENTO_AUTO_FORN_LNTableAdapter() As PAGAMENTO_AUTO_FORN_LNTableAdapter
            Get
                Return Me._pAGAMENTO_AUTO_FORN_LNTableAdapter
            End Get
            Set
                Me._pAGAMENTO_AUTO_FORN_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PAGAMENTO_AUTO_CLI_CBTableAdapter() As PAGAMENTO_AUTO_CLI_CBTableAdapter
            Get
                Return Me._pAGAMENTO_AUTO_CLI_CBTableAdapter
            End Get
            Set
                Me._pAGAMENTO_AUTO_CLI_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PAGAMENTO_AUTO_CLI_LNTableAdapter() As PAGAMENTO_AUTO_CLI_LNTableAdapter
            Get
                Return Me._pAGAMENTO_AUTO_CLI_LNTableAdapter
            End Get
            Set
                Me._pAGAMENTO_AUTO_CLI_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property LOTES_TEMP_CBTableAdapter() As LOTES_TEMP_CBTableAdapter
            Get
                Return Me._lOTES_TEMP_CBTableAdapter
            End Get
            Set
                Me._lOTES_TEMP_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property LOTES_TEMP_LNTableAdapter() As LOTES_TEMP_LNTableAdapter
            Get
                Return Me._lOTES_TEMP_LNTableAdapter
            End Get
            Set
                Me._lOTES_TEMP_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property SUB_MOLDESTableAdapter() As SUB_MOLDESTableAdapter
            Get
                Return Me._sUB_MOLDESTableAdapter
            End Get
            Set
                Me._sUB_MOLDESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property Lotes_Tempera_CBTableAdapter() As Lotes_Tempera_CBTableAdapter
            Get
                Return Me._lotes_Tempera_CBTableAdapter
            End Get
            Set
                Me._lotes_Tempera_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property Lotes_Tempera_LNTableAdapter() As Lotes_Tempera_LNTableAdapter
            Get
                Return Me._lotes_Tempera_LNTableAdapter
            End Get
            Set
                Me._lotes_Tempera_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOCFINAL_CBTableAdapter() As DOCFINAL_CBTableAdapter
            Get
                Return Me._dOCFINAL_CBTableAdapter
            End Get
            Set
                Me._dOCFINAL_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOCFINAL_LNTableAdapter() As DOCFINAL_LNTableAdapter
            Get
                Return Me._dOCFINAL_LNTableAdapter
            End Get
            Set
                Me._dOCFINAL_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DESCONTOS_CLIENTES_WORKSTableAdapter() As DESCONTOS_CLIENTES_WORKSTableAdapter
            Get
                Return Me._dESCONTOS_CLIENTES_WORKSTableAdapter
            End Get
            Set
                Me._dESCONTOS_CLIENTES_WORKSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property ModulosTableAdapter() As ModulosTableAdapter
            Get
                Return Me._modulosTableAdapter
            End Get
            Set
                Me._modulosTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PAGAMENTOS_COMISSOES_CBTableAdapter() As PAGAMENTOS_COMISSOES_CBTableAdapter
            Get
                Return Me._pAGAMENTOS_COMISSOES_CBTableAdapter
            End Get
            Set
                Me._pAGAMENTOS_COMISSOES_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property PAGAMENTOS_COMISSOES_LNTableAdapter() As PAGAMENTOS_COMISSOES_LNTableAdapter
            Get
                Return Me._pAGAMENTOS_COMISSOES_LNTableAdapter
            End Get
            Set
                Me._pAGAMENTOS_COMISSOES_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property ISENCOES_IVATableAdapter() As ISENCOES_IVATableAdapter
            Get
                Return Me._iSENCOES_IVATableAdapter
            End Get
            Set
                Me._iSENCOES_IVATableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TIPOS_PRODUTOSTableAdapter() As TIPOS_PRODUTOSTableAdapter
            Get
                Return Me._tIPOS_PRODUTOSTableAdapter
            End Get
            Set
                Me._tIPOS_PRODUTOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TIPOS_DESPESASTableAdapter() As TIPOS_DESPESASTableAdapter
            Get
                Return Me._tIPOS_DESPESASTableAdapter
            End Get
            Set
                Me._tIPOS_DESPESASTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property SERIES_DOCTableAdapter() As SERIES_DOCTableAdapter
            Get
                Return Me._sERIES_DOCTableAdapter
            End Get
            Set
                Me._sERIES_DOCTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property ESTORCAMENTOSTableAdapter() As ESTORCAMENTOSTableAdapter
            Get
                Return Me._eSTORCAMENTOSTableAdapter
            End Get
            Set
                Me._eSTORCAMENTOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CONTACTOSTableAdapter() As CONTACTOSTableAdapter
            Get
                Return Me._cONTACTOSTableAdapter
            End Get
            Set
                Me._cONTACTOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property BANCOSTableAdapter() As BANCOSTableAdapter
            Get
                Return Me._bANCOSTableAdapter
            End Get
            Set
                Me._bANCOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TALAO_DEPOSITO_CBTableAdapter() As TALAO_DEPOSITO_CBTableAdapter
            Get
                Return Me._tALAO_DEPOSITO_CBTableAdapter
            End Get
            Set
                Me._tALAO_DEPOSITO_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property TALAO_DEPOSITO_LNTableAdapter() As TALAO_DEPOSITO_LNTableAdapter
            Get
                Return Me._tALAO_DEPOSITO_LNTableAdapter
            End Get
            Set
                Me._tALAO_DEPOSITO_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property LETRAS_CBTableAdapter() As LETRAS_CBTableAdapter
            Get
                Return Me._lETRAS_CBTableAdapter
            End Get
            Set
                Me._lETRAS_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property LETRAS_LNTableAdapter() As LETRAS_LNTableAdapter
            Get
                Return Me._lETRAS_LNTableAdapter
            End Get
            Set
                Me._lETRAS_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property LETRAS_FOR_CBTableAdapter() As LETRAS_FOR_CBTableAdapter
            Get
                Return Me._lETRAS_FOR_CBTableAdapter
            End Get
            Set
                Me._lETRAS_FOR_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property LETRAS_FOR_LNTableAdapter() As LETRAS_FOR_LNTableAdapter
            Get
                Return Me._lETRAS_FOR_LNTableAdapter
            End Get
            Set
                Me._lETRAS_FOR_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property STOCKLOTESTableAdapter() As STOCKLOTESTableAdapter
            Get
                Return Me._sTOCKLOTESTableAdapter
            End Get
            Set
                Me._sTOCKLOTESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CENTROSCUSTOSTableAdapter() As CENTROSCUSTOSTableAdapter
            Get
                Return Me._cENTROSCUSTOSTableAdapter
            End Get
            Set
                Me._cENTROSCUSTOSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter() As CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter
            Get
                Return Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter
            End Get
            Set
                Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter() As CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter
            Get
                Return Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter
            End Get
            Set
                Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property RINCAO_VD_DOCUMENTOTableAdapter() As RINCAO_VD_DOCUMENTOTableAdapter
            Get
                Return Me._rINCAO_VD_DOCUMENTOTableAdapter
            End Get
            Set
                Me._rINCAO_VD_DOCUMENTOTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property NEW_TRANSFORM_CBTableAdapter() As NEW_TRANSFORM_CBTableAdapter
            Get
                Return Me._nEW_TRANSFORM_CBTableAdapter
            End Get
            Set
                Me._nEW_TRANSFORM_CBTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property NEW_TRANSFORM_LNTableAdapter() As NEW_TRANSFORM_LNTableAdapter
            Get
                Return Me._nEW_TRANSFORM_LNTableAdapter
            End Get
            Set
                Me._nEW_TRANSFORM_LNTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' The forms' designers also hand the manager an ON_USERSTableAdapter: the ON_USERS2 adapter
        ''' under its older name, kept here as the same adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Property ON_USERSTableAdapter() As ON_USERS2TableAdapter
            Get
                Return Me._oN_USERS2TableAdapter
            End Get
            Set
                Me._oN_USERS2TableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Function UpdateUpdatedRows(ByVal dataSet As BrirobexDataset, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow), ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._cOND_PAGAMENTOTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.COND_PAGAMENTO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cOND_PAGAMENTOTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pAISESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PAISES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pAISESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tIPOS_IVATableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TIPOS_IVA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tIPOS_IVATableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tIPO_MOEDATableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TIPO_MOEDA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tIPO_MOEDATableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tIPO_RAPPELTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TIPO_RAPPEL.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tIPO_RAPPELTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._zONASTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.ZONAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._zONASTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cLIENTESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CLIENTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cLIENTESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._fORNECEDORESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.FORNECEDORES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._fORNECEDORESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._gRUPOS_CLIENTESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.GRUPOS_CLIENTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._gRUPOS_CLIENTESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tIPOS_CLIENTETableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TIPOS_CLIENTE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tIPOS_CLIENTETableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tIPOS_DESCONTOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TIPOS_DESCONTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tIPOS_DESCONTOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._vIATURASTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.VIATURAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._vIATURASTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dEPARTAMENTOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DEPARTAMENTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dEPARTAMENTOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._fUNCIONARIOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.FUNCIONARIOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._fUNCIONARIOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._oN_USERS2TableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.ON_USERS2.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._oN_USERS2TableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._aRMAZENSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.ARMAZENS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._aRMAZENSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cAVALETESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CAVALETES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cAVALETESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cORESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CORES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cORESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._uMEDIDATableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.UMEDIDA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._uMEDIDATableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cATEGORIASTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CATEGORIAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cATEGORIASTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._mODO_CALCULOTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.MODO_CALCULO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._mODO_CALCULOTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pRODUTOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PRODUTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pRODUTOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._aGDIMENSIONAISTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.AGDIMENSIONAIS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._aGDIMENSIONAISTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._aGFORMASTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.AGFORMAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._aGFORMASTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tIPOS_TRANSFORMTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TIPOS_TRANSFORM.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tIPOS_TRANSFORMTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tRANSFORM_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TRANSFORM_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tRANSFORM_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tRANSFORM_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TRANSFORM_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tRANSFORM_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._aBRVDOCSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.ABRVDOCS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._aBRVDOCSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lOTES_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.LOTES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lOTES_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lOTES_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.LOTES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lOTES_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dELETEPASSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DELETEPASS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dELETEPASSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cAPACIDADES_PRODTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CAPACIDADES_PROD.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cAPACIDADES_PRODTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cONFIGURACOESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CONFIGURACOES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cONFIGURACOESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pRODUTOS_FORNECEDORESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PRODUTOS_FORNECEDORES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pRODUTOS_FORNECEDORESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._rECIBOS_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._rECIBOS_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._rECIBOS_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._rECIBOS_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._rECIBOS_FOR_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_FOR_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._rECIBOS_FOR_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._rECIBOS_FOR_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_FOR_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._rECIBOS_FOR_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._oBRASTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.OBRAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._oBRASTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pRODUTOS_CLIENTESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PRODUTOS_CLIENTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pRODUTOS_CLIENTESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._mOLDES_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.MOLDES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._mOLDES_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._mOLDES_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.MOLDES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._mOLDES_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tIPOS_DOCUMENTOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TIPOS_DOCUMENTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tIPOS_DOCUMENTOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tBPRECOS_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TBPRECOS_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tBPRECOS_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._nEW_TRANSFORM_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.NEW_TRANSFORM_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._nEW_TRANSFORM_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_BTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_B.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_BTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pERFIL_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PERFIL_VD_DOCUMENTO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pERFIL_VD_DOCUMENTOTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_LN_2TableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_LN_2.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_LN_2TableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_LN_3TableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_LN_3.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_LN_3TableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tABELA_MOLDES_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TABELA_MOLDES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tABELA_MOLDES_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tABELA_MOLDES_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TABELA_MOLDES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tABELA_MOLDES_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sMSSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.SMSS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sMSSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._fABRICANTES_MAQUINASTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.FABRICANTES_MAQUINAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._fABRICANTES_MAQUINASTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._mAQUINASTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.MAQUINAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._mAQUINASTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lINHA_MAQUINASTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.LINHA_MAQUINAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lINHA_MAQUINASTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._optimizacoesTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Optimizacoes.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._optimizacoesTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sheetInfoTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.SheetInfo.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sheetInfoTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._wasteTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Waste.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._wasteTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cutTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Cut.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cutTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pieceTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Piece.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pieceTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._aGRAVAMENTOS_LINHATableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.AGRAVAMENTOS_LINHA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._aGRAVAMENTOS_LINHATableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._gRUPOS_TRABALHOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.GRUPOS_TRABALHOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._gRUPOS_TRABALHOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._eMPRESATableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.EMPRESA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._eMPRESATableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._eMPRESA1TableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.EMPRESA1.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._eMPRESA1TableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cONTAS_SNCTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CONTAS_SNC.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cONTAS_SNCTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tBPRECOS_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TBPRECOS_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tBPRECOS_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_FORN_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_FORN_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_FORN_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_FORN_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_CLI_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_CLI_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_CLI_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_CLI_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lOTES_TEMP_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.LOTES_TEMP_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lOTES_TEMP_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lOTES_TEMP_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.LOTES_TEMP_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lOTES_TEMP_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sUB_MOLDESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.SUB_MOLDES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sUB_MOLDESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lotes_Tempera_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Lotes_Tempera_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lotes_Tempera_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lotes_Tempera_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Lotes_Tempera_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lotes_Tempera_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOCFINAL_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOCFINAL_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOCFINAL_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOCFINAL_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOCFINAL_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOCFINAL_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dESCONTOS_CLIENTES_WORKSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DESCONTOS_CLIENTES_WORKS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._modulosTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.Modulos.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._modulosTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pAGAMENTOS_COMISSOES_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTOS_COMISSOES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._pAGAMENTOS_COMISSOES_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTOS_COMISSOES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._iSENCOES_IVATableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.ISENCOES_IVA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._iSENCOES_IVATableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tIPOS_PRODUTOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TIPOS_PRODUTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tIPOS_PRODUTOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tIPOS_DESPESASTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TIPOS_DESPESAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tIPOS_DESPESASTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sERIES_DOCTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.SERIES_DOC.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sERIES_DOCTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._eSTORCAMENTOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.ESTORCAMENTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._eSTORCAMENTOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cONTACTOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CONTACTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cONTACTOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._bANCOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.BANCOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._bANCOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tALAO_DEPOSITO_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TALAO_DEPOSITO_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tALAO_DEPOSITO_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._tALAO_DEPOSITO_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.TALAO_DEPOSITO_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._tALAO_DEPOSITO_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lETRAS_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.LETRAS_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lETRAS_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lETRAS_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.LETRAS_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lETRAS_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lETRAS_FOR_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.LETRAS_FOR_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lETRAS_FOR_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._lETRAS_FOR_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.LETRAS_FOR_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._lETRAS_FOR_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sTOCKLOTESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.STOCKLOTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sTOCKLOTESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cENTROSCUSTOSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CENTROSCUSTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cENTROSCUSTOSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CODIGOS_EXTERNOS_CLIENTE_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.CODIGOS_EXTERNOS_CLIENTE_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._rINCAO_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.RINCAO_VD_DOCUMENTO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._rINCAO_VD_DOCUMENTOTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._nEW_TRANSFORM_LNTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.NEW_TRANSFORM_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._nEW_TRANSFORM_LNTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            Return result
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Function UpdateInsertedRows(ByVal dataSet As BrirobexDataset, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._cOND_PAGAMENTOTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.COND_PAGAMENTO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cOND_PAGAMENTOTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pAISESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PAISES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pAISESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tIPOS_IVATableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TIPOS_IVA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tIPOS_IVATableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tIPO_MOEDATableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TIPO_MOEDA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tIPO_MOEDATableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tIPO_RAPPELTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TIPO_RAPPEL.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tIPO_RAPPELTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._zONASTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.ZONAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._zONASTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cLIENTESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CLIENTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cLIENTESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._fORNECEDORESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.FORNECEDORES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._fORNECEDORESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._gRUPOS_CLIENTESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.GRUPOS_CLIENTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._gRUPOS_CLIENTESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tIPOS_CLIENTETableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TIPOS_CLIENTE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tIPOS_CLIENTETableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tIPOS_DESCONTOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TIPOS_DESCONTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tIPOS_DESCONTOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._vIATURASTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.VIATURAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._vIATURASTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dEPARTAMENTOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DEPARTAMENTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dEPARTAMENTOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._fUNCIONARIOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.FUNCIONARIOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._fUNCIONARIOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._oN_USERS2TableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.ON_USERS2.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._oN_USERS2TableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._aRMAZENSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.ARMAZENS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._aRMAZENSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cAVALETESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CAVALETES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cAVALETESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cORESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CORES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cORESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._uMEDIDATableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.UMEDIDA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._uMEDIDATableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cATEGORIASTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CATEGORIAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cATEGORIASTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._mODO_CALCULOTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.MODO_CALCULO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._mODO_CALCULOTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pRODUTOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PRODUTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pRODUTOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._aGDIMENSIONAISTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.AGDIMENSIONAIS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._aGDIMENSIONAISTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._aGFORMASTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.AGFORMAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._aGFORMASTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tIPOS_TRANSFORMTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TIPOS_TRANSFORM.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tIPOS_TRANSFORMTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tRANSFORM_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TRANSFORM_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tRANSFORM_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tRANSFORM_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TRANSFORM_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tRANSFORM_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._aBRVDOCSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.ABRVDOCS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._aBRVDOCSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lOTES_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.LOTES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lOTES_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lOTES_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.LOTES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lOTES_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dELETEPASSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DELETEPASS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dELETEPASSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cAPACIDADES_PRODTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CAPACIDADES_PROD.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cAPACIDADES_PRODTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cONFIGURACOESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CONFIGURACOES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cONFIGURACOESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pRODUTOS_FORNECEDORESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PRODUTOS_FORNECEDORES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pRODUTOS_FORNECEDORESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._rECIBOS_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._rECIBOS_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._rECIBOS_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._rECIBOS_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._rECIBOS_FOR_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_FOR_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._rECIBOS_FOR_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._rECIBOS_FOR_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_FOR_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._rECIBOS_FOR_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._oBRASTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.OBRAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._oBRASTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pRODUTOS_CLIENTESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PRODUTOS_CLIENTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pRODUTOS_CLIENTESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._mOLDES_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.MOLDES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._mOLDES_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._mOLDES_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.MOLDES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._mOLDES_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tIPOS_DOCUMENTOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TIPOS_DOCUMENTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tIPOS_DOCUMENTOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tBPRECOS_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TBPRECOS_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tBPRECOS_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._nEW_TRANSFORM_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.NEW_TRANSFORM_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._nEW_TRANSFORM_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_BTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_B.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_BTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pERFIL_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PERFIL_VD_DOCUMENTO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pERFIL_VD_DOCUMENTOTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_LN_2TableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_LN_2.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_LN_2TableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_LN_3TableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_LN_3.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_LN_3TableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tABELA_MOLDES_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TABELA_MOLDES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tABELA_MOLDES_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tABELA_MOLDES_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TABELA_MOLDES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tABELA_MOLDES_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sMSSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.SMSS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sMSSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._fABRICANTES_MAQUINASTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.FABRICANTES_MAQUINAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._fABRICANTES_MAQUINASTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._mAQUINASTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.MAQUINAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._mAQUINASTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lINHA_MAQUINASTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.LINHA_MAQUINAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lINHA_MAQUINASTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._optimizacoesTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Optimizacoes.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._optimizacoesTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sheetInfoTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.SheetInfo.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sheetInfoTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._wasteTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Waste.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._wasteTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cutTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Cut.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cutTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pieceTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Piece.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pieceTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._aGRAVAMENTOS_LINHATableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.AGRAVAMENTOS_LINHA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._aGRAVAMENTOS_LINHATableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._gRUPOS_TRABALHOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.GRUPOS_TRABALHOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._gRUPOS_TRABALHOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._eMPRESATableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.EMPRESA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._eMPRESATableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._eMPRESA1TableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.EMPRESA1.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._eMPRESA1TableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cONTAS_SNCTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CONTAS_SNC.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cONTAS_SNCTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tBPRECOS_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TBPRECOS_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tBPRECOS_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_FORN_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_FORN_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_FORN_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_FORN_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_CLI_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_CLI_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_CLI_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_CLI_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lOTES_TEMP_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.LOTES_TEMP_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lOTES_TEMP_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lOTES_TEMP_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.LOTES_TEMP_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lOTES_TEMP_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sUB_MOLDESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.SUB_MOLDES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sUB_MOLDESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lotes_Tempera_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Lotes_Tempera_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lotes_Tempera_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lotes_Tempera_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Lotes_Tempera_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lotes_Tempera_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOCFINAL_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOCFINAL_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOCFINAL_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOCFINAL_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOCFINAL_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOCFINAL_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dESCONTOS_CLIENTES_WORKSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DESCONTOS_CLIENTES_WORKS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._modulosTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.Modulos.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._modulosTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pAGAMENTOS_COMISSOES_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTOS_COMISSOES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._pAGAMENTOS_COMISSOES_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTOS_COMISSOES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._iSENCOES_IVATableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.ISENCOES_IVA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._iSENCOES_IVATableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tIPOS_PRODUTOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TIPOS_PRODUTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tIPOS_PRODUTOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tIPOS_DESPESASTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TIPOS_DESPESAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tIPOS_DESPESASTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sERIES_DOCTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.SERIES_DOC.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sERIES_DOCTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._eSTORCAMENTOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.ESTORCAMENTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._eSTORCAMENTOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cONTACTOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CONTACTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cONTACTOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._bANCOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.BANCOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._bANCOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tALAO_DEPOSITO_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TALAO_DEPOSITO_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tALAO_DEPOSITO_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._tALAO_DEPOSITO_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.TALAO_DEPOSITO_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._tALAO_DEPOSITO_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lETRAS_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.LETRAS_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lETRAS_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lETRAS_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.LETRAS_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lETRAS_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lETRAS_FOR_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.LETRAS_FOR_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lETRAS_FOR_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._lETRAS_FOR_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.LETRAS_FOR_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._lETRAS_FOR_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sTOCKLOTESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.STOCKLOTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sTOCKLOTESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cENTROSCUSTOSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CENTROSCUSTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cENTROSCUSTOSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CODIGOS_EXTERNOS_CLIENTE_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.CODIGOS_EXTERNOS_CLIENTE_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._rINCAO_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.RINCAO_VD_DOCUMENTO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._rINCAO_VD_DOCUMENTOTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._nEW_TRANSFORM_LNTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.NEW_TRANSFORM_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._nEW_TRANSFORM_LNTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            Return result
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Function UpdateDeletedRows(ByVal dataSet As BrirobexDataset, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._nEW_TRANSFORM_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.NEW_TRANSFORM_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._nEW_TRANSFORM_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._rINCAO_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.RINCAO_VD_DOCUMENTO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._rINCAO_VD_DOCUMENTOTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CODIGOS_EXTERNOS_CLIENTE_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CODIGOS_EXTERNOS_CLIENTE_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cENTROSCUSTOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CENTROSCUSTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cENTROSCUSTOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sTOCKLOTESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.STOCKLOTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sTOCKLOTESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lETRAS_FOR_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.LETRAS_FOR_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lETRAS_FOR_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lETRAS_FOR_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.LETRAS_FOR_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lETRAS_FOR_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lETRAS_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.LETRAS_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lETRAS_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lETRAS_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.LETRAS_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lETRAS_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tALAO_DEPOSITO_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TALAO_DEPOSITO_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tALAO_DEPOSITO_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tALAO_DEPOSITO_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TALAO_DEPOSITO_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tALAO_DEPOSITO_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._bANCOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.BANCOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._bANCOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cONTACTOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CONTACTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cONTACTOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._eSTORCAMENTOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.ESTORCAMENTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._eSTORCAMENTOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sERIES_DOCTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.SERIES_DOC.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sERIES_DOCTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tIPOS_DESPESASTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TIPOS_DESPESAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tIPOS_DESPESASTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tIPOS_PRODUTOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TIPOS_PRODUTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tIPOS_PRODUTOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._iSENCOES_IVATableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.ISENCOES_IVA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._iSENCOES_IVATableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pAGAMENTOS_COMISSOES_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTOS_COMISSOES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pAGAMENTOS_COMISSOES_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTOS_COMISSOES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._modulosTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Modulos.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._modulosTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dESCONTOS_CLIENTES_WORKSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DESCONTOS_CLIENTES_WORKS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOCFINAL_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOCFINAL_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOCFINAL_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOCFINAL_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOCFINAL_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOCFINAL_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lotes_Tempera_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Lotes_Tempera_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lotes_Tempera_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lotes_Tempera_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Lotes_Tempera_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lotes_Tempera_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sUB_MOLDESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.SUB_MOLDES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sUB_MOLDESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lOTES_TEMP_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.LOTES_TEMP_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lOTES_TEMP_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lOTES_TEMP_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.LOTES_TEMP_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lOTES_TEMP_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_CLI_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_CLI_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_CLI_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_CLI_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_FORN_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_FORN_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pAGAMENTO_AUTO_FORN_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PAGAMENTO_AUTO_FORN_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tBPRECOS_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TBPRECOS_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tBPRECOS_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cONTAS_SNCTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CONTAS_SNC.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cONTAS_SNCTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._eMPRESA1TableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.EMPRESA1.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._eMPRESA1TableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._eMPRESATableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.EMPRESA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._eMPRESATableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._gRUPOS_TRABALHOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.GRUPOS_TRABALHOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._gRUPOS_TRABALHOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._aGRAVAMENTOS_LINHATableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.AGRAVAMENTOS_LINHA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._aGRAVAMENTOS_LINHATableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pieceTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Piece.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pieceTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cutTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Cut.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cutTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._wasteTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Waste.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._wasteTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sheetInfoTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.SheetInfo.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sheetInfoTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._optimizacoesTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.Optimizacoes.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._optimizacoesTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lINHA_MAQUINASTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.LINHA_MAQUINAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lINHA_MAQUINASTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._mAQUINASTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.MAQUINAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._mAQUINASTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._fABRICANTES_MAQUINASTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.FABRICANTES_MAQUINAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._fABRICANTES_MAQUINASTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sMSSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.SMSS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sMSSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tABELA_MOLDES_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TABELA_MOLDES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tABELA_MOLDES_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tABELA_MOLDES_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TABELA_MOLDES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tABELA_MOLDES_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_LN_3TableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_LN_3.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_LN_3TableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_LN_2TableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_LN_2.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_LN_2TableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pERFIL_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PERFIL_VD_DOCUMENTO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pERFIL_VD_DOCUMENTOTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_BTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_B.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_BTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._nEW_TRANSFORM_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.NEW_TRANSFORM_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._nEW_TRANSFORM_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tBPRECOS_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TBPRECOS_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tBPRECOS_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_WORK_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_WORK_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_WORK_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOCUMENTO_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOCUMENTO_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOCUMENTO_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tIPOS_DOCUMENTOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TIPOS_DOCUMENTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tIPOS_DOCUMENTOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._mOLDES_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.MOLDES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._mOLDES_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._mOLDES_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.MOLDES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._mOLDES_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pRODUTOS_CLIENTESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PRODUTOS_CLIENTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pRODUTOS_CLIENTESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._oBRASTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.OBRAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._oBRASTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._rECIBOS_FOR_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_FOR_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._rECIBOS_FOR_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._rECIBOS_FOR_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_FOR_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._rECIBOS_FOR_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._rECIBOS_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._rECIBOS_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._rECIBOS_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.RECIBOS_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._rECIBOS_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pRODUTOS_FORNECEDORESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PRODUTOS_FORNECEDORES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pRODUTOS_FORNECEDORESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cONFIGURACOESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CONFIGURACOES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cONFIGURACOESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cAPACIDADES_PRODTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CAPACIDADES_PROD.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cAPACIDADES_PRODTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dELETEPASSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DELETEPASS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dELETEPASSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lOTES_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.LOTES_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lOTES_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._lOTES_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.LOTES_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._lOTES_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._aBRVDOCSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.ABRVDOCS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._aBRVDOCSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tRANSFORM_LNTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TRANSFORM_LN.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tRANSFORM_LNTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tRANSFORM_CBTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TRANSFORM_CB.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tRANSFORM_CBTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tIPOS_TRANSFORMTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TIPOS_TRANSFORM.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tIPOS_TRANSFORMTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._aGFORMASTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.AGFORMAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._aGFORMASTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._aGDIMENSIONAISTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.AGDIMENSIONAIS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._aGDIMENSIONAISTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pRODUTOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PRODUTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pRODUTOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._mODO_CALCULOTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.MODO_CALCULO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._mODO_CALCULOTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cATEGORIASTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CATEGORIAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cATEGORIASTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._uMEDIDATableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.UMEDIDA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._uMEDIDATableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cORESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CORES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cORESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cAVALETESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CAVALETES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cAVALETESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._aRMAZENSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.ARMAZENS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._aRMAZENSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._oN_USERS2TableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.ON_USERS2.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._oN_USERS2TableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._fUNCIONARIOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.FUNCIONARIOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._fUNCIONARIOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dEPARTAMENTOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DEPARTAMENTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dEPARTAMENTOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._vIATURASTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.VIATURAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._vIATURASTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tIPOS_DESCONTOSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TIPOS_DESCONTOS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tIPOS_DESCONTOSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tIPOS_CLIENTETableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TIPOS_CLIENTE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tIPOS_CLIENTETableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._gRUPOS_CLIENTESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.GRUPOS_CLIENTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._gRUPOS_CLIENTESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._fORNECEDORESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.FORNECEDORES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._fORNECEDORESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cLIENTESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.CLIENTES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cLIENTESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._zONASTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.ZONAS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._zONASTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tIPO_RAPPELTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TIPO_RAPPEL.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tIPO_RAPPELTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tIPO_MOEDATableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TIPO_MOEDA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tIPO_MOEDATableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._tIPOS_IVATableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.TIPOS_IVA.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._tIPOS_IVATableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._pAISESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.PAISES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._pAISESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._cOND_PAGAMENTOTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.COND_PAGAMENTO.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._cOND_PAGAMENTOTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            Return result
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Function GetRealUpdatedRows(ByVal updatedRows() As Global.System.Data.DataRow, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Global.System.Data.DataRow()
            If ((updatedRows Is Nothing)  _
                        OrElse (updatedRows.Length < 1)) Then
                Return updatedRows
            End If
            If ((allAddedRows Is Nothing)  _
                        OrElse (allAddedRows.Count < 1)) Then
                Return updatedRows
            End If
            Dim realUpdatedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim i As Integer = 0
            Do While (i < updatedRows.Length)
                Dim row As Global.System.Data.DataRow = updatedRows(i)
                If (allAddedRows.Contains(row) = false) Then
                    realUpdatedRows.Add(row)
                End If
                i = (i + 1)
            Loop
            Return realUpdatedRows.ToArray
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overridable Function UpdateAll(ByVal dataSet As BrirobexDataset) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            If ((Not (Me._cLIENTESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cLIENTESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._fORNECEDORESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._fORNECEDORESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._gRUPOS_CLIENTESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._gRUPOS_CLIENTESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tIPO_MOEDATableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tIPO_MOEDATableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tIPO_RAPPELTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tIPO_RAPPELTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tIPOS_CLIENTETableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tIPOS_CLIENTETableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tIPOS_DESCONTOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tIPOS_DESCONTOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tIPOS_IVATableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tIPOS_IVATableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._vIATURASTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._vIATURASTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._zONASTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._zONASTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAISESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAISESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dEPARTAMENTOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dEPARTAMENTOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._fUNCIONARIOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._fUNCIONARIOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cOND_PAGAMENTOTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cOND_PAGAMENTOTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._oN_USERS2TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._oN_USERS2TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._aRMAZENSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._aRMAZENSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cAVALETESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cAVALETESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cORESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cORESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._uMEDIDATableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._uMEDIDATableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pRODUTOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pRODUTOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._mODO_CALCULOTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._mODO_CALCULOTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._aGDIMENSIONAISTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._aGDIMENSIONAISTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._aGFORMASTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._aGFORMASTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tRANSFORM_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tRANSFORM_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tRANSFORM_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tRANSFORM_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tIPOS_TRANSFORMTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tIPOS_TRANSFORMTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cATEGORIASTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cATEGORIASTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._aBRVDOCSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._aBRVDOCSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lOTES_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lOTES_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lOTES_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lOTES_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dELETEPASSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dELETEPASSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cAPACIDADES_PRODTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cAPACIDADES_PRODTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cONFIGURACOESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cONFIGURACOESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pRODUTOS_FORNECEDORESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pRODUTOS_FORNECEDORESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._rECIBOS_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._rECIBOS_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._rECIBOS_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._rECIBOS_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._rECIBOS_FOR_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._rECIBOS_FOR_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._rECIBOS_FOR_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._rECIBOS_FOR_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._oBRASTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._oBRASTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pRODUTOS_CLIENTESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pRODUTOS_CLIENTESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._mOLDES_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._mOLDES_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._mOLDES_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._mOLDES_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dOCUMENTO_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dOCUMENTO_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dOCUMENTO_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dOCUMENTO_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dOCUMENTO_WORK_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dOCUMENTO_WORK_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dOCUMENTO_WORK_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dOCUMENTO_WORK_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dOCUMENTO_BTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dOCUMENTO_BTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tIPOS_DOCUMENTOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tIPOS_DOCUMENTOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pERFIL_VD_DOCUMENTOTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pERFIL_VD_DOCUMENTOTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dOCUMENTO_WORK_LN_2TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dOCUMENTO_WORK_LN_2TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dOCUMENTO_WORK_LN_3TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dOCUMENTO_WORK_LN_3TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tABELA_MOLDES_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tABELA_MOLDES_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tABELA_MOLDES_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tABELA_MOLDES_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._sMSSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sMSSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._fABRICANTES_MAQUINASTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._fABRICANTES_MAQUINASTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._mAQUINASTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._mAQUINASTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lINHA_MAQUINASTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lINHA_MAQUINASTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._optimizacoesTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._optimizacoesTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._wasteTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._wasteTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._sheetInfoTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sheetInfoTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cutTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cutTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pieceTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pieceTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._aGRAVAMENTOS_LINHATableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._aGRAVAMENTOS_LINHATableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._gRUPOS_TRABALHOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._gRUPOS_TRABALHOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._eMPRESATableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._eMPRESATableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._eMPRESA1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._eMPRESA1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cONTAS_SNCTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cONTAS_SNCTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tBPRECOS_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tBPRECOS_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tBPRECOS_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tBPRECOS_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAGAMENTO_AUTO_FORN_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAGAMENTO_AUTO_FORN_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAGAMENTO_AUTO_CLI_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAGAMENTO_AUTO_CLI_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lOTES_TEMP_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lOTES_TEMP_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lOTES_TEMP_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lOTES_TEMP_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._sUB_MOLDESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sUB_MOLDESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lotes_Tempera_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lotes_Tempera_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lotes_Tempera_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lotes_Tempera_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dOCFINAL_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dOCFINAL_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dOCFINAL_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dOCFINAL_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._dESCONTOS_CLIENTES_WORKSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._modulosTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._modulosTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAGAMENTOS_COMISSOES_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAGAMENTOS_COMISSOES_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._iSENCOES_IVATableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._iSENCOES_IVATableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tIPOS_PRODUTOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tIPOS_PRODUTOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tIPOS_DESPESASTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tIPOS_DESPESASTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._sERIES_DOCTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sERIES_DOCTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._eSTORCAMENTOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._eSTORCAMENTOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cONTACTOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cONTACTOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._bANCOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bANCOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tALAO_DEPOSITO_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tALAO_DEPOSITO_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tALAO_DEPOSITO_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tALAO_DEPOSITO_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lETRAS_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lETRAS_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lETRAS_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lETRAS_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lETRAS_FOR_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lETRAS_FOR_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._lETRAS_FOR_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._lETRAS_FOR_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._sTOCKLOTESTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._sTOCKLOTESTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cENTROSCUSTOSTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cENTROSCUSTOSTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._rINCAO_VD_DOCUMENTOTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._rINCAO_VD_DOCUMENTOTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._nEW_TRANSFORM_CBTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._nEW_TRANSFORM_CBTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._nEW_TRANSFORM_LNTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._nEW_TRANSFORM_LNTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            Dim workConnection As Global.System.Data.IDbConnection = Me.Connection
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains no connection information. Set each TableAdapterMana"& _ 
                        "ger TableAdapter property to a valid TableAdapter instance.")
            End If
            Dim workConnOpened As Boolean = false
            If ((workConnection.State And Global.System.Data.ConnectionState.Broken)  _
                        = Global.System.Data.ConnectionState.Broken) Then
                workConnection.Close
            End If
            If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.IDbTransaction = workConnection.BeginTransaction
            If (workTransaction Is Nothing) Then
                Throw New Global.System.ApplicationException("The transaction cannot begin. The current data connection does not support transa"& _ 
                        "ctions or the current state is not allowing the transaction to begin.")
            End If
            Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)()
            Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection)()
            Dim result As Integer = 0
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet()
                backupDataSet.Merge(dataSet)
            End If
            Try 
                If (Not (Me._cLIENTESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cLIENTESTableAdapter, Me._cLIENTESTableAdapter.Connection)
                    Me._cLIENTESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cLIENTESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cLIENTESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cLIENTESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cLIENTESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._fORNECEDORESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._fORNECEDORESTableAdapter, Me._fORNECEDORESTableAdapter.Connection)
                    Me._fORNECEDORESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._fORNECEDORESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._fORNECEDORESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._fORNECEDORESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._fORNECEDORESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._gRUPOS_CLIENTESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._gRUPOS_CLIENTESTableAdapter, Me._gRUPOS_CLIENTESTableAdapter.Connection)
                    Me._gRUPOS_CLIENTESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._gRUPOS_CLIENTESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._gRUPOS_CLIENTESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._gRUPOS_CLIENTESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._gRUPOS_CLIENTESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tIPO_MOEDATableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tIPO_MOEDATableAdapter, Me._tIPO_MOEDATableAdapter.Connection)
                    Me._tIPO_MOEDATableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPO_MOEDATableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tIPO_MOEDATableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tIPO_MOEDATableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tIPO_MOEDATableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tIPO_RAPPELTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tIPO_RAPPELTableAdapter, Me._tIPO_RAPPELTableAdapter.Connection)
                    Me._tIPO_RAPPELTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPO_RAPPELTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tIPO_RAPPELTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tIPO_RAPPELTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tIPO_RAPPELTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tIPOS_CLIENTETableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tIPOS_CLIENTETableAdapter, Me._tIPOS_CLIENTETableAdapter.Connection)
                    Me._tIPOS_CLIENTETableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_CLIENTETableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tIPOS_CLIENTETableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tIPOS_CLIENTETableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tIPOS_CLIENTETableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tIPOS_DESCONTOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tIPOS_DESCONTOSTableAdapter, Me._tIPOS_DESCONTOSTableAdapter.Connection)
                    Me._tIPOS_DESCONTOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_DESCONTOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tIPOS_DESCONTOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tIPOS_DESCONTOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tIPOS_DESCONTOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tIPOS_IVATableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tIPOS_IVATableAdapter, Me._tIPOS_IVATableAdapter.Connection)
                    Me._tIPOS_IVATableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_IVATableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tIPOS_IVATableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tIPOS_IVATableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tIPOS_IVATableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._vIATURASTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._vIATURASTableAdapter, Me._vIATURASTableAdapter.Connection)
                    Me._vIATURASTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._vIATURASTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._vIATURASTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._vIATURASTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._vIATURASTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._zONASTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._zONASTableAdapter, Me._zONASTableAdapter.Connection)
                    Me._zONASTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._zONASTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._zONASTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._zONASTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._zONASTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAISESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAISESTableAdapter, Me._pAISESTableAdapter.Connection)
                    Me._pAISESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pAISESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pAISESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAISESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAISESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dEPARTAMENTOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dEPARTAMENTOSTableAdapter, Me._dEPARTAMENTOSTableAdapter.Connection)
                    Me._dEPARTAMENTOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dEPARTAMENTOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dEPARTAMENTOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dEPARTAMENTOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dEPARTAMENTOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._fUNCIONARIOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._fUNCIONARIOSTableAdapter, Me._fUNCIONARIOSTableAdapter.Connection)
                    Me._fUNCIONARIOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._fUNCIONARIOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._fUNCIONARIOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._fUNCIONARIOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._fUNCIONARIOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cOND_PAGAMENTOTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cOND_PAGAMENTOTableAdapter, Me._cOND_PAGAMENTOTableAdapter.Connection)
                    Me._cOND_PAGAMENTOTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cOND_PAGAMENTOTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cOND_PAGAMENTOTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cOND_PAGAMENTOTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cOND_PAGAMENTOTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._oN_USERS2TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._oN_USERS2TableAdapter, Me._oN_USERS2TableAdapter.Connection)
                    Me._oN_USERS2TableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._oN_USERS2TableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._oN_USERS2TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._oN_USERS2TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._oN_USERS2TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._aRMAZENSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._aRMAZENSTableAdapter, Me._aRMAZENSTableAdapter.Connection)
                    Me._aRMAZENSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._aRMAZENSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._aRMAZENSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._aRMAZENSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._aRMAZENSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cAVALETESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cAVALETESTableAdapter, Me._cAVALETESTableAdapter.Connection)
                    Me._cAVALETESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cAVALETESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cAVALETESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cAVALETESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cAVALETESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cORESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cORESTableAdapter, Me._cORESTableAdapter.Connection)
                    Me._cORESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cORESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cORESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cORESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cORESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._uMEDIDATableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._uMEDIDATableAdapter, Me._uMEDIDATableAdapter.Connection)
                    Me._uMEDIDATableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._uMEDIDATableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._uMEDIDATableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._uMEDIDATableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._uMEDIDATableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pRODUTOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pRODUTOSTableAdapter, Me._pRODUTOSTableAdapter.Connection)
                    Me._pRODUTOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pRODUTOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pRODUTOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pRODUTOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pRODUTOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._mODO_CALCULOTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._mODO_CALCULOTableAdapter, Me._mODO_CALCULOTableAdapter.Connection)
                    Me._mODO_CALCULOTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._mODO_CALCULOTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._mODO_CALCULOTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._mODO_CALCULOTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._mODO_CALCULOTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._aGDIMENSIONAISTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._aGDIMENSIONAISTableAdapter, Me._aGDIMENSIONAISTableAdapter.Connection)
                    Me._aGDIMENSIONAISTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._aGDIMENSIONAISTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._aGDIMENSIONAISTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._aGDIMENSIONAISTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._aGDIMENSIONAISTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._aGFORMASTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._aGFORMASTableAdapter, Me._aGFORMASTableAdapter.Connection)
                    Me._aGFORMASTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._aGFORMASTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._aGFORMASTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._aGFORMASTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._aGFORMASTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tRANSFORM_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tRANSFORM_CBTableAdapter, Me._tRANSFORM_CBTableAdapter.Connection)
                    Me._tRANSFORM_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tRANSFORM_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tRANSFORM_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tRANSFORM_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tRANSFORM_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tRANSFORM_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tRANSFORM_LNTableAdapter, Me._tRANSFORM_LNTableAdapter.Connection)
                    Me._tRANSFORM_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tRANSFORM_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tRANSFORM_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tRANSFORM_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tRANSFORM_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tIPOS_TRANSFORMTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tIPOS_TRANSFORMTableAdapter, Me._tIPOS_TRANSFORMTableAdapter.Connection)
                    Me._tIPOS_TRANSFORMTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_TRANSFORMTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tIPOS_TRANSFORMTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tIPOS_TRANSFORMTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tIPOS_TRANSFORMTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cATEGORIASTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cATEGORIASTableAdapter, Me._cATEGORIASTableAdapter.Connection)
                    Me._cATEGORIASTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cATEGORIASTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cATEGORIASTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cATEGORIASTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cATEGORIASTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._aBRVDOCSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._aBRVDOCSTableAdapter, Me._aBRVDOCSTableAdapter.Connection)
                    Me._aBRVDOCSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._aBRVDOCSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._aBRVDOCSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._aBRVDOCSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._aBRVDOCSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lOTES_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lOTES_CBTableAdapter, Me._lOTES_CBTableAdapter.Connection)
                    Me._lOTES_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lOTES_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lOTES_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lOTES_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lOTES_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lOTES_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lOTES_LNTableAdapter, Me._lOTES_LNTableAdapter.Connection)
                    Me._lOTES_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lOTES_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lOTES_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lOTES_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lOTES_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dELETEPASSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dELETEPASSTableAdapter, Me._dELETEPASSTableAdapter.Connection)
                    Me._dELETEPASSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dELETEPASSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dELETEPASSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dELETEPASSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dELETEPASSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cAPACIDADES_PRODTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cAPACIDADES_PRODTableAdapter, Me._cAPACIDADES_PRODTableAdapter.Connection)
                    Me._cAPACIDADES_PRODTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cAPACIDADES_PRODTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cAPACIDADES_PRODTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cAPACIDADES_PRODTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cAPACIDADES_PRODTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cONFIGURACOESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cONFIGURACOESTableAdapter, Me._cONFIGURACOESTableAdapter.Connection)
                    Me._cONFIGURACOESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cONFIGURACOESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cONFIGURACOESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cONFIGURACOESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cONFIGURACOESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pRODUTOS_FORNECEDORESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pRODUTOS_FORNECEDORESTableAdapter, Me._pRODUTOS_FORNECEDORESTableAdapter.Connection)
                    Me._pRODUTOS_FORNECEDORESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pRODUTOS_FORNECEDORESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pRODUTOS_FORNECEDORESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pRODUTOS_FORNECEDORESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pRODUTOS_FORNECEDORESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._rECIBOS_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._rECIBOS_CBTableAdapter, Me._rECIBOS_CBTableAdapter.Connection)
                    Me._rECIBOS_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._rECIBOS_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._rECIBOS_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._rECIBOS_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._rECIBOS_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._rECIBOS_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._rECIBOS_LNTableAdapter, Me._rECIBOS_LNTableAdapter.Connection)
                    Me._rECIBOS_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._rECIBOS_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._rECIBOS_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._rECIBOS_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._rECIBOS_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._rECIBOS_FOR_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._rECIBOS_FOR_LNTableAdapter, Me._rECIBOS_FOR_LNTableAdapter.Connection)
                    Me._rECIBOS_FOR_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._rECIBOS_FOR_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._rECIBOS_FOR_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._rECIBOS_FOR_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._rECIBOS_FOR_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._rECIBOS_FOR_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._rECIBOS_FOR_CBTableAdapter, Me._rECIBOS_FOR_CBTableAdapter.Connection)
                    Me._rECIBOS_FOR_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._rECIBOS_FOR_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._rECIBOS_FOR_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._rECIBOS_FOR_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._rECIBOS_FOR_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._oBRASTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._oBRASTableAdapter, Me._oBRASTableAdapter.Connection)
                    Me._oBRASTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._oBRASTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._oBRASTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._oBRASTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._oBRASTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pRODUTOS_CLIENTESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pRODUTOS_CLIENTESTableAdapter, Me._pRODUTOS_CLIENTESTableAdapter.Connection)
                    Me._pRODUTOS_CLIENTESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pRODUTOS_CLIENTESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pRODUTOS_CLIENTESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pRODUTOS_CLIENTESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pRODUTOS_CLIENTESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._mOLDES_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._mOLDES_CBTableAdapter, Me._mOLDES_CBTableAdapter.Connection)
                    Me._mOLDES_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._mOLDES_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._mOLDES_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._mOLDES_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._mOLDES_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._mOLDES_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._mOLDES_LNTableAdapter, Me._mOLDES_LNTableAdapter.Connection)
                    Me._mOLDES_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._mOLDES_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._mOLDES_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._mOLDES_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._mOLDES_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOCUMENTO_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOCUMENTO_CBTableAdapter, Me._dOCUMENTO_CBTableAdapter.Connection)
                    Me._dOCUMENTO_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dOCUMENTO_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOCUMENTO_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOCUMENTO_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOCUMENTO_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOCUMENTO_LNTableAdapter, Me._dOCUMENTO_LNTableAdapter.Connection)
                    Me._dOCUMENTO_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dOCUMENTO_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOCUMENTO_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOCUMENTO_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOCUMENTO_WORK_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOCUMENTO_WORK_CBTableAdapter, Me._dOCUMENTO_WORK_CBTableAdapter.Connection)
                    Me._dOCUMENTO_WORK_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_WORK_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dOCUMENTO_WORK_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOCUMENTO_WORK_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOCUMENTO_WORK_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOCUMENTO_WORK_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOCUMENTO_WORK_LNTableAdapter, Me._dOCUMENTO_WORK_LNTableAdapter.Connection)
                    Me._dOCUMENTO_WORK_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_WORK_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dOCUMENTO_WORK_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOCUMENTO_WORK_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOCUMENTO_WORK_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOCUMENTO_BTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOCUMENTO_BTableAdapter, Me._dOCUMENTO_BTableAdapter.Connection)
                    Me._dOCUMENTO_BTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_BTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dOCUMENTO_BTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOCUMENTO_BTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOCUMENTO_BTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tIPOS_DOCUMENTOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tIPOS_DOCUMENTOSTableAdapter, Me._tIPOS_DOCUMENTOSTableAdapter.Connection)
                    Me._tIPOS_DOCUMENTOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_DOCUMENTOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tIPOS_DOCUMENTOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tIPOS_DOCUMENTOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tIPOS_DOCUMENTOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pERFIL_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pERFIL_VD_DOCUMENTOTableAdapter, Me._pERFIL_VD_DOCUMENTOTableAdapter.Connection)
                    Me._pERFIL_VD_DOCUMENTOTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pERFIL_VD_DOCUMENTOTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pERFIL_VD_DOCUMENTOTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pERFIL_VD_DOCUMENTOTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pERFIL_VD_DOCUMENTOTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOCUMENTO_WORK_LN_2TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOCUMENTO_WORK_LN_2TableAdapter, Me._dOCUMENTO_WORK_LN_2TableAdapter.Connection)
                    Me._dOCUMENTO_WORK_LN_2TableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_WORK_LN_2TableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dOCUMENTO_WORK_LN_2TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOCUMENTO_WORK_LN_2TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOCUMENTO_WORK_LN_2TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOCUMENTO_WORK_LN_3TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOCUMENTO_WORK_LN_3TableAdapter, Me._dOCUMENTO_WORK_LN_3TableAdapter.Connection)
                    Me._dOCUMENTO_WORK_LN_3TableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_WORK_LN_3TableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dOCUMENTO_WORK_LN_3TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOCUMENTO_WORK_LN_3TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOCUMENTO_WORK_LN_3TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tABELA_MOLDES_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tABELA_MOLDES_CBTableAdapter, Me._tABELA_MOLDES_CBTableAdapter.Connection)
                    Me._tABELA_MOLDES_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tABELA_MOLDES_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tABELA_MOLDES_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tABELA_MOLDES_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tABELA_MOLDES_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tABELA_MOLDES_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tABELA_MOLDES_LNTableAdapter, Me._tABELA_MOLDES_LNTableAdapter.Connection)
                    Me._tABELA_MOLDES_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tABELA_MOLDES_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tABELA_MOLDES_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tABELA_MOLDES_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tABELA_MOLDES_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sMSSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sMSSTableAdapter, Me._sMSSTableAdapter.Connection)
                    Me._sMSSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._sMSSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._sMSSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sMSSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sMSSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._fABRICANTES_MAQUINASTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._fABRICANTES_MAQUINASTableAdapter, Me._fABRICANTES_MAQUINASTableAdapter.Connection)
                    Me._fABRICANTES_MAQUINASTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._fABRICANTES_MAQUINASTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._fABRICANTES_MAQUINASTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._fABRICANTES_MAQUINASTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._fABRICANTES_MAQUINASTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._mAQUINASTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._mAQUINASTableAdapter, Me._mAQUINASTableAdapter.Connection)
                    Me._mAQUINASTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._mAQUINASTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._mAQUINASTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._mAQUINASTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._mAQUINASTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lINHA_MAQUINASTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lINHA_MAQUINASTableAdapter, Me._lINHA_MAQUINASTableAdapter.Connection)
                    Me._lINHA_MAQUINASTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lINHA_MAQUINASTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lINHA_MAQUINASTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lINHA_MAQUINASTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lINHA_MAQUINASTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._optimizacoesTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._optimizacoesTableAdapter, Me._optimizacoesTableAdapter.Connection)
                    Me._optimizacoesTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._optimizacoesTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._optimizacoesTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._optimizacoesTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._optimizacoesTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._wasteTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._wasteTableAdapter, Me._wasteTableAdapter.Connection)
                    Me._wasteTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._wasteTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._wasteTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._wasteTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._wasteTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sheetInfoTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sheetInfoTableAdapter, Me._sheetInfoTableAdapter.Connection)
                    Me._sheetInfoTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._sheetInfoTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._sheetInfoTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sheetInfoTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sheetInfoTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cutTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cutTableAdapter, Me._cutTableAdapter.Connection)
                    Me._cutTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cutTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cutTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cutTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cutTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pieceTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pieceTableAdapter, Me._pieceTableAdapter.Connection)
                    Me._pieceTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pieceTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pieceTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pieceTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pieceTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._aGRAVAMENTOS_LINHATableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._aGRAVAMENTOS_LINHATableAdapter, Me._aGRAVAMENTOS_LINHATableAdapter.Connection)
                    Me._aGRAVAMENTOS_LINHATableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._aGRAVAMENTOS_LINHATableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._aGRAVAMENTOS_LINHATableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._aGRAVAMENTOS_LINHATableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._aGRAVAMENTOS_LINHATableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._gRUPOS_TRABALHOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._gRUPOS_TRABALHOSTableAdapter, Me._gRUPOS_TRABALHOSTableAdapter.Connection)
                    Me._gRUPOS_TRABALHOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._gRUPOS_TRABALHOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._gRUPOS_TRABALHOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._gRUPOS_TRABALHOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._gRUPOS_TRABALHOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._eMPRESATableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._eMPRESATableAdapter, Me._eMPRESATableAdapter.Connection)
                    Me._eMPRESATableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._eMPRESATableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._eMPRESATableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._eMPRESATableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._eMPRESATableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._eMPRESA1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._eMPRESA1TableAdapter, Me._eMPRESA1TableAdapter.Connection)
                    Me._eMPRESA1TableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._eMPRESA1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._eMPRESA1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._eMPRESA1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._eMPRESA1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cONTAS_SNCTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cONTAS_SNCTableAdapter, Me._cONTAS_SNCTableAdapter.Connection)
                    Me._cONTAS_SNCTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cONTAS_SNCTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cONTAS_SNCTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cONTAS_SNCTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cONTAS_SNCTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tBPRECOS_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tBPRECOS_CBTableAdapter, Me._tBPRECOS_CBTableAdapter.Connection)
                    Me._tBPRECOS_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tBPRECOS_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tBPRECOS_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tBPRECOS_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tBPRECOS_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tBPRECOS_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tBPRECOS_LNTableAdapter, Me._tBPRECOS_LNTableAdapter.Connection)
                    Me._tBPRECOS_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tBPRECOS_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tBPRECOS_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tBPRECOS_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tBPRECOS_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAGAMENTO_AUTO_FORN_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAGAMENTO_AUTO_FORN_CBTableAdapter, Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Connection)
                    Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAGAMENTO_AUTO_FORN_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAGAMENTO_AUTO_FORN_LNTableAdapter, Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Connection)
                    Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAGAMENTO_AUTO_CLI_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAGAMENTO_AUTO_CLI_CBTableAdapter, Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Connection)
                    Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAGAMENTO_AUTO_CLI_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAGAMENTO_AUTO_CLI_LNTableAdapter, Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Connection)
                    Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lOTES_TEMP_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lOTES_TEMP_CBTableAdapter, Me._lOTES_TEMP_CBTableAdapter.Connection)
                    Me._lOTES_TEMP_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lOTES_TEMP_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lOTES_TEMP_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lOTES_TEMP_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lOTES_TEMP_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lOTES_TEMP_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lOTES_TEMP_LNTableAdapter, Me._lOTES_TEMP_LNTableAdapter.Connection)
                    Me._lOTES_TEMP_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lOTES_TEMP_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lOTES_TEMP_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lOTES_TEMP_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lOTES_TEMP_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sUB_MOLDESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sUB_MOLDESTableAdapter, Me._sUB_MOLDESTableAdapter.Connection)
                    Me._sUB_MOLDESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._sUB_MOLDESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._sUB_MOLDESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sUB_MOLDESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sUB_MOLDESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lotes_Tempera_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lotes_Tempera_CBTableAdapter, Me._lotes_Tempera_CBTableAdapter.Connection)
                    Me._lotes_Tempera_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lotes_Tempera_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lotes_Tempera_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lotes_Tempera_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lotes_Tempera_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lotes_Tempera_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lotes_Tempera_LNTableAdapter, Me._lotes_Tempera_LNTableAdapter.Connection)
                    Me._lotes_Tempera_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lotes_Tempera_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lotes_Tempera_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lotes_Tempera_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lotes_Tempera_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOCFINAL_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOCFINAL_CBTableAdapter, Me._dOCFINAL_CBTableAdapter.Connection)
                    Me._dOCFINAL_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCFINAL_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dOCFINAL_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOCFINAL_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOCFINAL_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOCFINAL_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOCFINAL_LNTableAdapter, Me._dOCFINAL_LNTableAdapter.Connection)
                    Me._dOCFINAL_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCFINAL_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dOCFINAL_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOCFINAL_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOCFINAL_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dESCONTOS_CLIENTES_WORKSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dESCONTOS_CLIENTES_WORKSTableAdapter, Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Connection)
                    Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._modulosTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._modulosTableAdapter, Me._modulosTableAdapter.Connection)
                    Me._modulosTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._modulosTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._modulosTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._modulosTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._modulosTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAGAMENTOS_COMISSOES_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAGAMENTOS_COMISSOES_CBTableAdapter, Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Connection)
                    Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAGAMENTOS_COMISSOES_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAGAMENTOS_COMISSOES_LNTableAdapter, Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Connection)
                    Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._iSENCOES_IVATableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._iSENCOES_IVATableAdapter, Me._iSENCOES_IVATableAdapter.Connection)
                    Me._iSENCOES_IVATableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._iSENCOES_IVATableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._iSENCOES_IVATableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._iSENCOES_IVATableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._iSENCOES_IVATableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tIPOS_PRODUTOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tIPOS_PRODUTOSTableAdapter, Me._tIPOS_PRODUTOSTableAdapter.Connection)
                    Me._tIPOS_PRODUTOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_PRODUTOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tIPOS_PRODUTOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tIPOS_PRODUTOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tIPOS_PRODUTOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tIPOS_DESPESASTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tIPOS_DESPESASTableAdapter, Me._tIPOS_DESPESASTableAdapter.Connection)
                    Me._tIPOS_DESPESASTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_DESPESASTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tIPOS_DESPESASTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tIPOS_DESPESASTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tIPOS_DESPESASTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sERIES_DOCTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sERIES_DOCTableAdapter, Me._sERIES_DOCTableAdapter.Connection)
                    Me._sERIES_DOCTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._sERIES_DOCTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._sERIES_DOCTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sERIES_DOCTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sERIES_DOCTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._eSTORCAMENTOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._eSTORCAMENTOSTableAdapter, Me._eSTORCAMENTOSTableAdapter.Connection)
                    Me._eSTORCAMENTOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._eSTORCAMENTOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._eSTORCAMENTOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._eSTORCAMENTOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._eSTORCAMENTOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cONTACTOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cONTACTOSTableAdapter, Me._cONTACTOSTableAdapter.Connection)
                    Me._cONTACTOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cONTACTOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cONTACTOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cONTACTOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cONTACTOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bANCOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bANCOSTableAdapter, Me._bANCOSTableAdapter.Connection)
                    Me._bANCOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._bANCOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._bANCOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bANCOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bANCOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tALAO_DEPOSITO_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tALAO_DEPOSITO_CBTableAdapter, Me._tALAO_DEPOSITO_CBTableAdapter.Connection)
                    Me._tALAO_DEPOSITO_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tALAO_DEPOSITO_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tALAO_DEPOSITO_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tALAO_DEPOSITO_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tALAO_DEPOSITO_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tALAO_DEPOSITO_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tALAO_DEPOSITO_LNTableAdapter, Me._tALAO_DEPOSITO_LNTableAdapter.Connection)
                    Me._tALAO_DEPOSITO_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tALAO_DEPOSITO_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tALAO_DEPOSITO_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tALAO_DEPOSITO_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tALAO_DEPOSITO_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lETRAS_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lETRAS_CBTableAdapter, Me._lETRAS_CBTableAdapter.Connection)
                    Me._lETRAS_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lETRAS_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lETRAS_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lETRAS_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lETRAS_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lETRAS_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lETRAS_LNTableAdapter, Me._lETRAS_LNTableAdapter.Connection)
                    Me._lETRAS_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lETRAS_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lETRAS_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lETRAS_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lETRAS_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lETRAS_FOR_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lETRAS_FOR_CBTableAdapter, Me._lETRAS_FOR_CBTableAdapter.Connection)
                    Me._lETRAS_FOR_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lETRAS_FOR_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lETRAS_FOR_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lETRAS_FOR_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lETRAS_FOR_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._lETRAS_FOR_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._lETRAS_FOR_LNTableAdapter, Me._lETRAS_FOR_LNTableAdapter.Connection)
                    Me._lETRAS_FOR_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._lETRAS_FOR_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._lETRAS_FOR_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._lETRAS_FOR_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._lETRAS_FOR_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sTOCKLOTESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sTOCKLOTESTableAdapter, Me._sTOCKLOTESTableAdapter.Connection)
                    Me._sTOCKLOTESTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._sTOCKLOTESTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._sTOCKLOTESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sTOCKLOTESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sTOCKLOTESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cENTROSCUSTOSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cENTROSCUSTOSTableAdapter, Me._cENTROSCUSTOSTableAdapter.Connection)
                    Me._cENTROSCUSTOSTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cENTROSCUSTOSTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cENTROSCUSTOSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cENTROSCUSTOSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cENTROSCUSTOSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter, Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Connection)
                    Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter, Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Connection)
                    Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._rINCAO_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._rINCAO_VD_DOCUMENTOTableAdapter, Me._rINCAO_VD_DOCUMENTOTableAdapter.Connection)
                    Me._rINCAO_VD_DOCUMENTOTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._rINCAO_VD_DOCUMENTOTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._rINCAO_VD_DOCUMENTOTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._rINCAO_VD_DOCUMENTOTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._rINCAO_VD_DOCUMENTOTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._nEW_TRANSFORM_CBTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._nEW_TRANSFORM_CBTableAdapter, Me._nEW_TRANSFORM_CBTableAdapter.Connection)
                    Me._nEW_TRANSFORM_CBTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._nEW_TRANSFORM_CBTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._nEW_TRANSFORM_CBTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._nEW_TRANSFORM_CBTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._nEW_TRANSFORM_CBTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._nEW_TRANSFORM_LNTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._nEW_TRANSFORM_LNTableAdapter, Me._nEW_TRANSFORM_LNTableAdapter.Connection)
                    Me._nEW_TRANSFORM_LNTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._nEW_TRANSFORM_LNTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._nEW_TRANSFORM_LNTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._nEW_TRANSFORM_LNTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._nEW_TRANSFORM_LNTableAdapter.Adapter)
                    End If
                End If
                If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                Else
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                End If
                result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
                workTransaction.Commit
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
                If (0 < allChangedRows.Count) Then
                    Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                    allChangedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                If Me.BackupDataSetBeforeUpdate Then
                    Global.System.Diagnostics.Debug.Assert((Not (backupDataSet) Is Nothing))
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                Else
                    If (0 < allAddedRows.Count) Then
                        Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                        allAddedRows.CopyTo(rows)
                        Dim i As Integer = 0
                        Do While (i < rows.Length)
                            Dim row As Global.System.Data.DataRow = rows(i)
                            row.AcceptChanges
                            row.SetAdded
                            i = (i + 1)
                        Loop
                    End If
                End If
                Throw ex
            Finally
                If workConnOpened Then
                    workConnection.Close
                End If
                If (Not (Me._cLIENTESTableAdapter) Is Nothing) Then
                    Me._cLIENTESTableAdapter.Connection = CType(revertConnections(Me._cLIENTESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cLIENTESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._fORNECEDORESTableAdapter) Is Nothing) Then
                    Me._fORNECEDORESTableAdapter.Connection = CType(revertConnections(Me._fORNECEDORESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._fORNECEDORESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._gRUPOS_CLIENTESTableAdapter) Is Nothing) Then
                    Me._gRUPOS_CLIENTESTableAdapter.Connection = CType(revertConnections(Me._gRUPOS_CLIENTESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._gRUPOS_CLIENTESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tIPO_MOEDATableAdapter) Is Nothing) Then
                    Me._tIPO_MOEDATableAdapter.Connection = CType(revertConnections(Me._tIPO_MOEDATableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPO_MOEDATableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tIPO_RAPPELTableAdapter) Is Nothing) Then
                    Me._tIPO_RAPPELTableAdapter.Connection = CType(revertConnections(Me._tIPO_RAPPELTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPO_RAPPELTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tIPOS_CLIENTETableAdapter) Is Nothing) Then
                    Me._tIPOS_CLIENTETableAdapter.Connection = CType(revertConnections(Me._tIPOS_CLIENTETableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_CLIENTETableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tIPOS_DESCONTOSTableAdapter) Is Nothing) Then
                    Me._tIPOS_DESCONTOSTableAdapter.Connection = CType(revertConnections(Me._tIPOS_DESCONTOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_DESCONTOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tIPOS_IVATableAdapter) Is Nothing) Then
                    Me._tIPOS_IVATableAdapter.Connection = CType(revertConnections(Me._tIPOS_IVATableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_IVATableAdapter.Transaction = Nothing
                End If
                If (Not (Me._vIATURASTableAdapter) Is Nothing) Then
                    Me._vIATURASTableAdapter.Connection = CType(revertConnections(Me._vIATURASTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._vIATURASTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._zONASTableAdapter) Is Nothing) Then
                    Me._zONASTableAdapter.Connection = CType(revertConnections(Me._zONASTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._zONASTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAISESTableAdapter) Is Nothing) Then
                    Me._pAISESTableAdapter.Connection = CType(revertConnections(Me._pAISESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pAISESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dEPARTAMENTOSTableAdapter) Is Nothing) Then
                    Me._dEPARTAMENTOSTableAdapter.Connection = CType(revertConnections(Me._dEPARTAMENTOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dEPARTAMENTOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._fUNCIONARIOSTableAdapter) Is Nothing) Then
                    Me._fUNCIONARIOSTableAdapter.Connection = CType(revertConnections(Me._fUNCIONARIOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._fUNCIONARIOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cOND_PAGAMENTOTableAdapter) Is Nothing) Then
                    Me._cOND_PAGAMENTOTableAdapter.Connection = CType(revertConnections(Me._cOND_PAGAMENTOTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cOND_PAGAMENTOTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._oN_USERS2TableAdapter) Is Nothing) Then
                    Me._oN_USERS2TableAdapter.Connection = CType(revertConnections(Me._oN_USERS2TableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._oN_USERS2TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._aRMAZENSTableAdapter) Is Nothing) Then
                    Me._aRMAZENSTableAdapter.Connection = CType(revertConnections(Me._aRMAZENSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._aRMAZENSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cAVALETESTableAdapter) Is Nothing) Then
                    Me._cAVALETESTableAdapter.Connection = CType(revertConnections(Me._cAVALETESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cAVALETESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cORESTableAdapter) Is Nothing) Then
                    Me._cORESTableAdapter.Connection = CType(revertConnections(Me._cORESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cORESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._uMEDIDATableAdapter) Is Nothing) Then
                    Me._uMEDIDATableAdapter.Connection = CType(revertConnections(Me._uMEDIDATableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._uMEDIDATableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pRODUTOSTableAdapter) Is Nothing) Then
                    Me._pRODUTOSTableAdapter.Connection = CType(revertConnections(Me._pRODUTOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pRODUTOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._mODO_CALCULOTableAdapter) Is Nothing) Then
                    Me._mODO_CALCULOTableAdapter.Connection = CType(revertConnections(Me._mODO_CALCULOTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._mODO_CALCULOTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._aGDIMENSIONAISTableAdapter) Is Nothing) Then
                    Me._aGDIMENSIONAISTableAdapter.Connection = CType(revertConnections(Me._aGDIMENSIONAISTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._aGDIMENSIONAISTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._aGFORMASTableAdapter) Is Nothing) Then
                    Me._aGFORMASTableAdapter.Connection = CType(revertConnections(Me._aGFORMASTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._aGFORMASTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tRANSFORM_CBTableAdapter) Is Nothing) Then
                    Me._tRANSFORM_CBTableAdapter.Connection = CType(revertConnections(Me._tRANSFORM_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tRANSFORM_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tRANSFORM_LNTableAdapter) Is Nothing) Then
                    Me._tRANSFORM_LNTableAdapter.Connection = CType(revertConnections(Me._tRANSFORM_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tRANSFORM_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tIPOS_TRANSFORMTableAdapter) Is Nothing) Then
                    Me._tIPOS_TRANSFORMTableAdapter.Connection = CType(revertConnections(Me._tIPOS_TRANSFORMTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_TRANSFORMTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cATEGORIASTableAdapter) Is Nothing) Then
                    Me._cATEGORIASTableAdapter.Connection = CType(revertConnections(Me._cATEGORIASTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cATEGORIASTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._aBRVDOCSTableAdapter) Is Nothing) Then
                    Me._aBRVDOCSTableAdapter.Connection = CType(revertConnections(Me._aBRVDOCSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._aBRVDOCSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lOTES_CBTableAdapter) Is Nothing) Then
                    Me._lOTES_CBTableAdapter.Connection = CType(revertConnections(Me._lOTES_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lOTES_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lOTES_LNTableAdapter) Is Nothing) Then
                    Me._lOTES_LNTableAdapter.Connection = CType(revertConnections(Me._lOTES_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lOTES_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dELETEPASSTableAdapter) Is Nothing) Then
                    Me._dELETEPASSTableAdapter.Connection = CType(revertConnections(Me._dELETEPASSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dELETEPASSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cAPACIDADES_PRODTableAdapter) Is Nothing) Then
                    Me._cAPACIDADES_PRODTableAdapter.Connection = CType(revertConnections(Me._cAPACIDADES_PRODTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cAPACIDADES_PRODTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cONFIGURACOESTableAdapter) Is Nothing) Then
                    Me._cONFIGURACOESTableAdapter.Connection = CType(revertConnections(Me._cONFIGURACOESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cONFIGURACOESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pRODUTOS_FORNECEDORESTableAdapter) Is Nothing) Then
                    Me._pRODUTOS_FORNECEDORESTableAdapter.Connection = CType(revertConnections(Me._pRODUTOS_FORNECEDORESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pRODUTOS_FORNECEDORESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._rECIBOS_CBTableAdapter) Is Nothing) Then
                    Me._rECIBOS_CBTableAdapter.Connection = CType(revertConnections(Me._rECIBOS_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._rECIBOS_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._rECIBOS_LNTableAdapter) Is Nothing) Then
                    Me._rECIBOS_LNTableAdapter.Connection = CType(revertConnections(Me._rECIBOS_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._rECIBOS_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._rECIBOS_FOR_LNTableAdapter) Is Nothing) Then
                    Me._rECIBOS_FOR_LNTableAdapter.Connection = CType(revertConnections(Me._rECIBOS_FOR_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._rECIBOS_FOR_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._rECIBOS_FOR_CBTableAdapter) Is Nothing) Then
                    Me._rECIBOS_FOR_CBTableAdapter.Connection = CType(revertConnections(Me._rECIBOS_FOR_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._rECIBOS_FOR_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._oBRASTableAdapter) Is Nothing) Then
                    Me._oBRASTableAdapter.Connection = CType(revertConnections(Me._oBRASTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._oBRASTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pRODUTOS_CLIENTESTableAdapter) Is Nothing) Then
                    Me._pRODUTOS_CLIENTESTableAdapter.Connection = CType(revertConnections(Me._pRODUTOS_CLIENTESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pRODUTOS_CLIENTESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._mOLDES_CBTableAdapter) Is Nothing) Then
                    Me._mOLDES_CBTableAdapter.Connection = CType(revertConnections(Me._mOLDES_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._mOLDES_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._mOLDES_LNTableAdapter) Is Nothing) Then
                    Me._mOLDES_LNTableAdapter.Connection = CType(revertConnections(Me._mOLDES_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._mOLDES_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOCUMENTO_CBTableAdapter) Is Nothing) Then
                    Me._dOCUMENTO_CBTableAdapter.Connection = CType(revertConnections(Me._dOCUMENTO_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOCUMENTO_LNTableAdapter) Is Nothing) Then
                    Me._dOCUMENTO_LNTableAdapter.Connection = CType(revertConnections(Me._dOCUMENTO_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOCUMENTO_WORK_CBTableAdapter) Is Nothing) Then
                    Me._dOCUMENTO_WORK_CBTableAdapter.Connection = CType(revertConnections(Me._dOCUMENTO_WORK_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_WORK_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOCUMENTO_WORK_LNTableAdapter) Is Nothing) Then
                    Me._dOCUMENTO_WORK_LNTableAdapter.Connection = CType(revertConnections(Me._dOCUMENTO_WORK_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_WORK_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOCUMENTO_BTableAdapter) Is Nothing) Then
                    Me._dOCUMENTO_BTableAdapter.Connection = CType(revertConnections(Me._dOCUMENTO_BTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_BTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tIPOS_DOCUMENTOSTableAdapter) Is Nothing) Then
                    Me._tIPOS_DOCUMENTOSTableAdapter.Connection = CType(revertConnections(Me._tIPOS_DOCUMENTOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_DOCUMENTOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pERFIL_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                    Me._pERFIL_VD_DOCUMENTOTableAdapter.Connection = CType(revertConnections(Me._pERFIL_VD_DOCUMENTOTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pERFIL_VD_DOCUMENTOTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOCUMENTO_WORK_LN_2TableAdapter) Is Nothing) Then
                    Me._dOCUMENTO_WORK_LN_2TableAdapter.Connection = CType(revertConnections(Me._dOCUMENTO_WORK_LN_2TableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_WORK_LN_2TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOCUMENTO_WORK_LN_3TableAdapter) Is Nothing) Then
                    Me._dOCUMENTO_WORK_LN_3TableAdapter.Connection = CType(revertConnections(Me._dOCUMENTO_WORK_LN_3TableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCUMENTO_WORK_LN_3TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tABELA_MOLDES_CBTableAdapter) Is Nothing) Then
                    Me._tABELA_MOLDES_CBTableAdapter.Connection = CType(revertConnections(Me._tABELA_MOLDES_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tABELA_MOLDES_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tABELA_MOLDES_LNTableAdapter) Is Nothing) Then
                    Me._tABELA_MOLDES_LNTableAdapter.Connection = CType(revertConnections(Me._tABELA_MOLDES_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tABELA_MOLDES_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sMSSTableAdapter) Is Nothing) Then
                    Me._sMSSTableAdapter.Connection = CType(revertConnections(Me._sMSSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._sMSSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._fABRICANTES_MAQUINASTableAdapter) Is Nothing) Then
                    Me._fABRICANTES_MAQUINASTableAdapter.Connection = CType(revertConnections(Me._fABRICANTES_MAQUINASTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._fABRICANTES_MAQUINASTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._mAQUINASTableAdapter) Is Nothing) Then
                    Me._mAQUINASTableAdapter.Connection = CType(revertConnections(Me._mAQUINASTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._mAQUINASTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lINHA_MAQUINASTableAdapter) Is Nothing) Then
                    Me._lINHA_MAQUINASTableAdapter.Connection = CType(revertConnections(Me._lINHA_MAQUINASTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lINHA_MAQUINASTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._optimizacoesTableAdapter) Is Nothing) Then
                    Me._optimizacoesTableAdapter.Connection = CType(revertConnections(Me._optimizacoesTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._optimizacoesTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._wasteTableAdapter) Is Nothing) Then
                    Me._wasteTableAdapter.Connection = CType(revertConnections(Me._wasteTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._wasteTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sheetInfoTableAdapter) Is Nothing) Then
                    Me._sheetInfoTableAdapter.Connection = CType(revertConnections(Me._sheetInfoTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._sheetInfoTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cutTableAdapter) Is Nothing) Then
                    Me._cutTableAdapter.Connection = CType(revertConnections(Me._cutTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cutTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pieceTableAdapter) Is Nothing) Then
                    Me._pieceTableAdapter.Connection = CType(revertConnections(Me._pieceTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pieceTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._aGRAVAMENTOS_LINHATableAdapter) Is Nothing) Then
                    Me._aGRAVAMENTOS_LINHATableAdapter.Connection = CType(revertConnections(Me._aGRAVAMENTOS_LINHATableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._aGRAVAMENTOS_LINHATableAdapter.Transaction = Nothing
                End If
                If (Not (Me._gRUPOS_TRABALHOSTableAdapter) Is Nothing) Then
                    Me._gRUPOS_TRABALHOSTableAdapter.Connection = CType(revertConnections(Me._gRUPOS_TRABALHOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._gRUPOS_TRABALHOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._eMPRESATableAdapter) Is Nothing) Then
                    Me._eMPRESATableAdapter.Connection = CType(revertConnections(Me._eMPRESATableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._eMPRESATableAdapter.Transaction = Nothing
                End If
                If (Not (Me._eMPRESA1TableAdapter) Is Nothing) Then
                    Me._eMPRESA1TableAdapter.Connection = CType(revertConnections(Me._eMPRESA1TableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._eMPRESA1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cONTAS_SNCTableAdapter) Is Nothing) Then
                    Me._cONTAS_SNCTableAdapter.Connection = CType(revertConnections(Me._cONTAS_SNCTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cONTAS_SNCTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tBPRECOS_CBTableAdapter) Is Nothing) Then
                    Me._tBPRECOS_CBTableAdapter.Connection = CType(revertConnections(Me._tBPRECOS_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tBPRECOS_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tBPRECOS_LNTableAdapter) Is Nothing) Then
                    Me._tBPRECOS_LNTableAdapter.Connection = CType(revertConnections(Me._tBPRECOS_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tBPRECOS_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAGAMENTO_AUTO_FORN_CBTableAdapter) Is Nothing) Then
                    Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Connection = CType(revertConnections(Me._pAGAMENTO_AUTO_FORN_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAGAMENTO_AUTO_FORN_LNTableAdapter) Is Nothing) Then
                    Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Connection = CType(revertConnections(Me._pAGAMENTO_AUTO_FORN_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAGAMENTO_AUTO_CLI_CBTableAdapter) Is Nothing) Then
                    Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Connection = CType(revertConnections(Me._pAGAMENTO_AUTO_CLI_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAGAMENTO_AUTO_CLI_LNTableAdapter) Is Nothing) Then
                    Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Connection = CType(revertConnections(Me._pAGAMENTO_AUTO_CLI_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lOTES_TEMP_CBTableAdapter) Is Nothing) Then
                    Me._lOTES_TEMP_CBTableAdapter.Connection = CType(revertConnections(Me._lOTES_TEMP_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lOTES_TEMP_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lOTES_TEMP_LNTableAdapter) Is Nothing) Then
                    Me._lOTES_TEMP_LNTableAdapter.Connection = CType(revertConnections(Me._lOTES_TEMP_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lOTES_TEMP_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sUB_MOLDESTableAdapter) Is Nothing) Then
                    Me._sUB_MOLDESTableAdapter.Connection = CType(revertConnections(Me._sUB_MOLDESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._sUB_MOLDESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lotes_Tempera_CBTableAdapter) Is Nothing) Then
                    Me._lotes_Tempera_CBTableAdapter.Connection = CType(revertConnections(Me._lotes_Tempera_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lotes_Tempera_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lotes_Tempera_LNTableAdapter) Is Nothing) Then
                    Me._lotes_Tempera_LNTableAdapter.Connection = CType(revertConnections(Me._lotes_Tempera_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lotes_Tempera_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOCFINAL_CBTableAdapter) Is Nothing) Then
                    Me._dOCFINAL_CBTableAdapter.Connection = CType(revertConnections(Me._dOCFINAL_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCFINAL_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOCFINAL_LNTableAdapter) Is Nothing) Then
                    Me._dOCFINAL_LNTableAdapter.Connection = CType(revertConnections(Me._dOCFINAL_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dOCFINAL_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dESCONTOS_CLIENTES_WORKSTableAdapter) Is Nothing) Then
                    Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Connection = CType(revertConnections(Me._dESCONTOS_CLIENTES_WORKSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._modulosTableAdapter) Is Nothing) Then
                    Me._modulosTableAdapter.Connection = CType(revertConnections(Me._modulosTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._modulosTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAGAMENTOS_COMISSOES_CBTableAdapter) Is Nothing) Then
                    Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Connection = CType(revertConnections(Me._pAGAMENTOS_COMISSOES_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAGAMENTOS_COMISSOES_LNTableAdapter) Is Nothing) Then
                    Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Connection = CType(revertConnections(Me._pAGAMENTOS_COMISSOES_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._iSENCOES_IVATableAdapter) Is Nothing) Then
                    Me._iSENCOES_IVATableAdapter.Connection = CType(revertConnections(Me._iSENCOES_IVATableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._iSENCOES_IVATableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tIPOS_PRODUTOSTableAdapter) Is Nothing) Then
                    Me._tIPOS_PRODUTOSTableAdapter.Connection = CType(revertConnections(Me._tIPOS_PRODUTOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_PRODUTOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tIPOS_DESPESASTableAdapter) Is Nothing) Then
                    Me._tIPOS_DESPESASTableAdapter.Connection = CType(revertConnections(Me._tIPOS_DESPESASTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tIPOS_DESPESASTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sERIES_DOCTableAdapter) Is Nothing) Then
                    Me._sERIES_DOCTableAdapter.Connection = CType(revertConnections(Me._sERIES_DOCTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._sERIES_DOCTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._eSTORCAMENTOSTableAdapter) Is Nothing) Then
                    Me._eSTORCAMENTOSTableAdapter.Connection = CType(revertConnections(Me._eSTORCAMENTOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._eSTORCAMENTOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cONTACTOSTableAdapter) Is Nothing) Then
                    Me._cONTACTOSTableAdapter.Connection = CType(revertConnections(Me._cONTACTOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cONTACTOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bANCOSTableAdapter) Is Nothing) Then
                    Me._bANCOSTableAdapter.Connection = CType(revertConnections(Me._bANCOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._bANCOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tALAO_DEPOSITO_CBTableAdapter) Is Nothing) Then
                    Me._tALAO_DEPOSITO_CBTableAdapter.Connection = CType(revertConnections(Me._tALAO_DEPOSITO_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tALAO_DEPOSITO_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tALAO_DEPOSITO_LNTableAdapter) Is Nothing) Then
                    Me._tALAO_DEPOSITO_LNTableAdapter.Connection = CType(revertConnections(Me._tALAO_DEPOSITO_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tALAO_DEPOSITO_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lETRAS_CBTableAdapter) Is Nothing) Then
                    Me._lETRAS_CBTableAdapter.Connection = CType(revertConnections(Me._lETRAS_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lETRAS_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lETRAS_LNTableAdapter) Is Nothing) Then
                    Me._lETRAS_LNTableAdapter.Connection = CType(revertConnections(Me._lETRAS_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lETRAS_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lETRAS_FOR_CBTableAdapter) Is Nothing) Then
                    Me._lETRAS_FOR_CBTableAdapter.Connection = CType(revertConnections(Me._lETRAS_FOR_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lETRAS_FOR_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._lETRAS_FOR_LNTableAdapter) Is Nothing) Then
                    Me._lETRAS_FOR_LNTableAdapter.Connection = CType(revertConnections(Me._lETRAS_FOR_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._lETRAS_FOR_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sTOCKLOTESTableAdapter) Is Nothing) Then
                    Me._sTOCKLOTESTableAdapter.Connection = CType(revertConnections(Me._sTOCKLOTESTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._sTOCKLOTESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cENTROSCUSTOSTableAdapter) Is Nothing) Then
                    Me._cENTROSCUSTOSTableAdapter.Connection = CType(revertConnections(Me._cENTROSCUSTOSTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cENTROSCUSTOSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter) Is Nothing) Then
                    Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Connection = CType(revertConnections(Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter) Is Nothing) Then
                    Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Connection = CType(revertConnections(Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._rINCAO_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                    Me._rINCAO_VD_DOCUMENTOTableAdapter.Connection = CType(revertConnections(Me._rINCAO_VD_DOCUMENTOTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._rINCAO_VD_DOCUMENTOTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._nEW_TRANSFORM_CBTableAdapter) Is Nothing) Then
                    Me._nEW_TRANSFORM_CBTableAdapter.Connection = CType(revertConnections(Me._nEW_TRANSFORM_CBTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._nEW_TRANSFORM_CBTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._nEW_TRANSFORM_LNTableAdapter) Is Nothing) Then
                    Me._nEW_TRANSFORM_LNTableAdapter.Connection = CType(revertConnections(Me._nEW_TRANSFORM_LNTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._nEW_TRANSFORM_LNTableAdapter.Transaction = Nothing
                End If
                If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                    Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                    adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                    Dim i As Integer = 0
                    Do While (i < adapters.Length)
                        Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                        adapter.AcceptChangesDuringUpdate = true
                        i = (i + 1)
                    Loop
                End If
            End Try
            Return result
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overridable Function MatchTableAdapterConnection(ByVal inputConnection As Global.System.Data.IDbConnection) As Boolean
            If (Not (Me._connection) Is Nothing) Then
                Return true
            End If
            If ((Me.Connection Is Nothing)  _
                        OrElse (inputConnection Is Nothing)) Then
                Return true
            End If
            If String.Equals(Me.Connection.ConnectionString, inputConnection.ConnectionString, Global.System.StringComparison.Ordinal) Then
                Return true
            End If
            Return false
        End Function
        
        '''<summary>
        '''Update Order Option
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Enum UpdateOrderOption
            
            InsertUpdateDelete = 0
            
            UpdateInsertDelete = 1
        End Enum
    End Class
    
End Namespace
