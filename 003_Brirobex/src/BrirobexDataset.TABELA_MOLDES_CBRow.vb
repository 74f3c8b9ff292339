' Gives typed access to rows of three tables in the BrirobexDataset DataSet. It provides null
' tests and null setters for four columns of DOCUMENTO_WORK_LN_3 rows, typed properties with
' matching null helpers for TABELA_MOLDES_CB rows, and three typed properties for TABELA_MOLDES_LN
' rows. Every accessor reads or writes the base DataRow indexer through a column object held by
' the row's own table, which the row keeps in a field. Getters convert the stored Object with
' CType, so a DBNull cell should be tested with the matching IsXNull function before it is read.
' Storing DBNull is done through the SetXNull subs. A TABELA_MOLDES_CB row reaches its
' TABELA_MOLDES_LN children through a named relation on its table, and gets an empty array when
' that relation is absent.
Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCUMENTO_WORK_LN_3Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Returns True when the Pronto cell holds DBNull, using the DataRow.IsNull overload that
        ''' takes a DataColumn. It only reads the cell and changes no row state, so it can be called
        ''' freely before any typed read of Pronto.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsProntoNull() As Boolean
            Return Me.IsNull(Me.tableDOCUMENTO_WORK_LN_3.ProntoColumn)
        End Function
        
        ''' <summary>
        ''' Clears Pronto by storing Convert.DBNull, which is the same object as DBNull.Value. After
        ''' this call IsProntoNull returns True. If the column is configured to refuse nulls, the
        ''' DataRow assignment throws instead of storing the value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetProntoNull()
            Me(Me.tableDOCUMENTO_WORK_LN_3.ProntoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Same null test as IsProntoNull, applied to the Executing column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExecutingNull() As Boolean
            Return Me.IsNull(Me.tableDOCUMENTO_WORK_LN_3.ExecutingColumn)
        End Function
        
        ''' <summary>
        ''' Writing through the indexer marks an Unchanged row as Modified in DataRow state
        ''' tracking. Clearing Executing therefore counts as an edit when the DataSet's changes are
        ''' later collected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExecutingNull()
            Me(Me.tableDOCUMENTO_WORK_LN_3.ExecutingColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for CodBarras. The cell is DBNull here both when it was loaded as null and
        ''' when SetCodBarrasNull was called on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodBarrasNull() As Boolean
            Return Me.IsNull(Me.tableDOCUMENTO_WORK_LN_3.CodBarrasColumn)
        End Function
        
        ''' <summary>
        ''' Counterpart to IsCodBarrasNull. After this call that function reports True until a
        ''' non-null value is written to the column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodBarrasNull()
            Me(Me.tableDOCUMENTO_WORK_LN_3.CodBarrasColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Preco. A price of 0 and a DBNull price are different states, and only the
        ''' DBNull one makes this return True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrecoNull() As Boolean
            Return Me.IsNull(Me.tableDOCUMENTO_WORK_LN_3.PrecoColumn)
        End Function
        
        ''' <summary>
        ''' Clears Preco to DBNull rather than to zero. A later IsPrecoNull then reports True
        ''' instead of the row showing a price of 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrecoNull()
            Me(Me.tableDOCUMENTO_WORK_LN_3.PrecoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class TABELA_MOLDES_CBRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed view of the table that owns this row. It is cast once in the constructor so every
        ''' accessor below can reach its column objects without casting Me.Table again.
        ''' </summary>
        Private tableTABELA_MOLDES_CB As TABELA_MOLDES_CBDataTable
        
        ''' <summary>
        ''' Declared Friend, so rows are built by ADO.NET through a DataRowBuilder when the table
        ''' creates or loads a row, not by outside callers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor attaches the row to its table. This must happen before Me.Table
            ' can be read on the next line.
            MyBase.New(rb)
            ' CType throws InvalidCastException if the owning table is not a
            ' TABELA_MOLDES_CBDataTable, so this row class works only inside that table type.
            Me.tableTABELA_MOLDES_CB = CType(Me.Table,TABELA_MOLDES_CBDataTable)
        End Sub
        
        ''' <summary>
        ''' String value of Descricao. A DBNull cell cannot convert to String, so reading it without
        ''' checking IsDescricaoNull first raises StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Descricao() As String
            Get
                Try 
                    ' The indexer returns Object, and CType converts it to the property type. This
                    ' conversion is the step that fails when the cell holds DBNull.
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The failed cast is passed as the inner exception, so its own message stays
                    ' available when the failure is diagnosed.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assignment goes through the DataRow indexer, which converts the value to the
                ' column's DataType, applies the column's constraints and raises the table's
                ' column-changing events.
                Me(Me.tableTABELA_MOLDES_CB.DescricaoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CodForma is read and written as Long here. The TABELA_MOLDES_LN rows below carry a
        ''' CodForma column of the same .NET type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodForma() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.CodFormaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodForma' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.CodFormaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' MrgTop and the next three Integer properties share one pattern: an Integer read with a
        ''' DBNull guard and a plain write through the indexer. Example: a DBNull cell makes
        ''' IsMrgTopNull return True and makes a read of MrgTop throw StrongTypingException, while a
        ''' cell holding 0 reads back as 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MrgTop() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.MrgTopColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MrgTop' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.MrgTopColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same guard as MrgTop. Each property has its own Catch block, so the exception
        ''' message names the exact column that held DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MrgBot() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.MrgBotColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MrgBot' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.MrgBotColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Writing MrgEsq affects only its own column. No property in this class derives one
        ''' Integer column from another.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MrgEsq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.MrgEsqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MrgEsq' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.MrgEsqColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same read and write pattern as the other Integer columns. Storing DBNull here goes
        ''' through SetMrgDirNull, because this setter takes an Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MrgDir() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.MrgDirColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MrgDir' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.MrgDirColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Altura, AltEsq and AltDir are independent columns. Setting one does not change the
        ''' others, and each has its own IsXNull and SetXNull pair further down.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Altura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.AlturaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Altura' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.AlturaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer read of AltEsq. It throws StrongTypingException naming AltEsq when the cell is
        ''' DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AltEsq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.AltEsqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AltEsq' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.AltEsqColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer read of AltDir with the same guard as AltEsq.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AltDir() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.AltDirColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AltDir' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.AltDirColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Base is an ordinary property name here. Inside this class, MyBase, not Base, refers to
        ''' the DataRow base class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Base() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.BaseColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Base' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.BaseColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the other properties, this getter has no Try block and no IsCodigo_AutoNull
        ''' helper exists in this class. A DBNull value therefore surfaces as the raw
        ''' InvalidCastException from CType, not as a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Auto() As Long
            Get
                Return CType(Me(Me.tableTABELA_MOLDES_CB.Codigo_AutoColumn),Long)
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.Codigo_AutoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CType converts the stored object to Decimal without rounding. For example, a stored 12.5
        ''' reads back exactly as 12.5D.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Diametro() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.DiametroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Diametro' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.DiametroColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here keeps Raio consistent with Diametro. Each is stored and read on its own, so
        ''' writing Diametro = 10 leaves Raio unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Raio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.RaioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Raio' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.RaioColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal column with the standard DBNull guard. The getter returns the stored value as
        ''' is, with no unit conversion or normalization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AnguloEnt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.AnguloEntColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AnguloEnt' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.AnguloEntColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written independently of AnguloEnt. This class enforces no relation between the
        ''' two values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AnguloSai() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.AnguloSaiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AnguloSai' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.AnguloSaiColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal column with the same DBNull guard as the other Decimal properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Flecha() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_CB.FlechaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flecha' in table 'TABELA_MOLDES_CB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_CB.FlechaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each IsXNull below pairs with the property of the same name: call it first, and read the
        ''' property only when it returns False. For Descricao this also lets callers tell an empty
        ''' string apart from a missing value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.DescricaoColumn)
        End Function
        
        ''' <summary>
        ''' This sub is the explicit way to mark Descricao as DBNull, after which IsDescricaoNull
        ''' returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescricaoNull()
            Me(Me.tableTABELA_MOLDES_CB.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks CodForma before its Long getter is used. The getter cannot return a sentinel for
        ''' a missing value, so this test is the only typed way to detect one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodFormaNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.CodFormaColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in CodForma. A Long setter cannot express a missing value, so this sub is
        ''' needed for that case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodFormaNull()
            Me(Me.tableTABELA_MOLDES_CB.CodFormaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IsMrgTopNull and the following Integer null tests each call DataRow.IsNull on their own
        ''' column. They do not read or convert the value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMrgTopNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.MrgTopColumn)
        End Function
        
        ''' <summary>
        ''' After this call, reading MrgTop throws StrongTypingException until a number is written
        ''' again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMrgTopNull()
            Me(Me.tableTABELA_MOLDES_CB.MrgTopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMrgBotNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.MrgBotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMrgBotNull()
            Me(Me.tableTABELA_MOLDES_CB.MrgBotColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for MrgEsq, independent of the other Integer columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMrgEsqNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.MrgEsqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMrgEsqNull()
            Me(Me.tableTABELA_MOLDES_CB.MrgEsqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMrgDirNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.MrgDirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMrgDirNull()
            Me(Me.tableTABELA_MOLDES_CB.MrgDirColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True only for a DBNull Altura. An Altura of 0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAlturaNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.AlturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAlturaNull()
            Me(Me.tableTABELA_MOLDES_CB.AlturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAltEsqNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.AltEsqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAltEsqNull()
            Me(Me.tableTABELA_MOLDES_CB.AltEsqColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for AltDir, used before reading the AltDir property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAltDirNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.AltDirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAltDirNull()
            Me(Me.tableTABELA_MOLDES_CB.AltDirColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Base. Reading the Base property while this returns True throws
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBaseNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.BaseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBaseNull()
            Me(Me.tableTABELA_MOLDES_CB.BaseColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The Decimal null tests from here on follow the same rule as the Integer ones: only
        ''' DBNull counts, and a stored 0 is reported as present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDiametroNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.DiametroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDiametroNull()
            Me(Me.tableTABELA_MOLDES_CB.DiametroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRaioNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.RaioColumn)
        End Function
        
        ''' <summary>
        ''' Clears Raio without touching Diametro, which keeps its current value or null state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRaioNull()
            Me(Me.tableTABELA_MOLDES_CB.RaioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAnguloEntNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.AnguloEntColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAnguloEntNull()
            Me(Me.tableTABELA_MOLDES_CB.AnguloEntColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for AnguloSai, separate from the AnguloEnt test above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAnguloSaiNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.AnguloSaiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAnguloSaiNull()
            Me(Me.tableTABELA_MOLDES_CB.AnguloSaiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlechaNull() As Boolean
            Return Me.IsNull(Me.tableTABELA_MOLDES_CB.FlechaColumn)
        End Function
        
        ''' <summary>
        ''' Clears Flecha. As with every SetXNull here, the write goes through the indexer and marks
        ''' an Unchanged row as Modified.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlechaNull()
            Me(Me.tableTABELA_MOLDES_CB.FlechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns the TABELA_MOLDES_LN rows linked to this row through the named child relation on
        ''' its table. DataRow.GetChildRows does the matching from the relation's key columns; no
        ''' matching is done in this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetTABELA_MOLDES_LNRows() As TABELA_MOLDES_LNRow()
            ' The relation collection returns Nothing for a name it does not hold. A table without
            ' that relation therefore yields an empty array instead of an exception.
            If (Me.Table.ChildRelations("FK__TABELA_MO__Codig__7BFB3C20") Is Nothing) Then
                ' An upper bound of -1 creates a zero-length array, so callers can loop over the
                ' result without a Nothing check.
                Return New TABELA_MOLDES_LNRow(-1) {}
            Else
                ' The relation is looked up by name a second time here. GetChildRows returns a
                ' DataRow array, and the CType succeeds only when that array is of the
                ' TABELA_MOLDES_LNRow type.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK__TABELA_MO__Codig__7BFB3C20")),TABELA_MOLDES_LNRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TABELA_MOLDES_LNRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Built the same way as TABELA_MOLDES_CBRow: the base constructor attaches the row, then
        ''' the owning table is cast and kept in tableTABELA_MOLDES_LN for the accessors below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTABELA_MOLDES_LN = CType(Me.Table,TABELA_MOLDES_LNDataTable)
        End Sub
        
        ''' <summary>
        ''' As in TABELA_MOLDES_CBRow, this getter has no guard. A DBNull value throws
        ''' InvalidCastException directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo_Auto() As Long
            Get
                Return CType(Me(Me.tableTABELA_MOLDES_LN.Codigo_AutoColumn),Long)
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_LN.Codigo_AutoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long value of Codigo with the usual DBNull guard. Reading a DBNull cell throws
        ''' StrongTypingException naming table TABELA_MOLDES_LN.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Codigo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_LN.CodigoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'TABELA_MOLDES_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_LN.CodigoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds a Long like CodForma on the parent row class. Nothing in this class copies that
        ''' value from the parent or checks it against the parent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodForma() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTABELA_MOLDES_LN.CodFormaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodForma' in table 'TABELA_MOLDES_LN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTABELA_MOLDES_LN.CodFormaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
