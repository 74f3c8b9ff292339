Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Property Connection() As Global.System.Data.IDbConnection
            Get
                If (Not (Me._connection) Is Nothing) Then
                    Return Me._connection
                End If
                If ((Not (Me._cLIENTESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cLIENTESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cLIENTESTableAdapter.Connection
                End If
                If ((Not (Me._fORNECEDORESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._fORNECEDORESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._fORNECEDORESTableAdapter.Connection
                End If
                If ((Not (Me._gRUPOS_CLIENTESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._gRUPOS_CLIENTESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._gRUPOS_CLIENTESTableAdapter.Connection
                End If
                If ((Not (Me._tIPO_MOEDATableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tIPO_MOEDATableAdapter.Connection) Is Nothing)) Then
                    Return Me._tIPO_MOEDATableAdapter.Connection
                End If
                If ((Not (Me._tIPO_RAPPELTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tIPO_RAPPELTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tIPO_RAPPELTableAdapter.Connection
                End If
                If ((Not (Me._tIPOS_CLIENTETableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tIPOS_CLIENTETableAdapter.Connection) Is Nothing)) Then
                    Return Me._tIPOS_CLIENTETableAdapter.Connection
                End If
                If ((Not (Me._tIPOS_DESCONTOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tIPOS_DESCONTOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tIPOS_DESCONTOSTableAdapter.Connection
                End If
                If ((Not (Me._tIPOS_IVATableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tIPOS_IVATableAdapter.Connection) Is Nothing)) Then
                    Return Me._tIPOS_IVATableAdapter.Connection
                End If
                If ((Not (Me._vIATURASTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._vIATURASTableAdapter.Connection) Is Nothing)) Then
                    Return Me._vIATURASTableAdapter.Connection
                End If
                If ((Not (Me._zONASTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._zONASTableAdapter.Connection) Is Nothing)) Then
                    Return Me._zONASTableAdapter.Connection
                End If
                If ((Not (Me._pAISESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pAISESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pAISESTableAdapter.Connection
                End If
                If ((Not (Me._dEPARTAMENTOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dEPARTAMENTOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dEPARTAMENTOSTableAdapter.Connection
                End If
                If ((Not (Me._fUNCIONARIOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._fUNCIONARIOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._fUNCIONARIOSTableAdapter.Connection
                End If
                If ((Not (Me._cOND_PAGAMENTOTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cOND_PAGAMENTOTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cOND_PAGAMENTOTableAdapter.Connection
                End If
                If ((Not (Me._oN_USERS2TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._oN_USERS2TableAdapter.Connection) Is Nothing)) Then
                    Return Me._oN_USERS2TableAdapter.Connection
                End If
                If ((Not (Me._aRMAZENSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._aRMAZENSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._aRMAZENSTableAdapter.Connection
                End If
                If ((Not (Me._cAVALETESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cAVALETESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cAVALETESTableAdapter.Connection
                End If
                If ((Not (Me._cORESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cORESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cORESTableAdapter.Connection
                End If
                If ((Not (Me._uMEDIDATableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._uMEDIDATableAdapter.Connection) Is Nothing)) Then
                    Return Me._uMEDIDATableAdapter.Connection
                End If
                If ((Not (Me._pRODUTOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pRODUTOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pRODUTOSTableAdapter.Connection
                End If
                If ((Not (Me._mODO_CALCULOTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._mODO_CALCULOTableAdapter.Connection) Is Nothing)) Then
                    Return Me._mODO_CALCULOTableAdapter.Connection
                End If
                If ((Not (Me._aGDIMENSIONAISTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._aGDIMENSIONAISTableAdapter.Connection) Is Nothing)) Then
                    Return Me._aGDIMENSIONAISTableAdapter.Connection
                End If
                If ((Not (Me._aGFORMASTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._aGFORMASTableAdapter.Connection) Is Nothing)) Then
                    Return Me._aGFORMASTableAdapter.Connection
                End If
                If ((Not (Me._tRANSFORM_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tRANSFORM_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tRANSFORM_CBTableAdapter.Connection
                End If
                If ((Not (Me._tRANSFORM_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tRANSFORM_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tRANSFORM_LNTableAdapter.Connection
                End If
                If ((Not (Me._tIPOS_TRANSFORMTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tIPOS_TRANSFORMTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tIPOS_TRANSFORMTableAdapter.Connection
                End If
                If ((Not (Me._cATEGORIASTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cATEGORIASTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cATEGORIASTableAdapter.Connection
                End If
                If ((Not (Me._aBRVDOCSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._aBRVDOCSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._aBRVDOCSTableAdapter.Connection
                End If
                If ((Not (Me._lOTES_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lOTES_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lOTES_CBTableAdapter.Connection
                End If
                If ((Not (Me._lOTES_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lOTES_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lOTES_LNTableAdapter.Connection
                End If
                If ((Not (Me._dELETEPASSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dELETEPASSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dELETEPASSTableAdapter.Connection
                End If
                If ((Not (Me._cAPACIDADES_PRODTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cAPACIDADES_PRODTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cAPACIDADES_PRODTableAdapter.Connection
                End If
                If ((Not (Me._cONFIGURACOESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cONFIGURACOESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cONFIGURACOESTableAdapter.Connection
                End If
                If ((Not (Me._pRODUTOS_FORNECEDORESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pRODUTOS_FORNECEDORESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pRODUTOS_FORNECEDORESTableAdapter.Connection
                End If
                If ((Not (Me._rECIBOS_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._rECIBOS_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._rECIBOS_CBTableAdapter.Connection
                End If
                If ((Not (Me._rECIBOS_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._rECIBOS_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._rECIBOS_LNTableAdapter.Connection
                End If
                If ((Not (Me._rECIBOS_FOR_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._rECIBOS_FOR_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._rECIBOS_FOR_LNTableAdapter.Connection
                End If
                If ((Not (Me._rECIBOS_FOR_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._rECIBOS_FOR_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._rECIBOS_FOR_CBTableAdapter.Connection
                End If
                If ((Not (Me._oBRASTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._oBRASTableAdapter.Connection) Is Nothing)) Then
                    Return Me._oBRASTableAdapter.Connection
                End If
                If ((Not (Me._pRODUTOS_CLIENTESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pRODUTOS_CLIENTESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pRODUTOS_CLIENTESTableAdapter.Connection
                End If
                If ((Not (Me._mOLDES_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._mOLDES_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._mOLDES_CBTableAdapter.Connection
                End If
                If ((Not (Me._mOLDES_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._mOLDES_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._mOLDES_LNTableAdapter.Connection
                End If
                If ((Not (Me._dOCUMENTO_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOCUMENTO_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOCUMENTO_CBTableAdapter.Connection
                End If
                If ((Not (Me._dOCUMENTO_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOCUMENTO_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOCUMENTO_LNTableAdapter.Connection
                End If
                If ((Not (Me._dOCUMENTO_WORK_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOCUMENTO_WORK_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOCUMENTO_WORK_CBTableAdapter.Connection
                End If
                If ((Not (Me._dOCUMENTO_WORK_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOCUMENTO_WORK_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOCUMENTO_WORK_LNTableAdapter.Connection
                End If
                If ((Not (Me._dOCUMENTO_BTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOCUMENTO_BTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOCUMENTO_BTableAdapter.Connection
                End If
                If ((Not (Me._tIPOS_DOCUMENTOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tIPOS_DOCUMENTOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tIPOS_DOCUMENTOSTableAdapter.Connection
                End If
                If ((Not (Me._pERFIL_VD_DOCUMENTOTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pERFIL_VD_DOCUMENTOTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pERFIL_VD_DOCUMENTOTableAdapter.Connection
                End If
                If ((Not (Me._dOCUMENTO_WORK_LN_2TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOCUMENTO_WORK_LN_2TableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOCUMENTO_WORK_LN_2TableAdapter.Connection
                End If
                If ((Not (Me._dOCUMENTO_WORK_LN_3TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOCUMENTO_WORK_LN_3TableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOCUMENTO_WORK_LN_3TableAdapter.Connection
                End If
                If ((Not (Me._tABELA_MOLDES_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tABELA_MOLDES_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tABELA_MOLDES_CBTableAdapter.Connection
                End If
                If ((Not (Me._tABELA_MOLDES_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tABELA_MOLDES_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tABELA_MOLDES_LNTableAdapter.Connection
                End If
                If ((Not (Me._sMSSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sMSSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sMSSTableAdapter.Connection
                End If
                If ((Not (Me._fABRICANTES_MAQUINASTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._fABRICANTES_MAQUINASTableAdapter.Connection) Is Nothing)) Then
                    Return Me._fABRICANTES_MAQUINASTableAdapter.Connection
                End If
                If ((Not (Me._mAQUINASTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._mAQUINASTableAdapter.Connection) Is Nothing)) Then
                    Return Me._mAQUINASTableAdapter.Connection
                End If
                If ((Not (Me._lINHA_MAQUINASTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lINHA_MAQUINASTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lINHA_MAQUINASTableAdapter.Connection
                End If
                If ((Not (Me._optimizacoesTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._optimizacoesTableAdapter.Connection) Is Nothing)) Then
                    Return Me._optimizacoesTableAdapter.Connection
                End If
                If ((Not (Me._wasteTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._wasteTableAdapter.Connection) Is Nothing)) Then
                    Return Me._wasteTableAdapter.Connection
                End If
                If ((Not (Me._sheetInfoTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sheetInfoTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sheetInfoTableAdapter.Connection
                End If
                If ((Not (Me._cutTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cutTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cutTableAdapter.Connection
                End If
                If ((Not (Me._pieceTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pieceTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pieceTableAdapter.Connection
                End If
                If ((Not (Me._aGRAVAMENTOS_LINHATableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._aGRAVAMENTOS_LINHATableAdapter.Connection) Is Nothing)) Then
                    Return Me._aGRAVAMENTOS_LINHATableAdapter.Connection
                End If
                If ((Not (Me._gRUPOS_TRABALHOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._gRUPOS_TRABALHOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._gRUPOS_TRABALHOSTableAdapter.Connection
                End If
                If ((Not (Me._eMPRESATableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._eMPRESATableAdapter.Connection) Is Nothing)) Then
                    Return Me._eMPRESATableAdapter.Connection
                End If
                If ((Not (Me._eMPRESA1TableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._eMPRESA1TableAdapter.Connection) Is Nothing)) Then
                    Return Me._eMPRESA1TableAdapter.Connection
                End If
                If ((Not (Me._cONTAS_SNCTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cONTAS_SNCTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cONTAS_SNCTableAdapter.Connection
                End If
                If ((Not (Me._tBPRECOS_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tBPRECOS_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tBPRECOS_CBTableAdapter.Connection
                End If
                If ((Not (Me._tBPRECOS_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tBPRECOS_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tBPRECOS_LNTableAdapter.Connection
                End If
                If ((Not (Me._pAGAMENTO_AUTO_FORN_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pAGAMENTO_AUTO_FORN_CBTableAdapter.Connection
                End If
                If ((Not (Me._pAGAMENTO_AUTO_FORN_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pAGAMENTO_AUTO_FORN_LNTableAdapter.Connection
                End If
                If ((Not (Me._pAGAMENTO_AUTO_CLI_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pAGAMENTO_AUTO_CLI_CBTableAdapter.Connection
                End If
                If ((Not (Me._pAGAMENTO_AUTO_CLI_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pAGAMENTO_AUTO_CLI_LNTableAdapter.Connection
                End If
                If ((Not (Me._lOTES_TEMP_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lOTES_TEMP_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lOTES_TEMP_CBTableAdapter.Connection
                End If
                If ((Not (Me._lOTES_TEMP_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lOTES_TEMP_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lOTES_TEMP_LNTableAdapter.Connection
                End If
                If ((Not (Me._sUB_MOLDESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sUB_MOLDESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sUB_MOLDESTableAdapter.Connection
                End If
                If ((Not (Me._lotes_Tempera_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lotes_Tempera_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lotes_Tempera_CBTableAdapter.Connection
                End If
                If ((Not (Me._lotes_Tempera_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lotes_Tempera_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lotes_Tempera_LNTableAdapter.Connection
                End If
                If ((Not (Me._dOCFINAL_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOCFINAL_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOCFINAL_CBTableAdapter.Connection
                End If
                If ((Not (Me._dOCFINAL_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOCFINAL_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOCFINAL_LNTableAdapter.Connection
                End If
                If ((Not (Me._dESCONTOS_CLIENTES_WORKSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dESCONTOS_CLIENTES_WORKSTableAdapter.Connection
                End If
                If ((Not (Me._modulosTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._modulosTableAdapter.Connection) Is Nothing)) Then
                    Return Me._modulosTableAdapter.Connection
                End If
                If ((Not (Me._pAGAMENTOS_COMISSOES_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pAGAMENTOS_COMISSOES_CBTableAdapter.Connection
                End If
                If ((Not (Me._pAGAMENTOS_COMISSOES_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pAGAMENTOS_COMISSOES_LNTableAdapter.Connection
                End If
                If ((Not (Me._iSENCOES_IVATableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._iSENCOES_IVATableAdapter.Connection) Is Nothing)) Then
                    Return Me._iSENCOES_IVATableAdapter.Connection
                End If
                If ((Not (Me._tIPOS_PRODUTOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tIPOS_PRODUTOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tIPOS_PRODUTOSTableAdapter.Connection
                End If
                If ((Not (Me._tIPOS_DESPESASTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tIPOS_DESPESASTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tIPOS_DESPESASTableAdapter.Connection
                End If
                If ((Not (Me._sERIES_DOCTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sERIES_DOCTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sERIES_DOCTableAdapter.Connection
                End If
                If ((Not (Me._eSTORCAMENTOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._eSTORCAMENTOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._eSTORCAMENTOSTableAdapter.Connection
                End If
                If ((Not (Me._cONTACTOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cONTACTOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cONTACTOSTableAdapter.Connection
                End If
                If ((Not (Me._bANCOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bANCOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bANCOSTableAdapter.Connection
                End If
                If ((Not (Me._tALAO_DEPOSITO_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tALAO_DEPOSITO_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tALAO_DEPOSITO_CBTableAdapter.Connection
                End If
                If ((Not (Me._tALAO_DEPOSITO_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._tALAO_DEPOSITO_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._tALAO_DEPOSITO_LNTableAdapter.Connection
                End If
                If ((Not (Me._lETRAS_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lETRAS_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lETRAS_CBTableAdapter.Connection
                End If
                If ((Not (Me._lETRAS_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lETRAS_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lETRAS_LNTableAdapter.Connection
                End If
                If ((Not (Me._lETRAS_FOR_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lETRAS_FOR_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lETRAS_FOR_CBTableAdapter.Connection
                End If
                If ((Not (Me._lETRAS_FOR_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._lETRAS_FOR_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._lETRAS_FOR_LNTableAdapter.Connection
                End If
                If ((Not (Me._sTOCKLOTESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sTOCKLOTESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sTOCKLOTESTableAdapter.Connection
                End If
                If ((Not (Me._cENTROSCUSTOSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cENTROSCUSTOSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cENTROSCUSTOSTableAdapter.Connection
                End If
                If ((Not (Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Connection
                End If
                If ((Not (Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Connection
                End If
                If ((Not (Me._rINCAO_VD_DOCUMENTOTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._rINCAO_VD_DOCUMENTOTableAdapter.Connection) Is Nothing)) Then
                    Return Me._rINCAO_VD_DOCUMENTOTableAdapter.Connection
                End If
                If ((Not (Me._nEW_TRANSFORM_CBTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._nEW_TRANSFORM_CBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._nEW_TRANSFORM_CBTableAdapter.Connection
                End If
                If ((Not (Me._nEW_TRANSFORM_LNTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._nEW_TRANSFORM_LNTableAdapter.Connection) Is Nothing)) Then
                    Return Me._nEW_TRANSFORM_LNTableAdapter.Connection
                End If
                Return Nothing
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property TableAdapterInstanceCount() As Integer
            Get
                Dim count As Integer = 0
                If (Not (Me._cLIENTESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._fORNECEDORESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._gRUPOS_CLIENTESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tIPO_MOEDATableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tIPO_RAPPELTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tIPOS_CLIENTETableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tIPOS_DESCONTOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tIPOS_IVATableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._vIATURASTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._zONASTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pAISESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dEPARTAMENTOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._fUNCIONARIOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cOND_PAGAMENTOTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._oN_USERS2TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._aRMAZENSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cAVALETESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cORESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._uMEDIDATableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pRODUTOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._mODO_CALCULOTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._aGDIMENSIONAISTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._aGFORMASTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tRANSFORM_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tRANSFORM_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tIPOS_TRANSFORMTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cATEGORIASTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._aBRVDOCSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lOTES_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lOTES_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dELETEPASSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cAPACIDADES_PRODTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cONFIGURACOESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pRODUTOS_FORNECEDORESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._rECIBOS_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._rECIBOS_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._rECIBOS_FOR_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._rECIBOS_FOR_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._oBRASTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pRODUTOS_CLIENTESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._mOLDES_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._mOLDES_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dOCUMENTO_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dOCUMENTO_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dOCUMENTO_WORK_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dOCUMENTO_WORK_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dOCUMENTO_BTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tIPOS_DOCUMENTOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pERFIL_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dOCUMENTO_WORK_LN_2TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dOCUMENTO_WORK_LN_3TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tABELA_MOLDES_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tABELA_MOLDES_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sMSSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._fABRICANTES_MAQUINASTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._mAQUINASTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lINHA_MAQUINASTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._optimizacoesTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._wasteTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sheetInfoTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cutTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pieceTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._aGRAVAMENTOS_LINHATableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._gRUPOS_TRABALHOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._eMPRESATableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._eMPRESA1TableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cONTAS_SNCTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tBPRECOS_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tBPRECOS_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pAGAMENTO_AUTO_FORN_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pAGAMENTO_AUTO_FORN_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pAGAMENTO_AUTO_CLI_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pAGAMENTO_AUTO_CLI_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lOTES_TEMP_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lOTES_TEMP_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sUB_MOLDESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lotes_Tempera_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lotes_Tempera_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dOCFINAL_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dOCFINAL_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._dESCONTOS_CLIENTES_WORKSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._modulosTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pAGAMENTOS_COMISSOES_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pAGAMENTOS_COMISSOES_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._iSENCOES_IVATableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tIPOS_PRODUTOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tIPOS_DESPESASTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sERIES_DOCTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._eSTORCAMENTOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cONTACTOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bANCOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tALAO_DEPOSITO_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._tALAO_DEPOSITO_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lETRAS_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lETRAS_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lETRAS_FOR_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._lETRAS_FOR_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._sTOCKLOTESTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cENTROSCUSTOSTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._cODIGOS_EXTERNOS_CLIENTE_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._rINCAO_VD_DOCUMENTOTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._nEW_TRANSFORM_CBTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._nEW_TRANSFORM_LNTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                Return count
            End Get
        End Property
        
    End Class
    
End Namespace
