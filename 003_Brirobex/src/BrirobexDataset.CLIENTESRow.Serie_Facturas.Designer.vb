Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CLIENTESRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Serie_Facturas() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Serie_FacturasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Serie_Facturas' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Serie_FacturasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NCopias() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.NCopiasColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NCopias' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.NCopiasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Manual() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Codigo_ManualColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo_Manual' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Codigo_ManualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IBAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.IBANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IBAN' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.IBANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SWIFT() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.SWIFTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SWIFT' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.SWIFTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nacional() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.NacionalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nacional' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.NacionalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Estrangeiro() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.EstrangeiroColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estrangeiro' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.EstrangeiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Desconto_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_1' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Desconto_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Desconto_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_2' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Desconto_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Desconto_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto_3' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Desconto_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClientePP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.ClientePPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientePP' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.ClientePPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property www() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.wwwColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'www' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.wwwColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Zona_Cliente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Zona_ClienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Zona_Cliente' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Zona_ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Morada() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.MoradaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Morada' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.MoradaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Localidade() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.LocalidadeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Localidade' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.LocalidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Morada_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Morada_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Morada_2' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Morada_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Localidade_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Localidade_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Localidade_2' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Localidade_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NIF() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.NIFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NIF' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.NIFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nome_Firma() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Nome_FirmaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome_Firma' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Nome_FirmaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As Long
            Get
                Return CType(Me(Me.tableCLIENTES.CodigoColumn),Long)
            End Get
            Set
                Me(Me.tableCLIENTES.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tb_Precos() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Tb_PrecosColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tb_Precos' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Tb_PrecosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SelfBillingIndicator() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.SelfBillingIndicatorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SelfBillingIndicator' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.SelfBillingIndicatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RIsencao() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.RIsencaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RIsencao' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.RIsencaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescVS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.DescVSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescVS' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.DescVSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescVD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.DescVDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescVD' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.DescVDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescVT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.DescVTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescVT' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.DescVTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescPC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.DescPCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescPC' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.DescPCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DescVTp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.DescVTpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescVTp' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.DescVTpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VEND() As String
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.VENDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEND' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.VENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent_Retencao() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Percent_RetencaoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent_Retencao' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Percent_RetencaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Simples() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Multiplo_SimplesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Simples' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Multiplo_SimplesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Duplo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Multiplo_DuploColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Duplo' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Multiplo_DuploColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Triplo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Multiplo_TriploColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Triplo' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Multiplo_TriploColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Temperado() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Multiplo_TemperadoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Temperado' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Multiplo_TemperadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Multiplo_Impresso() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.Multiplo_ImpressoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Multiplo_Impresso' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.Multiplo_ImpressoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AreaVSmin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.AreaVSminColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AreaVSmin' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.AreaVSminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AreaVDmin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.AreaVDminColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AreaVDmin' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.AreaVDminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AreaVTmin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCLIENTES.AreaVTminColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AreaVTmin' in table 'CLIENTES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLIENTES.AreaVTminColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
