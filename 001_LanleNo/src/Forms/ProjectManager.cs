/*
 * Shows a dialog listing recent project files, each with its last-saved and last-emailed times,
 * and lets the user open one, browse for another, or email the selected one. The caller sets Files
 * before showing the form, and Load then builds one row per path, reading dates through
 * parent.contact and collecting paths that throw into InvalidContacts. Selecting a row,
 * double-clicking or browsing all set selectedFile. Open closes with DialogResult.OK only when
 * selectedFile is non-empty, so the caller reads SelectedFile afterwards.
 */
using System;
using System.Collections;
using System.Windows.Forms;
using System.Drawing;

namespace LanleNo.Forms 
{
	public class ProjectManager : Form
	{
		#region Windows Designer Code		
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.ListView lvProject;
		private System.Windows.Forms.ColumnHeader lvColHeader1;
		private System.Windows.Forms.ColumnHeader lvColHeader2;
		private System.Windows.Forms.Button btnOpenProject;
		private System.Windows.Forms.Button btnClose;
		private System.Windows.Forms.Button btnBrowse;
		private System.Windows.Forms.Button btnEmailProject;
		private System.Windows.Forms.ColumnHeader lvColHeader3;
		private System.Windows.Forms.ToolTip ttProject;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		protected override void Dispose( bool disposing )
		{
			if (disposing && ( components != null )) {
				components.Dispose();
			}
			base.Dispose( disposing );
		}
		#endregion
		

		#region Properties		
		/// <summary>
		/// Returns the live list of paths that failed during load. It is never cleared, so every
		/// reload that fails on a path appends that path again.
		/// </summary>
		public System.Collections.ArrayList InvalidContacts
		{
			get { return badfiles; }
		}
		#endregion
		

		#region Fields		
		private System.Collections.ArrayList badfiles = new System.Collections.ArrayList();
		/// <summary>
		/// When this is null, Load adds no rows.
		/// </summary>
		private System.Collections.ArrayList files = null;
		/// <summary>
		/// The empty string means nothing is selected, and the Open and Email handlers test for
		/// exactly that value.
		/// </summary>
		private string selectedFile = "";
		private MainForm parent = null;
		#endregion
		

		#region Constructors
		public ProjectManager(MainForm Parent) 
		{
			//initialize from design
			InitializeComponent();


			//set the parent
			parent = Parent;


			//add events
			lvProject.ItemSelectionChanged += new ListViewItemSelectionChangedEventHandler(lvProject_ItemSelectionChanged);
			lvProject.MouseDoubleClick += new MouseEventHandler(lvProject_MouseDoubleClick);
			lvProject.ListViewItemSorter = new ProjectComparer();
		}
		#endregion
		

		#region Events/ListView		
		/// <summary>
		/// Takes the path from the hit row's Tag and reuses the Open handler, so a double-click
		/// opens a file without depending on the selection event.
		/// </summary>
		private void lvProject_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			//Handle MouseDoubleClick on the project list
			ListViewHitTestInfo info = lvProject.HitTest(e.X, e.Y);


			//Hittest returns null item if there are no items in the list
			if (info.Item != null) {
				selectedFile = (string)info.Item.Tag;
				btnOpenProject_Click(sender, e);
			}
		}

		/// <summary>
		/// selectedFile mirrors the Tag of the selected row, and Open and Email are enabled only
		/// while a row is selected. HoverSelection is on, so hovering can change the selection too.
		/// </summary>
		private void lvProject_ItemSelectionChanged(object sender, ListViewItemSelectionChangedEventArgs e)
		{
			//Handle Itemslectionchanged to enable/disable the open and email buttons
			if (e.IsSelected == true) {
				selectedFile = (string)e.Item.Tag;


				//enable the buttons if there is a selection
				btnOpenProject.Enabled = true;
				btnEmailProject.Enabled = true;
			} else {
				selectedFile = "";


				//disable the buttons if there is no selection
				btnOpenProject.Enabled = false;
				btnEmailProject.Enabled = false;
			}
		}
		#endregion
		

		#region Events/Form		
		//***** Files Collection *****
		public ArrayList Files
		{
			get { return files; }
			set { files = value; }
		}
		public string SelectedFile
		{
			get { return selectedFile; }
		}
		#endregion
		#region Events/General		
		/// <summary>
		/// Rebuilds the rows from files. Dates not after 1 Jan 2005 are shown as dashes; for
		/// example, a last-emailed date of 1 Jan 2000 shows "    --------". "G" formats the date in
		/// the current culture's short date and long time.
		/// </summary>
		private void Project_Load(object sender, EventArgs e)
		{
			string path = "";

			//clear the list
			if (files != null) {
				lvProject.Items.Clear();


				//for each file add an item to the listview
				for (int i = 0; i < files.Count; i++) {
					try {
						path = (string)files[i];


						//get history
						DateTime LastSaved, LastEmailed;
						DateTime earlytime = new DateTime(2005, 1, 1);
						parent.contact.GetProjectHistory(path, out LastSaved, out LastEmailed);


						//create item 
						ListViewItem item = new ListViewItem(GetFilenameFromFullPath(path));
						item.Tag = path;


						//doube check last saved
						if (LastSaved > earlytime) 
							item.SubItems.Add(LastSaved.ToString("G"));
						else
							item.SubItems.Add("    --------");


						//check last emailed
						if (LastEmailed > earlytime) 
							item.SubItems.Add(LastEmailed.ToString("G"));
						else 
							item.SubItems.Add("    --------");


						//add to list
						lvProject.Items.Add(item);
					} catch (Exception f) {
						// A failing path gets no row and is added to badfiles, and the loop goes
						// on with the next file.
						MessageBox.Show("Problem loading contact " + path + " : " + f.Message + " contact removed from project list.");
						badfiles.Add(path);
					}
				}
			}
		}
		/// <summary>
		/// The form has no control box, so it closes only through these buttons. Close clears the
		/// selection and leaves DialogResult unset.
		/// </summary>
		private void btnOpenProject_Click(object sender, EventArgs e)
		{
			if (selectedFile != "") {
				//set the dialog result to ok
				DialogResult = DialogResult.OK;
				Close();
			}
		}
		private void btnClose_Click(object sender, EventArgs e)
		{
			selectedFile = "";
			Close();
		}
		/// <summary>
		/// Opens the parent's file dialog in ProjectDirectory. On OK, it saves the folder by
		/// removing the file name, so "C:\Proj\a.pv" gives "C:\Proj\".
		/// </summary>
		private void btnBrowse_Click(object sender, EventArgs e)
		{
			//use dialog from parent
			parent.openModelFileDialog.InitialDirectory = parent.ProjectDirectory;
			System.Windows.Forms.DialogResult result = parent.openModelFileDialog.ShowDialog(this);
			if (result == DialogResult.OK) {
				selectedFile = parent.openModelFileDialog.FileName;


				//update the project directory
				parent.ProjectDirectory = selectedFile.Replace(parent.FilenameFromPath(selectedFile), "");

				btnOpenProject_Click(sender, e);
			}
		}
		/// <summary>
		/// Splits on backslashes and returns the last piece. "C:\Proj\site.pv" gives "site.pv", a
		/// path without a backslash comes back whole, and a trailing backslash gives "".
		/// </summary>
		private string GetFilenameFromFullPath(string Path)
		{
			string[] arPath = new string[] { @"\" };
			string[] arReturn;


			//split the path
			arReturn = Path.Split(arPath, StringSplitOptions.None);


			//return the last arReturn
			return arReturn[arReturn.GetUpperBound(0)];
		}
		#endregion
		/// <summary>
		/// On success, the handler records the current time as the email date and reloads the rows
		/// so the Last Emailed column shows it. The wait cursor stays until the message box is
		/// dismissed.
		/// </summary>
		private void btnEmailProject_Click(object sender, EventArgs e)
		{
			//can't happen but check
			if (selectedFile != "") {
				//change cursor
				this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
				string msg;


				//try to send the email
				if (parent.SendEmail(selectedFile)) {
					//update history
					parent.contact.UpdateProjectEmailDate(selectedFile, System.DateTime.Now);
					msg = "Email sent";


					//update the list
					Project_Load(sender, e);
				} else {
					msg = "Email failed to send";
				}


				MessageBox.Show (msg, "Email", MessageBoxButtons.OK);


				//reset cursor
				this.Cursor = System.Windows.Forms.Cursors.Default;
			}
		}

		/// <summary>
		/// Shows the full path of the current selection, not the short name shown in the row.
		/// </summary>
		private void ttProject_Popup(object sender, PopupEventArgs e)
		{
			//Display the full path
			ttProject.SetToolTip(lvProject, selectedFile);
		}
		
		#region Windows Designer Code		
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ProjectManager));
			this.label1 = new System.Windows.Forms.Label();
			this.lvProject = new System.Windows.Forms.ListView();
			this.lvColHeader1 = new System.Windows.Forms.ColumnHeader();
			this.lvColHeader2 = new System.Windows.Forms.ColumnHeader();
			this.lvColHeader3 = new System.Windows.Forms.ColumnHeader();
			this.btnEmailProject = new System.Windows.Forms.Button();
			this.btnOpenProject = new System.Windows.Forms.Button();
			this.btnBrowse = new System.Windows.Forms.Button();
			this.btnClose = new System.Windows.Forms.Button();
			this.ttProject = new System.Windows.Forms.ToolTip(this.components);
			this.SuspendLayout();
			// 
			// label1
			// 
			this.label1.AutoSize = true;
			this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.label1.ForeColor = System.Drawing.Color.Black;
			this.label1.Location = new System.Drawing.Point(13, 8);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(98, 13);
			this.label1.TabIndex = 0;
			this.label1.Text = "Recent Projects";
			// 
			// lvProject
			// 
			this.lvProject.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.lvColHeader1,
            this.lvColHeader2,
            this.lvColHeader3});
			this.lvProject.FullRowSelect = true;
			this.lvProject.HideSelection = false;
			this.lvProject.HoverSelection = true;
			this.lvProject.Location = new System.Drawing.Point(12, 24);
			this.lvProject.MultiSelect = false;
			this.lvProject.Name = "lvProject";
			this.lvProject.ShowItemToolTips = true;
			this.lvProject.Size = new System.Drawing.Size(458, 110);
			this.lvProject.TabIndex = 1;
			this.lvProject.UseCompatibleStateImageBehavior = false;
			this.lvProject.View = System.Windows.Forms.View.Details;
			// 
			// lvColHeader1
			// 
			this.lvColHeader1.Text = "Filename";
			this.lvColHeader1.Width = 182;
			// 
			// lvColHeader2
			// 
			this.lvColHeader2.Text = "Last Modified";
			this.lvColHeader2.Width = 131;
			// 
			// lvColHeader3
			// 
			this.lvColHeader3.Text = "Last Emailed";
			this.lvColHeader3.Width = 122;
			// 
			// btnEmailProject
			// 
			this.btnEmailProject.Enabled = false;
			this.btnEmailProject.Location = new System.Drawing.Point(476, 82);
			this.btnEmailProject.Name = "btnEmailProject";
			this.btnEmailProject.Size = new System.Drawing.Size(81, 23);
			this.btnEmailProject.TabIndex = 2;
			this.btnEmailProject.Text = "Email";
			this.btnEmailProject.UseVisualStyleBackColor = true;
			this.btnEmailProject.Click += new System.EventHandler(this.btnEmailProject_Click);
			// 
			// btnOpenProject
			// 
			this.btnOpenProject.Enabled = false;
			this.btnOpenProject.Location = new System.Drawing.Point(476, 24);
			this.btnOpenProject.Name = "btnOpenProject";
			this.btnOpenProject.Size = new System.Drawing.Size(81, 23);
			this.btnOpenProject.TabIndex = 3;
			this.btnOpenProject.Text = "Open";
			this.btnOpenProject.UseVisualStyleBackColor = true;
			this.btnOpenProject.Click += new System.EventHandler(this.btnOpenProject_Click);
			// 
			// btnBrowse
			// 
			this.btnBrowse.Location = new System.Drawing.Point(476, 53);
			this.btnBrowse.Name = "btnBrowse";
			this.btnBrowse.Size = new System.Drawing.Size(81, 23);
			this.btnBrowse.TabIndex = 4;
			this.btnBrowse.Text = "Browse...";
			this.btnBrowse.UseVisualStyleBackColor = true;
			this.btnBrowse.Click += new System.EventHandler(this.btnBrowse_Click);
			// 
			// btnClose
			// 
			this.btnClose.Location = new System.Drawing.Point(476, 111);
			this.btnClose.Name = "btnClose";
			this.btnClose.Size = new System.Drawing.Size(81, 23);
			this.btnClose.TabIndex = 5;
			this.btnClose.Text = "Close";
			this.btnClose.UseVisualStyleBackColor = true;
			this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
			// 
			// ttProject
			// 
			this.ttProject.ToolTipTitle = "Project File";
			this.ttProject.Popup += new System.Windows.Forms.PopupEventHandler(this.ttProject_Popup);
			// 
			// ProjectManager
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(211)))), ((int)(((byte)(144)))), ((int)(((byte)(28)))));
			this.ClientSize = new System.Drawing.Size(569, 151);
			this.ControlBox = false;
			this.Controls.Add(this.btnClose);
			this.Controls.Add(this.btnBrowse);
			this.Controls.Add(this.btnOpenProject);
			this.Controls.Add(this.btnEmailProject);
			this.Controls.Add(this.lvProject);
			this.Controls.Add(this.label1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "ProjectManager";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "PowerView Project Manager";
			this.Load += new System.EventHandler(this.Project_Load);
			this.ResumeLayout(false);
			this.PerformLayout();

		}
		#endregion
	}
}
