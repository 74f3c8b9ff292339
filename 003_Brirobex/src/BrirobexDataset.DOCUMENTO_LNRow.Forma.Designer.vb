Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCUMENTO_LNRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Forma() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.FormaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Forma' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.FormaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Optimizado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.OptimizadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Optimizado' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.OptimizadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Linha() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.LinhaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Linha' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.LinhaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Optimizado2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Optimizado2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Optimizado2' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Optimizado2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Optimizado3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Optimizado3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Optimizado3' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Optimizado3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AreaOptz() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.AreaOptzColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AreaOptz' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.AreaOptzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GRM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_GRMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GRM' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_GRMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_GTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GT' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_GTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GTO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_GTOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GTO' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_GTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_OP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_OPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_OP' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_OPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_OPNC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_OPNCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_OPNC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_OPNCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_OPM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_OPMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_OPM' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_OPMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_FT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_FTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_FT' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_FTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_ORC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_ORCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_ORC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_ORCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_OPMT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_OPMTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_OPMT' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_OPMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_NTD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_NTDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_NTD' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_NTDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_NTC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_NTCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_NTC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_NTCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_VND() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_VNDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_VND' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_VNDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGRM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodGRMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGRM' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodGRMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGT() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodGTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGT' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodGTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodGTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGTO' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodGTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodOP() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodOPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodOP' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodOPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodOPNC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodOPNCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodOPNC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodOPNCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodOPM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodOPMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodOPM' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodOPMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodFT() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodFTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodFT' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodFTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodORC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodORCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodORC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodORCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodOPMT() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodOPMTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodOPMT' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodOPMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodNTD() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodNTDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodNTD' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodNTDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodNTC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodNTCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodNTC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodNTCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodVND() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodVNDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodVND' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodVNDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prioritario() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.PrioritarioColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prioritario' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.PrioritarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_DEV() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_DEVColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_DEV' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_DEVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_ENC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_ENCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_ENC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_ENCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_EMP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.Export_EMPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_EMP' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.Export_EMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodDEV() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodDEVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodDEV' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodDEVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodENC() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodENCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodENC' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodENCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodEMP() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCUMENTO_LN.CodEMPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodEMP' in table 'DOCUMENTO_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCUMENTO_LN.CodEMPColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
