<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTraceDocumentosV2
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTraceDocumentosV2))
        Me.TlvTracking = New WinControls.ListView.TreeListView()
        Me.ContainerColumnHeader1 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader2 = New WinControls.ListView.ContainerColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlTracking = New System.Windows.Forms.Panel()
        Me.PnlTracking.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlvTracking
        '
        Me.TlvTracking.BorderStyle = WinControls.ListView.Enums.BorderStyleType.FixedSingle
        Me.TlvTracking.Columns.AddRange(New WinControls.ListView.ContainerColumnHeader() {Me.ContainerColumnHeader1, Me.ContainerColumnHeader2})
        Me.TlvTracking.DefaultImageIndex = -1
        Me.TlvTracking.DefaultSelectedImageIndex = -1
        Me.TlvTracking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlvTracking.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlvTracking.ImageList = Me.ImageList1
        Me.TlvTracking.Location = New System.Drawing.Point(0, 0)
        Me.TlvTracking.MultiSelect = True
        Me.TlvTracking.Name = "TlvTracking"
        Me.TlvTracking.RowSelectColor = System.Drawing.Color.Gold
        Me.TlvTracking.Size = New System.Drawing.Size(960, 537)
        Me.TlvTracking.TabIndex = 112
        Me.TlvTracking.TrackHistory = True
        '
        'ContainerColumnHeader1
        '
        Me.ContainerColumnHeader1.AllowResize = False
        Me.ContainerColumnHeader1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader1.Text = ""
        Me.ContainerColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ContainerColumnHeader1.Width = 940
        '
        'ContainerColumnHeader2
        '
        Me.ContainerColumnHeader2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainerColumnHeader2.Text = "Quantity"
        Me.ContainerColumnHeader2.Width = 10
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Dc1.png")
        Me.ImageList1.Images.SetKeyName(1, "Dc2.png")
        Me.ImageList1.Images.SetKeyName(2, "Dc3.png")
        Me.ImageList1.Images.SetKeyName(3, "Dc4.png")
        Me.ImageList1.Images.SetKeyName(4, "Dc5.png")
        Me.ImageList1.Images.SetKeyName(5, "Dc6.png")
        Me.ImageList1.Images.SetKeyName(6, "Dc7.png")
        Me.ImageList1.Images.SetKeyName(7, "Dc8.png")
        Me.ImageList1.Images.SetKeyName(8, "clock.png")
        Me.ImageList1.Images.SetKeyName(9, "clock_canceled.png")
        Me.ImageList1.Images.SetKeyName(10, "clock_deleted.png")
        Me.ImageList1.Images.SetKeyName(11, "save.png")
        Me.ImageList1.Images.SetKeyName(12, "cancel.png")
        Me.ImageList1.Images.SetKeyName(13, "delete.png")
        Me.ImageList1.Images.SetKeyName(14, "amarelo.png")
        Me.ImageList1.Images.SetKeyName(15, "cinzento.png")
        Me.ImageList1.Images.SetKeyName(16, "verde.png")
        Me.ImageList1.Images.SetKeyName(17, "vermelho.png")
        '
        'PnlTracking
        '
        Me.PnlTracking.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlTracking.Controls.Add(Me.TlvTracking)
        Me.PnlTracking.Location = New System.Drawing.Point(12, 12)
        Me.PnlTracking.Name = "PnlTracking"
        Me.PnlTracking.Size = New System.Drawing.Size(960, 537)
        Me.PnlTracking.TabIndex = 113
        '
        'FrmTraceDocumentosV2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.PnlTracking)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTraceDocumentosV2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rastreio de Documentos V2"
        Me.PnlTracking.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlvTracking As WinControls.ListView.TreeListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PnlTracking As System.Windows.Forms.Panel
    Friend WithEvents ContainerColumnHeader1 As WinControls.ListView.ContainerColumnHeader
    Friend WithEvents ContainerColumnHeader2 As WinControls.ListView.ContainerColumnHeader
End Class
