' Runs the form's lifecycle. The constructor stores the record id. Load creates the data context,
' and Shown opens it, logs the start, then runs the two loading steps in order, closing the form
' if any step fails. FormClosing logs the close, and FormClosed closes the context and releases
' the cached records and lists.
Imports System.ComponentModel

Imports Brirobex.Model

Imports BrirobexComponents

Partial Public Class FrmDPProcess
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The id defaults to 0 when none is given and is stored before any loading starts in Shown.
    ''' </summary>
    Public Sub New(Optional ByVal id As Integer = 0)

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada a InitializeComponent().
        Me._id = id

    End Sub

#Region "Formulário"

    Private Sub FrmDPProcess_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The context is only created here; it is opened in Shown, after the form is visible.
        Me._modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
    End Sub

    Private Sub FrmDPProcess_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        If Not Me._modelContext.Open() Then

            MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Me.Close()

            Return

        End If

        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - INICIO")

        ' _LoadInitialData must succeed before _LoadData runs; either returning False closes the
        ' form.
        If Not Me._LoadInitialData() Then

            Me.Close()

            Return

        End If

        If Not Me._LoadData() Then

            Me.Close()

            Return

        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub FrmDPProcess_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - FECHO")
    End Sub

    Private Sub FrmDPProcess_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' This also runs after the early closes in Shown.
        Me._modelContext.Close()
        Me._modelContext = Nothing

        Me._downPaymentHeader = Nothing
        ' The null check keeps Clear from failing when the list was never set.
        If Me._downPaymentBodyList IsNot Nothing Then
            Me._downPaymentBodyList.Clear()
        End If
        Me._downPaymentBodyList = Nothing

        Me._id = 0

        Me._seller = Nothing
        Me._vatType = Nothing
        Me._taxExemption = Nothing
        Me._currency = Nothing

        Me._construction = Nothing
        Me._customer = Nothing
        Me._zone = Nothing
        Me._country = Nothing

        Me._sellers = Nothing
        Me._vatTypes = Nothing
        Me._taxExemptions = Nothing
    End Sub

#End Region

End Class
