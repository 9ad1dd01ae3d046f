/*
 * Shows three read-only text boxes for shift analysis times. The boxes are public and this control
 * never sets their text, so other code must fill them.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace LanleNo.User_Controls
{
	/// <summary>
	/// Shows the times the shift schedule leaves for charging; feasibilityShift fills the fields.
	/// </summary>
	public class feasibilityShiftAnalysis : System.Windows.Forms.UserControl
	{
		private Label lblTitle;
		private Label lblDowntime;
		private Label lblBetween;
		private Label lblBreakTime;
		public TextBox DowntimeField;
		public TextBox BetweenField;
		public TextBox BreakTimeField;

		public feasibilityShiftAnalysis()
		{
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			this.lblTitle = new System.Windows.Forms.Label();
			this.lblDowntime = new System.Windows.Forms.Label();
			this.DowntimeField = new System.Windows.Forms.TextBox();
			this.lblBetween = new System.Windows.Forms.Label();
			this.BetweenField = new System.Windows.Forms.TextBox();
			this.lblBreakTime = new System.Windows.Forms.Label();
			this.BreakTimeField = new System.Windows.Forms.TextBox();
			this.SuspendLayout();
			// 
			// lblTitle
			// 
			this.lblTitle.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold);
			this.lblTitle.ForeColor = System.Drawing.Color.White;
			this.lblTitle.Location = new System.Drawing.Point(8, 8);
			this.lblTitle.Name = "lblTitle";
			this.lblTitle.Size = new System.Drawing.Size(152, 20);
			this.lblTitle.TabIndex = 0;
			this.lblTitle.Text = "Shift Analysis";
			// 
			// lblDowntime
			// 
			this.lblDowntime.ForeColor = System.Drawing.Color.White;
			this.lblDowntime.Location = new System.Drawing.Point(8, 32);
			this.lblDowntime.Name = "lblDowntime";
			this.lblDowntime.Size = new System.Drawing.Size(152, 26);
			this.lblDowntime.TabIndex = 1;
			this.lblDowntime.Text = "Time Available for Charging:";
			// 
			// DowntimeField
			// 
			this.DowntimeField.Location = new System.Drawing.Point(8, 58);
			this.DowntimeField.Name = "DowntimeField";
			this.DowntimeField.ReadOnly = true;
			this.DowntimeField.Size = new System.Drawing.Size(72, 20);
			this.DowntimeField.TabIndex = 2;
			// 
			// lblBetween
			// 
			this.lblBetween.ForeColor = System.Drawing.Color.White;
			this.lblBetween.Location = new System.Drawing.Point(8, 96);
			this.lblBetween.Name = "lblBetween";
			this.lblBetween.Size = new System.Drawing.Size(152, 16);
			this.lblBetween.TabIndex = 3;
			this.lblBetween.Text = "Time Between Shifts:";
			// 
			// BetweenField
			// 
			this.BetweenField.Location = new System.Drawing.Point(8, 114);
			this.BetweenField.Name = "BetweenField";
			this.BetweenField.ReadOnly = true;
			this.BetweenField.Size = new System.Drawing.Size(72, 20);
			this.BetweenField.TabIndex = 4;
			// 
			// lblBreakTime
			// 
			this.lblBreakTime.ForeColor = System.Drawing.Color.White;
			this.lblBreakTime.Location = new System.Drawing.Point(8, 152);
			this.lblBreakTime.Name = "lblBreakTime";
			this.lblBreakTime.Size = new System.Drawing.Size(152, 16);
			this.lblBreakTime.TabIndex = 5;
			this.lblBreakTime.Text = "Total Break Time:";
			// 
			// BreakTimeField
			// 
			this.BreakTimeField.Location = new System.Drawing.Point(8, 170);
			this.BreakTimeField.Name = "BreakTimeField";
			this.BreakTimeField.ReadOnly = true;
			this.BreakTimeField.Size = new System.Drawing.Size(72, 20);
			this.BreakTimeField.TabIndex = 6;
			// 
			// feasibilityShiftAnalysis
			// 
			this.BackColor = System.Drawing.Color.Gray;
			this.Controls.Add(this.BreakTimeField);
			this.Controls.Add(this.lblBreakTime);
			this.Controls.Add(this.BetweenField);
			this.Controls.Add(this.lblBetween);
			this.Controls.Add(this.DowntimeField);
			this.Controls.Add(this.lblDowntime);
			this.Controls.Add(this.lblTitle);
			this.Name = "feasibilityShiftAnalysis";
			this.Size = new System.Drawing.Size(168, 232);
			this.ResumeLayout(false);
			this.PerformLayout();
		}
	}
}
