' Exports the documents selected in the grid to XML files. A toolbar click first checks the
' licence, then collects the selected codes and asks whether several documents should share one
' file. It reads their headers in one query, and for each header it looks up the client, the
' salesperson and the lines before writing a DOCUMENTO element. After each document is written it
' is flagged as exported through Marca_Exportado_XML. In single mode each document gets its own
' folder prompt and file; in grouped mode one prompt and one file wrapped in DOCUMENTOS hold them
' all.
Imports System.Data.SqlClient
Imports System.Xml

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click

        ' The licence helper's result is converted to text and then to a number with Val; when
        ' that number is zero or greater, nothing is exported and the expiry message is shown.
        If Val(CStr(Funcoes_Partilhadas.Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim CodigosSeleccionados As String = String.Empty
        Dim iRow As Integer

        ' The grid check avoids an empty loop; with no rows the code list stays empty and the
        ' later length test ends the method.
        If DOCUMENTO_CBDataGridView.RowCount > 0 Then
            For iRow = 0 To DOCUMENTO_CBDataGridView.RowCount - 1
                If DOCUMENTO_CBDataGridView.Rows(iRow).Selected = True Then
                    ' Builds a quoted, comma-separated list for the SQL IN clause, doubling any
                    ' single quote. For example, selected codes A/1 and O'X give 'A/1','O''X',
                    ' after the trailing comma is removed below.
                    CodigosSeleccionados = CodigosSeleccionados + "'" + DOCUMENTO_CBDataGridView.Rows(iRow).Cells("CodDoc").Value.ToString.Replace("'", "''") + "',"
                End If
            Next

            ' Every pass appends a trailing comma, so one is always left over when at least one
            ' row was selected.
            If CodigosSeleccionados.EndsWith(",") Then
                CodigosSeleccionados = CodigosSeleccionados.Remove(CodigosSeleccionados.Length - 1, 1)
            End If

        End If

        Dim Agrupar As Boolean
        Agrupar = False

        ' A comma can only be present when two or more codes were collected, so a single selection
        ' is never asked about grouping.
        If CodigosSeleccionados.Trim.IndexOf(",") <> -1 Then
            If BrirobexComponents.MessageBox.Show("Seleccionou mais de um documento. Deseja exportar os documentos no modo agrupado ?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Agrupar = True
            End If
        End If

        ' This test comes after the grouping prompt, which is safe because an empty list has no
        ' comma and shows no prompt.
        If CodigosSeleccionados.Length = 0 Then Exit Sub

        Dim Strconn As String
        Strconn = My.Settings.BrirobexConnectionString
        ' The connection is never opened here; each SqlDataAdapter.Fill below opens a closed
        ' connection and closes it again when it finishes.
        Dim cnSQL As SqlConnection = New SqlConnection(Strconn)
        ' The header query holds every column that the CABECALHO block reads by name, so a column
        ' removed here makes the matching drCabec lookup below fail.
        Dim da As New SqlDataAdapter("SELECT Codigo_Auto, Codigo, Cod_Cliente, Data_Pedido, Data_Entrega, Requisicao, Area_Total, Total_PC, Observacoes, Nome_Cliente, CBarras, Peso_Total, Valor_Base, Descontos, CstTransp, ValorTotal, ValorIva, AgrvEnergetico, GrandTotal, Desconto_PP, PercentDescontoPP, ValorDescPP, PercentDescontoGlobal, DescontosGlobais, DataEmissao, Total_VD, Cod_Obra, Viatura, Local_Carga, Local_Descarga, Data_Carga, Hora_Carga, Nome, Morada, Localidade, Cod_Postal, Cidade, Pais, Tipo_Doc, Criado, Liquidado, CodDocFor, DataDocFor, Vendedor, ExportCont, Emitir, Total_ML FROM DOCUMENTO_CB WHERE CODIGO IN ( " & CodigosSeleccionados & ")", cnSQL)
        Dim dsDocCB As New DataSet

        da.Fill(dsDocCB, "DOCUMENTO_CB")

        Dim writer As XmlTextWriter = Nothing

        ' In grouped mode the folder is chosen once and the file is opened before the loop, so
        ' every document goes into the same DOCUMENTOS root.
        If Agrupar Then

            Dim Pastaexportacao As String
            Pastaexportacao = String.Empty
            'Selecionar Pasta

            Dim ls_Selecao_Parametro As New FolderBrowserDialog
            ls_Selecao_Parametro.RootFolder = Environment.SpecialFolder.Desktop
            ls_Selecao_Parametro.SelectedPath = "C:\Brirobex"
            ls_Selecao_Parametro.Description = "Escolha a pasta para onde vai exportar"
            If ls_Selecao_Parametro.ShowDialog() = DialogResult.OK Then
                Pastaexportacao = ls_Selecao_Parametro.SelectedPath.ToString
            Else
                ' Cancelling the dialog ends the export before any file is created or any document
                ' is flagged.
                Exit Sub
            End If
            ls_Selecao_Parametro = Nothing

            Dim NomeFicheiro As String
            ' The grouped file name joins the codes of the first and last header rows, in the
            ' order the query returned them, with slashes swapped for underscores. For example,
            ' A/1 and A/9 give A_1__A_9.XML in the chosen folder.
            NomeFicheiro = Pastaexportacao + "\" + dsDocCB.Tables("DOCUMENTO_CB").Rows(0)("CODIGO").ToString.Replace("/", "_") + "__" + dsDocCB.Tables("DOCUMENTO_CB").Rows(dsDocCB.Tables("DOCUMENTO_CB").Rows.Count - 1)("CODIGO").ToString.Replace("/", "_") + ".XML"

            ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8, which matches the
            ' declaration written by hand on the next line.
            writer = New XmlTextWriter(NomeFicheiro, Nothing)
            writer.WriteRaw("<?xml version= ""1.0"" encoding=""UTF-8""?>")
            writer.Formatting = Formatting.Indented
            writer.WriteStartElement("DOCUMENTOS")
        End If

        Dim dsCliente As DataSet
        Dim ds2 As DataSet

        Dim drCabec As DataRow
        Dim drCliente As DataRow
        Dim dsColab As DataSet
        Dim dsLinhas As DataRow

        For Each drCabec In dsDocCB.Tables("DOCUMENTO_CB").Rows

            ' In single mode every document opens its own folder prompt and file. These have no
            ' DOCUMENTOS root, so DOCUMENTO is the file's root element.
            If Agrupar = False Then
                Dim Pastaexportacao As String
                Pastaexportacao = String.Empty

                'Selecionar Pasta
                Dim ls_Selecao_Parametro As New FolderBrowserDialog
                ls_Selecao_Parametro.RootFolder = Environment.SpecialFolder.Desktop
                ls_Selecao_Parametro.SelectedPath = "C:\Brirobex"
                ls_Selecao_Parametro.Description = "Escolha a pasta para onde vai exportar"
                If ls_Selecao_Parametro.ShowDialog() = DialogResult.OK Then
                    Pastaexportacao = ls_Selecao_Parametro.SelectedPath.ToString
                Else
                    ' Cancelling a later prompt leaves the documents already written and flagged
                    ' as they are; the remaining ones are neither written nor flagged, and no
                    ' success message appears.
                    Exit Sub
                End If
                ls_Selecao_Parametro = Nothing

                Dim NomeFicheiro As String
                ' The file name is the document code with slashes replaced, so A/1 becomes
                ' A_1.XML; two documents with the same code would write to the same path.
                NomeFicheiro = Pastaexportacao + "\" + drCabec("CODIGO").ToString.Replace("/", "_") + ".XML"

                writer = New XmlTextWriter(NomeFicheiro, Nothing)
                writer.WriteRaw("<?xml version= ""1.0"" encoding=""UTF-8""?>")
                writer.Formatting = Formatting.Indented
            End If

            ' DOCUMENTO must be opened before CABECALHO; the three WriteEndElement calls after the
            ' lines loop close these elements in reverse order.
            writer.WriteStartElement("DOCUMENTO")

            writer.WriteStartElement("CABECALHO")
            ' Each value is passed through Funcoes_Partilhadas.RCE before it is written. A null
            ' column reads as an empty string through ToString, so the element is still written,
            ' empty.
            writer.WriteElementString("Codigo_Auto", Funcoes_Partilhadas.RCE(drCabec("Codigo_Auto").ToString))
            writer.WriteElementString("Codigo", Funcoes_Partilhadas.RCE(drCabec("Codigo").ToString))
            writer.WriteElementString("Cod_Cliente", Funcoes_Partilhadas.RCE(drCabec("Cod_Cliente").ToString))
            writer.WriteElementString("Nome_Cliente", Funcoes_Partilhadas.RCE(drCabec("Nome_Cliente").ToString))
            writer.WriteElementString("DataEmissao", Funcoes_Partilhadas.RCE(drCabec("DataEmissao").ToString))
            writer.WriteElementString("Data_Pedido", Funcoes_Partilhadas.RCE(drCabec("Data_Pedido").ToString))
            writer.WriteElementString("Data_Entrega", Funcoes_Partilhadas.RCE(drCabec("Data_Entrega").ToString))
            writer.WriteElementString("Requisicao", Funcoes_Partilhadas.RCE(drCabec("Requisicao").ToString))
            ' Numeric columns have any comma turned into a dot, so a value shown as 12,5 is
            ' written as 12.5; columns such as Total_PC are written without this change.
            writer.WriteElementString("Area_Total", Funcoes_Partilhadas.RCE(drCabec("Area_Total").ToString.Replace(",", ".")))
            writer.WriteElementString("Total_PC", Funcoes_Partilhadas.RCE(drCabec("Total_PC").ToString))
            writer.WriteElementString("Observacoes", Funcoes_Partilhadas.RCE(drCabec("Observacoes").ToString))
            writer.WriteElementString("CBarras", Funcoes_Partilhadas.RCE(drCabec("CBarras").ToString))
            writer.WriteElementString("Peso_Total", Funcoes_Partilhadas.RCE(drCabec("Peso_Total").ToString.Replace(",", ".")))
            writer.WriteElementString("Valor_Base", Funcoes_Partilhadas.RCE(drCabec("Valor_Base").ToString.Replace(",", ".")))
            writer.WriteElementString("Descontos", Funcoes_Partilhadas.RCE(drCabec("Descontos").ToString.Replace(",", ".")))
            writer.WriteElementString("CstTransp", Funcoes_Partilhadas.RCE(drCabec("CstTransp").ToString.Replace(",", ".")))
            writer.WriteElementString("ValorTotal", Funcoes_Partilhadas.RCE(drCabec("ValorTotal").ToString.Replace(",", ".")))
            writer.WriteElementString("ValorIva", Funcoes_Partilhadas.RCE(drCabec("ValorIva").ToString.Replace(",", ".")))
            writer.WriteElementString("AgrvEnergetico", Funcoes_Partilhadas.RCE(drCabec("AgrvEnergetico").ToString.Replace(",", ".")))
            writer.WriteElementString("GrandTotal", Funcoes_Partilhadas.RCE(drCabec("GrandTotal").ToString.Replace(",", ".")))
            writer.WriteElementString("Desconto_PP", Funcoes_Partilhadas.RCE(drCabec("Desconto_PP").ToString))
            writer.WriteElementString("PercentDescontoPP", Funcoes_Partilhadas.RCE(drCabec("PercentDescontoPP").ToString.Replace(",", ".")))
            writer.WriteElementString("ValorDescPP", Funcoes_Partilhadas.RCE(drCabec("ValorDescPP").ToString.Replace(",", ".")))
            writer.WriteElementString("Total_VD", Funcoes_Partilhadas.RCE(drCabec("Total_VD").ToString))
            writer.WriteElementString("Cod_Obra", Funcoes_Partilhadas.RCE(drCabec("Cod_Obra").ToString))
            writer.WriteElementString("Viatura", Funcoes_Partilhadas.RCE(drCabec("Viatura").ToString))
            writer.WriteElementString("Local_Carga", Funcoes_Partilhadas.RCE(drCabec("Local_Carga").ToString))
            writer.WriteElementString("Local_Descarga", Funcoes_Partilhadas.RCE(drCabec("Local_Descarga").ToString))
            writer.WriteElementString("Data_Carga", Funcoes_Partilhadas.RCE(drCabec("Data_Carga").ToString))
            writer.WriteElementString("Hora_Carga", Funcoes_Partilhadas.RCE(drCabec("Hora_Carga").ToString))
            ' The client's address is read from CLIENTES by the header's client code, through a
            ' parameter. When no row matches, no address elements are written; when several match,
            ' the whole group repeats once per row.
            Dim daCliente As New SqlDataAdapter("SELECT Morada,Localidade,Cod_Postal,Cidade,Pais,NIF,Telefone_1,Telemovel FROM CLIENTES WHERE CODIGO_MANUAL = @CodCliente", cnSQL)
            daCliente.SelectCommand.Parameters.AddWithValue("@CodCliente", drCabec("COD_CLIENTE").ToString())
            dsCliente = New DataSet
            daCliente.Fill(dsCliente, "CLIENTES")
            For Each drCliente In dsCliente.Tables("CLIENTES").Rows
                writer.WriteElementString("Morada", Funcoes_Partilhadas.RCE(drCliente("Morada").ToString))
                writer.WriteElementString("Localidade", Funcoes_Partilhadas.RCE(drCliente("Localidade").ToString))
                writer.WriteElementString("Cod_Postal", Funcoes_Partilhadas.RCE(drCliente("Cod_Postal").ToString))
                writer.WriteElementString("Cidade", Funcoes_Partilhadas.RCE(drCliente("Cidade").ToString))
                writer.WriteElementString("Pais", Funcoes_Partilhadas.RCE(drCliente("Pais").ToString))
                writer.WriteElementString("NIF", Funcoes_Partilhadas.RCE(drCliente("NIF").ToString))
                writer.WriteElementString("Telefone_1", Funcoes_Partilhadas.RCE(drCliente("Telefone_1").ToString))
                writer.WriteElementString("Telemovel", Funcoes_Partilhadas.RCE(drCliente("Telemovel").ToString))
            Next

            ' These header fields come after the client block, so the element order inside
            ' CABECALHO follows the order of these calls and not the order of the query's columns.
            writer.WriteElementString("Tipo_Doc", Funcoes_Partilhadas.RCE(drCabec("Tipo_Doc").ToString))
            writer.WriteElementString("Criado", Funcoes_Partilhadas.RCE(drCabec("Criado").ToString))
            writer.WriteElementString("Liquidado", Funcoes_Partilhadas.RCE(drCabec("Liquidado").ToString))
            writer.WriteElementString("CodDocFor", Funcoes_Partilhadas.RCE(drCabec("CodDocFor").ToString))
            writer.WriteElementString("DataDocFor", Funcoes_Partilhadas.RCE(drCabec("DataDocFor").ToString))

            ' The salesperson's code in the header is swapped for the employee's name. No match
            ' leaves out Vendedor, and several matches write it more than once. The loop reuses
            ' the drCliente variable for employee rows.
            Dim daColab As New SqlDataAdapter("SELECT Nome FROM FUNCIONARIOS WHERE CODCONTABILISTICO = @Vendedor", cnSQL)
            daColab.SelectCommand.Parameters.AddWithValue("@Vendedor", drCabec("Vendedor").ToString())
            dsColab = New DataSet
            daColab.Fill(dsColab, "FUNCIONARIOS")
            For Each drCliente In dsColab.Tables("FUNCIONARIOS").Rows
                writer.WriteElementString("Vendedor", Funcoes_Partilhadas.RCE(drCliente("Nome").ToString))
            Next

            writer.WriteElementString("ExportCont", Funcoes_Partilhadas.RCE(drCabec("ExportCont").ToString))
            writer.WriteElementString("Emitir", Funcoes_Partilhadas.RCE(drCabec("Emitir").ToString))
            writer.WriteElementString("Total_ML", Funcoes_Partilhadas.RCE(drCabec("Total_ML").ToString.Replace(",", ".")))
            ' LINHAS is opened while CABECALHO is still open, so the lines end up nested inside
            ' the header element, not beside it.
            writer.WriteStartElement("LINHAS")

            ' Lines are linked to the header through its Codigo_Auto, found by a subquery on the
            ' document code, which is passed as the single @CodDoc parameter.
            Dim da2 As New SqlDataAdapter("SELECT Codigo, Cod_Prod, Quantidade, Largura, Altura, CBarras, Area, Peso_Unit, Peso_TL, Notas, TpProd, CaixaDp, Cod_Prod_Dp, CaixaTrp, Cod_Prod_Trp, Descricao, ArestaMM, Area_Unit, Preco_M2, Preco_Unit, Descontos, Preco_Total, Desconto_1, Desconto_2, Desconto_3, NArestasLarg, NArestasAlt, Instalacao, NPerfilAlt, NPerfilLarg, Forma, Linha, UMedida, Valor1, Valor2, Valor3, PrecoBase, ValorCXDP, ValorCXTP, Taxa_Iva, Valor_Iva, Referencia, MdCalc, ChMdCalc, CPrdDesc, QtCPrd FROM DOCUMENTO_LN WHERE CODIGO = (SELECT Codigo_Auto FROM DOCUMENTO_CB WHERE CODIGO IN (@CodDoc))", cnSQL)
            da2.SelectCommand.Parameters.AddWithValue("@CodDoc", drCabec("CODIGO").ToString())

            ds2 = New DataSet
            da2.Fill(ds2, "DOCUMENTO_LN")

            ' Each line row becomes one LINHA element. A document with no lines still gets an
            ' empty LINHAS element.
            For Each dsLinhas In ds2.Tables("DOCUMENTO_LN").Rows
                writer.WriteStartElement("LINHA")
                writer.WriteElementString("Codigo", Funcoes_Partilhadas.RCE(dsLinhas("Codigo").ToString))
                writer.WriteElementString("TpProd", Funcoes_Partilhadas.RCE(dsLinhas("TpProd").ToString))
                writer.WriteElementString("Descricao", Funcoes_Partilhadas.RCE(dsLinhas("Descricao").ToString))
                writer.WriteElementString("Cod_Prod", Funcoes_Partilhadas.RCE(dsLinhas("Cod_Prod").ToString))
                ' Quantities and every price, discount, area, weight and VAT column get the same
                ' comma-to-dot change as the header totals; widths, heights and counts are written
                ' as they are.
                writer.WriteElementString("Quantidade", Funcoes_Partilhadas.RCE(dsLinhas("Quantidade").ToString.Replace(",", ".")))
                writer.WriteElementString("Largura", Funcoes_Partilhadas.RCE(dsLinhas("Largura").ToString))
                writer.WriteElementString("Altura", Funcoes_Partilhadas.RCE(dsLinhas("Altura").ToString))
                writer.WriteElementString("CBarras", Funcoes_Partilhadas.RCE(dsLinhas("CBarras").ToString))
                writer.WriteElementString("Area", Funcoes_Partilhadas.RCE(dsLinhas("Area").ToString.Replace(",", ".")))
                writer.WriteElementString("Peso_Unit", Funcoes_Partilhadas.RCE(dsLinhas("Peso_Unit").ToString.Replace(",", ".")))
                writer.WriteElementString("Peso_TL", Funcoes_Partilhadas.RCE(dsLinhas("Peso_TL").ToString.Replace(",", ".")))
                writer.WriteElementString("Notas", Funcoes_Partilhadas.RCE(dsLinhas("Notas").ToString))
                writer.WriteElementString("CaixaDp", Funcoes_Partilhadas.RCE(dsLinhas("CaixaDp").ToString))
                writer.WriteElementString("Cod_Prod_Dp", Funcoes_Partilhadas.RCE(dsLinhas("Cod_Prod_Dp").ToString))
                writer.WriteElementString("CaixaTrp", Funcoes_Partilhadas.RCE(dsLinhas("CaixaTrp").ToString))
                writer.WriteElementString("Cod_Prod_Trp", Funcoes_Partilhadas.RCE(dsLinhas("Cod_Prod_Trp").ToString))
                writer.WriteElementString("ArestaMM", Funcoes_Partilhadas.RCE(dsLinhas("ArestaMM").ToString))
                writer.WriteElementString("Area_Unit", Funcoes_Partilhadas.RCE(dsLinhas("Area_Unit").ToString.Replace(",", ".")))
                writer.WriteElementString("Preco_M2", Funcoes_Partilhadas.RCE(dsLinhas("Preco_M2").ToString.Replace(",", ".")))
                writer.WriteElementString("Preco_Unit", Funcoes_Partilhadas.RCE(dsLinhas("Preco_Unit").ToString.Replace(",", ".")))
                writer.WriteElementString("Descontos", Funcoes_Partilhadas.RCE(dsLinhas("Descontos").ToString.Replace(",", ".")))
                writer.WriteElementString("Preco_Total", Funcoes_Partilhadas.RCE(dsLinhas("Preco_Total").ToString.Replace(",", ".")))
                writer.WriteElementString("Desconto_1", Funcoes_Partilhadas.RCE(dsLinhas("Desconto_1").ToString.Replace(",", ".")))
                writer.WriteElementString("Desconto_2", Funcoes_Partilhadas.RCE(dsLinhas("Desconto_2").ToString.Replace(",", ".")))
                writer.WriteElementString("Desconto_3", Funcoes_Partilhadas.RCE(dsLinhas("Desconto_3").ToString.Replace(",", ".")))
                writer.WriteElementString("NArestasLarg", Funcoes_Partilhadas.RCE(dsLinhas("NArestasLarg").ToString))
                writer.WriteElementString("NArestasAlt", Funcoes_Partilhadas.RCE(dsLinhas("NArestasAlt").ToString))
                writer.WriteElementString("Instalacao", Funcoes_Partilhadas.RCE(dsLinhas("Instalacao").ToString))
                writer.WriteElementString("NPerfilAlt", Funcoes_Partilhadas.RCE(dsLinhas("NPerfilAlt").ToString))
                writer.WriteElementString("NPerfilLarg", Funcoes_Partilhadas.RCE(dsLinhas("NPerfilLarg").ToString))
                writer.WriteElementString("Forma", Funcoes_Partilhadas.RCE(dsLinhas("Forma").ToString))
                writer.WriteElementString("Linha", Funcoes_Partilhadas.RCE(dsLinhas("Linha").ToString))
                writer.WriteElementString("UMedida", Funcoes_Partilhadas.RCE(dsLinhas("UMedida").ToString))
                writer.WriteElementString("Valor1", Funcoes_Partilhadas.RCE(dsLinhas("Valor1").ToString.Replace(",", ".")))
                writer.WriteElementString("Valor2", Funcoes_Partilhadas.RCE(dsLinhas("Valor2").ToString.Replace(",", ".")))
                writer.WriteElementString("Valor3", Funcoes_Partilhadas.RCE(dsLinhas("Valor3").ToString.Replace(",", ".")))
                writer.WriteElementString("PrecoBase", Funcoes_Partilhadas.RCE(dsLinhas("PrecoBase").ToString.Replace(",", ".")))
                writer.WriteElementString("ValorCXDP", Funcoes_Partilhadas.RCE(dsLinhas("ValorCXDP").ToString.Replace(",", ".")))
                writer.WriteElementString("ValorCXTP", Funcoes_Partilhadas.RCE(dsLinhas("ValorCXTP").ToString.Replace(",", ".")))
                writer.WriteElementString("Taxa_Iva", Funcoes_Partilhadas.RCE(dsLinhas("Taxa_Iva").ToString.Replace(",", ".")))
                writer.WriteElementString("Valor_Iva", Funcoes_Partilhadas.RCE(dsLinhas("Valor_Iva").ToString.Replace(",", ".")))
                writer.WriteElementString("Referencia", Funcoes_Partilhadas.RCE(dsLinhas("Referencia").ToString))
                writer.WriteElementString("MdCalc", Funcoes_Partilhadas.RCE(dsLinhas("MdCalc").ToString))
                writer.WriteElementString("ChMdCalc", Funcoes_Partilhadas.RCE(dsLinhas("ChMdCalc").ToString))
                writer.WriteElementString("CPrdDesc", Funcoes_Partilhadas.RCE(dsLinhas("CPrdDesc").ToString))
                writer.WriteElementString("QtCPrd", Funcoes_Partilhadas.RCE(dsLinhas("QtCPrd").ToString))
                ' Closes LINHA. Each WriteStartElement needs exactly one matching end, or the
                ' nesting of every later element shifts.
                writer.WriteEndElement()
            Next
            ' Closes LINHAS; the next call closes CABECALHO.
            writer.WriteEndElement()
            writer.WriteEndElement()

            ' Closes DOCUMENTO. In grouped mode the writer then stays open for the next header
            ' row.
            writer.WriteEndElement()

            If Agrupar = False Then
                ' Only single mode closes the file here. Closing it in grouped mode would end the
                ' shared file after its first document.
                writer.Close()
            End If

            ' The document is flagged right after its elements are written. In grouped mode this
            ' happens before the shared file is closed at the end.
            Marca_Exportado_XML(drCabec("CODIGO").ToString)

        Next

        If Agrupar Then
            ' Closes the DOCUMENTOS root opened before the loop, then closes the shared file.
            writer.WriteEndElement()
            writer.Close()
        End If


        ' The message is chosen by the idioma setting. Every case except es-ES holds the same
        ' Portuguese text, and any other setting leaves msg with whatever value it already had.
        Select Case My.Settings.idioma
            Case "it-IT"
                msg = "Documento exportado com sucesso."
            Case "fr-FR"
                msg = "Documento exportado com sucesso."
            Case "en-EN"
                msg = "Documento exportado com sucesso."
            Case "pt-PT"
                msg = "Documento exportado com sucesso."
            Case "es-ES"
                msg = "Documento exportado con éxito."
        End Select

        ' The success message appears once per click, whether one or several files were written.
        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Sets EXPORT_XML to 1 on the header whose CODIGO matches, doubling single quotes so that a
    ''' code such as O'X becomes 'O''X' in the SQL text. The result is always 0, so callers learn
    ''' nothing about success from it.
    ''' </summary>
    Private Function Marca_Exportado_XML(ByVal CodDocX As String)

        ' The query runs through the shared helper, which is also given the error text to use if
        ' the update fails.
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET EXPORT_XML = 1 where CODIGO = '" + CodDocX.Replace("'", "''") + "'", "", "Erro ao marcar documento exportado!")

        Return 0
    End Function

    ''' <summary>
    ''' Reads EXPORT_XML for the given code through the shared helper, which returns it as a
    ''' Boolean. The same quote doubling as in Marca_Exportado_XML is applied, and the error text
    ''' and a False argument are passed to the helper.
    ''' </summary>
    Private Function Verifica_Exportado_XML(ByVal CodDocX As String)

        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Boolean("SELECT EXPORT_XML FROM DOCUMENTO_CB where CODIGO = '" + CodDocX.Replace("'", "''") + "'", "", "Erro ao verificar documento exportado!", False)
    End Function

End Class
