Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ABRVDOCSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GRemessa() As String
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.GRemessaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GRemessa' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.GRemessaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GTransport() As String
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.GTransportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GTransport' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.GTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NtDebito() As String
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.NtDebitoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NtDebito' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.NtDebitoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NtCredito() As String
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.NtCreditoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NtCredito' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.NtCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VDinh() As String
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.VDinhColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDinh' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.VDinhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property InsAno() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.InsAnoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InsAno' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.InsAnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrdProdMan_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.OrdProdMan_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrdProdMan_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.OrdProdMan_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrdProdAuto_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.OrdProdAuto_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrdProdAuto_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.OrdProdAuto_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Factura_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Factura_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Factura_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Factura_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Recibo_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Recibo_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recibo_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Recibo_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Orcamento_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Orcamento_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Orcamento_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Orcamento_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GRemessa_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.GRemessa_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GRemessa_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.GRemessa_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GTransport_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.GTransport_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GTransport_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.GTransport_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NtDebito_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.NtDebito_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NtDebito_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.NtDebito_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NtCredito_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.NtCredito_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NtCredito_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.NtCredito_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VDinh_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.VDinh_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDinh_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.VDinh_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrdProdMan_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.OrdProdMan_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrdProdMan_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.OrdProdMan_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrdProdAuto_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.OrdProdAuto_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrdProdAuto_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.OrdProdAuto_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Factura_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Factura_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Factura_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Factura_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Recibo_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Recibo_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recibo_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Recibo_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Orcamento_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Orcamento_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Orcamento_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Orcamento_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gremessa_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Gremessa_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gremessa_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Gremessa_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GTransport_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.GTransport_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GTransport_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.GTransport_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NtDebito_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.NtDebito_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NtDebito_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.NtDebito_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NtCredito_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.NtCredito_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NtCredito_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.NtCredito_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VDinh_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.VDinh_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VDinh_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.VDinh_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Encomenda_For() As String
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Encomenda_ForColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Encomenda_For' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Encomenda_ForColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Encomenda_For_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Encomenda_For_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Encomenda_For_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Encomenda_For_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Encomenda_For_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Encomenda_For_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Encomenda_For_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Encomenda_For_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Factura_For() As String
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Factura_ForColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Factura_For' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Factura_ForColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Factura_For_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Factura_For_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Factura_For_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Factura_For_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Factura_For_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Factura_For_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Factura_For_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Factura_For_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Recibo_For() As String
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Recibo_ForColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recibo_For' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Recibo_ForColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Recibo_For_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Recibo_For_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recibo_For_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Recibo_For_CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Recibo_For_CP() As Short
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Recibo_For_CPColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recibo_For_CP' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Recibo_For_CPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Obra() As String
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.ObraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Obra' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.ObraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Obra_C() As Long
            Get
                Try 
                    Return CType(Me(Me.tableABRVDOCS.Obra_CColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Obra_C' in table 'ABRVDOCS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableABRVDOCS.Obra_CColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
