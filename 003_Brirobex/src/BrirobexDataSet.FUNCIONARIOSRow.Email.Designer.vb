Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FUNCIONARIOSRow
        Inherits Global.System.Data.DataRow
        
        Private tableFUNCIONARIOS As FUNCIONARIOSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Telefone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.TelefoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Telefone' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.TelefoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Telemovel() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.TelemovelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Telemovel' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.TelemovelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NIF() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.NIFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NIF' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.NIFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Criacao() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Data_CriacaoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Criacao' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Data_CriacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Criado_por() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Criado_porColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Criado_por' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Criado_porColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IRS_IRC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.IRS_IRCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IRS_IRC' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.IRS_IRCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Activo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.ActivoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Activo' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.ActivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nome_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Nome_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome_Banco' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Nome_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NIB() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.NIBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NIB' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.NIBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Morada_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Morada_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Morada_Banco' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Morada_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Localidade_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Localidade_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Localidade_Banco' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Localidade_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cod_Postal_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Cod_Postal_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod_Postal_Banco' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Cod_Postal_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Distrito_Banco() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Distrito_BancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Distrito_Banco' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Distrito_BancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vendedor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.VendedorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vendedor' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.VendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Comissao_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Comissao_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comissao_1' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Comissao_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Comissao_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Comissao_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comissao_2' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Comissao_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Metodo_Comissao_1() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Metodo_Comissao_1Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Metodo_Comissao_1' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Metodo_Comissao_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Metodo_Comissao_2() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Metodo_Comissao_2Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Metodo_Comissao_2' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Metodo_Comissao_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Metodo_Comissao_3() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Metodo_Comissao_3Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Metodo_Comissao_3' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Metodo_Comissao_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Alt_Percent_comissao_1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Alt_Percent_comissao_1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Alt_Percent_comissao_1' in table 'FUNCIONARIOS' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Alt_Percent_comissao_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Alt_Percent_comissao_2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Alt_Percent_comissao_2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Alt_Percent_comissao_2' in table 'FUNCIONARIOS' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Alt_Percent_comissao_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Alt_Percent_comissao_3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Alt_Percent_comissao_3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Alt_Percent_comissao_3' in table 'FUNCIONARIOS' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Alt_Percent_comissao_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Calc_Base_Comissao_1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Calc_Base_Comissao_1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Calc_Base_Comissao_1' in table 'FUNCIONARIOS' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Calc_Base_Comissao_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Calc_Base_Comissao_2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Calc_Base_Comissao_2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Calc_Base_Comissao_2' in table 'FUNCIONARIOS' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Calc_Base_Comissao_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Grupo_Clientes() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Grupo_ClientesColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grupo_Clientes' in table 'FUNCIONARIOS' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Grupo_ClientesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sec_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.Sec_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sec_Code' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.Sec_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property User_Level() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.User_LevelColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Level' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.User_LevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NSS() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.NSSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NSS' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.NSSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Foto() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.FotoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Foto' in table 'FUNCIONARIOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.FotoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodContabilistico() As String
            Get
                Try 
                    Return CType(Me(Me.tableFUNCIONARIOS.CodContabilisticoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodContabilistico' in table 'FUNCIONARIOS' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFUNCIONARIOS.CodContabilisticoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DEPARTAMENTOSRow() As DEPARTAMENTOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__FUNCIONAR__Depar__38996AB5")),DEPARTAMENTOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__FUNCIONAR__Depar__38996AB5"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableFUNCIONARIOS.DepartamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDepartamentoNull()
            Me(Me.tableFUNCIONARIOS.DepartamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me.tableFUNCIONARIOS.NomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNomeNull()
            Me(Me.tableFUNCIONARIOS.NomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsApelidoNull() As Boolean
            Return Me.IsNull(Me.tableFUNCIONARIOS.ApelidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetApelidoNull()
            Me(Me.tableFUNCIONARIOS.ApelidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUser_PassNull() As Boolean
            Return Me.IsNull(Me.tableFUNCIONARIOS.User_PassColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUser_PassNull()
            Me(Me.tableFUNCIONARIOS.User_PassColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMoradaNull() As Boolean
            Return Me.IsNull(Me.tableFUNCIONARIOS.MoradaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMoradaNull()
            Me(Me.tableFUNCIONARIOS.MoradaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLocalidadeNull() As Boolean
            Return Me.IsNull(Me.tableFUNCIONARIOS.LocalidadeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLocalidadeNull()
            Me(Me.tableFUNCIONARIOS.LocalidadeColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
