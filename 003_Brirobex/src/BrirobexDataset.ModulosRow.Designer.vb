Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DESCONTOS_CLIENTES_WORKSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodCli() As String
            Get
                Try 
                    Return CType(Me(Me.tableDESCONTOS_CLIENTES_WORKS.CodCliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodCli' in table 'DESCONTOS_CLIENTES_WORKS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDESCONTOS_CLIENTES_WORKS.CodCliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodWork() As String
            Get
                Try 
                    Return CType(Me(Me.tableDESCONTOS_CLIENTES_WORKS.CodWorkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodWork' in table 'DESCONTOS_CLIENTES_WORKS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDESCONTOS_CLIENTES_WORKS.CodWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Desconto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDESCONTOS_CLIENTES_WORKS.DescontoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desconto' in table 'DESCONTOS_CLIENTES_WORKS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDESCONTOS_CLIENTES_WORKS.DescontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nome_Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDESCONTOS_CLIENTES_WORKS.Nome_ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome_Cliente' in table 'DESCONTOS_CLIENTES_WORKS' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDESCONTOS_CLIENTES_WORKS.Nome_ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Preco() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDESCONTOS_CLIENTES_WORKS.PrecoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Preco' in table 'DESCONTOS_CLIENTES_WORKS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDESCONTOS_CLIENTES_WORKS.PrecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodCliNull() As Boolean
            Return Me.IsNull(Me.tableDESCONTOS_CLIENTES_WORKS.CodCliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodCliNull()
            Me(Me.tableDESCONTOS_CLIENTES_WORKS.CodCliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodWorkNull() As Boolean
            Return Me.IsNull(Me.tableDESCONTOS_CLIENTES_WORKS.CodWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodWorkNull()
            Me(Me.tableDESCONTOS_CLIENTES_WORKS.CodWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescontoNull() As Boolean
            Return Me.IsNull(Me.tableDESCONTOS_CLIENTES_WORKS.DescontoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescontoNull()
            Me(Me.tableDESCONTOS_CLIENTES_WORKS.DescontoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNome_ClienteNull() As Boolean
            Return Me.IsNull(Me.tableDESCONTOS_CLIENTES_WORKS.Nome_ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNome_ClienteNull()
            Me(Me.tableDESCONTOS_CLIENTES_WORKS.Nome_ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrecoNull() As Boolean
            Return Me.IsNull(Me.tableDESCONTOS_CLIENTES_WORKS.PrecoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrecoNull()
            Me(Me.tableDESCONTOS_CLIENTES_WORKS.PrecoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ModulosRow
        Inherits Global.System.Data.DataRow
        
        Private tableModulos As ModulosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableModulos = CType(Me.Table,ModulosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modulo1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Modulo1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modulo1' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Modulo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modulo1A() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Modulo1AColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modulo1A' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Modulo1AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modulo1B() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Modulo1BColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modulo1B' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Modulo1BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modulo1C() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Modulo1CColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modulo1C' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Modulo1CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modulo2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Modulo2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modulo2' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Modulo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modulo3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Modulo3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modulo3' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Modulo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modulo4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Modulo4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modulo4' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Modulo4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modulo5() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Modulo5Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modulo5' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Modulo5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modulo6() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Modulo6Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modulo6' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Modulo6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AssTelefone() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.AssTelefoneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssTelefone' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.AssTelefoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AssRemota() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.AssRemotaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssRemota' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.AssRemotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UpdatesAnuais() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.UpdatesAnuaisColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatesAnuais' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.UpdatesAnuaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Certificacao2011() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Certificacao2011Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Certificacao2011' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Certificacao2011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CertificacaoAbril2012() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableModulos.CertificacaoAbril2012Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CertificacaoAbril2012' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.CertificacaoAbril2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao1() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao1' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao2() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao2' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao3() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao3' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao4() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao4' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao5() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao5' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao6() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao6' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao7() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao7' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao8() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao8' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao9() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao9' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao10() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao10' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao11() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao11' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao12() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao12' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao13() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao13' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao14() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.Descricao14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao14' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.Descricao14Column) = value
            End Set
        End Property
        
    End Class
    
End Class
