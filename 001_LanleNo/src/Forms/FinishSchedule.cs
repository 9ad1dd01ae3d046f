/*
 * Dialog whose seven day boxes are filled from the contact's finish flags in Monday-to-Sunday
 * order, with only the first workDays of them enabled; OK copies all seven back and asks the main
 * window to redraw the charge graph.
 */
using System;
using System.Windows.Forms;
using XMLData.XMLFEASIBILITY;

namespace LanleNo.Forms
{
	/// <summary>
	/// Picks the days of the week on which the finishing intervals of the contact's shift schedule
	/// finish the charge. Only the first workDays days, Monday on, are work days and can be picked.
	/// OK stores the choice and redraws the charge graph.
	/// </summary>
	public class FinishSchedule : Form
	{
		private CheckBox[] days;
		private Label lblFinish;
		private Button btnOK;
		private Button btnCancel;
		private FinishData finish;

		public FinishSchedule(int workDays)
		{
			InitializeComponent();

			finish = MainForm.getMainForm().contact.feasibility.shiftData.finish;
			bool[] dayFlags = new bool[] { finish.Mon, finish.Tue, finish.Wed, finish.Thur, finish.Fri, finish.Sat, finish.Sun };
			for (int i = 0; i < days.Length; i++)
			{
				days[i].Checked = dayFlags[i];
				// With workDays 5, Saturday and Sunday are disabled but keep their stored check,
				// which OK writes back unchanged.
				days[i].Enabled = i < workDays;
			}
		}

		private void InitializeComponent()
		{
			string[] dayNames = new string[] { "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday" };
			this.lblFinish = new System.Windows.Forms.Label();
			this.btnOK = new System.Windows.Forms.Button();
			this.btnCancel = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// lblFinish
			// 
			this.lblFinish.Location = new System.Drawing.Point(12, 9);
			this.lblFinish.Name = "lblFinish";
			this.lblFinish.Size = new System.Drawing.Size(220, 16);
			this.lblFinish.TabIndex = 0;
			this.lblFinish.Text = "Finish charging on:";
			// 
			// days
			// 
			this.days = new CheckBox[dayNames.Length];
			for (int i = 0; i < dayNames.Length; i++)
			{
				this.days[i] = new System.Windows.Forms.CheckBox();
				this.days[i].Location = new System.Drawing.Point(24, 30 + 22 * i);
				this.days[i].Name = "chk" + dayNames[i];
				this.days[i].Size = new System.Drawing.Size(120, 20);
				this.days[i].TabIndex = 1 + i;
				this.days[i].Text = dayNames[i];
				this.Controls.Add(this.days[i]);
			}
			// 
			// btnOK
			// 
			this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.btnOK.Location = new System.Drawing.Point(40, 192);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(75, 23);
			this.btnOK.TabIndex = 8;
			this.btnOK.Text = "OK";
			this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
			// 
			// btnCancel
			// 
			this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.btnCancel.Location = new System.Drawing.Point(128, 192);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(75, 23);
			this.btnCancel.TabIndex = 9;
			this.btnCancel.Text = "Cancel";
			// 
			// FinishSchedule
			// 
			this.AcceptButton = this.btnOK;
			this.CancelButton = this.btnCancel;
			this.ClientSize = new System.Drawing.Size(244, 228);
			this.Controls.Add(this.btnCancel);
			this.Controls.Add(this.btnOK);
			this.Controls.Add(this.lblFinish);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "FinishSchedule";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "Adjust Finishing";
			this.ResumeLayout(false);
		}

		private void btnOK_Click(object sender, EventArgs e)
		{
			finish.Mon = days[0].Checked;
			finish.Tue = days[1].Checked;
			finish.Wed = days[2].Checked;
			finish.Thur = days[3].Checked;
			finish.Fri = days[4].Checked;
			finish.Sat = days[5].Checked;
			finish.Sun = days[6].Checked;
			MainForm.getMainForm().UpdateChargeGraph();
		}
	}
}
