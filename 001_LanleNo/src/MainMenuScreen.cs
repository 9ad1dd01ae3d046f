/*
 * Shows the contact's company, project and vehicles with the salesman, and routes each button to a
 * screen of the main window. The names and vehicle buttons are refreshed each time the screen
 * becomes visible, or when VehicleNameChanged is set true. The scenario box writes the contact's
 * scenario and calls RemoveCustomFinancial; the customer screen's project tab sets this box too,
 * so both paths run the same handler. Typing a salesman marks the main window dirty, except while
 * SalesmanName sets the text.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using XMLData.InitialValues;

namespace LanleNo
{
	/// <summary>
	/// The main menu: the contact's customer and project, the salesman, the scenario, and the way to
	/// each screen.
	/// </summary>
	public class MainMenuScreen : System.Windows.Forms.UserControl
	{
		private System.Windows.Forms.Label lblTitle;
		private System.Windows.Forms.Label lblCustomerCaption;
		private System.Windows.Forms.Label lblCustomer;
		private System.Windows.Forms.Label lblProjectCaption;
		private System.Windows.Forms.Label lblProject;
		private System.Windows.Forms.Label lblSalesman;
		private System.Windows.Forms.TextBox txtSalesman;
		private System.Windows.Forms.Label lblScenario;
		public System.Windows.Forms.ComboBox cbScenario;
		private System.Windows.Forms.Button btnCustomer;
		private System.Windows.Forms.Button btnFinancial;
		private System.Windows.Forms.Button btnProposal;
		private System.Windows.Forms.Label lblVehicles;
		private System.Windows.Forms.FlowLayoutPanel pnlVehicles;
		/// <summary>
		/// True while SalesmanName writes the text box, so that write isn't taken for a user's
		/// edit.
		/// </summary>
		private bool loading = false;

		public MainMenuScreen()
		{
			InitializeComponent();
			// Reads the main window's Salesman, so the main window must exist before this screen
			// is built.
			SalesmanName = MainForm.getMainForm().Salesman;
		}

		public string CustomerName
		{
			get { return lblCustomer.Text; }
			set { lblCustomer.Text = value; }
		}

		public string ProjectName
		{
			set { lblProject.Text = value; }
		}

		public string SalesmanName
		{
			get { return txtSalesman.Text; }
			set
			{
				loading = true;
				txtSalesman.Text = value;
				loading = false;
			}
		}

		/// <summary>
		/// Set when a vehicle was named, added or removed: the vehicle buttons are built anew.
		/// </summary>
		public bool VehicleNameChanged
		{
			// Setting false does nothing.
			set { if (value) RefreshVehicles(); }
		}

		/// <summary>
		/// Clears and rebuilds the buttons: one per vehicle, tagged with its index, then a New
		/// Vehicle button tagged -1 only while the count is below MAXVEHICLES.
		/// </summary>
		private void RefreshVehicles()
		{
			MainForm mf = MainForm.getMainForm();
			pnlVehicles.Controls.Clear();
			for (int i = 0; i < mf.contact.feasibility.VehicleCount; i++)
				AddVehicleButton(mf.contact.feasibility.vehicleData[i].VehicleName, i);
			if (mf.contact.feasibility.VehicleCount < LanleNo.XML.RentaLiaModelData.MAXVEHICLES)
				AddVehicleButton("New Vehicle", -1);
		}

		private void AddVehicleButton(string text, int index)
		{
			Button btn = new Button();
			btn.BackColor = System.Drawing.Color.White;
			btn.Size = new System.Drawing.Size(160, 28);
			btn.Text = text;
			btn.Tag = index;
			btn.Click += new EventHandler(btnVehicle_Click);
			pnlVehicles.Controls.Add(btn);
		}

		private void btnVehicle_Click(object sender, EventArgs e)
		{
			MainForm mf = MainForm.getMainForm();
			int index = (int)((Button)sender).Tag;
			if (index < 0)
			{
				// When NextVehicle returns false nothing happens; otherwise the new vehicle is the
				// last one, so a count going from 2 to 3 gives index 2, and it gets a starting
				// name before its screen opens.
				if (!mf.contact.feasibility.NextVehicle()) return;
				index = mf.contact.feasibility.VehicleCount - 1;
				mf.contact.feasibility.vehicleData[index].VehicleName = "New";
			}
			mf.ShowVehicle(index);
		}

		private void MainMenuScreen_VisibleChanged(object sender, EventArgs e)
		{
			if (!Visible) return;
			MainForm mf = MainForm.getMainForm();
			CustomerName = mf.contact.customer.Company.Name;
			ProjectName = mf.contact.customer.Project.Name;
			RefreshVehicles();
		}

		private void btnCustomer_Click(object sender, EventArgs e)
		{
			MainForm.getMainForm().ShowCustomerScreen();
		}

		private void btnFinancial_Click(object sender, EventArgs e)
		{
			// Index 1 is Cost of Ownership; any other index opens the ROI screen.
			if (cbScenario.SelectedIndex == 1)
				MainForm.getMainForm().ShowCOOScreen();
			else
				MainForm.getMainForm().ShowROIScreen();
		}

		private void btnProposal_Click(object sender, EventArgs e)
		{
			MainForm.getMainForm().ShowProposalScreen();
		}

		/// <summary>
		/// A vehicle's Financial tab holds the tabs of the scenario it was built for, so it goes
		/// before the scenario changes (the vehicle screen builds it again when it next shows).
		/// </summary>
		private void cbScenario_SelectedIndexChanged(object sender, EventArgs e)
		{
			// There is no loading guard here, so this also runs when the project tab sets this
			// box.
			MainForm.getMainForm().RemoveCustomFinancial();
			MainForm.getMainForm().contact.customer.Project.Scenario =
				cbScenario.SelectedIndex == 1 ? General.ScenarioType.CostOfOwnership : General.ScenarioType.FastStandardROI;
		}

		private void txtSalesman_TextChanged(object sender, EventArgs e)
		{
			// Set by the SalesmanName setter, so filling the box from code doesn't mark the
			// project dirty.
			if (loading) return;
			MainForm.getMainForm().SalesmanModified = true;
			MainForm.getMainForm().dirty = true;
		}

		#region Component Designer generated code
		private void InitializeComponent()
		{
			this.lblTitle = new System.Windows.Forms.Label();
			this.lblCustomerCaption = new System.Windows.Forms.Label();
			this.lblCustomer = new System.Windows.Forms.Label();
			this.lblProjectCaption = new System.Windows.Forms.Label();
			this.lblProject = new System.Windows.Forms.Label();
			this.lblSalesman = new System.Windows.Forms.Label();
			this.txtSalesman = new System.Windows.Forms.TextBox();
			this.lblScenario = new System.Windows.Forms.Label();
			this.cbScenario = new System.Windows.Forms.ComboBox();
			this.btnCustomer = new System.Windows.Forms.Button();
			this.btnFinancial = new System.Windows.Forms.Button();
			this.btnProposal = new System.Windows.Forms.Button();
			this.lblVehicles = new System.Windows.Forms.Label();
			this.pnlVehicles = new System.Windows.Forms.FlowLayoutPanel();
			this.SuspendLayout();
			// 
			// lblTitle
			// 
			this.lblTitle.Font = new System.Drawing.Font("Tahoma", 18F, System.Drawing.FontStyle.Bold);
			this.lblTitle.ForeColor = System.Drawing.Color.White;
			this.lblTitle.Location = new System.Drawing.Point(40, 24);
			this.lblTitle.Name = "lblTitle";
			this.lblTitle.Size = new System.Drawing.Size(500, 32);
			this.lblTitle.Text = "PowerView";
			// 
			// lblCustomerCaption
			// 
			this.lblCustomerCaption.ForeColor = System.Drawing.Color.White;
			this.lblCustomerCaption.Location = new System.Drawing.Point(40, 80);
			this.lblCustomerCaption.Name = "lblCustomerCaption";
			this.lblCustomerCaption.Size = new System.Drawing.Size(100, 20);
			this.lblCustomerCaption.Text = "Customer";
			// 
			// lblCustomer
			// 
			this.lblCustomer.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold);
			this.lblCustomer.ForeColor = System.Drawing.Color.White;
			this.lblCustomer.Location = new System.Drawing.Point(150, 80);
			this.lblCustomer.Name = "lblCustomer";
			this.lblCustomer.Size = new System.Drawing.Size(400, 20);
			// 
			// lblProjectCaption
			// 
			this.lblProjectCaption.ForeColor = System.Drawing.Color.White;
			this.lblProjectCaption.Location = new System.Drawing.Point(40, 106);
			this.lblProjectCaption.Name = "lblProjectCaption";
			this.lblProjectCaption.Size = new System.Drawing.Size(100, 20);
			this.lblProjectCaption.Text = "Project";
			// 
			// lblProject
			// 
			this.lblProject.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold);
			this.lblProject.ForeColor = System.Drawing.Color.White;
			this.lblProject.Location = new System.Drawing.Point(150, 106);
			this.lblProject.Name = "lblProject";
			this.lblProject.Size = new System.Drawing.Size(400, 20);
			// 
			// lblSalesman
			// 
			this.lblSalesman.ForeColor = System.Drawing.Color.White;
			this.lblSalesman.Location = new System.Drawing.Point(40, 135);
			this.lblSalesman.Name = "lblSalesman";
			this.lblSalesman.Size = new System.Drawing.Size(100, 20);
			this.lblSalesman.Text = "Sales contact";
			// 
			// txtSalesman
			// 
			this.txtSalesman.Location = new System.Drawing.Point(150, 132);
			this.txtSalesman.Name = "txtSalesman";
			this.txtSalesman.Size = new System.Drawing.Size(250, 20);
			this.txtSalesman.TabIndex = 0;
			this.txtSalesman.TextChanged += new System.EventHandler(this.txtSalesman_TextChanged);
			// 
			// lblScenario
			// 
			this.lblScenario.ForeColor = System.Drawing.Color.White;
			this.lblScenario.Location = new System.Drawing.Point(40, 164);
			this.lblScenario.Name = "lblScenario";
			this.lblScenario.Size = new System.Drawing.Size(100, 20);
			this.lblScenario.Text = "Scenario";
			// 
			// cbScenario
			// 
			this.cbScenario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbScenario.Items.AddRange(new object[] { "Return on Investment", "Cost of Ownership" });
			this.cbScenario.Location = new System.Drawing.Point(150, 161);
			this.cbScenario.Name = "cbScenario";
			this.cbScenario.Size = new System.Drawing.Size(250, 21);
			this.cbScenario.TabIndex = 1;
			this.cbScenario.SelectedIndexChanged += new System.EventHandler(this.cbScenario_SelectedIndexChanged);
			// 
			// btnCustomer
			// 
			this.btnCustomer.BackColor = System.Drawing.Color.White;
			this.btnCustomer.Location = new System.Drawing.Point(40, 210);
			this.btnCustomer.Name = "btnCustomer";
			this.btnCustomer.Size = new System.Drawing.Size(200, 32);
			this.btnCustomer.TabIndex = 2;
			this.btnCustomer.Text = "Customer Information";
			this.btnCustomer.Click += new System.EventHandler(this.btnCustomer_Click);
			// 
			// btnFinancial
			// 
			this.btnFinancial.BackColor = System.Drawing.Color.White;
			this.btnFinancial.Location = new System.Drawing.Point(40, 250);
			this.btnFinancial.Name = "btnFinancial";
			this.btnFinancial.Size = new System.Drawing.Size(200, 32);
			this.btnFinancial.TabIndex = 3;
			this.btnFinancial.Text = "Financial Analysis";
			this.btnFinancial.Click += new System.EventHandler(this.btnFinancial_Click);
			// 
			// btnProposal
			// 
			this.btnProposal.BackColor = System.Drawing.Color.White;
			this.btnProposal.Location = new System.Drawing.Point(40, 290);
			this.btnProposal.Name = "btnProposal";
			this.btnProposal.Size = new System.Drawing.Size(200, 32);
			this.btnProposal.TabIndex = 4;
			this.btnProposal.Text = "Recommendation";
			this.btnProposal.Click += new System.EventHandler(this.btnProposal_Click);
			// 
			// lblVehicles
			// 
			this.lblVehicles.ForeColor = System.Drawing.Color.White;
			this.lblVehicles.Location = new System.Drawing.Point(300, 210);
			this.lblVehicles.Name = "lblVehicles";
			this.lblVehicles.Size = new System.Drawing.Size(200, 20);
			this.lblVehicles.Text = "Vehicles";
			// 
			// pnlVehicles
			// 
			this.pnlVehicles.FlowDirection = System.Windows.Forms.FlowDirection.TopDown;
			this.pnlVehicles.Location = new System.Drawing.Point(300, 232);
			this.pnlVehicles.Name = "pnlVehicles";
			this.pnlVehicles.Size = new System.Drawing.Size(200, 320);
			this.pnlVehicles.TabIndex = 5;
			// 
			// MainMenuScreen
			// 
			this.BackColor = System.Drawing.Color.Gray;
			this.Controls.Add(this.pnlVehicles);
			this.Controls.Add(this.lblVehicles);
			this.Controls.Add(this.btnProposal);
			this.Controls.Add(this.btnFinancial);
			this.Controls.Add(this.btnCustomer);
			this.Controls.Add(this.cbScenario);
			this.Controls.Add(this.lblScenario);
			this.Controls.Add(this.txtSalesman);
			this.Controls.Add(this.lblSalesman);
			this.Controls.Add(this.lblProject);
			this.Controls.Add(this.lblProjectCaption);
			this.Controls.Add(this.lblCustomer);
			this.Controls.Add(this.lblCustomerCaption);
			this.Controls.Add(this.lblTitle);
			this.Name = "MainMenuScreen";
			this.Size = new System.Drawing.Size(928, 749);
			this.VisibleChanged += new System.EventHandler(this.MainMenuScreen_VisibleChanged);
			this.ResumeLayout(false);
			this.PerformLayout();
		}
		#endregion
	}
}
