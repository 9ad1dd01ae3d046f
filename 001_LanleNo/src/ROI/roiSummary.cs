using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace LanleNo.ROI
{
	/// <summary>
	/// One section of the ROI Summary page: the category, how its figure was reached and the
	/// figure itself. The roi*Summary classes fill it from their data.
	/// </summary>
	public class roiSummary : System.Windows.Forms.UserControl
	{
		private System.Windows.Forms.Label txtCategory;
		private System.Windows.Forms.Label txtDetail;
		private System.Windows.Forms.Label txtAmountTitle;
		private System.Windows.Forms.Label txtAmount;
		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public roiSummary()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
		}

		/// <summary> 
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Component Designer generated code
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.txtCategory = new System.Windows.Forms.Label();
			this.txtDetail = new System.Windows.Forms.Label();
			this.txtAmountTitle = new System.Windows.Forms.Label();
			this.txtAmount = new System.Windows.Forms.Label();
			this.SuspendLayout();
			// 
			// txtCategory
			// 
			this.txtCategory.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.txtCategory.ForeColor = System.Drawing.Color.WhiteSmoke;
			this.txtCategory.Location = new System.Drawing.Point(0, 0);
			this.txtCategory.Name = "txtCategory";
			this.txtCategory.Size = new System.Drawing.Size(400, 24);
			this.txtCategory.TabIndex = 0;
			// 
			// txtDetail
			// 
			this.txtDetail.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.txtDetail.ForeColor = System.Drawing.SystemColors.HighlightText;
			this.txtDetail.Location = new System.Drawing.Point(16, 24);
			this.txtDetail.Name = "txtDetail";
			this.txtDetail.Size = new System.Drawing.Size(560, 36);
			this.txtDetail.TabIndex = 1;
			// 
			// txtAmountTitle
			// 
			this.txtAmountTitle.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.txtAmountTitle.ForeColor = System.Drawing.SystemColors.HighlightText;
			this.txtAmountTitle.Location = new System.Drawing.Point(584, 4);
			this.txtAmountTitle.Name = "txtAmountTitle";
			this.txtAmountTitle.Size = new System.Drawing.Size(136, 20);
			this.txtAmountTitle.TabIndex = 2;
			this.txtAmountTitle.Text = "ANNUAL SAVINGS";
			this.txtAmountTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			// 
			// txtAmount
			// 
			this.txtAmount.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.txtAmount.ForeColor = System.Drawing.Color.WhiteSmoke;
			this.txtAmount.Location = new System.Drawing.Point(584, 24);
			this.txtAmount.Name = "txtAmount";
			this.txtAmount.Size = new System.Drawing.Size(136, 20);
			this.txtAmount.TabIndex = 3;
			this.txtAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			// 
			// roiSummary
			// 
			this.BackColor = System.Drawing.Color.Gray;
			this.Controls.Add(this.txtAmount);
			this.Controls.Add(this.txtAmountTitle);
			this.Controls.Add(this.txtDetail);
			this.Controls.Add(this.txtCategory);
			this.Name = "roiSummary";
			this.Size = new System.Drawing.Size(720, 64);
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// Shows the section; amountTitle null keeps "ANNUAL SAVINGS".
		/// </summary>
		protected void Fill(string category, string detail, string amountTitle, decimal amount)
		{
			txtCategory.Text = category;
			txtDetail.Text = detail;
			if (amountTitle != null) txtAmountTitle.Text = amountTitle;
			txtAmount.Text = BaseControls.NumPrint.PDecCurrency(amount);
		}
	}
}
