Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCUMENTO_LNRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QuantProduzir() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.QuantProduzirColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuantProduzir' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.QuantProduzirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ArestaMM_2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.ArestaMM_2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArestaMM_2' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.ArestaMM_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ArestaMM_3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.ArestaMM_3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ArestaMM_3' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.ArestaMM_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QuantProduzido() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.QuantProduzidoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuantProduzido' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.QuantProduzidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UMedida() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.UMedidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UMedida' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.UMedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Valor1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor1' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Valor1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Valor2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor2' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Valor2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Valor3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor3' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Valor3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrecoBase() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.PrecoBaseColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrecoBase' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.PrecoBaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ValorCXDP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.ValorCXDPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValorCXDP' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.ValorCXDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ValorCXTP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.ValorCXTPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValorCXTP' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.ValorCXTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrecoManual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.PrecoManualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrecoManual' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.PrecoManualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Taxa_Iva() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Taxa_IvaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Taxa_Iva' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Taxa_IvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor_Iva() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Valor_IvaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor_Iva' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Valor_IvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Referencia' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LargOpti_1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.LargOpti_1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LargOpti_1' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.LargOpti_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AltOpti_1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.AltOpti_1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AltOpti_1' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.AltOpti_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LargOpti_2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.LargOpti_2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LargOpti_2' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.LargOpti_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AltOpti_2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.AltOpti_2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AltOpti_2' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.AltOpti_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LargOpti_3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.LargOpti_3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LargOpti_3' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.LargOpti_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AltOpti_3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.AltOpti_3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AltOpti_3' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.AltOpti_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Agravamentos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.AgravamentosColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Agravamentos' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.AgravamentosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Decalado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.DecaladoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Decalado' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.DecaladoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Area_Unit_Optz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Area_Unit_OptzColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area_Unit_Optz' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Area_Unit_OptzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Area_Total_Optz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Area_Total_OptzColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area_Total_Optz' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Area_Total_OptzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso_Unit_Optz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Peso_Unit_OptzColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Peso_Unit_Optz' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Peso_Unit_OptzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso_Total_Optz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Peso_Total_OptzColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Peso_Total_Optz' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Peso_Total_OptzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_NC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Cod_NCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_NC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Cod_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_NC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_NCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_NC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodFornecedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodFornecedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodFornecedor' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodFornecedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_FT_FC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_FT_FCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_FT_FC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_FT_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodFT_FC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodFT_FCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodFT_FC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodFT_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GRM_FC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_GRM_FCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GRM_FC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_GRM_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGRM_FC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodGRM_FCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGRM_FC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodGRM_FCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GT_FC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_GT_FCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GT_FC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_GT_FCColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
