' Builds the set of IsencoesIvaTable records offered for choice and sets how each one appears in
' the CmbInformationTaxExemption combo box. The loader keeps only records with a non-blank
' Mencao_Doc, and the Format handler joins each item's key and value with an arrow.
Imports Brirobex.Configuration.My.Resources
Imports Brirobex.Model
Imports Brirobex.Catalogs

Partial Public Class FrmDPProcess
    Inherits System.Windows.Forms.Form

    Private Function __LoadTaxExemptions() As Dictionary(Of String, Model.IsencoesIvaTable)
        Dim _context As EntityContext(Of Model.IsencoesIvaTable) = New EntityContext(Of Model.IsencoesIvaTable)(_modelContext, New Model.IsencoesIvaTable(_modelContext, Nothing, Nothing))

        Dim _filter As Dictionary(Of String, String) = New Dictionary(Of String, String)
        _filter.Add("Mencao_Doc", "ASC")
        Dim choosableTExs As Dictionary(Of String, Model.IsencoesIvaTable) = _context.List(Nothing, _filter, Nothing)

        ' A Nothing result from List is returned unchanged, so callers must handle Nothing as well
        ' as an empty dictionary.
        If IsNothing(choosableTExs) Then
            Return Nothing
        Else
            Dim choosablePotentialTExs As Dictionary(Of String, Model.IsencoesIvaTable) = New Dictionary(Of String, Model.IsencoesIvaTable)
            For Each _tex As KeyValuePair(Of String, Model.IsencoesIvaTable) In choosableTExs

                ' Entries whose Mencao_Doc is Nothing, empty or only whitespace are dropped, and
                ' the kept entries keep their original keys.
                If (Not IsNothing(_tex.Value.Mencao_Doc) AndAlso _tex.Value.Mencao_Doc.Trim().Length > 0) Then
                    choosablePotentialTExs.Add(_tex.Key, _tex.Value)
                End If
            Next
            Return choosablePotentialTExs
        End If
    End Function

    Private Sub CmbInformationTaxExemption_Format(sender As Object, e As ListControlConvertEventArgs) Handles CmbInformationTaxExemption.Format
        Dim _pair As KeyValuePair(Of Object, Object) = e.ListItem
        ' Item M17 keeps the default text, while any other item with key K and value V is shown as
        ' "K => V".
        If (Not _pair.Key.Equals("M17")) Then
            e.Value = _pair.Key & " => " & _pair.Value
        End If
    End Sub

End Class
