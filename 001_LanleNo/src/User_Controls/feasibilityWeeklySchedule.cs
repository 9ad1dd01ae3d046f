/*
 * Holds a count of work days from 1 to 7 in a spinner that starts at 5. A change by the user calls
 * ShiftChanged on a feasibilityShift parent. A change made through WorkDays does not, because
 * settingDays is raised around it.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace LanleNo.User_Controls
{
	/// <summary>
	/// The number of work days in the week. A change made by the user is reported to the shift
	/// tab, which redraws the charge graph.
	/// </summary>
	public class feasibilityWeeklySchedule : System.Windows.Forms.UserControl
	{
		private Label lblTitle;
		private Label lblWorkDays;
		private NumericUpDown numWorkDays;
		private bool settingDays = false;

		public feasibilityWeeklySchedule()
		{
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			this.lblTitle = new System.Windows.Forms.Label();
			this.lblWorkDays = new System.Windows.Forms.Label();
			this.numWorkDays = new System.Windows.Forms.NumericUpDown();
			((System.ComponentModel.ISupportInitialize)(this.numWorkDays)).BeginInit();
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
			this.lblTitle.Text = "Weekly Schedule";
			// 
			// lblWorkDays
			// 
			this.lblWorkDays.ForeColor = System.Drawing.Color.White;
			this.lblWorkDays.Location = new System.Drawing.Point(8, 44);
			this.lblWorkDays.Name = "lblWorkDays";
			this.lblWorkDays.Size = new System.Drawing.Size(100, 16);
			this.lblWorkDays.TabIndex = 1;
			this.lblWorkDays.Text = "Work Days:";
			// 
			// numWorkDays
			// 
			this.numWorkDays.Location = new System.Drawing.Point(108, 42);
			this.numWorkDays.Maximum = new decimal(new int[] { 7, 0, 0, 0 });
			this.numWorkDays.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
			this.numWorkDays.Name = "numWorkDays";
			this.numWorkDays.Size = new System.Drawing.Size(48, 20);
			this.numWorkDays.TabIndex = 2;
			this.numWorkDays.Value = new decimal(new int[] { 5, 0, 0, 0 });
			this.numWorkDays.ValueChanged += new System.EventHandler(this.numWorkDays_ValueChanged);
			// 
			// feasibilityWeeklySchedule
			// 
			this.BackColor = System.Drawing.Color.Gray;
			this.Controls.Add(this.numWorkDays);
			this.Controls.Add(this.lblWorkDays);
			this.Controls.Add(this.lblTitle);
			this.Name = "feasibilityWeeklySchedule";
			this.Size = new System.Drawing.Size(168, 128);
			((System.ComponentModel.ISupportInitialize)(this.numWorkDays)).EndInit();
			this.ResumeLayout(false);
		}

		/// <summary>
		/// 1 to 7 days; a value outside is held at the nearest end.
		/// </summary>
		public int WorkDays
		{
			get { return (int)numWorkDays.Value; }
			set
			{
				// NumericUpDown rejects a value outside Minimum to Maximum, so the value is
				// clamped first: 9 becomes 7 and 0 becomes 1.
				settingDays = true;
				numWorkDays.Value = Math.Max(numWorkDays.Minimum, Math.Min(numWorkDays.Maximum, value));
				settingDays = false;
			}
		}

		private void numWorkDays_ValueChanged(object sender, System.EventArgs e)
		{
			feasibilityShift shift = this.Parent as feasibilityShift;
			// No call is made while WorkDays is setting the value, or when the parent is not a
			// feasibilityShift.
			if (!settingDays && shift != null)
				shift.ShiftChanged();
		}
	}
}
