' Copies an existing product row under a new code, optionally with new whole-number X/Y
' dimensions, and then sets up its price lines and a zero-stock record. The constructor stores the
' source auto-id, the source code and any dimensions. Load fills in the fields and opens a
' ModelContext that lasts as long as the form and is closed in FormClosed. The confirm button
' checks the input, writes a log line and calls Duplicar_Artigo, which runs every query inside one
' transaction and rolls back with a warning at the first failure. The dialog returns OK only when
' CopiaOk was set after a commit.
Option Explicit On

Imports System.Data.SqlClient
Imports BrirobexComponents
Imports Brirobex.Model

Public Class CopiarArtigo

    ''' <summary>
    ''' Auto-id of the source row. It is pasted straight into the INSERT…SELECT WHERE clause, so it
    ''' must be a numeric string; an empty value makes that statement fail and the copy roll back.
    ''' </summary>
    Dim CodProdAuto As String
    ''' <summary>
    ''' Source product code. It prefills the new-code box and selects which TBPRECOS_LN lines are
    ''' copied.
    ''' </summary>
    Dim CodProd As String

    ''' <summary>
    ''' MedX and MedY stay 0 unless the constructor receives whole-number strings. Load shows the
    ''' dimension fields only when both are above 0.
    ''' </summary>
    Dim MedX As Integer = 0
    Dim MedY As Integer = 0

    ''' <summary>
    ''' Set only on the final line of Duplicar_Artigo after a successful commit. The confirm handler
    ''' reads it to decide whether to close with OK.
    ''' </summary>
    Dim CopiaOk As Boolean = False

    ''' <summary>
    ''' Created in Load and shared by every step of Duplicar_Artigo, so they all run on the same
    ''' transaction. FormClosed closes it and sets it to Nothing.
    ''' </summary>
    Dim _modelContext As ModelContext

    Sub New(Optional ByVal CodigoProdAuto As String = "", Optional ByVal CodigoProd As String = "", Optional ByVal X As String = "", Optional ByVal Y As String = "")

        CodProdAuto = CodigoProdAuto
        CodProd = CodigoProd

        ' X and Y must both be numeric and equal to their own rounding to 0 decimals. For example,
        ' "120" and "80.0" give MedX=120 and MedY=80, while "120.5" leaves both at 0. If CInt(X)
        ' succeeds but CInt(Y) overflows (e.g. "3000000000"), the Catch leaves MedX set and MedY
        ' at 0, so Load still hides the fields.
        If IsNumeric(X) And IsNumeric(Y) Then
            If CDec(X) = Decimal.Round(CDec(X), 0) And CDec(Y) = Decimal.Round(CDec(Y), 0) Then
                Try
                    MedX = CInt(X)
                    MedY = CInt(Y)
                Catch ex As Exception
                End Try
            End If
        End If

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        ' An empty or all-blank new code is rejected before any database work.
        If Trim(TextBoxX1.Text).Length = 0 Then

            MessageBox.Show("Código de produto inválido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        ' The dimensions are checked only while their fields are visible, that is, when the
        ' checkbox is ticked or Load prefilled them. Hidden fields are later copied as 0.
        If TxtMedX.Visible Or TxtMedY.Visible Then

            If Trim(TxtMedX.Text).Length = 0 Or Trim(TxtMedY.Text).Length = 0 Then
                MessageBox.Show("Medidas de produto inválidas!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            If Not IsNumeric(Trim(TxtMedX.Text)) Or Not IsNumeric(Trim(TxtMedY.Text)) Then

                MessageBox.Show("Medidas de produto inválidas!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return

            Else

                ' Whole-number test. "100.0" passes and is rewritten to "100" below; "100.5" is
                ' rejected.
                If CDec(Trim(TxtMedX.Text)) <> Decimal.Round(CDec(Trim(TxtMedX.Text)), 0) Or CDec(Trim(TxtMedY.Text)) <> Decimal.Round(CDec(Trim(TxtMedY.Text)), 0) Then

                    MessageBox.Show("Medidas de produto inválidas!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return

                Else

                    ' Convert.ToInt32 throws for values outside Int32, which the Catch reports as
                    ' invalid. Rewriting the text to a plain integer matters because
                    ' Duplicar_Artigo pastes this text into SQL and runs CInt on it.
                    Try
                        TxtMedX.Text = Convert.ToInt32(Decimal.Round(CDec(Trim(TxtMedX.Text)), 0))
                        TxtMedY.Text = Convert.ToInt32(Decimal.Round(CDec(Trim(TxtMedY.Text)), 0))
                    Catch ex As Exception
                        MessageBox.Show("Medidas de produto inválidas!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End Try
                    
                End If

            End If

        End If

        ' The copy attempt is logged before any database work, so a failed copy is still recorded.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Copiar Produto : " & CodProd)

        ' Resetting the flag makes sure only this attempt's result decides whether the form
        ' closes.
        CopiaOk = False
        Duplicar_Artigo()

        ' On failure Duplicar_Artigo has already shown a message and rolled back, so the form
        ' stays open for correction.
        If Not CopiaOk Then Return

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keys outside the allowed set are swallowed unless they are control keys such as Backspace.
    ''' Allowed lowercase letters, including ç, are turned to uppercase, so typed codes come out in
    ''' capitals.
    ''' </summary>
    Private Sub TextBoxX1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxX1.KeyPress

        If " ABCÇDEFGHIJKLMNOPQRSTUVWXYZabcçdefghijklmnopqrstuvwxyz.-+/0123456789".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

        If Char.IsLower(e.KeyChar) Then
            e.KeyChar = Char.ToUpper(e.KeyChar)
        End If

        ' Enter only moves focus to the confirm button; the user still has to press it.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ButtonX1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Counts TBPRECOS_LN lines for a code on its own connection, outside the form's transaction.
    ''' With no As clause it returns the Integer boxed as Object. On any error it shows a warning
    ''' and returns 0, so 0 can mean either no lines or a failed query.
    ''' </summary>
    Private Function Verifica_Codigo_Produto(ByVal CodProd As String)

        Dim SCn As SqlConnection = Nothing
        Dim SConsulta As String = "SELECT COUNT(*) FROM TBPRECOS_LN WHERE CODPRODUTO = @CodProd"

        Dim Resultado As Integer = 0
        Dim SConnection As String = My.Settings.BrirobexConnectionString

        Try
            SCn = New SqlConnection(SConnection)
            Dim SCm As New SqlCommand

            With SCm
                .CommandType = CommandType.Text
                .CommandText = SConsulta
                .Connection = SCn
                ' A Nothing code is bound as an empty string, so the parameter always has a value.
                .Parameters.AddWithValue("@CodProd", If(CodProd, String.Empty))
            End With

            SCn.Open()

            Resultado = CInt(SCm.ExecuteScalar)

        Catch ex As Exception

            MessageBox.Show("Erro ao verificar código de produto!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Resultado = 0

        Finally

            SCn.Close()

        End Try

        Return Resultado

    End Function

    ''' <summary>
    ''' Runs the whole copy as one transaction on _modelContext: duplicate check, row copy, code and
    ''' barcode update, price-line copy and zero-stock record. Every failing step rolls back and
    ''' returns without setting CopiaOk. Each query reuses Resultado as its success flag, reset to
    ''' False beforehand and read after the call.
    ''' </summary>
    Private Sub Duplicar_Artigo()

        Dim SConsulta As String = String.Empty
        Dim CodAuto As String = String.Empty
        Dim SConnection As String = My.Settings.BrirobexConnectionString
        Dim Resultado As Boolean = False

        Dim SQuery As String = String.Empty
        Dim SResult As Object = Nothing
        Dim SParams As Dictionary(Of SqlParameter, Object) = Nothing

        ' Iniciamos uma transação
        If Not _modelContext.BeginTransaction() Then

            ' Nothing has been written yet, so the error is only logged and shown; there is
            ' nothing to roll back.
            _modelContext.LogException(_modelContext.LastException)

            MessageBox.Show("Erro ao iniciar transação!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        '  Verificar existência do produto
        If (CInt(IIf(TxtMedX.Text.Trim.Length = 0, 0, TxtMedX.Text.Trim)) > 0 Or CInt(IIf(TxtMedY.Text.Trim.Length = 0, 0, TxtMedY.Text.Trim)) > 0) Then
            ' When either dimension is above 0, the duplicate check also matches Med_X and Med_Y,
            ' so the same code may exist in other sizes. For example, code ABC at 100x50 counts
            ' only ABC rows at 100x50. Empty text counts as 0, so hidden fields test the code
            ' alone.
            SQuery = "SELECT COUNT(*) FROM Produtos WHERE Codigo = @Codigo AND Med_X = " & _
                TxtMedX.Text.Trim & " AND Med_Y = " & _
                TxtMedY.Text.Trim
        Else
            SQuery = "SELECT COUNT(*) FROM Produtos WHERE Codigo = @Codigo"
        End If

        Resultado = False
        SParams = New Dictionary(Of SqlParameter, Object)
        SParams.Add(New SqlParameter("@Codigo", SqlDbType.VarChar), TextBoxX1.Text.Trim)
        SResult = _modelContext.ExecuteScalar(SQuery, SParams, Resultado)

        ' Verificar operação
        If Resultado = False Or Not IsNumeric(SResult) Then

            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()

            MessageBox.Show("Erro ao verificar existência de Produto!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        ' Avaliar resultado
        If SResult > 0 Then

            ' The product already exists, so the empty transaction is released and nothing is
            ' copied.
            _modelContext.RollbackTransaction()
            MessageBox.Show("O Produto já existe!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        ' Copies every listed column of the source row except four. Codigo comes from @Codigo.
        ' Med_X and Med_Y come from the fields, or 0 when hidden. Existencias, Existen_Dispon and
        ' Existen_Encom become 0, while Existen_Min is kept. The trailing SELECT SCOPE_IDENTITY()
        ' in the same batch returns the new row's identity, which becomes CodAuto.
        SQuery = "INSERT INTO PRODUTOS " & _
            "(Codigo,Descricao,Categoria,Tipo_Prod_1,Tipo_Prod_2,Tipo_Prod_3,Tipo_Prod_4,Tipo_Prod_5,Tipo_Prod_6,Peso,Cor,Espessura,Recorte_X1,Recorte_Y1,Recorte_X2,Recorte_Y2,Distancia_Min,Molatura,Transv_X,Transv_Y,Desperdicio_X,Desperdicio_Y,Rec_Aut_Form,Ang_Rec_Aut,Armazem,Cavalete,Med_X,Med_Y,Transv_XY,Desperdicio,Notas,UM_Compra,UM_Venda,ModoCalculo,IVA,Fornecedor,Ref_Forn,Pelicula,Espessura2,Camara,Pelicula2,Espessura3,Existencias,Existen_Dispon,Existen_Encom,Existen_Min,CBarras,Modificado,TpPeca,GrupoContab,Move_Stock,Prioritario,Tipo,Quant_Etiq_Print,TpTemperado,TipoProd,Cons_Silica,Activo, Lixo, CxButylKgM,CxMontagemKgM,CxSilicaKgM,DesperdicioRetCh_X,DesperdicioRetCh_Y) " & _
            " SELECT @Codigo AS Codigo,Descricao,Categoria,Tipo_Prod_1,Tipo_Prod_2,Tipo_Prod_3,Tipo_Prod_4,Tipo_Prod_5,Tipo_Prod_6,Peso,Cor,Espessura,Recorte_X1,Recorte_Y1,Recorte_X2,Recorte_Y2,Distancia_Min,Molatura,Transv_X,Transv_Y,Desperdicio_X,Desperdicio_Y,Rec_Aut_Form,Ang_Rec_Aut,Armazem,Cavalete," & _
            IIf(TxtMedX.Visible, TxtMedX.Text.Trim, 0) & " AS Med_X," & _
            IIf(TxtMedY.Visible, TxtMedY.Text.Trim, 0) & " AS Med_Y,Transv_XY,Desperdicio,Notas,UM_Compra,UM_Venda,ModoCalculo,IVA,Fornecedor,Ref_Forn,Pelicula,Espessura2,Camara,Pelicula2,Espessura3,0 AS Existencias,0 AS Existen_Dispon,0 AS Existen_Encom,Existen_Min,CBarras,Modificado,TpPeca,GrupoContab,Move_Stock,Prioritario,Tipo,Quant_Etiq_Print,TpTemperado,TipoProd,Cons_Silica,Activo, Lixo, CxButylKgM,CxMontagemKgM,CxSilicaKgM,DesperdicioRetCh_X,DesperdicioRetCh_Y FROM PRODUTOS WHERE Cod_Auto = " & CodProdAuto & " SELECT SCOPE_IDENTITY() "

        Resultado = False
        SParams = New Dictionary(Of SqlParameter, Object)
        SParams.Add(New SqlParameter("@Codigo", SqlDbType.VarChar), TextBoxX1.Text.Trim)
        SResult = _modelContext.ExecuteScalar(SQuery, SParams, Resultado)

        If Resultado = False Or Not IsNumeric(SResult) Then

            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()

            MessageBox.Show("Erro ao copiar Produto!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        Else

            ' The new auto-id, kept as text because the next statements paste it into SQL and bind
            ' it as the StockZero ID.
            CodAuto = CStr(SResult)

        End If

        '-atualizar código
        SQuery = "UPDATE PRODUTOS SET CODIGO = @Codigo WHERE COD_AUTO = " & CodAuto

        ' Sets Codigo on the new row by its auto-id from the same box value. A failure here still
        ' rolls back the inserted row.
        Resultado = False
        SParams = New Dictionary(Of SqlParameter, Object)
        SParams.Add(New SqlParameter("@Codigo", SqlDbType.VarChar), TextBoxX1.Text.Trim)
        _modelContext.ExecuteNonQuery(SQuery, SParams, Resultado)

        If Resultado = False Then

            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()

            MessageBox.Show("Erro ao actualizar Código de Produto!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        '-atualizar cod barras
        SQuery = "UPDATE PRODUTOS SET CBARRAS = @CBarras WHERE COD_AUTO = " & CodAuto

        Resultado = False
        SParams = New Dictionary(Of SqlParameter, Object)
        ' The barcode wraps the new auto-id and code in asterisks. For example, CodAuto 1234 and
        ' code ABC give "*1234-ABC*".
        SParams.Add(New SqlParameter("@CBarras", SqlDbType.VarChar), "*" & CodAuto & "-" & TextBoxX1.Text.Trim & "*")
        _modelContext.ExecuteNonQuery(SQuery, SParams, Resultado)

        If Resultado = False Then

            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()

            MessageBox.Show("Erro ao actualizar Código de Barras de Produto!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        ' Verificar existência de produto na tabela de preços
        SQuery = "SELECT COUNT(*) FROM TBPRECOS_LN WHERE CODPRODUTO = @Codigo"

        ' Price lines are copied only when the new code has none yet. Existing lines for that code
        ' are kept and not duplicated.
        Resultado = False
        SParams = New Dictionary(Of SqlParameter, Object)
        SParams.Add(New SqlParameter("@Codigo", SqlDbType.VarChar), TextBoxX1.Text.Trim())
        SResult = _modelContext.ExecuteScalar(SQuery, SParams, Resultado)

        ' Verificar resultado da operação
        If Resultado = False Or Not IsNumeric(SResult) Then

            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()

            MessageBox.Show("Erro ao verificar Produto na tabela de preços!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        ' Criar artigo na tabela de preços
        If CInt(SResult) = 0 Then

            ' Copies every TBPRECOS_LN line of the source code (CodProd) to the new code, keeping
            ' Id_CB and all prices. A source with no lines inserts zero rows.
            SQuery = "INSERT INTO TBPRECOS_LN" & _
           " (Id_CB, CodProduto, Preco, Preco_Duplo, Preco_Triplo, Modificado, MdCalculo) " & _
           " SELECT  Id_CB, @Codigo, Preco, Preco_Duplo, Preco_Triplo," & _
           " Modificado, MdCalculo FROM TBPRECOS_LN WHERE CodProduto = @CodProd"

            Resultado = False
            SParams = New Dictionary(Of SqlParameter, Object)
            SParams.Add(New SqlParameter("@Codigo", SqlDbType.VarChar), TextBoxX1.Text.Trim())
            SParams.Add(New SqlParameter("@CodProd", SqlDbType.VarChar), If(CodProd, String.Empty))
            _modelContext.ExecuteNonQuery(SQuery, SParams, Resultado)

            If Resultado = False Then

                _modelContext.LogException(_modelContext.LastException)
                _modelContext.RollbackTransaction()

                MessageBox.Show("Erro criar Produto na tabela de preços!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return

            End If

        End If

        ' Validar existência de existências iniciais
        SQuery = "SELECT COUNT(*) FROM StockZero WHERE ID = @ID"
        ' The zero-stock record is keyed by the new row's auto-id, bound as BigInt from the
        ' CodAuto string.
        Resultado = False
        SParams = New Dictionary(Of SqlParameter, Object)

        SParams.Add(New SqlParameter("@ID", SqlDbType.BigInt), CodAuto)

        SResult = _modelContext.ExecuteScalar(SQuery, SParams, Resultado)

        If Resultado = False Then

            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()

            MessageBox.Show("Erro ao verificar Existências Iniciais de Produto!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        Else

            ' A non-numeric result or a negative count is rolled back with its own #1 or #2
            ' message, so the two cases can be told apart. These branches don't call LogException.
            If Not IsNumeric(SResult) Then

                _modelContext.RollbackTransaction()

                MessageBox.Show("Erro ao verificar Existências Iniciais de Produto #1!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return

            Else

                If SResult < 0 Then

                    _modelContext.RollbackTransaction()

                    MessageBox.Show("Erro ao verificar Existências Iniciais de Produto #2!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return

                ElseIf SResult > 0 Then

                    ' Nada a fazer, já existem existências

                Else

                    ' Criar existência
                    SQuery = "INSERT INTO StockZero " & _
                             "(ID, Code, Height, Width, Stock, IsArchived, CreatedAt, CreatedBy) " & _
                             "VALUES " & _
                             "(@ID, @Code, @Height, @Width, 0, 0, GETDATE(), @CreatedBy)"

                    Resultado = False
                    SParams = New Dictionary(Of SqlParameter, Object)
                    SParams = New Dictionary(Of SqlParameter, Object)

                    ' Width comes from X and Height from Y, both sent as decimal(18,3). For
                    ' example, X 120 and Y 80 give Width 120 and Height 80, and hidden fields give
                    ' 0. CInt relies on the text already having been turned into an integer by the
                    ' confirm handler.
                    SParams.Add(New SqlParameter("@ID", SqlDbType.BigInt), CodAuto)
                    SParams.Add(New SqlParameter("@Code", SqlDbType.VarChar, 50), TextBoxX1.Text.Trim())
                    SParams.Add(New SqlParameter("@Height", SqlDbType.Decimal), If(TxtMedY.Visible, CInt(TxtMedY.Text.Trim()), 0))
                    SParams.Last.Key.Precision = 18
                    SParams.Last.Key.Scale = 3
                    SParams.Add(New SqlParameter("@Width", SqlDbType.Decimal), If(TxtMedX.Visible, CInt(TxtMedX.Text.Trim()), 0))
                    SParams.Last.Key.Precision = 18
                    SParams.Last.Key.Scale = 3
                    ' The creating user is read from the main form's user label, trimmed, as
                    ' varchar(32).
                    SParams.Add(New SqlParameter("@CreatedBy", SqlDbType.VarChar, 32), Principal.lblUser.Text.Trim())

                    _modelContext.ExecuteNonQuery(SQuery, SParams, Resultado)

                    If Resultado = False Then

                        _modelContext.LogException(_modelContext.LastException)
                        _modelContext.RollbackTransaction()

                        MessageBox.Show("Erro ao Gravar Existências Iniciais de Produto!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return

                    End If

                End If

            End If

        End If

        ' Submeter transação
        If Not _modelContext.CommitTransaction() Then

            ' If the commit fails, a rollback is attempted and CopiaOk stays False, so the dialog
            ' remains open.
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao submeter transação!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        CopiaOk = True

    End Sub

    Private Sub CopiarArtigo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The new-code box starts with the source code, so the user usually edits it rather than
        ' typing it from scratch.
        TextBoxX1.Text = CodProd

        If MedX > 0 And MedY > 0 Then

            TxtMedX.Text = MedX.ToString
            TxtMedY.Text = MedY.ToString

            ' Setting Checked fires CheckedChanged, which shows the fields. Disabling the box
            ' keeps the prefilled dimensions from being hidden and cleared.
            ChkMedXY.Checked = True : ChkMedXY.Enabled = False : TxtMedX.Visible = True : TxtMedY.Visible = True

        End If

        ' The database is opened after the fields are filled. If it can't be opened, the failure
        ' is logged and shown and the form closes before any copy can start.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)

        If Not _modelContext.Open() Then

            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao aceder a base de dados!")

            MessageBox.Show("Erro ao aceder a base de dados!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()

        End If

    End Sub

    Private Sub CopiarArtigo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Closes the context opened in Load and drops the reference.
        _modelContext.Close()
        _modelContext = Nothing

    End Sub

    ''' <summary>
    ''' Unchecking also clears the text, so hidden fields carry no stale values; Duplicar_Artigo
    ''' treats empty or hidden dimensions as 0.
    ''' </summary>
    Private Sub ChkMedXY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMedXY.CheckedChanged
        If ChkMedXY.Checked Then
            TxtMedX.Visible = True : TxtMedY.Visible = True
        Else
            TxtMedX.Text = String.Empty : TxtMedY.Text = String.Empty
            TxtMedX.Visible = False : TxtMedY.Visible = False
        End If
    End Sub

End Class
