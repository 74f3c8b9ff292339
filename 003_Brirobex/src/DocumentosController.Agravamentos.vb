' Resolves per-line billing parameters for a document line by combining a global configuration
' row, the client's row and the product's attributes, and loads the single configuration and
' company rows those lookups are fed from. The three lookup functions share one shape: they refuse
' to answer (returning -1) unless every nullable field they read is filled in. They then pick one
' field pair by the line's TpProd and, for "VS", by the product's flags. A positive client value
' takes precedence over the configuration value. LoadConfiguracao and LoadEmpresa read through the
' shared _modelContext and return Nothing when no rows exist.
Partial Public Class DocumentosController

    ''' <summary>
    ''' Returns the applicable LimAgrAMV* value for the line, or -1 when any input field is missing.
    ''' </summary>
    Private Function GetAgravamentoAreaMinimaLimite(configuracao As Brirobex.Model.ConfiguracoesTable, cliente As Brirobex.Model.ClientesTable, documentoLn As Brirobex.Model.DocumentoLnTable, produto1 As Brirobex.Model.ProdutosTable) As Double

        Dim valorConfiguracao As Decimal = 0
        Dim valorCliente As Decimal = 0

        ' All sixteen fields are checked up front, including those the chosen branch will not
        ' read, so a single missing field for any product kind makes the whole result -1 and keeps
        ' every .Value call below from meeting a null.
        If IsNothing(configuracao.LimAgrAMVTMP) Then
            Return -1
        ElseIf IsNothing(configuracao.LimAgrAMVI) Then
            Return -1
        ElseIf IsNothing(configuracao.LimAgrAMVL) Then
            Return -1
        ElseIf IsNothing(configuracao.LimAgrAMVS) Then
            Return -1
        ElseIf IsNothing(configuracao.LimAgrAMVD) Then
            Return -1
        ElseIf IsNothing(configuracao.LimAgrAMVT) Then
            Return -1
        ElseIf IsNothing(cliente.LimAgrAMVTMP) Then
            Return -1
        ElseIf IsNothing(cliente.LimAgrAMVI) Then
            Return -1
        ElseIf IsNothing(cliente.LimAgrAMVL) Then
            Return -1
        ElseIf IsNothing(cliente.LimAgrAMVS) Then
            Return -1
        ElseIf IsNothing(cliente.LimAgrAMVD) Then
            Return -1
        ElseIf IsNothing(cliente.LimAgrAMVT) Then
            Return -1
        ElseIf IsNothing(documentoLn.TpProd) Then
            Return -1
        ElseIf IsNothing(produto1.TpTemperado) Then
            Return -1
        ElseIf IsNothing(produto1.Categoria) Then
            Return -1
        ElseIf IsNothing(produto1.Tipo_Prod_2) Then
            Return -1
        Else
            ' A TpProd other than "VS", "VD" or "VT" matches no case, leaves both values at 0 and
            ' so returns 0 rather than -1.
            Select Case documentoLn.TpProd
                Case "VS"
                    ' Within "VS" the branches are tried in order: tempered first, then the
                    ' printed-glass category, then Tipo_Prod_2, then the plain fallback. A
                    ' tempered product that is also in a printed-glass category therefore gets the
                    ' tempered value.
                    If produto1.TpTemperado Then
                        valorConfiguracao = configuracao.LimAgrAMVTMP.Value
                        valorCliente = cliente.LimAgrAMVTMP.Value
                    ElseIf produto1.Categoria.Trim() = "Vidro Impresso" Or produto1.Categoria.Trim() = "Printed Glass" Then
                        valorConfiguracao = configuracao.LimAgrAMVI.Value
                        valorCliente = cliente.LimAgrAMVI.Value
                    ElseIf produto1.Tipo_Prod_2 Then
                        valorConfiguracao = configuracao.LimAgrAMVL.Value
                        valorCliente = cliente.LimAgrAMVL.Value
                    Else
                        valorConfiguracao = configuracao.LimAgrAMVS.Value
                        valorCliente = cliente.LimAgrAMVS.Value
                    End If
                Case "VD"
                    valorConfiguracao = configuracao.LimAgrAMVD.Value
                    valorCliente = cliente.LimAgrAMVD.Value
                Case "VT"
                    valorConfiguracao = configuracao.LimAgrAMVT.Value
                    valorCliente = cliente.LimAgrAMVT.Value
            End Select

            ' The client value overrides only when strictly positive. Client 2.5 with
            ' configuration 1.0 gives 2.5, while client 0 or a negative value gives 1.0. The
            ' Decimal is then widened to Double.
            Return CDbl(If(valorCliente > 0, valorCliente, valorConfiguracao))
        End If

    End Function

    ''' <summary>
    ''' Same selection as GetAgravamentoAreaMinimaLimite, applied to the minimum-area fields, with
    ''' -1 when any checked field is empty.
    ''' </summary>
    Private Function GetAgravAreaMinimaFacturacao(configuracao As Brirobex.Model.ConfiguracoesTable, cliente As Brirobex.Model.ClientesTable, documentoLn As Brirobex.Model.DocumentoLnTable, produto1 As Brirobex.Model.ProdutosTable) As Double

        Dim valorConfiguracao As Decimal = 0
        Dim valorCliente As Decimal = 0

        If IsNothing(configuracao.MinTemperado) Then
            Return -1
        ElseIf IsNothing(configuracao.AreaVImin) Then
            Return -1
        ElseIf IsNothing(configuracao.AreaVLmin) Then
            Return -1
        ElseIf IsNothing(configuracao.AreaVSmin) Then
            Return -1
        ElseIf IsNothing(configuracao.AgrDimensionaisMin) Then
            Return -1
        ElseIf IsNothing(configuracao.AreaVTmin) Then
            Return -1
        ElseIf IsNothing(cliente.AreaVTempMin) Then
            Return -1
        ElseIf IsNothing(cliente.AreaVImin) Then
            Return -1
        ElseIf IsNothing(cliente.AreaVLmin) Then
            Return -1
        ElseIf IsNothing(cliente.AreaVSmin) Then
            Return -1
        ElseIf IsNothing(cliente.AreaVDmin) Then
            Return -1
        ElseIf IsNothing(cliente.AreaVTmin) Then
            Return -1
        ElseIf IsNothing(documentoLn.TpProd) Then
            Return -1
        ElseIf IsNothing(produto1.TpTemperado) Then
            Return -1
        ElseIf IsNothing(produto1.Categoria) Then
            Return -1
        ElseIf IsNothing(produto1.Tipo_Prod_2) Then
            Return -1
        Else
            Select Case documentoLn.TpProd
                Case "VS"
                    If produto1.TpTemperado Then
                        ' Here the configuration and client fields have different names,
                        ' MinTemperado and AreaVTempMin, and both are validated above under those
                        ' names.
                        valorConfiguracao = configuracao.MinTemperado.Value
                        valorCliente = cliente.AreaVTempMin.Value
                    ElseIf produto1.Categoria.Trim() = "Vidro Impresso" Or produto1.Categoria.Trim() = "Printed Glass" Then
                        valorConfiguracao = configuracao.AreaVImin.Value
                        valorCliente = cliente.AreaVImin.Value
                    ElseIf produto1.Tipo_Prod_2 Then
                        valorConfiguracao = configuracao.AreaVLmin.Value
                        valorCliente = cliente.AreaVLmin.Value
                    Else
                        valorConfiguracao = configuracao.AreaVSmin.Value
                        valorCliente = cliente.AreaVSmin.Value
                    End If
                Case "VD"
                    ' For "VD" the configuration side reads AgrDimensionaisMin while the client
                    ' side reads AreaVDmin. Changing either name requires changing its matching
                    ' null check above.
                    valorConfiguracao = configuracao.AgrDimensionaisMin.Value
                    valorCliente = cliente.AreaVDmin.Value
                Case "VT"
                    valorConfiguracao = configuracao.AreaVTmin.Value
                    valorCliente = cliente.AreaVTmin.Value
            End Select

            ' A client value of 0 means "use the configuration": client 0 with configuration 0.5
            ' yields 0.5.
            Return CDbl(If(valorCliente > 0, valorCliente, valorConfiguracao))
        End If

    End Function

    ''' <summary>
    ''' Selects the Multiplo_* value by the same TpProd and product-flag rules. It returns -1 if any
    ''' of the sixteen checked fields is empty and 0 for an unrecognized TpProd.
    ''' </summary>
    Private Function GetMultiplosFaturacao(configuracao As Brirobex.Model.ConfiguracoesTable, cliente As Brirobex.Model.ClientesTable, documentoLn As Brirobex.Model.DocumentoLnTable, produto1 As Brirobex.Model.ProdutosTable) As Double

        Dim valorConfiguracao As Decimal = 0
        Dim valorCliente As Decimal = 0

        If IsNothing(configuracao.Multiplo_Temperado) Then
            Return -1
        ElseIf IsNothing(configuracao.Multiplo_Impresso) Then
            Return -1
        ElseIf IsNothing(configuracao.Multiplo_Laminado) Then
            Return -1
        ElseIf IsNothing(configuracao.Multiplo_Simples) Then
            Return -1
        ElseIf IsNothing(configuracao.Multiplo_Duplo) Then
            Return -1
        ElseIf IsNothing(configuracao.Multiplo_Triplo) Then
            Return -1
        ElseIf IsNothing(cliente.Multiplo_Temperado) Then
            Return -1
        ElseIf IsNothing(cliente.Multiplo_Impresso) Then
            Return -1
        ElseIf IsNothing(cliente.Multiplo_Laminado) Then
            Return -1
        ElseIf IsNothing(cliente.Multiplo_Simples) Then
            Return -1
        ElseIf IsNothing(cliente.Multiplo_Duplo) Then
            Return -1
        ElseIf IsNothing(cliente.Multiplo_Triplo) Then
            Return -1
        ElseIf IsNothing(documentoLn.TpProd) Then
            Return -1
        ElseIf IsNothing(produto1.TpTemperado) Then
            Return -1
        ElseIf IsNothing(produto1.Categoria) Then
            Return -1
        ElseIf IsNothing(produto1.Tipo_Prod_2) Then
            Return -1
        Else
            Select Case documentoLn.TpProd
                Case "VS"
                    If produto1.TpTemperado Then
                        valorConfiguracao = configuracao.Multiplo_Temperado.Value
                        valorCliente = cliente.Multiplo_Temperado.Value
                    ElseIf produto1.Categoria.Trim() = "Vidro Impresso" Or produto1.Categoria.Trim() = "Printed Glass" Then
                        valorConfiguracao = configuracao.Multiplo_Impresso.Value
                        valorCliente = cliente.Multiplo_Impresso.Value
                    ElseIf produto1.Tipo_Prod_2 Then
                        valorConfiguracao = configuracao.Multiplo_Laminado.Value
                        valorCliente = cliente.Multiplo_Laminado.Value
                    Else
                        valorConfiguracao = configuracao.Multiplo_Simples.Value
                        valorCliente = cliente.Multiplo_Simples.Value
                    End If
                Case "VD"
                    valorConfiguracao = configuracao.Multiplo_Duplo.Value
                    valorCliente = cliente.Multiplo_Duplo.Value
                Case "VT"
                    valorConfiguracao = configuracao.Multiplo_Triplo.Value
                    valorCliente = cliente.Multiplo_Triplo.Value
            End Select

            ' Client Multiplo_Duplo 3 with configuration 2 gives 3, but client 0 gives 2.
            Return CDbl(If(valorCliente > 0, valorCliente, valorConfiguracao))
        End If

    End Function

#Region "Load"


    ''' <summary>
    ''' Lists every configuration row through a context bound to _modelContext and returns one of
    ''' them, or Nothing when there is none.
    ''' </summary>
    Private Function LoadConfiguracao() As Brirobex.Model.ConfiguracoesTable

        ' The ConfiguracoesTable built with two Nothing arguments only seeds the context's entity
        ' type; the row returned comes from List, not from this instance.
        Dim context As Brirobex.Model.EntityContext(Of Brirobex.Model.ConfiguracoesTable) = New Brirobex.Model.EntityContext(Of Brirobex.Model.ConfiguracoesTable)(_modelContext, New Brirobex.Model.ConfiguracoesTable(_modelContext, Nothing, Nothing))

        ' All three List arguments are Nothing, so no filter or ordering is passed from here.
        Dim Configuracoes As Dictionary(Of String, Brirobex.Model.ConfiguracoesTable) = context.List(Nothing, Nothing, Nothing)

        ' Both a null result and an empty dictionary yield Nothing, so callers must check for
        ' Nothing before reading fields such as LimAgrAMVTMP.
        If IsNothing(Configuracoes) Then
            Return Nothing
        elseif Configuracoes.Count = 0 then
            Return Nothing

        Else
            ' With several rows, Last() takes whichever entry the dictionary enumerates last. The
            ' key is not used to choose.
            Return Configuracoes.Values.Last()
        End If

    End Function

    ''' <summary>
    ''' Mirrors LoadConfiguracao for the company table, returning Nothing when the list is null or
    ''' empty.
    ''' </summary>
    Private Function LoadEmpresa() As Brirobex.Model.EmpresaTable

        Dim context As Brirobex.Model.EntityContext(Of Brirobex.Model.EmpresaTable) = New Brirobex.Model.EntityContext(Of Brirobex.Model.EmpresaTable)(_modelContext, New Brirobex.Model.EmpresaTable(_modelContext, Nothing, Nothing))

        Dim empresas As Dictionary(Of String, Brirobex.Model.EmpresaTable) = context.List(Nothing, Nothing, Nothing)

        If IsNothing(empresas) Then
            Return Nothing
        elseif empresas.Count = 0 then
            Return Nothing
        Else
            ' As with the configuration, only the last enumerated company row is returned when
            ' more than one exists.
            Return empresas.Values.Last()
        End If
    End Function
#End Region

End Class
