Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PRODUTOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of PRODUTOSRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCod_Auto = New Global.System.Data.DataColumn("Cod_Auto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Auto)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            Me.columnCategoria = New Global.System.Data.DataColumn("Categoria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoria)
            Me.columnTipo_Prod_1 = New Global.System.Data.DataColumn("Tipo_Prod_1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Prod_1)
            Me.columnTipo_Prod_2 = New Global.System.Data.DataColumn("Tipo_Prod_2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Prod_2)
            Me.columnTipo_Prod_3 = New Global.System.Data.DataColumn("Tipo_Prod_3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Prod_3)
            Me.columnTipo_Prod_4 = New Global.System.Data.DataColumn("Tipo_Prod_4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Prod_4)
            Me.columnTipo_Prod_5 = New Global.System.Data.DataColumn("Tipo_Prod_5", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Prod_5)
            Me.columnTipo_Prod_6 = New Global.System.Data.DataColumn("Tipo_Prod_6", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Prod_6)
            Me.columnPeso = New Global.System.Data.DataColumn("Peso", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso)
            Me.columnCor = New Global.System.Data.DataColumn("Cor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCor)
            Me.columnEspessura = New Global.System.Data.DataColumn("Espessura", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEspessura)
            Me.columnRecorte_X1 = New Global.System.Data.DataColumn("Recorte_X1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecorte_X1)
            Me.columnRecorte_Y1 = New Global.System.Data.DataColumn("Recorte_Y1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecorte_Y1)
            Me.columnRecorte_X2 = New Global.System.Data.DataColumn("Recorte_X2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecorte_X2)
            Me.columnRecorte_Y2 = New Global.System.Data.DataColumn("Recorte_Y2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecorte_Y2)
            Me.columnDistancia_Min = New Global.System.Data.DataColumn("Distancia_Min", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistancia_Min)
            Me.columnMolatura = New Global.System.Data.DataColumn("Molatura", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMolatura)
            Me.columnTransv_X = New Global.System.Data.DataColumn("Transv_X", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransv_X)
            Me.columnTransv_Y = New Global.System.Data.DataColumn("Transv_Y", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransv_Y)
            Me.columnDesperdicio_X = New Global.System.Data.DataColumn("Desperdicio_X", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesperdicio_X)
            Me.columnDesperdicio_Y = New Global.System.Data.DataColumn("Desperdicio_Y", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesperdicio_Y)
            Me.columnRec_Aut_Form = New Global.System.Data.DataColumn("Rec_Aut_Form", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRec_Aut_Form)
            Me.columnAng_Rec_Aut = New Global.System.Data.DataColumn("Ang_Rec_Aut", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAng_Rec_Aut)
            Me.columnArmazem = New Global.System.Data.DataColumn("Armazem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArmazem)
            Me.columnCavalete = New Global.System.Data.DataColumn("Cavalete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCavalete)
            Me.columnMed_X = New Global.System.Data.DataColumn("Med_X", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMed_X)
            Me.columnMed_Y = New Global.System.Data.DataColumn("Med_Y", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMed_Y)
            Me.columnTransv_XY = New Global.System.Data.DataColumn("Transv_XY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransv_XY)
            Me.columnDesperdicio = New Global.System.Data.DataColumn("Desperdicio", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesperdicio)
            Me.columnNotas = New Global.System.Data.DataColumn("Notas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotas)
            Me.columnUM_Compra = New Global.System.Data.DataColumn("UM_Compra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM_Compra)
            Me.columnUM_Venda = New Global.System.Data.DataColumn("UM_Venda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM_Venda)
            Me.columnModoCalculo = New Global.System.Data.DataColumn("ModoCalculo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModoCalculo)
            Me.columnIVA = New Global.System.Data.DataColumn("IVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIVA)
            Me.columnFornecedor = New Global.System.Data.DataColumn("Fornecedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFornecedor)
            Me.columnRef_Forn = New Global.System.Data.DataColumn("Ref_Forn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_Forn)
            Me.columnPelicula = New Global.System.Data.DataColumn("Pelicula", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPelicula)
            Me.columnEspessura2 = New Global.System.Data.DataColumn("Espessura2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEspessura2)
            Me.columnCamara = New Global.System.Data.DataColumn("Camara", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCamara)
            Me.columnPelicula2 = New Global.System.Data.DataColumn("Pelicula2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPelicula2)
            Me.columnEspessura3 = New Global.System.Data.DataColumn("Espessura3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEspessura3)
            Me.columnExistencias = New Global.System.Data.DataColumn("Existencias", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExistencias)
            Me.columnExisten_Dispon = New Global.System.Data.DataColumn("Existen_Dispon", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExisten_Dispon)
            Me.columnExisten_Encom = New Global.System.Data.DataColumn("Existen_Encom", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExisten_Encom)
            Me.columnExisten_Min = New Global.System.Data.DataColumn("Existen_Min", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExisten_Min)
            Me.columnCBarras = New Global.System.Data.DataColumn("CBarras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCBarras)
            Me.columnModificado = New Global.System.Data.DataColumn("Modificado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModificado)
            Me.columnTpPeca = New Global.System.Data.DataColumn("TpPeca", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTpPeca)
            Me.columnGrupoContab = New Global.System.Data.DataColumn("GrupoContab", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupoContab)
            Me.columnMove_Stock = New Global.System.Data.DataColumn("Move_Stock", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMove_Stock)
            Me.columnPrioritario = New Global.System.Data.DataColumn("Prioritario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrioritario)
            Me.columnTipo = New Global.System.Data.DataColumn("Tipo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo)
            Me.columnQuant_Etiq_Print = New Global.System.Data.DataColumn("Quant_Etiq_Print", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuant_Etiq_Print)
            Me.columnTpTemperado = New Global.System.Data.DataColumn("TpTemperado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTpTemperado)
            Me.columnTipoProd = New Global.System.Data.DataColumn("TipoProd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoProd)
            Me.columnCons_Silica = New Global.System.Data.DataColumn("Cons_Silica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCons_Silica)
            Me.columnActivo = New Global.System.Data.DataColumn("Activo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActivo)
            Me.columnCxButylKgM = New Global.System.Data.DataColumn("CxButylKgM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCxButylKgM)
            Me.columnCxMontagemKgM = New Global.System.Data.DataColumn("CxMontagemKgM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCxMontagemKgM)
            Me.columnCxSilicaKgM = New Global.System.Data.DataColumn("CxSilicaKgM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCxSilicaKgM)
            Me.columnDesperdicioRetCh_X = New Global.System.Data.DataColumn("DesperdicioRetCh_X", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesperdicioRetCh_X)
            Me.columnDesperdicioRetCh_Y = New Global.System.Data.DataColumn("DesperdicioRetCh_Y", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesperdicioRetCh_Y)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columnCod_Auto}, true))
            Me.columnCod_Auto.AutoIncrement = true
            Me.columnCod_Auto.AllowDBNull = false
            Me.columnCod_Auto.ReadOnly = true
            Me.columnCod_Auto.Unique = true
            Me.columnCodigo.MaxLength = 30
            Me.columnDescricao.MaxLength = 100
            Me.columnCategoria.MaxLength = 50
            Me.columnTipo_Prod_1.DefaultValue = false
            Me.columnTipo_Prod_2.DefaultValue = false
            Me.columnTipo_Prod_3.DefaultValue = false
            Me.columnTipo_Prod_4.DefaultValue = false
            Me.columnTipo_Prod_5.DefaultValue = false
            Me.columnTipo_Prod_6.DefaultValue = false
            Me.columnPeso.DefaultValue = CType(0R,Double)
            Me.columnCor.MaxLength = 20
            Me.columnEspessura.DefaultValue = CType(0R,Double)
            Me.columnRecorte_X1.DefaultValue = CType(0R,Double)
            Me.columnRecorte_Y1.DefaultValue = CType(0R,Double)
            Me.columnRecorte_X2.DefaultValue = CType(0R,Double)
            Me.columnRecorte_Y2.DefaultValue = CType(0R,Double)
            Me.columnDistancia_Min.DefaultValue = CType(0R,Double)
            Me.columnMolatura.DefaultValue = CType(0R,Double)
            Me.columnTransv_X.DefaultValue = CType(0R,Double)
            Me.columnTransv_Y.DefaultValue = CType(0R,Double)
            Me.columnDesperdicio_X.DefaultValue = CType(0R,Double)
            Me.columnDesperdicio_Y.DefaultValue = CType(0R,Double)
            Me.columnRec_Aut_Form.DefaultValue = CType(0R,Double)
            Me.columnAng_Rec_Aut.DefaultValue = 0
            Me.columnArmazem.MaxLength = 50
            Me.columnCavalete.MaxLength = 50
            Me.columnMed_X.DefaultValue = CType(0R,Double)
            Me.columnMed_Y.DefaultValue = CType(0R,Double)
            Me.columnTransv_XY.MaxLength = 2
            Me.columnDesperdicio.DefaultValue = false
            Me.columnNotas.MaxLength = 250
            Me.columnIVA.MaxLength = 3
            Me.columnRef_Forn.MaxLength = 50
            Me.columnPelicula.DefaultValue = CType(0R,Double)
            Me.columnEspessura2.DefaultValue = CType(0R,Double)
            Me.columnCamara.DefaultValue = CType(0R,Double)
            Me.columnPelicula2.DefaultValue = CType(0R,Double)
            Me.columnEspessura3.DefaultValue = CType(0R,Double)
            Me.columnExistencias.DefaultValue = CType(0,Decimal)
            Me.columnExisten_Dispon.DefaultValue = CType(0,Decimal)
            Me.columnExisten_Encom.DefaultValue = CType(0,Decimal)
            Me.columnExisten_Min.DefaultValue = CType(0,Decimal)
            Me.columnCBarras.MaxLength = 50
            Me.columnModificado.MaxLength = 50
            Me.columnTpPeca.DefaultValue = false
            Me.columnGrupoContab.DefaultValue = CType(0,Decimal)
            Me.columnMove_Stock.DefaultValue = true
            Me.columnPrioritario.DefaultValue = 0
            Me.columnTipo.DefaultValue = "P"
            Me.columnTipo.MaxLength = 1
            Me.columnQuant_Etiq_Print.DefaultValue = 0
            Me.columnTpTemperado.DefaultValue = false
            Me.columnTipoProd.DefaultValue = "Produto"
            Me.columnTipoProd.MaxLength = 20
            Me.columnCons_Silica.DefaultValue = CType(0,Decimal)
            Me.columnActivo.DefaultValue = true
            Me.columnCxButylKgM.DefaultValue = CType(0,Decimal)
            Me.columnCxMontagemKgM.DefaultValue = CType(0,Decimal)
            Me.columnCxSilicaKgM.DefaultValue = CType(0,Decimal)
            Me.columnDesperdicioRetCh_X.DefaultValue = CType(0,Decimal)
            Me.columnDesperdicioRetCh_Y.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewPRODUTOSRow() As PRODUTOSRow
            Return CType(Me.NewRow,PRODUTOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PRODUTOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PRODUTOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PRODUTOSRowChangedEvent) Is Nothing) Then
                RaiseEvent PRODUTOSRowChanged(Me, New PRODUTOSRowChangeEvent(CType(e.Row,PRODUTOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PRODUTOSRowChangingEvent) Is Nothing) Then
                RaiseEvent PRODUTOSRowChanging(Me, New PRODUTOSRowChangeEvent(CType(e.Row,PRODUTOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PRODUTOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent PRODUTOSRowDeleted(Me, New PRODUTOSRowChangeEvent(CType(e.Row,PRODUTOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PRODUTOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent PRODUTOSRowDeleting(Me, New PRODUTOSRowChangeEvent(CType(e.Row,PRODUTOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovePRODUTOSRow(ByVal row As PRODUTOSRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BrirobexDataset = New BrirobexDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PRODUTOSDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MODO_CALCULODataTable
        Inherits Global.System.Data.TypedTableBase(Of MODO_CALCULORow)
        
        Private columnCod_Modo As Global.System.Data.DataColumn
        
        Private columnDescricao As Global.System.Data.DataColumn
        
        Private columnUnid As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MODO_CALCULO"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_ModoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Modo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescricaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UnidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As MODO_CALCULORow
            Get
                Return CType(Me.Rows(index),MODO_CALCULORow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event MODO_CALCULORowChanging As MODO_CALCULORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event MODO_CALCULORowChanged As MODO_CALCULORowChangeEventHandler
        
    End Class
    
End Class
