' Holds a from/to pair with a rate, and a print document whose pages all come from one
' long-running PrintPages handler. Each PrintPage call hands its arguments to a background thread
' running that handler, then blocks until the handler calls NextPage or returns. NextPage marks
' more pages, frees the print thread and waits for the next PrintPage call, so the two threads
' take turns. A handler exception is stored and rethrown on the print thread.
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Runtime.ExceptionServices

Public Class Rate
    Public Property [to]() As String
        Get
            Return m_to
        End Get
        Set(value As String)
            m_to = Value
        End Set
    End Property
    Private m_to As String
    Public Property from() As String
        Get
            Return m_from
        End Get
        Set(value As String)
            m_from = Value
        End Set
    End Property
    Private m_from As String
    Public Property rate() As Double
        Get
            Return m_rate
        End Get
        Set(value As Double)
            m_rate = Value
        End Set
    End Property
    Private m_rate As Double
End Class

Public Class PrntDoc
    Inherits PrintDocument

    Private SavedSender As Object
    Private SavedE As PrintPageEventArgs
    Private T As Thread
    Private W1 As EventWaitHandle
    Private W2 As EventWaitHandle
    Private PPEError As Exception

    Public Delegate Sub PrintPagesEventHandler(ByVal sender As Object, ByRef e As PrintPageEventArgs)
    Public Event PrintPages As PrintPagesEventHandler

    Private Sub PrntDoc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles MyBase.BeginPrint
        T = New Thread(AddressOf RaisePPE)
        T.IsBackground = True
        PPEError = Nothing
        W1 = New EventWaitHandle(False, EventResetMode.AutoReset)
        W2 = New EventWaitHandle(False, EventResetMode.AutoReset)
    End Sub
    Private Sub PrntDoc_EndPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles MyBase.EndPrint
        W1.Close()
        W2.Close()
    End Sub

    Private Sub PrntDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles MyBase.PrintPage
        SavedSender = sender
        SavedE = e
        W2.Set()
        If Not (T.IsAlive) Then
            ' On the first page this clears the signal set just above, so the handler's first
            ' NextPage waits for the second PrintPage call instead of returning at once.
            W2.Reset()
            T.Start()
        End If
        W1.WaitOne()
        If PPEError IsNot Nothing Then
            ExceptionDispatchInfo.Capture(PPEError).Throw()
        End If
        e = SavedE
    End Sub

    Public Sub NextPage()
        SavedE.HasMorePages = True
        W1.Set()
        W2.WaitOne()
    End Sub

    Private Sub RaisePPE()
        Try
            RaiseEvent PrintPages(SavedSender, SavedE)
        Catch ex As Exception
            PPEError = ex
        End Try
        ' Signals even after an exception, so the waiting print thread always resumes.
        W1.Set()
    End Sub

End Class
