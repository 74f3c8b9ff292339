Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AGDIMENSIONAISRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VEspessura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.VEspessuraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEspessura' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.VEspessuraColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VLadoSup() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.VLadoSupColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VLadoSup' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.VLadoSupColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valor_AG() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAGDIMENSIONAIS.Valor_AGColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valor_AG' in table 'AGDIMENSIONAIS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAGDIMENSIONAIS.Valor_AGColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CATEGORIASRow() As CATEGORIASRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__AGDIMENSI__Categ__21D600EE")),CATEGORIASRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__AGDIMENSI__Categ__21D600EE"))
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.DescricaoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDescricaoNull()
            Me(Me.tableAGDIMENSIONAIS.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCateg_ProdNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.Categ_ProdColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCateg_ProdNull()
            Me(Me.tableAGDIMENSIONAIS.Categ_ProdColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAreaNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.AreaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAreaNull()
            Me(Me.tableAGDIMENSIONAIS.AreaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVImportNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.VImportColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVImportNull()
            Me(Me.tableAGDIMENSIONAIS.VImportColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVMinNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.VMinColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVMinNull()
            Me(Me.tableAGDIMENSIONAIS.VMinColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTpAreaNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.TpAreaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTpAreaNull()
            Me(Me.tableAGDIMENSIONAIS.TpAreaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTpMtLnrNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.TpMtLnrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTpMtLnrNull()
            Me(Me.tableAGDIMENSIONAIS.TpMtLnrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAgPercentNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.AgPercentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAgPercentNull()
            Me(Me.tableAGDIMENSIONAIS.AgPercentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAgValorNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.AgValorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAgValorNull()
            Me(Me.tableAGDIMENSIONAIS.AgValorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAgMinNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.AgMinColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAgMinNull()
            Me(Me.tableAGDIMENSIONAIS.AgMinColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMetrosNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.MetrosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMetrosNull()
            Me(Me.tableAGDIMENSIONAIS.MetrosColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTpCaixaArNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.TpCaixaArColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTpCaixaArNull()
            Me(Me.tableAGDIMENSIONAIS.TpCaixaArColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTpEspessuraSupNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.TpEspessuraSupColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTpEspessuraSupNull()
            Me(Me.tableAGDIMENSIONAIS.TpEspessuraSupColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTpLadoSupNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.TpLadoSupColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTpLadoSupNull()
            Me(Me.tableAGDIMENSIONAIS.TpLadoSupColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVCaixaNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.VCaixaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVCaixaNull()
            Me(Me.tableAGDIMENSIONAIS.VCaixaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVEspessuraNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.VEspessuraColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVEspessuraNull()
            Me(Me.tableAGDIMENSIONAIS.VEspessuraColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVLadoSupNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.VLadoSupColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVLadoSupNull()
            Me(Me.tableAGDIMENSIONAIS.VLadoSupColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsValor_AGNull() As Boolean
            Return Me.IsNull(Me.tableAGDIMENSIONAIS.Valor_AGColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetValor_AGNull()
            Me(Me.tableAGDIMENSIONAIS.Valor_AGColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class AGFORMASRow
        Inherits Global.System.Data.DataRow

        Private tableAGFORMAS As AGFORMASDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAGFORMAS = CType(Me.Table, AGFORMASDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Codigo() As Integer
            Get
                Return CType(Me(Me.tableAGFORMAS.CodigoColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAGFORMAS.CodigoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Desccricao() As String
            Get
                Try
                    Return CType(Me(Me.tableAGFORMAS.DesccricaoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desccricao' in table 'AGFORMAS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAGFORMAS.DesccricaoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property VAgrav() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableAGFORMAS.VAgravColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VAgrav' in table 'AGFORMAS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableAGFORMAS.VAgravColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property VMin() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableAGFORMAS.VMinColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VMin' in table 'AGFORMAS' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableAGFORMAS.VMinColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDesccricaoNull() As Boolean
            Return Me.IsNull(Me.tableAGFORMAS.DesccricaoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDesccricaoNull()
            Me(Me.tableAGFORMAS.DesccricaoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsVAgravNull() As Boolean
            Return Me.IsNull(Me.tableAGFORMAS.VAgravColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetVAgravNull()
            Me(Me.tableAGFORMAS.VAgravColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsVMinNull() As Boolean
            Return Me.IsNull(Me.tableAGFORMAS.VMinColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetVMinNull()
            Me(Me.tableAGFORMAS.VMinColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TRANSFORM_CBRow
        Inherits Global.System.Data.DataRow

        Private tableTRANSFORM_CB As TRANSFORM_CBDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTRANSFORM_CB = CType(Me.Table, TRANSFORM_CBDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property CodigoCB() As String
            Get
                Return CType(Me(Me.tableTRANSFORM_CB.CodigoCBColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableTRANSFORM_CB.CodigoCBColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Descricao() As String
            Get
                Try
                    Return CType(Me(Me.tableTRANSFORM_CB.DescricaoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTRANSFORM_CB.DescricaoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property MdCalculo() As Integer
            Get
                Try
                    Return CType(Me(Me.tableTRANSFORM_CB.MdCalculoColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MdCalculo' in table 'TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTRANSFORM_CB.MdCalculoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TipoTR() As String
            Get
                Try
                    Return CType(Me(Me.tableTRANSFORM_CB.TipoTRColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoTR' in table 'TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTRANSFORM_CB.TipoTRColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Modificado() As String
            Get
                Try
                    Return CType(Me(Me.tableTRANSFORM_CB.ModificadoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modificado' in table 'TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTRANSFORM_CB.ModificadoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Automatico() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableTRANSFORM_CB.AutomaticoColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Automatico' in table 'TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTRANSFORM_CB.AutomaticoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property PAgravar() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableTRANSFORM_CB.PAgravarColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAgravar' in table 'TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTRANSFORM_CB.PAgravarColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Automatico_DP() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableTRANSFORM_CB.Automatico_DPColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Automatico_DP' in table 'TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTRANSFORM_CB.Automatico_DPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property ID_TB_Precos() As Long
            Get
                Try
                    Return CType(Me(Me.tableTRANSFORM_CB.ID_TB_PrecosColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_TB_Precos' in table 'TRANSFORM_CB' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTRANSFORM_CB.ID_TB_PrecosColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TIPOS_TRANSFORMRow() As TIPOS_TRANSFORMRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_TRANSFORM_CB_TIPOS_TRANSFORM")), TIPOS_TRANSFORMRow)
            End Get
            Set(ByVal value As TIPOS_TRANSFORMRow)
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_TRANSFORM_CB_TIPOS_TRANSFORM"))
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property MODO_CALCULORow() As MODO_CALCULORow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK__TRANSFORM__MdCal__5EDF0F2E")), MODO_CALCULORow)
            End Get
            Set(ByVal value As MODO_CALCULORow)
                Me.SetParentRow(value, Me.Table.ParentRelations("FK__TRANSFORM__MdCal__5EDF0F2E"))
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORM_CB.DescricaoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDescricaoNull()
            Me(Me.tableTRANSFORM_CB.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
