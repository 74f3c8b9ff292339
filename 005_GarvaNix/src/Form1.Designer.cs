namespace GarvaNix
{
    partial class Form1
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.btnCheckLicense = new System.Windows.Forms.Button();
            this.textMessage = new System.Windows.Forms.TextBox();
            this.btnSaveLicense = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // btnCheckLicense
            // 
            this.btnCheckLicense.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnCheckLicense.Font = new System.Drawing.Font("Microsoft Sans Serif", 21.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnCheckLicense.Location = new System.Drawing.Point(500, 38);
            this.btnCheckLicense.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
            this.btnCheckLicense.Name = "btnCheckLicense";
            this.btnCheckLicense.Size = new System.Drawing.Size(281, 75);
            this.btnCheckLicense.TabIndex = 0;
            this.btnCheckLicense.Text = "Verificar Licença";
            this.btnCheckLicense.UseVisualStyleBackColor = true;
            this.btnCheckLicense.Click += new System.EventHandler(this.btnCheckLicense_Click);
            // 
            // textMessage
            // 
            this.textMessage.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.textMessage.Location = new System.Drawing.Point(14, 13);
            this.textMessage.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
            this.textMessage.Multiline = true;
            this.textMessage.Name = "textMessage";
            this.textMessage.ReadOnly = true;
            this.textMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.textMessage.Size = new System.Drawing.Size(469, 287);
            this.textMessage.TabIndex = 4;
            this.textMessage.WordWrap = false;
            // 
            // btnSaveLicense
            // 
            this.btnSaveLicense.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnSaveLicense.Font = new System.Drawing.Font("Microsoft Sans Serif", 21.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnSaveLicense.Location = new System.Drawing.Point(500, 126);
            this.btnSaveLicense.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
            this.btnSaveLicense.Name = "btnSaveLicense";
            this.btnSaveLicense.Size = new System.Drawing.Size(281, 75);
            this.btnSaveLicense.TabIndex = 6;
            this.btnSaveLicense.Text = "Gravar Licença";
            this.btnSaveLicense.UseVisualStyleBackColor = true;
            this.btnSaveLicense.Click += new System.EventHandler(this.btnSaveLicense_Click);
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(8F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(795, 314);
            this.Controls.Add(this.btnSaveLicense);
            this.Controls.Add(this.textMessage);
            this.Controls.Add(this.btnCheckLicense);
            this.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
            this.Name = "Form1";
            this.Text = "Brirobex-License - Client";
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Button btnCheckLicense;
        private System.Windows.Forms.TextBox textMessage;
        private System.Windows.Forms.Button btnSaveLicense;
    }
}
