<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox1))
        Me.LabelProductName = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.LabelCopyright = New System.Windows.Forms.Label
        Me.LabelCompanyName = New System.Windows.Forms.Label
        Me.TextBoxDescription = New System.Windows.Forms.TextBox
        Me.OKButton = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblLoginClocks = New System.Windows.Forms.Label
        Me.LblLoginClockLocal = New System.Windows.Forms.Label
        Me.LblLoginClockServer = New System.Windows.Forms.Label
        Me.LblLoginClockInternet = New System.Windows.Forms.Label
        Me.TxtLoginClockServer = New System.Windows.Forms.TextBox
        Me.TxtLoginClockLocal = New System.Windows.Forms.TextBox
        Me.TxtLoginClockInternet = New System.Windows.Forms.TextBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelProductName
        '
        resources.ApplyResources(Me.LabelProductName, "LabelProductName")
        Me.LabelProductName.BackColor = System.Drawing.Color.Transparent
        Me.LabelProductName.Name = "LabelProductName"
        '
        'LabelVersion
        '
        resources.ApplyResources(Me.LabelVersion, "LabelVersion")
        Me.LabelVersion.BackColor = System.Drawing.Color.Transparent
        Me.LabelVersion.Name = "LabelVersion"
        '
        'LabelCopyright
        '
        resources.ApplyResources(Me.LabelCopyright, "LabelCopyright")
        Me.LabelCopyright.BackColor = System.Drawing.Color.Transparent
        Me.LabelCopyright.Name = "LabelCopyright"
        '
        'LabelCompanyName
        '
        resources.ApplyResources(Me.LabelCompanyName, "LabelCompanyName")
        Me.LabelCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LabelCompanyName.Name = "LabelCompanyName"
        '
        'TextBoxDescription
        '
        resources.ApplyResources(Me.TextBoxDescription, "TextBoxDescription")
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.ReadOnly = True
        Me.TextBoxDescription.TabStop = False
        '
        'OKButton
        '
        resources.ApplyResources(Me.OKButton, "OKButton")
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.Name = "OKButton"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.logo4
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Name = "Label1"
        '
        'LblLoginClocks
        '
        resources.ApplyResources(Me.LblLoginClocks, "LblLoginClocks")
        Me.LblLoginClocks.Name = "LblLoginClocks"
        '
        'LblLoginClockLocal
        '
        resources.ApplyResources(Me.LblLoginClockLocal, "LblLoginClockLocal")
        Me.LblLoginClockLocal.Name = "LblLoginClockLocal"
        '
        'LblLoginClockServer
        '
        resources.ApplyResources(Me.LblLoginClockServer, "LblLoginClockServer")
        Me.LblLoginClockServer.Name = "LblLoginClockServer"
        '
        'LblLoginClockInternet
        '
        resources.ApplyResources(Me.LblLoginClockInternet, "LblLoginClockInternet")
        Me.LblLoginClockInternet.Name = "LblLoginClockInternet"
        '
        'TxtLoginClockServer
        '
        resources.ApplyResources(Me.TxtLoginClockServer, "TxtLoginClockServer")
        Me.TxtLoginClockServer.Name = "TxtLoginClockServer"
        Me.TxtLoginClockServer.ReadOnly = True
        '
        'TxtLoginClockLocal
        '
        resources.ApplyResources(Me.TxtLoginClockLocal, "TxtLoginClockLocal")
        Me.TxtLoginClockLocal.Name = "TxtLoginClockLocal"
        Me.TxtLoginClockLocal.ReadOnly = True
        '
        'TxtLoginClockInternet
        '
        resources.ApplyResources(Me.TxtLoginClockInternet, "TxtLoginClockInternet")
        Me.TxtLoginClockInternet.Name = "TxtLoginClockInternet"
        Me.TxtLoginClockInternet.ReadOnly = True
        '
        'AboutBox1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TxtLoginClockInternet)
        Me.Controls.Add(Me.TxtLoginClockLocal)
        Me.Controls.Add(Me.TxtLoginClockServer)
        Me.Controls.Add(Me.LblLoginClockInternet)
        Me.Controls.Add(Me.LblLoginClockServer)
        Me.Controls.Add(Me.LblLoginClockLocal)
        Me.Controls.Add(Me.LblLoginClocks)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LabelProductName)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelCopyright)
        Me.Controls.Add(Me.LabelCompanyName)
        Me.Controls.Add(Me.TextBoxDescription)
        Me.Controls.Add(Me.OKButton)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.ShowInTaskbar = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblLoginClocks As System.Windows.Forms.Label
    Friend WithEvents LblLoginClockLocal As System.Windows.Forms.Label
    Friend WithEvents LblLoginClockServer As System.Windows.Forms.Label
    Friend WithEvents LblLoginClockInternet As System.Windows.Forms.Label
    Friend WithEvents TxtLoginClockServer As System.Windows.Forms.TextBox
    Friend WithEvents TxtLoginClockLocal As System.Windows.Forms.TextBox
    Friend WithEvents TxtLoginClockInternet As System.Windows.Forms.TextBox

End Class
