Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCFINAL_CBRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Clears CBarras by storing Convert.DBNull, the same object as DBNull.Value. The write
        ''' goes through the DataRow indexer, so ColumnChanging and ColumnChanged fire, and
        ''' NoNullAllowedException is thrown if the column does not allow DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCBarrasNull()
            ' Addressing the column by its DataColumn object skips a lookup by name, but the
            ' column must belong to this row's table or the indexer throws an ArgumentException.
            Me(Me.tableDOCFINAL_CB.CBarrasColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True only when Peso_Total currently holds DBNull; a stored numeric zero is a
        ''' real value, so a row with Peso_Total 0 gives False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeso_TotalNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Peso_TotalColumn)
        End Function
        
        ''' <summary>
        ''' After this runs, IsPeso_TotalNull returns True and Me(Peso_TotalColumn) yields
        ''' DBNull.Value, which is not Nothing in Visual Basic, so an "Is Nothing" test on the raw
        ''' value still gives False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeso_TotalNull()
            Me(Me.tableDOCFINAL_CB.Peso_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks OPrinted through the DataColumn overload of IsNull; a column object taken from
        ''' another table raises an ArgumentException instead of returning False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOPrintedNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.OPrintedColumn)
        End Function
        
        ''' <summary>
        ''' Clearing OPrinted on an Unchanged row moves its RowState to Modified, so the row is then
        ''' included by GetChanges and by a later AcceptChanges or RejectChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOPrintedNull()
            Me(Me.tableDOCFINAL_CB.OPrintedColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether Valor_Base holds DBNull. It only reads, so it raises no column events
        ''' and leaves RowState as it was.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsValor_BaseNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Valor_BaseColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull to Valor_Base; if that column is ReadOnly the indexer throws
        ''' ReadOnlyException and the stored value stays unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetValor_BaseNull()
            Me(Me.tableDOCFINAL_CB.Valor_BaseColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Applies the same DBNull test to Descontos. The answer comes from the row's default
        ''' version, so between BeginEdit and EndEdit it already sees a pending SetDescontosNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescontosNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.DescontosColumn)
        End Function
        
        ''' <summary>
        ''' Inside a BeginEdit block this DBNull goes into the proposed version and CancelEdit can
        ''' still discard it; outside such a block it is committed to the current version at once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescontosNull()
            Me(Me.tableDOCFINAL_CB.DescontosColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks CstTransp for DBNull; test it before any arithmetic on the column, because
        ''' converting DBNull to a number such as Decimal throws InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCstTranspNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CstTranspColumn)
        End Function
        
        ''' <summary>
        ''' Clears CstTransp only; each Set sub touches just its own column, so no other column of
        ''' the row changes as a side effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCstTranspNull()
            Me(Me.tableDOCFINAL_CB.CstTranspColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests ValorTotal alone; a False result says nothing about whether the row's other value
        ''' columns are filled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsValorTotalNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.ValorTotalColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in ValorTotal. A ColumnChanging handler sees DBNull as the proposed value
        ''' and can reject the change by throwing, in which case the old total stays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetValorTotalNull()
            Me(Me.tableDOCFINAL_CB.ValorTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Example: a row with ValorIva 23 gives False here; after SetValorIvaNull it gives True,
        ''' and RejectChanges on that Modified row brings back 23 and False again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsValorIvaNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.ValorIvaColumn)
        End Function
        
        ''' <summary>
        ''' Clears ValorIva. After AcceptChanges the DBNull becomes the original value too, so
        ''' RejectChanges can no longer restore the earlier number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetValorIvaNull()
            Me(Me.tableDOCFINAL_CB.ValorIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns whether AgrvEnergetico is DBNull; like every Is function here it has no effect
        ''' on the row and may be called any number of times.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAgrvEnergeticoNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.AgrvEnergeticoColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into AgrvEnergetico. On a row whose RowState is Deleted the indexer throws
        ''' DeletedRowInaccessibleException, so clear columns before deleting, not after.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAgrvEnergeticoNull()
            Me(Me.tableDOCFINAL_CB.AgrvEnergeticoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for GrandTotal, using the same IsNull call as the other functions; only DBNull
        ''' counts as empty, and any stored number, including negative ones, gives False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGrandTotalNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.GrandTotalColumn)
        End Function
        
        ''' <summary>
        ''' Clears GrandTotal. Calling it twice is harmless: the second write stores the same DBNull
        ''' again and the Is function still returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGrandTotalNull()
            Me(Me.tableDOCFINAL_CB.GrandTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks whether Desconto_PP holds DBNull before its typed value is read or used in a
        ''' calculation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDesconto_PPNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Desconto_PPColumn)
        End Function
        
        ''' <summary>
        ''' Resets Desconto_PP to DBNull through the indexer, raising the usual column change events
        ''' for that single column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDesconto_PPNull()
            Me(Me.tableDOCFINAL_CB.Desconto_PPColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True when PercentDescontoPP is DBNull. A stored percentage of 0 gives False,
        ''' because zero is a value here, not an absence.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercentDescontoPPNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.PercentDescontoPPColumn)
        End Function
        
        ''' <summary>
        ''' Clears PercentDescontoPP; columns such as ValorDescPP are left untouched and must be
        ''' cleared separately if they should go too.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercentDescontoPPNull()
            Me(Me.tableDOCFINAL_CB.PercentDescontoPPColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for ValorDescPP, for use before reading the amount so that DBNull is not
        ''' passed into numeric code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsValorDescPPNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.ValorDescPPColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull to ValorDescPP, which marks the row as changed; after that,
        ''' HasVersion(DataRowVersion.Original) still holds the earlier amount until AcceptChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetValorDescPPNull()
            Me(Me.tableDOCFINAL_CB.ValorDescPPColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether PercentDescontoGlobal holds DBNull; the check reads the stored value
        ''' directly and does no conversion, so it cannot throw an InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPercentDescontoGlobalNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.PercentDescontoGlobalColumn)
        End Function
        
        ''' <summary>
        ''' Clears PercentDescontoGlobal; the AllowDBNull setting of that column decides whether
        ''' this write succeeds or throws NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPercentDescontoGlobalNull()
            Me(Me.tableDOCFINAL_CB.PercentDescontoGlobalColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests DescontosGlobais for DBNull in the same way as the per-column checks above it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescontosGlobaisNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.DescontosGlobaisColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in DescontosGlobais through the indexer, so any listeners bound to the
        ''' table's column change events are notified.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescontosGlobaisNull()
            Me(Me.tableDOCFINAL_CB.DescontosGlobaisColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for DataEmissao; an unset date in this column is stored as DBNull rather than
        ''' as DateTime.MinValue, so this function, not a date comparison, detects the empty state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDataEmissaoNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.DataEmissaoColumn)
        End Function
        
        ''' <summary>
        ''' Clears DataEmissao; after this, IsDataEmissaoNull returns True until a date is written
        ''' to the column again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDataEmissaoNull()
            Me(Me.tableDOCFINAL_CB.DataEmissaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns whether CodRecibo holds DBNull, which lets callers tell a cleared code apart
        ''' from one that has a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodReciboNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodReciboColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into CodRecibo, replacing whatever code was stored; the previous value
        ''' survives only in the row's original version until AcceptChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodReciboNull()
            Me(Me.tableDOCFINAL_CB.CodReciboColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks Export_GRM for DBNull; like the other Export_ checks it tests only its own column
        ''' and not the matching Cod column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExport_GRMNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Export_GRMColumn)
        End Function
        
        ''' <summary>
        ''' Clears Export_GRM alone. Clearing CodGRM as well needs a separate call to SetCodGRMNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExport_GRMNull()
            Me(Me.tableDOCFINAL_CB.Export_GRMColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for CodGRM, using the same DataColumn-based IsNull call as the rest of the
        ''' file.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodGRMNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodGRMColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in CodGRM; on an Added row the RowState stays Added, since a new row is
        ''' not counted as Modified.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodGRMNull()
            Me(Me.tableDOCFINAL_CB.CodGRMColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True when Export_FT is DBNull; a False value means some value is stored,
        ''' whatever that value is.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExport_FTNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Export_FTColumn)
        End Function
        
        ''' <summary>
        ''' Clears Export_FT through the row indexer, firing ColumnChanging before the value is
        ''' stored and ColumnChanged after it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExport_FTNull()
            Me(Me.tableDOCFINAL_CB.Export_FTColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests CodFT for DBNull before the code is read or compared.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodFTNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodFTColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into CodFT; a Detached row accepts the write without any RowState change,
        ''' because it belongs to no table's change tracking yet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodFTNull()
            Me(Me.tableDOCFINAL_CB.CodFTColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether Export_GT holds DBNull, with the same rules as the other Export_ checks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExport_GTNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Export_GTColumn)
        End Function
        
        ''' <summary>
        ''' Clears Export_GT; during BeginEdit the change stays pending until EndEdit, and
        ''' RowChanging and RowChanged are raised only then.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExport_GTNull()
            Me(Me.tableDOCFINAL_CB.Export_GTColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for CodGT; run it before using the column's content as a real code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodGTNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodGTColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull to CodGT, and the row's earlier CodGT remains reachable through
        ''' DataRowVersion.Original while the row is Modified.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodGTNull()
            Me(Me.tableDOCFINAL_CB.CodGTColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks Export_GTO for DBNull. It is independent of Export_GT, so each of the two columns
        ''' needs its own check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExport_GTONull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Export_GTOColumn)
        End Function
        
        ''' <summary>
        ''' Clears Export_GTO only; Export_GT and CodGTO keep their stored values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExport_GTONull()
            Me(Me.tableDOCFINAL_CB.Export_GTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns whether CodGTO is DBNull, a read that never changes RowState.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodGTONull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodGTOColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in CodGTO, subject to the column's AllowDBNull and ReadOnly settings like
        ''' every other Set sub in the class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodGTONull()
            Me(Me.tableDOCFINAL_CB.CodGTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Export_OP; as with the other checks, only DBNull gives True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExport_OPNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Export_OPColumn)
        End Function
        
        ''' <summary>
        ''' Clears Export_OP; repeated calls leave the row in the same state as a single call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExport_OPNull()
            Me(Me.tableDOCFINAL_CB.Export_OPColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks CodOP for DBNull, reading through the row's default version.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodOPNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodOPColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into CodOP, which a handler on the table's ColumnChanging event can still
        ''' veto by throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodOPNull()
            Me(Me.tableDOCFINAL_CB.CodOPColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether Export_OPNC holds DBNull; it is separate from Export_OP even though the
        ''' names share a prefix.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExport_OPNCNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Export_OPNCColumn)
        End Function
        
        ''' <summary>
        ''' Clears Export_OPNC without touching Export_OP or CodOPNC.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExport_OPNCNull()
            Me(Me.tableDOCFINAL_CB.Export_OPNCColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for CodOPNC, for use before the stored code is read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodOPNCNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodOPNCColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into CodOPNC through the same indexer path as the other Set subs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodOPNCNull()
            Me(Me.tableDOCFINAL_CB.CodOPNCColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True when Export_OPM is DBNull and False for any stored value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsExport_OPMNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Export_OPMColumn)
        End Function
        
        ''' <summary>
        ''' Clears Export_OPM; the change appears in GetChanges output until AcceptChanges commits
        ''' it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetExport_OPMNull()
            Me(Me.tableDOCFINAL_CB.Export_OPMColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks CodOPM for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodOPMNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CodOPMColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in CodOPM, firing column change events for that column only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodOPMNull()
            Me(Me.tableDOCFINAL_CB.CodOPMColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Total_VD; a stored total of 0 gives False, so zero and empty stay
        ''' distinguishable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTotal_VDNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Total_VDColumn)
        End Function
        
        ''' <summary>
        ''' Clears Total_VD; converting the raw value afterwards with CDec or CDbl throws
        ''' InvalidCastException, so check IsTotal_VDNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTotal_VDNull()
            Me(Me.tableDOCFINAL_CB.Total_VDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether Cod_Obra holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_ObraNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Cod_ObraColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into Cod_Obra, leaving the row's other columns as they are.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_ObraNull()
            Me(Me.tableDOCFINAL_CB.Cod_ObraColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks Viatura for DBNull before its content is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsViaturaNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.ViaturaColumn)
        End Function
        
        ''' <summary>
        ''' Clears Viatura through the indexer; it throws DeletedRowInaccessibleException on a
        ''' Deleted row, like every Set sub here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetViaturaNull()
            Me(Me.tableDOCFINAL_CB.ViaturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Local_Carga, separate from Local_Descarga.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLocal_CargaNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Local_CargaColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into Local_Carga only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLocal_CargaNull()
            Me(Me.tableDOCFINAL_CB.Local_CargaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns whether Local_Descarga is DBNull, independent of the Local_Carga check above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLocal_DescargaNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Local_DescargaColumn)
        End Function
        
        ''' <summary>
        ''' Clears Local_Descarga; Local_Carga keeps its value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLocal_DescargaNull()
            Me(Me.tableDOCFINAL_CB.Local_DescargaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks Data_Carga for DBNull. This column is tested separately from Hora_Carga, so one
        ''' can be empty while the other is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_CargaNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Data_CargaColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in Data_Carga without touching Hora_Carga.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_CargaNull()
            Me(Me.tableDOCFINAL_CB.Data_CargaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Hora_Carga, with the same DBNull-only rule.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHora_CargaNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Hora_CargaColumn)
        End Function
        
        ''' <summary>
        ''' Clears Hora_Carga; after this, IsHora_CargaNull returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHora_CargaNull()
            Me(Me.tableDOCFINAL_CB.Hora_CargaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether Nome holds DBNull; only DBNull counts, so this test alone does not show
        ''' whether a stored text has any characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.NomeColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into Nome through the row indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNomeNull()
            Me(Me.tableDOCFINAL_CB.NomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks Morada for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMoradaNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.MoradaColumn)
        End Function
        
        ''' <summary>
        ''' Clears Morada, leaving Localidade, Cod_Postal, Cidade and Pais as they were.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMoradaNull()
            Me(Me.tableDOCFINAL_CB.MoradaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Localidade.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLocalidadeNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.LocalidadeColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into Localidade only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLocalidadeNull()
            Me(Me.tableDOCFINAL_CB.LocalidadeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns whether Cod_Postal is DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCod_PostalNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Cod_PostalColumn)
        End Function
        
        ''' <summary>
        ''' Clears Cod_Postal through the indexer, subject to the column's AllowDBNull setting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCod_PostalNull()
            Me(Me.tableDOCFINAL_CB.Cod_PostalColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks Cidade for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCidadeNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.CidadeColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in Cidade.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCidadeNull()
            Me(Me.tableDOCFINAL_CB.CidadeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Pais.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPaisNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.PaisColumn)
        End Function
        
        ''' <summary>
        ''' Clears Pais; like each Set sub here, it changes only its own column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPaisNull()
            Me(Me.tableDOCFINAL_CB.PaisColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether Mesmo_Destino holds DBNull, using the same DataRow.IsNull call as every
        ''' other Is function in the class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMesmo_DestinoNull() As Boolean
            Return Me.IsNull(Me.tableDOCFINAL_CB.Mesmo_DestinoColumn)
        End Function
        
    End Class
    
End Class
