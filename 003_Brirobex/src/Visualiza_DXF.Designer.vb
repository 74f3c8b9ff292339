<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Visualiza_DXF
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BrirobexDXFCanvas = New BrirobexDXF.BrirobexDXFCanvas()
        Me.SuspendLayout()
        '
        'BrirobexDXFCanvas
        '
        Me.BrirobexDXFCanvas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BrirobexDXFCanvas.Location = New System.Drawing.Point(0, 0)
        Me.BrirobexDXFCanvas.MinimumSize = New System.Drawing.Size(5, 5)
        Me.BrirobexDXFCanvas.Name = "BrirobexDXFCanvas"
        Me.BrirobexDXFCanvas.Size = New System.Drawing.Size(366, 367)
        Me.BrirobexDXFCanvas.TabIndex = 1
        '
        'Visualiza_DXF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 367)
        Me.Controls.Add(Me.BrirobexDXFCanvas)
        Me.Name = "Visualiza_DXF"
        Me.Text = "Visualiza DXF"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BrirobexDXFCanvas As BrirobexDXF.BrirobexDXFCanvas
End Class
