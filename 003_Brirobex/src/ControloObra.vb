''' <summary>
''' Form that holds a work code given at construction, shows it in a message box on load, and logs
''' the user, date, time and form title on closing.
''' </summary>
Public Class ControloObra

  Dim CodigoObra As String
  Public Sub New(Optional ByVal CodObra As String = "")

    ' Stored before loading, so the Load handler shows it; an empty string is shown when no code
    ' is passed.
    CodigoObra = CodObra
    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub
  Private Sub ControloObra_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
    Principal.Refresh()
  End Sub

  Private Sub ControloObra_Load(sender As Object, e As EventArgs) Handles Me.Load
    Principal.Refresh()
    BrirobexComponents.MessageBox.Show("Código Manual da Obra (Campo CodManual) : " & CodigoObra)
  End Sub
End Class
