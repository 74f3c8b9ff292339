Imports FensaRia
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports FastReport
Imports QRCoder
Imports System.Drawing.Imaging

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one document from the grid row Nrow. TPDoc and PrintDetalhe pick the .frx layout, and
    ''' Logo "SL" picks the logo-free variant. Data sources, the copy tag, the cancelled tag, the
    ''' certification text and the watermark are set before preview. Printing happens only after the
    ''' user confirms.
    ''' </summary>
    Private Sub Print_Documento(ByVal TPDoc As String, ByVal Logo As String, Optional ByVal NCACode As String = Nothing, Optional ByVal isGuiaCorte As Boolean = False)

        ' With no rows there is nothing to read at Nrow, so the method stops. Language codes not
        ' listed stop without a message.
        If DOCUMENTO_CBDataGridView.RowCount = 0 Then

            ' The warning text depends on the language setting: es-ES has its own Spanish wording,
            ' while it-IT, fr-FR, en-EN and pt-PT all show the Portuguese text. Each listed case
            ' exits inside its own branch.
            Select Case My.Settings.idioma

                Case "it-IT"

                    BrirobexComponents.MessageBox.Show("Nenhum documento seleccionado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                Case "fr-FR"

                    BrirobexComponents.MessageBox.Show("Nenhum documento seleccionado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                Case "en-EN"

                    BrirobexComponents.MessageBox.Show("Nenhum documento seleccionado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                Case "pt-PT"

                    BrirobexComponents.MessageBox.Show("Nenhum documento seleccionado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                Case "es-ES"

                    BrirobexComponents.MessageBox.Show("No hay documentos seleccionados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select

            ' Whatever the language, the call stops here with an empty grid. The realCodDoc lookup
            ' and the type 13 and 45 layout tests all index Rows(Nrow), so none of them runs
            ' without a row.
            Exit Sub

        End If

        ' Runs on every call that gets past the empty-grid check. It runs before the copy count
        ' and layout are chosen and before the user is asked anything, so it takes effect even
        ' when the layout fails to load or printing is declined.
        Verifica_Impressao_Seccao()

        ' Only the Select below assigns this path, and Report.Load in the Try is its one reader. A
        ' TPDoc with no case leaves it empty, and nothing is loaded from it.
        Dim R_Documentos As String = String.Empty
        ' Read from TIPOS_DOCUMENTOS for the code shown in lblTipoDoc, not for TPDoc. It is used
        ' only as the copy count handed to Imprime_Ordens when the user confirms at the end.
        Dim Ncopias As Integer 'Recolhe o nº de cópias para imprimir
        ' The type code is quoted with doubled single quotes. The copy count is passed on to
        ' Imprime_Ordens.
        Ncopias = Executa_Query_Retorna_Scalar_Integer("SELECT NCOPIAS FROM TIPOS_DOCUMENTOS WHERE CODIGO = '" & Replace(lblTipoDoc.Text, "'", "''") & "'", "", "Erro ao verificar número de cópias a imprimir!", 1)

        ' Layout files live in the folder set in My.Settings.Reports. PrintDetalhe "6" picks the
        ' _D variant, and those layouts must hold a ViewWorksLinha data source, which is bound
        ' further down. An unmatched TPDoc leaves the path empty and goes to the load in the Try
        ' below.
        Select Case TPDoc

            ' Each numbered type builds its file name from a base name and two suffixes: _SL when
            ' Logo is "SL" and _D when PrintDetalhe is "6", with _SL before _D. For example, TPDoc
            ' "1" with Logo "SL" and PrintDetalhe "6" loads the Reports folder plus
            ' \Factura_A_SL_D.frx. With Logo "CL" and any other detail value it loads
            ' \Factura_A.frx.
            Case "1"

                ' Logo is matched exactly against "SL". Every other value, including "CL", takes
                ' the branch without the _SL suffix. "CL" matters again further down, where it
                ' adds the document image to the watermark.
                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Factura_A_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Factura_A_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Factura_A_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Factura_A.frx"
                    End If

                End If

            Case "2"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Recibo_A_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Recibo_A_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Recibo_A_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Recibo_A.frx"
                    End If

                End If

            ' Types 3 to 6 load the Ordens_Prod layouts. These four codes are the ones whose draft
            ' watermark text is always cleared further down, so their previews never carry the
            ' notice, issued or not.
            Case "3"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Auto_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Auto_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Auto_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Auto.frx"
                    End If

                End If

            ' Type 4, compared as the exact text "4", is the only code for which IMAGENS_LINHA is
            ' bound later. So the Ordens_Prod_Man layouts are the ones that need that data source,
            ' and the 4B layouts get no images command.
            Case "4"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Man_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Man_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Man_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Man.frx"
                    End If

                End If

            Case "5"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_NC_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_NC_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_NC_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_NC.frx"
                    End If

                End If

            Case "6"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_MTG_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_MTG_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_MTG_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_MTG.frx"
                    End If

                End If

            ' Types 7, 8, 9, 15, 19 and 20 form the guide group that later gets the country and
            ' ATDocCodeID watermark rules. The same six codes are matched again in both the
            ' first-print and reprint branches.
            Case "7"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa.frx"
                    End If

                End If

            ' Type 8 is the one code the CERTIFICACAOABRIL2012 flag in MODULOS can override. With
            ' the flag off, its draft text is cleared and its certificate line loses the hash
            ' digits, whatever the guide rules decided.
            Case "8"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte.frx"
                    End If

                End If

            Case "9"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporteObra_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporteObra_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporteObra_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporteObra.frx"
                    End If

                End If

            Case "10"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NotaDebito.frx"
                    End If

                End If

            Case "11"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NotaCredito.frx"
                    End If

                End If

            Case "12"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Orcamento_A_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Orcamento_A_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Orcamento_A_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Orcamento_A.frx"
                    End If

                End If

            ' Type 13 is the first numbered type whose file also depends on the row's CodDoc. The
            ' empty-grid exit guarantees a row at Nrow, and the CodDoc cell must hold a value,
            ' since ToString is called on it here, outside the Try.
            Case "13"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then


                        ' Type 13 chooses between VendaDinheiro and Factura_Simp by whether the
                        ' row's document code contains "VD", ignoring case.
                        If DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.ToUpper.Contains("VD") Then

                            ' Contains matches "VD" anywhere in the uppercased code, not only as a
                            ' prefix. A code such as "vd-15" becomes "VD-15" and loads
                            ' VendaDinheiro_SL_D.frx, and so does any code with those two letters
                            ' together. A code like "FS-15" loads Factura_Simp_SL_D.frx.
                            R_Documentos = My.Settings.Reports.ToString & "\VendaDinheiro_SL_D.frx"

                        Else

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Simp_SL_D.frx"

                        End If

                    Else


                        If DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.ToUpper.Contains("VD") Then

                            R_Documentos = My.Settings.Reports.ToString & "\VendaDinheiro_SL.frx"

                        Else

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Simp_SL.frx"

                        End If

                    End If

                Else

                    If PrintDetalhe = "6" Then


                        If DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.ToUpper.Contains("VD") Then

                            R_Documentos = My.Settings.Reports.ToString & "\VendaDinheiro_D.frx"

                        Else

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Simp_D.frx"

                        End If


                    Else


                        If DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.ToUpper.Contains("VD") Then

                            R_Documentos = My.Settings.Reports.ToString & "\VendaDinheiro.frx"

                        Else

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Simp.frx"

                        End If


                    End If

                End If

            ' For example, TPDoc "17" with Logo "CL" and PrintDetalhe "0" loads
            ' NotaDebito_FOR.frx. "CL" is not "SL" and "0" is not "6", so neither suffix is added.
            Case "14"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Factura_A_FOR_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Factura_A_FOR_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Factura_A_FOR_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Factura_A_FOR.frx"
                    End If

                End If

            Case "15"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaActivos_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaActivos_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaActivos_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaActivos.frx"
                    End If

                End If

            Case "16"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_FOR_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_FOR_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_FOR_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_FOR.frx"
                    End If

                End If

            Case "17"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_FOR_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_FOR_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_FOR_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_FOR.frx"
                    End If

                End If

            Case "18"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_FOR_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_FOR_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_FOR_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_FOR.frx"
                    End If

                End If

            Case "19"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao.frx"
                    End If

                End If

            Case "20"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_FOR_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_FOR_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_FOR_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_FOR.frx"
                    End If

                End If

            Case "21"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaEmprestimo_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaEmprestimo_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaEmprestimo_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaEmprestimo.frx"
                    End If

                End If

            Case "22"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_FOR_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_FOR_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_FOR_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_FOR.frx"
                    End If

                End If

            Case "23"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Encomenda_FOR_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Encomenda_FOR_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\Encomenda_FOR_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\Encomenda_FOR.frx"
                    End If

                End If

            Case "24"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\VDinheiro_FOR_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\VDinheiro_FOR_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\VDinheiro_FOR_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\VDinheiro_FOR.frx"
                    End If

                End If

            ' After 25 the numbered cases jump to 28, 32 and 45. Numbers 26, 27, 29 to 31 and 33
            ' to 44 have no layout here, even though lblTipoDoc values 33 and 34 appear in the
            ' certification list further down.
            Case "25"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NConformidade_FOR_SL_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NConformidade_FOR_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NConformidade_FOR_D.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NConformidade_FOR.frx"
                    End If

                End If

            ' Type 28 uses the same layout with or without the detail option.
            Case "28"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NContabilidade_SL.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NContabilidade_SL.frx"
                    End If

                Else

                    If PrintDetalhe = "6" Then
                        R_Documentos = My.Settings.Reports.ToString & "\NContabilidade.frx"
                    Else
                        R_Documentos = My.Settings.Reports.ToString & "\NContabilidade.frx"
                    End If

                End If

            ' Type 32 has no detail variant; it only switches on Logo.
            Case "32"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_Adiant_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_Adiant.frx"

                End If

            ' The "B" types have no detail variant and only switch on Logo.
            Case "1B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Factura_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Factura_B.frx"

                End If

            Case "2B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Recibo_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Recibo_B.frx"

                End If

            ' Types 3B to 6B mirror the production-order files with a _B marker. Only the plain
            ' codes "3" to "6" get their draft watermark cleared later, because that Select
            ' compares exact text.
            Case "3B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Auto_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Auto_B.frx"

                End If

            Case "4B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Man_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_Man_B.frx"

                End If

            Case "5B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_NC_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_NC_B.frx"

                End If

            Case "6B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_MTG_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Ordens_Prod_MTG_B.frx"

                End If

            ' 7B and 8B share base names with the guide layouts, but the guide watermark rules
            ' list only the plain codes. For these B types the issued check sets the watermark
            ' text, unless the certification step later swaps the watermark.
            Case "7B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_B.frx"

                End If

            Case "8B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_B.frx"

                End If

            Case "9B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporteObra_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporteObra_B.frx"

                End If

            Case "10B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_B.frx"

                End If

            Case "11B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_B.frx"

                End If

            Case "12B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Orcamento_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Orcamento_B.frx"

                End If

            ' Proforma is a separate TPDoc value from "12B" and uses its own layout.
            Case "12B_Proforma"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Proforma_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Proforma_B.frx"

                End If


            ' 13B uses the same layout whatever Logo is.
            Case "13B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\VendaDinheiro_B.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\VendaDinheiro_B.frx"

                End If

            Case "14B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Factura_B_FOR_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Factura_B_FOR.frx"

                End If

            Case "15B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Recibo_B_FOR_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Recibo_B_FOR.frx"

                End If

            ' From 16B on, the B marker follows _FOR in the file name (GuiaRemessa_FOR_B). 14B and
            ' 15B place it before (Factura_B_FOR, Recibo_B_FOR), so a new B layout must be named
            ' the way its own case expects.
            Case "16B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_FOR_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaRemessa_FOR_B.frx"

                End If

            Case "17B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_FOR_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\NotaDebito_FOR_B.frx"

                End If

            Case "18B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_FOR_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\NotaCredito_FOR_B.frx"

                End If

            Case "19B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_B.frx"

                End If

            Case "20B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_FOR_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaDevolucao_FOR_B.frx"

                End If


            Case "21B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaEmprestimo_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaEmprestimo_B.frx"

                End If

            Case "22B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_FOR_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\GuiaTransporte_FOR_B.frx"

                End If

            Case "23B"

                If Logo = "SL" Then

                    R_Documentos = My.Settings.Reports.ToString & "\Encomenda_FOR_B_SL.frx"

                Else

                    R_Documentos = My.Settings.Reports.ToString & "\Encomenda_FOR_B.frx"

                End If


            ' Like type 13, the test below reads the row's CodDoc cell and calls ToString on it.
            ' The cell must therefore hold a value even though every outcome loads the same file
            ' for a given Logo and detail option.
            Case "45"

                If Logo = "SL" Then

                    If PrintDetalhe = "6" Then

                        ' Both branches of the "FR" test give the same file, so type 45 depends
                        ' only on Logo and the detail option.
                        If DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.ToUpper.Contains("FR") Then

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Recibo_SL_D.frx"

                        Else

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Recibo_SL_D.frx"

                        End If

                    Else

                        If DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.ToUpper.Contains("FR") Then

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Recibo_SL.frx"

                        Else

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Recibo_SL.frx"

                        End If

                    End If

                Else

                    If PrintDetalhe = "6" Then

                        If DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.ToUpper.Contains("FR") Then

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Recibo_D.frx"

                        Else

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Recibo_D.frx"

                        End If

                    Else

                        If DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString.ToUpper.Contains("FR") Then

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Recibo.frx"

                        Else

                            R_Documentos = My.Settings.Reports.ToString & "\Factura_Recibo.frx"

                        End If

                    End If

                End If


        End Select

        ' Clears state shared with Imprime_Ordens before each print.
        NotPrinted = ""
        ' The reset happens before the layout is loaded. Even a call that later stops at the
        ' file-not-found message leaves NotPrinted and CodOrdem empty.
        CodOrdem = ""

        ' Both flags start each call as False, and this method never sets them to True.
        NoPrint = False
        NoPrint2 = False

        ' The code comes from the grid row Nrow. Every query, the cancelled check, the hash and
        ' the year check below use it.
        Dim realCodDoc As String = DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString

        ' Esta linha serve para fazer imprimir a NCA correcta.
        If Not IsNothing(NCACode) Then realCodDoc = NCACode

        '## Verifica se houve alguma impressão do documento ###
        '## para assim definir por defeito se há origianl e duplicado ou apenas duplicado ###
        Dim isDocumentPrinted As Boolean = Verifica_Doc_Impresso(realCodDoc)

        ' Quotes are doubled because the code is placed into SQL text. Header, lines, works and
        ' images all filter on this same value.
        Dim sqlCodDoc As String = Replace(realCodDoc, "'", "''")

        '# SQL PARA FACTURAS E RECIBOS #
        '# SQL PARA ORÇAMENTOS #
        strSQL = "SELECT * FROM VW_CABEC_DOCS " & _
                   " WHERE Codigo LIKE ('" & sqlCodDoc & "')"

        '# SQL para imprimir Lote dos Documentos #
        Dim strSQLL As String = "SELECT * FROM VIEW_LINHAS_DOCS " & _
                  "WHERE Codigo = (SELECT Codigo_Auto FROM VW_CABEC_DOCS WHERE Codigo LIKE ('" & sqlCodDoc & "')) ORDER BY LINHA"

        ' TESTE À GUIA DE CORTE POR TIPO
        If isGuiaCorte Then
            ' Guia de corte lines come out one row per glass layer. Every line with TpProd VS, VD
            ' or VT gives layer 1, VD and VT also give layer 2, and only VT gives layer 3. Money,
            ' weight and IVA columns are divided by the layer count (VD by 2, VT by 3), so the
            ' layers of one line add back to its total. For example, a VT line with Preco_Total 90
            ' and Peso_TL 45 prints three rows of 30.000 and 15.000.
            strSQLL =
                "SELECT * FROM (SELECT" & vbCrLf &
                "    1 AS Layer, " &
                     "Codigo_Auto, VIEW_LINHAS_DOCS.Codigo, Cod_Prod, Quantidade, LargOpti_1 + (NArestasLarg * ArestaMM) AS Largura, AltOpti_1 + (NArestasAlt * ArestaMM) AS Altura, VIEW_LINHAS_DOCS.CBarras, " &
                     "Area, CAST(ROUND(Peso_Unit / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Peso_Unit, CAST(ROUND(Peso_TL / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Peso_TL, NULL AS CodWork, VIEW_LINHAS_DOCS.Notas, " &
                     "TpProd, NULL AS CaixaDp, NULL AS Cod_Prod_Dp, NULL AS CaixaTrp, NULL AS Cod_Prod_Trp, " &
                     "p.Descricao + ' ' + ISNULL((SELECT '+' + STUFF((SELECT '+ ' + dwln.Codwork " &
                     "FROM Documento_Work_Ln dwln " &
                     "WHERE dwln.Codwork NOT IN ('BUTYL', 'CORTE', 'DOBRAGEM', 'MONTAGEM', 'SILICA') AND dwln.CodLinhaDocumento = Codigo_Auto " &
                     "FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '')), '') AS Descricao, " &
                     "0 AS ArestaMM, Area_Unit, CAST(ROUND(Preco_M2 / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Preco_M2, CAST(ROUND(Preco_Unit / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Preco_Unit, " &
                     "CAST(ROUND(Descontos / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Descontos, CAST(ROUND(Preco_Total / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Preco_Total, Desconto_1, " &
                     "Desconto_2, Desconto_3, 0 AS NArestasLarg, 0 AS NArestasAlt, Instalacao, " &
                     "NPerfilAlt, NPerfilLarg, Forma, Pronto, Executing, Optimizado, " &
                     "Optimizado2, Optimizado3, CAST(Linha AS VARCHAR) + '.a' AS Linha, AreaOptz, " &
                     "Export_GRM, Export_GT, Export_GTO, Export_OP, Export_OPNC, Export_OPM, Export_FT, Export_ORC, " &
                     "Export_OPMT, Export_NTD, Export_NTC, Export_VND, CodGRM, CodGT, CodGTO, CodOP, " &
                     "CodOPNC, CodOPM, CodFT, CodORC, CodOPMT, CodNTD, CodNTC, CodVND, " &
                     "VIEW_LINHAS_DOCS.Prioritario, Export_DEV, Export_ENC, Export_EMP, CodDEV, CodENC, CodEMP, " &
                     "QuantProduzir, 0 AS ArestaMM_2, 0 AS ArestaMM_3, QuantProduzido, UMedida, Valor1, " &
                     "0 AS Valor2, 0 AS Valor3, PrecoBase, 0 AS ValorCXDP, 0 AS ValorCXTP, " &
                     "PrecoManual, Taxa_Iva, CAST(ROUND(Valor_Iva / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Valor_Iva, Referencia, " &
                     "Agravamentos, LargOpti_1, LargOpti_2, AltOpti_1, AltOpti_2, LargOpti_3, AltOpti_3, Decalado, " &
                     "Area_Unit_Optz, Area_Total_Optz, Peso_Unit_Optz, Peso_Total_Optz, Cod_NC, Export_NC, CodFornecedor, " &
                     "Export_FT_FC, CodFT_FC, Export_GRM_FC, CodGRM_FC, Export_GT_FC, CodGT_FC, Export_GTO_FC, CodGTO_FC, " &
                     "Export_VND_FC, CodVND_FC, MdCalc, ChMdCalc, CPrdDesc, QtCPrd, DocOrigem, Quant_Seguranca, Cod_Lote, Taxa_Iva_INI, CAST(ROUND(Valor_Iva_INI / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Valor_Iva_INI, RIsencao, RIsencaoCode, Orig_Retalhos, CodigoExternoClienteCbCode, LineOrder, GroupedExternalCodeHeaderCode, GroupedExternalCodeHeaderQuantity, Export_FR, CodFR " & vbCrLf &
                "FROM VIEW_LINHAS_DOCS" & vbCrLf &
                "LEFT OUTER JOIN (SELECT DISTINCT Codigo, Descricao FROM Produtos) p ON VIEW_LINHAS_DOCS.Cod_Prod = p.Codigo" & vbCrLf &
                "WHERE" & vbCrLf &
                "    TpProd IN ('VS', 'VD', 'VT') AND VIEW_LINHAS_DOCS.Codigo = (SELECT Codigo_Auto FROM VW_CABEC_DOCS WHERE Codigo LIKE ('" & sqlCodDoc & "'))" & vbCrLf &
                "UNION ALL" & vbCrLf &
                "SELECT" & vbCrLf &
                "    2 AS Layer, " &
                     "Codigo_Auto, VIEW_LINHAS_DOCS.Codigo, Cod_Prod_Dp AS Cod_Prod, Quantidade, LargOpti_2 + (NArestasLarg * ArestaMM_2) AS Largura, AltOpti_2 + (NArestasAlt * ArestaMM_2) AS Altura, VIEW_LINHAS_DOCS.CBarras, " &
                     "Area, CAST(ROUND(Peso_Unit / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Peso_Unit, CAST(ROUND(Peso_TL / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Peso_TL, NULL AS CodWork, VIEW_LINHAS_DOCS.Notas, " &
                     "TpProd, NULL AS CaixaDp, NULL AS Cod_Prod_Dp, NULL AS CaixaTrp, NULL AS Cod_Prod_Trp, " &
                     "p.Descricao + ' ' + ISNULL((SELECT '+ ' + STUFF((SELECT '+' + dwln.Codwork " &
                     "FROM Documento_Work_Ln_2 dwln " &
                     "WHERE dwln.CodLinhaDocumento = Codigo_Auto " &
                     "FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '')), '') AS Descricao, " &
                     "0 AS ArestaMM, Area_Unit, CAST(ROUND(Preco_M2 / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Preco_M2, CAST(ROUND(Preco_Unit / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Preco_Unit, " &
                     "CAST(ROUND(Descontos / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Descontos, CAST(ROUND(Preco_Total / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Preco_Total, Desconto_1, " &
                     "Desconto_2, Desconto_3, 0 AS NArestasLarg, 0 AS NArestasAlt, Instalacao, " &
                     "NPerfilAlt, NPerfilLarg, Forma, Pronto, Executing, Optimizado, " &
                     "Optimizado2, Optimizado3, CAST(Linha AS VARCHAR) + '.b' AS Linha, AreaOptz, " &
                     "Export_GRM, Export_GT, Export_GTO, Export_OP, Export_OPNC, Export_OPM, Export_FT, Export_ORC, " &
                     "Export_OPMT, Export_NTD, Export_NTC, Export_VND, CodGRM, CodGT, CodGTO, CodOP, " &
                     "CodOPNC, CodOPM, CodFT, CodORC, CodOPMT, CodNTD, CodNTC, CodVND, " &
                     "VIEW_LINHAS_DOCS.Prioritario, Export_DEV, Export_ENC, Export_EMP, CodDEV, CodENC, CodEMP, " &
                     "QuantProduzir, 0 AS ArestaMM_2, 0 AS ArestaMM_3, QuantProduzido, UMedida, Valor2 AS Valor1, " &
                     "0 AS Valor2, 0 AS Valor3, PrecoBase, 0 AS ValorCXDP, 0 AS ValorCXTP, " &
                     "PrecoManual, Taxa_Iva, CAST(ROUND(Valor_Iva / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Valor_Iva, Referencia, " &
                     "Agravamentos, LargOpti_1, LargOpti_2, AltOpti_1, AltOpti_2, LargOpti_3, AltOpti_3, Decalado, " &
                     "Area_Unit_Optz, Area_Total_Optz, Peso_Unit_Optz, Peso_Total_Optz, Cod_NC, Export_NC, CodFornecedor, " &
                     "Export_FT_FC, CodFT_FC, Export_GRM_FC, CodGRM_FC, Export_GT_FC, CodGT_FC, Export_GTO_FC, CodGTO_FC, " &
                     "Export_VND_FC, CodVND_FC, MdCalc, ChMdCalc, CPrdDesc, QtCPrd, DocOrigem, Quant_Seguranca, Cod_Lote, Taxa_Iva_INI, CAST(ROUND(Valor_Iva_INI / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Valor_Iva_INI, RIsencao, RIsencaoCode, Orig_Retalhos, CodigoExternoClienteCbCode, LineOrder, GroupedExternalCodeHeaderCode, GroupedExternalCodeHeaderQuantity, Export_FR, CodFR " & vbCrLf &
                "FROM VIEW_LINHAS_DOCS" & vbCrLf &
                "LEFT OUTER JOIN (SELECT DISTINCT Codigo, Descricao FROM Produtos) p ON VIEW_LINHAS_DOCS.Cod_Prod_Dp = p.Codigo" & vbCrLf &
                "WHERE" & vbCrLf &
                "    TpProd IN ('VD', 'VT') AND VIEW_LINHAS_DOCS.Codigo = (SELECT Codigo_Auto FROM VW_CABEC_DOCS WHERE Codigo LIKE ('" & sqlCodDoc & "'))" & vbCrLf &
                "UNION ALL" & vbCrLf &
                "SELECT" & vbCrLf &
                "    3 AS Layer, " &
                     "Codigo_Auto, VIEW_LINHAS_DOCS.Codigo, Cod_Prod_Trp AS Cod_Prod, Quantidade, LargOpti_3 + (NArestasLarg * ArestaMM_3) AS Largura, AltOpti_3 + (NArestasAlt * ArestaMM_3) AS Altura, VIEW_LINHAS_DOCS.CBarras, " &
                     "Area, CAST(ROUND(Peso_Unit / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Peso_Unit, CAST(ROUND(Peso_TL / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Peso_TL, NULL AS CodWork, VIEW_LINHAS_DOCS.Notas, " &
                     "TpProd, NULL AS CaixaDp, NULL AS Cod_Prod_Dp, NULL AS CaixaTrp, NULL AS Cod_Prod_Trp, " &
                     "p.Descricao + ' ' + ISNULL((SELECT '+ ' + STUFF((SELECT '+' + dwln.Codwork " &
                     "FROM Documento_Work_Ln_3 dwln " &
                     "WHERE dwln.CodLinhaDocumento = Codigo_Auto " &
                     "FOR XML PATH(''), TYPE).value('.', 'NVARCHAR(MAX)'), 1, 1, '')), '') AS Descricao, " &
                     "0 AS ArestaMM, Area_Unit, CAST(ROUND(Preco_M2 / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Preco_M2, CAST(ROUND(Preco_Unit / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Preco_Unit, " &
                     "CAST(ROUND(Descontos / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Descontos, CAST(ROUND(Preco_Total / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Preco_Total, Desconto_1, " &
                     "Desconto_2, Desconto_3, 0 AS NArestasLarg, 0 AS NArestasAlt, Instalacao, " &
                     "NPerfilAlt, NPerfilLarg, Forma, Pronto, Executing, Optimizado, " &
                     "Optimizado2, Optimizado3, CAST(Linha AS VARCHAR) + '.c' AS Linha, AreaOptz, " &
                     "Export_GRM, Export_GT, Export_GTO, Export_OP, Export_OPNC, Export_OPM, Export_FT, Export_ORC, " &
                     "Export_OPMT, Export_NTD, Export_NTC, Export_VND, CodGRM, CodGT, CodGTO, CodOP, " &
                     "CodOPNC, CodOPM, CodFT, CodORC, CodOPMT, CodNTD, CodNTC, CodVND, " &
                     "VIEW_LINHAS_DOCS.Prioritario, Export_DEV, Export_ENC, Export_EMP, CodDEV, CodENC, CodEMP, " &
                     "QuantProduzir, 0 AS ArestaMM_2, 0 AS ArestaMM_3, QuantProduzido, UMedida, Valor3 AS Valor1, " &
                     "0 AS Valor2, 0 AS Valor3, PrecoBase, 0 AS ValorCXDP, 0 AS ValorCXTP, " &
                     "PrecoManual, Taxa_Iva, CAST(ROUND(Valor_Iva / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Valor_Iva, Referencia, " &
                     "Agravamentos, LargOpti_1, LargOpti_2, AltOpti_1, AltOpti_2, LargOpti_3, AltOpti_3, Decalado, " &
                     "Area_Unit_Optz, Area_Total_Optz, Peso_Unit_Optz, Peso_Total_Optz, Cod_NC, Export_NC, CodFornecedor, " &
                     "Export_FT_FC, CodFT_FC, Export_GRM_FC, CodGRM_FC, Export_GT_FC, CodGT_FC, Export_GTO_FC, CodGTO_FC, " &
                     "Export_VND_FC, CodVND_FC, MdCalc, ChMdCalc, CPrdDesc, QtCPrd, DocOrigem, Quant_Seguranca, Cod_Lote, Taxa_Iva_INI, CAST(ROUND(Valor_Iva_INI / (CASE TpProd WHEN 'VD' THEN 2.0 WHEN 'VT' THEN 3.0 ELSE 1.0 END), 3) AS DECIMAL(18,3)) AS Valor_Iva_INI, RIsencao, RIsencaoCode, Orig_Retalhos, CodigoExternoClienteCbCode, LineOrder, GroupedExternalCodeHeaderCode, GroupedExternalCodeHeaderQuantity, Export_FR, CodFR " & vbCrLf &
                "FROM VIEW_LINHAS_DOCS" & vbCrLf &
                "LEFT OUTER JOIN (SELECT DISTINCT Codigo, Descricao FROM Produtos) p ON VIEW_LINHAS_DOCS.Cod_Prod_Trp = p.Codigo" & vbCrLf &
                "WHERE" & vbCrLf &
                "    TpProd = 'VT' AND VIEW_LINHAS_DOCS.Codigo = (SELECT Codigo_Auto FROM VW_CABEC_DOCS WHERE Codigo LIKE ('" & sqlCodDoc & "'))" & vbCrLf &
                ") u" & vbCrLf &
                "ORDER BY CAST(LEFT(Linha, CHARINDEX('.', Linha) - 1) AS INT), Layer" & vbCrLf
        End If

        '## SQL para impressao Perfil nas Factura ###
        strPerfil = "SELECT SUM(Quantidade) AS Quantidade " & _
                    "FROM dbo.VW_Perfil_1 " & _
                    "WHERE (CodLinhaDocumento IN (SELECT Codigo_Auto FROM dbo.DOCUMENTO_LN " & _
                    "WHERE (Codigo = (SELECT Codigo_Auto FROM dbo.DOCUMENTO_CB WHERE (Codigo = '" & sqlCodDoc & "')))))"

        '# SQL para imprimir Imagens dos Documentos (Anexos) #
        Dim strSQLI As String = "SELECT * FROM IMAGENS_LINHA " & _
                   "WHERE ID_LINHA IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN " & _
                   "WHERE CODIGO = (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = '" & sqlCodDoc & "'))"

        '# VERIFICA SE O DOCUMENTO ESTÁ ANULADO #
        Dim Anulado As String = Get_Documento_Anulado(realCodDoc)

        '## OBTENÇÃO DO HASH ###
        Dim Hash_Digitos As String = Get_Digitos_Hash(realCodDoc)

        '## Verifica se o Documento tem ATDocCodeID #
        Dim ATDoc As String = Verifica_ATDocCodeID(realCodDoc)

        ' CRIAR SQL PARA INSCERIR CASO EXISTA WORKS NAS LINHAS DO DOCUMENTO #
        Dim strSQLWL As String = "SELECT * " & _
                       "FROM ViewWorksLinha " & _
                       "WHERE CodLinhaDocumento IN (SELECT Codigo_Auto " & _
                       " FROM DOCUMENTO_LN " & _
                       " WHERE CODIGO =(SELECT CODIGO_AUTO " & _
                       "FROM VW_CABEC_DOCS " & _
                       "WHERE CODIGO = '" & sqlCodDoc & "'))"

        ' Any failure while loading the layout or replacing its connections ends up in the
        ' file-not-found message.
        Try

            '# CARREGA REPORT #
            Report.Load(R_Documentos)

            '# MUDAR CONNECTIONSTRING DO FICHEIRO DE RELATÓRIO PELA DO .MY #
            '# INSTANCIAR O NOME DA CONNECTIONSTRING DO FICHEIRO COM O DO .MY #
            For CON = 0 To Report.Dictionary.Connections.Count - 1
                ' Every connection stored in the .frx is pointed at the application's database, so
                ' a layout does not need its own server settings.
                Report.Dictionary.Connections(CON).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch ex As Exception

            ' Each listed language exits after its message. Other language codes exit silently
            ' below.
            Select Case My.Settings.idioma

                ' The load-failure message follows the empty-grid pattern. Only en-EN and es-ES
                ' get their own wording, while it-IT and fr-FR show the Portuguese text, and each
                ' listed case exits at once.
                Case "it-IT"

                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                Case "fr-FR"

                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                Case "en-EN"

                    BrirobexComponents.MessageBox.Show(("Report file not found!"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                Case "pt-PT"

                    BrirobexComponents.MessageBox.Show(("Ficheiro de relatório não encontrado!"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                Case "es-ES"

                    BrirobexComponents.MessageBox.Show(("Archivo no encontrado!"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select

            ' The call ends here, so no data source, watermark or preview is set up on a report
            ' that failed to load.
            Exit Sub

        End Try

        ' On the first print the copy tag is blank. On later prints the same layout is tagged "2ª
        ' VIA". Both branches bind the same header, line and profile queries.
        If Not isDocumentPrinted Then

            'DADOS DA REPORT COM RESPETIVA STRING CONNECTION PARA INSERIR OS DADOS
            CType(Report.GetDataSource("DOCUMENTO_CB"), FastReport.Data.TableDataSource).SelectCommand = strSQL
            ' When isGuiaCorte is set, this is the per-layer query, so the layout must accept its
            ' Layer and text Linha columns.
            CType(Report.GetDataSource("DOCUMENTO_LN"), FastReport.Data.TableDataSource).SelectCommand = strSQLL
            ' strSQL and strPerfil are not declared in this method, so their values outlive the
            ' call. The Perfil query sums Quantidade over every line of the document and returns
            ' one row. It matches DOCUMENTO_CB with '=', while the header and line queries use
            ' LIKE, so an underscore or percent sign in a code acts as a pattern only for those
            ' two.
            CType(Report.GetDataSource("Perfil"), FastReport.Data.TableDataSource).SelectCommand = strPerfil

            ' FindObject returns Nothing when the object is missing. Every layout reached here
            ' must contain s2Via, mmAnulado and mmNCert.
            CType(Report.FindObject("s2Via"), FastReport.TextObject).Text = " "


            ' PrintDetalhe is compared as a number here but as text in the layout choice. Both
            ' forms must agree for the _D layouts to get their works source.
            If PrintDetalhe = 6 Then
                'STRING CONNECTION DAS WORKS
                CType(Report.GetDataSource("ViewWorksLinha"), FastReport.Data.TableDataSource).SelectCommand = strSQLWL
            End If

            ' Type 4 layouts read line images from IMAGENS_LINHA.
            If TPDoc = "4" Then
                ' The images command selects every IMAGENS_LINHA row whose ID_LINHA belongs to a
                ' line of this document, so a single line can bring more than one image.
                CType(Report.GetDataSource("IMAGENS_LINHA"), FastReport.Data.TableDataSource).SelectCommand = strSQLI

            End If

            ' A new watermark is built on every call, so settings from an earlier print do not
            ' carry over. It is assigned to the first page only after the type and module rules
            ' have adjusted its text.
            Dim wm As New FastReport.Watermark

            ' The issued state is read from the form's Codigo_Auto, not from realCodDoc, so an
            ' NCACode override does not change it.
            If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                ' The watermark is always enabled. A single space hides the text while keeping the
                ' CL logo image.
                wm.Enabled = True
                wm.Text = " "
            Else
                ' An unissued document starts with the draft notice. The type rules that follow
                ' can clear it, or, for guides, set it again.
                wm.Enabled = True
                wm.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
            End If

            ' These rules only set the text, never Enabled. Because they run after the issued
            ' check, an issued guide can still get the draft notice when Verifica_Guias_AT is on
            ' and its ATDocCodeID is missing. An unissued production order loses the notice.
            Select Case TPDoc

                ' Production orders never carry the draft text.
                Case "3", "4", "5", "6"

                    wm.Text = " "

                ' Transport and delivery guides. In Angola and Brasil they never show the draft
                ' text. Elsewhere, when Verifica_Guias_AT is on, the draft text stays until the
                ' document has an ATDocCodeID; "VAZIO" or blank counts as none. When
                ' Verifica_Guias_AT is off, the issued check above decides.
                Case "7", "8", "9", "15", "19", "20"

                    ' GetPais is typed Object, so the comparisons below are resolved at run time.
                    ' Only the exact texts "Angola" and "Brasil" skip the ATDocCodeID rule.
                    Dim GetPais As Object = Funcoes_Partilhadas.Get_Pais

                    If GetPais = "Angola" OrElse GetPais = "Brasil" Then

                        ' A single space, rather than disabling the watermark, keeps Enabled True,
                        ' so a CL image still prints for these countries.
                        wm.Text = " "

                    ElseIf Verifica_Guias_AT() = True Then

                        ' Or evaluates both tests. Trim returns an empty string for Nothing, so a
                        ' missing ATDoc keeps the draft text as well. For example, an ATDoc of
                        ' three spaces trims to empty and keeps the notice.
                        If ATDoc = "VAZIO" Or Trim(ATDoc) = "" Then
                            wm.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
                        Else
                            ' A present ATDocCodeID clears the notice even for a document the
                            ' issued check treated as unissued.
                            wm.Text = " "
                        End If

                    End If

            End Select

            ' The module flag is read with True as the fallback argument. With the flag off, type
            ' 8 never shows the draft text, whatever the checks above decided.
            If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", "", "Erro ao verificar módulo de certificação de Abril de 2012!", True) = False And TPDoc = "8" Then

                ' This runs after the guide rules, so for TPDoc "8" with the flag off it clears
                ' the draft text even for an unissued document or one without an ATDocCodeID.
                wm.Text = " "

            End If

            ' The rotation is set on every path, even when the text is a single space and only a
            ' CL image shows.
            wm.TextRotation = WatermarkTextRotation.ForwardDiagonal

            ' Only "CL" puts the logo into the watermark, stretched to the page. Other Logo values
            ' print no image.
            If Logo = "CL" Then 'PARA IMPRIMIR A IMAGEM DA CARACTERISTICA(IMAGEM FIXA) OU DO LOGOTIPO

                wm.Image = Funcoes_Partilhadas.Get_Imagem_Doc()
                wm.ImageSize = WatermarkImageSize.Stretch

            End If

            ' Only the first report page gets the watermark.
            CType(Report.Pages(0), FastReport.ReportPage).Watermark = wm

            '# RELATÓRIO PARA ACTIVAR TAG COMO DOCUMENTO ANULADO #
            Dim myTag As FastReport.TextObject = CType(Report.FindObject("mmAnulado"), FastReport.TextObject)
            ' Only the status "A" marks the document as cancelled. A single space keeps the tag
            ' object empty.
            If Anulado = "A" Then
                myTag.Text = "DOCUMENTO ANULADO"
            Else
                myTag.Text = " "
            End If


            '## Inserir String CSAFT no Report ###
            Select Case lblTipoDoc.Text
                ' The certification text follows lblTipoDoc, not TPDoc. Only these types get the
                ' hash digits in front of the certificate line.
                Case "1", "7", "8", "9", "10", "11", "12", "13", "15", "19", "20", "33", "34", "45"

                    ' Hash_Digitos came from Get_Digitos_Hash(realCodDoc) before the layout
                    ' loaded, so an NCACode override prints the hash of that code, not of the grid
                    ' row. With hash digits H, the line reads H, a hyphen, then the certificate
                    ' text.
                    Dim mmNCert As FastReport.TextObject = CType(Report.FindObject("mmNCert"), FastReport.TextObject)

                    ' Val gives 0 for a non-numeric year, so such a document takes the "Documento
                    ' Processado por Computador" branch.
                    If Val(CStr(Verifica_Ano_Doc(realCodDoc))) > 2010 Then

                        'CRIAR STRING PARA HASH IMPRIMIR #
                        mmNCert.Text = Hash_Digitos & "-Processado por Programa Certificado n.º 666/AT     -     Exemplo Software"

                        ' When the April 2012 module flag is off, a type 8 document prints the
                        ' certificate line without hash digits and with no draft text.
                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", "", "Erro ao verificar módulo de certificação de Abril de 2012!", True) = False And TPDoc = "8" Then

                            ' This repeats the module-flag test for type 8, so the draft text
                            ' stays cleared. The next line also drops the hash prefix from the
                            ' certificate text.
                            wm.Text = " "

                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software"

                        End If

                    Else

                        ' Reached when Verifica_Ano_Doc gives 2010 or less, or a value Val reads
                        ' as 0. The hash digits are never printed on this path.
                        mmNCert.Text = "Documento Processado por Computador"

                        ' This disabled watermark replaces wm on the first page. For documents
                        ' dated 2010 or earlier, neither the draft text nor the CL logo image
                        ' prints.
                        Dim wmt As New FastReport.Watermark
                        wmt.Enabled = False
                        wmt.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

                        ' This test reads lblTipoDoc rather than TPDoc. When lblTipoDoc is "8" and
                        ' the flag is off, the certificate line replaces the computer-processed
                        ' text, still without hash digits.
                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", "", "Erro ao verificar módulo de certificação de Abril de 2012!", True) = False And lblTipoDoc.Text = "8" Then

                            wmt.Text = " "

                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software"

                        End If

                        ' wmt stays disabled whatever its text and rotation, so setting them does
                        ' not bring the notice back.
                        wmt.TextRotation = WatermarkTextRotation.ForwardDiagonal

                        CType(Report.Pages(0), FastReport.ReportPage).Watermark = wmt

                    End If

                ' Types outside the list never get hash digits. Only the year decides between the
                ' certificate line and the computer-processed line, and the first page keeps wm.
                Case Else

                    Dim mmNCert As FastReport.TextObject = CType(Report.FindObject("mmNCert"), FastReport.TextObject)

                    If Val(CStr(Verifica_Ano_Doc(realCodDoc))) > 2010 Then
                        mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software"
                    Else
                        mmNCert.Text = "Documento Processado por Computador"
                    End If

            End Select

        Else

            'DADOS DA REPORT COM RESPETIVA STRING CONNECTION PARA INSERIR OS DADOS
            CType(Report.GetDataSource("DOCUMENTO_CB"), FastReport.Data.TableDataSource).SelectCommand = strSQL
            CType(Report.GetDataSource("DOCUMENTO_LN"), FastReport.Data.TableDataSource).SelectCommand = strSQLL
            CType(Report.GetDataSource("Perfil"), FastReport.Data.TableDataSource).SelectCommand = strPerfil

            ' Reprint branch: the same data as the first print, with the second-copy tag set.
            CType(Report.FindObject("s2Via"), FastReport.TextObject).Text = "2ª VIA"

            ' Works and images are bound under the same conditions as on a first print, so the _D
            ' and type 4 layouts need the same data sources for a reprint.
            If PrintDetalhe = 6 Then
                'STRING CONNECTION DAS WORKS
                CType(Report.GetDataSource("ViewWorksLinha"), FastReport.Data.TableDataSource).SelectCommand = strSQLWL
            End If

            If TPDoc = "4" Then
                CType(Report.GetDataSource("IMAGENS_LINHA"), FastReport.Data.TableDataSource).SelectCommand = strSQLI
            End If

            ' From here the watermark rules repeat the first-print branch line for line. A change
            ' made in one branch must also be made in the other, or an original and its reprint
            ' will differ in more than the 2ª VIA tag.
            Dim wm As New FastReport.Watermark

            ' The issued check again reads Codigo_AutoTextBox, so a reprint of an unissued
            ' document carries the draft notice alongside 2ª VIA.
            If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                wm.Enabled = True
                wm.Text = " "
            Else
                wm.Enabled = True
                wm.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
            End If

            Select Case TPDoc

                Case "3", "4", "5", "6"

                    wm.Text = " "

                Case "7", "8", "9", "15", "19", "20"

                    Dim GetPais As Object = Funcoes_Partilhadas.Get_Pais

                    ' Angola and Brasil skip the ATDocCodeID rule on reprints too.
                    If GetPais = "Angola" OrElse GetPais = "Brasil" Then

                        wm.Text = " "

                    ElseIf Verifica_Guias_AT() = True Then

                        ' "VAZIO" and blank are both treated as having no ATDocCodeID.
                        If ATDoc = "VAZIO" Or Trim(ATDoc) = "" Then
                            wm.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"
                        Else
                            wm.Text = " "
                        End If

                    End If

            End Select

            ' As on a first print, TPDoc "8" with the CERTIFICACAOABRIL2012 flag off ends with no
            ' draft text, whatever the guide rules set.
            If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", "", "Erro ao verificar módulo de certificação de Abril de 2012!", True) = False And TPDoc = "8" Then

                wm.Text = " "

            End If

            wm.TextRotation = WatermarkTextRotation.ForwardDiagonal

            ' On reprints too, only "CL" adds the stretched document image. Other Logo values
            ' leave the watermark image unset.
            If Logo = "CL" Then 'PARA IMPRIMIR A IMAGEM DA CARACTERISTICA(IMAGEM FIXA) OU DO LOGOTIPO

                wm.Image = Funcoes_Partilhadas.Get_Imagem_Doc()
                wm.ImageSize = WatermarkImageSize.Stretch

            End If

            ' This is assigned before the certification step. For listed types dated 2010 or
            ' earlier, that step can still replace it with the disabled wmt.
            CType(Report.Pages(0), FastReport.ReportPage).Watermark = wm

            '# RELATÓRIO PARA ACTIVAR TAG COMO DOCUMENTO ANULADO #
            Dim myTag As FastReport.TextObject = CType(Report.FindObject("mmAnulado"), FastReport.TextObject)
            ' The cancelled tag does not depend on the copy tag, so a cancelled reprint shows both
            ' 2ª VIA and DOCUMENTO ANULADO.
            If Anulado = "A" Then
                myTag.Text = "DOCUMENTO ANULADO"
            Else
                myTag.Text = " "
            End If

            '## Inserir String CSAFT no Report ###
            Select Case lblTipoDoc.Text
                ' The same rules as the first print apply. The hash digits are printed only for
                ' documents after 2010.
                Case "1", "7", "8", "9", "10", "11", "12", "13", "15", "19", "20", "33", "34", "45"

                    Dim mmNCert As FastReport.TextObject = CType(Report.FindObject("mmNCert"), FastReport.TextObject)

                    ' Val of the year must exceed 2010 for the hash to print, so a year of 2011
                    ' prints it and 2010 does not.
                    If Val(CStr(Verifica_Ano_Doc(realCodDoc))) > 2010 Then

                        'CRIAR STRING PARA HASH IMPRIMIR #
                        mmNCert.Text = Hash_Digitos & "-Processado por Programa Certificado n.º 666/AT     -     Exemplo Software"

                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", "", "Erro ao verificar módulo de certificação de Abril de 2012!", True) = False And TPDoc = "8" Then

                            wm.Text = " "

                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software"

                        End If

                    Else

                        mmNCert.Text = "Documento Processado por Computador"

                        Dim wmt As New FastReport.Watermark
                        wmt.Enabled = False
                        wmt.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

                        ' As on a first print, this test reads lblTipoDoc, while the matching test
                        ' in the other branch of this If reads TPDoc.
                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", "", "Erro ao verificar módulo de certificação de Abril de 2012!", True) = False And lblTipoDoc.Text = "8" Then

                            wmt.Text = " "

                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software"

                        End If

                        wmt.TextRotation = WatermarkTextRotation.ForwardDiagonal

                        ' For documents dated 2010 or earlier, the disabled wmt replaces wm, so
                        ' neither the draft notice nor the CL image prints on the reprint.
                        CType(Report.Pages(0), FastReport.ReportPage).Watermark = wmt

                    End If

                ' Reprints of other types get the certificate line without hash digits.
                Case Else

                    ' Unlike the first-print Case Else, this one repeats the type 8 module test.
                    ' Both outcomes set the same certificate text, so for types outside the list
                    ' the result matches a first print.
                    Dim mmNCert As FastReport.TextObject = CType(Report.FindObject("mmNCert"), FastReport.TextObject)

                    If Val(CStr(Verifica_Ano_Doc(realCodDoc))) > 2010 Then

                        mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software"

                        If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", "", "Erro ao verificar módulo de certificação de Abril de 2012!", True) = False And lblTipoDoc.Text = "8" Then

                            mmNCert.Text = "Processado por Programa Certificado n.º 666/AT     -     Exemplo Software"

                        End If

                    Else

                        mmNCert.Text = "Documento Processado por Computador"

                    End If

                    ' This watermark is set up here but never assigned to a page, so the first
                    ' page keeps wm.
                    Dim wmt As New FastReport.Watermark
                    wmt.Enabled = False
                    wmt.Text = "IMPRESSÃO APENAS PARA CONFERÊNCIA DE DADOS"

                    If Executa_Query_Retorna_Scalar_Boolean("SELECT CERTIFICACAOABRIL2012 FROM MODULOS", "", "Erro ao verificar módulo de certificação de Abril de 2012!", True) = False And lblTipoDoc.Text = "8" Then

                        wmt.Text = " "

                    End If

                    wmt.TextRotation = WatermarkTextRotation.ForwardDiagonal

            End Select

        End If

        'Verifica Necessidade de formulario de Projecto
        Dim ColocacaoObra As Boolean = False

        ' A second page named PageColocacaoObra is printed only if the user agrees. The answer is
        ' passed to Imprime_Ordens.
        If Report.Pages.Count > 1 Then

            ' Only the second page is checked by name, so a PageColocacaoObra placed third or
            ' later is never offered.
            If Report.Pages(1).Name = "PageColocacaoObra" Then

                ' The question comes before the preview. Its answer is kept and passed on even if
                ' printing is declined at the end.
                If BrirobexComponents.MessageBox.Show("Imprimir Colocação em Obra?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ColocacaoObra = True

                End If

            End If

        End If

        '###################### CARACTERÍSTICA EXCLUSIVA PARA IMPRESSÃO DE GUIA DE CORTE PARA ALTERAR TITULO DO RELATORIO #################

        If isGuiaCorte Then

            ' Only the guia de corte title changes. The layout must contain a Text3 object, or
            ' FindObject returns Nothing.
            CType(Report.FindObject("Text3"), FastReport.TextObject).Text = "GUIA DE CORTE"

        End If

        ' Print is left out of the preview toolbar, so paper output goes only through the question
        ' below. This setting is global to FastReport and also affects later previews in the
        ' application.
        FastReport.Utils.Config.PreviewSettings.Buttons = PreviewButtons.Save + PreviewButtons.Find + PreviewButtons.Zoom + PreviewButtons.Navigator + PreviewButtons.Close

        ' The preview uses the select commands and connection strings set above. The print
        ' question below comes after this call.
        Report.Show()

        ' msg is not set for language codes outside this list.
        Select Case My.Settings.idioma

            Case "it-IT"

                ' The it-IT, fr-FR, en-EN and pt-PT cases all set the Portuguese question. Only
                ' es-ES has its own wording.
                msg = "Deseja imprimir os documentos?"

            Case "fr-FR"

                msg = "Deseja imprimir os documentos?"

            Case "en-EN"

                msg = "Deseja imprimir os documentos?"

            Case "pt-PT"

                msg = "Deseja imprimir os documentos?"

            Case "es-ES"

                msg = "Quieres imprimir el documento?"

        End Select

        ' The copy count, the real code, the placement answer and the guia de corte flag go to
        ' Imprime_Ordens. Answering No leaves the document unprinted.
        If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' TPDoc is passed in both the first and fourth positions. realCodDoc carries any
            ' NCACode override, so the printed copies use the same code the preview queried.
            Imprime_Ordens(TPDoc, Logo, Ncopias, TPDoc, realCodDoc, ColocacaoObra, isGuiaCorte)

        End If

    End Sub

End Class
