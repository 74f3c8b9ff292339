''' <summary>
''' Asks the user for a code and reports through DialogResult whether it matches the code expected
''' for the option given to the constructor. The constructor stores the option code and label text,
''' Load resolves the expected code, and Button2 checks the typed text, giving OK on a match or
''' Cancel after a warning. Button3 cancels, and every close is logged with the user and time.
''' </summary>
Public Class OptionPWD
    Dim i As Integer = 0
    Dim _baseform As Documentos
    Dim CodigoOption As String
    Dim Texto As String
    Dim PassCodigo As String
    Public Property BaseForm() As Documentos
        Get
            Return _baseform
        End Get
        Set(ByVal value As Documentos)
            _baseform = value
        End Set
    End Property
    Public Sub New(ByVal Codigo_Option As String, ByVal lblTexto As String)
        CodigoOption = Codigo_Option
        Texto = lblTexto
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub OptionPWD_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, whatever the result, so each dialog leaves one "FECHAR" log line.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub OptionPWD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        WindowState = FormWindowState.Normal
        Principal.Refresh()
        LabelTexto.Text = Texto
        ' The "_ADMIN_" option uses a fixed code, while any other option gets its stored code from
        ' GetOptionPWD.
        If CodigoOption = "_ADMIN_" Then
            PassCodigo = "<ADMIN_PASSWORD>"
        Else
            PassCodigo = GetOptionPWD(CodigoOption)
        End If
        i = 0
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Character 13 is Enter, which submits the code as if Button2 were clicked.
        If e.KeyChar = Convert.ToChar(13) Then
            Button2.PerformClick()
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Admin input is compared exactly as typed, while other options compare SimpleCrypt of the
        ' input with the stored value.
        If CodigoOption = "_ADMIN_" AndAlso TextBox1.Text = PassCodigo Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Exit Sub
        End If
        If SimpleCrypt(TextBox1.Text) = PassCodigo Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Exit Sub
        End If

        BrirobexComponents.MessageBox.Show("Código Inválido!" & vbCrLf & "Não tem permissões para realizar esta operação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
