/*
 * Edits the open contact's customer part on five tabs, each a custFieldsTab that lays out labelled
 * fields from the top down and copies them to and from the contact. ReloadData fills every tab
 * with LoadingControl set, and SaveData writes every tab back; between the two, each typed text
 * box writes its tab straight into the contact. Every tab reads its data object from the main
 * window's contact at each load and save, so no tab keeps a contact object of its own. The project
 * tab also keeps the scenario in step with the main menu's box and reports a changed vehicle count
 * to the main window.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using LanleNo.BaseControls;
using XMLData;
using XMLData.XMLCUSTOMER;
using XMLData.InitialValues;

namespace LanleNo.Customer
{
	/// <summary>
	/// The customer screen: company, project and the three contacts of the contact's customer part,
	/// one tab each.
	/// </summary>
	public class customer : UserControl
	{
		private System.Windows.Forms.TabControl tabCustomer;
		private custCompanyTab Company;
		private custProjectTab Project;
		private custContactTab PrimaryContact;
		private custContactTab Contact2;
		private custContactTab Contact3;
		private System.Windows.Forms.PictureBox pbReturn;
		/// <summary>
		/// Built after InitializeComponent, since the tab fields are null until it runs; the order
		/// of this array is the order of load and save.
		/// </summary>
		private custFieldsTab[] tabs;

		public customer()
		{
			InitializeComponent();
			tabs = new custFieldsTab[] { Company, Project, PrimaryContact, Contact2, Contact3 };
		}

		/// <summary>
		/// Fills every tab from the open contact.
		/// </summary>
		public void ReloadData()
		{
			foreach (custFieldsTab tab in tabs)
			{
				// While this is true, the TextChanged of each text box filled below doesn't call
				// SaveToData, so a half-filled tab is never written back over the contact.
				tab.LoadingControl = true;
				tab.LoadFromData();
				tab.LoadingControl = false;
			}
		}

		/// <summary>
		/// Writes every tab back into the open contact.
		/// </summary>
		public void SaveData()
		{
			// Walks the same tabs as ReloadData; each tab's own SaveToData decides what it writes.
			foreach (customerTabControl tab in tabs) tab.SaveToData();
		}

		private void pbReturn_Click(object sender, EventArgs e)
		{
			// Saves before leaving, so the main menu, which reads the company and project names
			// when it shows, sees the edited ones.
			SaveData();
			MainForm.getMainForm().ShowMainMenuScreen();
		}

		/// <summary>
		/// Puts the tab into a new page that it fills; pages appear in the order of the calls.
		/// </summary>
		private void AddTab(string title, customerTabControl tab)
		{
			TabPage page = new TabPage(title);
			page.BackColor = System.Drawing.Color.Gray;
			tab.Dock = DockStyle.Fill;
			page.Controls.Add(tab);
			tabCustomer.TabPages.Add(page);
		}

		/// <summary>
		/// The contact tabs get a delegate rather than a contact, so each load and save reads the
		/// main window's current contact, even one opened later. pbReturn is added before the tab
		/// control, so it sits in front of it.
		/// </summary>
		private void InitializeComponent()
		{
			this.tabCustomer = new System.Windows.Forms.TabControl();
			this.pbReturn = new System.Windows.Forms.PictureBox();
			this.Company = new custCompanyTab();
			this.Project = new custProjectTab();
			this.PrimaryContact = new custContactTab(delegate { return MainForm.getMainForm().contact.customer.PrimaryContact; });
			this.Contact2 = new custContactTab(delegate { return MainForm.getMainForm().contact.customer.Contact2; });
			this.Contact3 = new custContactTab(delegate { return MainForm.getMainForm().contact.customer.Contact3; });
			this.SuspendLayout();
			// 
			// tabCustomer
			// 
			this.tabCustomer.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tabCustomer.Name = "tabCustomer";
			AddTab("Company", this.Company);
			AddTab("Project", this.Project);
			AddTab("Primary Contact", this.PrimaryContact);
			AddTab("Contact 2", this.Contact2);
			AddTab("Contact 3", this.Contact3);
			// 
			// pbReturn
			// 
			this.pbReturn.Image = new Bitmap(typeof(MainForm), "linkReturn.bmp");
			// Beside the tab headers.
			this.pbReturn.Location = new System.Drawing.Point(380, 2);
			this.pbReturn.Name = "pbReturn";
			this.pbReturn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
			this.pbReturn.Click += new System.EventHandler(this.pbReturn_Click);
			// 
			// customer
			// 
			this.BackColor = System.Drawing.Color.Gray;
			this.Controls.Add(this.pbReturn);
			this.Controls.Add(this.tabCustomer);
			this.Name = "customer";
			this.Size = new System.Drawing.Size(856, 608);
			this.ResumeLayout(false);
		}
	}

	/// <summary>
	/// A customer tab: the header bar on top, then one labelled field a row, then the note.
	/// </summary>
	public class custFieldsTab : customerTabControl
	{
		protected custTabBase Base;
		protected NoteBase Note;
		/// <summary>
		/// Set by customer.ReloadData around LoadFromData; while true, typing events don't save.
		/// </summary>
		public bool LoadingControl = false;
		/// <summary>
		/// Top of the next row: the first at 56, each next one 26 lower, so the third field sits at
		/// 108.
		/// </summary>
		private int nextRow = 56;

		public custFieldsTab()
		{
			this.SuspendLayout();
			this.BackColor = System.Drawing.Color.Gray;
			this.AutoScroll = true;
			this.Base = new custTabBase();
			this.Base.Dock = System.Windows.Forms.DockStyle.Top;
			this.Base.Name = "Base";
			this.Controls.Add(this.Base);
			this.ResumeLayout(false);
		}

		/// <summary>
		/// Places a label at x 16 and the field at x 150 on the current row, then moves down a row,
		/// and returns the field as its own type so constructors can keep it. Only text boxes save
		/// on each change; other kinds of field reach the contact through their tab's own handlers
		/// or through SaveToData.
		/// </summary>
		protected T AddField<T>(string label, T field) where T : Control
		{
			Label lbl = new Label();
			lbl.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
			lbl.ForeColor = System.Drawing.Color.White;
			lbl.Location = new System.Drawing.Point(16, nextRow + 3);
			lbl.Size = new System.Drawing.Size(130, 16);
			lbl.Text = label;
			field.Location = new System.Drawing.Point(150, nextRow);
			field.Size = new System.Drawing.Size(260, 20);
			this.Controls.Add(lbl);
			this.Controls.Add(field);
			if (field is TextBox) field.TextChanged += new EventHandler(field_TextChanged);
			nextRow += 26;
			return field;
		}

		/// <summary>
		/// A typed field reaches the contact at once, so the main menu and the suggested file name
		/// read what the screen shows.
		/// </summary>
		private void field_TextChanged(object sender, EventArgs e)
		{
			if (!LoadingControl) SaveToData();
		}

		/// <summary>
		/// Reads nextRow, so it must follow the last AddField; the note goes 8 below where a next
		/// field would have started.
		/// </summary>
		protected void AddNote()
		{
			this.Note = new NoteBase();
			this.Note.Location = new System.Drawing.Point(16, nextRow + 8);
			this.Note.Name = "Note";
			this.Controls.Add(this.Note);
		}
	}

	public class custCompanyTab : custFieldsTab
	{
		private TextBox txtName, txtAddress1, txtAddress2, txtCity, txtState, txtZip, txtLocation;

		/// <summary>
		/// The order of the calls is the row order on screen; the blank label puts the second
		/// address line under the first.
		/// </summary>
		public custCompanyTab()
		{
			txtName = AddField("Company", new TextBox());
			txtAddress1 = AddField("Address", new TextBox());
			txtAddress2 = AddField("", new TextBox());
			txtCity = AddField("City", new TextBox());
			txtState = AddField("State", new TextBox());
			txtZip = AddField("Zip", new TextBox());
			txtLocation = AddField("Location", new TextBox());
			AddNote();
			Base.SetLearnMoreLink(LearnMoreLink.custCompanyLink);
		}

		public override void LoadFromData()
		{
			CustCompany c = MainForm.getMainForm().contact.customer.Company;
			txtName.Text = c.Name;
			txtAddress1.Text = c.Address.Address1;
			txtAddress2.Text = c.Address.Address2;
			txtCity.Text = c.Address.City;
			txtState.Text = c.Address.State;
			txtZip.Text = c.Address.Zip;
			txtLocation.Text = c.Location;
			Note.LoadFromData(c.Detail);
		}

		public override void SaveToData()
		{
			CustCompany c = MainForm.getMainForm().contact.customer.Company;
			c.Name = txtName.Text;
			c.Address.Address1 = txtAddress1.Text;
			c.Address.Address2 = txtAddress2.Text;
			c.Address.City = txtCity.Text;
			c.Address.State = txtState.Text;
			c.Address.Zip = txtZip.Text;
			c.Location = txtLocation.Text;
			Note.SaveToData();
		}
	}

	/// <summary>
	/// The project: its name, the number of vehicles and the scenario. The scenario is written to
	/// the contact and to the main menu's scenario box as soon as it changes, and read back each
	/// time the tab is shown, so the two boxes never disagree.
	/// </summary>
	public class custProjectTab : custFieldsTab
	{
		private TextBox txtName;
		private NumericUpDown nudVehicles;
		private ComboBox cbScenario;
		/// <summary>
		/// Separate from LoadingControl: it guards only the scenario box while ShowScenario sets
		/// it, so that setting neither writes the scenario back nor touches the main menu.
		/// </summary>
		private bool loading = false;
		/// <summary>
		/// The count as last loaded or saved; SaveToData compares the box with it to tell whether
		/// this tab changed the count.
		/// </summary>
		private int shownVehicles;

		public custProjectTab()
		{
			txtName = AddField("Project", new TextBox());
			nudVehicles = AddField("Number of vehicles", new NumericUpDown());
			nudVehicles.Minimum = 1;
			nudVehicles.Maximum = 9999;
			cbScenario = AddField("Scenario", new ComboBox());
			cbScenario.DropDownStyle = ComboBoxStyle.DropDownList;
			cbScenario.Items.AddRange(new object[] { "Return on Investment", "Cost of Ownership" });
			cbScenario.SelectedIndexChanged += new EventHandler(cbScenario_SelectedIndexChanged);
			AddNote();
			this.VisibleChanged += new EventHandler(custProjectTab_VisibleChanged);
		}

		private void custProjectTab_VisibleChanged(object sender, EventArgs e)
		{
			// Read again on each show, as the main menu's box may have changed the scenario in the
			// meantime.
			if (Visible) ShowScenario();
		}

		private void ShowScenario()
		{
			loading = true;
			// Any scenario other than CostOfOwnership shows as Return on Investment, index 0.
			cbScenario.SelectedIndex = MainForm.getMainForm().contact.customer.Project.Scenario == General.ScenarioType.CostOfOwnership ? 1 : 0;
			loading = false;
		}

		private void cbScenario_SelectedIndexChanged(object sender, EventArgs e)
		{
			if (loading) return;
			MainForm mf = MainForm.getMainForm();
			mf.contact.customer.Project.Scenario = cbScenario.SelectedIndex == 1 ? General.ScenarioType.CostOfOwnership : General.ScenarioType.FastStandardROI;
			// Setting the main menu's box fires its own change handler, which also writes the
			// scenario and calls RemoveCustomFinancial; that happens only when the index differs.
			mf.getMainMenuScreen().cbScenario.SelectedIndex = cbScenario.SelectedIndex;
		}

		public override void LoadFromData()
		{
			CustProject p = MainForm.getMainForm().contact.customer.Project;
			txtName.Text = p.Name;
			// Clamped into 1..9999 because NumericUpDown throws on a value out of its range: a
			// stored 0 shows as 1 and a stored 12000 as 9999.
			nudVehicles.Value = Math.Max(nudVehicles.Minimum, Math.Min(nudVehicles.Maximum, p.NumVehicles));
			// Holds the clamped value, so a stored 0 shown as 1 stays 0 in the contact unless the
			// user moves the box.
			shownVehicles = (int)nudVehicles.Value;
			ShowScenario();
			Note.LoadFromData(p.Detail);
		}

		public override void SaveToData()
		{
			MainForm mf = MainForm.getMainForm();
			CustProject p = mf.contact.customer.Project;
			p.Name = txtName.Text;
			// Only a count changed on this tab goes back: another screen may have changed it since.
			bool countChanged = shownVehicles != (int)nudVehicles.Value;
			if (countChanged) p.NumVehicles = shownVehicles = (int)nudVehicles.Value;
			Note.SaveToData();
			// Called after the whole project, note included, has been written.
			if (countChanged) mf.ChangeVehicleCount();
		}
	}

	public class custContactTab : custFieldsTab
	{
		/// <summary>
		/// Returns the contact this tab edits; it is called afresh at each load and save.
		/// </summary>
		public delegate CustContact ContactSource();
		private ContactSource source;
		private TextBox txtSalutation, txtFirstName, txtLastName, txtTitle, txtPhone, txtFax, txtEmail, txtPager, txtCell;

		public custContactTab(ContactSource source)
		{
			this.source = source;
			txtSalutation = AddField("Salutation", new TextBox());
			txtFirstName = AddField("First name", new TextBox());
			txtLastName = AddField("Last name", new TextBox());
			txtTitle = AddField("Title", new TextBox());
			txtPhone = AddField("Phone", new TextBox());
			txtFax = AddField("Fax", new TextBox());
			txtEmail = AddField("E-mail", new TextBox());
			txtPager = AddField("Pager", new TextBox());
			txtCell = AddField("Cell", new TextBox());
			AddNote();
		}

		public override void LoadFromData()
		{
			CustContact c = source();
			txtSalutation.Text = c.Salutation;
			txtFirstName.Text = c.FirstName;
			txtLastName.Text = c.LastName;
			txtTitle.Text = c.Title;
			txtPhone.Text = c.Phone;
			txtFax.Text = c.Fax;
			txtEmail.Text = c.Email;
			txtPager.Text = c.Pager;
			txtCell.Text = c.Cell;
			Note.LoadFromData(c.Detail);
		}

		public override void SaveToData()
		{
			// Writes into whatever object source gives now, which is the current contact's even
			// when another contact was opened after the load.
			CustContact c = source();
			c.Salutation = txtSalutation.Text;
			c.FirstName = txtFirstName.Text;
			c.LastName = txtLastName.Text;
			c.Title = txtTitle.Text;
			c.Phone = txtPhone.Text;
			c.Fax = txtFax.Text;
			c.Email = txtEmail.Text;
			c.Pager = txtPager.Text;
			c.Cell = txtCell.Text;
			Note.SaveToData();
		}
	}
}
