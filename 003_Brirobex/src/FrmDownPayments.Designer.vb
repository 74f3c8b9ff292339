<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDownPayments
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
        Me.TstDownPayments = New System.Windows.Forms.ToolStrip()
        Me.BtnToolbarNew = New System.Windows.Forms.ToolStripButton()
        Me.BtnToolbarRefresh = New System.Windows.Forms.ToolStripButton()
        Me.BtnToolbarCancel = New System.Windows.Forms.ToolStripButton()
        Me.StaDownPayments = New System.Windows.Forms.StatusStrip()
        Me.LblDownPaymentsReturnCode = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MnuDownPayments = New System.Windows.Forms.MenuStrip()
        Me.LblDownPaymentsFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtDownPaymentsFilter = New System.Windows.Forms.ToolStripTextBox()
        Me.CmbDownPaymentsYearFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.CmbDownPaymentsStatusFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.TrvDownPayments = New System.Windows.Forms.TreeView()
        Me.CtxDownPaymentProcess = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TsmiDownPaymentsDetailProcess = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiDownPaymentsCreateDownPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.TstDownPayments.SuspendLayout()
        Me.StaDownPayments.SuspendLayout()
        Me.MnuDownPayments.SuspendLayout()
        Me.CtxDownPaymentProcess.SuspendLayout()
        Me.SuspendLayout()
        '
        'TstDownPayments
        '
        Me.TstDownPayments.AllowMerge = False
        Me.TstDownPayments.BackColor = System.Drawing.Color.Transparent
        Me.TstDownPayments.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TstDownPayments.Dock = System.Windows.Forms.DockStyle.Left
        Me.TstDownPayments.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TstDownPayments.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TstDownPayments.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TstDownPayments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnToolbarNew, Me.BtnToolbarRefresh, Me.BtnToolbarCancel})
        Me.TstDownPayments.Location = New System.Drawing.Point(0, 0)
        Me.TstDownPayments.Name = "TstDownPayments"
        Me.TstDownPayments.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TstDownPayments.Size = New System.Drawing.Size(37, 561)
        Me.TstDownPayments.TabIndex = 14
        Me.TstDownPayments.Text = "ToolStrip1"
        '
        'BtnToolbarNew
        '
        Me.BtnToolbarNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarNew.Image = My.Resources.Resources.add
        Me.BtnToolbarNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnToolbarNew.Name = "BtnToolbarNew"
        Me.BtnToolbarNew.Size = New System.Drawing.Size(34, 36)
        Me.BtnToolbarNew.Text = "Novo Processo"
        '
        'BtnToolbarRefresh
        '
        Me.BtnToolbarRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarRefresh.Image = My.Resources.Resources.reload
        Me.BtnToolbarRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnToolbarRefresh.Name = "BtnToolbarRefresh"
        Me.BtnToolbarRefresh.Size = New System.Drawing.Size(34, 36)
        Me.BtnToolbarRefresh.Text = "Atualizar"
        '
        'BtnToolbarCancel
        '
        Me.BtnToolbarCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarCancel.Image = My.Resources.Resources.cancel
        Me.BtnToolbarCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnToolbarCancel.Name = "BtnToolbarCancel"
        Me.BtnToolbarCancel.Size = New System.Drawing.Size(34, 36)
        Me.BtnToolbarCancel.Text = "Cancelar"
        '
        'StaDownPayments
        '
        Me.StaDownPayments.Dock = System.Windows.Forms.DockStyle.Top
        Me.StaDownPayments.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StaDownPayments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblDownPaymentsReturnCode})
        Me.StaDownPayments.Location = New System.Drawing.Point(37, 0)
        Me.StaDownPayments.Name = "StaDownPayments"
        Me.StaDownPayments.Size = New System.Drawing.Size(1292, 22)
        Me.StaDownPayments.TabIndex = 16
        Me.StaDownPayments.Text = "StatusStrip1"
        '
        'LblDownPaymentsReturnCode
        '
        Me.LblDownPaymentsReturnCode.Name = "LblDownPaymentsReturnCode"
        Me.LblDownPaymentsReturnCode.Size = New System.Drawing.Size(1027, 17)
        Me.LblDownPaymentsReturnCode.Text = "              #  Entidade                                            Início                  Fim          FTA         NCA          FT          NC         PGC       T  A  "
        '
        'MnuDownPayments
        '
        Me.MnuDownPayments.AllowMerge = False
        Me.MnuDownPayments.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MnuDownPayments.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuDownPayments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblDownPaymentsFind, Me.TxtDownPaymentsFilter, Me.CmbDownPaymentsYearFilter, Me.CmbDownPaymentsStatusFilter})
        Me.MnuDownPayments.Location = New System.Drawing.Point(37, 534)
        Me.MnuDownPayments.Name = "MnuDownPayments"
        Me.MnuDownPayments.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MnuDownPayments.Size = New System.Drawing.Size(1292, 27)
        Me.MnuDownPayments.TabIndex = 17
        Me.MnuDownPayments.Text = "MenuStrip2"
        '
        'LblDownPaymentsFind
        '
        Me.LblDownPaymentsFind.Image = My.Resources.Resources.find1
        Me.LblDownPaymentsFind.Name = "LblDownPaymentsFind"
        Me.LblDownPaymentsFind.Size = New System.Drawing.Size(91, 23)
        Me.LblDownPaymentsFind.Text = "&Pesquisa"
        '
        'TxtDownPaymentsFilter
        '
        Me.TxtDownPaymentsFilter.BackColor = System.Drawing.Color.Beige
        Me.TxtDownPaymentsFilter.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDownPaymentsFilter.MaxLength = 100
        Me.TxtDownPaymentsFilter.Name = "TxtDownPaymentsFilter"
        Me.TxtDownPaymentsFilter.Size = New System.Drawing.Size(605, 23)
        '
        'CmbDownPaymentsYearFilter
        '
        Me.CmbDownPaymentsYearFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDownPaymentsYearFilter.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDownPaymentsYearFilter.Name = "CmbDownPaymentsYearFilter"
        Me.CmbDownPaymentsYearFilter.Size = New System.Drawing.Size(100, 23)
        '
        'CmbDownPaymentsStatusFilter
        '
        Me.CmbDownPaymentsStatusFilter.Name = "CmbDownPaymentsStatusFilter"
        Me.CmbDownPaymentsStatusFilter.Size = New System.Drawing.Size(121, 23)
        '
        'TrvDownPayments
        '
        Me.TrvDownPayments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrvDownPayments.Font = New System.Drawing.Font("Consolas", 8.25!)
        Me.TrvDownPayments.Location = New System.Drawing.Point(40, 25)
        Me.TrvDownPayments.Name = "TrvDownPayments"
        Me.TrvDownPayments.Size = New System.Drawing.Size(1008, 506)
        Me.TrvDownPayments.TabIndex = 18
        '
        'CtxDownPaymentProcess
        '
        Me.CtxDownPaymentProcess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiDownPaymentsDetailProcess, Me.TsmiDownPaymentsCreateDownPayment})
        Me.CtxDownPaymentProcess.Name = "CtxReturnPaymentsReturn"
        Me.CtxDownPaymentProcess.Size = New System.Drawing.Size(231, 48)
        '
        'TsmiDownPaymentsDetailProcess
        '
        Me.TsmiDownPaymentsDetailProcess.Name = "TsmiDownPaymentsDetailProcess"
        Me.TsmiDownPaymentsDetailProcess.Size = New System.Drawing.Size(230, 22)
        Me.TsmiDownPaymentsDetailProcess.Text = "Detalhe de Processo"
        '
        'TsmiDownPaymentsCreateDownPayment
        '
        Me.TsmiDownPaymentsCreateDownPayment.Name = "TsmiDownPaymentsCreateDownPayment"
        Me.TsmiDownPaymentsCreateDownPayment.Size = New System.Drawing.Size(230, 22)
        Me.TsmiDownPaymentsCreateDownPayment.Text = "Criar Fatura de Adiantamento"
        '
        'FrmDownPayments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 561)
        Me.Controls.Add(Me.MnuDownPayments)
        Me.Controls.Add(Me.StaDownPayments)
        Me.Controls.Add(Me.TstDownPayments)
        Me.Controls.Add(Me.TrvDownPayments)
        Me.Name = "FrmDownPayments"
        Me.Text = "Adiantamentos"
        Me.TstDownPayments.ResumeLayout(False)
        Me.TstDownPayments.PerformLayout()
        Me.StaDownPayments.ResumeLayout(False)
        Me.StaDownPayments.PerformLayout()
        Me.MnuDownPayments.ResumeLayout(False)
        Me.MnuDownPayments.PerformLayout()
        Me.CtxDownPaymentProcess.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TstDownPayments As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnToolbarRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnToolbarCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents StaDownPayments As System.Windows.Forms.StatusStrip
    Friend WithEvents LblDownPaymentsReturnCode As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MnuDownPayments As System.Windows.Forms.MenuStrip
    Friend WithEvents LblDownPaymentsFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtDownPaymentsFilter As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents CmbDownPaymentsYearFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents BtnToolbarNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents TrvDownPayments As System.Windows.Forms.TreeView
    Friend WithEvents CmbDownPaymentsStatusFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CtxDownPaymentProcess As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsmiDownPaymentsCreateDownPayment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiDownPaymentsDetailProcess As System.Windows.Forms.ToolStripMenuItem
End Class
