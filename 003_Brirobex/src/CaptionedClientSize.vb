' Mono sizes a form from its client size as if it had no caption while it has neither control box nor
' text, and keeps that size when the text later brings the caption, whose height then comes out of the
' client area (.NET keeps the client size). The forms whose Designer sets a fixed border on a form without
' control box before its text (Desbloqueia, Draw_Perfil, FrmGroupedExternalCodes,
' FrmStockDocImportManualDialog) call Keep after InitializeComponent; under .NET nothing changes.
Friend Module CaptionedClientSize

    ''' <summary>
    ''' Gives the form back the client size it was given without caption (autoscaled as it was); its controls
    ''' stay where the Designer put them, and those anchored to the bottom or right keep to it from there.
    ''' </summary>
    Public Sub Keep(ByVal form As Form)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        Dim placed = form.Controls.Cast(Of Control)().Where(Function(c) c.Dock = DockStyle.None).ToDictionary(Function(c) c, Function(c) c.Bounds)
        Using bare As New Form With {.ControlBox = False, .FormBorderStyle = form.FormBorderStyle}
            bare.ClientSize = New Size(100, 100)
            form.ClientSize = form.Size - (bare.Size - bare.ClientSize)
        End Using
        For Each c In placed.Keys
            c.Bounds = placed(c)
        Next
    End Sub

End Module
