' Declares the designer-managed part of a production-control form: component disposal, a print
' split button with general and detail items, and a zone filter string.
Imports WinControls.ListView

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Controlo_Producao
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is still disposed even when disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents allows Handles clauses to wire these print controls.
    ''' </summary>
    Friend WithEvents BtnPrint As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents BtnPrintGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnPrintDetail As System.Windows.Forms.ToolStripMenuItem

    Private Filtro_Zona As String
End Class
