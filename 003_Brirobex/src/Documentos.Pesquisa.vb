' Partial code of the Documentos form. It holds small lookups that each read one value from
' DOCUMENTO_CB, or the company name from EMPRESA, for a document code. It also holds the
' search-box handler, the menu handlers that choose the search field, and a routine that locks the
' line-editing controls. The lookups double any single quotes in the code before putting it into
' the SQL text. They hand the query, error text and fallback value to shared scalar helpers. The
' locking routine loads one document line through the model context and locks the controls when
' that line belongs to a grouped external code header.
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports BSE.Windows.Forms
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports ADODB
Imports System.Net.Mail
Imports System.ComponentModel

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' ISNULL turns a NULL ATDocCodeID into the literal text VAZIO, so callers can test for that
    ''' marker instead of a null. A code such as O'1 is sent as 'O''1'.
    ''' </summary>
    Public Function Verifica_ATDocCodeID(ByVal CodDocumento As String)

        Return Executa_Query_Retorna_Scalar_String("SELECT ISNULL(ATDocCodeID,'VAZIO') FROM DOCUMENTO_CB WHERE Codigo = '" & Replace(CodDocumento, "'", "''") & "'", "", "Erro ao verificar código AT do documento!", "")

    End Function

    Public Function Verifica_Empresa()

        Return Executa_Query_Retorna_Scalar_String("SELECT COMPANYNAME FROM EMPRESA", "", "Erro ao verificar empresa actual!", "")

    End Function

    ''' <summary>
    ''' SQL YEAR() takes only the year part of DATAEMISSAO.
    ''' </summary>
    Public Function Verifica_Ano_Doc(ByVal CodDocumento As String)

        Return Executa_Query_Retorna_Scalar_String("SELECT YEAR(DATAEMISSAO) FROM DOCUMENTO_CB WHERE Codigo = '" & Replace(CodDocumento, "'", "''") & "'", "", "Erro ao verificar data do documento!", "")

    End Function

    ''' <summary>
    ''' Uses the Boolean helper, passing False as the last argument where the string lookups pass an
    ''' empty string.
    ''' </summary>
    Public Function Verifica_Doc_Impresso(ByVal CodDocumento As String)

        Return Executa_Query_Retorna_Scalar_Boolean("SELECT OPRINTED FROM DOCUMENTO_CB WHERE Codigo = '" & Replace(CodDocumento, "'", "''") & "'", "", "Erro ao verificar documento impresso!", False)

    End Function

    ''' <summary>
    ''' Returns the raw INVOICESTATUS text. Interpreting it as cancelled or not is left to the
    ''' caller.
    ''' </summary>
    Public Function Get_Documento_Anulado(ByVal CodDocumento As String)

        Return Executa_Query_Retorna_Scalar_String("SELECT INVOICESTATUS FROM DOCUMENTO_CB WHERE Codigo = '" & Replace(CodDocumento, "'", "''") & "'", "", "Erro ao verificar estado do documento!", "")

    End Function

    Public Function Get_Digitos_Hash(ByVal CodDocumento As String)

        ' Takes the characters at positions 1, 11, 21 and 31 of the stored hash. For a hash of
        ' ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789 this gives AKU4. The error-message text is empty
        ' and #### is passed as the fallback.
        Dim QRCode As String = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("select substring(hash,1,1) + substring(hash,11,1) + substring(hash,21,1) + substring(hash,31,1) from documento_cb where Codigo = '" & Replace(CodDocumento, "'", "''") & "'", "", "", "####")

        ' A result of a single # is widened to the same four-character #### form as the fallback.
        If QRCode = "#" Then

            QRCode = "####"

        End If

        Return QRCode

    End Function

    ''' <summary>
    ''' Each keystroke runs the find, then the access filter over those results, then refreshes the
    ''' export list. Reordering could let the export list reflect rows the access filter would hide.
    ''' </summary>
    Private Sub txtPesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged

        MasterFind()

        SecurityFilterRowsAccess()

        DocumentExportListDataTableUpdate(False)

    End Sub

    ''' <summary>
    ''' These four handlers make the search-field items behave like one radio group. Each click
    ''' checks its own item and unchecks the other five.
    ''' </summary>
    Private Sub CódigoDaFacturaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoDaFacturaToolStripMenuItem1.Click

        CódigoClienteToolStripMenuItem1.Checked = False
        NomeClienteToolStripMenuItem1.Checked = False
        DataDeEmissaoToolStripMenuItem1.Checked = False
        CódigoDaFacturaToolStripMenuItem1.Checked = True
        RequisiçãoToolStripMenuItem.Checked = False
        FacturaFornecedorToolStripMenuItem.Checked = False

    End Sub

    Private Sub CódigoClienteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoClienteToolStripMenuItem1.Click

        CódigoDaFacturaToolStripMenuItem1.Checked = False
        NomeClienteToolStripMenuItem1.Checked = False
        DataDeEmissaoToolStripMenuItem1.Checked = False
        CódigoClienteToolStripMenuItem1.Checked = True
        RequisiçãoToolStripMenuItem.Checked = False
        FacturaFornecedorToolStripMenuItem.Checked = False

    End Sub

    Private Sub NomeClienteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NomeClienteToolStripMenuItem1.Click

        CódigoDaFacturaToolStripMenuItem1.Checked = False
        CódigoClienteToolStripMenuItem1.Checked = False
        DataDeEmissaoToolStripMenuItem1.Checked = False
        NomeClienteToolStripMenuItem1.Checked = True
        RequisiçãoToolStripMenuItem.Checked = False
        FacturaFornecedorToolStripMenuItem.Checked = False

    End Sub

    Private Sub DataDeEmissaoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataDeEmissaoToolStripMenuItem1.Click

        CódigoDaFacturaToolStripMenuItem1.Checked = False
        CódigoClienteToolStripMenuItem1.Checked = False
        NomeClienteToolStripMenuItem1.Checked = False
        DataDeEmissaoToolStripMenuItem1.Checked = True
        RequisiçãoToolStripMenuItem.Checked = False
        FacturaFornecedorToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Always returns 0. Its only effect is on the controls. It reads a document-line id from
    ''' Codigo_AutoTextBox1, and when that line has a positive GroupedExternalCodeHeaderId it makes
    ''' the quantity, size, edge, price, discount and optimisation inputs read-only or disabled. It
    ''' never sets them back to editable.
    ''' </summary>
    Private Function GroupedExternalCodesEnableTXTs()

        Dim idDocLn As Long = 0

        ' A non-zero Length counts as True, so blank or whitespace-only text skips everything.
        If Codigo_AutoTextBox1.Text.Trim.Length Then

            If IsNumeric(Codigo_AutoTextBox1.Text.Trim) Then

                ' IsNumeric also accepts values CLng cannot hold. Something like
                ' 99999999999999999999 overflows, the catch sets 0, and the If below skips the
                ' lookup. CLng rounds decimals, so 1.5 becomes 2.
                Try
                    idDocLn = CLng(Codigo_AutoTextBox1.Text.Trim)
                Catch ex As Exception
                    idDocLn = 0
                End Try
                If idDocLn Then
                    'Read Document Info
                    Dim documentoLn As New Model.DocumentoLnTable(_modelContext, idDocLn, Nothing)
                    ' If Refresh fails, a warning is shown and no controls are changed.
                    If Not documentoLn.Refresh Then
                        BrirobexComponents.MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return 0
                    Else
                        If Not IsNothing(documentoLn.GroupedExternalCodeHeaderId) Then
                            Dim idHead As Integer = documentoLn.GroupedExternalCodeHeaderId.Value
                            ' The non-zero test plus the > 0 test means only positive header ids
                            ' lock the form.
                            If idHead Then
                                If idHead > 0 Then
                                    '' Verifcar se o documento já foi exportado para o ERP.
                                    QuantidadeTextBox.ReadOnly = True
                                    LarguraTextBox.ReadOnly = True
                                    AlturaTextBox.ReadOnly = True
                                    VChapaCheckBox.Enabled = False
                                    ChkUniqueProduct.Enabled = False
                                    Vd1.Enabled = False
                                    Cx1.Enabled = False
                                    Vd2.Enabled = False
                                    Cx2.Enabled = False
                                    Vd3.Enabled = False
                                    NArestasLargNumericUpDown.ReadOnly = True
                                    ' Read-only alone does not stop a NumericUpDown's arrow
                                    ' buttons from changing the value. A zero Increment makes
                                    ' those buttons do nothing too.
                                    NArestasLargNumericUpDown.Increment = 0
                                    NArestasAltNumericUpDown.ReadOnly = True
                                    NArestasAltNumericUpDown.Increment = 0
                                    ArestaMMNumericUpDown.ReadOnly = True
                                    ArestaMMNumericUpDown.Increment = 0
                                    ArestaMM_2NumericUpDown.ReadOnly = True
                                    ArestaMM_2NumericUpDown.Increment = 0
                                    ArestaMM_3NumericUpDown.ReadOnly = True
                                    ArestaMM_3NumericUpDown.Increment = 0
                                    Preco_M2TextBox.ReadOnly = True
                                    PrecoManualCheckBox.Enabled = False
                                    MdCalcComboBox.Enabled = False
                                    ChMdCalcCheckBox.Enabled = False
                                    Desconto_1TextBox.ReadOnly = True
                                    Desconto_2TextBox.ReadOnly = True
                                    Desconto_3TextBox.ReadOnly = True
                                    AgravamentosCheckBox.Enabled = False
                                    LargOpti_1TextBox.ReadOnly = True
                                    LargOpti_2TextBox.ReadOnly = True
                                    LargOpti_3TextBox.ReadOnly = True
                                    AltOpti_1TextBox.ReadOnly = True
                                    AltOpti_2TextBox.ReadOnly = True
                                    AltOpti_3TextBox.ReadOnly = True
                                    Button10.Enabled = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Reached on every path that does not fail to read the line, including blank, non-numeric
        ' or zero input.
        Return 0

    End Function

End Class
