' The program's own message box. The files call it as BrirobexComponents.MessageBox,
' Global.BrirobexComponents.MessageBox and Brirobex.BrirobexComponents.MessageBox (and as plain
' MessageBox where a file imports BrirobexComponents), with the System.Windows.Forms.MessageBox
' signatures. The box itself is the Windows Forms one.

Namespace Global.BrirobexComponents

    ''' <summary>
    ''' Shows a message box and returns the button the user chose.
    ''' </summary>
    Public Class MessageBox

        Protected Sub New()
        End Sub

        Public Shared Function Show(ByVal text As String) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function

    End Class

End Namespace

Namespace BrirobexComponents

    ''' <summary>
    ''' The same message box reached from inside the root namespace (Brirobex.BrirobexComponents).
    ''' </summary>
    Public Class MessageBox
        Inherits Global.BrirobexComponents.MessageBox
    End Class

End Namespace
