''' <summary>
''' A Windows Forms form that declares no members of its own here.
''' </summary>
Public Class Pagamentos
    Inherits System.Windows.Forms.Form

End Class
