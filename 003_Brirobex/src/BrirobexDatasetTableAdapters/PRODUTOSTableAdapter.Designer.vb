Option Strict Off
Option Explicit On

Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class PRODUTOSTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal Codigo As String,  _
                    ByVal Descricao As String,  _
                    ByVal Categoria As String,  _
                    ByVal Tipo_Prod_1 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tipo_Prod_2 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tipo_Prod_3 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tipo_Prod_4 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tipo_Prod_5 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tipo_Prod_6 As Global.System.Nullable(Of Boolean),  _
                    ByVal Peso As Global.System.Nullable(Of Double),  _
                    ByVal Cor As String,  _
                    ByVal Espessura As Global.System.Nullable(Of Double),  _
                    ByVal Recorte_X1 As Global.System.Nullable(Of Double),  _
                    ByVal Recorte_Y1 As Global.System.Nullable(Of Double),  _
                    ByVal Recorte_X2 As Global.System.Nullable(Of Double),  _
                    ByVal Recorte_Y2 As Global.System.Nullable(Of Double),  _
                    ByVal Distancia_Min As Global.System.Nullable(Of Double),  _
                    ByVal Molatura As Global.System.Nullable(Of Double),  _
                    ByVal Transv_X As Global.System.Nullable(Of Double),  _
                    ByVal Transv_Y As Global.System.Nullable(Of Double),  _
                    ByVal Desperdicio_X As Global.System.Nullable(Of Double),  _
                    ByVal Desperdicio_Y As Global.System.Nullable(Of Double),  _
                    ByVal Rec_Aut_Form As Global.System.Nullable(Of Double),  _
                    ByVal Ang_Rec_Aut As Global.System.Nullable(Of Integer),  _
                    ByVal Armazem As String,  _
                    ByVal Cavalete As String,  _
                    ByVal Med_X As Global.System.Nullable(Of Double),  _
                    ByVal Med_Y As Global.System.Nullable(Of Double),  _
                    ByVal Transv_XY As String,  _
                    ByVal Desperdicio As Global.System.Nullable(Of Boolean),  _
                    ByVal Notas As String,  _
                    ByVal UM_Compra As Global.System.Nullable(Of Integer),  _
                    ByVal UM_Venda As Global.System.Nullable(Of Integer),  _
                    ByVal ModoCalculo As Global.System.Nullable(Of Integer),  _
                    ByVal IVA As String,  _
                    ByVal Fornecedor As Global.System.Nullable(Of Integer),  _
                    ByVal Ref_Forn As String,  _
                    ByVal Pelicula As Global.System.Nullable(Of Double),  _
                    ByVal Espessura2 As Global.System.Nullable(Of Double),  _
                    ByVal Camara As Global.System.Nullable(Of Double),  _
                    ByVal Pelicula2 As Global.System.Nullable(Of Double),  _
                    ByVal Espessura3 As Global.System.Nullable(Of Double),  _
                    ByVal Existencias As Global.System.Nullable(Of Decimal),  _
                    ByVal Existen_Dispon As Global.System.Nullable(Of Decimal),  _
                    ByVal Existen_Encom As Global.System.Nullable(Of Decimal),  _
                    ByVal Existen_Min As Global.System.Nullable(Of Decimal),  _
                    ByVal CBarras As String,  _
                    ByVal Modificado As String,  _
                    ByVal TpPeca As Global.System.Nullable(Of Boolean),  _
                    ByVal GrupoContab As Global.System.Nullable(Of Decimal),  _
                    ByVal Move_Stock As Global.System.Nullable(Of Boolean),  _
                    ByVal Prioritario As Global.System.Nullable(Of Integer),  _
                    ByVal Tipo As String,  _
                    ByVal Quant_Etiq_Print As Global.System.Nullable(Of Integer),  _
                    ByVal TpTemperado As Global.System.Nullable(Of Boolean),  _
                    ByVal TipoProd As String,  _
                    ByVal Cons_Silica As Global.System.Nullable(Of Decimal),  _
                    ByVal Activo As Global.System.Nullable(Of Boolean),  _
                    ByVal CxButylKgM As Global.System.Nullable(Of Decimal),  _
                    ByVal CxMontagemKgM As Global.System.Nullable(Of Decimal),  _
                    ByVal CxSilicaKgM As Global.System.Nullable(Of Decimal),  _
                    ByVal DesperdicioRetCh_X As Global.System.Nullable(Of Decimal),  _
                    ByVal DesperdicioRetCh_Y As Global.System.Nullable(Of Decimal)) As Integer
            If (Codigo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Codigo,String)
            End If
            If (Descricao Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Descricao,String)
            End If
            If (Categoria Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Categoria,String)
            End If
            If (Tipo_Prod_1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Tipo_Prod_1.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Tipo_Prod_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Tipo_Prod_2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Tipo_Prod_3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Tipo_Prod_3.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Tipo_Prod_4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Tipo_Prod_4.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Tipo_Prod_5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Tipo_Prod_5.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Tipo_Prod_6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Tipo_Prod_6.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Peso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Peso.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Cor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Cor,String)
            End If
            If (Espessura.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Espessura.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Recorte_X1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Recorte_X1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Recorte_Y1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Recorte_Y1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Recorte_X2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Recorte_X2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Recorte_Y2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Recorte_Y2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Distancia_Min.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Distancia_Min.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Molatura.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Molatura.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Transv_X.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Transv_X.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Transv_Y.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Transv_Y.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Desperdicio_X.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Desperdicio_X.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Desperdicio_Y.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Desperdicio_Y.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Rec_Aut_Form.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Rec_Aut_Form.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Ang_Rec_Aut.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Ang_Rec_Aut.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Armazem Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Armazem,String)
            End If
            If (Cavalete Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Cavalete,String)
            End If
            If (Med_X.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Med_X.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Med_Y.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Med_Y.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Transv_XY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Transv_XY,String)
            End If
            If (Desperdicio.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Desperdicio.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Notas Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Notas,String)
            End If
            If (UM_Compra.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(UM_Compra.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (UM_Venda.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(UM_Venda.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ModoCalculo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ModoCalculo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (IVA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(IVA,String)
            End If
            If (Fornecedor.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Fornecedor.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Ref_Forn Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Ref_Forn,String)
            End If
            If (Pelicula.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Pelicula.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Espessura2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Espessura2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Camara.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Camara.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Pelicula2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Pelicula2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Espessura3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Espessura3.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Existencias.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Existencias.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Existen_Dispon.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Existen_Dispon.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Existen_Encom.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Existen_Encom.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Existen_Min.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Existen_Min.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (CBarras Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(CBarras,String)
            End If
            If (Modificado Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Modificado,String)
            End If
            If (TpPeca.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(TpPeca.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (GrupoContab.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(GrupoContab.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Move_Stock.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Move_Stock.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Prioritario.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Prioritario.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Tipo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Tipo,String)
            End If
            If (Quant_Etiq_Print.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Quant_Etiq_Print.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (TpTemperado.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(TpTemperado.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (TipoProd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(TipoProd,String)
            End If
            If (Cons_Silica.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Cons_Silica.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Activo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Activo.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (CxButylKgM.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(CxButylKgM.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (CxMontagemKgM.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(CxMontagemKgM.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (CxSilicaKgM.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(CxSilicaKgM.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (DesperdicioRetCh_X.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(DesperdicioRetCh_X.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (DesperdicioRetCh_Y.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(DesperdicioRetCh_Y.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
