' Wraps one SqlConnection and at most one SqlTransaction, and runs every Execute call through one
' private executor that enlists each command in the current transaction. Callers open the context,
' may begin a transaction, run queries, then commit or roll back and close or dispose. Failures
' come back as False, -1 or Nothing plus an isSuccess flag, and the cause is read through
' LastException.
Imports System.Data.SqlClient

Namespace Model
Public Class ModelContext
  Implements IDisposable

#Region "Enums"

  ''' <summary>
  ''' The values that ConnectionState returns.
  ''' </summary>
  Public Enum EnumModelContextState As Integer
    Closed = -1
    Connecting = 0
    Open = 1
  End Enum

#End Region

#Region "Fields"

  Private _sqlConnection As SqlConnection
  Private _sqlTransaction As SqlTransaction
  Private _isInTransaction As Boolean
  ''' <summary>
  ''' Holds the most recent failure. Nothing clears it on success, so read it right after a call
  ''' reports failure.
  ''' </summary>
  Private _lastException As Exception

#End Region

#Region "Properties"

  ''' <summary>
  ''' Folds the ADO.NET state into three values. Broken counts as Closed, Executing and Fetching
  ''' count as Open, and a missing connection also reads as Closed.
  ''' </summary>
  Public ReadOnly Property ConnectionState As Integer
    Get
      If IsNothing(_sqlConnection) Then
        Return EnumModelContextState.Closed
      End If
      Select Case _sqlConnection.State
        Case System.Data.ConnectionState.Closed, System.Data.ConnectionState.Broken
          Return EnumModelContextState.Closed
        Case System.Data.ConnectionState.Connecting
          Return EnumModelContextState.Connecting
        Case System.Data.ConnectionState.Open, System.Data.ConnectionState.Executing, System.Data.ConnectionState.Fetching
          Return EnumModelContextState.Open
      End Select
    End Get
  End Property

  Public ReadOnly Property SqlConnection As SqlConnection
    Get
      Return _sqlConnection
    End Get
  End Property

  Public ReadOnly Property SqlTransaction As SqlTransaction
    Get
      Return _sqlTransaction
    End Get
  End Property

  Public ReadOnly Property IsInTransaction As Boolean
    Get
      Return _isInTransaction
    End Get
  End Property

  ''' <summary>
  ''' Never returns Nothing. With no recorded failure it stores an "Unknown Error!" exception. Each
  ''' read returns a new exception with the same message and the stored one as InnerException.
  ''' </summary>
  Public ReadOnly Property LastException As Exception
    Get
      If IsNothing(_lastException) Then
        _lastException = New Exception("Unknown Error!")
      End If
      Return New Exception(_lastException.Message, _lastException)
    End Get
  End Property

#End Region

#Region "Methods"

  Public Sub New(ByVal connectionString As String)
    _sqlConnection = New SqlConnection(connectionString)
    _sqlTransaction = Nothing
    _isInTransaction = False
    _lastException = Nothing
  End Sub

  ''' <summary>
  ''' Returns True if the connection is open afterwards. A closed or broken connection is opened
  ''' once. One still connecting gets a single 5-second wait and one recheck, so a slow connect
  ''' yields False with a timeout message.
  ''' </summary>
  Public Function Open() As Boolean
    If (ConnectionState = EnumModelContextState.Open) Then
      Return True
    End If
    If IsNothing(_sqlConnection) Then
      Return False
    End If
    If (ConnectionState = EnumModelContextState.Closed) Then
      Try
        _sqlConnection.Open()
        Return True
      Catch ex As Exception
        _lastException = ex
        Return False
      End Try
    ElseIf (ConnectionState = EnumModelContextState.Connecting) Then
      Threading.Thread.Sleep(5000)
      If (ConnectionState = EnumModelContextState.Closed) Or (ConnectionState = EnumModelContextState.Connecting) Then
        _lastException = New Exception("Connection opening taking too long!")
        Return False
      ElseIf (ConnectionState = EnumModelContextState.Open) Then
        Return True
      End If
    End If
  End Function

  ''' <summary>
  ''' Ends a Using block: closes the connection as Close does (rolling back a pending
  ''' transaction) and releases it.
  ''' </summary>
  Public Sub Dispose() Implements IDisposable.Dispose
    Close()
    If Not IsNothing(_sqlConnection) Then
      _sqlConnection.Dispose()
    End If
  End Sub

  ''' <summary>
  ''' A pending transaction is rolled back first, which clears _sqlTransaction and IsInTransaction.
  ''' Without this, a later BeginTransaction on a reopened connection would be refused with "Already
  ''' in transaction!".
  ''' </summary>
  Public Function Close() As Boolean
    If (ConnectionState = EnumModelContextState.Closed) Then
      Return True
    End If
    If IsNothing(_sqlConnection) Then
      Return False
    End If
    If (ConnectionState = EnumModelContextState.Connecting) Or _
       (ConnectionState = EnumModelContextState.Open) Then
      If IsInTransaction Then
        RollbackTransaction()
      End If
      Try
        _sqlConnection.Close()
        Return True
      Catch ex As Exception
        _lastException = ex
        Return False
      End Try
    End If
  End Function

  ''' <summary>
  ''' Transactions do not nest: a second call while one is live fails. Once this succeeds, every
  ''' later Execute call joins the transaction until Commit or Rollback.
  ''' </summary>
  Public Function BeginTransaction() As Boolean
    If Not (ConnectionState = EnumModelContextState.Open) Then
      _lastException = New Exception("Connection is closed!")
      Return False
    End If
    If IsInTransaction Then
      _lastException = New Exception("Already in transaction!")
      Return False
    End If
    Try
      _sqlTransaction = _sqlConnection.BeginTransaction()
      _isInTransaction = True
    Catch ex As Exception
      _isInTransaction = False
      _lastException = ex
      Return False
    End Try
    Return True
  End Function

  ''' <summary>
  ''' Finally drops the transaction whether Commit succeeds or throws. After a failed commit,
  ''' IsInTransaction is False and RollbackTransaction reports "Not in transaction!".
  ''' </summary>
  Public Function CommitTransaction() As Boolean
    If Not (ConnectionState = EnumModelContextState.Open) Then
      _lastException = New Exception("Connection is closed!")
      Return False
    End If
    If Not IsInTransaction Then
      _lastException = New Exception("Not in transaction!")
      Return False
    End If
    Try
      _sqlTransaction.Commit()
      Return True
    Catch ex As Exception
      _lastException = ex
      Return False
    Finally
      _isInTransaction = False
      _sqlTransaction.Dispose()
      _sqlTransaction = Nothing
    End Try
  End Function

  Public Function RollbackTransaction() As Boolean
    If Not (ConnectionState = EnumModelContextState.Open) Then
      _lastException = New Exception("Connection is closed!")
      Return False
    End If
    If Not IsInTransaction Then
      _lastException = New Exception("Not in transaction!")
      Return False
    End If
    Try
      _sqlTransaction.Rollback()
      Return True
    Catch ex As Exception
      _lastException = ex
      Return False
    Finally
      _isInTransaction = False
      _sqlTransaction.Dispose()
      _sqlTransaction = Nothing
    End Try
  End Function

  ''' <summary>
  ''' A database NULL or an empty result comes back as Nothing while isSuccess stays True, so test
  ''' isSuccess, not the value, to detect errors.
  ''' </summary>
  Public Function ExecuteScalar(ByVal sql As String, _
                                Optional ByVal parameters As Dictionary(Of SqlParameter, Object) = Nothing, _
                                Optional ByRef isSuccess As Boolean = True) As Object
    Return _ExecuteSqlCommand("S"c, sql, parameters, isSuccess)
  End Function

  Public Function ExecuteReader(ByVal sql As String, _
                                Optional ByVal parameters As Dictionary(Of SqlParameter, Object) = Nothing, _
                                Optional ByRef isSuccess As Boolean = True) As DataTable
    Return _ExecuteSqlCommand("R"c, sql, parameters, isSuccess)
  End Function

  ''' <summary>
  ''' Returns one DataTable per result set, in batch order; for example, two SELECT statements give
  ''' two tables.
  ''' </summary>
  Public Function ExecuteMultiple(ByVal sql As String, _
                                  Optional ByVal parameters As Dictionary(Of SqlParameter, Object) = Nothing, _
                                  Optional ByRef isSuccess As Boolean = True) As DataTable()
    Return _ExecuteSqlCommand("M"c, sql, parameters, isSuccess)
  End Function

  ''' <summary>
  ''' Returns the affected-row count widened to Int64, or -1 on failure. isSuccess tells a failure
  ''' apart from a statement that itself reports -1.
  ''' </summary>
  Public Function ExecuteNonQuery(ByVal sql As String, _
                                 Optional ByVal parameters As Dictionary(Of SqlParameter, Object) = Nothing, _
                                 Optional ByRef isSuccess As Boolean = True) As Int64
    Return _ExecuteSqlCommand("W"c, sql, parameters, isSuccess)
  End Function

  ''' <summary>
  ''' The type character picks the call (S scalar, R reader, M multiple result sets, W non-query)
  ''' and also the default returned on failure. isSuccess is an optional ByRef, so callers that omit
  ''' it see only that default.
  ''' </summary>
  Private Function _ExecuteSqlCommand(ByVal type As Char, _
                                     ByVal sql As String, _
                                     Optional ByVal parameters As Dictionary(Of SqlParameter, Object) = Nothing, _
                                     Optional ByRef isSuccess As Boolean = True) As Object
    Dim returnValue As Object = Nothing
    Dim executionReturn As Object = Nothing
    Dim dataReader As SqlDataReader = Nothing
    Select Case type
      Case "S"c
        returnValue = Nothing
      Case "R"c
        returnValue = Nothing
      Case "M"c
        returnValue = Nothing
      Case "W"c
        returnValue = -1L
    End Select
    If (ConnectionState <> EnumModelContextState.Open) Then
      _lastException = New Exception("Connection is closed!")
      isSuccess = False
      Return returnValue
    End If

    ' Passing _sqlTransaction, which is Nothing outside a transaction, enlists the command.
    ' SqlClient requires this while the connection has a local transaction open.
    Dim sqlCommand As New SqlCommand("", _sqlConnection, _sqlTransaction)
    sqlCommand.CommandText = sql
    If Not IsNothing(parameters) Then
      For Each pair In parameters
        Dim key As SqlParameter = pair.Key
        Dim v = pair.Value
        key.Value = v
        Try
          ' Add throws if this SqlParameter object already belongs to another command's
          ' collection. The command is then discarded and nothing runs.
          sqlCommand.Parameters.Add(key)
        Catch ex As Exception
          _lastException = ex
          isSuccess = False
          sqlCommand.Dispose()
          sqlCommand = Nothing
          Return returnValue
        End Try
      Next
    End If
    Try

      ' Reset here so that a caller's False from an earlier call does not survive a successful
      ' run.
      isSuccess = True
      Dim hasNulls As Boolean = False

      Select Case type
        Case "S"c
          executionReturn = sqlCommand.ExecuteScalar()
        Case "R"c
          dataReader = sqlCommand.ExecuteReader
          Dim table As New DataTable
          table.Load(dataReader)
          dataReader.Close()
          executionReturn = table
        Case "M"c
          Dim all As New List(Of DataTable)
          dataReader = sqlCommand.ExecuteReader
          ' DataTable.Load moves to the next result set after filling a table and closes the
          ' reader after the last one. So the loop builds one table per result set and then ends.
          While Not dataReader.IsClosed
            Dim table As New DataTable
            table.Load(dataReader)
            executionReturn = table
            all.Add(executionReturn)
            If IsDBNull(executionReturn) Then
              hasNulls = True
            End If
          End While
          If hasNulls Then
            executionReturn = Nothing
          Else
            executionReturn = all.ToArray
          End If
          dataReader.Close()
        Case "W"c
          executionReturn = sqlCommand.ExecuteNonQuery()
      End Select
      If IsDBNull(executionReturn) Or hasNulls Then
        Return returnValue
      Else
        Return executionReturn
      End If

    Catch ex As Exception
      _lastException = ex
      isSuccess = False
      Return returnValue
    Finally
      If Not IsNothing(dataReader) Then
        dataReader.Close()
      End If
      dataReader = Nothing
      If Not IsNothing(sqlCommand) Then
        sqlCommand.Dispose()
        sqlCommand = Nothing
      End If
    End Try
  End Function

  ''' <summary>
  ''' Returns how many rows have field equal to value, or -1 on failure. value must not be Nothing,
  ''' since ToString is called on it first. Non-numeric values are compared in their string form.
  ''' </summary>
  Public Function IsInDatabase(ByVal table As String, ByVal field As String, ByVal value As Object) As Int64
    Dim sqlStr As String = String.Empty
    Dim sqlParameters As New Dictionary(Of SqlParameter, Object)
    Dim valueStr = value.ToString()
    Dim isSuccess As Boolean = False
    Dim result As Object = Nothing

    ' Table and field names cannot be parameters, so they are bracket-quoted; only the value
    ' travels as @value.
    sqlStr = sqlStr + "SELECT COUNT(*) FROM " + QuoteIdentifier(table) + " WHERE " + QuoteIdentifier(field) + " = @value"
    Dim parameterValue As Object = value
    If Not IsNumeric(value) Then
      parameterValue = valueStr
    End If
    Dim valueParameter As New SqlParameter("@value", parameterValue)
    If TypeOf parameterValue Is String Then
      ' Sizes the parameter to the string's length, with a floor of 1 for the empty string; "ABC"
      ' gives Size 3.
      valueParameter.Size = Math.Max(CStr(parameterValue).Length, 1)
    End If
    sqlParameters.Add(valueParameter, parameterValue)
    result = ExecuteScalar(sqlStr, sqlParameters, isSuccess)
    If Not isSuccess Then
      Return -1
    Else
      If IsNothing(result) Then
        Return -1
      Else
        Return CType(result, Int64)
      End If
    End If
  End Function

  ''' <summary>
  ''' Brackets each dot-separated part and doubles any closing bracket in it. "dbo.obras" becomes
  ''' "[dbo].[obras]", and "a]b" becomes "[a]]b]".
  ''' </summary>
  Private Function QuoteIdentifier(ByVal name As String) As String
    Dim parts As String() = name.Split("."c)
    For i As Integer = 0 To parts.Length - 1
      parts(i) = "[" + parts(i).Replace("]", "]]") + "]"
    Next
    Return String.Join(".", parts)
  End Function

  ''' <summary>
  ''' AppException.log is a relative path resolved against the current directory, and AppendText
  ''' creates it if absent. Only the message and stack trace are written; inner exceptions are not.
  ''' </summary>
  Public Sub LogException(ByVal ex As Exception)
    ' logs exception to file

    Using sw As IO.StreamWriter = IO.File.AppendText("AppException.log")
      sw.WriteLine(vbNewLine + "-------------------- #: {0} {1} --------------------", Date.Now.ToShortDateString, Date.Now.ToLongTimeString)
      sw.WriteLine("  exception: {0}", ex.Message)
      sw.WriteLine("  trace: {0}", ex.StackTrace)
      sw.WriteLine("----------------------------------------")
      sw.Close()
    End Using
  End Sub

  ''' <summary>
  ''' Reads the database server's clock, not the local one. On failure it logs the cause and returns
  ''' Nothing.
  ''' </summary>
  Public Function GetDate() As DateTime?
    Dim sql = "SELECT GETDATE()"
    Dim isSuccess As Boolean
    Dim tempDate As Object

    tempDate = ExecuteScalar(sql, Nothing, isSuccess)
    If isSuccess Then
      Return CDate(tempDate)
    Else
      LogException(LastException)
      Return Nothing
    End If
  End Function


#End Region

End Class
End Namespace
