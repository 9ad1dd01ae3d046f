using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace LanleNo.ROI
{
	/// <summary>
	/// Summary description for roiNoteSummary.
	/// </summary>
	public class roiNoteSummary : System.Windows.Forms.UserControl
	{
		/// <summary>
		/// Category title drawn in WhiteSmoke on the gray panel background.
		/// </summary>
		private System.Windows.Forms.Label txtCategory;
		/// <summary>
		/// Multiline note box that is private, with no accessor shown, so the note text can only be
		/// set from inside this class.
		/// </summary>
		private System.Windows.Forms.TextBox txtNote;
		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public roiNoteSummary()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
		}

		/// <summary> 
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Managed components are disposed only on an explicit Dispose, not during
			// finalisation.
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
			this.txtNote = new System.Windows.Forms.TextBox();
			this.SuspendLayout();
			// 
			// txtCategory
			// 
			this.txtCategory.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.txtCategory.ForeColor = System.Drawing.Color.WhiteSmoke;
			this.txtCategory.Location = new System.Drawing.Point(0, 0);
			this.txtCategory.Name = "txtCategory";
			this.txtCategory.Size = new System.Drawing.Size(168, 24);
			this.txtCategory.TabIndex = 0;
			// 
			// txtNote
			// 
			this.txtNote.Location = new System.Drawing.Point(8, 24);
			this.txtNote.Multiline = true;
			this.txtNote.Name = "txtNote";
			this.txtNote.Size = new System.Drawing.Size(688, 104);
			this.txtNote.TabIndex = 1;
			this.txtNote.Text = "";
			// 
			// roiNoteSummary
			// 
			this.BackColor = System.Drawing.Color.Gray;
			this.Controls.Add(this.txtNote);
			this.Controls.Add(this.txtCategory);
			this.Name = "roiNoteSummary";
			this.Size = new System.Drawing.Size(696, 150);
			this.ResumeLayout(false);

		}
		#endregion
	}
}
