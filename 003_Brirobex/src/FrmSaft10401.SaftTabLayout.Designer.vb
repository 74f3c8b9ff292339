Partial Class FrmSaft10401
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Me.TxtPaymentsOtherTotalCredit.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.TxtPaymentsOtherTotalCredit.Location = New System.Drawing.Point(1113, 6)
        Me.TxtPaymentsOtherTotalCredit.Name = "TxtPaymentsOtherTotalCredit"
        Me.TxtPaymentsOtherTotalCredit.ReadOnly = True
        Me.TxtPaymentsOtherTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtPaymentsOtherTotalCredit.TabIndex = 89
        Me.TxtPaymentsOtherTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TbpSaft
        '
        Me.TbpSaft.Controls.Add(Me.Label1)
        Me.TbpSaft.Controls.Add(Me.BtnSaftFindPrevious)
        Me.TbpSaft.Controls.Add(Me.BtnSaftFindNext)
        Me.TbpSaft.Controls.Add(Me.TxtSaftFindPos)
        Me.TbpSaft.Controls.Add(Me.TxtSaftFindCount)
        Me.TbpSaft.Controls.Add(Me.BtnSaftFind)
        Me.TbpSaft.Controls.Add(Me.TxtSaftFind)
        Me.TbpSaft.Controls.Add(Me.TrvSaft)
        Me.TbpSaft.Location = New System.Drawing.Point(4, 22)
        Me.TbpSaft.Name = "TbpSaft"
        Me.TbpSaft.Size = New System.Drawing.Size(1232, 606)
        Me.TbpSaft.TabIndex = 19
        Me.TbpSaft.Text = "SAFT"
        Me.TbpSaft.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 19)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "SAFT XML"
        '
        'BtnSaftFindPrevious
        '
        Me.BtnSaftFindPrevious.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnSaftFindPrevious.Enabled = False
        Me.BtnSaftFindPrevious.Location = New System.Drawing.Point(1155, 4)
        Me.BtnSaftFindPrevious.Name = "BtnSaftFindPrevious"
        Me.BtnSaftFindPrevious.Size = New System.Drawing.Size(34, 21)
        Me.BtnSaftFindPrevious.TabIndex = 67
        Me.BtnSaftFindPrevious.Text = "<"
        Me.BtnSaftFindPrevious.UseVisualStyleBackColor = True
        '
        'BtnSaftFindNext
        '
        Me.BtnSaftFindNext.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnSaftFindNext.Enabled = False
        Me.BtnSaftFindNext.Location = New System.Drawing.Point(1195, 4)
        Me.BtnSaftFindNext.Name = "BtnSaftFindNext"
        Me.BtnSaftFindNext.Size = New System.Drawing.Size(34, 21)
        Me.BtnSaftFindNext.TabIndex = 66
        Me.BtnSaftFindNext.Text = ">"
        Me.BtnSaftFindNext.UseVisualStyleBackColor = True
        '
        'TxtSaftFindPos
        '
        Me.TxtSaftFindPos.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.TxtSaftFindPos.Location = New System.Drawing.Point(1073, 5)
        Me.TxtSaftFindPos.Name = "TxtSaftFindPos"
        Me.TxtSaftFindPos.ReadOnly = True
        Me.TxtSaftFindPos.Size = New System.Drawing.Size(35, 21)
        Me.TxtSaftFindPos.TabIndex = 65
        Me.TxtSaftFindPos.Text = "0"
        Me.TxtSaftFindPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSaftFindCount
        '
        Me.TxtSaftFindCount.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.TxtSaftFindCount.Location = New System.Drawing.Point(1114, 5)
        Me.TxtSaftFindCount.Name = "TxtSaftFindCount"
        Me.TxtSaftFindCount.ReadOnly = True
        Me.TxtSaftFindCount.Size = New System.Drawing.Size(35, 21)
        Me.TxtSaftFindCount.TabIndex = 64
        Me.TxtSaftFindCount.Text = "0"
        Me.TxtSaftFindCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnSaftFind
        '
        Me.BtnSaftFind.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnSaftFind.Location = New System.Drawing.Point(1033, 4)
        Me.BtnSaftFind.Name = "BtnSaftFind"
        Me.BtnSaftFind.Size = New System.Drawing.Size(34, 21)
        Me.BtnSaftFind.TabIndex = 63
        Me.BtnSaftFind.Text = "?"
        Me.BtnSaftFind.UseVisualStyleBackColor = True
        '
        'TxtSaftFind
        '
        Me.TxtSaftFind.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.TxtSaftFind.Location = New System.Drawing.Point(645, 5)
        Me.TxtSaftFind.Name = "TxtSaftFind"
        Me.TxtSaftFind.Size = New System.Drawing.Size(382, 21)
        Me.TxtSaftFind.TabIndex = 1
        '
        'TrvSaft
        '
        Me.TrvSaft.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TrvSaft.Location = New System.Drawing.Point(8, 30)
        Me.TrvSaft.Name = "TrvSaft"
        Me.TrvSaft.Size = New System.Drawing.Size(1221, 573)
        Me.TrvSaft.TabIndex = 0
        '
        'TxtMessages
        '
        Me.TxtMessages.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.TxtMessages.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMessages.ForeColor = System.Drawing.Color.Gray
        Me.TxtMessages.Location = New System.Drawing.Point(16, 701)
        Me.TxtMessages.Multiline = True
        Me.TxtMessages.Name = "TxtMessages"
        Me.TxtMessages.ReadOnly = True
        Me.TxtMessages.Size = New System.Drawing.Size(1170, 48)
        Me.TxtMessages.TabIndex = 4
        '
        'BtnSaft10301
        '
        Me.BtnSaft10301.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnSaft10301.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaft10301.ForeColor = System.Drawing.Color.Teal
        Me.BtnSaft10301.Location = New System.Drawing.Point(1192, 727)
        Me.BtnSaft10301.Name = "BtnSaft10301"
        Me.BtnSaft10301.Size = New System.Drawing.Size(54, 22)
        Me.BtnSaft10301.TabIndex = 5
        Me.BtnSaft10301.Text = "1.03_01"
        Me.BtnSaft10301.UseVisualStyleBackColor = True
        Me.BtnSaft10301.Visible = False
        '
        'FrmSaft10401
        '
        Me.AcceptButton = Me.BtnFilter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 761)
        Me.Controls.Add(Me.BtnSaft10301)
        Me.Controls.Add(Me.TxtMessages)
        Me.Controls.Add(Me.TbcData)
        Me.Controls.Add(Me.GrpFilter)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmSaft10401"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Saft 1.04_01"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GrpFilter.ResumeLayout(False)
        Me.GrpFilter.PerformLayout()
        Me.TbcData.ResumeLayout(False)
        Me.TbpHeader.ResumeLayout(False)
        Me.TbpHeader.PerformLayout()
        CType(Me.PicHeaderBrirobex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeaderAT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeaderCompany.ResumeLayout(False)
        Me.GrpHeaderCompany.PerformLayout()
        Me.GrpHeaderFile.ResumeLayout(False)
        Me.GrpHeaderFile.PerformLayout()
        Me.TbpCustomers.ResumeLayout(False)
        Me.TbpCustomers.PerformLayout()
        CType(Me.DgvCustomersList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpSuppliers.ResumeLayout(False)
        Me.TbpSuppliers.PerformLayout()
        CType(Me.DgvSuppliersList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpProducts.ResumeLayout(False)
        Me.TbpProducts.PerformLayout()
        CType(Me.DgvProductsList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpTaxesTable.ResumeLayout(False)
        Me.TbpTaxesTable.PerformLayout()
        CType(Me.DgvTaxesTableList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpSourceDocuments.ResumeLayout(False)
        Me.TbpSourceDocuments.PerformLayout()
        Me.TbcDataSourceDocuments.ResumeLayout(False)
        Me.TbpInvoices.ResumeLayout(False)
        Me.TbpInvoices.PerformLayout()
        CType(Me.DgvInvoicesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpSimplifiedInvoices.ResumeLayout(False)
        Me.TbpSimplifiedInvoices.PerformLayout()
        CType(Me.DgvSimplifiedInvoicesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvSimplifiedInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpInvoiceReceipts.ResumeLayout(False)
        Me.TbpInvoiceReceipts.PerformLayout()
        CType(Me.DgvInvoiceReceiptsLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvInvoiceReceipts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpDownPaymentInvoices.ResumeLayout(False)
        Me.TbpDownPaymentInvoices.PerformLayout()
        CType(Me.DgvDownPaymentInvoicesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDownPaymentInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpDebitNotes.ResumeLayout(False)
        Me.TbpDebitNotes.PerformLayout()
        CType(Me.DgvDebitNotesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDebitNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpCreditNotes.ResumeLayout(False)
        Me.TbpCreditNotes.PerformLayout()
        CType(Me.DgvCreditNotesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCreditNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpDownPaymentCreditNotes.ResumeLayout(False)
        Me.TbpDownPaymentCreditNotes.PerformLayout()
        CType(Me.DgvDownPaymentCreditNotesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDownPaymentCreditNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpMovementOfGoods.ResumeLayout(False)
        Me.TbpMovementOfGoods.PerformLayout()
        Me.TbcDataMovementOfGoods.ResumeLayout(False)
        Me.TbpDeliveryNotes.ResumeLayout(False)
        Me.TbpDeliveryNotes.PerformLayout()
        CType(Me.DgvDeliveryNotesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDeliveryNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpTransportGuides.ResumeLayout(False)
        Me.TbpTransportGuides.PerformLayout()
        CType(Me.DgvTransportGuidesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvTransportGuides, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpSupplierReturnGuides.ResumeLayout(False)
        Me.TbpSupplierReturnGuides.PerformLayout()
        CType(Me.DgvSupplierReturnGuidesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvSupplierReturnGuides, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpClientReturnGuides.ResumeLayout(False)
        Me.TbpClientReturnGuides.PerformLayout()
        CType(Me.DgvClientReturnGuidesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvClientReturnGuides, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpOwnAssets.ResumeLayout(False)
        Me.TbpOwnAssets.PerformLayout()
        CType(Me.DgvOwnAssetsLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvOwnAssets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpWorkingDocuments.ResumeLayout(False)
        Me.TbpWorkingDocuments.PerformLayout()
        Me.TbcDataWorkingDocuments.ResumeLayout(False)
        Me.TbpBudgets.ResumeLayout(False)
        Me.TbpBudgets.PerformLayout()
        CType(Me.DgvBudgetsLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvBudgets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpAutomaticProductionOrders.ResumeLayout(False)
        Me.TbpAutomaticProductionOrders.PerformLayout()
        CType(Me.DgvAutomaticProductionOrdersLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvAutomaticProductionOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpManualProductionOrders.ResumeLayout(False)
        Me.TbpManualProductionOrders.PerformLayout()
        CType(Me.DgvManualProductionOrdersLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvManualProductionOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpConstructionGuides.ResumeLayout(False)
        Me.TbpConstructionGuides.PerformLayout()
        CType(Me.DgvConstructionGuidesLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvConstructionGuides, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpPayments.ResumeLayout(False)
        Me.TbpPayments.PerformLayout()
        Me.TbcDataPayments.ResumeLayout(False)
        Me.TbpPaymentsVAT.ResumeLayout(False)
        Me.TbpPaymentsVAT.PerformLayout()
        CType(Me.DgvPaymentsVATLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPaymentsVAT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpPaymentsOther.ResumeLayout(False)
        Me.TbpPaymentsOther.PerformLayout()
        CType(Me.DgvPaymentsOtherLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPaymentsOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpSaft.ResumeLayout(False)
        Me.TbpSaft.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
