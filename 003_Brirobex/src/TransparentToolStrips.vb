' Mono's system renderer paints a tool strip whose BackColor is Transparent black and leaves its items
' undrawn; .NET shows the window through it. The forms whose Designer gives a system-rendered tool strip
' a transparent colour (Etiquetas_Artigos, FrmDownPayments, FrmReturnPayments, FrmSerials, FrmStock,
' FrmStockDetail, Pagamentos_Automaticos_ClientesNew and ..FornecedoresNew, Top10Clientes) call Fill
' after InitializeComponent; under .NET nothing changes.
Friend Module TransparentToolStrips

    ''' <summary>Gives each such tool strip of the form the colour that .NET shows through it.</summary>
    Public Sub Fill(ByVal form As Form)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        For Each strip In Strips(form)
            If strip.BackColor = Color.Transparent AndAlso strip.RenderMode = ToolStripRenderMode.System Then
                Dim under As Control = strip.Parent
                While under.BackColor = Color.Transparent AndAlso under.Parent IsNot Nothing
                    under = under.Parent
                End While
                strip.BackColor = under.BackColor
            End If
        Next
    End Sub

    Private Iterator Function Strips(ByVal parent As Control) As IEnumerable(Of ToolStrip)
        For Each c As Control In parent.Controls
            If TypeOf c Is ToolStrip Then Yield DirectCast(c, ToolStrip)
            For Each inner In Strips(c)
                Yield inner
            Next
        Next
    End Function

End Module
