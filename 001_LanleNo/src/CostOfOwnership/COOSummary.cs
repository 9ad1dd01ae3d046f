/*
 * Gray 128 by 80 user control showing one bold white "Cost of Ownership" label. It has no logic
 * beyond the designer layout and disposing its component container.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Title of a COO Summary page, beside its COOTotalSummary.
    /// </summary>
    public class COOSummary : UserControl
    {
        private Label label1;
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public COOSummary()
        {
            InitializeComponent();
        }

        /// <summary>
        /// The designer container is disposed only when disposing is true, meaning an explicit
        /// Dispose rather than finalization. The base control then releases its own resources.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code
        private void InitializeComponent()
        {
            this.label1 = new System.Windows.Forms.Label();
            this.SuspendLayout();
            // 
            // label1
            // 
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.ForeColor = System.Drawing.Color.White;
            this.label1.Location = new System.Drawing.Point(8, 24);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(120, 56);
            this.label1.TabIndex = 1;
            this.label1.Text = "Cost of Ownership";
            // 
            // COOSummary
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Name = "COOSummary";
            this.Size = new System.Drawing.Size(128, 80);
            this.ResumeLayout(false);
        }
        #endregion
    }
}
