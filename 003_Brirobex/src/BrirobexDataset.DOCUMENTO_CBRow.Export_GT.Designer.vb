Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCUMENTO_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_GTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GT' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_GTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GTO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_GTOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GTO' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_GTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_OP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_OPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_OP' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_OPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_OPNC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_OPNCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_OPNC' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_OPNCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_OPM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_OPMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_OPM' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_OPMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Total_VD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Total_VDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_VD' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Total_VDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Obra() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Cod_ObraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Obra' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Cod_ObraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Viatura() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.ViaturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Viatura' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.ViaturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Local_Carga() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Local_CargaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Local_Carga' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Local_CargaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Local_Descarga() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Local_DescargaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Local_Descarga' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Local_DescargaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Carga() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Data_CargaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Carga' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Data_CargaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Hora_Carga() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Hora_CargaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hora_Carga' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Hora_CargaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nome() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.NomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Morada() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.MoradaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Morada' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.MoradaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Localidade() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.LocalidadeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Localidade' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.LocalidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Postal() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Cod_PostalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Postal' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Cod_PostalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cidade() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.CidadeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cidade' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.CidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pais() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.PaisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pais' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.PaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Mesmo_Destino() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Mesmo_DestinoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mesmo_Destino' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Mesmo_DestinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tipo_Doc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Tipo_DocColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo_Doc' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Tipo_DocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_FT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_FTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_FT' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_FTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Criado() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.CriadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Criado' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.CriadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_ORC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_ORCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_ORC' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_ORCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_OPMT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_OPMTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_OPMT' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_OPMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_NTD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_NTDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_NTD' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_NTDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_NTC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_NTCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_NTC' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_NTCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_VND() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_VNDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_VND' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_VNDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pronto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.ProntoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pronto' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.ProntoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Executing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.ExecutingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Executing' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.ExecutingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Optimizado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.OptimizadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Optimizado' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.OptimizadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AreaOptz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.AreaOptzColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AreaOptz' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.AreaOptzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Cod_ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Cliente' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Cod_ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_DEV() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_DEVColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_DEV' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_DEVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_EMP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_EMPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_EMP' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_EMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_ENC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.Export_ENCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_ENC' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.Export_ENCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Liquidado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_CB.LiquidadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Liquidado' in table 'DOCUMENTO_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_CB.LiquidadoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
