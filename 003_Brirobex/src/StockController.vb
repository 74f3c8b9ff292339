' Validates the inputs for creating stock notes, starting with the entry note built from either a
' purchase document or a second source object. The constructor opens a model context from the
' connection string and keeps the username, so both are ready before any Create call.
Imports Brirobex.Model
Imports Brirobex.Tools

Public Class StockController
    Private _modelContext As ModelContext
    Private _username As String

    Public Sub New(ByVal connectionString As String, ByVal username As String)
        ' The context is opened here rather than per call, so every method on this instance shares
        ' one open context.
        _modelContext = New ModelContext(connectionString)
        _modelContext.Open()

        _username = username
    End Sub

    Public Function CreateNSE(Optional ByVal documentoCb As Model.DocumentoCbTable = Nothing, Optional ByVal nst As Object = Nothing, Optional ByRef errorMessage As String = "") As Boolean
        ' Exactly one source is accepted: none or both set errorMessage and return False.
        If IsNothing(documentoCb) And IsNothing(nst) Then
            errorMessage = "Sem Documentos para criação de Nota de Stock!"
            Return False
        ElseIf Not IsNothing(documentoCb) And Not IsNothing(nst) Then
            errorMessage = "Não são permitidos Múltiplos Documentos para criação de Nota de Stock!"
            Return False
        Else
            If Not IsNothing(documentoCb) Then
                ' Only four LetraDocumento types qualify for a stock entry note; any other
                ' Tipo_Doc is rejected with a message.
                If Not {LetraDocumento.FaturaCompraConsumo, LetraDocumento.GuiaRemessa, LetraDocumento.FaturaCompraConsumoRecibo}.Contains(documentoCb.Tipo_Doc) AndAlso documentoCb.Tipo_Doc <> LetraDocumento.GuiasTransporteFornecedor Then
                    errorMessage = "Tipo de Documento não elegível para criação de Nota de Stock de Entrada!"
                    Return False
                End If
            End If

            If Not IsNothing(nst) Then

            End If
        End If
    End Function

    Public Function CreateNSS() As Boolean

    End Function

    Public Function CreateNST() As Boolean

    End Function

    Public Function CreateNSN() As Boolean

    End Function

    Public Function CreateNSL() As Boolean

    End Function
End Class
