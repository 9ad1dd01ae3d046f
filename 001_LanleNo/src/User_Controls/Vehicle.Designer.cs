using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

using XMLData;
using XMLCostOfOwnership = XMLData.XMLCostOfOwnership;
using InitialValues = XMLData.InitialValues;
using LanleNo.ROI;

namespace LanleNo.User_Controls {
    public class Vehicle : UserControl {
        private TabPage tabPageVehicle;
        private TabControl tabVehicle;
        private ImageList ilTabStatus;
        private PictureBox pbReturn;
        private Label labelV4;
        private TabPage tabPageShift;
        private TabPage tabPageEnergy;
        private Label labelV1;
        private Label labelV2;
        private Label labelV3;
        private Label labelV5;
        private Label labelV6;
        private Label labelV7;
        private Label labelV8;
        private Label labelNewVehicle;
        private Label lblRec;
        private PictureBox pictureBox2;
        private Panel panel1;
        private Panel panel2;

        Point SummaryPos;
        Image previousUp;
        Image previousDown;
        IContainer components = null;
        protected override void Dispose(bool disposing) {
            if ( disposing && ( components != null ) ) {
                components.Dispose();
            }
            base.Dispose( disposing );
        }

        private MainForm mf = null;
        feasibilityVehicle feasVehicle;
        feasibilityShift feasShift;
        feasibilityEnergy feasEnergy;
        feasibilityDatabase feasDatabase;
        private TabControl customFinancial;
        private TabPage tabPageFinancial;

        private TabPage tabRoiProductivity;
        private TabPage tabRoiLabor;
        private TabPage tabRoiInventory;
        private TabPage tabRoiMaintenance;
        private TabPage tabRoiSafety;
        private TabPage tabRoiFacility;
        private TabPage tabRoiInvestment;
        private TabPage tabRoiLease;
        private TabPage tabRoiSummary;
        private TabPage tabPageDatabase;
        private roiProductivity ROIproductivity;
        private roiLabor ROIlabor;
        private roiInventory ROIinventory;
        private roiMaintenance ROImaintenance;
        private roiSafety ROIsafety;
        private roiFacility ROIfacility;
        private roiInvestment ROIinvestment;
        private roiLease ROIlease;

        private User_Classes.VehicleData vehicle = null;
        public int NetInvestmentIncrease = 0;
        public decimal AnnualSavings = 0;

        private TabPage tabCooOwnership;
        private TabPage tabCooEnergy;
        private TabPage tabCooMaintenance;
        private TabPage tabCooProductivity;
        private TabPage tabCooSafety;
        private TabPage tabCooSummary;

        private CostOfOwnership.COOOwnership COOownership;
        private CostOfOwnership.COOEnergy COOenergy;
        private CostOfOwnership.COOMaintenance COOmaintenance;
        private CostOfOwnership.COOProductivity COOproductivity;
        private CostOfOwnership.COOSafety COOsafety;
        private CostOfOwnership.COOSummary COOsummary;
        private CostOfOwnership.COOOwnershipSummary COOownershipSummary;
        private CostOfOwnership.COOEnergySummary COOenergySummary;
        private CostOfOwnership.COOMaintenanceSummary COOmaintenanceSummary;
        private CostOfOwnership.COOProductivitySummary COOproductivitySummary;
        private CostOfOwnership.COOSafetySummary COOsafetySummary;
        private CostOfOwnership.COOTotalSummary COOtotalSummary;
        private ucNote maintenanceNote;
        private ucNote productivityNote;
        private ucNote energyNote;
        private ucNote safetyNote;
        private ucNote ownershipNote;

        /// <summary>
        /// Initializes the vehicle tabs and the ROI and COO financial analysis controls.
        /// </summary>
        public Vehicle() {
            InitializeComponent();
            mf = MainForm.getMainForm();

            COOenergySummary = new CostOfOwnership.COOEnergySummary();
            COOmaintenanceSummary = new CostOfOwnership.COOMaintenanceSummary();
            COOownershipSummary = new CostOfOwnership.COOOwnershipSummary();
            COOproductivitySummary = new CostOfOwnership.COOProductivitySummary();
            COOsafetySummary = new CostOfOwnership.COOSafetySummary();
            COOtotalSummary = new CostOfOwnership.COOTotalSummary();
            maintenanceNote = new ucNote();
            productivityNote = new ucNote();
            energyNote = new ucNote();
            safetyNote = new ucNote();
            ownershipNote = new ucNote();

            // Initialize Vehicle tab
            feasVehicle = new feasibilityVehicle();
            feasVehicle.Parent = tabPageVehicle;
            feasVehicle.Dock = DockStyle.Fill;
            tabPageVehicle.Controls.Add(feasVehicle);

            // Initialize Shift tab
            feasShift = new feasibilityShift(this);
            feasShift.Dock = DockStyle.Fill;
            tabPageShift.Controls.Add(feasShift);

            // Initialize Energy tab
            feasEnergy = new feasibilityEnergy();
            feasEnergy.Dock = DockStyle.Fill;
            tabPageEnergy.Controls.Add(feasEnergy);

            // Initialize ROI panels
            tabRoiProductivity = new TabPage();
            tabRoiProductivity.BackColor = Color.Gray;
            tabRoiProductivity.Location = new System.Drawing.Point(4, 23);
            tabRoiProductivity.Size = new System.Drawing.Size(907, 857);
            tabRoiProductivity.TabIndex = 0;
                tabRoiProductivity.Text = "Productivity";
                tabRoiProductivity.Tag = "roiProductivity";
                tabRoiProductivity.AutoScroll = true;
            ROIproductivity = new roiProductivity();
                tabRoiProductivity.Controls.Add(ROIproductivity);
            tabRoiLabor = new TabPage();
            tabRoiLabor.BackColor = Color.Gray;
            tabRoiLabor.Location = new System.Drawing.Point(4, 23);
            tabRoiLabor.Size = new System.Drawing.Size(907, 857);
            tabRoiLabor.TabIndex = 1;
                tabRoiLabor.Text = "Labor";
                    tabRoiLabor.Tag = "roiLabor";
                    tabRoiLabor.AutoScroll = true;
            ROIlabor = new roiLabor();
                tabRoiLabor.Controls.Add(ROIlabor);
            tabRoiInventory = new TabPage();
            tabRoiInventory.BackColor = Color.Gray;
            tabRoiInventory.Location = new System.Drawing.Point(4, 23);
            tabRoiInventory.Size = new System.Drawing.Size(907, 857);
            tabRoiInventory.TabIndex = 2;
                tabRoiInventory.Text = "Battery Inventory";
                tabRoiInventory.Tag = "roiInventory";
                    tabRoiInventory.AutoScroll = true;
            ROIinventory = new roiInventory();
                tabRoiInventory.Controls.Add(ROIinventory);
            tabRoiMaintenance = new TabPage();
            tabRoiMaintenance.BackColor = Color.Gray;
            tabRoiMaintenance.Location = new System.Drawing.Point(4, 23);
            tabRoiMaintenance.Size = new System.Drawing.Size(907, 857);
            tabRoiMaintenance.TabIndex = 3;
                tabRoiMaintenance.Text = "Maintenance";
                tabRoiMaintenance.Tag = "roiMaintenance";
                    tabRoiMaintenance.AutoScroll = true;
            ROImaintenance = new roiMaintenance();
                tabRoiMaintenance.Controls.Add(ROImaintenance);
            tabRoiSafety = new TabPage();
            tabRoiSafety.BackColor = Color.Gray;
            tabRoiSafety.Location = new System.Drawing.Point(4, 23);
            tabRoiSafety.Size = new System.Drawing.Size(907, 857);
            tabRoiSafety.TabIndex = 4;
            tabRoiSafety.Text = "Safety";
            tabRoiSafety.Tag = "roiSafety";
            tabRoiSafety.AutoScroll = true;
            ROIsafety = new roiSafety();
            tabRoiSafety.Controls.Add(ROIsafety);
            tabRoiFacility = new TabPage();
            tabRoiFacility.BackColor = Color.Gray;
            tabRoiFacility.Location = new System.Drawing.Point(4, 23);
            tabRoiFacility.Size = new System.Drawing.Size(907, 857);
            tabRoiFacility.TabIndex = 5;
                tabRoiFacility.Text = "Battery Room";
                tabRoiFacility.Tag = "roiBatteryRoom";
                tabRoiFacility.AutoScroll = true;
            ROIfacility = new roiFacility();
                tabRoiFacility.Controls.Add(ROIfacility);
            tabRoiInvestment = new TabPage();
            tabRoiInvestment.BackColor = Color.Gray;
            tabRoiInvestment.Location = new System.Drawing.Point(4, 23);
            tabRoiInvestment.Size = new System.Drawing.Size(907, 857);
            tabRoiInvestment.TabIndex = 6;
                tabRoiInvestment.Text = "Investment";
                tabRoiInvestment.Tag = "roiInvestment";
                    tabRoiInvestment.AutoScroll = true;
            ROIinvestment = new roiInvestment();
                tabRoiInvestment.Controls.Add(ROIinvestment);
            tabRoiLease = new TabPage();
            tabRoiLease.BackColor = Color.Gray;
            tabRoiLease.Location = new System.Drawing.Point(4, 23);
            tabRoiLease.Size = new System.Drawing.Size(907, 857);
            tabRoiLease.TabIndex = 7;
                tabRoiLease.Text = "Lease";
                tabRoiLease.Tag = "roiLease";
                    tabRoiLease.AutoScroll = true;
            ROIlease = new roiLease();
                tabRoiLease.Controls.Add(ROIlease);
            tabRoiSummary = new TabPage();
            tabRoiSummary.BackColor = Color.Gray;
            tabRoiSummary.Location = new System.Drawing.Point(4, 23);
            tabRoiSummary.Size = new System.Drawing.Size(907, 857);
            tabRoiSummary.TabIndex = 8;
                tabRoiSummary.Text = "Summary";
                tabRoiSummary.Tag = "roiSummary";
                tabRoiSummary.AutoScroll = true;

                //Initialize COO panels
            tabCooOwnership = new TabPage();
            tabCooOwnership.BackColor = Color.Gray;
            tabCooOwnership.Location = new System.Drawing.Point(4, 23);
            tabCooOwnership.Size = new System.Drawing.Size(907, 857);
                tabCooOwnership.TabIndex = 0;
                tabCooOwnership.Text = "Ownership";
                    tabCooOwnership.Tag = "cooOwnership";
                    tabCooOwnership.AutoScroll = true;
            COOownership = new CostOfOwnership.COOOwnership();
                tabCooOwnership.Controls.Add(COOownership);
            tabCooEnergy = new TabPage();
            tabCooEnergy.BackColor = Color.Gray;
            tabCooEnergy.Location = new System.Drawing.Point(4, 23);
            tabCooEnergy.Size = new System.Drawing.Size(907, 857);
                tabCooEnergy.TabIndex = 1;
                    tabCooEnergy.Text = "Energy";
                    tabCooEnergy.Tag = "cooEnergy";
                    tabCooEnergy.AutoScroll = true;
            COOenergy = new CostOfOwnership.COOEnergy();
                tabCooEnergy.Controls.Add(COOenergy);
            tabCooMaintenance = new TabPage();
            tabCooMaintenance.BackColor = Color.Gray;
            tabCooMaintenance.Location = new System.Drawing.Point(4, 23);
            tabCooMaintenance.Size = new System.Drawing.Size(907, 857);
                tabCooMaintenance.TabIndex = 2;
                    tabCooMaintenance.Text = "Maintenance";
                    tabCooMaintenance.Tag = "cooMaintenance";
                    tabCooMaintenance.AutoScroll = true;
            COOmaintenance = new CostOfOwnership.COOMaintenance();
                tabCooMaintenance.Controls.Add(COOmaintenance);
            tabCooProductivity = new TabPage();
            tabCooProductivity.BackColor = Color.Gray;
            tabCooProductivity.Location = new System.Drawing.Point(4, 23);
            tabCooProductivity.Size = new System.Drawing.Size(907, 857);
                tabCooProductivity.TabIndex = 3;
                tabCooProductivity.Text = "Productivity";
                    tabCooProductivity.Tag = "cooProductivity";
                    tabCooProductivity.AutoScroll = true;
            COOproductivity = new CostOfOwnership.COOProductivity();
                tabCooProductivity.Controls.Add(COOproductivity);
            tabCooSafety = new TabPage();
            tabCooSafety.BackColor = Color.Gray;
            tabCooSafety.Location = new System.Drawing.Point(4, 23);
            tabCooSafety.Size = new System.Drawing.Size(907, 857);
                tabCooSafety.TabIndex = 4;
                tabCooSafety.Text = "Safety";
                    tabCooSafety.Tag = "cooSafety";
                    tabCooSafety.AutoScroll = true;
            COOsafety = new CostOfOwnership.COOSafety();
                tabCooSafety.Controls.Add(COOsafety);
            tabCooSummary = new TabPage();
            tabCooSummary.BackColor = Color.Gray;
            tabCooSummary.Location = new System.Drawing.Point(4, 23);
            tabCooSummary.Size = new System.Drawing.Size(907, 857);
                tabCooSummary.TabIndex = 5;
                tabCooSummary.Text = "Summary";
                tabCooSummary.Tag = "cooSummary";
                tabCooSummary.AutoScroll = true;
                        COOsummary = new CostOfOwnership.COOSummary();
                tabCooSummary.Controls.Add(COOenergySummary);
                tabCooSummary.Controls.Add(COOmaintenanceSummary);
                tabCooSummary.Controls.Add(COOproductivitySummary);
                tabCooSummary.Controls.Add(COOownershipSummary);
                tabCooSummary.Controls.Add(COOsafetySummary);
                tabCooSummary.Controls.Add(COOtotalSummary);
                tabCooSummary.Controls.Add(COOsummary);
                tabCooSummary.Controls.Add(maintenanceNote);
                tabCooSummary.Controls.Add(productivityNote);
                tabCooSummary.Controls.Add(energyNote);
                tabCooSummary.Controls.Add(safetyNote);
                tabCooSummary.Controls.Add(ownershipNote);

            tabVehicle.SelectedIndexChanged += new EventHandler(tabVehicle_SelectedIndexChanged);

            // Prepare return and back buttons
            previousUp = new Bitmap(this.GetType(), "linkReturn.bmp");
            previousDown = new Bitmap(this.GetType(), "linkReturnRollover.bmp");

            // Initialize labels
            labelVehicles = new Label[ScheduleDefaults.MAXVEHICLES + 1];
                labelVehicles[0] = labelV1;
                labelVehicles[1] = labelV2;
                labelVehicles[2] = labelV3;
                labelVehicles[3] = labelV4;
                labelVehicles[4] = labelV5;
                labelVehicles[5] = labelV6;
                labelVehicles[6] = labelV7;
                labelVehicles[7] = labelV8;
                labelVehicles[8] = labelNewVehicle;
            RefreshVehicleLabels();
        }

        /// <summary>
        /// Recalculates the Investment ROI panel
        /// </summary>
        private void UpdateInvestment() {
                ROIinvestment.LoadFromData();
                ROIinvestment.UpdateCalcs();
        }
        /// <summary>
        /// Recalculates the Battery Inventory ROI panel
        /// </summary>
        private void UpdateInventory() {
                ROIinventory.LoadFromData();
                ROIinventory.UpdateCalcs();
        }
        /// <summary>
        /// Recalculates the Labor ROI panel
        /// </summary>
        private void UpdateLabor() {
                ROIlabor.LoadFromData();
                ROIlabor.UpdateCalcs();
        }
        /// <summary>
        /// Recalculates the Facility ROI panel
        /// </summary>
        private void UpdateFacility() {
                ROIfacility.LoadFromData();
                ROIfacility.UpdateCalcs();
        }
        /// <summary>
        /// Recalculates the Maintenance ROI panel
        /// </summary>
        private void UpdateMaintenance() {
                ROImaintenance.LoadFromData();
                ROImaintenance.UpdateCalcs();
        }
        /// <summary>
        /// Recalculates the Productivity ROI panel
        /// </summary>
        private void UpdateProductivity() {
                ROIproductivity.LoadFromData();
                ROIproductivity.UpdateCalcs();
        }
        /// <summary>
        /// Recalculates the Safety ROI panel
        /// </summary>
        private void UpdateSafety() {
                ROIsafety.LoadFromData();
                ROIsafety.UpdateCalcs();
        }
        /// <summary>
        /// Recalculats all ROI financial analysis panels
        /// </summary>
        public void UpdateAllTabs() {
            UpdateProductivity();
            UpdateLabor();
            UpdateFacility();
            UpdateMaintenance();
            UpdateSafety();
            UpdateInvestment();
            UpdateInventory();
        }
        /// <summary>
        /// Handles auto update of tab contents when user selects a tab containing
        /// Serves specific condition: inputs change and flow into tabs that are not 
        /// refreshed.  This event refreshes the selected tab forcing calc update.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void tabVehicle_SelectedIndexChanged(System.Object sender, System.EventArgs e) {
            feasVehicle.SaveToData();
            feasShift.SaveToData();
            feasEnergy.SaveToData();
            if (feasVehicle.ShowingGraph()) ShowChargeGraph();

            TabPage currentPage = tabVehicle.TabPages[tabVehicle.SelectedIndex];
            vehicle = mf.contact.feasibility.vehicleData[feasVehicle.VehicleIndex];

            switch (currentPage.Tag.ToString()) {
                case "Vehicle":
                    feasVehicle.RefreshGraph();
                    break;
                case "Shift":
                    feasShift.LoadFromData(vehicle);
                    break;
                case "Energy":
                    feasEnergy.LoadFromData(vehicle);
                    break;
                case "Database":
                    feasDatabase.LoadFromData(vehicle);
                    tabPageDatabase.Text = "Battery: " + feasDatabase.BatteryName();
                    break;
                case "Financial":
                    HideChargeGraph();
                    break;
                default:
                    break;
            }
        }
        public void UpdateChargeGraph() {
            feasVehicle.SaveToData();
            feasShift.SaveToData();
            feasEnergy.SaveToData();
            feasVehicle.RefreshGraph();
        }
        public void HideChargeGraph() {
            feasVehicle.HideGraph();
        }
        public void ShowChargeGraph() {
            feasVehicle.ShowGraph();
        }

        /// <summary>
        /// Sets the index of the vehicle shown on the vehicle panel, loads its tabs (its own
        /// Financial tab when it has one) and refreshes the vehicle labels.
        /// </summary>
        public int VehicleIndex {
            set {
                RemoveFinancialTabs();
                feasVehicle.VehicleIndex = value;
                vehicle = mf.contact.feasibility.vehicleData[value];
                feasShift.LoadFromData(vehicle);
                feasEnergy.LoadFromData(vehicle);
                RefreshVehicleLabels();
                if (vehicle.UseCustomFinancial) AddFinancialTabs();
            }
        }

        public void SaveToData() {
            feasVehicle.SaveToData();
            feasShift.SaveToData();
            feasEnergy.SaveToData();
        }

        public void RefreshBatteryList() {
            feasVehicle.RefreshBatteryList();
        }
        /// <summary>
        /// Puts the database details tab up
        /// </summary>
        public void AddDatabaseTab() {
            tabVehicle.SuspendLayout();
            tabPageDatabase = new TabPage( "Battery" );
            tabPageDatabase.Tag = "Database";
            feasDatabase = new feasibilityDatabase( tabPageDatabase );
            feasDatabase.Dock = DockStyle.Fill;
            tabPageDatabase.Controls.Add( feasDatabase );
            tabVehicle.TabPages.Add( tabPageDatabase );
            tabVehicle.ResumeLayout();
        }
        /// <summary>
        /// Removes the database tab from the selections
        /// </summary>
        public void RemoveDatabaseTab() {
            tabVehicle.SuspendLayout();
            if ( tabPageDatabase != null ) {
                tabVehicle.TabPages.Remove( tabPageDatabase );
                tabPageDatabase.Controls.Remove( feasDatabase );
                tabPageDatabase.Dispose();
                tabPageDatabase = null;
                feasDatabase.Dispose();
                feasDatabase = null;
            }
            tabVehicle.ResumeLayout();
        }
        /// <summary>
        /// Sets the selected tab to Database Tab
        /// </summary>
        public void SelectDatabaseTab() {
            tabVehicle.SelectedTab = tabPageDatabase;
        }

        public void SelectEnergyTab() {
            tabVehicle.SelectedTab = tabPageEnergy;
        }

        public void AddFinancialTabs(User_Classes.VehicleData vdata) {
            vehicle = vdata;
            AddFinancialTabs();
        }
        /// <summary>
        /// Adds the Financial ROI analysis tabs
        /// </summary>
        public void AddFinancialTabs() {
            feasVehicle.SaveToData();
            tabVehicle.SuspendLayout();
            tabPageFinancial = new TabPage( "Financial" );
            tabPageFinancial.Tag = "Financial";
            customFinancial = new TabControl();
            customFinancial.Dock = DockStyle.Fill;
            customFinancial.Selected += new TabControlEventHandler(customFinancial_Selected);
            switch ( mf.contact.customer.Project.Scenario ) {
                case InitialValues.General.ScenarioType.CostOfOwnership:
                    AddCooTabs();
                    break;
                case InitialValues.General.ScenarioType.FastStandardROI:
                    AddRoiTabs();
                    break;
            }
            tabPageFinancial.Controls.Add( customFinancial );
            tabVehicle.TabPages.Add( tabPageFinancial );
            tabVehicle.ResumeLayout();
        }
        private void customFinancial_Selected(object sender, TabControlEventArgs e) {
            if (e.TabPageIndex < 0) {
                return;
            }
            TabPage currentPage = customFinancial.TabPages[ e.TabPageIndex ];
            switch ( currentPage.Tag.ToString() ) {
                case "roiSummary":
                    UpdateAllTabs();
                    UpdateRoiSummary();
                    break;
                case "cooSummary":
                    UpdateCooSummary();
                    break;
                case "roiProductivity":
                    UpdateProductivity();
                    break;
                case "roiInventory":
                    UpdateInventory();
                    break;
                case "roiMaintenance":
                    UpdateMaintenance();
                    break;
                case "roiBatteryRoom":
                    UpdateFacility();
                    break;
                case "roiInvestment":
                    UpdateInvestment();
                    break;
                case "cooEnergy":
                    COOenergy.LoadFromData();
                    break;
                case "cooMaintenance":
                    COOmaintenance.LoadFromData();
                    break;
                case "cooOwnership":
                    COOownership.LoadFromData();
                    break;
                case "cooProductivity":
                    COOproductivity.LoadFromData();
                    break;
                case "cooSafety":
                    COOsafety.LoadFromData();
                    break;
            }
        }
        /// <summary>
        /// Removes the Financial ROI analys tabs.
        /// </summary>
        public void RemoveFinancialTabs() {
            if ( customFinancial != null ) {
                tabVehicle.SuspendLayout();
                switch ( mf.contact.customer.Project.Scenario ) {
                    case InitialValues.General.ScenarioType.CostOfOwnership:
                        RemoveCooTabs();
                        break;
                    case InitialValues.General.ScenarioType.FastStandardROI:
                        RemoveRoiTabs();
                        break;
                }
                tabVehicle.TabPages.Remove( tabPageFinancial );
                tabPageFinancial.Controls.Remove( customFinancial );
                tabPageFinancial.Dispose();
                tabPageFinancial = null;
                customFinancial.Dispose();
                customFinancial = null;
                tabVehicle.ResumeLayout();
            }
        }
        
        public bool CustomShift {
            get {
                return feasVehicle.CustomShift;
            }
            set {
                feasVehicle.CustomShift = value;
            }
        }
        #region ROI

        private void AddRoiTabs() {
            // Add ROI panels
            customFinancial.TabPages.Add(tabRoiProductivity);
            customFinancial.TabPages.Add(tabRoiLabor);
            customFinancial.TabPages.Add(tabRoiInventory);
            customFinancial.TabPages.Add(tabRoiMaintenance);
            customFinancial.TabPages.Add(tabRoiSafety);
            customFinancial.TabPages.Add(tabRoiFacility);
            customFinancial.TabPages.Add(tabRoiInvestment);
            customFinancial.TabPages.Add(tabRoiSummary);

            // Set vehicle ROI defaults
            ROIproductivity.DefaultFinancial = false;
            ROIproductivity.SetCustomROI(vehicle);
            ROIproductivity.LoadFromData();
            ROIlabor.DefaultFinancial = false;
            ROIlabor.SetCustomROI(vehicle);
            ROIlabor.LoadFromData();
            ROIinventory.DefaultFinancial = false;
            ROIinventory.SetCustomROI(vehicle);
            ROIinventory.LoadFromData();
            ROImaintenance.DefaultFinancial = false;
            ROImaintenance.SetCustomROI(vehicle);
            ROImaintenance.LoadFromData();
            ROIsafety.DefaultFinancial = false;
            ROIsafety.SetCustomROI(vehicle);
            ROIsafety.LoadFromData();
            ROIfacility.DefaultFinancial = false;
            ROIfacility.SetCustomROI(vehicle);
            ROIfacility.LoadFromData();
            ROIinvestment.DefaultFinancial = false;
            ROIinvestment.SetCustomROI(vehicle);
            ROIinvestment.LoadFromData();
        }
        private void RemoveRoiTabs() {
            customFinancial.TabPages.Remove(tabRoiProductivity);
            customFinancial.TabPages.Remove(tabRoiLabor);
            customFinancial.TabPages.Remove(tabRoiInventory);
            customFinancial.TabPages.Remove(tabRoiMaintenance);
            customFinancial.TabPages.Remove(tabRoiSafety);
            customFinancial.TabPages.Remove(tabRoiFacility);
            customFinancial.TabPages.Remove(tabRoiInvestment);
            customFinancial.TabPages.Remove(tabRoiSummary);
         }
        #endregion
        #region COO

        private void AddCooTabs() {
            // Add COO panels
            customFinancial.TabPages.Add(tabCooOwnership);
            customFinancial.TabPages.Add(tabCooEnergy);
            customFinancial.TabPages.Add(tabCooMaintenance);
            customFinancial.TabPages.Add(tabCooProductivity);
            customFinancial.TabPages.Add(tabCooSafety);
            customFinancial.TabPages.Add(tabCooSummary);

            // Set vehicle COO defaults
            COOownership.DefaultFinancial = false;
            COOownership.SetCustomCOO(vehicle);
            COOownership.LoadFromData();
            COOenergy.DefaultFinancial = false;
            COOenergy.SetCustomCOO(vehicle);
            COOenergy.LoadFromData();
            COOmaintenance.DefaultFinancial = false;
            COOmaintenance.SetCustomCOO(vehicle);
            COOmaintenance.LoadFromData();
            COOproductivity.DefaultFinancial = false;
            COOproductivity.SetCustomCOO(vehicle);
            COOproductivity.LoadFromData();
            COOsafety.DefaultFinancial = false;
            COOsafety.SetCustomCOO(vehicle);
            COOsafety.LoadFromData();
        }
        private void RemoveCooTabs() {
            customFinancial.TabPages.Remove(tabCooOwnership);
            customFinancial.TabPages.Remove(tabCooEnergy);
            customFinancial.TabPages.Remove(tabCooMaintenance);
            customFinancial.TabPages.Remove(tabCooProductivity);
            customFinancial.TabPages.Remove(tabCooSafety);
            customFinancial.TabPages.Remove(tabCooSummary);
         }
        #endregion

        #region Vehicle
        /// <summary>
        /// Event handles return button.  Returns to System and application
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void pbReturn_Click( object sender, System.EventArgs e ) {
            if ( !feasVehicle.ValidVehicle() ) {
                feasVehicle.HideGraph();
                if ( MessageBox.Show( "Vehicle name blank - discard vehicle?", "Vehicle", MessageBoxButtons.OKCancel ) == DialogResult.OK ) mf.contact.feasibility.RemoveVehicle(feasVehicle.VehicleIndex);
                else return;
            } else feasVehicle.SaveToData(); // Save latest vehicle name
            mf.ShowMainMenuScreen(); // redisplay main menu
        }

        /// <summary>
        /// Sets the image from the normal state to the pressed state.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void pbReturn_MouseEnter( object sender, System.EventArgs e ) {
            pbReturn.Image = previousDown;
        }

        /// <summary>
        /// Sets the image from the pressed state to the normal state.
        /// </summary>
        /// <param name="sender">not used</param>
        /// <param name="e">not used</param>
        private void pbReturn_MouseLeave( object sender, System.EventArgs e ) {
            pbReturn.Image = previousUp;
        }
#endregion

#region ROI Summary

        /// <summary>
        /// Update the ROI summary tab.
        /// </summary>
        private void UpdateRoiSummary() {
            SummaryPos.X = 75;
            roiCalculation roiHeader = new roiCalculation();
            SummaryPos.Y = 10;
            Point headerPoint = SummaryPos;
            SummaryPos.Y += roiHeader.Height;
            roiHeader.Dispose();

            AnnualSavings = 0;
            NetInvestmentIncrease = 0;

            tabRoiSummary.Controls.Clear();
            tabRoiSummary.Refresh();
            foreach (TabPage page in customFinancial.TabPages) {
                bool selected = false;
                // loop through all controls on the page looking for the base tab containing the 'active' flag
                foreach (Control c in page.Controls) {
                    foreach (Control cc in c.Controls) {
                        if (cc.Name == "Base") {
                            BaseControls.TabBase bc = cc as BaseControls.TabBase;
                            if (bc != null) selected = bc.flgActive;
                            break;
                        }
                    }
                }
                if (selected) {
                    switch ( page.Tag.ToString() ) {
                        case "roiProductivity":
                            AddProductivitySummary(page);
                            break;
                        case "roiLabor":
                            AddLaborSummary(page);
                            break;
                        case "roiInventory":
                            AddInventorySummary(page);
                            break;
                        case "roiBatteryRoom":
                            AddFacilitySummary(page);
                            break;
                        case "roiMaintenance":
                            AddMaintenanceSummary(page);
                            break;
                        case "roiSafety":
                            AddSafetySummary(page);
                            break;
                        default:
                            break;
                    }
                } else {
                    if (page.Tag.ToString() == "roiInvestment") AddInvestmentSummary(page);
                }
            }
            SummaryPos = headerPoint;
            AddROICalculation();
        }
        #region ROI Summary Details
        /// <summary>
        /// Add the labor portion of the ROI summary
        /// </summary>
        /// <param name="cp">the tab page to contain the summary panel</param>
        private void AddLaborSummary(TabPage cp) {
            roiLaborSavingsSummary laborSummary = new roiLaborSavingsSummary(vehicle.customROI.Labor);
            laborSummary.Location = SummaryPos;
            laborSummary.Visible = true;
            laborSummary.Top = SummaryPos.Y;
            tabRoiSummary.Controls.Add(laborSummary);
            SummaryPos.Y += laborSummary.Size.Height;
            AnnualSavings += laborSummary.GetSavings();

            if (vehicle.customROI.Labor.Detail.UseNoteInSummary) {
                ucNote note = new ucNote();
                note.Location = SummaryPos;
                SummaryPos.Y += note.AddNote(vehicle.customROI.Labor.Detail.Note);
                tabRoiSummary.Controls.Add(note);
            }
        }
        /// <summary>
        /// Add the productivity portion of the ROI summary
        /// </summary>
        /// <param name="cp">the tab page to contain the summary panel</param>
        private void AddProductivitySummary(TabPage cp) {
            roiProductivitySummary productivitySummary = new roiProductivitySummary(vehicle.customROI.Productivity, vehicle.NumFleet);
            productivitySummary.Location = SummaryPos;
            productivitySummary.Visible = true;
            productivitySummary.Top = SummaryPos.Y;
            tabRoiSummary.Controls.Add(productivitySummary);
            SummaryPos.Y += productivitySummary.Size.Height;
            AnnualSavings += productivitySummary.GetSavings();

            if (vehicle.customROI.Productivity.Detail.UseNoteInSummary) {
                ucNote note = new ucNote();
                note.Location = SummaryPos;
                SummaryPos.Y += note.AddNote(vehicle.customROI.Productivity.Detail.Note);
                tabRoiSummary.Controls.Add(note);
            }
        }
        /// <summary>
        /// Add the facility portion of the ROI summary
        /// </summary>
        /// <param name="cp">the tab page to contain the summary panel</param>
        private void AddFacilitySummary(TabPage cp) {
            roiFacilitySummary facilitySummary = new roiFacilitySummary(vehicle.customROI.Facility);
            facilitySummary.Location = SummaryPos;
            facilitySummary.Visible = true;
            facilitySummary.Top = SummaryPos.Y;
            tabRoiSummary.Controls.Add(facilitySummary);
            SummaryPos.Y += facilitySummary.Size.Height;
            AnnualSavings += facilitySummary.GetSavings();

            if (vehicle.customROI.Facility.Detail.UseNoteInSummary) {
                ucNote note = new ucNote();
                note.Location = SummaryPos;
                SummaryPos.Y += note.AddNote(vehicle.customROI.Facility.Detail.Note);
                tabRoiSummary.Controls.Add(note);
            }
        }
        /// <summary>
        /// Add the maintenance portion of the ROI summary
        /// </summary>
        /// <param name="cp">the tab page to contain the summary panel</param>
        private void AddMaintenanceSummary(TabPage cp) {
            roiMaintenanceSummary maintenanceSummary = new roiMaintenanceSummary(vehicle.customROI.Maintenance);
            maintenanceSummary.Location = SummaryPos;
            maintenanceSummary.Visible = true;
            maintenanceSummary.Top = SummaryPos.Y;
            tabRoiSummary.Controls.Add(maintenanceSummary);
            SummaryPos.Y += maintenanceSummary.Size.Height;
            AnnualSavings += maintenanceSummary.GetSavings();

            if (vehicle.customROI.Maintenance.Detail.UseNoteInSummary) {
                ucNote note = new ucNote();
                note.Location = SummaryPos;
                SummaryPos.Y += note.AddNote(vehicle.customROI.Maintenance.Detail.Note);
                tabRoiSummary.Controls.Add(note);
            }
        }
        /// <summary>
        /// Add the safety portion of the ROI summary
        /// </summary>
        /// <param name="cp">the tab page to contain the summary panel</param>
        private void AddSafetySummary(TabPage cp) {
            roiSafetySummary safetySummary = new roiSafetySummary(vehicle.customROI.Safety);
            safetySummary.Location = SummaryPos;
            safetySummary.Visible = true;
            safetySummary.Top = SummaryPos.Y;
            tabRoiSummary.Controls.Add(safetySummary);
            SummaryPos.Y += safetySummary.Size.Height;
            AnnualSavings += safetySummary.GetSavings();

            if (vehicle.customROI.Safety.Detail.UseNoteInSummary) {
                ucNote note = new ucNote();
                note.Location = SummaryPos;
                SummaryPos.Y += note.AddNote(vehicle.customROI.Safety.Detail.Note);
                tabRoiSummary.Controls.Add(note);
            }
        }
        /// <summary>
        /// Add the battery inventory portion of the ROI summary
        /// </summary>
        /// <param name="cp">the tab page to contain the summary panel</param>
        private void AddInventorySummary(TabPage cp) {
            roiInventorySummary inventorySummary = new roiInventorySummary(vehicle.customROI.Inventory);
            inventorySummary.Location = SummaryPos;
            inventorySummary.Visible = true;
            inventorySummary.Top = SummaryPos.Y;
            tabRoiSummary.Controls.Add(inventorySummary);
            SummaryPos.Y += inventorySummary.Size.Height;
            AnnualSavings += inventorySummary.GetSavings();

            if (vehicle.customROI.Inventory.Detail.UseNoteInSummary) {
                ucNote note = new ucNote();
                note.Location = SummaryPos;
                SummaryPos.Y += note.AddNote(vehicle.customROI.Inventory.Detail.Note);
                tabRoiSummary.Controls.Add(note);
            }
        }

        /// <summary>
        /// Add the investment portion of the ROI summary
        /// </summary>
        /// <param name="cp">the tab page to contain the summary panel</param>
        private void AddInvestmentSummary(TabPage cp) {
            roiInvestmentSummary investmentSummary = new roiInvestmentSummary(vehicle.customROI.Investment);
            investmentSummary.Visible = true;
            SummaryPos.Y += 10;
            investmentSummary.Top = SummaryPos.Y;
            ROIinvestment.Left = 0;

            SummaryPos.Y += investmentSummary.Size.Height;
            tabRoiSummary.Controls.Add(investmentSummary);
            NetInvestmentIncrease = investmentSummary.GetNetIncrease();

            if (vehicle.customROI.Investment.Detail.UseNoteInSummary) {
                ucNote note = new ucNote();
                note.Location = SummaryPos;
                SummaryPos.Y += note.AddNote(vehicle.customROI.Investment.Detail.Note);
                tabRoiSummary.Controls.Add(note);
            }
        }
        /// <summary>
        /// Add the industrial battery lease summary
        /// </summary>
        /// <param name="cp">the tab page to contain the summary panel</param>
        private void AddLeaseSummary(TabPage cp) {
            roiLeaseSummary leaseSummary = new roiLeaseSummary(vehicle, vehicle.customROI.Lease, AnnualSavings);
            leaseSummary.DefaultFinancial = false;
            leaseSummary.Location = SummaryPos;
            leaseSummary.Visible = true;
            leaseSummary.Top = SummaryPos.Y;

            tabRoiSummary.Controls.Add(leaseSummary);
            SummaryPos.Y += leaseSummary.Size.Height;

            if (vehicle.customROI.Lease.Detail.UseNoteInSummary) {
                ucNote note = new ucNote();
                note.Location = SummaryPos;
                SummaryPos.Y += note.AddNote(vehicle.customROI.Lease.Detail.Note);
                tabRoiSummary.Controls.Add(note);
            }
        }

        /// <summary>
        /// Adds the ROI calculation at the bottom of the summary panel.
        /// Should be called last to ensure that the investment and saving legs are correct.
        /// </summary>
        private void AddROICalculation() {
            roiCalculation calcSummary = new roiCalculation((decimal)NetInvestmentIncrease, AnnualSavings);
            calcSummary.Location = SummaryPos;
            calcSummary.Left = 0;
            calcSummary.Visible = true;
            calcSummary.Top = SummaryPos.Y;
            tabRoiSummary.Controls.Add(calcSummary);
            SummaryPos.Y += calcSummary.Size.Height;
        }
        #endregion
#endregion
#region COO Summary
        private void UpdateCooSummary() {
            position = COOtotalSummary.Height;
            if ( COOownership.Active ) AddOwnershipSummary( vehicle.customCOO.Ownership );
            else HideOwnershipSummary();
            if ( COOenergy.Active ) AddEnergySummary( vehicle.customCOO.Energy );
            else HideEnergySummary();
            if ( COOmaintenance.Active ) AddMaintenanceSummary( vehicle.customCOO.Maintenance );
            else HideMaintenanceSummary();
            if ( COOproductivity.Active ) AddProductivitySummary( vehicle.customCOO.Productivity );
            else HideProductivitySummary();
            if ( COOsafety.Active ) AddSafetySummary( vehicle.customCOO.Safety );
            else HideSafetySummary();
            UpdateTotalSummary();
        }
    private void AddOwnershipSummary( XMLCostOfOwnership.COOOwnershipData data ) {
        COOownershipSummary.Location = new Point( 0, position );
        position += COOownershipSummary.Height;
        COOownershipSummary.Visible = true;
        if ( vehicle != null ) COOownershipSummary.SetNumVehicles = vehicle.NumFleet;
        else COOownershipSummary.SetNumVehicles = mf.contact.NumVehicles; 
        COOownershipSummary.SetSource = data;
        if ( data.Detail.UseNoteInSummary ) {
            ownershipNote.Location = new Point( 5, position );
            position += ownershipNote.AddNote( data.Detail.Note ); ;
            ownershipNote.Visible = true;
        }
        else ownershipNote.Visible = false;
    }
    private void AddEnergySummary( XMLCostOfOwnership.COOEnergyData data ) {
        COOenergySummary.Location = new Point( 0, position );
        position += COOenergySummary.Height;
        COOenergySummary.Visible = true;
        if ( vehicle != null ) COOenergySummary.SetNumVehicles = vehicle.NumFleet;
        else COOenergySummary.SetNumVehicles = mf.contact.NumVehicles; 
        COOenergySummary.SetSource = data;
        if ( data.Detail.UseNoteInSummary ) {
            energyNote.Location = new Point( 5, position );
            position += energyNote.AddNote( data.Detail.Note );
            energyNote.Visible = true;
        }
        else energyNote.Visible = false;
    }
    private void AddMaintenanceSummary( XMLCostOfOwnership.COOMaintenanceData data ) {
        COOmaintenanceSummary.Location = new Point( 0, position );
        position += COOmaintenanceSummary.Height;
        COOmaintenanceSummary.Visible = true;
        if ( vehicle != null ) COOmaintenanceSummary.SetNumVehicles = vehicle.NumFleet;
        else COOmaintenanceSummary.SetNumVehicles = mf.contact.NumVehicles; 
        COOmaintenanceSummary.SetSource = data;
        if ( data.Detail.UseNoteInSummary ) {
            maintenanceNote.Location = new Point( 5, position );
            position += maintenanceNote.AddNote( data.Detail.Note ); ;
            maintenanceNote.Visible = true;
        }
        else maintenanceNote.Visible = false;
    }
    private void AddProductivitySummary( XMLCostOfOwnership.COOProductivityData data ) {
        COOproductivitySummary.Location = new Point( 0, position );
        position += COOproductivitySummary.Height;
        COOproductivitySummary.Visible = true;
        if ( vehicle != null ) COOproductivitySummary.SetNumVehicles = vehicle.NumFleet;
        else COOproductivitySummary.SetNumVehicles = mf.contact.NumVehicles; 
        COOproductivitySummary.SetSource = data;
        if ( data.Detail.UseNoteInSummary ) {
            productivityNote.Location = new Point( 5, position );
            position += productivityNote.AddNote( data.Detail.Note ); ;
            productivityNote.Visible = true;
        }
        else productivityNote.Visible = false;
    }
    private void AddSafetySummary( XMLCostOfOwnership.COOSafetyData data ) {
        COOsafetySummary.Location = new Point( 0, position );
        position += COOsafetySummary.Height;
        COOsafetySummary.Visible = true;
        if ( vehicle != null ) COOsafetySummary.SetNumVehicles = vehicle.NumFleet;
        else COOsafetySummary.SetNumVehicles = mf.contact.NumVehicles; 
        COOsafetySummary.SetSource = data;
        if ( data.Detail.UseNoteInSummary ) {
            safetyNote.Location = new Point( 5, position );
            position += safetyNote.AddNote( data.Detail.Note ); ;
            safetyNote.Visible = true;
        }
        else safetyNote.Visible = false;
    }

    private void HideSafetySummary() {
        COOsafetySummary.Visible = false;
        safetyNote.Visible = false;
    }
    private void HideOwnershipSummary() {
        COOownershipSummary.Visible = false;
        ownershipNote.Visible = false;
    }
    private void HideEnergySummary() {
        COOenergySummary.Visible = false;
        energyNote.Visible = false;
    }
    private void HideMaintenanceSummary() {
        COOmaintenanceSummary.Visible = false;
        maintenanceNote.Visible = false;
    }
    private void HideProductivitySummary() {
        COOproductivitySummary.Visible = false;
        productivityNote.Visible = false;
    }
        private void UpdateTotalSummary() {
            COOtotalSummary.icTotal = COOproductivitySummary.icTotal + COOsafetySummary.icTotal + COOenergySummary.icTotal
                + COOmaintenanceSummary.icTotal + COOownershipSummary.icTotal;
            COOtotalSummary.fcTotal = COOproductivitySummary.fcTotal + COOsafetySummary.fcTotal + COOenergySummary.fcTotal
                + COOmaintenanceSummary.fcTotal + COOownershipSummary.fcTotal;
            COOtotalSummary.Recalc();
        }
#endregion
        int position = 0;

        private void Vehicle_VisibleChanged(object sender, EventArgs e) {
            if (this.Visible) ShowChargeGraph();
            else HideChargeGraph();
        }

        private void labelVehicle_MouseEnter(object sender, EventArgs e) {
            Label lb = (Label)sender;
            if (lb.Visible) {
                Font tf = new Font(lb.Font, FontStyle.Bold);
                lb.Font = tf;
            }
        }

        private void labelVehicle_MouseLeave(object sender, EventArgs e) {
            Label lb = (Label)sender;
            if (lb.Visible) {
                Font tf = new Font(lb.Font, FontStyle.Regular);
                lb.Font = tf;
            }
        }

        private void labelVehicle_MouseClick(object sender, MouseEventArgs e) {
            bool bSaveFlag = true;
            Label lb = (Label)sender;
            int vnum  = Convert.ToInt32((string)lb.Tag);

            if (vnum == feasVehicle.VehicleIndex) return;// No action if same selection

            if (vnum >= ScheduleDefaults.MAXVEHICLES) { // check new vehicle last name
                if (!feasVehicle.ValidVehicle()) {
                    feasVehicle.HideGraph();
                    if (MessageBox.Show("Vehicle name blank - discard vehicle?", "Vehicle", MessageBoxButtons.OKCancel) == DialogResult.OK) 
                        mf.contact.feasibility.RemoveVehicle(feasVehicle.VehicleIndex);
                    else return;
                }
                if (!mf.contact.feasibility.NextVehicle()) return;
                vnum = mf.contact.feasibility.VehicleCount - 1;
                mf.contact.feasibility.vehicleData[vnum].VehicleName = "New";
                bSaveFlag = false;
            }
            else {  // check current vehicle name
                if (!feasVehicle.ValidVehicle()) {
                    if (feasVehicle.ShowingGraph()) HideChargeGraph();
                    MessageBox.Show("Please enter a Vehicle name", "Vehicle", MessageBoxButtons.OK);
                    if (feasVehicle.ShowingGraph()) ShowChargeGraph();
                    return;
                }
            }

            if (bSaveFlag) {
                feasVehicle.SaveToData();
                feasShift.SaveToData();
                feasEnergy.SaveToData();
            }
            RemoveFinancialTabs();
            feasVehicle.VehicleIndex = vnum;
            vehicle = mf.contact.feasibility.vehicleData[vnum];

            feasVehicle.LoadFromData();
            feasShift.LoadFromData(vehicle);
            feasEnergy.LoadFromData(vehicle);

            RefreshVehicleLabels();
            if (vehicle.UseCustomFinancial) AddFinancialTabs();
        }
        public void RefreshVehicleLabels() {
            // Labels are numbered 0-8 corresponding with VEHICLE 1 - VEHICLE 8, New Vehicle. Only visible labels have values.
            int i = 0;
            for (; i < ScheduleDefaults.MAXVEHICLES; i++) {
                labelVehicles[i].Visible = false;
                labelVehicles[i].ForeColor = Color.Black;
            }
            i = 0;
            for (; i < mf.contact.feasibility.VehicleCount; i++) {
                labelVehicles[i].Text = mf.contact.feasibility.vehicleData[i].VehicleName;
                if (labelVehicles[i].Text.Length > 16) labelVehicles[i].Text = labelVehicles[i].Text.Remove(16) + "..";
                labelVehicles[i].Visible = true;
                // Set the selected option (black = not selected)
                if (i == feasVehicle.VehicleIndex) {
                    labelVehicles[i].ForeColor = Color.Blue;
                    RemoveDatabaseTab();
                    if (mf.contact.feasibility.vehicleData[i].UseEnergyProfile)
                            AddDatabaseTab();
                }
            }
        }
        Label[] labelVehicles;

        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Vehicle));
            this.tabPageVehicle = new System.Windows.Forms.TabPage();
            this.tabVehicle = new System.Windows.Forms.TabControl();
            this.tabPageShift = new System.Windows.Forms.TabPage();
            this.tabPageEnergy = new System.Windows.Forms.TabPage();
            this.ilTabStatus = new System.Windows.Forms.ImageList(this.components);
            this.labelV4 = new System.Windows.Forms.Label();
            this.labelV1 = new System.Windows.Forms.Label();
            this.labelV2 = new System.Windows.Forms.Label();
            this.labelV3 = new System.Windows.Forms.Label();
            this.labelV5 = new System.Windows.Forms.Label();
            this.labelV6 = new System.Windows.Forms.Label();
            this.labelV7 = new System.Windows.Forms.Label();
            this.labelV8 = new System.Windows.Forms.Label();
            this.labelNewVehicle = new System.Windows.Forms.Label();
            this.lblRec = new System.Windows.Forms.Label();
            this.pbReturn = new System.Windows.Forms.PictureBox();
            this.pictureBox2 = new System.Windows.Forms.PictureBox();
            this.panel1 = new System.Windows.Forms.Panel();
            this.panel2 = new System.Windows.Forms.Panel();
            this.tabVehicle.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pbReturn)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox2)).BeginInit();
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.SuspendLayout();
            // 
            // tabPageVehicle
            // 
            this.tabPageVehicle.AutoScroll = true;
            this.tabPageVehicle.BackColor = System.Drawing.SystemColors.AppWorkspace;
            this.tabPageVehicle.Location = new System.Drawing.Point(4, 22);
            this.tabPageVehicle.Name = "tabPageVehicle";
            this.tabPageVehicle.Padding = new System.Windows.Forms.Padding(3);
            this.tabPageVehicle.Size = new System.Drawing.Size(898, 626);
            this.tabPageVehicle.TabIndex = 1;
            this.tabPageVehicle.Tag = "Equipment";
            this.tabPageVehicle.Text = "Equipment";
            // 
            // tabVehicle
            // 
            this.tabVehicle.Controls.Add(this.tabPageVehicle);
            this.tabVehicle.Controls.Add(this.tabPageShift);
            this.tabVehicle.Controls.Add(this.tabPageEnergy);
            this.tabVehicle.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tabVehicle.Location = new System.Drawing.Point(0, 0);
            this.tabVehicle.Name = "tabVehicle";
            this.tabVehicle.SelectedIndex = 0;
            this.tabVehicle.Size = new System.Drawing.Size(906, 652);
            this.tabVehicle.TabIndex = 54;
            this.tabVehicle.Tag = "Vehicle";
            // 
            // tabPageShift
            // 
            this.tabPageShift.BackColor = System.Drawing.SystemColors.AppWorkspace;
            this.tabPageShift.Location = new System.Drawing.Point(4, 22);
            this.tabPageShift.Name = "tabPageShift";
            this.tabPageShift.Size = new System.Drawing.Size(898, 627);
            this.tabPageShift.TabIndex = 2;
            this.tabPageShift.Tag = "Shift";
            this.tabPageShift.Text = "Shift";
            // 
            // tabPageEnergy
            // 
            this.tabPageEnergy.BackColor = System.Drawing.SystemColors.AppWorkspace;
            this.tabPageEnergy.Location = new System.Drawing.Point(4, 22);
            this.tabPageEnergy.Name = "tabPageEnergy";
            this.tabPageEnergy.Size = new System.Drawing.Size(898, 628);
            this.tabPageEnergy.TabIndex = 3;
            this.tabPageEnergy.Tag = "Energy";
            this.tabPageEnergy.Text = "Energy";
            // 
            // ilTabStatus
            // 
            this.ilTabStatus.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ilTabStatus.ImageStream")));
            this.ilTabStatus.TransparentColor = System.Drawing.Color.Transparent;
            this.ilTabStatus.Images.SetKeyName(0, "");
            this.ilTabStatus.Images.SetKeyName(1, "");
            // 
            // labelV4
            // 
            this.labelV4.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.labelV4.AutoSize = true;
            this.labelV4.BackColor = System.Drawing.Color.White;
            this.labelV4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelV4.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.labelV4.Location = new System.Drawing.Point(578, 41);
            this.labelV4.Name = "labelV4";
            this.labelV4.Size = new System.Drawing.Size(21, 15);
            this.labelV4.TabIndex = 67;
            this.labelV4.Tag = "3";
            this.labelV4.Text = "V4";
            this.labelV4.MouseClick += new System.Windows.Forms.MouseEventHandler(this.labelVehicle_MouseClick);
            this.labelV4.MouseEnter += new System.EventHandler(this.labelVehicle_MouseEnter);
            this.labelV4.MouseLeave += new System.EventHandler(this.labelVehicle_MouseLeave);
            // 
            // labelV1
            // 
            this.labelV1.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.labelV1.AutoSize = true;
            this.labelV1.BackColor = System.Drawing.Color.White;
            this.labelV1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelV1.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.labelV1.Location = new System.Drawing.Point(449, 68);
            this.labelV1.Name = "labelV1";
            this.labelV1.Size = new System.Drawing.Size(21, 15);
            this.labelV1.TabIndex = 68;
            this.labelV1.Tag = "0";
            this.labelV1.Text = "V1";
            this.labelV1.MouseClick += new System.Windows.Forms.MouseEventHandler(this.labelVehicle_MouseClick);
            this.labelV1.MouseEnter += new System.EventHandler(this.labelVehicle_MouseEnter);
            this.labelV1.MouseLeave += new System.EventHandler(this.labelVehicle_MouseLeave);
            // 
            // labelV2
            // 
            this.labelV2.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.labelV2.AutoSize = true;
            this.labelV2.BackColor = System.Drawing.Color.White;
            this.labelV2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelV2.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.labelV2.Location = new System.Drawing.Point(578, 69);
            this.labelV2.Name = "labelV2";
            this.labelV2.Size = new System.Drawing.Size(21, 15);
            this.labelV2.TabIndex = 69;
            this.labelV2.Tag = "1";
            this.labelV2.Text = "V2";
            this.labelV2.MouseClick += new System.Windows.Forms.MouseEventHandler(this.labelVehicle_MouseClick);
            this.labelV2.MouseEnter += new System.EventHandler(this.labelVehicle_MouseEnter);
            this.labelV2.MouseLeave += new System.EventHandler(this.labelVehicle_MouseLeave);
            // 
            // labelV3
            // 
            this.labelV3.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.labelV3.AutoSize = true;
            this.labelV3.BackColor = System.Drawing.Color.White;
            this.labelV3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelV3.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.labelV3.Location = new System.Drawing.Point(449, 41);
            this.labelV3.Name = "labelV3";
            this.labelV3.Size = new System.Drawing.Size(21, 15);
            this.labelV3.TabIndex = 70;
            this.labelV3.Tag = "2";
            this.labelV3.Text = "V3";
            this.labelV3.MouseClick += new System.Windows.Forms.MouseEventHandler(this.labelVehicle_MouseClick);
            this.labelV3.MouseEnter += new System.EventHandler(this.labelVehicle_MouseEnter);
            this.labelV3.MouseLeave += new System.EventHandler(this.labelVehicle_MouseLeave);
            // 
            // labelV5
            // 
            this.labelV5.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.labelV5.AutoSize = true;
            this.labelV5.BackColor = System.Drawing.Color.White;
            this.labelV5.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelV5.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.labelV5.Location = new System.Drawing.Point(449, 95);
            this.labelV5.Name = "labelV5";
            this.labelV5.Size = new System.Drawing.Size(21, 15);
            this.labelV5.TabIndex = 71;
            this.labelV5.Tag = "4";
            this.labelV5.Text = "V5";
            this.labelV5.MouseClick += new System.Windows.Forms.MouseEventHandler(this.labelVehicle_MouseClick);
            this.labelV5.MouseEnter += new System.EventHandler(this.labelVehicle_MouseEnter);
            this.labelV5.MouseLeave += new System.EventHandler(this.labelVehicle_MouseLeave);
            // 
            // labelV6
            // 
            this.labelV6.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.labelV6.AutoSize = true;
            this.labelV6.BackColor = System.Drawing.Color.White;
            this.labelV6.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelV6.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.labelV6.Location = new System.Drawing.Point(449, 12);
            this.labelV6.Name = "labelV6";
            this.labelV6.Size = new System.Drawing.Size(21, 15);
            this.labelV6.TabIndex = 72;
            this.labelV6.Tag = "5";
            this.labelV6.Text = "V6";
            this.labelV6.MouseClick += new System.Windows.Forms.MouseEventHandler(this.labelVehicle_MouseClick);
            this.labelV6.MouseEnter += new System.EventHandler(this.labelVehicle_MouseEnter);
            this.labelV6.MouseLeave += new System.EventHandler(this.labelVehicle_MouseLeave);
            // 
            // labelV7
            // 
            this.labelV7.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.labelV7.AutoSize = true;
            this.labelV7.BackColor = System.Drawing.Color.White;
            this.labelV7.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelV7.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.labelV7.Location = new System.Drawing.Point(578, 12);
            this.labelV7.Name = "labelV7";
            this.labelV7.Size = new System.Drawing.Size(21, 15);
            this.labelV7.TabIndex = 73;
            this.labelV7.Tag = "6";
            this.labelV7.Text = "V7";
            this.labelV7.MouseClick += new System.Windows.Forms.MouseEventHandler(this.labelVehicle_MouseClick);
            this.labelV7.MouseEnter += new System.EventHandler(this.labelVehicle_MouseEnter);
            this.labelV7.MouseLeave += new System.EventHandler(this.labelVehicle_MouseLeave);
            // 
            // labelV8
            // 
            this.labelV8.AutoSize = true;
            this.labelV8.BackColor = System.Drawing.Color.White;
            this.labelV8.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelV8.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.labelV8.Location = new System.Drawing.Point(575, 95);
            this.labelV8.Name = "labelV8";
            this.labelV8.Size = new System.Drawing.Size(21, 15);
            this.labelV8.TabIndex = 74;
            this.labelV8.Tag = "7";
            this.labelV8.Text = "V8";
            this.labelV8.MouseClick += new System.Windows.Forms.MouseEventHandler(this.labelVehicle_MouseClick);
            this.labelV8.MouseEnter += new System.EventHandler(this.labelVehicle_MouseEnter);
            this.labelV8.MouseLeave += new System.EventHandler(this.labelVehicle_MouseLeave);
            // 
            // labelNewVehicle
            // 
            this.labelNewVehicle.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.labelNewVehicle.AutoSize = true;
            this.labelNewVehicle.BackColor = System.Drawing.Color.White;
            this.labelNewVehicle.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelNewVehicle.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.labelNewVehicle.Location = new System.Drawing.Point(164, 95);
            this.labelNewVehicle.Name = "labelNewVehicle";
            this.labelNewVehicle.Size = new System.Drawing.Size(75, 15);
            this.labelNewVehicle.TabIndex = 75;
            this.labelNewVehicle.Tag = "8";
            this.labelNewVehicle.Text = "New Vehicle";
            this.labelNewVehicle.MouseClick += new System.Windows.Forms.MouseEventHandler(this.labelVehicle_MouseClick);
            this.labelNewVehicle.MouseEnter += new System.EventHandler(this.labelVehicle_MouseEnter);
            this.labelNewVehicle.MouseLeave += new System.EventHandler(this.labelVehicle_MouseLeave);
            // 
            // lblRec
            // 
            this.lblRec.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblRec.AutoSize = true;
            this.lblRec.BackColor = System.Drawing.Color.White;
            this.lblRec.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblRec.Location = new System.Drawing.Point(680, 12);
            this.lblRec.Name = "lblRec";
            this.lblRec.Size = new System.Drawing.Size(213, 29);
            this.lblRec.TabIndex = 76;
            this.lblRec.Text = "Feasibility Model";
            // 
            // pbReturn
            // 
            this.pbReturn.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.pbReturn.BackColor = System.Drawing.Color.Transparent;
            this.pbReturn.Image = ((System.Drawing.Image)(resources.GetObject("pbReturn.Image")));
            this.pbReturn.Location = new System.Drawing.Point(709, 44);
            this.pbReturn.Name = "pbReturn";
            this.pbReturn.Size = new System.Drawing.Size(150, 22);
            this.pbReturn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
            this.pbReturn.TabIndex = 59;
            this.pbReturn.TabStop = false;
            this.pbReturn.Click += new System.EventHandler(this.pbReturn_Click);
            this.pbReturn.MouseEnter += new System.EventHandler(this.pbReturn_MouseEnter);
            this.pbReturn.MouseLeave += new System.EventHandler(this.pbReturn_MouseLeave);
            // 
            // pictureBox2
            // 
            this.pictureBox2.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.pictureBox2.BackColor = System.Drawing.Color.White;
            this.pictureBox2.BackgroundImage = global::LanleNo.Properties.Resources.PowerViewProgramBanner1;
            this.pictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
            this.pictureBox2.InitialImage = null;
            this.pictureBox2.Location = new System.Drawing.Point(3, 0);
            this.pictureBox2.Name = "pictureBox2";
            this.pictureBox2.Size = new System.Drawing.Size(903, 117);
            this.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.pictureBox2.TabIndex = 77;
            this.pictureBox2.TabStop = false;
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.Controls.Add(this.labelV7);
            this.panel1.Controls.Add(this.pbReturn);
            this.panel1.Controls.Add(this.labelNewVehicle);
            this.panel1.Controls.Add(this.lblRec);
            this.panel1.Controls.Add(this.labelV8);
            this.panel1.Controls.Add(this.labelV6);
            this.panel1.Controls.Add(this.labelV4);
            this.panel1.Controls.Add(this.labelV5);
            this.panel1.Controls.Add(this.labelV1);
            this.panel1.Controls.Add(this.labelV3);
            this.panel1.Controls.Add(this.labelV2);
            this.panel1.Controls.Add(this.pictureBox2);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Top;
            this.panel1.Location = new System.Drawing.Point(0, 0);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(906, 118);
            this.panel1.TabIndex = 78;
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.tabVehicle);
            this.panel2.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panel2.Location = new System.Drawing.Point(0, 119);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(906, 652);
            this.panel2.TabIndex = 79;
            this.panel2.Paint += new System.Windows.Forms.PaintEventHandler(this.panel2_Paint);
            // 
            // Vehicle
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoScroll = true;
            this.BackColor = System.Drawing.SystemColors.AppWorkspace;
            this.Controls.Add(this.panel2);
            this.Controls.Add(this.panel1);
            this.Name = "Vehicle";
            this.Size = new System.Drawing.Size(906, 771);
            this.Tag = "Vehicle";
            this.VisibleChanged += new System.EventHandler(this.Vehicle_VisibleChanged);
            this.tabVehicle.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.pbReturn)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox2)).EndInit();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        private void panel2_Paint(object sender, PaintEventArgs e) {

        }
    }
}
