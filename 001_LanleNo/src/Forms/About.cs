/*
 * Shows a fixed-size dialog with the program's name and a version line built at construction from
 * the main window's variant and version; OK is its accept button.
 */
using System;
using System.Windows.Forms;

namespace LanleNo.Forms
{
	/// <summary>
	/// The program's name, variant and version.
	/// </summary>
	public class About : Form
	{
		private System.Windows.Forms.Label lblProgram;
		private System.Windows.Forms.Label lblVersion;
		private System.Windows.Forms.Button btnOK;

		public About()
		{
			InitializeComponent();
			lblVersion.Text = MainForm.getMainForm().ProgramVariant + "  Version " + MainForm.getMainForm().Version;
		}

		#region Windows Form Designer generated code
		private void InitializeComponent()
		{
			this.lblProgram = new System.Windows.Forms.Label();
			this.lblVersion = new System.Windows.Forms.Label();
			this.btnOK = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// lblProgram
			// 
			this.lblProgram.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold);
			this.lblProgram.Location = new System.Drawing.Point(12, 12);
			this.lblProgram.Name = "lblProgram";
			this.lblProgram.Size = new System.Drawing.Size(296, 24);
			this.lblProgram.Text = "PowerView";
			// 
			// lblVersion
			// 
			this.lblVersion.Location = new System.Drawing.Point(12, 44);
			this.lblVersion.Name = "lblVersion";
			this.lblVersion.Size = new System.Drawing.Size(296, 20);
			// 
			// btnOK
			// 
			this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.btnOK.Location = new System.Drawing.Point(233, 76);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(75, 23);
			this.btnOK.Text = "OK";
			// 
			// About
			// 
			this.AcceptButton = this.btnOK;
			this.ClientSize = new System.Drawing.Size(320, 111);
			this.Controls.Add(this.btnOK);
			this.Controls.Add(this.lblVersion);
			this.Controls.Add(this.lblProgram);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "About";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "About PowerView";
			this.ResumeLayout(false);
		}
		#endregion
	}
}
