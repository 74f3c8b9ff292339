' Reads the data the form needs from the model, using an EntityContext built on the shared
' _modelContext for each lookup. It builds a map from each TaxCountryRegion to a {min, max}
' integer range parsed from TaxTableEntry. It loads the last company record, with empty text
' fields set to Nothing. It also loads two document lists limited to the dates between the
' DtpDateBegin and DtpDateEnd pickers. Each loader makes its own EntityContext and calls List with
' a criteria dictionary and an orders dictionary.
Imports Brirobex.Model

Partial Public Class FrmSaft10401
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns Nothing if List returns Nothing, or if any entry that passes the filter below is
    ''' malformed, so one bad row discards the whole map. Returns an empty dictionary when there are
    ''' no rows. Otherwise the map holds one {min, max} pair per region.
    ''' </summary>
    Private Function LoadTaxCountryRegionPostalCodeList() As Dictionary(Of String, Integer())
        Dim EntityContextTiposIva As New EntityContext(Of TiposIvaTable)(_modelContext, New TiposIvaTable(_modelContext, Nothing, Nothing))
        Dim Criteria As Dictionary(Of String, Object) = Nothing

        Dim Orders As Dictionary(Of String, String) = Nothing

        Dim Groups As Dictionary(Of String, String) = Nothing

        ' Criteria and Orders are both Nothing here, so List is given no filter and no ordering.
        Dim DictionaryTiposIvaTableCollection As Dictionary(Of String, TiposIvaTable) = EntityContextTiposIva.List(Criteria, Orders)

        If IsNothing(DictionaryTiposIvaTableCollection) Then
            Return Nothing
        Else
            If DictionaryTiposIvaTableCollection.Count = 0 Then
                Return New Dictionary(Of String, Integer())
            Else
                Dim DictionaryTaxCountryRegionTaxTableEntryMinMaxByCode As New Dictionary(Of String, Integer())
                For Each oTiposIvaTable As TiposIvaTable In DictionaryTiposIvaTableCollection.Values
                    ' An entry is used only if it is not blank, its region has no pair yet, and it
                    ' contains a dash or is numeric. The first qualifying row for a region wins,
                    ' and later rows for that region are skipped without being checked. Entries
                    ' that are neither a range nor numeric are skipped rather than causing a
                    ' Nothing result.
                    If Not IsNothing(oTiposIvaTable.TaxTableEntry) AndAlso oTiposIvaTable.TaxTableEntry.Trim.Length > 0 AndAlso Not DictionaryTaxCountryRegionTaxTableEntryMinMaxByCode.ContainsKey(oTiposIvaTable.TaxCountryRegion) AndAlso (oTiposIvaTable.TaxTableEntry.Trim.IndexOf("-") > -1 Or IsNumeric(oTiposIvaTable.TaxTableEntry.Trim)) Then
                        Dim TaxTableEntryMin As Integer = -1
                        Dim TaxTableEntryMax As Integer = -1
                        If oTiposIvaTable.TaxTableEntry.Trim.IndexOf("-") > -1 Then
                            ' The split must give exactly two parts. "1000-2000-3000" gives three
                            ' parts and returns Nothing. "-5" gives an empty first part, which
                            ' then fails the length check.
                            Dim TaxEntryArray() As String = oTiposIvaTable.TaxTableEntry.Trim.Split("-"c)
                            If TaxEntryArray.Length <> 2 Then
                                Return Nothing
                            Else
                                ' Each side is limited to 1 to 9 characters. The largest 9-digit
                                ' value, 999,999,999, is below Int32.MaxValue, so the CInt calls
                                ' later cannot overflow.
                                If TaxEntryArray(0).Trim.Length < 1 Or TaxEntryArray(0).Trim.Length > 9 Or TaxEntryArray(1).Trim.Length < 1 Or TaxEntryArray(1).Trim.Length > 9 Then
                                    Return Nothing
                                Else
                                    If Not IsNumeric(TaxEntryArray(0).Trim) Or Not IsNumeric(TaxEntryArray(1).Trim) Then
                                        Return Nothing
                                    Else
                                        ' IsNumeric also accepts decimal points, thousands
                                        ' separators, signs and exponents, such as "1E3".
                                        ' Rejecting these characters means only plain digit
                                        ' strings reach CInt.
                                        If TaxEntryArray(0).Trim.IndexOf(".") > -1 Or TaxEntryArray(0).Trim.IndexOf(",") > -1 Or TaxEntryArray(0).Trim.IndexOf("+") > -1 Or TaxEntryArray(0).Trim.IndexOf("-") > -1 Or TaxEntryArray(0).Trim.IndexOf("E") > -1 Then
                                            Return Nothing
                                        Else
                                            If TaxEntryArray(1).Trim.IndexOf(".") > -1 Or TaxEntryArray(1).Trim.IndexOf(",") > -1 Or TaxEntryArray(1).Trim.IndexOf("+") > -1 Or TaxEntryArray(1).Trim.IndexOf("-") > -1 Or TaxEntryArray(1).Trim.IndexOf("E") > -1 Then
                                                Return Nothing
                                            Else
                                                TaxTableEntryMin = CInt(TaxEntryArray(0).Trim)
                                                TaxTableEntryMax = CInt(TaxEntryArray(1).Trim)
                                                ' Example: " 1000 - 4999 " trims and splits into
                                                ' "1000 " and " 4999", which trim and convert to
                                                ' {1000, 4999}. The code does not check that min is
                                                ' less than or equal to max.
                                                DictionaryTaxCountryRegionTaxTableEntryMinMaxByCode.Add(oTiposIvaTable.TaxCountryRegion, New Integer() {TaxTableEntryMin, TaxTableEntryMax})
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ' A single value goes through the same length, IsNumeric and character
                            ' checks as each side of a range.
                            If oTiposIvaTable.TaxTableEntry.Trim.Length < 1 Or oTiposIvaTable.TaxTableEntry.Trim.Length > 9 Then
                                Return Nothing
                            Else
                                If Not IsNumeric(oTiposIvaTable.TaxTableEntry.Trim) Then
                                    Return Nothing
                                Else
                                    If oTiposIvaTable.TaxTableEntry.Trim.IndexOf(".") > -1 Or oTiposIvaTable.TaxTableEntry.Trim.IndexOf(",") > -1 Or oTiposIvaTable.TaxTableEntry.Trim.IndexOf("+") > -1 Or oTiposIvaTable.TaxTableEntry.Trim.IndexOf("-") > -1 Or oTiposIvaTable.TaxTableEntry.Trim.IndexOf("E") > -1 Then
                                        Return Nothing
                                    Else
                                        TaxTableEntryMin = CInt(oTiposIvaTable.TaxTableEntry.Trim)
                                        TaxTableEntryMax = CInt(oTiposIvaTable.TaxTableEntry.Trim)
                                        ' A single value becomes a range of one number, so "3000"
                                        ' is stored as {3000, 3000}.
                                        DictionaryTaxCountryRegionTaxTableEntryMinMaxByCode.Add(oTiposIvaTable.TaxCountryRegion, New Integer() {TaxTableEntryMin, TaxTableEntryMax})
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
                Return DictionaryTaxCountryRegionTaxTableEntryMinMaxByCode
            End If
        End If
    End Function

#Region "Funções"

    ''' <summary>
    ''' Lists every company record and returns the last value in the dictionary. Returns Nothing
    ''' when List gives Nothing or no rows. The blank-field cleanup changes the returned object in
    ''' place.
    ''' </summary>
    Private Function LoadEmpresa() As EmpresaTable
        Dim EntityContextEmpresa As New EntityContext(Of EmpresaTable)(_modelContext, New EmpresaTable(_modelContext, Nothing, Nothing))
        Dim Criteria As Dictionary(Of String, Object) = Nothing
        Dim Orders As Dictionary(Of String, String) = Nothing
        Dim Groups As Dictionary(Of String, String) = Nothing
        Dim DictionaryEmpresaTableCollection As Dictionary(Of String, EmpresaTable) = EntityContextEmpresa.List(Criteria, Orders)
        If IsNothing(DictionaryEmpresaTableCollection) Then
            Return Nothing
        Else
            If DictionaryEmpresaTableCollection.Count = 0 Then
                Return Nothing
            Else
                Dim oEmpresaTable As EmpresaTable = DictionaryEmpresaTableCollection.Values.Last

                ' Only zero-length strings become Nothing. A value made only of spaces is kept,
                ' because Length is checked without Trim.
                oEmpresaTable.BuildingNumber = If(IsNothing(oEmpresaTable.BuildingNumber), Nothing, If(oEmpresaTable.BuildingNumber.Length = 0, Nothing, oEmpresaTable.BuildingNumber))
                oEmpresaTable.StreetName = If(IsNothing(oEmpresaTable.StreetName), Nothing, If(oEmpresaTable.StreetName.Length = 0, Nothing, oEmpresaTable.StreetName))
                oEmpresaTable.HeaderComment = If(IsNothing(oEmpresaTable.HeaderComment), Nothing, If(oEmpresaTable.HeaderComment.Length = 0, Nothing, oEmpresaTable.HeaderComment))
                oEmpresaTable.Telephone = If(IsNothing(oEmpresaTable.Telephone), Nothing, If(oEmpresaTable.Telephone.Length = 0, Nothing, oEmpresaTable.Telephone))
                oEmpresaTable.Fax = If(IsNothing(oEmpresaTable.Fax), Nothing, If(oEmpresaTable.Fax.Length = 0, Nothing, oEmpresaTable.Fax))
                oEmpresaTable.Email = If(IsNothing(oEmpresaTable.Email), Nothing, If(oEmpresaTable.Email.Length = 0, Nothing, oEmpresaTable.Email))
                oEmpresaTable.Website = If(IsNothing(oEmpresaTable.Website), Nothing, If(oEmpresaTable.Website.Length = 0, Nothing, oEmpresaTable.Website))

                Return oEmpresaTable

            End If
        End If
    End Function

    ''' <summary>
    ''' Filters on DataEmissao using a two-element DateTime array built from the begin and end
    ''' pickers. Orders are added with Serie first, then DataEmissao. The List result is returned
    ''' unchanged, including Nothing.
    ''' </summary>
    Private Function LoadDocFinalCbList() As Dictionary(Of String, DocFinalCbTable)
        Dim EntityContextDocFinalCb As EntityContext(Of DocFinalCbTable) = New EntityContext(Of DocFinalCbTable)(_modelContext, New DocFinalCbTable(_modelContext, Nothing, Nothing))
        Dim Criteria As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        ' The array order is begin then end, exactly as the pickers hold them, and nothing here
        ' checks that begin is not after end.
        Criteria.Add("DataEmissao", New DateTime() {Me.DtpDateBegin.Value, Me.DtpDateEnd.Value})
        Dim Orders As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
            {"Serie", "ASC"},
            {"DataEmissao", "ASC"}
        }
        Dim Groups As Dictionary(Of String, String) = Nothing
        Return EntityContextDocFinalCb.List(Criteria, Orders)
    End Function

    ''' <summary>
    ''' Uses the same date-range pattern as LoadDocFinalCbList, but the criteria key is spelled
    ''' Data_Emissao and results are ordered by that date only.
    ''' </summary>
    Private Function LoadPagamentoAutoCliCbList() As Dictionary(Of String, PagamentoAutoCliCbTable)
        Dim EntityContextPagamentoAutoCliCb As EntityContext(Of PagamentoAutoCliCbTable) = New EntityContext(Of PagamentoAutoCliCbTable)(_modelContext, New PagamentoAutoCliCbTable(_modelContext, Nothing, Nothing))
        Dim Criteria As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        Criteria.Add("Data_Emissao", New DateTime() {Me.DtpDateBegin.Value, Me.DtpDateEnd.Value})
        Dim Orders As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
            {"Data_Emissao", "ASC"}
        }
        Dim Groups As Dictionary(Of String, String) = Nothing
        Return EntityContextPagamentoAutoCliCb.List(Criteria, Orders)
    End Function

#End Region

End Class
