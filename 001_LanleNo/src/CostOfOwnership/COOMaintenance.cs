/*
 * Edits the annual maintenance cost for two lines, internal combustion and fast charge, each
 * taking labour hours, labour rate and parts and showing a per-vehicle cost and an annual total
 * that can be overridden. The record comes either from the main form's contact or, when
 * DefaultFinancial is set false and SetCustomCOO has supplied a vehicle, from that vehicle's
 * custom cost of ownership. LoadFromData runs on Load and on every Enter, and SaveToData runs on
 * Leave and after each Recalc, so cooData follows the controls. LoadingControl keeps the
 * ValueChanged events raised while values are loaded from recalculating.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using LanleNo.XML;
using LanleNo.BaseControls;
using C1.Win.C1Input;
using XMLData.XMLCostOfOwnership;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Maintenance tab of the cost of ownership: a row for each COOMaintenanceLine, the internal
    /// combustion vehicles' and the fast charge vehicles' labour and parts.
    /// </summary>
    public class COOMaintenance : UserControl
    {
        /// <summary>
        /// The maintenance record being edited; while it is null, Recalc, SaveToData and
        /// Base_ChangeActive do nothing. In default mode, once it is set, LoadFromData keeps it and
        /// does not fetch it again.
        /// </summary>
        private COOMaintenanceData cooData = null;

        RentaLiaData contact;

        /// <summary>
        /// While true, Recalc returns at once; it is raised in the constructor and around LoadLine.
        /// </summary>
        private bool LoadingControl = false;
        /// <summary>
        /// True reads from the main form's contact; false reads from the vehicle given to
        /// SetCustomCOO.
        /// </summary>
        private bool defaultFinancial = true;
        private User_Classes.VehicleData vehicle = null;
        /// <summary>
        /// Multiplier that turns each per-vehicle cost into its annual total; it is re-read on
        /// every LoadFromData.
        /// </summary>
        int NoOfVehicles = 0;

        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.TextBox ICVehicles;
        private C1.Win.C1Input.C1NumericEdit numICHours;
        private C1.Win.C1Input.C1NumericEdit numICRate;
        private C1.Win.C1Input.C1NumericEdit numICParts;
        private C1.Win.C1Input.C1NumericEdit ICVehTotal;
        private LanleNo.BaseControls.TotalBase ICTotal;
        private C1.Win.C1Input.C1NumericEdit numFCHours;
        private C1.Win.C1Input.C1NumericEdit numFCRate;
        private C1.Win.C1Input.C1NumericEdit numFCParts;
        private C1.Win.C1Input.C1NumericEdit FCVehTotal;
        private LanleNo.BaseControls.TotalBase FCTotal;
        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public COOMaintenance()
        {
            // Stays true until LoadFromData runs, so designer-time ValueChanged events cannot
            // trigger Recalc before data exists.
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

        #region Component Designer generated code
        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.label4 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.label9 = new System.Windows.Forms.Label();
            this.ICVehicles = new System.Windows.Forms.TextBox();
            this.numICHours = new C1.Win.C1Input.C1NumericEdit();
            this.numICRate = new C1.Win.C1Input.C1NumericEdit();
            this.numICParts = new C1.Win.C1Input.C1NumericEdit();
            this.ICVehTotal = new C1.Win.C1Input.C1NumericEdit();
            this.ICTotal = new LanleNo.BaseControls.TotalBase();
            this.numFCHours = new C1.Win.C1Input.C1NumericEdit();
            this.numFCRate = new C1.Win.C1Input.C1NumericEdit();
            this.numFCParts = new C1.Win.C1Input.C1NumericEdit();
            this.FCVehTotal = new C1.Win.C1Input.C1NumericEdit();
            this.FCTotal = new LanleNo.BaseControls.TotalBase();
            this.Base = new LanleNo.BaseControls.TabBase();
            this.Note = new LanleNo.BaseControls.NoteBase();
            ((System.ComponentModel.ISupportInitialize)(this.numICHours)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numICRate)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numICParts)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCHours)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCRate)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCParts)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.FCVehTotal)).BeginInit();
            this.SuspendLayout();
            // 
            // label1
            // 
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.ForeColor = System.Drawing.Color.WhiteSmoke;
            this.label1.Location = new System.Drawing.Point(8, 48);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(160, 23);
            this.label1.Text = "Maintenance";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label2.Location = new System.Drawing.Point(64, 80);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(64, 24);
            this.label2.Text = "Vehicles";
            this.label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label3.Location = new System.Drawing.Point(144, 72);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(80, 32);
            this.label3.Text = "Labor Hours";
            this.label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label4.Location = new System.Drawing.Point(240, 72);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(80, 32);
            this.label4.Text = "Labor Rate";
            this.label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label5.Location = new System.Drawing.Point(336, 72);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(96, 32);
            this.label5.Text = "Parts Cost";
            this.label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label6.Location = new System.Drawing.Point(608, 80);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(96, 24);
            this.label6.Text = "Per Vehicle";
            // 
            // label7
            // 
            this.label7.BackColor = System.Drawing.Color.Transparent;
            this.label7.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label7.Location = new System.Drawing.Point(704, 80);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(120, 24);
            this.label7.Text = "ANNUAL COST";
            // 
            // label8
            // 
            this.label8.BackColor = System.Drawing.Color.Transparent;
            this.label8.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label8.Location = new System.Drawing.Point(16, 112);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(40, 24);
            this.label8.Text = "IC";
            this.label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // label9
            // 
            this.label9.BackColor = System.Drawing.Color.Transparent;
            this.label9.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label9.Location = new System.Drawing.Point(16, 144);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(40, 24);
            this.label9.Text = "FC";
            this.label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // ICVehicles
            // 
            this.ICVehicles.BackColor = System.Drawing.Color.PowderBlue;
            this.ICVehicles.Enabled = false;
            this.ICVehicles.Location = new System.Drawing.Point(64, 112);
            this.ICVehicles.Name = "ICVehicles";
            this.ICVehicles.ReadOnly = true;
            this.ICVehicles.Size = new System.Drawing.Size(48, 20);
            this.ICVehicles.TabIndex = 20;
            this.ICVehicles.Text = "";
            // 
            // numICHours
            // 
            this.numICHours.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numICHours.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numICHours.Location = new System.Drawing.Point(144, 112);
            this.numICHours.Name = "numICHours";
            this.numICHours.Size = new System.Drawing.Size(80, 22);
            this.numICHours.TabIndex = 1;
            this.numICHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numICHours.Value = 0m;
            this.numICHours.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numICHours.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numICRate
            // 
            this.numICRate.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numICRate.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numICRate.Location = new System.Drawing.Point(240, 112);
            this.numICRate.Name = "numICRate";
            this.numICRate.Size = new System.Drawing.Size(80, 22);
            this.numICRate.TabIndex = 2;
            this.numICRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numICRate.Value = 0m;
            this.numICRate.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numICRate.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numICParts
            // 
            this.numICParts.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numICParts.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numICParts.Increment = 100;
            this.numICParts.Location = new System.Drawing.Point(336, 112);
            this.numICParts.Name = "numICParts";
            this.numICParts.Size = new System.Drawing.Size(96, 22);
            this.numICParts.TabIndex = 3;
            this.numICParts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numICParts.Value = 0m;
            this.numICParts.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numICParts.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // ICVehTotal
            // 
            this.ICVehTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.ICVehTotal.Enabled = false;
            this.ICVehTotal.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.ICVehTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.ICVehTotal.Location = new System.Drawing.Point(608, 112);
            this.ICVehTotal.Name = "ICVehTotal";
            this.ICVehTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.ICVehTotal.ReadOnly = true;
            this.ICVehTotal.Size = new System.Drawing.Size(80, 22);
            this.ICVehTotal.TabIndex = 21;
            this.ICVehTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            this.ICVehTotal.Value = 0m;
            this.ICVehTotal.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // ICTotal
            // 
            this.ICTotal.DirectEntry = false;
            this.ICTotal.Location = new System.Drawing.Point(704, 112);
            this.ICTotal.Name = "ICTotal";
            this.ICTotal.Overridden = false;
            this.ICTotal.Size = new System.Drawing.Size(120, 24);
            this.ICTotal.TabIndex = 4;
            this.ICTotal.Total = 0M;
            this.ICTotal.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // numFCHours
            // 
            this.numFCHours.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCHours.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numFCHours.Location = new System.Drawing.Point(144, 144);
            this.numFCHours.Name = "numFCHours";
            this.numFCHours.Size = new System.Drawing.Size(80, 22);
            this.numFCHours.TabIndex = 5;
            this.numFCHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCHours.Value = 0m;
            this.numFCHours.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCHours.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCRate
            // 
            this.numFCRate.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCRate.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numFCRate.Location = new System.Drawing.Point(240, 144);
            this.numFCRate.Name = "numFCRate";
            this.numFCRate.Size = new System.Drawing.Size(80, 22);
            this.numFCRate.TabIndex = 6;
            this.numFCRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCRate.Value = 0m;
            this.numFCRate.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCRate.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCParts
            // 
            this.numFCParts.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCParts.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numFCParts.Increment = 100;
            this.numFCParts.Location = new System.Drawing.Point(336, 144);
            this.numFCParts.Name = "numFCParts";
            this.numFCParts.Size = new System.Drawing.Size(96, 22);
            this.numFCParts.TabIndex = 7;
            this.numFCParts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCParts.Value = 0m;
            this.numFCParts.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCParts.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // FCVehTotal
            // 
            this.FCVehTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.FCVehTotal.Enabled = false;
            this.FCVehTotal.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.FCVehTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.FCVehTotal.Location = new System.Drawing.Point(608, 144);
            this.FCVehTotal.Name = "FCVehTotal";
            this.FCVehTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.FCVehTotal.ReadOnly = true;
            this.FCVehTotal.Size = new System.Drawing.Size(80, 22);
            this.FCVehTotal.TabIndex = 22;
            this.FCVehTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            this.FCVehTotal.Value = 0m;
            this.FCVehTotal.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // FCTotal
            // 
            this.FCTotal.DirectEntry = false;
            this.FCTotal.Location = new System.Drawing.Point(704, 144);
            this.FCTotal.Name = "FCTotal";
            this.FCTotal.Overridden = false;
            this.FCTotal.Size = new System.Drawing.Size(120, 24);
            this.FCTotal.TabIndex = 8;
            this.FCTotal.Total = 0M;
            this.FCTotal.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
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
            this.Note.Location = new System.Drawing.Point(0, 175);
            this.Note.Name = "Note";
            this.Note.Size = new System.Drawing.Size(904, 105);
            this.Note.TabIndex = 99;
            // 
            // COOMaintenance
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.ICVehicles);
            this.Controls.Add(this.numICHours);
            this.Controls.Add(this.numICRate);
            this.Controls.Add(this.numICParts);
            this.Controls.Add(this.ICVehTotal);
            this.Controls.Add(this.ICTotal);
            this.Controls.Add(this.numFCHours);
            this.Controls.Add(this.numFCRate);
            this.Controls.Add(this.numFCParts);
            this.Controls.Add(this.FCVehTotal);
            this.Controls.Add(this.FCTotal);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "COOMaintenance";
            this.Size = new System.Drawing.Size(904, 280);
            this.Resize += new System.EventHandler(this.COOMaintenance_Resize);
            this.Load += new System.EventHandler(this.COOMaintenance_Load);
            this.Enter += new System.EventHandler(this.COOMaintenance_Enter);
            this.Leave += new System.EventHandler(this.COOMaintenance_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numICHours)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numICRate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numICParts)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCHours)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCRate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCParts)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.FCVehTotal)).EndInit();
            this.ResumeLayout(false);
        }
        #endregion

        /// <summary>
        /// For a custom vehicle, set this false and call SetCustomCOO before the control loads.
        /// </summary>
        public bool DefaultFinancial
        {
            set
            {
                defaultFinancial = value;
            }
        }

        public void SetCustomCOO(User_Classes.VehicleData Vehicle)
        {
            this.vehicle = Vehicle;
        }

        /// <summary>
        /// cooData is cleared first, so with no contact it returns false and leaves cooData null.
        /// </summary>
        private bool GetData()
        {
            MainForm MainForm = MainForm.getMainForm();

            contact = MainForm.contact;

            cooData = null;

            if (contact == null) return false;

            cooData = contact.coo.Maintenance;

            return true;
        }

        public void LoadFromData()
        {
            if (defaultFinancial)
            {
                // Fetches only when nothing is loaded yet, but the vehicle count is read from the
                // contact every time.
                if (cooData == null) if (!GetData()) return;
                NoOfVehicles = contact.NumVehicles;
            }
            else
            {
                cooData = vehicle.customCOO.Maintenance;
                NoOfVehicles = vehicle.NumFleet;
            }

            // Each value set in LoadLine raises ValueChanged. Without this flag, Recalc would run
            // SaveToData partway through loading and write the old fast charge control values over
            // cooData.FastCharge before they were read.
            LoadingControl = true;

            ICVehicles.Text = NoOfVehicles.ToString();
            LoadLine(cooData.IC, numICHours, numICRate, numICParts, ICTotal);
            LoadLine(cooData.FastCharge, numFCHours, numFCRate, numFCParts, FCTotal);

            LoadingControl = false;

            Note.LoadFromData(cooData.Detail);

            Base.InitialState(cooData.Active);

            Recalc();
        }

        public void SaveToData()
        {
            // Nothing is saved until data has been loaded.
            if (cooData == null) return;

            SaveLine(cooData.IC, numICHours, numICRate, numICParts, ICTotal);
            SaveLine(cooData.FastCharge, numFCHours, numFCRate, numFCParts, FCTotal);

            Note.SaveToData();
        }

        /// <summary>
        /// An overridden total is pushed into the TotalBase; otherwise the Recalc at the end of
        /// LoadFromData computes it.
        /// </summary>
        private void LoadLine(COOMaintenanceLine line, C1NumericEdit hours, C1NumericEdit rate, C1NumericEdit parts, TotalBase total)
        {
            hours.Value = line.Hours;
            rate.Value = line.Rate;
            parts.Value = line.Parts;
            if (line.TotalOverride)
            {
                total.TotalOverride = line.Total;
            }
        }

        private void SaveLine(COOMaintenanceLine line, C1NumericEdit hours, C1NumericEdit rate, C1NumericEdit parts, TotalBase total)
        {
            // The control values are objects, so each one is converted to decimal before it is
            // stored.
            line.Hours = Convert.ToDecimal(hours.Value);
            line.Rate = Convert.ToDecimal(rate.Value);
            line.Parts = Convert.ToDecimal(parts.Value);
            line.Total = total.Total;
            line.TotalOverride = total.Overridden;
        }

        /// <summary>
        /// The per-vehicle cost comes from COOCalc.COOMaintenance; the annual total is that cost
        /// times NoOfVehicles, so 450 per vehicle across 12 vehicles gives 5,400.
        /// </summary>
        private void RecalcLine(C1NumericEdit hours, C1NumericEdit rate, C1NumericEdit parts, C1NumericEdit vehTotal, TotalBase total)
        {
            vehTotal.Value = COOCalc.COOMaintenance(Convert.ToDecimal(hours.Value), Convert.ToDecimal(rate.Value), Convert.ToDecimal(parts.Value));
            total.Total = Convert.ToDecimal(vehTotal.Value) * NoOfVehicles;
        }

        /// <summary>
        /// Reloads on every entry, so values changed elsewhere in cooData appear here; Leave then
        /// saves them back.
        /// </summary>
        private void COOMaintenance_Enter(object sender, EventArgs e)
        {
            LoadFromData();
            Recalc();
        }

        private void COOMaintenance_Leave(object sender, EventArgs e)
        {
            SaveToData();
        }

        private void COOMaintenance_Load(object sender, EventArgs e)
        {
            LoadFromData();
            Recalc();
        }

        private void Recalc()
        {
            if (LoadingControl) return;

            if (cooData == null) return;

            // A negative entry is reset to 0; that change comes back here and finishes first.
            foreach (C1NumericEdit input in new C1NumericEdit[] { numICHours, numICRate, numICParts, numFCHours, numFCRate, numFCParts })
                if (Convert.ToDecimal(input.Value) < 0) input.Value = 0m;

            RecalcLine(numICHours, numICRate, numICParts, ICVehTotal, ICTotal);
            RecalcLine(numFCHours, numFCRate, numFCParts, FCVehTotal, FCTotal);

            // Every recalculation writes straight back to cooData, so the Summary reads what the
            // screen shows.
            SaveToData();
        }

        private void UpdateCalc(object sender, EventArgs e)
        {
            Recalc();
        }

        /// <summary>
        /// The tab's active state is written straight into the record, apart from the save cycle.
        /// </summary>
        private void Base_ChangeActive(object sender, ActiveChangedArgs e)
        {
            // Ignores active changes raised before data is loaded.
            if (cooData == null) return;

            cooData.Active = e.IsActive;
        }

        private void COOMaintenance_Resize(object sender, EventArgs e)
        {
            Note.NoteResize();
        }

        /// <summary>
        /// Reads the tab control's flag rather than cooData.Active.
        /// </summary>
        public bool Active
        {
            get { return Base.flgActive; }
        }
    }
}
