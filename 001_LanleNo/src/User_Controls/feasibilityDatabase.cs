/*
 * Opens a battery database file through OleDb with the Jet provider, lists its batteries, and
 * splits the chosen battery's discharge records into calendar days. Saving averages the checked
 * days into an EnergyProfile and links the vehicle to it by name. lblDatabase.Text is the shared
 * file path for every connection. The days list and lstDays are filled in the same order, so one
 * index addresses both. LoadFromData has to run before Save, which writes to the vehicle.
 */
using System;
using System.Collections.Generic;
using System.Data.OleDb;
using System.Drawing;
using System.Windows.Forms;
using LanleNo.User_Classes;

namespace LanleNo.User_Controls
{
	/// <summary>
	/// The battery database tab: builds the vehicle's energy profile from the discharge records
	/// (MaxData, record type "D") of one battery in a battery database file. The chosen days are
	/// averaged minute by minute into the profile, which the charge graph then draws from.
	/// </summary>
	public class feasibilityDatabase : System.Windows.Forms.UserControl
	{
		private TabPage tabPage;
		/// <summary>
		/// This is set by LoadFromData, and btnSave_Click writes to it.
		/// </summary>
		private VehicleData vehicle = null;
		/// <summary>
		/// The field stays null until the vehicle's profile is found or Save creates one. ReadDays
		/// uses it to check the profile's days.
		/// </summary>
		private EnergyProfile profile = null;
		/// <summary>
		/// Index i here is item i of lstDays, which AverageDays relies on when it maps checked
		/// indices to days.
		/// </summary>
		private List<DayData> days = new List<DayData>();
		private MainForm mf = null;
		private feasibilityTabBase Base;
		private Label lblProfile;
		private TextBox txtProfile;
		private Button btnDatabase;
		private Label lblDatabase;
		private Label lblBattery;
		private ComboBox cbBattery;
		private Label lblDays;
		private CheckedListBox lstDays;
		private Button btnSave;

		public feasibilityDatabase(TabPage Page)
		{
			InitializeComponent();
			tabPage = Page;
			mf = MainForm.getMainForm();
		}

		private void InitializeComponent()
		{
			this.Base = new LanleNo.User_Controls.feasibilityTabBase();
			this.lblProfile = new System.Windows.Forms.Label();
			this.txtProfile = new System.Windows.Forms.TextBox();
			this.btnDatabase = new System.Windows.Forms.Button();
			this.lblDatabase = new System.Windows.Forms.Label();
			this.lblBattery = new System.Windows.Forms.Label();
			this.cbBattery = new System.Windows.Forms.ComboBox();
			this.lblDays = new System.Windows.Forms.Label();
			this.lstDays = new System.Windows.Forms.CheckedListBox();
			this.btnSave = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// Base
			// 
			this.Base.BackColor = System.Drawing.Color.Transparent;
			this.Base.Dock = System.Windows.Forms.DockStyle.Top;
			this.Base.Location = new System.Drawing.Point(0, 0);
			this.Base.Name = "Base";
			this.Base.Size = new System.Drawing.Size(890, 48);
			this.Base.TabIndex = 0;
			// 
			// lblProfile
			// 
			this.lblProfile.ForeColor = System.Drawing.Color.White;
			this.lblProfile.Location = new System.Drawing.Point(16, 59);
			this.lblProfile.Name = "lblProfile";
			this.lblProfile.Size = new System.Drawing.Size(100, 16);
			this.lblProfile.TabIndex = 1;
			this.lblProfile.Text = "Profile Name:";
			// 
			// txtProfile
			// 
			this.txtProfile.Location = new System.Drawing.Point(120, 56);
			this.txtProfile.Name = "txtProfile";
			this.txtProfile.Size = new System.Drawing.Size(200, 20);
			this.txtProfile.TabIndex = 2;
			// 
			// btnDatabase
			// 
			this.btnDatabase.BackColor = System.Drawing.SystemColors.ButtonFace;
			this.btnDatabase.Location = new System.Drawing.Point(16, 84);
			this.btnDatabase.Name = "btnDatabase";
			this.btnDatabase.Size = new System.Drawing.Size(96, 23);
			this.btnDatabase.TabIndex = 3;
			this.btnDatabase.Text = "Database...";
			this.btnDatabase.UseVisualStyleBackColor = false;
			this.btnDatabase.Click += new System.EventHandler(this.btnDatabase_Click);
			// 
			// lblDatabase
			// 
			this.lblDatabase.ForeColor = System.Drawing.Color.White;
			this.lblDatabase.Location = new System.Drawing.Point(120, 89);
			this.lblDatabase.Name = "lblDatabase";
			this.lblDatabase.Size = new System.Drawing.Size(600, 16);
			this.lblDatabase.TabIndex = 4;
			// 
			// lblBattery
			// 
			this.lblBattery.ForeColor = System.Drawing.Color.White;
			this.lblBattery.Location = new System.Drawing.Point(16, 119);
			this.lblBattery.Name = "lblBattery";
			this.lblBattery.Size = new System.Drawing.Size(100, 16);
			this.lblBattery.TabIndex = 5;
			this.lblBattery.Text = "Battery:";
			// 
			// cbBattery
			// 
			this.cbBattery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbBattery.Location = new System.Drawing.Point(120, 116);
			this.cbBattery.Name = "cbBattery";
			this.cbBattery.Size = new System.Drawing.Size(200, 21);
			this.cbBattery.TabIndex = 6;
			this.cbBattery.SelectedIndexChanged += new System.EventHandler(this.cbBattery_SelectedIndexChanged);
			// 
			// lblDays
			// 
			this.lblDays.ForeColor = System.Drawing.Color.White;
			this.lblDays.Location = new System.Drawing.Point(16, 147);
			this.lblDays.Name = "lblDays";
			this.lblDays.Size = new System.Drawing.Size(100, 16);
			this.lblDays.TabIndex = 7;
			this.lblDays.Text = "Days to Average:";
			// 
			// lstDays
			// 
			this.lstDays.CheckOnClick = true;
			this.lstDays.Location = new System.Drawing.Point(120, 144);
			this.lstDays.Name = "lstDays";
			this.lstDays.Size = new System.Drawing.Size(200, 214);
			this.lstDays.TabIndex = 8;
			// 
			// btnSave
			// 
			this.btnSave.BackColor = System.Drawing.SystemColors.ButtonFace;
			this.btnSave.Location = new System.Drawing.Point(120, 368);
			this.btnSave.Name = "btnSave";
			this.btnSave.Size = new System.Drawing.Size(96, 23);
			this.btnSave.TabIndex = 9;
			this.btnSave.Text = "Save Profile";
			this.btnSave.UseVisualStyleBackColor = false;
			this.btnSave.Click += new System.EventHandler(this.btnSave_Click);
			// 
			// feasibilityDatabase
			// 
			this.BackColor = System.Drawing.SystemColors.AppWorkspace;
			this.Controls.Add(this.btnSave);
			this.Controls.Add(this.lstDays);
			this.Controls.Add(this.lblDays);
			this.Controls.Add(this.cbBattery);
			this.Controls.Add(this.lblBattery);
			this.Controls.Add(this.lblDatabase);
			this.Controls.Add(this.btnDatabase);
			this.Controls.Add(this.txtProfile);
			this.Controls.Add(this.lblProfile);
			this.Controls.Add(this.Base);
			this.Name = "feasibilityDatabase";
			this.Size = new System.Drawing.Size(890, 581);
			this.ResumeLayout(false);
			this.PerformLayout();
		}

		/// <summary>
		/// Shows the vehicle's energy profile: its database, battery and chosen days. A vehicle
		/// without one starts a new profile.
		/// </summary>
		public void LoadFromData(VehicleData Vehicle)
		{
			vehicle = Vehicle;
			// The vehicle stores only a profile name, and the profile object is looked up by it.
			profile = mf.contact.feasibility.ProfileFromName(vehicle.EnergyProfile);
			if (profile == null)
			{
				// Only the name box is cleared. The database, batteries and days shown for an
				// earlier vehicle stay on screen.
				txtProfile.Text = string.Empty;
				return;
			}
			txtProfile.Text = profile.ProfileName;
			// Filling cbBattery first lets the next line select the profile's battery. That raises
			// cbBattery_SelectedIndexChanged, which reads the days while profile is already set,
			// so its days come up checked.
			OpenDatabase(profile.DatabaseFile);
			cbBattery.SelectedItem = profile.Battery;
		}

		/// <summary>
		/// The battery chosen, or the profile's when the database is not open.
		/// </summary>
		public string BatteryName()
		{
			if (cbBattery.SelectedItem != null)
				return (string)cbBattery.SelectedItem;
			if (profile != null && profile.Battery != null)
				return profile.Battery;
			return string.Empty;
		}

		private OleDbConnection Connection()
		{
			// The path is taken from the label at call time, so every query runs against the file
			// that OpenDatabase showed last.
			return new OleDbConnection("Provider= Microsoft.Jet.OLEDB.4.0;Data Source=" + lblDatabase.Text);
		}

		/// <summary>
		/// Lists the batteries that have discharge records.
		/// </summary>
		private void OpenDatabase(string file)
		{
			lblDatabase.Text = file;
			cbBattery.Items.Clear();
			lstDays.Items.Clear();
			// An empty or null path leaves both lists empty without opening a connection.
			if (string.IsNullOrEmpty(file))
				return;
			try
			{
				using (OleDbConnection db = Connection())
				{
					db.Open();
					// DISTINCT lists each battery once, in sorted order.
					OleDbCommand cmd = new OleDbCommand("SELECT DISTINCT bin FROM MaxData WHERE rectype = 'D' ORDER BY bin", db);
					using (OleDbDataReader rd = cmd.ExecuteReader())
					{
						while (rd.Read())
							cbBattery.Items.Add(rd.GetValue(0).ToString());
					}
				}
			}
			catch (Exception ex)
			{
				// On failure the battery list keeps whatever was read before the error.
				MessageBox.Show("The battery database could not be read: " + ex.Message, "Battery Database", MessageBoxButtons.OK);
			}
		}

		/// <summary>
		/// Reads the battery's discharge records, one DayData a calendar day, and lists the days;
		/// the days of the profile are checked.
		/// </summary>
		private void ReadDays(string battery)
		{
			days.Clear();
			lstDays.Items.Clear();
			try
			{
				using (OleDbConnection db = Connection())
				{
					db.Open();
					// OleDb binds "?" by position, so the parameter name below has no effect.
					// ORDER BY cd brings each day's records together, which the grouping relies
					// on.
					OleDbCommand cmd = new OleDbCommand("SELECT cd, ahr, tct FROM MaxData WHERE bin = ? AND rectype = 'D' ORDER BY cd", db);
					cmd.Parameters.AddWithValue("bin", battery);
					using (OleDbDataReader rd = cmd.ExecuteReader())
					{
						while (rd.Read())
						{
							DateTime dt = Convert.ToDateTime(rd.GetValue(0));
							// A record whose date differs from the last day's StartDate starts a
							// new DayData. Records at 23:50 and 00:10 on the next date land in two
							// days.
							if (days.Count == 0 || days[days.Count - 1].StartDate != dt.Date)
								days.Add(new DayData(dt));
							// A null field makes Convert throw, which ends the read in the catch
							// with the days read so far.
							days[days.Count - 1].Add(dt, Convert.ToInt32(rd.GetValue(1)), Convert.ToInt32(rd.GetValue(2)));
						}
					}
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("The battery database could not be read: " + ex.Message, "Battery Database", MessageBoxButtons.OK);
			}
			// This runs even after an error and lists the days read up to that point.
			foreach (DayData day in days)
				lstDays.Items.Add(day.StartDate.ToShortDateString(), profile != null && profile.Days.Contains(day.StartDate));
		}

		/// <summary>
		/// Spreads each discharge record evenly over its minutes, then averages every minute of the
		/// day over the chosen days, a day without discharge at that minute counting as 0.
		/// </summary>
		private void AverageDays(EnergyProfile ep)
		{
			MergeData[] merge = new MergeData[EnergyProfile.MinutesInDay];
			for (int m = 0; m < merge.Length; m++)
				merge[m] = new MergeData();
			foreach (int index in lstDays.CheckedIndices)
			{
				float[] minutes = new float[EnergyProfile.MinutesInDay];
				foreach (RawData raw in days[index].Values)
				{
					// A period below 1 is counted as one minute, so every record adds its amount
					// somewhere.
					int period = Math.Max(raw.Period, 1);
					for (int i = 0; i < period; i++)
						minutes[(EnergyProfile.IndexFromTime(raw.Dt) + i) % minutes.Length] += Math.Abs(raw.Ahr) / period;
				}
				for (int m = 0; m < merge.Length; m++)
					merge[m].Update(minutes[m]);
				// This records which days the profile was averaged from, and ReadDays later checks
				// them from this.
				ep.AddSelectedDay(days[index].StartDate);
			}
			// Every minute of the day gets an entry, including minutes where every chosen day had
			// no discharge.
			for (int m = 0; m < merge.Length; m++)
				ep.AddDischarge(EnergyProfile.TimeFromIndex(m), merge[m].Average());
		}

		private void btnDatabase_Click(object sender, EventArgs e)
		{
			OpenFileDialog dlg = new OpenFileDialog();
			dlg.Filter = "Battery database (*.mdb)|*.mdb|All files (*.*)|*.*";
			// Cancelling keeps the database that is already open.
			if (dlg.ShowDialog() == DialogResult.OK)
				OpenDatabase(dlg.FileName);
		}

		private void cbBattery_SelectedIndexChanged(object sender, EventArgs e)
		{
			ReadDays(BatteryName());
			// The tab title follows the battery chosen, falling back to the profile's as
			// BatteryName does.
			tabPage.Text = "Battery: " + BatteryName();
		}

		/// <summary>
		/// Stores the averaged days as the named profile, new or the vehicle's, and makes it the
		/// vehicle's profile.
		/// </summary>
		private void btnSave_Click(object sender, EventArgs e)
		{
			// A name and at least one checked day are required before anything is changed.
			if (txtProfile.Text.Trim().Length == 0 || lstDays.CheckedIndices.Count == 0)
			{
				MessageBox.Show("Please enter a profile name and check the days to average", "Battery Database", MessageBoxButtons.OK);
				return;
			}
			// An existing profile is reused, so saving with a different name renames it rather
			// than adding a new one.
			if (profile == null)
			{
				profile = new EnergyProfile();
				mf.contact.feasibility.energyProfiles.Add(profile);
			}
			// Clearing first keeps days and minutes from an earlier save out of the new average.
			profile.Clear();
			profile.ProfileName = txtProfile.Text.Trim();
			profile.DatabaseFile = lblDatabase.Text;
			profile.Battery = BatteryName();
			AverageDays(profile);
			// The link is by name, which is how LoadFromData finds the profile again through
			// ProfileFromName.
			vehicle.EnergyProfile = profile.ProfileName;
			mf.UpdateChargeGraph();
		}
	}
}
