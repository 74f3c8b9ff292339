' Declares the form's dimension fields, all starting at zero, plus its disposal and a constructor
' that assigns a non-empty TMolde to Tipo_Molde before the designer builds the controls.
Imports DevComponents.DotNetBar.SuperGrid
Imports FensaRia
Imports DevComponents.DotNetBar
Imports Brirobex.Tools
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer

    Dim MrgTop As Double = 0
    Dim MrgBot As Double = 0
    Dim MrgEsq As Double = 0
    Dim MrgDir As Double = 0
    Dim Diametro As Double = 0
    Dim Raio As Double = 0
    Dim Altura As Double = 0
    Dim AltEsq As Double = 0
    Dim AltDir As Double = 0
    Dim Base As Double = 0
    Dim AnguloEnt As Double = 0
    Dim AnguloSai As Double = 0
    Dim Flecha As Double = 0

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if disposing the component list
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public Sub New(Optional TMolde As String = "")
        ' An empty string, the default, leaves Tipo_Molde at whatever value it already holds.
        If TMolde <> "" Then
            Tipo_Molde = TMolde
        End If
        ' This call is required by the designer.
        InitializeComponent()
        ' Called after InitializeComponent, so the form passed to Track already has its controls
        ' created.
        BoundControls.Track(Me)

    End Sub

End Class
