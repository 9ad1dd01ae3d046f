namespace LanleNo.BaseControls
{
    partial class custTabBase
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

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(custTabBase));
            this.bar = new System.Windows.Forms.Panel();
            this.lnkLearnMore = new System.Windows.Forms.LinkLabel();
            this.SuspendLayout();
            // 
            // bar
            // 
            this.bar.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("bar.BackgroundImage")));
            this.bar.Dock = System.Windows.Forms.DockStyle.Top;
            this.bar.Location = new System.Drawing.Point(0, 0);
            this.bar.Name = "bar";
            this.bar.Size = new System.Drawing.Size(584, 24);
            this.bar.TabIndex = 34;
            // 
            // lnkLearnMore
            // 
            this.lnkLearnMore.BackColor = System.Drawing.Color.Transparent;
            this.lnkLearnMore.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lnkLearnMore.LinkColor = System.Drawing.Color.DodgerBlue;
            this.lnkLearnMore.Location = new System.Drawing.Point(8, 24);
            this.lnkLearnMore.Name = "lnkLearnMore";
            this.lnkLearnMore.Size = new System.Drawing.Size(72, 16);
            this.lnkLearnMore.TabIndex = 35;
            this.lnkLearnMore.TabStop = true;
            this.lnkLearnMore.Text = "Learn More";
            this.lnkLearnMore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lnkLearnMore.Visible = false;
            this.lnkLearnMore.LinkClicked += new System.Windows.Forms.LinkLabelLinkClickedEventHandler(this.lnkLearnMore_LinkClicked);
            // 
            // custTabBase
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.lnkLearnMore);
            this.Controls.Add(this.bar);
            this.Name = "custTabBase";
            this.Size = new System.Drawing.Size(584, 48);
            this.ResumeLayout(false);

        }

        #endregion
        private System.Windows.Forms.Panel bar;
        private System.Windows.Forms.LinkLabel lnkLearnMore;
    }
}
