<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPelvaLix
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPelvaLix))
        Me.lblNewVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PgbCurrentFiles = New System.Windows.Forms.ProgressBar()
        Me.RtfChanges = New System.Windows.Forms.RichTextBox()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblBuild = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StaVersion = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TxtOperation = New System.Windows.Forms.TextBox()
        Me.TmrCancel = New System.Windows.Forms.Timer(Me.components)
        Me.LblBuid = New System.Windows.Forms.Label()
        Me.StaVersion.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNewVersion
        '
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Size = New System.Drawing.Size(10, 17)
        Me.lblNewVersion.Text = " "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(89, 17)
        Me.ToolStripStatusLabel2.Text = "Versão Online :"
        '
        'PgbCurrentFiles
        '
        Me.PgbCurrentFiles.Location = New System.Drawing.Point(12, 360)
        Me.PgbCurrentFiles.Name = "PgbCurrentFiles"
        Me.PgbCurrentFiles.Size = New System.Drawing.Size(492, 30)
        Me.PgbCurrentFiles.TabIndex = 18
        '
        'RtfChanges
        '
        Me.RtfChanges.Location = New System.Drawing.Point(12, 47)
        Me.RtfChanges.Name = "RtfChanges"
        Me.RtfChanges.ReadOnly = True
        Me.RtfChanges.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RtfChanges.Size = New System.Drawing.Size(600, 307)
        Me.RtfChanges.TabIndex = 17
        Me.RtfChanges.Text = ""
        '
        'BtnCancel
        '
        Me.BtnCancel.Enabled = False
        Me.BtnCancel.Location = New System.Drawing.Point(510, 360)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(102, 30)
        Me.BtnCancel.TabIndex = 16
        Me.BtnCancel.Text = "Cancelar"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(265, 17)
        Me.ToolStripStatusLabel3.Spring = True
        Me.ToolStripStatusLabel3.Text = "                        "
        '
        'lblBuild
        '
        Me.lblBuild.Name = "lblBuild"
        Me.lblBuild.Size = New System.Drawing.Size(126, 17)
        Me.lblBuild.Text = "build: 08.09.2016-18.00"
        '
        'StaVersion
        '
        Me.StaVersion.BackColor = System.Drawing.SystemColors.Control
        Me.StaVersion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblBuild, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel2, Me.lblNewVersion})
        Me.StaVersion.Location = New System.Drawing.Point(0, 419)
        Me.StaVersion.Name = "StaVersion"
        Me.StaVersion.Size = New System.Drawing.Size(624, 22)
        Me.StaVersion.TabIndex = 15
        Me.StaVersion.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(88, 17)
        Me.ToolStripStatusLabel1.Text = "Versão Actual :"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("AvantGarde Md BT", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(12, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(600, 22)
        Me.LblTitle.TabIndex = 14
        Me.LblTitle.Text = "PELVALIX"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtOperation
        '
        Me.TxtOperation.Location = New System.Drawing.Point(12, 396)
        Me.TxtOperation.Name = "TxtOperation"
        Me.TxtOperation.ReadOnly = True
        Me.TxtOperation.Size = New System.Drawing.Size(600, 20)
        Me.TxtOperation.TabIndex = 19
        '
        'TmrCancel
        '
        Me.TmrCancel.Interval = 1000
        '
        'LblBuid
        '
        Me.LblBuid.AutoSize = True
        Me.LblBuid.Location = New System.Drawing.Point(13, 31)
        Me.LblBuid.Name = "LblBuid"
        Me.LblBuid.Size = New System.Drawing.Size(110, 13)
        Me.LblBuid.TabIndex = 20
        Me.LblBuid.Text = "build: 20221219.1130"
        '
        'FrmPelvaLix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.NewGreen
        Me.ClientSize = New System.Drawing.Size(624, 441)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblBuid)
        Me.Controls.Add(Me.TxtOperation)
        Me.Controls.Add(Me.PgbCurrentFiles)
        Me.Controls.Add(Me.RtfChanges)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.StaVersion)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPelvaLix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PelvaLix"
        Me.StaVersion.ResumeLayout(False)
        Me.StaVersion.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNewVersion As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents PgbCurrentFiles As ProgressBar
    Friend WithEvents RtfChanges As RichTextBox
    Friend WithEvents BtnCancel As Button
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblBuild As ToolStripStatusLabel
    Friend WithEvents StaVersion As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents LblTitle As Label
    Friend WithEvents TxtOperation As TextBox
    Friend WithEvents TmrCancel As Timer
    Friend WithEvents LblBuid As Label
End Class
