namespace LanleNo.User_Controls
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;
    using LanleNo.Forms;
    using LanleNo.User_Classes;
    using LanleNo.User_Controls;
    using LanleNo.XML;
    using XMLData;

    public class feasibilityVehicleSub : UserControl
    {
        private bool loadingVehicle;
        private ComboBox MinCharge;
        private const string CHECK_DOUBLE_REGEX = "^((\\d+\\.?\\d*)|(\\.\\d+))$";
        private const string CHECK_INT_REGEX = @"^\d+$";
        private TextBox NumFleet;
        public int VehicleIndex = -1;
        private TextBox VehicleName;
        private TextBox AmpPower;
        private RentaLiaModelData srcData = null;
        private PrintDialog printDialog;
        private Label label2;
        private Label label3;
        private Label labelAmpPower;
        private Label label6;
        private Panel VehicleDataEntryPanel;
        private CheckBox StandardChargeCheck;
        private Label label1;
        private ComboBox MaxCharge;
        private Panel panel8;
        private Panel panel1;
        private Panel panel2;
        private Panel panel3;
        private LanleNo.User_Classes.VehicleData vdata = null;
        private CheckBox cbActive;
        private PrintPreviewDialog printPreviewDialog;
        private CheckBox chkStartCharge;
        private Label lblStartCharge;
        private C1.Win.C1Input.C1NumericEdit StartCharge;
        private CheckBox chkFloatingGraph;
        private CheckBox chkCustomFinancial;
        private MainForm mf = null;
        private DataGridView dgBattery;
        private Button btnBatterySpec;
        private ContextMenuStrip contextMenuBatteries;
        private ToolStripMenuItem removeBatteryToolStripMenuItem;
        private Button btnAddBattery;
        private bool UpdatingGrid = false;
        private Panel panel4;
        private chargeGraph internalGraph;
        private ctrlRaptorChargers ctrlChargers;

        private ComboBox cbInputVoltage;
        private Label label4;
        private System.ComponentModel.IContainer components;
        private bool updatingChargerSelect = false;
        private Forms.ChargeGraph externalGraph = null;
        /// <summary>
        /// Data holds the fraction, e.g. 0.3, while the list shows ItemString, e.g. "30%".
        /// </summary>
        private class DoubleComboBoxItem
        {
            public double Data;
            public string ItemString;
            public override string ToString()
            {
                return this.ItemString;
            }

            public DoubleComboBoxItem(double data, string itemString)
            {
                this.Data = data;
                this.ItemString = itemString;
            }
        }

        public feasibilityVehicleSub(Forms.ChargeGraph chargeGraph)
        {
            this.InitializeComponent();

            externalGraph = chargeGraph;

            // srcData starts null, so this branch always runs here and mf is always set.
            // LoadVehicleData and SaveFleetNumber depend on mf.
            if (this.srcData == null)
            {
                this.mf = MainForm.getMainForm();
                this.srcData = this.mf.contact.feasibility;
            }

            ctrlChargers.Models = MainForm.Chargers;

            // Held true while the defaults are selected. Otherwise the SelectedIndexChanged
            // handlers would reach DrawGraph before vdata exists.
            this.loadingVehicle = true;
            this.MinCharge.Items.AddRange(new object[]
			{
				new DoubleComboBoxItem(0.2, "20%"),
				new DoubleComboBoxItem(0.3, "30%"),
				new DoubleComboBoxItem(0.4, "40%"),
				new DoubleComboBoxItem(0.5, "50%")
			});
            // Index 1 gives 30%, and index 1 below gives 90%, the same values ClearVehicleData
            // uses.
            this.MinCharge.SelectedIndex = 1;
            this.MaxCharge.Items.AddRange(new object[]
			{
				new DoubleComboBoxItem(0.8, "80%"),
				new DoubleComboBoxItem(0.9, "90%"),
				new DoubleComboBoxItem(1.0, "100%")
			});
            this.MaxCharge.SelectedIndex = 1;
            this.HideCompetitorSettings();
            this.VehicleName.Focus();

            chargeGraph.SetLinkToVehicle(this);
            internalGraph.SetLinkToVehicle(this);

            this.HideGraph();

            this.loadingVehicle = false;
        }

        private void ShowCompetitorSettings()
        {
        }

        private void HideCompetitorSettings()
        {
        }

        /// <summary>
        /// Matches on the value's text form. Anything other than 0.2–0.5 selects index 0 (20%).
        /// </summary>
        private void SelectMinChargeItem(double minCharge)
        {
            int index = 0;
            string minChargeString = minCharge.ToString();
            switch (minChargeString)
            {
                case "0.2":
                    index = 0;
                    break;

                case "0.3":
                    index = 1;
                    break;

                case "0.4":
                    index = 2;
                    break;

                case "0.5":
                    index = 3;
                    break;
                default:
                    break;
            }
            MinCharge.SelectedIndex = index;
        }

        /// <summary>
        /// 1.0 prints as "1", hence that case. Unknown values select index 1 (90%).
        /// </summary>
        private void SelectMaxChargeItem(double maxCharge)
        {
            int index = 1;
            string maxChargeString = maxCharge.ToString();
            switch (maxChargeString)
            {
                case "0.8":
                    index = 0;
                    break;
                case "0.9":
                    index = 1;
                    break;
                case "1":
                    index = 2;
                    break;

                default:
                    break;
            }
            MaxCharge.SelectedIndex = index;
        }

        /// <summary>
        /// With no vehicle loaded this reads false and ignores writes.
        /// </summary>
        public bool InUse
        {
            get
            {
                if (this.vdata == null)
                    return false;

                return this.vdata.InUse;
            }
            set
            {
                if (this.vdata == null)
                    return;

                this.vdata.InUse = value;
            }
        }

        /// <summary>
        /// Days 1, 5 and 7 map to indexes 0–2, others to 0. Both graphs are set so they stay in
        /// step.
        /// </summary>
        private void SelectGraphLengthItem(int graphLengthDays)
        {
            int index = 0;
            switch (graphLengthDays)
            {
                case 1:
                    index = 0;
                    break;

                case 5:
                    index = 1;
                    break;

                case 7:
                    index = 2;
                    break;

                default:
                    break;
            }
            this.externalGraph.GraphLength.SelectedIndex = index;
            this.internalGraph.GraphLength.SelectedIndex = index;
        }

        /// <summary>
        /// Get data for this dialog.
        /// </summary>
        /// <param name="vehicleIndex">contactData index in feasibility</param>
        public void LoadFromData(int vehicleIndex)
        {
            if (this.srcData == null)
                return;

            if (vehicleIndex == -1)
                return;

            VehicleIndex = vehicleIndex;

            // vdata is built as a separate object from this entry. Edits made on screen reach the
            // stored entry only through SaveToData.
            VehicleData vehicleData = this.srcData.vehicleData[VehicleIndex];

            this.vdata = new VehicleData(vehicleData.VehicleName, vehicleData.NumFleet, vehicleData.TimeLost,
                vehicleData.AmpPower, vehicleData.BatterySpecMode, vehicleData.Ahr, vehicleData.Volts, vehicleData.MinCharge,
                vehicleData.MaxCharge, vehicleData.Cells, vehicleData.Amps, vehicleData.Plates, vehicleData.GraphLengthDays);

            this.vdata.InUse = vehicleData.InUse;
            this.vdata.StartCharge = vehicleData.StartCharge;
            this.vdata.StandardCharge = vehicleData.StandardCharge;

            this.cbActive.Checked = vehicleData.InUse;
            this.vdata.InUse = vehicleData.InUse;

            this.vdata.UseCustomShift = vehicleData.UseCustomShift;
            this.vdata.UseCustomFinancial = vehicleData.UseCustomFinancial;

            this.vdata.customShift = vehicleData.customShift;

            this.vdata.BatteryTable = vehicleData.BatteryTable;
            this.vdata.Chargers = vehicleData.Chargers;
            this.vdata.UsePowerGraphInReports = vehicleData.UsePowerGraphInReports;
            this.vdata.GraphType = vehicleData.GraphType;

            // A stored fleet size of 0 falls back to the contact's vehicle count.
            if (this.vdata.NumFleet == 0) {
                this.vdata.NumFleet = this.mf.contact.NumVehicles;
            }

            LoadVehicleData(this.vdata);
        }

        /// <summary>
        /// Put data into main storage.
        /// </summary>
        public void SaveToData()
        {
            // Nothing is saved until a vehicle has been loaded with a valid index.
            if (this.srcData == null || this.VehicleIndex == -1 || this.vdata == null)
                return;

            VehicleData vehicleData = this.srcData.vehicleData[VehicleIndex];

            vehicleData.FastChargeStartRate = 40;

            vehicleData.InUse = this.vdata.InUse;
            vehicleData.VehicleName = this.vdata.VehicleName;
            vehicleData.NumFleet = this.vdata.NumFleet;
            vehicleData.TimeLost = this.vdata.TimeLost;
            vehicleData.AmpPower = this.vdata.AmpPower;
            vehicleData.BatterySpecMode = this.vdata.BatterySpecMode;
            vehicleData.MinCharge = this.vdata.MinCharge;
            vehicleData.MaxCharge = this.vdata.MaxCharge;
            vehicleData.StartCharge = this.vdata.StartCharge;
            vehicleData.Cells = this.vdata.Cells;
            vehicleData.Amps = this.vdata.Amps;
            vehicleData.Plates = this.vdata.Plates;
            vehicleData.GraphLengthDays = this.vdata.GraphLengthDays;
            vehicleData.StandardCharge = this.vdata.StandardCharge;
            vehicleData.CompetitorNumTrucks = this.vdata.CompetitorNumTrucks;

            vehicleData.InUse = this.vdata.InUse;
            vehicleData.UseCustomShift = this.vdata.UseCustomShift;
            vehicleData.UseCustomFinancial = this.vdata.UseCustomFinancial;
            vehicleData.customShift = this.vdata.customShift;

            vehicleData.BatteryTable = this.vdata.BatteryTable;
            vehicleData.Chargers = this.vdata.Chargers;
            vehicleData.UsePowerGraphInReports = this.vdata.UsePowerGraphInReports;
            vehicleData.GraphType = this.vdata.GraphType;
        }

        public void LoadVehicleData(LanleNo.User_Classes.VehicleData vData)
        {
            // While set, change handlers skip saving, so controls filled one by one do not write a
            // half-loaded vehicle back.
            loadingVehicle = true;
            
            this.VehicleName.Text = vData.VehicleName;
            // Without a custom financial model the fleet count shown is the contact-wide one, not
            // this vehicle's.
            if (vData.UseCustomFinancial) {
                this.NumFleet.Text = vData.NumFleet.ToString();
            }
            else {
                this.NumFleet.Text = this.mf.contact.NumVehicles.ToString();
            }

            this.AmpPower.Text = vData.AmpPower.ToString();

            SelectMinChargeItem(vData.MinCharge);
            SelectMaxChargeItem(vData.MaxCharge);

            SelectGraphLengthItem(vData.GraphLengthDays);

            this.StandardChargeCheck.Checked = vData.StandardCharge;

            this.StartCharge.Value = vdata.StartCharge;
            // A start charge of exactly 1.0 (100%) means no custom start charge; any other value
            // turns the edit on.
            if (vdata.StartCharge != 1.0)
            {
                this.chkStartCharge.Checked = true;
                this.StartCharge.Enabled = true;
            }
            else
            {
                this.chkStartCharge.Checked = false;
                this.StartCharge.Enabled = false;
            }

            // The floating graph is always off after a load, so the redraw below goes to the
            // internal graph.
            this.chkFloatingGraph.Checked = false;

            this.chkCustomFinancial.Checked = vData.UseCustomFinancial;

            this.dgBattery.DataSource = vData.BatteryTable;
            this.RefreshBatteryList();
            this.ctrlChargers.Simulated = vData.Chargers;

            this.externalGraph.chkPower.Checked = vData.UsePowerGraphInReports;
            this.internalGraph.chkPower.Checked = vData.UsePowerGraphInReports;
            this.externalGraph.GraphType.SelectedIndex = (int)vData.GraphType;
            this.internalGraph.GraphType.SelectedIndex = (int)vData.GraphType;

            // Amps per hour cannot be edited while the custom shift supplies power.
            labelAmpPower.Enabled = !vData.customShift.UsingShiftPower;
            AmpPower.Enabled = !vData.customShift.UsingShiftPower;

            this.ChangeTabText(vdata.VehicleName);
            SetTabImage();

            this.DrawGraph();

            loadingVehicle = false;
        }

        /// <summary>
        /// Defaults are no name, 12 volts, 30% minimum, 90% maximum, 100% start charge (off) and a
        /// 1-day graph.
        /// </summary>
        public void ClearVehicleData()
        {
            LanleNo.User_Classes.VehicleData clearVehicle = new LanleNo.User_Classes.VehicleData("", 0, 0, 0, false, 0, 12, 0.30, 0.90, 0, 0, 0, 1);
            clearVehicle.StandardCharge = true;
            clearVehicle.StartCharge = 1.0;

            clearVehicle.Chargers.Clear();

            clearVehicle.CompetitorMaxWatts = 0;
            clearVehicle.CompetitorNumTrucks = 1;

            clearVehicle.datatype = VehicleData.DATATYPE.Thermister;
            clearVehicle.connecttype = VehicleData.CONNECTTYPE.Direct;

            this.externalGraph.PowerGraphPanel.ClearGraph();
            this.internalGraph.PowerGraphPanel.ClearGraph();

            this.vdata = clearVehicle;
            LoadVehicleData(clearVehicle);
        }

        public VehicleData ProcessVehicleData()
        {
            string vehicleName = "";
            int numFleet = 0;
            int timeLost = 0;
            int volts = 0;
            int cells = 0;
            int plates = 0;
            double ampPower;
            double ahr = 0;
            double amps = 0;
            double minCharge, maxCharge;
            double startCharge = 1.0;
            int graphLengthDays = 1;

            vehicleName = this.VehicleName.Text;

            numFleet = NumberFormat.SafeParse(this.NumFleet.Text, 0);

            timeLost = 0;
            ampPower = NumberFormat.SafeParse(this.AmpPower.Text, 0.0);

            bool batterySpec = this.vdata.BatterySpecMode;
            // These casts need a selection; the constructor always sets one in both lists.
            minCharge = ((DoubleComboBoxItem)this.MinCharge.SelectedItem).Data;
            maxCharge = ((DoubleComboBoxItem)this.MaxCharge.SelectedItem).Data;
            // Unticked, the vehicle starts at 100%, whatever value the edit still holds.
            startCharge = chkStartCharge.Checked ? System.Convert.ToDouble(StartCharge.Value) : 1.0;
            // Start charge is clamped to 60%–100%: 0.45 becomes 0.6 and 1.2 becomes 1.0.
            if (startCharge < 0.6)
                startCharge = 0.6;
            if (startCharge > 1.0)
                startCharge = 1;

            // Graph length is read from whichever graph is showing; a selection that is not an
            // IntComboBoxItem gives 1 day.
            if (this.chkFloatingGraph.Checked)
            {
                if (this.externalGraph.GraphLength.SelectedItem is Forms.ChargeGraph.IntComboBoxItem)
                    graphLengthDays = ((Forms.ChargeGraph.IntComboBoxItem)this.externalGraph.GraphLength.SelectedItem).Data;
                else
                    graphLengthDays = 1;
            }
            else
            {
                if (this.internalGraph.GraphLength.SelectedItem is chargeGraph.IntComboBoxItem)
                    graphLengthDays = ((chargeGraph.IntComboBoxItem)this.internalGraph.GraphLength.SelectedItem).Data;
                else
                    graphLengthDays = 1;
            }

            LanleNo.User_Classes.VehicleData vData = new VehicleData(vehicleName, numFleet, timeLost,
                ampPower, batterySpec, ahr, volts, minCharge, maxCharge, cells, amps, plates, graphLengthDays);

            vData.StartCharge = startCharge;
            vData.StandardCharge = this.StandardChargeCheck.Checked;
            vData.InUse = this.cbActive.Checked;

            vData.UseCustomFinancial = this.chkCustomFinancial.Checked;
            vData.UseCustomShift = this.vdata.UseCustomShift;
            vData.customShift = this.vdata.customShift;

            vData.BatteryTable = this.vdata.BatteryTable;
            vData.Chargers = this.vdata.Chargers;

            vData.SetFirstActiveBattery();

            if (this.chkFloatingGraph.Checked)
            {
                // The cast relies on the GraphType list order matching the GRAPHTYPE enum order.
                vData.GraphType = (VehicleData.GRAPHTYPE)this.externalGraph.GraphType.SelectedIndex;
                vData.UsePowerGraphInReports = this.externalGraph.chkPower.Checked;
            }
            else
            {
                vData.GraphType = (VehicleData.GRAPHTYPE)this.internalGraph.GraphType.SelectedIndex;
                vData.UsePowerGraphInReports = this.internalGraph.chkPower.Checked;
            }

            labelAmpPower.Enabled = !vData.customShift.UsingShiftPower;
            AmpPower.Enabled = !vData.customShift.UsingShiftPower;

            // Energy profile settings are not edited on this screen, so they are carried over from
            // the stored entry.
            if (this.srcData != null && this.VehicleIndex != -1)
            {
                vData.UseEnergyProfile = this.srcData.vehicleData[VehicleIndex].UseEnergyProfile;
                vData.EnergyProfile = this.srcData.vehicleData[VehicleIndex].EnergyProfile;
            }

            // The same fixed rate of 40 is written in SaveToData, so both paths agree.
            vData.FastChargeStartRate = 40;

            return vData;
        }

        /// <summary>
        /// Needs a loaded vehicle; an empty name is invalid.
        /// </summary>
        public bool ValidVehicle()
        {
            if (this.vdata.VehicleName.Length == 0)
                return false;

            return true;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (this.components != null)
                {
                    this.components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(feasibilityVehicleSub));
            this.MinCharge = new System.Windows.Forms.ComboBox();
            this.AmpPower = new System.Windows.Forms.TextBox();
            this.NumFleet = new System.Windows.Forms.TextBox();
            this.VehicleName = new System.Windows.Forms.TextBox();
            this.printDialog = new System.Windows.Forms.PrintDialog();
            this.label2 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.labelAmpPower = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.VehicleDataEntryPanel = new System.Windows.Forms.Panel();
            this.cbInputVoltage = new System.Windows.Forms.ComboBox();
            this.ctrlChargers = new LanleNo.User_Controls.ctrlRaptorChargers();
            this.btnAddBattery = new System.Windows.Forms.Button();
            this.label4 = new System.Windows.Forms.Label();
            this.StandardChargeCheck = new System.Windows.Forms.CheckBox();
            this.btnBatterySpec = new System.Windows.Forms.Button();
            this.StartCharge = new C1.Win.C1Input.C1NumericEdit();
            this.lblStartCharge = new System.Windows.Forms.Label();
            this.cbActive = new System.Windows.Forms.CheckBox();
            this.panel3 = new System.Windows.Forms.Panel();
            this.panel2 = new System.Windows.Forms.Panel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.panel8 = new System.Windows.Forms.Panel();
            this.MaxCharge = new System.Windows.Forms.ComboBox();
            this.label1 = new System.Windows.Forms.Label();
            this.chkStartCharge = new System.Windows.Forms.CheckBox();
            this.dgBattery = new System.Windows.Forms.DataGridView();
            this.contextMenuBatteries = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.removeBatteryToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.printPreviewDialog = new System.Windows.Forms.PrintPreviewDialog();
            this.chkFloatingGraph = new System.Windows.Forms.CheckBox();
            this.chkCustomFinancial = new System.Windows.Forms.CheckBox();
            this.panel4 = new System.Windows.Forms.Panel();
            this.internalGraph = new LanleNo.User_Controls.chargeGraph();
            this.VehicleDataEntryPanel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.StartCharge)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dgBattery)).BeginInit();
            this.contextMenuBatteries.SuspendLayout();
            this.panel4.SuspendLayout();
            this.SuspendLayout();
            // 
            // MinCharge
            // 
            this.MinCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.MinCharge.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.MinCharge.Location = new System.Drawing.Point(128, 245);
            this.MinCharge.Name = "MinCharge";
            this.MinCharge.Size = new System.Drawing.Size(72, 24);
            this.MinCharge.TabIndex = 4;
            this.MinCharge.SelectedIndexChanged += new System.EventHandler(this.MinCharge_SelectedIndexChanged);
            this.MinCharge.SelectedValueChanged += new System.EventHandler(this.UpdateGraph);
            // 
            // AmpPower
            // 
            this.AmpPower.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.AmpPower.Location = new System.Drawing.Point(128, 213);
            this.AmpPower.MaxLength = 10;
            this.AmpPower.Name = "AmpPower";
            this.AmpPower.Size = new System.Drawing.Size(56, 23);
            this.AmpPower.TabIndex = 3;
            this.AmpPower.TextChanged += new System.EventHandler(this.AmpPower_TextChanged);
            this.AmpPower.Leave += new System.EventHandler(this.UpdateGraph);
            // 
            // NumFleet
            // 
            this.NumFleet.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.NumFleet.Location = new System.Drawing.Point(128, 40);
            this.NumFleet.MaxLength = 5;
            this.NumFleet.Name = "NumFleet";
            this.NumFleet.Size = new System.Drawing.Size(40, 23);
            this.NumFleet.TabIndex = 1;
            this.NumFleet.TextChanged += new System.EventHandler(this.NumFleet_TextChanged);
            this.NumFleet.Validated += new System.EventHandler(this.NumFleet_Validated);
            // 
            // VehicleName
            // 
            this.VehicleName.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.VehicleName.Location = new System.Drawing.Point(128, 16);
            this.VehicleName.MaxLength = 200;
            this.VehicleName.Name = "VehicleName";
            this.VehicleName.Size = new System.Drawing.Size(152, 23);
            this.VehicleName.TabIndex = 0;
            this.VehicleName.TextChanged += new System.EventHandler(this.VehicleName_TextChanged);
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.Color.White;
            this.label2.Location = new System.Drawing.Point(8, 19);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(88, 16);
            this.label2.TabIndex = 37;
            this.label2.Text = "Vehicle Type:";
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.ForeColor = System.Drawing.Color.White;
            this.label3.Location = new System.Drawing.Point(8, 43);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(112, 16);
            this.label3.TabIndex = 38;
            this.label3.Text = "Number in Fleet:";
            // 
            // labelAmpPower
            // 
            this.labelAmpPower.BackColor = System.Drawing.Color.Transparent;
            this.labelAmpPower.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.labelAmpPower.ForeColor = System.Drawing.Color.White;
            this.labelAmpPower.Location = new System.Drawing.Point(8, 221);
            this.labelAmpPower.Name = "labelAmpPower";
            this.labelAmpPower.Size = new System.Drawing.Size(104, 16);
            this.labelAmpPower.TabIndex = 39;
            this.labelAmpPower.Text = "Amps per Hour:";
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.Color.White;
            this.label6.Location = new System.Drawing.Point(8, 253);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(120, 16);
            this.label6.TabIndex = 41;
            this.label6.Text = "Minimum Charge:";
            // 
            // VehicleDataEntryPanel
            // 
            this.VehicleDataEntryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.VehicleDataEntryPanel.Controls.Add(this.cbInputVoltage);
            this.VehicleDataEntryPanel.Controls.Add(this.ctrlChargers);
            this.VehicleDataEntryPanel.Controls.Add(this.btnAddBattery);
            this.VehicleDataEntryPanel.Controls.Add(this.label4);
            this.VehicleDataEntryPanel.Controls.Add(this.StandardChargeCheck);
            this.VehicleDataEntryPanel.Controls.Add(this.btnBatterySpec);
            this.VehicleDataEntryPanel.Controls.Add(this.StartCharge);
            this.VehicleDataEntryPanel.Controls.Add(this.lblStartCharge);
            this.VehicleDataEntryPanel.Controls.Add(this.cbActive);
            this.VehicleDataEntryPanel.Controls.Add(this.panel3);
            this.VehicleDataEntryPanel.Controls.Add(this.panel2);
            this.VehicleDataEntryPanel.Controls.Add(this.panel1);
            this.VehicleDataEntryPanel.Controls.Add(this.panel8);
            this.VehicleDataEntryPanel.Controls.Add(this.MaxCharge);
            this.VehicleDataEntryPanel.Controls.Add(this.label1);
            this.VehicleDataEntryPanel.Controls.Add(this.NumFleet);
            this.VehicleDataEntryPanel.Controls.Add(this.label2);
            this.VehicleDataEntryPanel.Controls.Add(this.label3);
            this.VehicleDataEntryPanel.Controls.Add(this.VehicleName);
            this.VehicleDataEntryPanel.Controls.Add(this.MinCharge);
            this.VehicleDataEntryPanel.Controls.Add(this.label6);
            this.VehicleDataEntryPanel.Controls.Add(this.AmpPower);
            this.VehicleDataEntryPanel.Controls.Add(this.labelAmpPower);
            this.VehicleDataEntryPanel.Controls.Add(this.chkStartCharge);
            this.VehicleDataEntryPanel.ForeColor = System.Drawing.Color.White;
            this.VehicleDataEntryPanel.Location = new System.Drawing.Point(-8, 20);
            this.VehicleDataEntryPanel.Name = "VehicleDataEntryPanel";
            this.VehicleDataEntryPanel.Size = new System.Drawing.Size(344, 504);
            this.VehicleDataEntryPanel.TabIndex = 43;
            // 
            // cbInputVoltage
            // 
            this.cbInputVoltage.FormattingEnabled = true;
            this.cbInputVoltage.Items.AddRange(new object[] {
            "480",
            "600"});
            this.cbInputVoltage.Location = new System.Drawing.Point(118, 467);
            this.cbInputVoltage.Name = "cbInputVoltage";
            this.cbInputVoltage.Size = new System.Drawing.Size(50, 24);
            this.cbInputVoltage.TabIndex = 89;
            this.cbInputVoltage.Text = "480";
            this.cbInputVoltage.SelectedIndexChanged += new System.EventHandler(this.cbInputVoltage_SelectedIndexChanged);
            // 
            // ctrlChargers
            // 
            this.ctrlChargers.BackColor = System.Drawing.Color.Transparent;
            this.ctrlChargers.Location = new System.Drawing.Point(11, 316);
            this.ctrlChargers.Name = "ctrlChargers";
            this.ctrlChargers.Size = new System.Drawing.Size(321, 137);
            this.ctrlChargers.TabIndex = 70;
            // 
            // btnAddBattery
            // 
            this.btnAddBattery.BackColor = System.Drawing.SystemColors.ButtonFace;
            this.btnAddBattery.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAddBattery.ForeColor = System.Drawing.Color.Black;
            this.btnAddBattery.Location = new System.Drawing.Point(174, 178);
            this.btnAddBattery.Name = "btnAddBattery";
            this.btnAddBattery.Size = new System.Drawing.Size(115, 23);
            this.btnAddBattery.TabIndex = 69;
            this.btnAddBattery.Text = "Add Battery";
            this.btnAddBattery.UseVisualStyleBackColor = false;
            this.btnAddBattery.Click += new System.EventHandler(this.btnAddBattery_Click);
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.ForeColor = System.Drawing.Color.White;
            this.label4.Location = new System.Drawing.Point(11, 471);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(101, 16);
            this.label4.TabIndex = 88;
            this.label4.Text = "Input Voltage:";
            // 
            // StandardChargeCheck
            // 
            this.StandardChargeCheck.Checked = true;
            this.StandardChargeCheck.CheckState = System.Windows.Forms.CheckState.Checked;
            this.StandardChargeCheck.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.StandardChargeCheck.ForeColor = System.Drawing.Color.White;
            this.StandardChargeCheck.Location = new System.Drawing.Point(182, 465);
            this.StandardChargeCheck.Name = "StandardChargeCheck";
            this.StandardChargeCheck.Size = new System.Drawing.Size(151, 28);
            this.StandardChargeCheck.TabIndex = 14;
            this.StandardChargeCheck.Text = "Standard Charging";
            this.StandardChargeCheck.CheckedChanged += new System.EventHandler(this.StandardChargeCheck_CheckedChanged);
            // 
            // btnBatterySpec
            // 
            this.btnBatterySpec.BackColor = System.Drawing.SystemColors.ButtonFace;
            this.btnBatterySpec.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnBatterySpec.ForeColor = System.Drawing.Color.Black;
            this.btnBatterySpec.Location = new System.Drawing.Point(53, 178);
            this.btnBatterySpec.Name = "btnBatterySpec";
            this.btnBatterySpec.Size = new System.Drawing.Size(115, 23);
            this.btnBatterySpec.TabIndex = 68;
            this.btnBatterySpec.Text = "Battery Spec.";
            this.btnBatterySpec.UseVisualStyleBackColor = false;
            this.btnBatterySpec.Click += new System.EventHandler(this.btnBatterySpec_Click);
            // 
            // StartCharge
            // 
            this.StartCharge.FormatType = C1.Win.C1Input.FormatTypeEnum.Percent;
            this.StartCharge.Increment = new decimal(new int[] {
            1,
            0,
            0,
            65536});
            this.StartCharge.Location = new System.Drawing.Point(224, 277);
            this.StartCharge.Name = "StartCharge";
            this.StartCharge.Size = new System.Drawing.Size(80, 20);
            this.StartCharge.TabIndex = 8;
            this.StartCharge.Tag = null;
            this.StartCharge.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.StartCharge.TextChanged += new System.EventHandler(this.StartCharge_TextChanged);
            // 
            // lblStartCharge
            // 
            this.lblStartCharge.BackColor = System.Drawing.Color.Transparent;
            this.lblStartCharge.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblStartCharge.ForeColor = System.Drawing.Color.White;
            this.lblStartCharge.Location = new System.Drawing.Point(224, 253);
            this.lblStartCharge.Name = "lblStartCharge";
            this.lblStartCharge.Size = new System.Drawing.Size(88, 16);
            this.lblStartCharge.TabIndex = 7;
            this.lblStartCharge.Text = "Start Charge:";
            // 
            // cbActive
            // 
            this.cbActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.cbActive.Location = new System.Drawing.Point(256, 44);
            this.cbActive.Name = "cbActive";
            this.cbActive.Size = new System.Drawing.Size(64, 24);
            this.cbActive.TabIndex = 2;
            this.cbActive.Text = "Active";
            this.cbActive.Click += new System.EventHandler(this.cbActive_Click);
            // 
            // panel3
            // 
            this.panel3.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.panel3.Location = new System.Drawing.Point(7, 307);
            this.panel3.Name = "panel3";
            this.panel3.Size = new System.Drawing.Size(329, 3);
            this.panel3.TabIndex = 66;
            // 
            // panel2
            // 
            this.panel2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.panel2.Location = new System.Drawing.Point(10, 204);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(328, 3);
            this.panel2.TabIndex = 65;
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.panel1.Location = new System.Drawing.Point(8, 72);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(328, 3);
            this.panel1.TabIndex = 64;
            // 
            // panel8
            // 
            this.panel8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(62)))), ((int)(((byte)(82)))));
            this.panel8.Location = new System.Drawing.Point(8, 8);
            this.panel8.Name = "panel8";
            this.panel8.Size = new System.Drawing.Size(328, 3);
            this.panel8.TabIndex = 63;
            // 
            // MaxCharge
            // 
            this.MaxCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.MaxCharge.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.MaxCharge.Location = new System.Drawing.Point(128, 277);
            this.MaxCharge.Name = "MaxCharge";
            this.MaxCharge.Size = new System.Drawing.Size(72, 24);
            this.MaxCharge.TabIndex = 5;
            this.MaxCharge.SelectedIndexChanged += new System.EventHandler(this.MaxCharge_SelectedIndexChanged);
            this.MaxCharge.SelectedValueChanged += new System.EventHandler(this.UpdateGraph);
            // 
            // label1
            // 
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.ForeColor = System.Drawing.Color.White;
            this.label1.Location = new System.Drawing.Point(8, 285);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(120, 16);
            this.label1.TabIndex = 61;
            this.label1.Text = "Maximum Charge:";
            // 
            // chkStartCharge
            // 
            this.chkStartCharge.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.chkStartCharge.Location = new System.Drawing.Point(224, 205);
            this.chkStartCharge.Name = "chkStartCharge";
            this.chkStartCharge.Size = new System.Drawing.Size(104, 40);
            this.chkStartCharge.TabIndex = 6;
            this.chkStartCharge.Text = "Set Start Charge %";
            this.chkStartCharge.CheckedChanged += new System.EventHandler(this.chkStartCharge_CheckedChanged);
            // 
            // dgBattery
            // 
            this.dgBattery.AllowUserToAddRows = false;
            this.dgBattery.AllowUserToDeleteRows = false;
            this.dgBattery.AllowUserToResizeColumns = false;
            this.dgBattery.AllowUserToResizeRows = false;
            this.dgBattery.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader;
            this.dgBattery.BorderStyle = System.Windows.Forms.BorderStyle.None;
            dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
            dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control;
            dataGridViewCellStyle1.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText;
            dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
            this.dgBattery.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1;
            this.dgBattery.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing;
            this.dgBattery.ContextMenuStrip = this.contextMenuBatteries;
            this.dgBattery.GridColor = System.Drawing.Color.Gray;
            this.dgBattery.Location = new System.Drawing.Point(8, 102);
            this.dgBattery.MultiSelect = false;
            this.dgBattery.Name = "dgBattery";
            this.dgBattery.RowHeadersVisible = false;
            dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
            dataGridViewCellStyle2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Gainsboro;
            dataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black;
            this.dgBattery.RowsDefaultCellStyle = dataGridViewCellStyle2;
            this.dgBattery.Size = new System.Drawing.Size(304, 91);
            this.dgBattery.TabIndex = 67;
            this.dgBattery.CellContentClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.dgBattery_CellContentClick);
            this.dgBattery.CellValueChanged += new System.Windows.Forms.DataGridViewCellEventHandler(this.dgBattery_CellValueChanged);
            this.dgBattery.DataError += new System.Windows.Forms.DataGridViewDataErrorEventHandler(this.dgBattery_DataError);
            this.dgBattery.EditingControlShowing += new System.Windows.Forms.DataGridViewEditingControlShowingEventHandler(this.dgBattery_EditingControlShowing);
            // 
            // contextMenuBatteries
            // 
            this.contextMenuBatteries.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.removeBatteryToolStripMenuItem});
            this.contextMenuBatteries.Name = "contextMenuBatteries";
            this.contextMenuBatteries.Size = new System.Drawing.Size(158, 26);
            // 
            // removeBatteryToolStripMenuItem
            // 
            this.removeBatteryToolStripMenuItem.Name = "removeBatteryToolStripMenuItem";
            this.removeBatteryToolStripMenuItem.Size = new System.Drawing.Size(157, 22);
            this.removeBatteryToolStripMenuItem.Text = "Remove Battery";
            this.removeBatteryToolStripMenuItem.Click += new System.EventHandler(this.removeBatteryToolStripMenuItem_Click);
            // 
            // printPreviewDialog
            // 
            this.printPreviewDialog.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.printPreviewDialog.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.printPreviewDialog.ClientSize = new System.Drawing.Size(400, 300);
            this.printPreviewDialog.Enabled = true;
            this.printPreviewDialog.Icon = ((System.Drawing.Icon)(resources.GetObject("printPreviewDialog.Icon")));
            this.printPreviewDialog.Name = "printPreviewDialog";
            this.printPreviewDialog.Visible = false;
            // 
            // chkFloatingGraph
            // 
            this.chkFloatingGraph.AutoSize = true;
            this.chkFloatingGraph.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.chkFloatingGraph.ForeColor = System.Drawing.Color.White;
            this.chkFloatingGraph.Location = new System.Drawing.Point(4, 0);
            this.chkFloatingGraph.Name = "chkFloatingGraph";
            this.chkFloatingGraph.Size = new System.Drawing.Size(115, 18);
            this.chkFloatingGraph.TabIndex = 56;
            this.chkFloatingGraph.Text = "Floating Graph";
            this.chkFloatingGraph.UseVisualStyleBackColor = true;
            this.chkFloatingGraph.CheckedChanged += new System.EventHandler(this.chkShowGraph_CheckedChanged);
            // 
            // chkCustomFinancial
            // 
            this.chkCustomFinancial.AutoSize = true;
            this.chkCustomFinancial.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.chkCustomFinancial.ForeColor = System.Drawing.Color.White;
            this.chkCustomFinancial.Location = new System.Drawing.Point(124, 0);
            this.chkCustomFinancial.Name = "chkCustomFinancial";
            this.chkCustomFinancial.Size = new System.Drawing.Size(169, 18);
            this.chkCustomFinancial.TabIndex = 57;
            this.chkCustomFinancial.Text = "Custom Financial Model";
            this.chkCustomFinancial.UseVisualStyleBackColor = true;
            this.chkCustomFinancial.CheckedChanged += new System.EventHandler(this.chkCustomFinancial_CheckedChanged);
            // 
            // panel4
            // 
            this.panel4.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.panel4.Controls.Add(this.internalGraph);
            this.panel4.Location = new System.Drawing.Point(342, 3);
            this.panel4.Name = "panel4";
            this.panel4.Size = new System.Drawing.Size(519, 517);
            this.panel4.TabIndex = 68;
            // 
            // internalGraph
            // 
            this.internalGraph.BackColor = System.Drawing.Color.Transparent;
            this.internalGraph.Dock = System.Windows.Forms.DockStyle.Left;
            this.internalGraph.Location = new System.Drawing.Point(0, 0);
            this.internalGraph.Name = "internalGraph";
            this.internalGraph.Size = new System.Drawing.Size(522, 517);
            this.internalGraph.TabIndex = 0;
            // 
            // feasibilityVehicleSub
            // 
            this.BackColor = System.Drawing.SystemColors.AppWorkspace;
            this.Controls.Add(this.panel4);
            this.Controls.Add(this.dgBattery);
            this.Controls.Add(this.chkCustomFinancial);
            this.Controls.Add(this.chkFloatingGraph);
            this.Controls.Add(this.VehicleDataEntryPanel);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Name = "feasibilityVehicleSub";
            this.Size = new System.Drawing.Size(864, 530);
            this.Load += new System.EventHandler(this.feasibilityVehicleSub_Load);
            this.Leave += new System.EventHandler(this.Volts_SelectedIndexChanged);
            this.Resize += new System.EventHandler(this.feasibilityVehicleSub_Resize);
            this.VehicleDataEntryPanel.ResumeLayout(false);
            this.VehicleDataEntryPanel.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.StartCharge)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dgBattery)).EndInit();
            this.contextMenuBatteries.ResumeLayout(false);
            this.panel4.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        /// <summary>
        /// Skipped while a vehicle is loading; otherwise the controls are saved first and then
        /// drawn.
        /// </summary>
        private void UpdateGraph(object sender, System.EventArgs e)
        {
            if (!loadingVehicle)
            {
                this.SaveToData();
                DrawGraph();
            }
        }

        /// <summary>
        /// Replaces vdata with a fresh copy built from the controls on every redraw. The custom
        /// schedule is built from customShift first, and ProcessVehicleData carries customShift
        /// over, so the schedule still matches. Requires vdata to be loaded.
        /// </summary>
        public void DrawGraph()
        {
            if (this.vdata.UseCustomShift) {
                grphShiftSchedule customSchedule = new grphShiftSchedule(this.vdata.customShift);
                this.vdata = this.ProcessVehicleData();
                if (chkFloatingGraph.Checked)
                    this.externalGraph.PowerGraphPanel.DrawGraph(this.vdata, customSchedule);
                else
                    this.internalGraph.PowerGraphPanel.DrawGraph(this.vdata, customSchedule);
            }
            else {
                grphShiftSchedule defaultSchedule = new grphShiftSchedule(this.srcData.shiftData);
                this.vdata = this.ProcessVehicleData(); 
                if (chkFloatingGraph.Checked)
                    this.externalGraph.PowerGraphPanel.DrawGraph(this.vdata, defaultSchedule);
                else
                    this.internalGraph.PowerGraphPanel.DrawGraph(this.vdata, defaultSchedule);
            }
        }

        private void btnPrintPreview_Click(object sender, System.EventArgs e)
        {
            MainForm mf = LanleNo.MainForm.getMainForm();
            mf.PreviewFeasibility();
        }

        private void PrintButton_Click(object sender, System.EventArgs e)
        {
            MainForm mf = LanleNo.MainForm.getMainForm();
            mf.PrintFeasibility();
        }

        /// <summary>
        /// The tab text follows the name even during loading; saving and notifying MainForm do not.
        /// </summary>
        private void VehicleName_TextChanged(object sender, System.EventArgs e)
        {
            ChangeTabText(VehicleName.Text);
            if (this.loadingVehicle)
                return;

            this.vdata.VehicleName = VehicleName.Text;
            this.SaveToData();

            MainForm mf = LanleNo.MainForm.getMainForm();
            mf.ChangeVehicleData();
        }

        private void ChangeTabText(string text)
        {
        }

        private void Volts_SelectedIndexChanged(object sender, System.EventArgs e)
        {
        }

        /// <summary>
        /// The tab's enabled state mirrors vdata.InUse.
        /// </summary>
        private void SetTabImage()
        {
            if(this.Parent == null)
                return;

            feasibilityVehicle vehTab = this.Parent as feasibilityVehicle;
            vehTab.EnableTab(this.vdata.InUse);
        }

        /// <summary>
        /// Toggles from vdata.InUse rather than the checkbox state, so both end up equal.
        /// </summary>
        private void cbActive_Click(object sender, System.EventArgs e)
        {
            if (this.vdata != null)
            {
                if (this.vdata.InUse)
                {
                    this.vdata.InUse = false;
                    this.cbActive.Checked = false;
                }
                else
                {
                    this.vdata.InUse = true;
                    this.cbActive.Checked = true;
                }

                this.SetTabImage();
            }
        }

        /// <summary>
        /// Empty, non-numeric or out-of-range text stores 1. The count goes to this vehicle under a
        /// custom financial model and to the contact otherwise; nothing is stored before a vehicle
        /// is loaded (Mono validates every control of the window when it closes).
        /// </summary>
        private void SaveFleetNumber()
        {
            if (this.vdata == null)
                return;
            if(this.vdata.UseCustomFinancial) {
                try {
                    this.vdata.NumFleet = Convert.ToInt32(this.NumFleet.Text);
                }
                catch (Exception) {
                    this.vdata.NumFleet = 1;
                }
            }
            else {
                try {
                    this.mf.contact.NumVehicles = Convert.ToInt32(this.NumFleet.Text);
                }
                catch (Exception) {
                    this.mf.contact.NumVehicles = 1;
                }
            }
        }

        private void NumFleet_TextChanged(object sender, System.EventArgs e)
        {
            if (!loadingVehicle) {
                SaveFleetNumber();
            }
        }

        private void NumFleet_Validated(object sender, System.EventArgs e)
        {
            SaveFleetNumber();
        }

        /// <summary>
        /// Fills the parent tab's client area less the height of its Base.
        /// </summary>
        private void feasibilityVehicleSub_Resize(object sender, System.EventArgs e)
        {
            if (this.Parent == null)
                return;

            feasibilityVehicle vehicleTab = (this.Parent as feasibilityVehicle);

            Size newSize = vehicleTab.ClientSize;
            Size headerSize = vehicleTab.Base.Size;
            newSize.Height -= headerSize.Height;
            this.ClientSize = newSize;
        }

        private void AmpPower_TextChanged(object sender, System.EventArgs e)
        {
            UpdateGraph(sender, e);
        }

        private void ParallelChargeCheck_Click(object sender, System.EventArgs e)
        {
        }

        private void chkStartCharge_CheckedChanged(object sender, System.EventArgs e)
        {
            if(chkStartCharge.Checked)
                StartCharge.Enabled = true;
            else
                StartCharge.Enabled = false;

            UpdateGraph(sender, e);
        }

        private void MaxCharge_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            UpdateGraph(sender, e);
        }

        private void MinCharge_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            UpdateGraph(sender, e);
        }

        private void StartCharge_TextChanged(object sender, System.EventArgs e)
        {
            UpdateGraph(sender, e);
        }

        private void Ahr_TextChanged(object sender, System.EventArgs e)
        {
            UpdateGraph(sender, e);
        }

        /// <summary>
        /// Setting NumFleet.Text below raises NumFleet_TextChanged, and SaveFleetNumber runs while
        /// UseCustomFinancial still holds the previous mode. The flag is updated only after that.
        /// </summary>
        private void chkCustomFinancial_CheckedChanged(object sender, System.EventArgs e)
        {
            if (loadingVehicle)
                return;

            MainForm mf = LanleNo.MainForm.getMainForm();
            if(chkCustomFinancial.Checked) {
                mf.AddCustomFinancial(this.srcData.vehicleData[VehicleIndex]);
                this.NumFleet.Text = vdata.NumFleet.ToString();
            }
            else {
                mf.RemoveCustomFinancial();
                this.NumFleet.Text = vdata.NumFleet.ToString();
            }

            this.vdata.UseCustomFinancial = chkCustomFinancial.Checked;
        }

        public bool CustomShift {
            get {
                if(vdata != null)
                    return this.vdata.UseCustomShift;

                return false;
            }
            set {
                if(vdata != null)
                    this.vdata.UseCustomShift = value;
            }
        }

        /// <summary>
        /// Suppressed while the battery grid is rebuilding or a vehicle is loading.
        /// </summary>
        public void RefreshGraph()
        {
            if(!UpdatingGrid && !loadingVehicle)
                DrawGraph();
        }

        public void HideGraph()
        {
            this.externalGraph.Hide();
        }

        /// <summary>
        /// Shows the external graph only when the floating option is chosen.
        /// </summary>
        public void ShowGraph()
        {
            if(this.chkFloatingGraph.Checked)
                this.externalGraph.Show();
        }

        public bool ShowingGraph()
        {
            return this.chkFloatingGraph.Checked;
        }

        public void DisableGraph()
        {
            this.chkFloatingGraph.Checked = false;
        }

        /// <summary>
        /// UpdatingGrid is held for the whole rebuild so cell changes made here neither redraw nor
        /// re-enter this method.
        /// </summary>
        public void RefreshBatteryList()
        {
            this.UpdatingGrid = true;
            // The combo column is recreated on every refresh. Remove throws when no sVolts column
            // exists yet, as on the first call, and that is passed over.
            try {       // delete old version
                dgBattery.Columns.Remove("sVolts");
            }
            catch {
                // keep going if error
            }

            // Spec mode shows Cells/Amps/Plates; otherwise Ahr and the Volts combo are shown. The
            // numeric Volts column stays hidden because the combo stands in for it.
            dgBattery.Columns["Cells"].Visible = this.vdata.BatterySpecMode;
            dgBattery.Columns["Amps"].Visible = this.vdata.BatterySpecMode;
            dgBattery.Columns["Plates"].Visible = this.vdata.BatterySpecMode;

            dgBattery.Columns["Ahr"].Visible = !this.vdata.BatterySpecMode;
            dgBattery.Columns["Volts"].Visible = false;

            DataGridViewComboBoxColumn dgCombo = new DataGridViewComboBoxColumn();
            dgCombo.HeaderText = "Volts";
            dgCombo.Name = "sVolts";
            dgCombo.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton;
            dgCombo.Items.Add("12");
            dgCombo.Items.Add("24");
            dgCombo.Items.Add("36");
            dgCombo.Items.Add("48");
            dgCombo.Items.Add("72");
            dgCombo.Items.Add("80");

            dgBattery.Columns.Add(dgCombo);

            dgBattery.Columns["sVolts"].Visible = !this.vdata.BatterySpecMode;

            // The button names the mode a click switches to, not the current one.
            if (this.vdata.BatterySpecMode)
                this.btnBatterySpec.Text = "Use Volts/Ahr";
            else
                this.btnBatterySpec.Text = "Use Battery Spec.";

            // Combo items are strings, so each stored voltage is copied in as text to match an
            // item, e.g. 24 becomes "24".
            foreach (DataGridViewRow dgvr in dgBattery.Rows) {
                dgvr.Cells["sVolts"].Value = dgvr.Cells["Volts"].Value.ToString();
            }

            this.vdata.SetFirstActiveBattery();
            this.UpdatingGrid = false;
        }

        private void btnBatterySpec_Click(object sender, System.EventArgs e)
        {
            this.vdata.BatterySpecMode = !this.vdata.BatterySpecMode;
            RefreshBatteryList();
            UpdateGraph(sender, e);
        }

        /// <summary>
        /// A new battery row starts at zero. Chargers are rechecked only once more than one battery
        /// is active.
        /// </summary>
        private void btnAddBattery_Click(object sender, System.EventArgs e)
        {
            vdata.AddBattery(true, 0, 0, 0, 0, 0);
            RefreshBatteryList();
            if (this.vdata.ActiveBatteries > 1)
                CheckChargerSelections();
        }

        private void removeBatteryToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            DataGridViewSelectedCellCollection selectedCells = this.dgBattery.SelectedCells;
            if (selectedCells.Count > 0)
                this.dgBattery.Rows.RemoveAt(selectedCells[0].RowIndex);
        }

        /// <summary>
        /// Ignored while RefreshBatteryList rebuilds the grid, so copying values into sVolts does
        /// not recurse into a rebuild.
        /// </summary>
        private void dgBattery_CellValueChanged(object sender, DataGridViewCellEventArgs e)
        {
            bool doUpdate = false;

            if (UpdatingGrid)
                return;

            DataGridViewColumn dgvColumn = this.dgBattery.Columns[e.ColumnIndex];
            // Text box columns redraw directly. Of the other columns, only the sVolts combo is
            // handled here.
            if (dgvColumn.CellType.ToString() == "System.Windows.Forms.DataGridViewTextBoxCell")
                doUpdate = true;
            else {
                // A new battery voltage drops the input voltage filter (-1) and filters chargers
                // by the new output voltage. It clears the charger selection, then rebuilds the
                // grid so sVolts mirrors the stored Volts.
                if (dgvColumn.Name == "sVolts") {
                    vdata.NewBatteryVoltage(int.Parse((string)this.dgBattery.Rows[e.RowIndex].Cells[e.ColumnIndex].Value));
                    ctrlChargers.FilterByInputVoltage(-1);
                    ctrlChargers.FilterByOutputVoltage(int.Parse((string)dgBattery.Rows[e.RowIndex].Cells[e.ColumnIndex].Value));
                    ClearSelectedChargers();
                    RefreshBatteryList();
                    doUpdate = true;
                }
            }

            if (doUpdate)
                RefreshGraph();
        }

        private void dgBattery_CellValidating(object sender, DataGridViewCellValidatingEventArgs e)
        {
        }

        /// <summary>
        /// The grid reuses one editing ComboBox across cells, so the handler is removed before
        /// being added to keep exactly one subscription.
        /// </summary>
        private void dgBattery_EditingControlShowing(object sender, DataGridViewEditingControlShowingEventArgs e)
        {
            ComboBox cb = e.Control as ComboBox;
            if (cb != null)
            {
                cb.SelectedIndexChanged -= new EventHandler(VoltsComboBox_SelectedIndexChanged);
                cb.SelectedIndexChanged += new EventHandler(VoltsComboBox_SelectedIndexChanged);
            }
        }

        /// <summary>
        /// Writes the choice into the cell as soon as it is picked, so CellValueChanged fires
        /// without waiting for the cell to leave edit mode.
        /// </summary>
        private void VoltsComboBox_SelectedIndexChanged(object sender, EventArgs e)
        {
            dgBattery.Rows[dgBattery.CurrentCell.RowIndex].Cells["sVolts"].Value = (string)((ComboBox)sender).SelectedItem;
        }

        private void dgBattery_CellContentClick(object sender, DataGridViewCellEventArgs e)
        {
            DataGridViewColumn dgvColumn = this.dgBattery.Columns[e.ColumnIndex];
            if(dgvColumn.Name == "Use") {
                vdata.BatteryTable.Rows[e.RowIndex][e.ColumnIndex] = !(bool)vdata.BatteryTable.Rows[e.RowIndex][e.ColumnIndex];
                CheckChargerSelections();
            }
        }

        private void CheckChargerSelections()
        {
            int selectedChargers = 0;

            if (StandardChargeCheck.Checked && selectedChargers > 0)
                StandardChargeCheck.Checked = false;
            RefreshGraph();
        }

        /// <summary>
        /// Leaves updatingChargerSelect set to true; callers that want later StandardChargeCheck
        /// events handled normally must reset it themselves.
        /// </summary>
        private void ClearSelectedChargers()
        {
            updatingChargerSelect = true;
            StandardChargeCheck.Checked = false;
        }

        private bool MaxChargersSelected()
        {
            int selectedChargers = 0;

            if (StandardChargeCheck.Checked)
                selectedChargers++;

            if (selectedChargers < 6)
                return true;
            return false;
        }

        private void ClearCharger(CheckBox cb)
        {
            updatingChargerSelect = true;
            cb.Checked = false;
            updatingChargerSelect = false;
        }

        /// <summary>
        /// Handling this event keeps the grid from showing its default error dialog; the error is
        /// only logged.
        /// </summary>
        private void dgBattery_DataError(object sender, DataGridViewDataErrorEventArgs e)
        {
            Console.WriteLine(string.Format("Grid error: Row {0} Col {1}", e.RowIndex, e.ColumnIndex));
        }

        public void UpdateGraphType(VehicleData.GRAPHTYPE GraphType)
        {
            vdata.GraphType = GraphType;
            this.RefreshGraph();
        }

        public void UpdatePowerInReports(bool Enabled)
        {
            vdata.UsePowerGraphInReports = Enabled;
        }

        /// <summary>
        /// Exactly one of the two graphs is visible at a time.
        /// </summary>
        private void chkShowGraph_CheckedChanged(object sender, EventArgs e)
        {
            if (chkFloatingGraph.Checked)
            {
                externalGraph.Visible = true;
                internalGraph.Visible = false;
            }
            else
            {
                externalGraph.Visible = false;
                internalGraph.Visible = true;
            }

            RefreshGraph();
        }

        private void feasibilityVehicleSub_Load(object sender, EventArgs e)
        {
            ctrlChargers.ChargerChanged += new ctrlRaptorChargers.ChargerSimulationHandler(ctrlChargers_ChargerChanged);
        }

        /// <summary>
        /// With more than one active battery, checking the box clears and re-checks it. The events
        /// raised inside run while updatingChargerSelect is set and fall to the else branch, which
        /// does nothing when batteries exceed one. Only this outer call redraws.
        /// </summary>
        private void StandardChargeCheck_CheckedChanged(object sender, EventArgs e)
        {
            if (StandardChargeCheck.Checked && !updatingChargerSelect)
            {
                if (vdata.ActiveBatteries > 1)
                {
                    ClearSelectedChargers();
                    StandardChargeCheck.Checked = true;
                    updatingChargerSelect = false;
                }

                UpdateGraph(sender, e);
            }
            else
                if (vdata.ActiveBatteries <= 1)
                    UpdateGraph(sender, e);
        }

        /// <summary>
        /// Treats vdata.Chargers as a set matched by string: a request to simulate a charger
        /// already listed, or to stop one not listed, returns early and does not redraw.
        /// </summary>
        public void ctrlChargers_ChargerChanged(object sender, SimulateChargerArgs e)
        {
            bool gotOne = false;
            string chargerFound = string.Empty;
            foreach (string simCharger in vdata.Chargers)
            {
                if (e.charger == simCharger)
                {
                    chargerFound = simCharger;
                    break;
                }
            }

            if (e.simulate)
            {
                if (chargerFound != string.Empty)
                    return;
                vdata.Chargers.Add(e.charger);
                gotOne = true;
            }
            else
            {
                if (chargerFound == string.Empty)
                    return;
                vdata.Chargers.Remove(e.charger);
                gotOne = true;
            }

            if (!gotOne)
                return;

            // ClearSelectedChargers leaves updatingChargerSelect set, so it is reset right away
            // here.
            if (vdata.ActiveBatteries > 1)
            {
                ClearSelectedChargers();
                updatingChargerSelect = false;
            }
            UpdateGraph(sender, e);
        }

        /// <summary>
        /// Items are "480" and "600". With no selection the index is -1 and the lookup throws,
        /// which is swallowed, so filters and graph stay unchanged.
        /// </summary>
        private void cbInputVoltage_SelectedIndexChanged(object sender, EventArgs e)
        {
            try
            {
                int inputVoltage = Convert.ToInt32(cbInputVoltage.Items[cbInputVoltage.SelectedIndex]);
                ClearSelectedChargers();
                ctrlChargers.FilterByInputVoltage(inputVoltage);
                UpdateGraph(sender, e);
            }
            catch(Exception)
            {
            }
        }
    }
}
