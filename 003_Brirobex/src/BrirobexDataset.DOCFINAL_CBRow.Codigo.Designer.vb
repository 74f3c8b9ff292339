Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCFINAL_CBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodigoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Cod_ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Cliente' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Cod_ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Pedido() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Data_PedidoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Pedido' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Data_PedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Entrega() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Data_EntregaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Entrega' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Data_EntregaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Requisicao() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.RequisicaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Requisicao' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.RequisicaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Area_Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Area_TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area_Total' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Area_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property N_Linhas() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.N_LinhasColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_Linhas' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.N_LinhasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Total_PC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Total_PCColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_PC' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Total_PCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modificado() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.ModificadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modificado' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.ModificadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Observacoes() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.ObservacoesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Observacoes' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.ObservacoesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nome_Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Nome_ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome_Cliente' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Nome_ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CBarras() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CBarrasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CBarras' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CBarrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Peso_Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Peso_TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Peso_Total' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Peso_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OPrinted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.OPrintedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPrinted' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.OPrintedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor_Base() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Valor_BaseColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor_Base' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Valor_BaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descontos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.DescontosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descontos' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.DescontosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CstTransp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CstTranspColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CstTransp' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CstTranspColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ValorTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.ValorTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValorTotal' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.ValorTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ValorIva() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.ValorIvaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValorIva' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.ValorIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AgrvEnergetico() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.AgrvEnergeticoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgrvEnergetico' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.AgrvEnergeticoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GrandTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.GrandTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrandTotal' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.GrandTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_PP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Desconto_PPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_PP' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Desconto_PPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PercentDescontoPP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.PercentDescontoPPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PercentDescontoPP' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.PercentDescontoPPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ValorDescPP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.ValorDescPPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValorDescPP' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.ValorDescPPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PercentDescontoGlobal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.PercentDescontoGlobalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PercentDescontoGlobal' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.PercentDescontoGlobalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescontosGlobais() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.DescontosGlobaisColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescontosGlobais' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.DescontosGlobaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataEmissao() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.DataEmissaoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataEmissao' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.DataEmissaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodRecibo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodReciboColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodRecibo' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodReciboColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GRM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_GRMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GRM' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_GRMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGRM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodGRMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGRM' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodGRMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_FT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_FTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_FT' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_FTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodFT() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodFTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodFT' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodFTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_GTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GT' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_GTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGT() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodGTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGT' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodGTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_GTO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_GTOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_GTO' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_GTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodGTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.CodGTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodGTO' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.CodGTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Export_OP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDOCFINAL_CB.Export_OPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Export_OP' in table 'DOCFINAL_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDOCFINAL_CB.Export_OPColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
