' Saves the current lot's cutting optimization to SQL Server inside the transaction held by
' _modelContext, then updates the form. Any earlier save for the same lot is cleared first, with
' the detail tables emptied before the Optimizacoes row. A new summary row is then inserted from
' the form's totals, and each used sheet is drawn and passed to Inserir_Optimizacoes. Finally the
' lot is flagged in lotes_cb. A failing step stops the method, sets message to a Portuguese text
' and returns False, and because nothing here commits or rolls back, statements already run stay
' pending in the transaction.
Imports FensaRia
Imports System.Math
Imports System.Drawing.Printing

Partial Class Optimizacao
  Inherits DevComponents.DotNetBar.Office2007Form

  Private Function Gravar_Opt(ByVal modelContext As Model.ModelContext, Optional ByRef message As String = "") As Boolean
    ' The connection and transaction come from the _modelContext field, and every command below is
    ' bound to both so all statements share one transaction.
    Dim ConSql As SqlClient.SqlConnection = _modelContext.SqlConnection
    Dim Comando As SqlClient.SqlCommand
    Dim erro_reader As Boolean
    Dim tem_registros As Boolean = False

    Comando = New SqlClient.SqlCommand()
    With Comando
      .CommandType = Data.CommandType.Text
      .CommandText = "SELECT COUNT(*) AS ID_Lote FROM Optimizacoes GROUP BY ID_Lote HAVING (ID_Lote = @ID_Lote)"
      ' CodLote is sent as an empty string when it is Nothing, and every later command repeats
      ' this.
      .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))
      .Connection = ConSql
      .Transaction = _modelContext.SqlTransaction
    End With
    Try
      ' The result of ExecuteNonQuery is stored in a Boolean, so any nonzero return is treated as
      ' meaning the lot already has records.
      erro_reader = Comando.ExecuteNonQuery()

    Catch ex As Exception
      message = "Erro ao verificar otimização de Lote!"
      Return False
    End Try
    If erro_reader = 0 Then
      tem_registros = False
    Else
      tem_registros = True
    End If

    ' The deletes run only when records were detected, in the order Cut, Piece, Waste, SheetInfo
    ' and then Optimizacoes. The first delete that fails returns at once without running the rest.
    If tem_registros = True Then

      Comando = New SqlClient.SqlCommand()
      With Comando
        .CommandType = Data.CommandType.Text
        .CommandText = "Delete FROM Cut  where (ID_Lote = @ID_Lote)"
        .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))
        .Connection = ConSql
        .Transaction = _modelContext.SqlTransaction
      End With
      Try
        Comando.ExecuteNonQuery()
      Catch ex As Exception
        message = "Erro ao apagar Cortes de Lote!"
        Return False
      End Try

      Comando = New SqlClient.SqlCommand()
      With Comando
        .CommandType = Data.CommandType.Text
        .CommandText = "Delete FROM Piece  where (ID_Lote = @ID_Lote)"
        .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))
        .Connection = ConSql
        .Transaction = _modelContext.SqlTransaction
      End With
      Try
        Comando.ExecuteNonQuery()
      Catch ex As Exception
        message = "Erro ao apagar Peças de Lote!"
        Return False
      End Try

      Comando = New SqlClient.SqlCommand()
      With Comando
        .CommandType = Data.CommandType.Text
        .CommandText = "Delete FROM Waste  where (ID_Lote = @ID_Lote)"
        .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))
        .Connection = ConSql
        .Transaction = _modelContext.SqlTransaction
      End With
      Try
        Comando.ExecuteNonQuery()
      Catch ex As Exception
        message = "Erro ao apagar Desperdícios de Lote!"
        Return False
      End Try

      Comando = New SqlClient.SqlCommand()
      With Comando
        .CommandType = Data.CommandType.Text
        .CommandText = "Delete  FROM SheetInfo  where (ID_Lote = @ID_Lote)"
        .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))
        .Connection = ConSql
        .Transaction = _modelContext.SqlTransaction
      End With
      Try
        Comando.ExecuteNonQuery()
      Catch ex As Exception
        message = "Erro ao apagar Chapas de Lote!"
        Return False
      End Try

      Comando = New SqlClient.SqlCommand()
      With Comando
        .CommandType = Data.CommandType.Text
        .CommandText = "Delete FROM Optimizacoes where (ID_Lote = @ID_Lote)"
        .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))
        .Connection = ConSql
        .Transaction = _modelContext.SqlTransaction
      End With
      Try
        Comando.ExecuteNonQuery()
      Catch ex As Exception
        message = "Erro ao apagar Otimizações de Lote!"
        Return False
      End Try
    End If
    Comando = New SqlClient.SqlCommand()
    With Comando
      .CommandType = Data.CommandType.Text
      .CommandText = "Insert Optimizacoes (ID_Lote, Rendimento_Global, N_Chapas, N_Total_Vidros) Values (@ID_Lote, @Rendimento_Global, @N_Chapas, @N_Total_Vidros)"
      .Parameters.AddWithValue("@ID_Lote", If(CodLote, String.Empty))
      ' The values go straight from the text boxes as strings, and the yield's decimal comma
      ' becomes a dot, so "87,5" is sent as "87.5".
      .Parameters.AddWithValue("@Rendimento_Global", txtRendGlobal.Text.ToString.Replace(",", "."))
      .Parameters.AddWithValue("@N_Chapas", txtTotalChapas.Text)
      .Parameters.AddWithValue("@N_Total_Vidros", txtTotalVidros.Text)
      .Connection = ConSql
      .Transaction = _modelContext.SqlTransaction

    End With
    Try
      erro_reader = Comando.ExecuteNonQuery()
    Catch ex As Exception
      message = "Erro ao gravar a optimização!"
      Return False
    End Try
    ' Sheets are taken in the order given by indexListaDeChapas, and n is passed as the sheet's
    ' position. Each sheet is drawn just before its rows are inserted. When NoUsedSheets is 0, no
    ' sheet rows are written.
    For n = 0 To NoUsedSheets - 1
      Draw(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(n)))
      Dim msg As String = String.Empty
      If Not Inserir_Optimizacoes(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(n)), n, _modelContext, msg) Then
        message = msg
        Return False
      End If
    Next

    Comando = New SqlClient.SqlCommand()
    With Comando
      .CommandType = Data.CommandType.Text
      ' Marks the lot as optimized by setting Optz to '1', which is reached only after the summary
      ' row and every sheet were inserted without error.
      .CommandText = "update lotes_cb set Optz = '1'  where cod_lote = @cod_lote"
      .Parameters.AddWithValue("@cod_lote", If(CodLote, String.Empty))
      .Connection = ConSql
      .Transaction = _modelContext.SqlTransaction

    End With
    Try
      erro_reader = Comando.ExecuteNonQuery()
    Catch ex As Exception
      message = "Erro ao gravar a optimização!"
      Return False
    End Try

    ' On success, ToolStripButton1 is disabled, the mouse coordinate label is hidden, and the view
    ' is redrawn with infoSheet(0), which is indexed directly rather than through
    ' indexListaDeChapas.
    ToolStripButton1.Enabled = False
    stsMouseXY.Visible = False
    Draw(draw_Dll.infoSheet(0))

    Return True
  End Function
End Class
