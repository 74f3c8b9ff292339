' Polls a hardware input value and, when it matches a configured pedal setting, waits until the
' value changes before clicking the previous or next button.
Imports System.Data.SqlClient
Imports ADODB
Imports ADODB.ConnectionStringBuilder
Imports Brirobex.LicenseManager


Partial Public Class fmOptiview
    Inherits System.Windows.Forms.Form

    Private Function LerPortaLPT()

        Dim dado As String
        dado = InpOut32_Declarations.Inp(889)

        If dado = My.Settings.Opti_Pedal_Left.ToString Then
            ' Spins until the reading changes, so holding the pedal produces one click on release.
            While dado = My.Settings.Opti_Pedal_Left.ToString

                dado = InpOut32_Declarations.Inp(889)
            End While

            Me.btnPrevious.PerformClick()
        ElseIf dado = My.Settings.Opti_Pedal_Right.ToString Then

            While dado = My.Settings.Opti_Pedal_Right.ToString
                dado = InpOut32_Declarations.Inp(889)
            End While


            Me.btnNext.PerformClick()
        End If
        ' Returns 0 whatever was read.
        Return 0

    End Function

End Class
