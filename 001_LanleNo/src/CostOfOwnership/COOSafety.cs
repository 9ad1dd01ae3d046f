/*
 * An editor panel for the safety section of a cost-of-ownership record: the user enters incidents
 * per year and cost per incident, and the control shows a per-vehicle amount and a fleet annual
 * total. LoadFromData picks the data object, either the main form's contact or a custom vehicle,
 * fills the inputs and then calls Recalc. Each input change runs Recalc through UpdateCalc, and
 * Recalc writes the values straight back through SaveToData. The LoadingControl flag keeps Recalc
 * from running while fields are being filled, so half-loaded values are never saved over the
 * stored ones.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using LanleNo.XML;
using XMLData.XMLCostOfOwnership;

namespace LanleNo.CostOfOwnership
{
    public class COOSafety : UserControl
    {
        private COOSafetyData cooData = null;

        RentaLiaData contact;

        /// <summary>
        /// True while inputs are being set in code; Recalc returns at once while it is set.
        /// </summary>
        private bool LoadingControl = false;
        /// <summary>
        /// Chooses the data source in LoadFromData: true uses the main form's contact, false uses
        /// the vehicle given to SetCustomCOO.
        /// </summary>
        private bool defaultFinancial = true;
        private User_Classes.VehicleData vehicle = null;
        int NoOfVehicles = 0;

        private Label label9;
        private Label label20;
        private BaseControls.TabBase Base;
        private BaseControls.NoteBase Note;
        private BaseControls.TotalBase ICTotal;
        private C1.Win.C1Input.C1NumericEdit ICVehTotal;
        private Label label4;
        private C1.Win.C1Input.C1NumericEdit numIncidents;
        private Label label6;
        private C1.Win.C1Input.C1NumericEdit numCostPerIncident;
        private Label label10;
        private Label label1;
        private Label label2;
        private System.Windows.Forms.TextBox ICVehicles;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public COOSafety()
        {
            // Set before InitializeComponent so ValueChanged events raised during designer setup
            // do not recalculate; it stays true until LoadFromData clears it.
            LoadingControl = true;
            // This call is required by the Windows.Forms Designer.
            InitializeComponent();

            Note.CalculateLocationHeight();
        }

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


        #region Component   Require Code
        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.label9 = new System.Windows.Forms.Label();
            this.label20 = new System.Windows.Forms.Label();
            this.Base = new LanleNo.BaseControls.TabBase();
            this.Note = new LanleNo.BaseControls.NoteBase();
            this.ICTotal = new LanleNo.BaseControls.TotalBase();
            this.ICVehTotal = new C1.Win.C1Input.C1NumericEdit();
            this.label4 = new System.Windows.Forms.Label();
            this.numIncidents = new C1.Win.C1Input.C1NumericEdit();
            this.label6 = new System.Windows.Forms.Label();
            this.numCostPerIncident = new C1.Win.C1Input.C1NumericEdit();
            this.label10 = new System.Windows.Forms.Label();
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.ICVehicles = new System.Windows.Forms.TextBox();
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numIncidents)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numCostPerIncident)).BeginInit();
            this.SuspendLayout();
            // 
            // label9
            // 
            this.label9.BackColor = System.Drawing.Color.Transparent;
            this.label9.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label9.Location = new System.Drawing.Point(704, 88);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(120, 24);
            this.label9.TabIndex = 114;
            this.label9.Text = "ANNUAL COST";
            // 
            // label20
            // 
            this.label20.BackColor = System.Drawing.Color.Transparent;
            this.label20.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label20.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label20.Location = new System.Drawing.Point(32, 112);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(24, 24);
            this.label20.TabIndex = 146;
            this.label20.Text = "IC";
            this.label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // Base
            // 
            this.Base.BackColor = System.Drawing.Color.Gray;
            this.Base.Dock = System.Windows.Forms.DockStyle.Top;
            this.Base.flgActive = true;
            this.Base.Location = new System.Drawing.Point(0, 0);
            this.Base.Name = "Base";
            this.Base.Size = new System.Drawing.Size(904, 48);
            this.Base.TabIndex = 0;
            this.Base.ChangeActive += new LanleNo.BaseControls.ActiveChangedEventHandler(this.Base_ChangeActive);
            // 
            // Note
            // 
            this.Note.BackColor = System.Drawing.Color.Gray;
            this.Note.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.Note.Location = new System.Drawing.Point(0, 167);
            this.Note.Name = "Note";
            this.Note.Size = new System.Drawing.Size(904, 105);
            this.Note.TabIndex = 4;
            // 
            // ICTotal
            // 
            this.ICTotal.DirectEntry = false;
            this.ICTotal.Location = new System.Drawing.Point(704, 112);
            this.ICTotal.Name = "ICTotal";
            this.ICTotal.Overridden = false;
            this.ICTotal.Size = new System.Drawing.Size(120, 24);
            this.ICTotal.TabIndex = 3;
            this.ICTotal.Total = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.ICTotal.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // ICVehTotal
            // 
            this.ICVehTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.ICVehTotal.Enabled = false;
            this.ICVehTotal.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.ICVehTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.ICVehTotal.Location = new System.Drawing.Point(608, 112);
            this.ICVehTotal.Name = "ICVehTotal";
            this.ICVehTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.ICVehTotal.ReadOnly = true;
            this.ICVehTotal.Size = new System.Drawing.Size(72, 22);
            this.ICVehTotal.TabIndex = 175;
            this.ICVehTotal.Tag = null;
            this.ICVehTotal.Value = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.ICVehTotal.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            this.ICVehTotal.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label4.Location = new System.Drawing.Point(608, 80);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(80, 24);
            this.label4.TabIndex = 176;
            this.label4.Text = "Per Vehicle";
            // 
            // numIncidents
            // 
            this.numIncidents.DataType = typeof(int);
            this.numIncidents.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numIncidents.FormatType = C1.Win.C1Input.FormatTypeEnum.NumericFree;
            this.numIncidents.Location = new System.Drawing.Point(304, 112);
            this.numIncidents.Name = "numIncidents";
            this.numIncidents.Size = new System.Drawing.Size(64, 22);
            this.numIncidents.TabIndex = 1;
            this.numIncidents.Tag = null;
            this.numIncidents.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numIncidents.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDownButton;
            this.numIncidents.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label6.Location = new System.Drawing.Point(288, 56);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(136, 48);
            this.label6.TabIndex = 180;
            this.label6.Text = "Number of Incidents per Year";
            this.label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numCostPerIncident
            // 
            this.numCostPerIncident.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numCostPerIncident.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numCostPerIncident.Location = new System.Drawing.Point(448, 112);
            this.numCostPerIncident.Name = "numCostPerIncident";
            this.numCostPerIncident.Size = new System.Drawing.Size(88, 22);
            this.numCostPerIncident.TabIndex = 2;
            this.numCostPerIncident.Tag = null;
            this.numCostPerIncident.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDownButton;
            this.numCostPerIncident.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label10
            // 
            this.label10.BackColor = System.Drawing.Color.Transparent;
            this.label10.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label10.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label10.Location = new System.Drawing.Point(464, 72);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(79, 32);
            this.label10.TabIndex = 182;
            this.label10.Text = "Cost per Incident";
            this.label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label1
            // 
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.ForeColor = System.Drawing.Color.WhiteSmoke;
            this.label1.Location = new System.Drawing.Point(8, 48);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(160, 23);
            this.label1.TabIndex = 183;
            this.label1.Text = "Safety";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label2.Location = new System.Drawing.Point(136, 80);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(64, 24);
            this.label2.TabIndex = 185;
            this.label2.Text = "Vehicles";
            this.label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // ICVehicles
            // 
            this.ICVehicles.BackColor = System.Drawing.Color.PowderBlue;
            this.ICVehicles.Enabled = false;
            this.ICVehicles.Location = new System.Drawing.Point(144, 112);
            this.ICVehicles.Name = "ICVehicles";
            this.ICVehicles.ReadOnly = true;
            this.ICVehicles.Size = new System.Drawing.Size(64, 20);
            this.ICVehicles.TabIndex = 184;
            this.ICVehicles.Text = "";
            // 
            // COOSafety
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label2);
            this.Controls.Add(this.ICVehicles);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.numIncidents);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.numCostPerIncident);
            this.Controls.Add(this.label10);
            this.Controls.Add(this.ICVehTotal);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.ICTotal);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Controls.Add(this.label20);
            this.Controls.Add(this.label9);
            this.Name = "COOSafety";
            this.Size = new System.Drawing.Size(904, 272);
            this.Resize += new System.EventHandler(this.COOSafety_Resize);
            this.Load += new System.EventHandler(this.COOSafety_Load);
            this.Enter += new System.EventHandler(this.COOSafety_Enter);
            this.Leave += new System.EventHandler(this.COOSafety_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numIncidents)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numCostPerIncident)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        public bool DefaultFinancial
        {
            set
            {
                defaultFinancial = value;
            }
        }

        /// <summary>
        /// Must be called before LoadFromData when DefaultFinancial is false, since that path reads
        /// this vehicle's customCOO and NumFleet.
        /// </summary>
        public void SetCustomCOO(User_Classes.VehicleData Vehicle)
        {
            this.vehicle = Vehicle;
        }

        private bool GetData()
        {
            MainForm MainForm = MainForm.getMainForm();

            contact = MainForm.contact;

            // Cleared first so a missing contact leaves no data from an earlier contact behind;
            // callers treat a false return as nothing to load.
            cooData = null;

            if (contact == null) return false;

            cooData = contact.coo.Safety;

            return true;
        }

        public void LoadFromData()
        {
            if (defaultFinancial)
            {
                // The contact's data is fetched only once and then reused on later loads.
                if (cooData == null) if (!GetData()) return;
                NoOfVehicles = contact.NumVehicles;
            }
            else
            {
                cooData = vehicle.customCOO.Safety;
                NoOfVehicles = vehicle.NumFleet;
            }
            
            LoadingControl = true;

            ICVehicles.Text = NoOfVehicles.ToString();
            numIncidents.Value = cooData.ICIncidents;
            numCostPerIncident.Value = cooData.ICIncidentCost;

            // A stored override is pushed into ICTotal; otherwise the total is left for Recalc to
            // fill.
            if (cooData.ICOverride)
            {
                ICTotal.TotalOverride = cooData.ICTotal;
            }

            // Cleared before Note and Base load and before Recalc, so the Recalc call below runs
            // and saves.
            LoadingControl = false;

            Note.LoadFromData(cooData.Detail);

            Base.InitialState(cooData.Active);

            Recalc();
        }

        public void SaveToData()
        {
            if (cooData == null) return;

            cooData.ICTotal = ICTotal.Total;
            cooData.ICOverride = ICTotal.Overridden;
            cooData.ICIncidentCost = Convert.ToDecimal(numCostPerIncident.Value);
            cooData.ICIncidents = Convert.ToDecimal(numIncidents.Value);

            Note.SaveToData();
        }

        private void COOSafety_Enter(object sender, EventArgs e)
        {
            LoadFromData();
            Recalc();
        }

        private void COOSafety_Leave(object sender, EventArgs e)
        {
            SaveToData();
        }

        private void COOSafety_Load(object sender, EventArgs e)
        {
            LoadFromData();
            Recalc();
        }

        private void Recalc()
        {
            if (LoadingControl) return;

            if (cooData == null) return;

            ICVehTotal.Value = COOCalc.COOSafety(Convert.ToDecimal(numIncidents.Value), Convert.ToDecimal(numCostPerIncident.Value), (decimal)NoOfVehicles);
            // The fleet total is the per-vehicle result times the vehicle count; for example, 250
            // per vehicle with NoOfVehicles 4 gives 1000, and a count of 0 gives 0.
            ICTotal.Total = COOCalc.COOSafety(Convert.ToDecimal(numIncidents.Value), Convert.ToDecimal(numCostPerIncident.Value), (decimal)NoOfVehicles) * (decimal)NoOfVehicles;

            // Every recalculation saves at once, so the data object stays in step with the screen
            // without waiting for Leave.
            SaveToData();
        }

        private void UpdateCalc(object sender, EventArgs e)
        {
            Recalc();
        }

        /// <summary>
        /// Writes the active flag into the data at once; the change is dropped if no data has been
        /// loaded.
        /// </summary>
        private void Base_ChangeActive(object sender, BaseControls.ActiveChangedArgs e)
        {
            if (cooData == null) return;

            cooData.Active = e.IsActive;
        }

        private void COOSafety_Resize(object sender, EventArgs e)
        {
            Note.NoteResize();
        }

        public bool Active
        {
            get { return Base.flgActive; }
        }
    }
}
