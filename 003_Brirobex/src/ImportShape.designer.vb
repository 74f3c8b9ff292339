<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportShape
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
        Me.BtnFile = New System.Windows.Forms.Button()
        Me.GrpFile = New System.Windows.Forms.GroupBox()
        Me.TxtFile = New System.Windows.Forms.TextBox()
        Me.GrpShape = New System.Windows.Forms.GroupBox()
        Me.GrpMargins = New System.Windows.Forms.GroupBox()
        Me.NumMarginY2 = New System.Windows.Forms.NumericUpDown()
        Me.NumMarginX1 = New System.Windows.Forms.NumericUpDown()
        Me.GrpInformation = New System.Windows.Forms.GroupBox()
        Me.ChkMoveToOrigin = New System.Windows.Forms.CheckBox()
        Me.TxtBoxWidth = New System.Windows.Forms.TextBox()
        Me.TxtBoxHeight = New System.Windows.Forms.TextBox()
        Me.TxtScale = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumMarginY1 = New System.Windows.Forms.NumericUpDown()
        Me.NumMarginX2 = New System.Windows.Forms.NumericUpDown()
        Me.CmbFileType = New System.Windows.Forms.ComboBox()
        Me.BrirobexDXFCanvas = New BrirobexDXF.BrirobexDXFCanvas()
        Me.GrpFile.SuspendLayout()
        Me.GrpShape.SuspendLayout()
        Me.GrpMargins.SuspendLayout()
        CType(Me.NumMarginY2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMarginX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInformation.SuspendLayout()
        CType(Me.NumMarginY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMarginX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnFile
        '
        Me.BtnFile.Location = New System.Drawing.Point(718, 17)
        Me.BtnFile.Name = "BtnFile"
        Me.BtnFile.Size = New System.Drawing.Size(30, 23)
        Me.BtnFile.TabIndex = 6
        Me.BtnFile.Text = "..."
        Me.BtnFile.UseVisualStyleBackColor = True
        '
        'GrpFile
        '
        Me.GrpFile.Controls.Add(Me.CmbFileType)
        Me.GrpFile.Controls.Add(Me.TxtFile)
        Me.GrpFile.Controls.Add(Me.BtnFile)
        Me.GrpFile.Location = New System.Drawing.Point(12, 12)
        Me.GrpFile.Name = "GrpFile"
        Me.GrpFile.Size = New System.Drawing.Size(810, 50)
        Me.GrpFile.TabIndex = 7
        Me.GrpFile.TabStop = False
        Me.GrpFile.Text = "Ficheiro"
        '
        'TxtFile
        '
        Me.TxtFile.Location = New System.Drawing.Point(6, 19)
        Me.TxtFile.Name = "TxtFile"
        Me.TxtFile.ReadOnly = True
        Me.TxtFile.Size = New System.Drawing.Size(706, 20)
        Me.TxtFile.TabIndex = 6
        '
        'GrpShape
        '
        Me.GrpShape.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpShape.Controls.Add(Me.BrirobexDXFCanvas)
        Me.GrpShape.Location = New System.Drawing.Point(12, 171)
        Me.GrpShape.Name = "GrpShape"
        Me.GrpShape.Size = New System.Drawing.Size(810, 475)
        Me.GrpShape.TabIndex = 8
        Me.GrpShape.TabStop = False
        Me.GrpShape.Text = "Forma"
        '
        'GrpMargins
        '
        Me.GrpMargins.Controls.Add(Me.NumMarginX2)
        Me.GrpMargins.Controls.Add(Me.NumMarginY1)
        Me.GrpMargins.Controls.Add(Me.ChkMoveToOrigin)
        Me.GrpMargins.Controls.Add(Me.NumMarginX1)
        Me.GrpMargins.Controls.Add(Me.NumMarginY2)
        Me.GrpMargins.Location = New System.Drawing.Point(12, 68)
        Me.GrpMargins.Name = "GrpMargins"
        Me.GrpMargins.Size = New System.Drawing.Size(144, 97)
        Me.GrpMargins.TabIndex = 9
        Me.GrpMargins.TabStop = False
        Me.GrpMargins.Text = "Enquadramento"
        '
        'NumMarginY2
        '
        Me.NumMarginY2.Location = New System.Drawing.Point(52, 19)
        Me.NumMarginY2.Name = "NumMarginY2"
        Me.NumMarginY2.Size = New System.Drawing.Size(40, 20)
        Me.NumMarginY2.TabIndex = 2
        '
        'NumMarginX1
        '
        Me.NumMarginX1.Location = New System.Drawing.Point(6, 45)
        Me.NumMarginX1.Name = "NumMarginX1"
        Me.NumMarginX1.Size = New System.Drawing.Size(40, 20)
        Me.NumMarginX1.TabIndex = 3
        '
        'GrpInformation
        '
        Me.GrpInformation.Controls.Add(Me.Label4)
        Me.GrpInformation.Controls.Add(Me.TxtName)
        Me.GrpInformation.Controls.Add(Me.Label3)
        Me.GrpInformation.Controls.Add(Me.Label2)
        Me.GrpInformation.Controls.Add(Me.Label1)
        Me.GrpInformation.Controls.Add(Me.TxtScale)
        Me.GrpInformation.Controls.Add(Me.TxtBoxHeight)
        Me.GrpInformation.Controls.Add(Me.TxtBoxWidth)
        Me.GrpInformation.Location = New System.Drawing.Point(162, 68)
        Me.GrpInformation.Name = "GrpInformation"
        Me.GrpInformation.Size = New System.Drawing.Size(660, 97)
        Me.GrpInformation.TabIndex = 10
        Me.GrpInformation.TabStop = False
        Me.GrpInformation.Text = "Informação"
        '
        'ChkMoveToOrigin
        '
        Me.ChkMoveToOrigin.AutoSize = True
        Me.ChkMoveToOrigin.Location = New System.Drawing.Point(64, 48)
        Me.ChkMoveToOrigin.Name = "ChkMoveToOrigin"
        Me.ChkMoveToOrigin.Size = New System.Drawing.Size(15, 14)
        Me.ChkMoveToOrigin.TabIndex = 12
        Me.ChkMoveToOrigin.UseVisualStyleBackColor = True
        '
        'TxtBoxWidth
        '
        Me.TxtBoxWidth.Location = New System.Drawing.Point(442, 70)
        Me.TxtBoxWidth.Name = "TxtBoxWidth"
        Me.TxtBoxWidth.ReadOnly = True
        Me.TxtBoxWidth.Size = New System.Drawing.Size(75, 20)
        Me.TxtBoxWidth.TabIndex = 0
        '
        'TxtBoxHeight
        '
        Me.TxtBoxHeight.Location = New System.Drawing.Point(523, 70)
        Me.TxtBoxHeight.Name = "TxtBoxHeight"
        Me.TxtBoxHeight.ReadOnly = True
        Me.TxtBoxHeight.Size = New System.Drawing.Size(75, 20)
        Me.TxtBoxHeight.TabIndex = 1
        '
        'TxtScale
        '
        Me.TxtScale.Location = New System.Drawing.Point(604, 70)
        Me.TxtScale.Name = "TxtScale"
        Me.TxtScale.ReadOnly = True
        Me.TxtScale.Size = New System.Drawing.Size(50, 20)
        Me.TxtScale.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(439, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Largura"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(520, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Altura"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(601, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Escala"
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(6, 70)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(430, 20)
        Me.TxtName.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Nome"
        '
        'NumMarginY1
        '
        Me.NumMarginY1.Location = New System.Drawing.Point(52, 71)
        Me.NumMarginY1.Name = "NumMarginY1"
        Me.NumMarginY1.Size = New System.Drawing.Size(40, 20)
        Me.NumMarginY1.TabIndex = 14
        '
        'NumMarginX2
        '
        Me.NumMarginX2.Location = New System.Drawing.Point(98, 45)
        Me.NumMarginX2.Name = "NumMarginX2"
        Me.NumMarginX2.Size = New System.Drawing.Size(40, 20)
        Me.NumMarginX2.TabIndex = 16
        '
        'CmbFileType
        '
        Me.CmbFileType.Enabled = False
        Me.CmbFileType.FormattingEnabled = True
        Me.CmbFileType.Items.AddRange(New Object() {"DXF"})
        Me.CmbFileType.Location = New System.Drawing.Point(754, 18)
        Me.CmbFileType.Name = "CmbFileType"
        Me.CmbFileType.Size = New System.Drawing.Size(50, 21)
        Me.CmbFileType.TabIndex = 9
        Me.CmbFileType.Text = "DXF"
        '
        'BrirobexDXFCanvas
        '
        Me.BrirobexDXFCanvas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BrirobexDXFCanvas.Location = New System.Drawing.Point(3, 16)
        Me.BrirobexDXFCanvas.MinimumSize = New System.Drawing.Size(5, 5)
        Me.BrirobexDXFCanvas.Name = "BrirobexDXFCanvas"
        Me.BrirobexDXFCanvas.Size = New System.Drawing.Size(804, 456)
        Me.BrirobexDXFCanvas.TabIndex = 0
        '
        'ImportShape
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 648)
        Me.Controls.Add(Me.GrpInformation)
        Me.Controls.Add(Me.GrpMargins)
        Me.Controls.Add(Me.GrpShape)
        Me.Controls.Add(Me.GrpFile)
        Me.Name = "ImportShape"
        Me.Text = "Importar Forma"
        Me.GrpFile.ResumeLayout(False)
        Me.GrpFile.PerformLayout()
        Me.GrpShape.ResumeLayout(False)
        Me.GrpMargins.ResumeLayout(False)
        Me.GrpMargins.PerformLayout()
        CType(Me.NumMarginY2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMarginX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInformation.ResumeLayout(False)
        Me.GrpInformation.PerformLayout()
        CType(Me.NumMarginY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMarginX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnFile As System.Windows.Forms.Button
    Friend WithEvents GrpFile As System.Windows.Forms.GroupBox
    Friend WithEvents TxtFile As System.Windows.Forms.TextBox
    Friend WithEvents GrpShape As System.Windows.Forms.GroupBox
    Friend WithEvents CmbFileType As System.Windows.Forms.ComboBox
    Friend WithEvents BrirobexDXFCanvas As BrirobexDXF.BrirobexDXFCanvas
    Friend WithEvents GrpMargins As System.Windows.Forms.GroupBox
    Friend WithEvents NumMarginX2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMarginY1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkMoveToOrigin As System.Windows.Forms.CheckBox
    Friend WithEvents NumMarginX1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMarginY2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GrpInformation As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtScale As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxHeight As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxWidth As System.Windows.Forms.TextBox
End Class
