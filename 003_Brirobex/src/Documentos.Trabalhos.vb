' Jobs (DOCUMENTO_WORK_LN, _LN_2, _LN_3) of the document lines: the insert helpers that
' Documentos.GravaLinha, .AdicionarTrabalho, .TrabalhosAutomaticos, .CodigosExternos, .CmbSerial call,
' in the manner of Inserir_Dobragem and Inserir_Work_Molde.
Partial Public Class Documentos

    ''' <summary>
    ''' The job header (DOCUMENTO_WORK_CB.Codigo) of the document; with criar, it is created when
    ''' the document has none yet. 0 when there is none.
    ''' </summary>
    Private Function Get_Work_CB(Optional ByVal criar As Boolean = False) As Long
        Dim codigo As Long = CLng(Doc_Double(Doc_Scalar("SELECT TOP 1 Codigo FROM DOCUMENTO_WORK_CB WHERE CodDocumento = @p0", CodigoTextBox2.Text)))
        If codigo = 0 AndAlso criar Then
            codigo = CLng(Doc_Double(Doc_Scalar("INSERT INTO DOCUMENTO_WORK_CB (CodDocumento) VALUES (@p0) SELECT SCOPE_IDENTITY()", CodigoTextBox2.Text)))
        End If
        Return codigo
    End Function

    ''' <summary>
    ''' Adds one job row to the line in the given job table and gives it the barcode
    ''' "*W-n-CodAuto-CodWork*" (n = pane). Returns the new row's CodAuto, or 0 on error.
    ''' </summary>
    Private Function Inserir_Work_Linha(ByVal tabela As String, ByVal pane As Integer, ByVal codWork As String, ByVal linha As String, ByVal quantidade As Double, ByVal valor As Double, ByVal preco As Double, ByVal pronto As Boolean, Optional ByVal criarCB As Boolean = False) As Long
        Dim codCB As Long = Get_Work_CB(criarCB)
        Dim codAuto As Long = CLng(Doc_Double(Doc_Scalar("INSERT INTO " & tabela & " (CodigoCB,Codwork,Quantidade,CodLinhaDocumento,Valor,Pronto,Executing,Preco) " &
                                                         "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,0,@p6) SELECT SCOPE_IDENTITY()",
                                                         codCB, If(codWork, ""), quantidade, linha, valor, pronto, preco)))
        If codAuto = 0 Then
            MessageBox.Show("Erro ao inserir trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0
        End If
        Doc_Execute("UPDATE " & tabela & " SET CodBarras = @p0 WHERE CodAuto = @p1", "*W-" & pane & "-" & codAuto & "-" & If(codWork, "") & "*", codAuto)
        Return codAuto
    End Function

    Private Function Linha_Trabalho(ByVal documentoLnId As Long) As String
        Return If(documentoLnId > 0, documentoLnId.ToString, Codigo_AutoTextBox1.Text)
    End Function

    ''' <summary>
    ''' Adds the current job (CodWork) to the first pane of the line: quantity, total value and
    ''' unit price. documentoLnId, when set, names the line instead of the current one.
    ''' </summary>
    Private Sub Inserir_Trabalho(ByVal Quantidade As Double, ByVal Valor As Double, ByVal Preco As Double, ByVal documentoCbId As Long, ByVal documentoLnId As Long, ByVal actualizaLinhas As Boolean)
        Inserir_Work_Linha("DOCUMENTO_WORK_LN", 1, CodWork, Linha_Trabalho(documentoLnId), Quantidade, Valor, Preco, False)
        If actualizaLinhas Then Actualiza_Linhas()
    End Sub

    ''' <summary>
    ''' Same for the second pane (DOCUMENTO_WORK_LN_2).
    ''' </summary>
    Private Sub Inserir_Trabalho_V2(ByVal Quantidade As Double, ByVal Valor As Double, ByVal Preco As Double, ByVal documentoCbId As Long, ByVal documentoLnId As Long, ByVal actualizaLinhas As Boolean)
        Inserir_Work_Linha("DOCUMENTO_WORK_LN_2", 2, CodWork, Linha_Trabalho(documentoLnId), Quantidade, Valor, Preco, False)
        If actualizaLinhas Then Actualiza_Linhas()
    End Sub

    ''' <summary>
    ''' Same for the third pane (DOCUMENTO_WORK_LN_3).
    ''' </summary>
    Private Sub Inserir_Trabalho_V3(ByVal Quantidade As Double, ByVal Valor As Double, ByVal Preco As Double, ByVal documentoCbId As Long, ByVal documentoLnId As Long, ByVal actualizaLinhas As Boolean)
        Inserir_Work_Linha("DOCUMENTO_WORK_LN_3", 3, CodWork, Linha_Trabalho(documentoLnId), Quantidade, Valor, Preco, False)
        If actualizaLinhas Then Actualiza_Linhas()
    End Sub

    ''' <summary>
    ''' Adds an automatic job (CodWork) to the line just saved (UltimaLinha).
    ''' </summary>
    Private Sub Inserir_Trabalho_Automatico(ByVal Quantidade As Double, ByVal Valor As Double, ByVal Preco As Double, ByVal UltimaLinha As String)
        Inserir_Work_Linha("DOCUMENTO_WORK_LN", 1, CodWork, UltimaLinha, Quantidade, Valor, Preco, False, True)
    End Sub

    ''' <summary>
    ''' Adds the cutting step (CORTE) to the line. Returns 0.
    ''' </summary>
    Private Function Inserir_Corte(ByVal Linha As String, Optional ByVal actualizaLinhas As Boolean = True)
        Inserir_Work_Linha("DOCUMENTO_WORK_LN", 1, "CORTE", Linha, 1, 0, 0, False)
        If actualizaLinhas Then Actualiza_Linhas()
        Return 0
    End Function

    ''' <summary>
    ''' Adds the cutting step when the document has no job header yet: the header is created
    ''' first. Returns 0.
    ''' </summary>
    Private Function Inserir_Corte_Auto(ByVal Linha As String)
        Inserir_Work_Linha("DOCUMENTO_WORK_LN", 1, "CORTE", Linha, 1, 0, 0, False, True)
        Return 0
    End Function

    ''' <summary>
    ''' Adds the assembly step (MONTAGEM) of double and triple glazing to the line. Returns 0.
    ''' </summary>
    Private Function Inserir_Montagem(ByVal Linha As String, Optional ByVal actualizaLinhas As Boolean = True)
        Inserir_Work_Linha("DOCUMENTO_WORK_LN", 1, "MONTAGEM", Linha, 1, 0, 0, False)
        If actualizaLinhas Then Actualiza_Linhas()
        Return 0
    End Function

    ''' <summary>
    ''' Total value of the jobs of a line, over the three panes.
    ''' </summary>
    Private Function ValorTotalTrabalhos(ByVal CodLinha As Long) As Double
        Return Doc_Double(Doc_Scalar("SELECT ISNULL((SELECT SUM(Valor) FROM DOCUMENTO_WORK_LN WHERE CodLinhaDocumento = @p0),0) + " &
                                     "ISNULL((SELECT SUM(Valor) FROM DOCUMENTO_WORK_LN_2 WHERE CodLinhaDocumento = @p0),0) + " &
                                     "ISNULL((SELECT SUM(Valor) FROM DOCUMENTO_WORK_LN_3 WHERE CodLinhaDocumento = @p0),0)", CodLinha))
    End Function

    ''' <summary>
    ''' After a line's sizes change, prices each of its priced jobs again for the new sizes
    ''' (Verifica_Trabalhos) and stores the new value (Actualiza_Valor_Trabalho).
    ''' </summary>
    Private Sub Actualiza_Valor_Trabalhos(ByVal TpProduto As String, ByVal CodLinha As String)
        Dim panes() As String = {"DOCUMENTO_WORK_LN", "DOCUMENTO_WORK_LN_2", "DOCUMENTO_WORK_LN_3"}
        Dim vidros() As ComboBox = {Vd1, Vd2, Vd3}
        Dim nPanes As Integer = If(TpProduto = "VT", 3, If(TpProduto = "VD", 2, 1))
        For p As Integer = 0 To nPanes - 1
            For Each row As DataRow In Doc_Tabela("SELECT Codwork, Quantidade FROM " & panes(p) & " WHERE CodLinhaDocumento = @p0 AND ISNULL(Preco, 0) <> 0", CodLinha).Rows
                Dim codTR As String = row("Codwork").ToString
                Dim valor As Object = Verifica_Trabalhos(codTR, Doc_Double(row("Quantidade")), CodigoTextBox2.Text, Doc_String(vidros(p).SelectedValue), CodLinha)
                Actualiza_Valor_Trabalho((p + 1).ToString, CodLinha, codTR, Doc_Double(valor).ToString)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Whether the job category may be added to the current line: the line must be saved, and
    ''' the document must not be issued.
    ''' </summary>
    Private Function _AddWorkValidation(ByVal Categoria As String) As Boolean
        If Codigo_AutoTextBox1.Text.Trim = "" Then Return False
        If isDocumentIssued(Codigo_AutoTextBox.Text) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' For edge work (Arestas) fills the edge counts and widths from the job's template in
    ''' NEW_TRANSFORM_CB (NArestasLarg, NArestasAlt, ArestaMM) when it has default edges
    ''' (HasArestasOmissao).
    ''' </summary>
    Private Sub _AddArestaTemplateValues(ByVal Categoria As String)
        If Not New String() {"Arestas", "Edges", "Cantos Pulidos"}.Contains(If(Categoria, "").Trim) Then Exit Sub
        Dim template As DataTable = Doc_Tabela("SELECT TOP 1 NArestasLarg, NArestasAlt, ArestaMM FROM NEW_TRANSFORM_CB WHERE Codigo = @p0 AND ISNULL(HasArestasOmissao, 0) = 1", If(CodWork, ""))
        If template.Rows.Count = 0 Then Exit Sub
        NArestasLargNumericUpDown.Value = CDec(Doc_Double(template.Rows(0)("NArestasLarg")))
        NArestasAltNumericUpDown.Value = CDec(Doc_Double(template.Rows(0)("NArestasAlt")))
        ArestaMMNumericUpDown.Value = CDec(Doc_Double(template.Rows(0)("ArestaMM")))
    End Sub

End Class
