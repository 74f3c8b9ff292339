<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOfValuePreview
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblDocumentCode = New System.Windows.Forms.Label()
        Me.DgvDocLines = New System.Windows.Forms.DataGridView()
        Me.DgcDocLineID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLineCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLineDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLineQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLineWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLineHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLineValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLinePriceM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLinePriceU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLineDiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgcDocLineTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrpHeader = New System.Windows.Forms.GroupBox()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.GrpFooter = New System.Windows.Forms.GroupBox()
        Me.LblValueSymbol = New System.Windows.Forms.Label()
        Me.LblValue = New System.Windows.Forms.Label()
        CType(Me.DgvDocLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        Me.GrpFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblDocumentCode
        '
        Me.LblDocumentCode.AutoSize = True
        Me.LblDocumentCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentCode.Location = New System.Drawing.Point(6, 16)
        Me.LblDocumentCode.Name = "LblDocumentCode"
        Me.LblDocumentCode.Size = New System.Drawing.Size(87, 16)
        Me.LblDocumentCode.TabIndex = 1
        Me.LblDocumentCode.Text = "__________"
        '
        'DgvDocLines
        '
        Me.DgvDocLines.AllowUserToAddRows = False
        Me.DgvDocLines.AllowUserToDeleteRows = False
        Me.DgvDocLines.AllowUserToResizeColumns = False
        Me.DgvDocLines.AllowUserToResizeRows = False
        Me.DgvDocLines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DgvDocLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDocLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcDocLineID, Me.DgcDocLineCode, Me.DgcDocLineDescription, Me.DgcDocLineQuantity, Me.DgcDocLineWidth, Me.DgcDocLineHeight, Me.DgcDocLineValue, Me.DgcDocLinePriceM, Me.DgcDocLinePriceU, Me.DgcDocLineDiscount, Me.DgcDocLineTotal})
        Me.DgvDocLines.Location = New System.Drawing.Point(12, 60)
        Me.DgvDocLines.MultiSelect = False
        Me.DgvDocLines.Name = "DgvDocLines"
        Me.DgvDocLines.ReadOnly = True
        Me.DgvDocLines.RowHeadersVisible = False
        Me.DgvDocLines.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvDocLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDocLines.Size = New System.Drawing.Size(960, 241)
        Me.DgvDocLines.TabIndex = 2
        '
        'DgcDocLineID
        '
        Me.DgcDocLineID.DataPropertyName = "ID"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLineID.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgcDocLineID.HeaderText = "ID"
        Me.DgcDocLineID.Name = "DgcDocLineID"
        Me.DgcDocLineID.ReadOnly = True
        Me.DgcDocLineID.Visible = False
        '
        'DgcDocLineCode
        '
        Me.DgcDocLineCode.DataPropertyName = "Linha"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLineCode.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgcDocLineCode.HeaderText = "#"
        Me.DgcDocLineCode.Name = "DgcDocLineCode"
        Me.DgcDocLineCode.ReadOnly = True
        Me.DgcDocLineCode.Width = 30
        '
        'DgcDocLineDescription
        '
        Me.DgcDocLineDescription.DataPropertyName = "Descricao"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcDocLineDescription.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgcDocLineDescription.HeaderText = "Descrição"
        Me.DgcDocLineDescription.Name = "DgcDocLineDescription"
        Me.DgcDocLineDescription.ReadOnly = True
        Me.DgcDocLineDescription.Width = 325
        '
        'DgcDocLineQuantity
        '
        Me.DgcDocLineQuantity.DataPropertyName = "Quantidade"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLineQuantity.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgcDocLineQuantity.HeaderText = "Quant"
        Me.DgcDocLineQuantity.Name = "DgcDocLineQuantity"
        Me.DgcDocLineQuantity.ReadOnly = True
        Me.DgcDocLineQuantity.Width = 60
        '
        'DgcDocLineWidth
        '
        Me.DgcDocLineWidth.DataPropertyName = "Largura"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLineWidth.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgcDocLineWidth.HeaderText = "Largura"
        Me.DgcDocLineWidth.Name = "DgcDocLineWidth"
        Me.DgcDocLineWidth.ReadOnly = True
        Me.DgcDocLineWidth.Width = 60
        '
        'DgcDocLineHeight
        '
        Me.DgcDocLineHeight.DataPropertyName = "Altura"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLineHeight.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgcDocLineHeight.HeaderText = "Altura"
        Me.DgcDocLineHeight.Name = "DgcDocLineHeight"
        Me.DgcDocLineHeight.ReadOnly = True
        Me.DgcDocLineHeight.Width = 60
        '
        'DgcDocLineValue
        '
        Me.DgcDocLineValue.DataPropertyName = "PrecoBase"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLineValue.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgcDocLineValue.HeaderText = "Valor"
        Me.DgcDocLineValue.Name = "DgcDocLineValue"
        Me.DgcDocLineValue.ReadOnly = True
        Me.DgcDocLineValue.Width = 80
        '
        'DgcDocLinePriceM
        '
        Me.DgcDocLinePriceM.DataPropertyName = "Preco_M2"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLinePriceM.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgcDocLinePriceM.HeaderText = "Preço M2"
        Me.DgcDocLinePriceM.Name = "DgcDocLinePriceM"
        Me.DgcDocLinePriceM.ReadOnly = True
        Me.DgcDocLinePriceM.Width = 80
        '
        'DgcDocLinePriceU
        '
        Me.DgcDocLinePriceU.DataPropertyName = "Preco_Unit"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLinePriceU.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgcDocLinePriceU.HeaderText = "Preço Un"
        Me.DgcDocLinePriceU.Name = "DgcDocLinePriceU"
        Me.DgcDocLinePriceU.ReadOnly = True
        Me.DgcDocLinePriceU.Width = 80
        '
        'DgcDocLineDiscount
        '
        Me.DgcDocLineDiscount.DataPropertyName = "Descontos"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLineDiscount.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgcDocLineDiscount.HeaderText = "Desc"
        Me.DgcDocLineDiscount.Name = "DgcDocLineDiscount"
        Me.DgcDocLineDiscount.ReadOnly = True
        Me.DgcDocLineDiscount.Width = 80
        '
        'DgcDocLineTotal
        '
        Me.DgcDocLineTotal.DataPropertyName = "Preco_Total"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDocLineTotal.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgcDocLineTotal.HeaderText = "Total"
        Me.DgcDocLineTotal.Name = "DgcDocLineTotal"
        Me.DgcDocLineTotal.ReadOnly = True
        Me.DgcDocLineTotal.Width = 80
        '
        'GrpHeader
        '
        Me.GrpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpHeader.Controls.Add(Me.BtnPrint)
        Me.GrpHeader.Controls.Add(Me.LblDocumentCode)
        Me.GrpHeader.Location = New System.Drawing.Point(12, 12)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(960, 42)
        Me.GrpHeader.TabIndex = 3
        Me.GrpHeader.TabStop = False
        Me.GrpHeader.Text = "Documento"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.Location = New System.Drawing.Point(879, 13)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(75, 23)
        Me.BtnPrint.TabIndex = 2
        Me.BtnPrint.Text = "Imprimir"
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'GrpFooter
        '
        Me.GrpFooter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpFooter.Controls.Add(Me.LblValueSymbol)
        Me.GrpFooter.Controls.Add(Me.LblValue)
        Me.GrpFooter.Location = New System.Drawing.Point(12, 307)
        Me.GrpFooter.Name = "GrpFooter"
        Me.GrpFooter.Size = New System.Drawing.Size(960, 42)
        Me.GrpFooter.TabIndex = 4
        Me.GrpFooter.TabStop = False
        '
        'LblValueSymbol
        '
        Me.LblValueSymbol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValueSymbol.AutoSize = True
        Me.LblValueSymbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValueSymbol.Location = New System.Drawing.Point(868, 16)
        Me.LblValueSymbol.Name = "LblValueSymbol"
        Me.LblValueSymbol.Size = New System.Drawing.Size(14, 13)
        Me.LblValueSymbol.TabIndex = 2
        Me.LblValueSymbol.Text = "€"
        '
        'LblValue
        '
        Me.LblValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValue.AutoSize = True
        Me.LblValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValue.Location = New System.Drawing.Point(887, 16)
        Me.LblValue.Name = "LblValue"
        Me.LblValue.Size = New System.Drawing.Size(77, 13)
        Me.LblValue.TabIndex = 1
        Me.LblValue.Text = "__________"
        '
        'FrmOfValuePreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 361)
        Me.Controls.Add(Me.GrpFooter)
        Me.Controls.Add(Me.GrpHeader)
        Me.Controls.Add(Me.DgvDocLines)
        Me.Name = "FrmOfValuePreview"
        Me.Text = "Pré-visualização de Valor de OFs"
        CType(Me.DgvDocLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        Me.GrpFooter.ResumeLayout(False)
        Me.GrpFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblDocumentCode As Label
    Friend WithEvents DgvDocLines As DataGridView
    Friend WithEvents GrpHeader As GroupBox
    Friend WithEvents GrpFooter As GroupBox
    Friend WithEvents LblValue As Label
    Friend WithEvents DgcDocLineID As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLineCode As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLineDescription As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLineQuantity As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLineWidth As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLineHeight As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLineValue As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLinePriceM As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLinePriceU As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLineDiscount As DataGridViewTextBoxColumn
    Friend WithEvents DgcDocLineTotal As DataGridViewTextBoxColumn
    Friend WithEvents BtnPrint As Button
    Friend WithEvents LblValueSymbol As Label
End Class
