''' <summary>
''' Screen for manual stock adjustments. The grid and submit button stay disabled until a place is
''' chosen. On submit, one stock note header and its lines are written, and product stock and waste
''' counts are updated, all in one transaction.
''' </summary>
Public Class FrmStockManual
    ''' <summary>
    ''' One context serves both the validation lookups and the submit transaction.
    ''' </summary>
    Private _modelContext As Model.ModelContext

    ''' <summary>
    ''' Runs before Shown. Both labels start empty, so no description or unit appears until a
    ''' product code cell has been validated.
    ''' </summary>
    Private Sub FrmStockManual_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.LblProductDescription.Text = String.Empty
        Me.lblMeasurementUnitCode.Text = String.Empty

        ' The context is created here but opened in Shown, so a failed connection can close the
        ' form after it has appeared.
        Me._modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)
    End Sub

    'SHOWN Event: Modal Forms
    Private Sub FrmStockManual_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Ler conexão com base de dados
        If Not Me._modelContext.Open Then
            'Log de inicialização da Janela
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString &
                                     " - " & Now.ToLongTimeString & " @ " & Me.Text &
                                     " - INICIO - Erro ao aceder a base de dados!")
            ' Close the form when the database cannot be opened, because every grid check and the
            ' submit need it.
            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Return
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the grid and the submit button once a place is picked. At submit, the place index
    ''' decides the stock type ID, which quantity field is filled, and whether product stock or
    ''' waste counts are updated.
    ''' </summary>
    Private Sub CmbPlace_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPlace.SelectedIndexChanged
        ' Only the two listed places are accepted. A cleared selection (-1) is ignored.
        If CmbPlace.SelectedIndex <> 0 And CmbPlace.SelectedIndex <> 1 Then Return

        ' The place is locked once chosen, so every line in the note uses the same location.
        ' Submit reads SelectedIndex again for each line.
        CmbPlace.Enabled = False
        Me.DgvData.Enabled = True
        Me.BtnSubmit.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs whenever the product code, height or width cell is validated. It looks up the product
    ''' again and fills in the description, unit, verified marker and stock.
    ''' </summary>
    Private Sub DgvData_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles DgvData.CellValidated
        ' The row and column come from the cell that was just validated. The whole row is then
        ' read again, so editing any of the three key cells checks the row as a whole.
        Dim RowIndex As Integer = e.RowIndex
        Dim ColumnIndex As Integer = e.ColumnIndex
        ' Set by each ExecuteScalar call below and read straight after it, to tell a failed query
        ' from a result that came back.
        Dim success As Boolean

        'Produto (Código)
        '0: Produto
        '1: Altura
        '2: Largura
        '3: Existente?

        If Not {0, 1, 2}.Contains(ColumnIndex) Then Return

        ' Clear the verified marker and stock before any lookup. If a later step exits early, the
        ' row stays unverified and cannot be submitted with stale data.
        Me.LblProductDescription.Text = String.Empty
        Me.lblMeasurementUnitCode.Text = String.Empty
        ' Cells are read by position. Columns 0 to 7 follow the order the designer adds them to
        ' the grid, so reordering columns breaks these indexes here and in BtnSubmit_Click.
        Me.DgvData.Rows(RowIndex).Cells(3).Value = System.DBNull.Value
        Me.DgvData.Rows(RowIndex).Cells(4).Value = System.DBNull.Value

        ' Defaults used when a cell is blank: an empty code and sizes of 0. A blank, non-numeric
        ' or fractional size stays 0 and is sent as 0 to the size-matching queries below.
        Dim ProductCode As String = String.Empty
        Dim ProductHeight As Double = 0
        Dim ProductWidth As Double = 0

        ' Both DBNull and Nothing are tested, because an empty grid cell can hold either. The code
        ' is trimmed, so a cell of spaces leaves ProductCode empty.
        If Not IsDBNull(Me.DgvData.Rows(RowIndex).Cells(0).Value) And Not IsNothing(Me.DgvData.Rows(RowIndex).Cells(0).Value) Then
            If Me.DgvData.Rows(RowIndex).Cells(0).Value.ToString.Trim.Length > 0 Then
                ProductCode = Me.DgvData.Rows(RowIndex).Cells(0).Value.ToString.Trim
            End If
        End If

        If Not IsDBNull(Me.DgvData.Rows(RowIndex).Cells(1).Value) And Not IsNothing(Me.DgvData.Rows(RowIndex).Cells(1).Value) Then
            If IsNumeric(Me.DgvData.Rows(RowIndex).Cells(1).Value) Then
                ' A value equals its rounded value only when it is whole. A fractional entry such
                ' as 12.5 (rounds to 13) leaves the size at 0, while 120 is kept as 120.
                If Me.DgvData.Rows(RowIndex).Cells(1).Value = Math.Round(Me.DgvData.Rows(RowIndex).Cells(1).Value, 0, MidpointRounding.AwayFromZero) Then
                    ProductHeight = Math.Round(Me.DgvData.Rows(RowIndex).Cells(1).Value, 0, MidpointRounding.AwayFromZero)
                End If
            End If
        End If

        ' Width keeps the same whole-number rule as height. For example, 80 is kept as 80, while
        ' 80.4 leaves ProductWidth at 0.
        If Not IsDBNull(Me.DgvData.Rows(RowIndex).Cells(2).Value) And Not IsNothing(Me.DgvData.Rows(RowIndex).Cells(2).Value) Then
            If IsNumeric(Me.DgvData.Rows(RowIndex).Cells(2).Value) Then
                If Me.DgvData.Rows(RowIndex).Cells(2).Value = Math.Round(Me.DgvData.Rows(RowIndex).Cells(2).Value, 0, MidpointRounding.AwayFromZero) Then
                    ProductWidth = Math.Round(Me.DgvData.Rows(RowIndex).Cells(2).Value, 0, MidpointRounding.AwayFromZero)
                End If
            End If
        End If

        ' With no code the row stays cleared and unverified, and no query is run.
        If ProductCode.Trim.Length = 0 Then Return

        Dim query As String
        query = String.Empty

        ' Each query gets a new dictionary that pairs every SqlParameter with its value. The
        ' product code goes in as a VarChar(50) parameter and is never concatenated into the SQL
        ' text.
        Dim paramList As Dictionary(Of SqlClient.SqlParameter, Object) = Nothing
        paramList = New Dictionary(Of SqlClient.SqlParameter, Object)()
        paramList.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), ProductCode)
        ' The description is read for the active product with this code only. Size plays no part
        ' yet, so a code with any active row passes this step.
        query = "SELECT TOP 1 Descricao FROM Produtos WHERE Activo = 1 AND Codigo = @ProductCode"
        Dim Descricao As String = Me._modelContext.ExecuteScalar(query, paramList, success)
        ' A failed query, or a result of Nothing, shows the error and leaves the row unverified.
        If Not success Or IsNothing(Descricao) Then
            BrirobexComponents.MessageBox.Show("Erro ao verificar descrição de produto na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A blank description leaves the label empty but does not stop the checks.
        If Descricao.Trim.Length > 0 Then Me.LblProductDescription.Text = Descricao.Trim

        paramList = New Dictionary(Of SqlClient.SqlParameter, Object)()
        paramList.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), ProductCode)
        ' The unit comes from the calculation mode linked to the product's ModoCalculo. TOP 1
        ' means only one unit is shown, even when several active rows share the code.
        query = "SELECT TOP 1 mc.Unid FROM Modo_Calculo mc LEFT OUTER JOIN Produtos p ON mc.Cod_Modo = p.ModoCalculo WHERE Activo = 1 AND Codigo = @ProductCode"
        Dim UnidModoCalculo As String = Me._modelContext.ExecuteScalar(query, paramList, success)
        If Not success Or IsNothing(UnidModoCalculo) Then
            BrirobexComponents.MessageBox.Show("Erro ao verificar modo de cálculo de produto na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The label shows the trimmed unit only when it is not blank.
        If UnidModoCalculo.Trim.Length > 0 Then Me.lblMeasurementUnitCode.Text = UnidModoCalculo.Trim

        ' Width and height match in either orientation, so 100 x 200 also finds a product stored
        ' with Med_Y 200 and Med_X 100. A blank size is sent as 0, and ISNULL turns a missing size
        ' into 0, so a blank size only matches products with no size.
        query = "SELECT COUNT(*) FROM Produtos WHERE Activo = 1 AND Codigo = @ProductCode AND ((ISNULL(Med_Y, 0) = @Height AND ISNULL(Med_X, 0) = @Width) OR (ISNULL(Med_Y, 0) = @Width AND ISNULL(Med_X, 0) = @Height))"

        paramList = New Dictionary(Of SqlClient.SqlParameter, Object)()
        paramList.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), ProductCode)
        paramList.Add(New SqlClient.SqlParameter("@Height", SqlDbType.Float), ProductHeight)
        paramList.Add(New SqlClient.SqlParameter("@Width", SqlDbType.Float), ProductWidth)
        ' The count covers active rows with this code whose sizes match in either orientation. It
        ' is read into a nullable integer, so a missing result can be told apart from 0.
        Dim nInt As Integer? = Me._modelContext.ExecuteScalar(query, paramList, success)
        If Not success Or IsNothing(nInt) Then
            BrirobexComponents.MessageBox.Show("Erro ao verificar existência de produto na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf nInt <> 1 Then
            Exit Sub
        End If

        ' This marker is the only thing BtnSubmit_Click accepts as proof that the row was
        ' verified. It is set only after exactly one matching product is found.
        Me.DgvData.Rows(RowIndex).Cells(3).Value = "=>"

        ' The code cell is rewritten in upper case only after a match, so "abc" becomes "ABC". The
        ' value is not trimmed here. Submit trims it again before use.
        Me.DgvData.Rows(RowIndex).Cells(0).Value = Me.DgvData.Rows(RowIndex).Cells(0).Value.ToString.ToUpper

        'Existencias
        query = "SELECT TOP 1 Existencias FROM Produtos WHERE Activo = 1 AND Codigo = @ProductCode AND ((ISNULL(Med_Y, 0) = @Height AND ISNULL(Med_X, 0) = @Width) OR (ISNULL(Med_Y, 0) = @Width AND ISNULL(Med_X, 0) = @Height))"

        paramList = New Dictionary(Of SqlClient.SqlParameter, Object)()
        paramList.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), ProductCode)
        paramList.Add(New SqlClient.SqlParameter("@Height", SqlDbType.Float), ProductHeight)
        paramList.Add(New SqlClient.SqlParameter("@Width", SqlDbType.Float), ProductWidth)
        ' The value is read as a nullable Decimal. A missing result shows an error, and the row
        ' keeps the "=>" marker with an empty stock cell, which submit then rejects.
        Dim pDec As Decimal? = Me._modelContext.ExecuteScalar(query, paramList, success)
        If Not success Or IsNothing(pDec) Then
            BrirobexComponents.MessageBox.Show("Erro ao verificar existências de produto na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The stock shown here is what submit uses for its negative-stock check on "-" rows. It is
        ' not read again from the database at that point.
        Me.DgvData.Rows(RowIndex).Cells(4).Value = pDec
    End Sub

    ''' <summary>
    ''' Closes the form without writing anything. Rows not yet submitted are discarded.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnSubmit_Click(sender As Object, e As EventArgs) Handles BtnSubmit.Click
        ' An empty grid, or a grid holding only the new-row placeholder, is ignored without asking
        ' for confirmation.
        If Me.DgvData.Rows.Count = 0 OrElse (Me.DgvData.Rows.Count = 1 AndAlso Me.DgvData.Rows(0).IsNewRow) Then Exit Sub

        ' Answering No returns without any change. Only Yes opens the transaction.
        If BrirobexComponents.MessageBox.Show("Confirma os dados para ajuste de stock?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The grid and submit button stay disabled during the transaction. Every failure path
            ' below rolls back and enables them again so the user can correct the data and retry.
            Me.BtnSubmit.Enabled = False
            Me.DgvData.Enabled = False

            'Iniciar Transação
            If Not Me._modelContext.BeginTransaction Then
                ' The context's LastException is logged before the message, so the cause of the
                ' failed start is kept.
                Me._modelContext.LogException(Me._modelContext.LastException)
                BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BtnSubmit.Enabled = True
                Me.DgvData.Enabled = True
                Exit Sub
            End If

            'Cabeçalho de Nota de Stock
            Dim TipoDocCab As New Model.TiposDocumentosTable(Me._modelContext, Model.DocumentoCbTable.TipoDocumento.NotaStock, Nothing)
            If Not TipoDocCab.Refresh Then
                Me._modelContext.RollbackTransaction()
                Me._modelContext.LogException(Me._modelContext.LastException)
                BrirobexComponents.MessageBox.Show("Erro ao ler tipo de documento para cabeçalho de nota de stock para Atualizar Stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BtnSubmit.Enabled = True
                Me.DgvData.Enabled = True
                Exit Sub
            End If

            ' The document type must have both identifiers set and positive. EntityId becomes the
            ' header's DocTypeID.
            If IsNothing(TipoDocCab.EntityId) Or IsNothing(TipoDocCab.EntityId2) Then
                Me._modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro: Tipo de Documento para criação de Nota de Stock Sem Código (Vazio) para Atualizar Stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BtnSubmit.Enabled = True
                Me.DgvData.Enabled = True
                Exit Sub
            ElseIf TipoDocCab.EntityId <= 0 Or TipoDocCab.EntityId2 <= 0 Then
                Me._modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro: Tipo de Documento para criação de Nota de Stock Sem Código para Atualizar Stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BtnSubmit.Enabled = True
                Me.DgvData.Enabled = True
                Exit Sub
            End If

            'Serie de Documento de cabeçalho
            Dim serie_cab As String = Me._modelContext.ExecuteScalar("SELECT SerialCode FROM SerialDocType WHERE IsDefault = 1 AND DocTypeID = " & Model.DocumentoCbTable.TipoDocumento.NotaStock & " ORDER BY ID DESC", Nothing)
            ' No result is treated as a failure and logged. A result that is only spaces fails the
            ' next check, which shows its own message.
            If IsNothing(serie_cab) Then
                Me._modelContext.RollbackTransaction()
                Me._modelContext.LogException(Me._modelContext.LastException)
                BrirobexComponents.MessageBox.Show("Erro ao obter série de documento para de Nota de Stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BtnSubmit.Enabled = True
                Me.DgvData.Enabled = True
                Exit Sub
            ElseIf serie_cab.Trim.Length = 0 Then
                Me._modelContext.RollbackTransaction()
                BrirobexComponents.MessageBox.Show("Erro ao obter série de documento para de Nota de Stock (0)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BtnSubmit.Enabled = True
                Me.DgvData.Enabled = True
                Exit Sub
            End If

            'Data de Cabeçalho
            Dim data_cab As Date? = TipoDocCab.GetDate()
            If IsNothing(data_cab) Then
                Me._modelContext.RollbackTransaction()
                Me._modelContext.LogException(Me._modelContext.LastException)
                BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor para Atualizar Stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BtnSubmit.Enabled = True
                Me.DgvData.Enabled = True
                Exit Sub
            End If

            'Código de Documento
            Dim cabecalho As New Model.StockHeaderTable(Me._modelContext, Nothing, Nothing)
            ' Starts at 0 and is passed to GetEmissaoNextCode2 together with the series.
            Dim serie_cab_last As Integer = 0

            ' True when the last grid row has an empty product code, such as the new-row
            ' placeholder. That row is then left out of the line count and skipped by the loop.
            Dim lastline_isnew As Boolean = False
            ' Here the cell is found by column name, while the row loop reads it by position 0.
            ' Both refer to the product code column.
            If IsDBNull(Me.DgvData.Rows(Me.DgvData.Rows.Count - 1).Cells("DgcProductCode").Value) Or IsNothing(Me.DgvData.Rows(Me.DgvData.Rows.Count - 1).Cells("DgcProductCode").Value) Then
                lastline_isnew = True
            End If
            ' A code made only of spaces also marks the last row as new. For example, a last row
            ' holding "  " is skipped rather than rejected.
            If Not IsDBNull(Me.DgvData.Rows(Me.DgvData.Rows.Count - 1).Cells("DgcProductCode").Value) And Not IsNothing(Me.DgvData.Rows(Me.DgvData.Rows.Count - 1).Cells("DgcProductCode").Value) Then
                If Me.DgvData.Rows(Me.DgvData.Rows.Count - 1).Cells("DgcProductCode").Value.ToString.Trim.Length = 0 Then
                    lastline_isnew = True
                End If
            End If

            With cabecalho
                ' Init runs before any field is set, so the values assigned below are not reset
                ' afterwards.
                .Init()
                ' EntityId was checked above to be present and positive, so CInt receives a valid
                ' number.
                .DocTypeID = CInt(TipoDocCab.EntityId)
                ' The document code is taken from the series while the transaction is open.
                .Code = .GetEmissaoNextCode2(True, serie_cab, serie_cab_last)

                'Data de cabeçalho de documento
                .DocDate = CDate(data_cab)

                'Documento de Origem
                .SourceDocID = Nothing
                .SourceBatchID = Nothing
                .SourceDate = CDate(data_cab)

                .SourceDate = CDate(data_cab)

                ' For example, 4 grid rows with an empty last row gives 3 lines.
                .Lines = Me.DgvData.Rows.Count - If(lastline_isnew, 1, 0)

                ' CreatedBy is the user name shown on the main form. The same value is written to
                ' each line and to any StockZero record created below.
                .IsActive = True
                .CreatedAt = CDate(data_cab)
                .CreatedBy = Principal.lblUser.Text
            End With

            ' The header is saved before the lines because each line takes cabecalho.EntityId as
            ' its StockHeaderID.
            If cabecalho.Save(Nothing) = False Then
                Me._modelContext.RollbackTransaction()
                Me._modelContext.LogException(Me._modelContext.LastException)
                BrirobexComponents.MessageBox.Show("Erro ao criar cabeçalho de nota de stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BtnSubmit.Enabled = True
                Me.DgvData.Enabled = True
                Exit Sub
            End If

            'Linhas
            Dim nLine As Integer = 0
            ' Each row is checked and written in turn. The first failing row rolls back the header
            ' and every earlier line, so a note is never left half written.
            For Each row As DataGridViewRow In Me.DgvData.Rows
                ' nLine counts rows from 1, so on the last grid row it equals Rows.Count.
                nLine += 1
                ' Only the last row can be skipped, and only when lastline_isnew is true. For
                ' example, with 4 rows and an empty last row, the loop writes rows 1 to 3, which
                ' matches the header's Lines of 3.
                If nLine = Me.DgvData.Rows.Count And lastline_isnew Then
                    Exit For
                End If

                'Produto 
                Dim txtProduto As String = String.Empty
                Dim decAltura As Decimal? = Nothing
                Dim decLargura As Decimal? = Nothing
                Dim bolProdutoVerificado As Boolean = False
                Dim ProductID As Long? = Nothing
                Dim MeasurementUnitID As Integer? = Nothing
                Dim query As String = Nothing
                Dim decAtStock As Decimal? = Nothing
                ' Receives the success flag of each lookup on this row and is checked right after
                ' every call.
                Dim bolEsperado As Boolean
                Dim txtTipoOperacao As String = String.Empty
                Dim decQtd As Decimal = 0
                Dim txtJust As String = String.Empty
                Dim paramList As Dictionary(Of SqlClient.SqlParameter, Object)

                'Produto (Código)
                '0: Produto
                '1: Altura
                '2: Largura
                '3: Existente?
                '4: Existências
                '5: +/-
                '6: Qtd.
                '7: Justificação

                If Not IsDBNull(row.Cells(0).Value) And Not IsNothing(row.Cells(0).Value) Then
                    If row.Cells(0).Value.ToString.Trim.Length > 0 Then
                        txtProduto = row.Cells(0).Value.ToString.Trim
                    End If
                End If

                ' Sizes follow the same whole-number rule as in validation. Here, however, a
                ' blank, non-numeric or fractional size stays Nothing rather than 0.
                If Not IsDBNull(row.Cells(1).Value) And Not IsNothing(row.Cells(1).Value) Then
                    If IsNumeric(row.Cells(1).Value) Then
                        If row.Cells(1).Value = Math.Round(row.Cells(1).Value, 0, MidpointRounding.AwayFromZero) Then
                            decAltura = Math.Round(row.Cells(1).Value, 0, MidpointRounding.AwayFromZero)
                        End If
                    End If
                End If

                If Not IsDBNull(row.Cells(2).Value) And Not IsNothing(row.Cells(2).Value) Then
                    If IsNumeric(row.Cells(2).Value) Then
                        If row.Cells(2).Value = Math.Round(row.Cells(2).Value, 0, MidpointRounding.AwayFromZero) Then
                            decLargura = Math.Round(row.Cells(2).Value, 0, MidpointRounding.AwayFromZero)
                        End If
                    End If
                End If

                ' Only rows that CellValidated matched to exactly one product carry "=>". A row
                ' edited later without a match has the marker cleared.
                If Not IsDBNull(row.Cells(3).Value) And Not IsNothing(row.Cells(3).Value) Then
                    If row.Cells(3).Value.ToString.Trim = "=>" Then
                        bolProdutoVerificado = True
                    End If
                End If

                ' The stock written by validation is used as shown. A non-numeric value leaves
                ' decAtStock as Nothing, and the row is rejected below.
                If Not IsDBNull(row.Cells(4).Value) And Not IsNothing(row.Cells(4).Value) Then
                    If IsNumeric(row.Cells(4).Value) Then
                        decAtStock = row.Cells(4).Value
                    End If
                End If

                ' Only "+" or "-" is accepted after trimming. Any other text leaves the operation
                ' empty, and the row is rejected below.
                If Not IsDBNull(row.Cells(5).Value) And Not IsNothing(row.Cells(5).Value) Then
                    If row.Cells(5).Value.ToString.Trim = "-" Or row.Cells(5).Value.ToString.Trim = "+" Then
                        txtTipoOperacao = row.Cells(5).Value.ToString.Trim
                    End If
                End If

                ' The quantity is rounded to 3 decimals away from zero, so 2.3456 becomes 2.346
                ' and 0.0005 becomes 0.001. A blank or non-numeric cell leaves it at 0, and none
                ' of the checks below rejects 0.
                If Not IsDBNull(row.Cells(6).Value) And Not IsNothing(row.Cells(6).Value) Then
                    If IsNumeric(row.Cells(6).Value) Then
                        decQtd = CDec(Math.Round(row.Cells(6).Value, 3, MidpointRounding.AwayFromZero))
                    End If
                End If

                ' The justification is required and is stored on the line as its Comments.
                If Not IsDBNull(row.Cells(7).Value) And Not IsNothing(row.Cells(7).Value) Then
                    If row.Cells(7).Value.ToString.Trim.Length > 0 Then
                        txtJust = row.Cells(7).Value.ToString.Trim
                    End If
                End If

                ' Store the smaller dimension as height. An entry of 200 x 100 is saved as height
                ' 100 and width 200. The product lookups match either orientation, so the swap
                ' does not change which product is found. IsNumeric is False for Nothing, so the
                ' swap only happens when both sizes are present.
                If IsNumeric(decAltura) And IsNumeric(decLargura) Then
                    Dim decTmp1 As Decimal = CDec(decAltura)
                    Dim decTmp2 As Decimal = CDec(decLargura)

                    If decAltura > decLargura Then
                        decAltura = CDec(decTmp2)
                        decLargura = CDec(decTmp1)
                    End If
                End If

                ' The checks run in this order, and the first failure is the one reported. Each
                ' failure rolls back the header and any lines already written for this note.
                If txtProduto.Trim.Length = 0 Then
                    Me._modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Existem linhas sem código de produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                ElseIf Not bolProdutoVerificado Then
                    Me._modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Existem linhas sem produto verificado na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                ElseIf IsNothing(decAtStock) Then
                    Me._modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Existem linhas sem stock de produto verificado na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                ElseIf txtTipoOperacao = String.Empty Then
                    Me._modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Existem linhas sem operação de stock definida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                ElseIf txtJust = String.Empty Then
                    Me._modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Existem linhas sem justificação definida para ajuste de stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                ElseIf (decAtStock - decQtd) < 0 _
                    And txtTipoOperacao = "-" Then
                    Me._modelContext.RollbackTransaction()
                    BrirobexComponents.MessageBox.Show("Existem operações que tornam o stock negativo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                End If

                'Produto (ProdutoID)
                query = String.Empty
                paramList = Nothing
                ' A blank size is sent as 0 so it matches products with no size, the same as in
                ' the validation lookup.
                query = "SELECT Cod_Auto AS ID FROM Produtos WHERE Activo = 1 AND Codigo = @ProductCode AND ((ISNULL(Med_Y, 0) = @Height AND ISNULL(Med_X, 0) = @Width) OR (ISNULL(Med_Y, 0) = @Width AND ISNULL(Med_X, 0) = @Height))"
                paramList = New Dictionary(Of SqlClient.SqlParameter, Object)()
                paramList.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), txtProduto)
                ' A blank size is sent as 0 here, the same as in validation, so a product with no
                ' size is matched.
                paramList.Add(New SqlClient.SqlParameter("@Height", SqlDbType.Float), If(IsNothing(decAltura), CDec(0), decAltura))
                paramList.Add(New SqlClient.SqlParameter("@Width", SqlDbType.Float), If(IsNothing(decLargura), CDec(0), decLargura))
                ' Only the success flag is checked here. The ID is stored on the line as returned,
                ' and the product update below checks it for Nothing.
                ProductID = Me._modelContext.ExecuteScalar(query, paramList, bolEsperado)
                If Not bolEsperado Then
                    Me._modelContext.RollbackTransaction()
                    Me._modelContext.LogException(Me._modelContext.LastException)
                    BrirobexComponents.MessageBox.Show("Erro ao verificar ID de produto na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                End If

                'Produto (ModoCalculo)
                paramList = New Dictionary(Of SqlClient.SqlParameter, Object)()
                paramList.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), txtProduto)
                ' TOP 1 with ModoCalculo IS NOT NULL takes a calculation mode from any active row
                ' with this code. The product's size is not used here.
                query = "SELECT TOP 1 ModoCalculo FROM Produtos WHERE ModoCalculo IS NOT NULL AND Activo = 1 AND Codigo = @ProductCode"
                MeasurementUnitID = Me._modelContext.ExecuteScalar(query, paramList, bolEsperado)
                ' The calculation mode must be numeric because it is stored as the line's
                ' measurement unit ID.
                If Not bolEsperado Or Not IsNumeric(MeasurementUnitID) Then
                    Me._modelContext.RollbackTransaction()
                    Me._modelContext.LogException(Me._modelContext.LastException)
                    BrirobexComponents.MessageBox.Show("Erro ao verificar modo de cálculo de produto na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                End If
                ' The numeric check above makes this conversion to Integer succeed.
                Dim iUnid As Integer = MeasurementUnitID

                'Produto (Tipo)
                paramList = New Dictionary(Of SqlClient.SqlParameter, Object)()
                paramList.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), txtProduto)
                ' The CASE order decides the type. The listed codes win first, then Tipo_Prod_4,
                ' then the other flags. A product with both Tipo_Prod_4 and Tipo_Prod_1 set
                ' therefore gets 'CX'.
                query = "SELECT TOP 1 CASE WHEN Codigo IN ('BUTYL', 'MONTAGEM', 'SILICA') THEN 'TR' WHEN Tipo_Prod_4 = 1 THEN 'CX' WHEN Tipo_Prod_1 = 1 THEN 'VS' WHEN Tipo_Prod_2 = 1 THEN 'VS' WHEN Tipo_Prod_3 = 1 THEN 'VS' WHEN Tipo_Prod_6 = 1 THEN 'VS' ELSE 'PC' END AS ProductType FROM Produtos WHERE Activo = 1 AND Codigo = @ProductCode"
                ' The result is always one of 'TR', 'CX', 'VS' or 'PC' when a row is found. When
                ' no row is found, the result is Nothing and the row is rejected.
                Dim TipoProduto As String = Me._modelContext.ExecuteScalar(query, paramList, bolEsperado)
                If Not bolEsperado Or IsNothing(TipoProduto) Then
                    Me._modelContext.RollbackTransaction()
                    Me._modelContext.LogException(Me._modelContext.LastException)
                    BrirobexComponents.MessageBox.Show("Erro ao verificar tipo de produto na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                End If

                'Linha de Stock
                Dim linha As New Model.StockBodyTable(Me._modelContext, Nothing, Nothing)

                With linha
                    .Init()

                    .StockHeaderID = CInt(cabecalho.EntityId)
                    .StockDocImportID = Nothing

                    ' Type is -1 for "-" and 1 for "+". The product update below branches on this
                    ' value, not on the operation text.
                    .Type = CShort(If(txtTipoOperacao = "-", "-1", "1"))

                    ' In the warehouse, the stock type ID depends on direction. For waste, one ID
                    ' is used for both directions.
                    If CmbPlace.SelectedIndex = 0 Then
                        .StockTypeID = If(txtTipoOperacao = "-", "S=A0.ACE", "E=0A.ACE")
                    Else
                        .StockTypeID = "L=LL.ACE"
                    End If

                    .BatchID = Nothing
                    .BatchLineID = Nothing
                    .DocID = Nothing
                    .DocLineID = Nothing

                    .ProductID = ProductID
                    .MeasurementUnitID = iUnid
                    .ProductType = TipoProduto

                    .ProductCode = txtProduto

                    ' A blank size is stored as Nothing rather than 0. A present size is already
                    ' whole, so the Integer conversion does not drop a fraction.
                    If IsNothing(decAltura) Then
                        .Height = Nothing
                    Else
                        .Height = CType(decAltura, Integer?)
                    End If
                    If IsNothing(decLargura) Then
                        .Width = Nothing
                    Else
                        .Width = CType(decLargura, Integer?)
                    End If
                    .Produced = Nothing

                    ' Waste lines carry the quantity in Garbage only. Warehouse lines carry it in
                    ' StockIn or StockOut according to direction, and the other field is left
                    ' empty.
                    If CmbPlace.SelectedIndex = 0 Then
                        .Garbage = Nothing
                    Else
                        .Garbage = decQtd
                    End If

                    ' For example, a warehouse "+" of 5 gives StockIn 5 and StockOut Nothing. A
                    ' waste "-" of 5 gives Garbage 5 with Type -1, and both StockIn and StockOut
                    ' are Nothing.
                    If CmbPlace.SelectedIndex = 0 Then
                        If txtTipoOperacao = "+" Then
                            .StockIn = decQtd
                        Else
                            .StockIn = Nothing
                        End If
                    Else
                        .StockIn = Nothing
                    End If
                    If CmbPlace.SelectedIndex = 0 Then
                        If txtTipoOperacao = "-" Then
                            .StockOut = decQtd
                        Else
                            .StockOut = Nothing
                        End If
                    Else
                        .StockOut = Nothing
                    End If
                    ' The justification was checked above to be non-empty, so Comments receives it
                    ' trimmed.
                    .Comments = If(txtJust.Trim.Length > 0, txtJust, Nothing)

                    ' The line is saved as active and not archived.
                    .IsArchived = False
                    .IsActive = True

                    .CreatedAt = CDate(data_cab)
                    .CreatedBy = Principal.lblUser.Text
                End With

                ' The line is saved before the product update, so the stock count below already
                ' includes this row.
                If linha.Save(Nothing) = False Then
                    Me._modelContext.RollbackTransaction()
                    Me._modelContext.LogException(Me._modelContext.LastException)
                    BrirobexComponents.MessageBox.Show("Erro ao criar linha de nota de stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.BtnSubmit.Enabled = True
                    Me.DgvData.Enabled = True
                    Exit Sub
                End If

                'Actualizar Produto
                If CmbPlace.SelectedIndex = 0 And (linha.Type = -1 Or linha.Type = 1) Then
                    If IsNothing(linha.ProductID) Or IsNothing(linha.ProductCode) Then
                        Me._modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao obter ID de produto para atualização de stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.BtnSubmit.Enabled = True
                        Me.DgvData.Enabled = True
                        Exit Sub
                    End If

                    ' GetProduto loads the product record for this line. A result of Nothing is
                    ' treated as a read failure and is logged.
                    Dim objProduto As Model.ProdutosTable = linha.GetProduto()
                    If IsNothing(objProduto) Then
                        Me._modelContext.RollbackTransaction()
                        Me._modelContext.LogException(Me._modelContext.LastException)
                        BrirobexComponents.MessageBox.Show("Erro ao obter produto para atualização de stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.BtnSubmit.Enabled = True
                        Me.DgvData.Enabled = True
                        Exit Sub
                    ElseIf IsNothing(objProduto.EntityId) Then
                        Me._modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao obter produto para atualização de stock (ID)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.BtnSubmit.Enabled = True
                        Me.DgvData.Enabled = True
                        Exit Sub
                    End If

                    ' A product must have a StockZero record before its stock is changed. If there
                    ' is none, one is inserted with stock 0 inside the same transaction. It is
                    ' then read again and must now exist, or everything is rolled back.
                    Dim bHasStockZero As Boolean? = objProduto.HasStockZero()
                    If IsNothing(bHasStockZero) Then
                        Me._modelContext.RollbackTransaction()
                        Me._modelContext.LogException(Me._modelContext.LastException)
                        BrirobexComponents.MessageBox.Show("Erro ao obter estado de stock inicial de produto para atualização de stock (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.BtnSubmit.Enabled = True
                        Me.DgvData.Enabled = True
                        Exit Sub
                    ElseIf Not bHasStockZero Then
                        'Gravar Stock Zero (Regularização Automatica)
                        Dim bRegularizarStock As Boolean = False
                        ' The record is inserted with stock 0 and not archived. CreatedAt comes
                        ' from GETDATE on the server, not from data_cab.
                        Dim XQuery As String = "INSERT INTO StockZero (ID, Code, Height, Width, Stock, IsArchived, CreatedAt, CreatedBy) VALUES (@ID, @Code, @Height, @Width, 0, 0, GETDATE(), @CreatedBy)"
                        Dim params As New Dictionary(Of SqlClient.SqlParameter, Object)()
                        ' The product's EntityId is the record ID and EntityId2 is its code.
                        ' EntityId2 is also what every message below shows to identify the
                        ' product.
                        params.Add(New SqlClient.SqlParameter("@ID", System.Data.SqlDbType.BigInt), objProduto.EntityId)
                        params.Add(New SqlClient.SqlParameter("@Code", System.Data.SqlDbType.VarChar, 50), objProduto.EntityId2)
                        params.Add(New SqlClient.SqlParameter("@Height", System.Data.SqlDbType.Decimal), objProduto.Med_Y)
                        ' Sizes are sent as decimal(18,3) so they keep the same precision as the
                        ' quantities.
                        params.Last().Key.Precision = CType(18, Byte)
                        params.Last().Key.Scale = CType(3, Byte)
                        params.Add(New SqlClient.SqlParameter("@Width", System.Data.SqlDbType.Decimal), objProduto.Med_X)
                        params.Last().Key.Precision = CType(18, Byte)
                        params.Last().Key.Scale = CType(3, Byte)
                        params.Add(New SqlClient.SqlParameter("@CreatedBy", System.Data.SqlDbType.VarChar, 32), Principal.lblUser.Text.Trim())
                        ' bRegularizarStock is False until the insert reports success, so any
                        ' failure stops the submit.
                        Me._modelContext.ExecuteNonQuery(XQuery, params, bRegularizarStock)

                        If Not bRegularizarStock Then
                            Me._modelContext.RollbackTransaction()
                            Me._modelContext.LogException(Me._modelContext.LastException)
                            BrirobexComponents.MessageBox.Show("Erro ao Gravar Existências Iniciais de Produto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.BtnSubmit.Enabled = True
                            Me.DgvData.Enabled = True
                            Exit Sub
                        End If

                        ' The check is repeated after the insert. Both a failed check and a record
                        ' that is still missing roll back the whole note.
                        bHasStockZero = objProduto.HasStockZero()
                        If IsNothing(bHasStockZero) Then
                            Me._modelContext.RollbackTransaction()
                            Me._modelContext.LogException(Me._modelContext.LastException)
                            BrirobexComponents.MessageBox.Show("Erro ao obter estado de stock inicial de produto para atualização de stock (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.BtnSubmit.Enabled = True
                            Me.DgvData.Enabled = True
                            Exit Sub
                        ElseIf Not bHasStockZero Then
                            Me._modelContext.RollbackTransaction()
                            BrirobexComponents.MessageBox.Show("Erro ao obter estado de stock inicial de produto para atualização de stock (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.BtnSubmit.Enabled = True
                            Me.DgvData.Enabled = True
                            Exit Sub
                        End If
                    End If

                    ' A negative result is treated as a failure to read the initial stock.
                    Dim decInitialStockByCalc As Decimal = objProduto.GetStockZero()
                    If decInitialStockByCalc < 0 Then
                        Me._modelContext.RollbackTransaction()
                        Me._modelContext.LogException(Me._modelContext.LastException)
                        BrirobexComponents.MessageBox.Show("Erro ao obter stock inicial de produto para atualização de stock (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.BtnSubmit.Enabled = True
                        Me.DgvData.Enabled = True
                        Exit Sub
                    ElseIf Not IsNumeric(objProduto.Existencias) Then
                        Me._modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao obter existências de produto para verificação de stock (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.BtnSubmit.Enabled = True
                        Me.DgvData.Enabled = True
                        Exit Sub
                    ElseIf objProduto.Existencias < 0 Then
                        Me._modelContext.RollbackTransaction()
                        BrirobexComponents.MessageBox.Show("Erro ao obter número válido de existências de produto para verificação de stock (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.BtnSubmit.Enabled = True
                        Me.DgvData.Enabled = True
                        Exit Sub
                    End If

                    ' The count is taken after this row's line was saved. It is the value that the
                    ' updated Existencias must equal below. A negative result means the count
                    ' failed.
                    Dim decStock As Decimal = linha.CountProduct()
                    If decStock < 0 Then
                        Me._modelContext.RollbackTransaction()
                        Me._modelContext.LogException(Me._modelContext.LastException)
                        BrirobexComponents.MessageBox.Show("Erro ao obter contagem de stock de produto para verificação de stock (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.BtnSubmit.Enabled = True
                        Me.DgvData.Enabled = True
                        Exit Sub
                    Else
                        ' For an outgoing line, StockOut holds the quantity, which must be numeric
                        ' and not negative.
                        If linha.Type = -1 Then 'Saída de Stock
                            If Not IsNumeric(linha.StockOut) Then
                                Me._modelContext.RollbackTransaction()
                                BrirobexComponents.MessageBox.Show("Erro ao obter valor de saída de Stock(" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Me.BtnSubmit.Enabled = True
                                Me.DgvData.Enabled = True
                                Exit Sub
                            ElseIf linha.StockOut < 0 Then
                                Me._modelContext.RollbackTransaction()
                                BrirobexComponents.MessageBox.Show("Erro ao obter valor válido de saída de Stock (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Me.BtnSubmit.Enabled = True
                                Me.DgvData.Enabled = True
                                Exit Sub
                            ElseIf decStock < 0 Then
                                Me._modelContext.RollbackTransaction()
                                BrirobexComponents.MessageBox.Show("Não existe Stock suficiente para concluír a operação (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Me.BtnSubmit.Enabled = True
                                Me.DgvData.Enabled = True
                                Exit Sub
                            End If

                            'Actualizar Existências de Produto
                            With objProduto
                                ' Only the Existencias column is saved, so other product fields
                                ' are not overwritten.
                                .Existencias = .Existencias - linha.StockOut
                                If Not objProduto.Save(New String() {"Existencias"}) Then
                                    Me._modelContext.RollbackTransaction()
                                    BrirobexComponents.MessageBox.Show("Erro ao actualizar existências de produto (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Me.BtnSubmit.Enabled = True
                                    Me.DgvData.Enabled = True
                                    Exit Sub
                                End If
                            End With
                        End If

                        If linha.Type = 1 Then 'Entrada de Stock
                            If Not IsNumeric(linha.StockIn) Then
                                Me._modelContext.RollbackTransaction()
                                BrirobexComponents.MessageBox.Show("Erro ao obter valor de entrada de Stock(" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Me.BtnSubmit.Enabled = True
                                Me.DgvData.Enabled = True
                                Exit Sub
                            ElseIf linha.StockIn < 0 Then
                                Me._modelContext.RollbackTransaction()
                                BrirobexComponents.MessageBox.Show("Erro ao obter valor válido de entrada de Stock (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Me.BtnSubmit.Enabled = True
                                Me.DgvData.Enabled = True
                                Exit Sub
                            End If

                            'Actualizar Existências de Produto
                            With objProduto
                                ' For example, Existencias 10 with StockIn 4 becomes 14. As for
                                ' outgoing lines, only the Existencias column is saved.
                                .Existencias = .Existencias + linha.StockIn
                                If Not objProduto.Save(New String() {"Existencias"}) Then
                                    Me._modelContext.RollbackTransaction()
                                    BrirobexComponents.MessageBox.Show("Erro ao actualizar existências de produto (" & objProduto.EntityId2 & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Me.BtnSubmit.Enabled = True
                                    Me.DgvData.Enabled = True
                                    Exit Sub
                                End If
                            End With
                        End If

                        'Verificar quantidade de stock atualizada
                        If objProduto.Existencias <> decStock Then
                            Me._modelContext.RollbackTransaction()
                            BrirobexComponents.MessageBox.Show("As Existências do Produto diferem da Contagem de Stock [" & objProduto.EntityId2 & " (" & objProduto.Existencias & " | " & decStock & ")]!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.BtnSubmit.Enabled = True
                            Me.DgvData.Enabled = True
                            Exit Sub
                        End If
                    End If
                End If

                'Actualizar Produtos Garbage
                If IsNumeric(linha.Garbage) Then
                    If linha.Garbage > 0 Then
                        'Produto (Código)
                        If IsNothing(linha.ProductCode) Then
                            Me._modelContext.RollbackTransaction()
                            BrirobexComponents.MessageBox.Show("Erro ao obter Código de produto para atualização de stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.BtnSubmit.Enabled = True
                            Me.DgvData.Enabled = True
                            Exit Sub
                        End If

                        ' A negative result from this static count is treated as a failure and is
                        ' logged.
                        Dim decProductGarbageCount As Decimal = Model.ProdutosTable.CountProductGarbage(Me._modelContext, linha.ProductCode)
                        If decProductGarbageCount < 0 Then
                            Me._modelContext.RollbackTransaction()
                            Me._modelContext.LogException(Me._modelContext.LastException)
                            BrirobexComponents.MessageBox.Show("Erro ao obter contagem de Existências de de produto para verificação de stock (" & linha.ProductCode & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.BtnSubmit.Enabled = True
                            Me.DgvData.Enabled = True
                            Exit Sub
                        End If

                        ' This count is taken from the line after it was saved. It is then written
                        ' as the product's waste count by UpdateProductGarbageCount.
                        Dim decProductCount As Decimal = linha.CountProductGarbage()
                        If decProductCount < 0 Then
                            Me._modelContext.RollbackTransaction()
                            Me._modelContext.LogException(Me._modelContext.LastException)
                            BrirobexComponents.MessageBox.Show("Erro ao obter contagem de stock de produto para verificação de stock (" & linha.ProductCode & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.BtnSubmit.Enabled = True
                            Me.DgvData.Enabled = True
                            Exit Sub
                        ElseIf Not Model.ProdutosTable.UpdateProductGarbageCount(Me._modelContext, linha.ProductCode, decProductCount) Then
                            Me._modelContext.RollbackTransaction()
                            Me._modelContext.LogException(Me._modelContext.LastException)
                            BrirobexComponents.MessageBox.Show("Erro ao actualizar quantidades de desperdício (" & linha.ProductCode & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Me.BtnSubmit.Enabled = True
                            Me.DgvData.Enabled = True
                            Exit Sub
                        End If
                    End If
                End If
            Next

            'Commit Transação
            If Not Me._modelContext.CommitTransaction() Then
                Me._modelContext.RollbackTransaction()
                Me._modelContext.LogException(Me._modelContext.LastException)
                BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BtnSubmit.Enabled = True
                Me.DgvData.Enabled = True
                Exit Sub
            End If

            ' The message shows the document code taken from the series, so the user can find the
            ' note.
            BrirobexComponents.MessageBox.Show("Criada Nota de Stock " & cabecalho.Code & ".", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After a successful commit the stock screen is opened, and this form closes.
            Principal.AddChildForm(Of FrmStock)(sender, True, Nothing)
            ' The form closes only after a successful commit and after the stock screen has been
            ' opened.
            Me.Close()
        End If
    End Sub
End Class
