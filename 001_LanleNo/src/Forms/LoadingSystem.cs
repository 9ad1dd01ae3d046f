/*
 * A progress window: Start sets the bar to zero, PercentComplete moves it, clamped to the bar's
 * range, and Loaded closes the window.
 */
using System;
using System.Windows.Forms;

namespace LanleNo.Forms
{
	/// <summary>
	/// Shows the progress while the main window builds its screens.
	/// </summary>
	public class LoadingSystem : Form
	{
		private System.Windows.Forms.Label lblLoading;
		private System.Windows.Forms.ProgressBar pbLoading;

		public LoadingSystem()
		{
			InitializeComponent();
		}

		public void Start()
		{
			pbLoading.Value = 0;
			// Refresh paints at once instead of waiting for the message loop.
			Refresh();
		}

		public void PercentComplete(int percent)
		{
			pbLoading.Value = Math.Max(pbLoading.Minimum, Math.Min(pbLoading.Maximum, percent));
			Refresh();
		}

		public void Loaded()
		{
			Close();
		}

		#region Windows Form Designer generated code
		private void InitializeComponent()
		{
			this.lblLoading = new System.Windows.Forms.Label();
			this.pbLoading = new System.Windows.Forms.ProgressBar();
			this.SuspendLayout();
			// 
			// lblLoading
			// 
			this.lblLoading.Location = new System.Drawing.Point(12, 12);
			this.lblLoading.Name = "lblLoading";
			this.lblLoading.Size = new System.Drawing.Size(296, 20);
			this.lblLoading.Text = "Loading PowerView...";
			// 
			// pbLoading
			// 
			this.pbLoading.Location = new System.Drawing.Point(12, 38);
			this.pbLoading.Name = "pbLoading";
			this.pbLoading.Size = new System.Drawing.Size(296, 20);
			// 
			// LoadingSystem
			// 
			this.ClientSize = new System.Drawing.Size(320, 72);
			this.ControlBox = false;
			this.Controls.Add(this.pbLoading);
			this.Controls.Add(this.lblLoading);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Name = "LoadingSystem";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "PowerView";
			this.ResumeLayout(false);
		}
		#endregion
	}
}
