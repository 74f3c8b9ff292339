<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStockPool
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
        Me.DgvStockBodyRows = New System.Windows.Forms.DataGridView()
        Me.DgCStockBodyRowsLineID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsLineCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsDocCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsDocLineCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsProductDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsProductUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsPriceUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsPriceTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCStockBodyRowsSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        CType(Me.DgvStockBodyRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DgvStockBodyRows
        '
        Me.DgvStockBodyRows.AllowUserToAddRows = False
        Me.DgvStockBodyRows.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvStockBodyRows.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgCStockBodyRowsLineID, Me.DgCStockBodyRowsLineCode, Me.DgCStockBodyRowsDocCode, Me.DgCStockBodyRowsDocLineCode, Me.DgCStockBodyRowsProductCode, Me.DgCStockBodyRowsProductDescription, Me.DgCStockBodyRowsProductUnit, Me.DgCStockBodyRowsQuantity, Me.DgCStockBodyRowsPriceUnit, Me.DgCStockBodyRowsPriceTotal, Me.DgCStockBodyRowsSelect})
        Me.DgvStockBodyRows.Location = New System.Drawing.Point(12, 12)
        Me.DgvStockBodyRows.Name = "DgvStockBodyRows"
        Me.DgvStockBodyRows.RowHeadersVisible = False
        Me.DgvStockBodyRows.Size = New System.Drawing.Size(860, 362)
        Me.DgvStockBodyRows.TabIndex = 22
        '
        'DgCStockBodyRowsLineID
        '
        Me.DgCStockBodyRowsLineID.HeaderText = "ID"
        Me.DgCStockBodyRowsLineID.Name = "DgCStockBodyRowsLineID"
        Me.DgCStockBodyRowsLineID.Visible = False
        '
        'DgCStockBodyRowsLineCode
        '
        Me.DgCStockBodyRowsLineCode.HeaderText = "#"
        Me.DgCStockBodyRowsLineCode.Name = "DgCStockBodyRowsLineCode"
        Me.DgCStockBodyRowsLineCode.Width = 30
        '
        'DgCStockBodyRowsDocCode
        '
        Me.DgCStockBodyRowsDocCode.HeaderText = "Documento"
        Me.DgCStockBodyRowsDocCode.Name = "DgCStockBodyRowsDocCode"
        '
        'DgCStockBodyRowsDocLineCode
        '
        Me.DgCStockBodyRowsDocLineCode.HeaderText = "Linha"
        Me.DgCStockBodyRowsDocLineCode.Name = "DgCStockBodyRowsDocLineCode"
        Me.DgCStockBodyRowsDocLineCode.Width = 50
        '
        'DgCStockBodyRowsProductCode
        '
        Me.DgCStockBodyRowsProductCode.HeaderText = "Produto"
        Me.DgCStockBodyRowsProductCode.Name = "DgCStockBodyRowsProductCode"
        '
        'DgCStockBodyRowsProductDescription
        '
        Me.DgCStockBodyRowsProductDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgCStockBodyRowsProductDescription.HeaderText = ""
        Me.DgCStockBodyRowsProductDescription.Name = "DgCStockBodyRowsProductDescription"
        '
        'DgCStockBodyRowsProductUnit
        '
        Me.DgCStockBodyRowsProductUnit.HeaderText = "Un"
        Me.DgCStockBodyRowsProductUnit.Name = "DgCStockBodyRowsProductUnit"
        Me.DgCStockBodyRowsProductUnit.Width = 50
        '
        'DgCStockBodyRowsQuantity
        '
        Me.DgCStockBodyRowsQuantity.HeaderText = "Quant"
        Me.DgCStockBodyRowsQuantity.Name = "DgCStockBodyRowsQuantity"
        Me.DgCStockBodyRowsQuantity.Width = 60
        '
        'DgCStockBodyRowsPriceUnit
        '
        Me.DgCStockBodyRowsPriceUnit.HeaderText = "Preço"
        Me.DgCStockBodyRowsPriceUnit.Name = "DgCStockBodyRowsPriceUnit"
        Me.DgCStockBodyRowsPriceUnit.Width = 80
        '
        'DgCStockBodyRowsPriceTotal
        '
        Me.DgCStockBodyRowsPriceTotal.HeaderText = "Total"
        Me.DgCStockBodyRowsPriceTotal.Name = "DgCStockBodyRowsPriceTotal"
        Me.DgCStockBodyRowsPriceTotal.Width = 80
        '
        'DgCStockBodyRowsSelect
        '
        Me.DgCStockBodyRowsSelect.HeaderText = ""
        Me.DgCStockBodyRowsSelect.Name = "DgCStockBodyRowsSelect"
        Me.DgCStockBodyRowsSelect.Width = 30
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnCancel)
        Me.GroupBox1.Controls.Add(Me.BtnSubmit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 380)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(860, 69)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Image = My.Resources.Resources.agt_action_success
        Me.BtnSubmit.Location = New System.Drawing.Point(799, 10)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(55, 55)
        Me.BtnSubmit.TabIndex = 0
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Image = My.Resources.Resources.cancel
        Me.BtnCancel.Location = New System.Drawing.Point(738, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(55, 55)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FrmStockPool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 461)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DgvStockBodyRows)
        Me.Name = "FrmStockPool"
        Me.Text = "Stock - Lista para Introdução em Stock"
        CType(Me.DgvStockBodyRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DgvStockBodyRows As System.Windows.Forms.DataGridView
    Friend WithEvents DgCStockBodyRowsLineID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsLineCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsDocCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsDocLineCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsProductDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsProductUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsPriceUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsPriceTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCStockBodyRowsSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
End Class
