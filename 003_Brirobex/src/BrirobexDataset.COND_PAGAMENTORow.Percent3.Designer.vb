Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class COND_PAGAMENTORow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent3() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent3Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent3' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent4() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent4Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent4' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent5() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent5Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent5' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent6() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent6Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent6' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent7() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent7Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent7' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent8() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent8Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent8' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent9() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent9Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent9' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent10() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent10Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent10' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent11() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent11Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent11' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Percent12() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Percent12Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Percent12' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Percent12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo1' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo2' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo3' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo4() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo4Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo4' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo5() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo5Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo5' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo6() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo6Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo6' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo7() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo7Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo7' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo8() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo8Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo8' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo9() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo9Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo9' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo10() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo10Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo10' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo11() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo11Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo11' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo12() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.Prazo12Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo12' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.Prazo12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Importancia() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.ImportanciaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importancia' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.ImportanciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prazo() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCOND_PAGAMENTO.PrazoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prazo' in table 'COND_PAGAMENTO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCOND_PAGAMENTO.PrazoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsReciboNull() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.ReciboColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetReciboNull()
            Me(Me.tableCOND_PAGAMENTO.ReciboColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPagoNull() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.PagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPagoNull()
            Me(Me.tableCOND_PAGAMENTO.PagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPPercentNull() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.PPercentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPPercentNull()
            Me(Me.tableCOND_PAGAMENTO.PPercentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPFixoNull() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.PFixoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPFixoNull()
            Me(Me.tableCOND_PAGAMENTO.PFixoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent1Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent1Null()
            Me(Me.tableCOND_PAGAMENTO.Percent1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent2Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent2Null()
            Me(Me.tableCOND_PAGAMENTO.Percent2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent3Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent3Null()
            Me(Me.tableCOND_PAGAMENTO.Percent3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent4Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent4Null()
            Me(Me.tableCOND_PAGAMENTO.Percent4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent5Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent5Null()
            Me(Me.tableCOND_PAGAMENTO.Percent5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent6Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent6Null()
            Me(Me.tableCOND_PAGAMENTO.Percent6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent7Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent7Null()
            Me(Me.tableCOND_PAGAMENTO.Percent7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent8Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent8Null()
            Me(Me.tableCOND_PAGAMENTO.Percent8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent9Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent9Null()
            Me(Me.tableCOND_PAGAMENTO.Percent9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent10Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent10Null()
            Me(Me.tableCOND_PAGAMENTO.Percent10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent11Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent11Null()
            Me(Me.tableCOND_PAGAMENTO.Percent11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercent12Null() As Boolean
            Return Me.IsNull(Me.tableCOND_PAGAMENTO.Percent12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercent12Null()
            Me(Me.tableCOND_PAGAMENTO.Percent12Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
