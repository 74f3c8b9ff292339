<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReturnPayments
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
        Me.TstReturnPayments = New System.Windows.Forms.ToolStrip()
        Me.BtnToolbarPrint = New System.Windows.Forms.ToolStripButton()
        Me.BtnToolbarCancel = New System.Windows.Forms.ToolStripButton()
        Me.MnuReturnPayments = New System.Windows.Forms.MenuStrip()
        Me.LblReturnPaymentsFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtReturnPaymentsFilter = New System.Windows.Forms.ToolStripTextBox()
        Me.CmbReturnPaymentsYearFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.StaReturnPayments = New System.Windows.Forms.StatusStrip()
        Me.LblReturnPaymentsReturnCode = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TrvReturnPayments = New System.Windows.Forms.TreeView()
        Me.CtxReturnPaymentsReturn = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TsmiReturnPaymentsCreateSettle = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiReturnPaymentsReturnRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxReturnPaymentsSettle = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TsmiReturnPaymentsSettleRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnToolbarRefresh = New System.Windows.Forms.ToolStripButton()
        Me.TstReturnPayments.SuspendLayout()
        Me.MnuReturnPayments.SuspendLayout()
        Me.StaReturnPayments.SuspendLayout()
        Me.CtxReturnPaymentsReturn.SuspendLayout()
        Me.CtxReturnPaymentsSettle.SuspendLayout()
        Me.SuspendLayout()
        '
        'TstReturnPayments
        '
        Me.TstReturnPayments.AllowMerge = False
        Me.TstReturnPayments.BackColor = System.Drawing.Color.Transparent
        Me.TstReturnPayments.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TstReturnPayments.Dock = System.Windows.Forms.DockStyle.Left
        Me.TstReturnPayments.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TstReturnPayments.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TstReturnPayments.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TstReturnPayments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnToolbarPrint, Me.BtnToolbarRefresh, Me.BtnToolbarCancel})
        Me.TstReturnPayments.Location = New System.Drawing.Point(0, 0)
        Me.TstReturnPayments.Name = "TstReturnPayments"
        Me.TstReturnPayments.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TstReturnPayments.Size = New System.Drawing.Size(37, 561)
        Me.TstReturnPayments.TabIndex = 13
        Me.TstReturnPayments.Text = "ToolStrip1"
        '
        'BtnToolbarPrint
        '
        Me.BtnToolbarPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnToolbarPrint.Image = My.Resources.Resources.printer1
        Me.BtnToolbarPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnToolbarPrint.Name = "BtnToolbarPrint"
        Me.BtnToolbarPrint.Size = New System.Drawing.Size(34, 36)
        Me.BtnToolbarPrint.Text = "Imprimir"
        Me.BtnToolbarPrint.Visible = False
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
        'MnuReturnPayments
        '
        Me.MnuReturnPayments.AllowMerge = False
        Me.MnuReturnPayments.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MnuReturnPayments.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuReturnPayments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblReturnPaymentsFind, Me.TxtReturnPaymentsFilter, Me.CmbReturnPaymentsYearFilter})
        Me.MnuReturnPayments.Location = New System.Drawing.Point(37, 535)
        Me.MnuReturnPayments.Name = "MnuReturnPayments"
        Me.MnuReturnPayments.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MnuReturnPayments.Size = New System.Drawing.Size(907, 26)
        Me.MnuReturnPayments.TabIndex = 14
        Me.MnuReturnPayments.Text = "MenuStrip2"
        '
        'LblReturnPaymentsFind
        '
        Me.LblReturnPaymentsFind.Image = My.Resources.Resources.find1
        Me.LblReturnPaymentsFind.Name = "LblReturnPaymentsFind"
        Me.LblReturnPaymentsFind.Size = New System.Drawing.Size(91, 22)
        Me.LblReturnPaymentsFind.Text = "&Pesquisa"
        '
        'TxtReturnPaymentsFilter
        '
        Me.TxtReturnPaymentsFilter.BackColor = System.Drawing.Color.Beige
        Me.TxtReturnPaymentsFilter.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReturnPaymentsFilter.MaxLength = 100
        Me.TxtReturnPaymentsFilter.Name = "TxtReturnPaymentsFilter"
        Me.TxtReturnPaymentsFilter.Size = New System.Drawing.Size(705, 22)
        '
        'CmbReturnPaymentsYearFilter
        '
        Me.CmbReturnPaymentsYearFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbReturnPaymentsYearFilter.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbReturnPaymentsYearFilter.Name = "CmbReturnPaymentsYearFilter"
        Me.CmbReturnPaymentsYearFilter.Size = New System.Drawing.Size(100, 22)
        '
        'StaReturnPayments
        '
        Me.StaReturnPayments.Dock = System.Windows.Forms.DockStyle.Top
        Me.StaReturnPayments.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StaReturnPayments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblReturnPaymentsReturnCode})
        Me.StaReturnPayments.Location = New System.Drawing.Point(37, 0)
        Me.StaReturnPayments.Name = "StaReturnPayments"
        Me.StaReturnPayments.Size = New System.Drawing.Size(907, 22)
        Me.StaReturnPayments.TabIndex = 15
        Me.StaReturnPayments.Text = "StatusStrip1"
        '
        'LblReturnPaymentsReturnCode
        '
        Me.LblReturnPaymentsReturnCode.Name = "LblReturnPaymentsReturnCode"
        Me.LblReturnPaymentsReturnCode.Size = New System.Drawing.Size(877, 17)
        Me.LblReturnPaymentsReturnCode.Text = "     Devolução    Pagamento    Cliente                                                                           Data            Valor   Pendente"
        '
        'TrvReturnPayments
        '
        Me.TrvReturnPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrvReturnPayments.Location = New System.Drawing.Point(37, 22)
        Me.TrvReturnPayments.Name = "TrvReturnPayments"
        Me.TrvReturnPayments.Size = New System.Drawing.Size(907, 513)
        Me.TrvReturnPayments.TabIndex = 16
        '
        'CtxReturnPaymentsReturn
        '
        Me.CtxReturnPaymentsReturn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiReturnPaymentsCreateSettle, Me.TsmiReturnPaymentsReturnRemove})
        Me.CtxReturnPaymentsReturn.Name = "CtxReturnPaymentsReturn"
        Me.CtxReturnPaymentsReturn.Size = New System.Drawing.Size(177, 48)
        '
        'TsmiReturnPaymentsCreateSettle
        '
        Me.TsmiReturnPaymentsCreateSettle.Name = "TsmiReturnPaymentsCreateSettle"
        Me.TsmiReturnPaymentsCreateSettle.Size = New System.Drawing.Size(176, 22)
        Me.TsmiReturnPaymentsCreateSettle.Text = "Nova Liquidação"
        '
        'TsmiReturnPaymentsReturnRemove
        '
        Me.TsmiReturnPaymentsReturnRemove.Name = "TsmiReturnPaymentsReturnRemove"
        Me.TsmiReturnPaymentsReturnRemove.Size = New System.Drawing.Size(176, 22)
        Me.TsmiReturnPaymentsReturnRemove.Text = "Eliminar Devolução"
        '
        'CtxReturnPaymentsSettle
        '
        Me.CtxReturnPaymentsSettle.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiReturnPaymentsSettleRemove})
        Me.CtxReturnPaymentsSettle.Name = "CtxReturnPaymentsReturn"
        Me.CtxReturnPaymentsSettle.Size = New System.Drawing.Size(179, 26)
        '
        'TsmiReturnPaymentsSettleRemove
        '
        Me.TsmiReturnPaymentsSettleRemove.Name = "TsmiReturnPaymentsSettleRemove"
        Me.TsmiReturnPaymentsSettleRemove.Size = New System.Drawing.Size(178, 22)
        Me.TsmiReturnPaymentsSettleRemove.Text = "Eliminar Liquidação"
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
        'FrmReturnPayments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 561)
        Me.Controls.Add(Me.TrvReturnPayments)
        Me.Controls.Add(Me.StaReturnPayments)
        Me.Controls.Add(Me.MnuReturnPayments)
        Me.Controls.Add(Me.TstReturnPayments)
        Me.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmReturnPayments"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Devoluções de Pagamentos"
        Me.TstReturnPayments.ResumeLayout(False)
        Me.TstReturnPayments.PerformLayout()
        Me.MnuReturnPayments.ResumeLayout(False)
        Me.MnuReturnPayments.PerformLayout()
        Me.StaReturnPayments.ResumeLayout(False)
        Me.StaReturnPayments.PerformLayout()
        Me.CtxReturnPaymentsReturn.ResumeLayout(False)
        Me.CtxReturnPaymentsSettle.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TstReturnPayments As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnToolbarPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnToolbarCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents MnuReturnPayments As System.Windows.Forms.MenuStrip
    Friend WithEvents LblReturnPaymentsFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtReturnPaymentsFilter As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents CmbReturnPaymentsYearFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents StaReturnPayments As System.Windows.Forms.StatusStrip
    Friend WithEvents LblReturnPaymentsReturnCode As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TrvReturnPayments As System.Windows.Forms.TreeView
    Friend WithEvents CtxReturnPaymentsReturn As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsmiReturnPaymentsReturnRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CtxReturnPaymentsSettle As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TsmiReturnPaymentsSettleRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmiReturnPaymentsCreateSettle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnToolbarRefresh As System.Windows.Forms.ToolStripButton
End Class
