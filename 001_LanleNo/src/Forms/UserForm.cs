/*
 * Edits the sales contact's name, starting from the main window's value; OK saves it and copies it
 * to the main menu, while Cancel leaves both as they were.
 */
using System;
using System.Windows.Forms;

namespace LanleNo.Forms
{
	/// <summary>
	/// The user information: the sales contact's name, kept through MainForm.SaveSalesman.
	/// </summary>
	public class UserForm : Form
	{
		private System.Windows.Forms.Label lblSalesman;
		private System.Windows.Forms.TextBox txtSalesman;
		private System.Windows.Forms.Button btnOK;
		private System.Windows.Forms.Button btnCancel;

		public UserForm()
		{
			InitializeComponent();
			txtSalesman.Text = MainForm.getMainForm().Salesman;
		}

		private void btnOK_Click(object sender, EventArgs e)
		{
			MainForm.getMainForm().SaveSalesman(txtSalesman.Text);
			// The menu's SalesmanName setter suppresses its TextChanged, so this copy doesn't mark
			// the project dirty.
			MainForm.getMainForm().getMainMenuScreen().SalesmanName = txtSalesman.Text;
			Close();
		}

		#region Windows Form Designer generated code
		private void InitializeComponent()
		{
			this.lblSalesman = new System.Windows.Forms.Label();
			this.txtSalesman = new System.Windows.Forms.TextBox();
			this.btnOK = new System.Windows.Forms.Button();
			this.btnCancel = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// lblSalesman
			// 
			this.lblSalesman.Location = new System.Drawing.Point(12, 15);
			this.lblSalesman.Name = "lblSalesman";
			this.lblSalesman.Size = new System.Drawing.Size(90, 20);
			this.lblSalesman.Text = "Sales contact";
			// 
			// txtSalesman
			// 
			this.txtSalesman.Location = new System.Drawing.Point(108, 12);
			this.txtSalesman.Name = "txtSalesman";
			this.txtSalesman.Size = new System.Drawing.Size(200, 20);
			this.txtSalesman.TabIndex = 0;
			// 
			// btnOK
			// 
			this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.btnOK.Location = new System.Drawing.Point(152, 46);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(75, 23);
			this.btnOK.TabIndex = 1;
			this.btnOK.Text = "OK";
			this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
			// 
			// btnCancel
			// 
			this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.btnCancel.Location = new System.Drawing.Point(233, 46);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(75, 23);
			this.btnCancel.TabIndex = 2;
			this.btnCancel.Text = "Cancel";
			// 
			// UserForm
			// 
			this.AcceptButton = this.btnOK;
			this.CancelButton = this.btnCancel;
			this.ClientSize = new System.Drawing.Size(320, 81);
			this.Controls.Add(this.btnCancel);
			this.Controls.Add(this.btnOK);
			this.Controls.Add(this.txtSalesman);
			this.Controls.Add(this.lblSalesman);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "UserForm";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "User Information";
			this.ResumeLayout(false);
			this.PerformLayout();
		}
		#endregion
	}
}
