/*
 * User control for a vehicle's energy settings: per-shift power draw, batteries-per-shift values,
 * and whether and which named energy profile is used. LoadFromData must run first. It picks the
 * schedule whose InUse flags gate the shift boxes, fills the controls from the vehicle's custom
 * shift, and sets LoadingData so the change handlers neither redraw nor write to the vehicle
 * meanwhile. The CheckedChanged handlers keep the three mode checkboxes mutually exclusive, and
 * they ask the main form to redraw the charge graph and to add or remove the energy database tab.
 * SaveToData writes the text boxes back into the custom shift.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using XMLData;
using C1.Win.C1Chart;
using LanleNo.User_Classes;

namespace LanleNo.User_Controls
{
	public class feasibilityEnergy : System.Windows.Forms.UserControl
	{
		public feasibilityEnergy()
		{
			InitializeComponent();

			// Set up the TextBox arrays
			powerDraw = new TextBox[ScheduleDefaults.NUMSHIFTS];
			powerDraw[0] = txtApH1;
			powerDraw[1] = txtApH2;
			powerDraw[2] = txtApH3;
			batteriesPerShift = new TextBox[ScheduleDefaults.NUMSHIFTS];
			batteriesPerShift[0] = txtBPS1;
			batteriesPerShift[1] = txtBPS2;
			batteriesPerShift[2] = txtBPS3;

			// Disable battery per shift
			chkBatteriesPerShift.Visible = false;
			lblBPS_1.Visible = false;
			lblBPS_2.Visible = false;
			lblBPS_3.Visible = false;
			txtBPS1.Visible = false;
			txtBPS2.Visible = false;
			txtBPS3.Visible = false;

			// Get reference to the main form
			mf				  = MainForm.getMainForm();

			// Disable profile settings until a vehicle is loaded.
			chkUseEnergyProfile.Enabled = false;
			// Until LoadFromData sets vehicle, the profile handlers would dereference a null
			// vehicle, so these controls start disabled.
			btnNewProfile.Enabled = false;
			cbEnergyProfile.Enabled = false;
			
		}

		TextBox[]					powerDraw;
		TextBox[]					batteriesPerShift;
		feasibilityTabBase			Base;
		private TextBox txtBPS3;
		private TextBox txtBPS2;
		private Label lblBPS_3;
		private Label lblBPS_2;
		private Label lblBPS_1;
		private TextBox txtBPS1;
		private CheckBox chkBatteriesPerShift;
		private CheckBox chkPowerDrawPerShift;
		private Label label43;
		private Label label42;
		private Label label41;
		private TextBox txtApH3;
		private TextBox txtApH2;
		private TextBox txtApH1;
		private Label label40;
		private CheckBox chkUseEnergyProfile;
		private ComboBox cbEnergyProfile;
		private Button btnNewProfile;
		/// <summary>
		/// Schedule whose values are shown and saved; null until LoadFromData runs.
		/// </summary>
		ShiftScheduleData			 srcData = null;
		/// <summary>
		/// Schedule whose per-shift InUse flags decide which text boxes may be enabled.
		/// </summary>
		ShiftScheduleData			 activeShift = null;
		VehicleData				 vehicle = null;
		/// <summary>
		/// True while LoadFromData fills controls, so the handlers skip graph updates and vehicle
		/// writes.
		/// </summary>
		bool						LoadingData = false;
		MainForm					mf = null;


		/// <summary> 
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
	
		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		#region Component Designer generated code
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.txtBPS3 = new System.Windows.Forms.TextBox();
			this.txtBPS2 = new System.Windows.Forms.TextBox();
			this.lblBPS_3 = new System.Windows.Forms.Label();
			this.lblBPS_2 = new System.Windows.Forms.Label();
			this.lblBPS_1 = new System.Windows.Forms.Label();
			this.txtBPS1 = new System.Windows.Forms.TextBox();
			this.chkBatteriesPerShift = new System.Windows.Forms.CheckBox();
			this.chkPowerDrawPerShift = new System.Windows.Forms.CheckBox();
			this.label43 = new System.Windows.Forms.Label();
			this.label42 = new System.Windows.Forms.Label();
			this.label41 = new System.Windows.Forms.Label();
			this.txtApH3 = new System.Windows.Forms.TextBox();
			this.txtApH2 = new System.Windows.Forms.TextBox();
			this.txtApH1 = new System.Windows.Forms.TextBox();
			this.label40 = new System.Windows.Forms.Label();
			this.chkUseEnergyProfile = new System.Windows.Forms.CheckBox();
			this.cbEnergyProfile = new System.Windows.Forms.ComboBox();
			this.btnNewProfile = new System.Windows.Forms.Button();
			this.Base = new LanleNo.User_Controls.feasibilityTabBase();
			this.SuspendLayout();
			// 
			// txtBPS3
			// 
			this.txtBPS3.Enabled = false;
			this.txtBPS3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.txtBPS3.Location = new System.Drawing.Point(90, 250);
			this.txtBPS3.MaxLength = 4;
			this.txtBPS3.Name = "txtBPS3";
			this.txtBPS3.Size = new System.Drawing.Size(38, 20);
			this.txtBPS3.TabIndex = 90;
			// 
			// txtBPS2
			// 
			this.txtBPS2.Enabled = false;
			this.txtBPS2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.txtBPS2.Location = new System.Drawing.Point(90, 223);
			this.txtBPS2.MaxLength = 4;
			this.txtBPS2.Name = "txtBPS2";
			this.txtBPS2.Size = new System.Drawing.Size(38, 20);
			this.txtBPS2.TabIndex = 89;
			// 
			// lblBPS_3
			// 
			this.lblBPS_3.BackColor = System.Drawing.Color.Transparent;
			this.lblBPS_3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblBPS_3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.lblBPS_3.Location = new System.Drawing.Point(64, 252);
			this.lblBPS_3.Name = "lblBPS_3";
			this.lblBPS_3.Size = new System.Drawing.Size(20, 16);
			this.lblBPS_3.TabIndex = 88;
			this.lblBPS_3.Text = "3:";
			// 
			// lblBPS_2
			// 
			this.lblBPS_2.BackColor = System.Drawing.Color.Transparent;
			this.lblBPS_2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblBPS_2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.lblBPS_2.Location = new System.Drawing.Point(64, 226);
			this.lblBPS_2.Name = "lblBPS_2";
			this.lblBPS_2.Size = new System.Drawing.Size(20, 16);
			this.lblBPS_2.TabIndex = 87;
			this.lblBPS_2.Text = "2:";
			// 
			// lblBPS_1
			// 
			this.lblBPS_1.BackColor = System.Drawing.Color.Transparent;
			this.lblBPS_1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblBPS_1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.lblBPS_1.Location = new System.Drawing.Point(64, 199);
			this.lblBPS_1.Name = "lblBPS_1";
			this.lblBPS_1.Size = new System.Drawing.Size(20, 16);
			this.lblBPS_1.TabIndex = 86;
			this.lblBPS_1.Text = "1:";
			// 
			// txtBPS1
			// 
			this.txtBPS1.Enabled = false;
			this.txtBPS1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.txtBPS1.Location = new System.Drawing.Point(91, 197);
			this.txtBPS1.MaxLength = 4;
			this.txtBPS1.Name = "txtBPS1";
			this.txtBPS1.Size = new System.Drawing.Size(38, 20);
			this.txtBPS1.TabIndex = 85;
			// 
			// chkBatteriesPerShift
			// 
			this.chkBatteriesPerShift.AutoSize = true;
			this.chkBatteriesPerShift.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.chkBatteriesPerShift.Location = new System.Drawing.Point(43, 179);
			this.chkBatteriesPerShift.Name = "chkBatteriesPerShift";
			this.chkBatteriesPerShift.Size = new System.Drawing.Size(109, 17);
			this.chkBatteriesPerShift.TabIndex = 84;
			this.chkBatteriesPerShift.Text = "Batteries per Shift";
			this.chkBatteriesPerShift.UseVisualStyleBackColor = true;
			this.chkBatteriesPerShift.CheckedChanged += new System.EventHandler(this.chkBatteriesPerShift_CheckedChanged);
			// 
			// chkPowerDrawPerShift
			// 
			this.chkPowerDrawPerShift.AutoSize = true;
			this.chkPowerDrawPerShift.ForeColor = System.Drawing.Color.Black;
			this.chkPowerDrawPerShift.Location = new System.Drawing.Point(42, 50);
			this.chkPowerDrawPerShift.Name = "chkPowerDrawPerShift";
			this.chkPowerDrawPerShift.Size = new System.Drawing.Size(126, 17);
			this.chkPowerDrawPerShift.TabIndex = 83;
			this.chkPowerDrawPerShift.Text = "Power Draw per Shift";
			this.chkPowerDrawPerShift.UseVisualStyleBackColor = true;
			this.chkPowerDrawPerShift.CheckedChanged += new System.EventHandler(this.chkPowerDrawPerShift_CheckedChanged);
			// 
			// label43
			// 
			this.label43.BackColor = System.Drawing.Color.Transparent;
			this.label43.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.label43.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label43.Location = new System.Drawing.Point(64, 145);
			this.label43.Name = "label43";
			this.label43.Size = new System.Drawing.Size(20, 16);
			this.label43.TabIndex = 82;
			this.label43.Text = "3:";
			// 
			// label42
			// 
			this.label42.BackColor = System.Drawing.Color.Transparent;
			this.label42.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.label42.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label42.Location = new System.Drawing.Point(64, 119);
			this.label42.Name = "label42";
			this.label42.Size = new System.Drawing.Size(20, 16);
			this.label42.TabIndex = 81;
			this.label42.Text = "2:";
			// 
			// label41
			// 
			this.label41.BackColor = System.Drawing.Color.Transparent;
			this.label41.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.label41.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label41.Location = new System.Drawing.Point(64, 92);
			this.label41.Name = "label41";
			this.label41.Size = new System.Drawing.Size(20, 16);
			this.label41.TabIndex = 80;
			this.label41.Text = "1:";
			// 
			// txtApH3
			// 
			this.txtApH3.Enabled = false;
			this.txtApH3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.txtApH3.Location = new System.Drawing.Point(86, 142);
			this.txtApH3.Name = "txtApH3";
			this.txtApH3.Size = new System.Drawing.Size(49, 20);
			this.txtApH3.TabIndex = 79;
			this.txtApH3.TextChanged += new System.EventHandler(this.DataChanged);
			// 
			// txtApH2
			// 
			this.txtApH2.Enabled = false;
			this.txtApH2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.txtApH2.Location = new System.Drawing.Point(86, 116);
			this.txtApH2.Name = "txtApH2";
			this.txtApH2.Size = new System.Drawing.Size(49, 20);
			this.txtApH2.TabIndex = 78;
			this.txtApH2.TextChanged += new System.EventHandler(this.DataChanged);
			// 
			// txtApH1
			// 
			this.txtApH1.Enabled = false;
			this.txtApH1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.txtApH1.Location = new System.Drawing.Point(86, 90);
			this.txtApH1.Name = "txtApH1";
			this.txtApH1.Size = new System.Drawing.Size(49, 20);
			this.txtApH1.TabIndex = 77;
			this.txtApH1.TextChanged += new System.EventHandler(this.DataChanged);
			// 
			// label40
			// 
			this.label40.BackColor = System.Drawing.Color.Transparent;
			this.label40.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.label40.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label40.Location = new System.Drawing.Point(64, 67);
			this.label40.Name = "label40";
			this.label40.Size = new System.Drawing.Size(100, 20);
			this.label40.TabIndex = 76;
			this.label40.Text = "(Amps per Hour)";
			// 
			// chkUseEnergyProfile
			// 
			this.chkUseEnergyProfile.AutoSize = true;
			this.chkUseEnergyProfile.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.chkUseEnergyProfile.Location = new System.Drawing.Point(196, 50);
			this.chkUseEnergyProfile.Name = "chkUseEnergyProfile";
			this.chkUseEnergyProfile.Size = new System.Drawing.Size(113, 17);
			this.chkUseEnergyProfile.TabIndex = 91;
			this.chkUseEnergyProfile.Text = "Use Energy Profile";
			this.chkUseEnergyProfile.UseVisualStyleBackColor = true;
			this.chkUseEnergyProfile.CheckedChanged += new System.EventHandler(this.chkUseEnergyProfile_CheckedChanged);
			// 
			// cbEnergyProfile
			// 
			this.cbEnergyProfile.BackColor = System.Drawing.SystemColors.ControlLight;
			this.cbEnergyProfile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbEnergyProfile.Enabled = false;
			this.cbEnergyProfile.FormattingEnabled = true;
			this.cbEnergyProfile.Location = new System.Drawing.Point(196, 87);
			this.cbEnergyProfile.Name = "cbEnergyProfile";
			this.cbEnergyProfile.Size = new System.Drawing.Size(158, 21);
			this.cbEnergyProfile.TabIndex = 92;
			this.cbEnergyProfile.SelectedIndexChanged += new System.EventHandler(this.cbEneryProfile_SelectedIndexChanged);
			// 
			// btnNewProfile
			// 
			this.btnNewProfile.BackColor = System.Drawing.SystemColors.ButtonFace;
			this.btnNewProfile.Location = new System.Drawing.Point(371, 86);
			this.btnNewProfile.Name = "btnNewProfile";
			this.btnNewProfile.Size = new System.Drawing.Size(75, 23);
			this.btnNewProfile.TabIndex = 93;
			this.btnNewProfile.Text = "New";
			this.btnNewProfile.UseVisualStyleBackColor = false;
			this.btnNewProfile.Click += new System.EventHandler(this.btnNewProfile_Click);
			// 
			// Base
			// 
			this.Base.BackColor = System.Drawing.Color.Transparent;
			this.Base.Dock = System.Windows.Forms.DockStyle.Top;
			this.Base.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Base.Location = new System.Drawing.Point(0, 0);
			this.Base.Name = "Base";
			this.Base.Size = new System.Drawing.Size(890, 48);
			this.Base.TabIndex = 3;
			// 
			// feasibilityEnergy
			// 
			this.BackColor = System.Drawing.SystemColors.AppWorkspace;
			this.Controls.Add(this.btnNewProfile);
			this.Controls.Add(this.cbEnergyProfile);
			this.Controls.Add(this.chkUseEnergyProfile);
			this.Controls.Add(this.txtBPS3);
			this.Controls.Add(this.txtBPS2);
			this.Controls.Add(this.lblBPS_3);
			this.Controls.Add(this.lblBPS_2);
			this.Controls.Add(this.lblBPS_1);
			this.Controls.Add(this.txtBPS1);
			this.Controls.Add(this.chkBatteriesPerShift);
			this.Controls.Add(this.chkPowerDrawPerShift);
			this.Controls.Add(this.label43);
			this.Controls.Add(this.label42);
			this.Controls.Add(this.label41);
			this.Controls.Add(this.txtApH3);
			this.Controls.Add(this.txtApH2);
			this.Controls.Add(this.txtApH1);
			this.Controls.Add(this.label40);
			this.Controls.Add(this.Base);
			this.Name = "feasibilityEnergy";
			this.Size = new System.Drawing.Size(890, 581);
			this.ResumeLayout(false);
			this.PerformLayout();

		}
		#endregion

		private void feasibilityEnergy_Load(object sender, System.EventArgs e)
		{
		}

		public void LoadFromData( VehicleData Vehicle )
		{
			LoadingData			= true;
			vehicle				= Vehicle;
			chkUseEnergyProfile.Enabled = true;

			// Select the shift data, either custom or business plan.
			if( vehicle.UseCustomShift )
			{
				activeShift		= vehicle.customShift;
			}
			else
			{
				activeShift		= mf.contact.feasibility.shiftData;
			}

			// Values are always read from and saved to the vehicle's custom shift, even when the
			// InUse flags come from the business plan schedule.
			srcData				= vehicle.customShift;

			// Fill in each value
			chkPowerDrawPerShift.Checked = srcData.UsePowerDrawPerShift;
			// These assignments raise the CheckedChanged handlers, which are not guarded. If both
			// flags are true, checking batteries unchecks power draw, so true/true loads as power
			// draw off and batteries on.
			chkBatteriesPerShift.Checked = srcData.UseBatteriesPerShift;
			RefreshPowerDrawAndBatteries();
			// All NUMSHIFTS boxes are filled, since SaveToData writes all of them back.
			for( int c=0; c<ScheduleDefaults.NUMSHIFTS; c++ )
			{
				powerDraw[c].Text		 = srcData.GetPowerDraw(c).ToString();
				batteriesPerShift[c].Text= srcData.GetBatteriesPerShift(c).ToString();
			}

			// Populate the energy profiles drop down
			cbEnergyProfile.Items.Clear();
			// Names are added in collection order, so combo index i matches the i-th profile
			// enumerated.
			foreach( EnergyProfile e in mf.contact.feasibility.energyProfiles )
				cbEnergyProfile.Items.Add( e.ProfileName );
			
			// Make sure the selected one is correct.
			if( vehicle.EnergyProfile != string.Empty )
				cbEnergyProfile.SelectedItem =  vehicle.EnergyProfile;
			else if( cbEnergyProfile.Items.Count > 0 )
				cbEnergyProfile.SelectedIndex = 0;
			else
				cbEnergyProfile.SelectedIndex = -1;

			// Set the use energy profile checkbox,
			chkUseEnergyProfile.Checked	= vehicle.UseEnergyProfile;

			// Update profile items
			UpdateProfileSettings();

			// Cleared only after every control is set, so later handler calls come from user
			// edits.
			LoadingData		= false;
		}

		public void SaveToData()
		{
			// Nothing to save before LoadFromData has run.
			if( srcData == null )
				return;

			srcData.UsePowerDrawPerShift	= chkPowerDrawPerShift.Checked;
			srcData.UseBatteriesPerShift	= chkBatteriesPerShift.Checked;
			for( int c=0; c<ScheduleDefaults.NUMSHIFTS; c++ )
			{
				// Unparseable text saves as 0. Disabled or hidden boxes are still written, and the
				// batteries value also goes through the double overload.
				srcData.SetPowerDraw( c, NumberFormat.SafeParse( powerDraw[c].Text, (double)0 ) );
				srcData.SetBatteriesPerShift( c, NumberFormat.SafeParse( batteriesPerShift[c].Text, (double)0 ) ); 
			}
		}

		/// <summary>
		/// Returns the same custom shift object that SaveToData writes into, or null before any
		/// load.
		/// </summary>
		public ShiftScheduleData ShiftData
		{
			get { return srcData; }
		}

		private void feasibilityEnergy_Enter(object sender, System.EventArgs e)
		{
		}

		/// <summary>
		/// Checking one mode clears the other two. Those cascaded handlers only clear when checked,
		/// so unchecking does not recurse further.
		/// </summary>
		private void chkPowerDrawPerShift_CheckedChanged(object sender, System.EventArgs e)
		{
			if( chkPowerDrawPerShift.Checked )
			{
				chkBatteriesPerShift.Checked = false;
				chkUseEnergyProfile.Checked = false;
			}
			RefreshPowerDrawAndBatteries();
		}

		private void chkBatteriesPerShift_CheckedChanged(object sender, System.EventArgs e)
		{
			if( chkBatteriesPerShift.Checked )
			{
				chkPowerDrawPerShift.Checked = false;
				chkUseEnergyProfile.Checked = false;
			}
			RefreshPowerDrawAndBatteries();
		}

		void RefreshPowerDrawAndBatteries()
		{
			for( int c=0; c<ScheduleDefaults.NUMSHIFTS; c++ )
			{
				// A box is editable only if its mode is checked and the active schedule uses that
				// shift. For example, with power draw checked and shift 3 not in use, txtApH3
				// stays disabled.
				if( chkPowerDrawPerShift.Checked )
					powerDraw[c].Enabled = activeShift.shiftData[c].InUse;
				else
					powerDraw[c].Enabled = false;

				if( chkBatteriesPerShift.Checked )
					batteriesPerShift[c].Enabled = activeShift.shiftData[c].InUse;
				else
					batteriesPerShift[c].Enabled = false;
			}
			UpdateChargeGraph();
		}

		private void DataChanged(object sender, System.EventArgs e)
		{
			UpdateChargeGraph();
		}

		void UpdateChargeGraph()
		{
			if( !LoadingData )
				mf.UpdateChargeGraph();
		}

		void UpdateProfileSettings()
		{
			// Set enabled switches correctly
			cbEnergyProfile.Enabled = vehicle.UseEnergyProfile;
			// Follows the vehicle's stored flag, not the checkbox, so the flag must be stored
			// before this is called.
			btnNewProfile.Enabled	= vehicle.UseEnergyProfile;
		}

		private void chkUseEnergyProfile_CheckedChanged(object sender, EventArgs e)
		{
			// Skipped during load, when the checkbox is being set from the vehicle's own flag.
			if( !LoadingData )
			{
				// Store the setting in the vehicle data.
				vehicle.UseEnergyProfile = chkUseEnergyProfile.Checked;

				// Get everything else up to date.
				UpdateProfileSettings();
				mf.UpdateChargeGraph();

				// Add or remove the energy tab
				if( chkUseEnergyProfile.Checked )
				{
					mf.AddEnergyDatabaseTab();

					// Disable the other checkboxes
					chkPowerDrawPerShift.Checked = false;
					// Unchecking these only refreshes the shift boxes' enabled state and redraws.
					chkBatteriesPerShift.Checked = false;
				}
				else
					mf.RemoveEnergyDatabaseTab();
			}
		}

		private void cbEneryProfile_SelectedIndexChanged(object sender, EventArgs e)
		{
			if( !LoadingData )
			{
				// The profile is stored by name, the same key LoadFromData selects by.
				vehicle.EnergyProfile = (string)cbEnergyProfile.Items[cbEnergyProfile.SelectedIndex];
				mf.UpdateChargeGraph();
			}
		}

		private void btnNewProfile_Click(object sender, EventArgs e)
		{
			// With the name empty, the next LoadFromData selects the first listed profile, if
			// there is one.
			vehicle.EnergyProfile = string.Empty;
			mf.SelectEnergyDatabaseTab();
		}
	}
}
