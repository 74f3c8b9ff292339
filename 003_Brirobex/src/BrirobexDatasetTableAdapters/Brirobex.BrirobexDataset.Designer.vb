Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class CLIENTESTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.BrirobexConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(7) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM CLIENTES ORDER BY CAST(Codigo_Manual AS INT)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Activo, AgrAMVD, AgrAMVI, AgrAMVL, AgrAMVS, AgrAMVT, AgrAMVTMP, AreaVDmin," & _
                " AreaVImin, AreaVLmin, AreaVSmin, AreaVTempMin, AreaVTmin, Caixa_Base, Cidade, Ci" & _
                "dade_2, ClientePP, Cod_Postal, Cod_Postal_2, Cod_Postal_Banco, Codigo, Codigo_Ma" & _
                "nual, Contacto, Criado_por, Data_Criacao, DescPC, DescVD, DescVS, DescVT, DescVT" & _
                "p, Desconto_1, Desconto_2, Desconto_3, Desconto_PP, Dias_Pagamento, Distrito, Di" & _
                "strito_2, Distrito_Banco, Email, Estrangeiro, Fax, GPS1, GPS2, Grupo_Clientes, IB" & _
                "AN, LimAgrAMVD, LimAgrAMVI, LimAgrAMVL, LimAgrAMVS, LimAgrAMVT, LimAgrAMVTMP, Lim" & _
                "ite_Credito, Localidade, Localidade_2, Localidade_Banco, Moeda, Morada, Morada_2" & _
                ", Morada_Banco, Multiplo_Duplo, Multiplo_Impresso, Multiplo_Laminado, Multiplo_S" & _
                "imples, Multiplo_Temperado, Multiplo_Triplo, NCopias, NIB, NIF, Nacional, Nome_Ba" & _
                "nco, Nome_Cliente, Nome_Firma, Observacoes, PagAtrasoBloqueiaDocs, Pagamento, Pai" & _
                "s, Percent_Retencao, Preco_Grossista, RIsencao, SWIFT, SelfBillingIndicator, Seri" & _
                "e_Facturas, Tb_Precos, Telefone_1, Telefone_2, Telemovel, Tipo_Cliente, Tipo_IVA" & _
                ", Tipo_Rappel, UsaPBaseCliente, VEND, Vd_Duplo_Base, Vd_Duplo_Preco_Base, Zona_Cl" & _
                "iente, www FROM CLIENTES ORDER BY Nome_Cliente"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT Activo, AgrAMVD, AgrAMVI, AgrAMVL, AgrAMVS, AgrAMVT, AgrAMVTMP, AreaVDmin," & _
                " AreaVImin, AreaVLmin, AreaVSmin, AreaVTempMin, AreaVTmin, Caixa_Base, Cidade, Ci" & _
                "dade_2, ClientePP, Cod_Postal, Cod_Postal_2, Cod_Postal_Banco, Codigo, Codigo_Ma" & _
                "nual, Contacto, Criado_por, Data_Criacao, DescPC, DescVD, DescVS, DescVT, DescVT" & _
                "p, Desconto_1, Desconto_2, Desconto_3, Desconto_PP, Dias_Pagamento, Distrito, Di" & _
                "strito_2, Distrito_Banco, Email, Estrangeiro, Fax, GPS1, GPS2, Grupo_Clientes, IB" & _
                "AN, LimAgrAMVD, LimAgrAMVI, LimAgrAMVL, LimAgrAMVS, LimAgrAMVT, LimAgrAMVTMP, Lim" & _
                "ite_Credito, Localidade, Localidade_2, Localidade_Banco, Moeda, Morada, Morada_2" & _
                ", Morada_Banco, Multiplo_Duplo, Multiplo_Impresso, Multiplo_Laminado, Multiplo_S" & _
                "imples, Multiplo_Temperado, Multiplo_Triplo, NCopias, NIB, NIF, Nacional, Nome_Ba" & _
                "nco, Nome_Cliente, Nome_Firma, Observacoes, PagAtrasoBloqueiaDocs, Pagamento, Pai" & _
                "s, Percent_Retencao, Preco_Grossista, RIsencao, SWIFT, SelfBillingIndicator, Seri" & _
                "e_Facturas, Tb_Precos, Telefone_1, Telefone_2, Telemovel, Tipo_Cliente, Tipo_IVA" & _
                ", Tipo_Rappel, UsaPBaseCliente, VEND, Vd_Duplo_Base, Vd_Duplo_Preco_Base, Zona_Cl" & _
                "iente, www FROM CLIENTES WHERE (Codigo = @Param1) ORDER BY CAST(Codigo_Manual AS" & _
                " INT)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Param1", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT Activo, AgrAMVD, AgrAMVI, AgrAMVL, AgrAMVS, AgrAMVT, AgrAMVTMP, AreaVDmin," & _
                " AreaVImin, AreaVLmin, AreaVSmin, AreaVTempMin, AreaVTmin, Caixa_Base, Cidade, Ci" & _
                "dade_2, ClientePP, Cod_Postal, Cod_Postal_2, Cod_Postal_Banco, Codigo, Codigo_Ma" & _
                "nual, Contacto, Criado_por, Data_Criacao, DescPC, DescVD, DescVS, DescVT, DescVT" & _
                "p, Desconto_1, Desconto_2, Desconto_3, Desconto_PP, Dias_Pagamento, Distrito, Di" & _
                "strito_2, Distrito_Banco, Email, Estrangeiro, Fax, GPS1, GPS2, Grupo_Clientes, IB" & _
                "AN, LimAgrAMVD, LimAgrAMVI, LimAgrAMVL, LimAgrAMVS, LimAgrAMVT, LimAgrAMVTMP, Lim" & _
                "ite_Credito, Localidade, Localidade_2, Localidade_Banco, Moeda, Morada, Morada_2" & _
                ", Morada_Banco, Multiplo_Duplo, Multiplo_Impresso, Multiplo_Laminado, Multiplo_S" & _
                "imples, Multiplo_Temperado, Multiplo_Triplo, NCopias, NIB, NIF, Nacional, Nome_Ba" & _
                "nco, Nome_Cliente, Nome_Firma, Observacoes, PagAtrasoBloqueiaDocs, Pagamento, Pai" & _
                "s, Percent_Retencao, Preco_Grossista, RIsencao, SWIFT, SelfBillingIndicator, Seri" & _
                "e_Facturas, Tb_Precos, Telefone_1, Telefone_2, Telemovel, Tipo_Cliente, Tipo_IVA" & _
                ", Tipo_Rappel, UsaPBaseCliente, VEND, Vd_Duplo_Base, Vd_Duplo_Preco_Base, Zona_Cl" & _
                "iente, www FROM CLIENTES WHERE (Codigo_Manual LIKE @Param1) ORDER BY CAST(Codigo_" & _
                "Manual AS INT)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Param1", Global.System.Data.SqlDbType.VarChar, 10, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo_Manual", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT Activo, AgrAMVD, AgrAMVI, AgrAMVL, AgrAMVS, AgrAMVT, AgrAMVTMP, AreaVDmin," & _
                " AreaVImin, AreaVLmin, AreaVSmin, AreaVTempMin, AreaVTmin, Caixa_Base, Cidade, Ci" & _
                "dade_2, ClientePP, Cod_Postal, Cod_Postal_2, Cod_Postal_Banco, Codigo, Codigo_Ma" & _
                "nual, Contacto, Criado_por, Data_Criacao, DescPC, DescVD, DescVS, DescVT, DescVT" & _
                "p, Desconto_1, Desconto_2, Desconto_3, Desconto_PP, Dias_Pagamento, Distrito, Di" & _
                "strito_2, Distrito_Banco, Email, Estrangeiro, Fax, GPS1, GPS2, Grupo_Clientes, IB" & _
                "AN, LimAgrAMVD, LimAgrAMVI, LimAgrAMVL, LimAgrAMVS, LimAgrAMVT, LimAgrAMVTMP, Lim" & _
                "ite_Credito, Localidade, Localidade_2, Localidade_Banco, Moeda, Morada, Morada_2" & _
                ", Morada_Banco, Multiplo_Duplo, Multiplo_Impresso, Multiplo_Laminado, Multiplo_S" & _
                "imples, Multiplo_Temperado, Multiplo_Triplo, NCopias, NIB, NIF, Nacional, Nome_Ba" & _
                "nco, Nome_Cliente, Nome_Firma, Observacoes, PagAtrasoBloqueiaDocs, Pagamento, Pai" & _
                "s, Percent_Retencao, Preco_Grossista, RIsencao, SWIFT, SelfBillingIndicator, Seri" & _
                "e_Facturas, Tb_Precos, Telefone_1, Telefone_2, Telemovel, Tipo_Cliente, Tipo_IVA" & _
                ", Tipo_Rappel, UsaPBaseCliente, VEND, Vd_Duplo_Base, Vd_Duplo_Preco_Base, Zona_Cl" & _
                "iente, www FROM CLIENTES WHERE (NIF LIKE @Param1) ORDER BY CAST(Codigo_Manual AS " & _
                "INT)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Param1", Global.System.Data.SqlDbType.VarChar, 20, Global.System.Data.ParameterDirection.Input, 0, 0, "NIF", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT Activo, AgrAMVD, AgrAMVI, AgrAMVL, AgrAMVS, AgrAMVT, AgrAMVTMP, AreaVDmin," & _
                " AreaVImin, AreaVLmin, AreaVSmin, AreaVTempMin, AreaVTmin, Caixa_Base, Cidade, Ci" & _
                "dade_2, ClientePP, Cod_Postal, Cod_Postal_2, Cod_Postal_Banco, Codigo, Codigo_Ma" & _
                "nual, Contacto, Criado_por, Data_Criacao, DescPC, DescVD, DescVS, DescVT, DescVT" & _
                "p, Desconto_1, Desconto_2, Desconto_3, Desconto_PP, Dias_Pagamento, Distrito, Di" & _
                "strito_2, Distrito_Banco, Email, Estrangeiro, Fax, GPS1, GPS2, Grupo_Clientes, IB" & _
                "AN, LimAgrAMVD, LimAgrAMVI, LimAgrAMVL, LimAgrAMVS, LimAgrAMVT, LimAgrAMVTMP, Lim" & _
                "ite_Credito, Localidade, Localidade_2, Localidade_Banco, Moeda, Morada, Morada_2" & _
                ", Morada_Banco, Multiplo_Duplo, Multiplo_Impresso, Multiplo_Laminado, Multiplo_S" & _
                "imples, Multiplo_Temperado, Multiplo_Triplo, NCopias, NIB, NIF, Nacional, Nome_Ba" & _
                "nco, Nome_Cliente, Nome_Firma, Observacoes, PagAtrasoBloqueiaDocs, Pagamento, Pai" & _
                "s, Percent_Retencao, Preco_Grossista, RIsencao, SWIFT, SelfBillingIndicator, Seri" & _
                "e_Facturas, Tb_Precos, Telefone_1, Telefone_2, Telemovel, Tipo_Cliente, Tipo_IVA" & _
                ", Tipo_Rappel, UsaPBaseCliente, VEND, Vd_Duplo_Base, Vd_Duplo_Preco_Base, Zona_Cl" & _
                "iente, www FROM CLIENTES WHERE (Nome_Cliente LIKE @Param1) ORDER BY CAST(Codigo_M" & _
                "anual AS INT)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Param1", Global.System.Data.SqlDbType.VarChar, 100, Global.System.Data.ParameterDirection.Input, 0, 0, "Nome_Cliente", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT Activo, AgrAMVD, AgrAMVI, AgrAMVL, AgrAMVS, AgrAMVT, AgrAMVTMP, AreaVDmin," & _
                " AreaVImin, AreaVLmin, AreaVSmin, AreaVTempMin, AreaVTmin, Caixa_Base, Cidade, Ci" & _
                "dade_2, ClientePP, Cod_Postal, Cod_Postal_2, Cod_Postal_Banco, Codigo, Codigo_Ma" & _
                "nual, Contacto, Criado_por, Data_Criacao, DescPC, DescVD, DescVS, DescVT, DescVT" & _
                "p, Desconto_1, Desconto_2, Desconto_3, Desconto_PP, Dias_Pagamento, Distrito, Di" & _
                "strito_2, Distrito_Banco, Email, Estrangeiro, Fax, GPS1, GPS2, Grupo_Clientes, IB" & _
                "AN, LimAgrAMVD, LimAgrAMVI, LimAgrAMVL, LimAgrAMVS, LimAgrAMVT, LimAgrAMVTMP, Lim" & _
                "ite_Credito, Localidade, Localidade_2, Localidade_Banco, Moeda, Morada, Morada_2" & _
                ", Morada_Banco, Multiplo_Duplo, Multiplo_Impresso, Multiplo_Laminado, Multiplo_S" & _
                "imples, Multiplo_Temperado, Multiplo_Triplo, NCopias, NIB, NIF, Nacional, Nome_Ba" & _
                "nco, Nome_Cliente, Nome_Firma, Observacoes, PagAtrasoBloqueiaDocs, Pagamento, Pai" & _
                "s, Percent_Retencao, Preco_Grossista, RIsencao, SWIFT, SelfBillingIndicator, Seri" & _
                "e_Facturas, Tb_Precos, Telefone_1, Telefone_2, Telemovel, Tipo_Cliente, Tipo_IVA" & _
                ", Tipo_Rappel, UsaPBaseCliente, VEND, Vd_Duplo_Base, Vd_Duplo_Preco_Base, Zona_Cl" & _
                "iente, www FROM CLIENTES WHERE (Telefone_1 LIKE @Param1) ORDER BY CAST(Codigo_Man" & _
                "ual AS INT)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Param1", Global.System.Data.SqlDbType.VarChar, 20, Global.System.Data.ParameterDirection.Input, 0, 0, "Telefone_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(7) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT DISTINCT NOME_CLIENTE FROM CLIENTES WHERE (Codigo_Manual = @Param1)"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Param1", Global.System.Data.SqlDbType.VarChar, 10, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo_Manual", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As BrirobexDataset.CLIENTESDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function Fill_Codigo_Nome(ByVal dataTable As BrirobexDataset.CLIENTESDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByCodigoAuto(ByVal dataTable As BrirobexDataset.CLIENTESDataTable, ByVal Param1 As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByCodigoMan(ByVal dataTable As BrirobexDataset.CLIENTESDataTable, ByVal Param1 As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Param1 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByNIF(ByVal dataTable As BrirobexDataset.CLIENTESDataTable, ByVal Param1 As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (Param1 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByNome(ByVal dataTable As BrirobexDataset.CLIENTESDataTable, ByVal Param1 As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (Param1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param1")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByTelefone(ByVal dataTable As BrirobexDataset.CLIENTESDataTable, ByVal Param1 As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            If (Param1 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As BrirobexDataset.CLIENTESDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As BrirobexDataset) As Integer
            Return Me.Adapter.Update(dataSet, "CLIENTES")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
