/*
 * Builds a fixed 800×96 gray panel that shows an ROI block: three caption labels on the left and
 * three right-aligned value labels on the right. The parameterless constructor only lays the panel
 * out and leaves the values blank. The two-argument constructor fills the values by formatting the
 * figures with NumPrint and deriving the payback from them.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using LanleNo.BaseControls;

namespace LanleNo.ROI
{
	/// <summary>
	/// The ROI block of the Summary page: the net investment increase, the yearly savings and the
	/// years the savings take to pay the investment back.
	/// </summary>
	public class roiCalculation : System.Windows.Forms.UserControl
	{
		private System.Windows.Forms.Label txtCategory;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label3;
		/// <summary>
		/// lblNet, lblSavings and lblPayback hold the values and are written only by the
		/// two-argument constructor; label1 to label3 are fixed captions.
		/// </summary>
		private System.Windows.Forms.Label lblNet;
		private System.Windows.Forms.Label lblSavings;
		private System.Windows.Forms.Label lblPayback;
		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public roiCalculation()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
		}

		/// <summary>
		/// Payback = net investment / annual savings in years; none without savings, and an
		/// investment that does not increase pays back at once.
		/// </summary>
		public roiCalculation(decimal net, decimal savings) : this()
		{
			lblNet.Text = NumPrint.PDecCurrency(net);
			lblSavings.Text = NumPrint.PDecCurrency(savings);
			// Checking savings first also keeps the decimal division from dividing by zero. For
			// example, net 12,000 and savings 4,000 give 3 years. Net -500 and savings 1,000 are
			// clamped by Math.Max to 0, giving 0 years. Savings of 0 give "None".
			if (savings <= 0) lblPayback.Text = "None";
			else lblPayback.Text = NumPrint.PDecYears(Math.Max(net, 0) / savings);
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
			this.label1 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.lblNet = new System.Windows.Forms.Label();
			this.lblSavings = new System.Windows.Forms.Label();
			this.lblPayback = new System.Windows.Forms.Label();
			this.SuspendLayout();
			// 
			// txtCategory
			// 
			this.txtCategory.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.txtCategory.ForeColor = System.Drawing.Color.WhiteSmoke;
			this.txtCategory.Location = new System.Drawing.Point(8, 0);
			this.txtCategory.Name = "txtCategory";
			this.txtCategory.Size = new System.Drawing.Size(400, 24);
			this.txtCategory.TabIndex = 0;
			this.txtCategory.Text = "Return on Investment";
			// 
			// label1
			// 
			this.label1.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label1.ForeColor = System.Drawing.SystemColors.HighlightText;
			this.label1.Location = new System.Drawing.Point(91, 28);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(240, 20);
			this.label1.TabIndex = 1;
			this.label1.Text = "Net Investment Increase";
			// 
			// label2
			// 
			this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label2.ForeColor = System.Drawing.SystemColors.HighlightText;
			this.label2.Location = new System.Drawing.Point(91, 48);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(240, 20);
			this.label2.TabIndex = 2;
			this.label2.Text = "Annual Savings";
			// 
			// label3
			// 
			this.label3.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label3.ForeColor = System.Drawing.SystemColors.HighlightText;
			this.label3.Location = new System.Drawing.Point(91, 68);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(240, 20);
			this.label3.TabIndex = 3;
			this.label3.Text = "Payback (Years)";
			// 
			// lblNet
			// 
			this.lblNet.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.lblNet.ForeColor = System.Drawing.Color.WhiteSmoke;
			this.lblNet.Location = new System.Drawing.Point(659, 28);
			this.lblNet.Name = "lblNet";
			this.lblNet.Size = new System.Drawing.Size(136, 20);
			this.lblNet.TabIndex = 4;
			this.lblNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			// 
			// lblSavings
			// 
			this.lblSavings.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.lblSavings.ForeColor = System.Drawing.Color.WhiteSmoke;
			this.lblSavings.Location = new System.Drawing.Point(659, 48);
			this.lblSavings.Name = "lblSavings";
			this.lblSavings.Size = new System.Drawing.Size(136, 20);
			this.lblSavings.TabIndex = 5;
			this.lblSavings.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			// 
			// lblPayback
			// 
			this.lblPayback.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.lblPayback.ForeColor = System.Drawing.Color.WhiteSmoke;
			this.lblPayback.Location = new System.Drawing.Point(659, 68);
			this.lblPayback.Name = "lblPayback";
			this.lblPayback.Size = new System.Drawing.Size(136, 20);
			this.lblPayback.TabIndex = 6;
			this.lblPayback.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			// 
			// roiCalculation
			// 
			this.BackColor = System.Drawing.Color.Gray;
			this.Controls.Add(this.lblPayback);
			this.Controls.Add(this.lblSavings);
			this.Controls.Add(this.lblNet);
			this.Controls.Add(this.label3);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.txtCategory);
			this.Name = "roiCalculation";
			this.Size = new System.Drawing.Size(800, 96);
			this.ResumeLayout(false);

		}
		#endregion
	}
}
