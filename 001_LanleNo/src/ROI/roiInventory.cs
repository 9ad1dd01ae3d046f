/*
 * A tab control that edits two battery setups, standard and fast charge, works out the yearly
 * battery cost of each, and shows the difference as annual savings. LoadFromData copies
 * roi.Inventory into the controls with LoadingControl set, then recalculates once. After that,
 * every edit to an input field, and every cleared override on Total, runs UpdateCalcs. UpdateCalcs
 * refreshes both annualized fields and the total, then writes everything back through SaveToData.
 * Leaving the control also saves.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using XMLData.XMLROI;

namespace LanleNo.ROI
{
    /// <summary>
    /// Battery inventory savings: the yearly cost of the standard batteries against the fewer,
    /// shorter-lived batteries of fast charging.
    /// </summary>
    public class roiInventory : roiTabControl
    {
        /// <summary>
        /// Stays null until LoadFromData finds an ROI, and UpdateCalcs, SaveToData and
        /// Base_ChangeActive do nothing while it is null.
        /// </summary>
        private roiInventoryData roiData = null;

        /// <summary>
        /// If UpdateCalcs ran partway through a load, SaveToData would write controls that are not
        /// yet loaded back over the stored figures.
        /// </summary>
        private bool LoadingControl = false;

        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.TextBox txtVehicles;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label label8;
        /// <summary>
        /// Batteries per vehicle are fractional, stepping by 0.5 and saved as decimal, while the
        /// life and cost fields are typed int and saved with Convert.ToInt32.
        /// </summary>
        private C1.Win.C1Input.C1NumericEdit numStandardBatteries;
        private C1.Win.C1Input.C1NumericEdit numStandardLife;
        private C1.Win.C1Input.C1NumericEdit numStandardCost;
        /// <summary>
        /// Read-only outputs that only UpdateCalcs writes, but SaveToData still persists them.
        /// </summary>
        private C1.Win.C1Input.C1NumericEdit StandardAnnualized;
        private System.Windows.Forms.Label label9;
        private C1.Win.C1Input.C1NumericEdit numMaxBatteries;
        private C1.Win.C1Input.C1NumericEdit numMaxLife;
        private C1.Win.C1Input.C1NumericEdit numMaxCost;
        private C1.Win.C1Input.C1NumericEdit MaxAnnualized;
        private System.Windows.Forms.Label label10;
        /// <summary>
        /// Its ClearOverride event is wired to UpdateCalc, so clearing an override recomputes the
        /// total at once.
        /// </summary>
        private LanleNo.BaseControls.TotalBase Total;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public roiInventory()
        {
            // Stays true until LoadFromData runs, so designer-time ValueChanged events cannot
            // reach UpdateCalcs before data exists.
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
            this.Base = new LanleNo.BaseControls.TabBase();
            this.Note = new LanleNo.BaseControls.NoteBase();
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.txtVehicles = new System.Windows.Forms.TextBox();
            this.label4 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.numStandardBatteries = new C1.Win.C1Input.C1NumericEdit();
            this.numStandardLife = new C1.Win.C1Input.C1NumericEdit();
            this.numStandardCost = new C1.Win.C1Input.C1NumericEdit();
            this.StandardAnnualized = new C1.Win.C1Input.C1NumericEdit();
            this.label9 = new System.Windows.Forms.Label();
            this.numMaxBatteries = new C1.Win.C1Input.C1NumericEdit();
            this.numMaxLife = new C1.Win.C1Input.C1NumericEdit();
            this.numMaxCost = new C1.Win.C1Input.C1NumericEdit();
            this.MaxAnnualized = new C1.Win.C1Input.C1NumericEdit();
            this.label10 = new System.Windows.Forms.Label();
            this.Total = new LanleNo.BaseControls.TotalBase();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardBatteries)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardLife)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardCost)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.StandardAnnualized)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numMaxBatteries)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numMaxLife)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numMaxCost)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.MaxAnnualized)).BeginInit();
            this.SuspendLayout();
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
            this.Note.Location = new System.Drawing.Point(0, 231);
            this.Note.Name = "Note";
            this.Note.Size = new System.Drawing.Size(904, 105);
            this.Note.TabIndex = 10;
            // 
            // label1
            // 
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.ForeColor = System.Drawing.Color.WhiteSmoke;
            this.label1.Location = new System.Drawing.Point(8, 48);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(200, 23);
            this.label1.TabIndex = 102;
            this.label1.Text = "Battery Inventory";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label2.Location = new System.Drawing.Point(72, 72);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(64, 56);
            this.label2.TabIndex = 103;
            this.label2.Text = "Vehicles";
            this.label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // txtVehicles
            // 
            this.txtVehicles.BackColor = System.Drawing.Color.PowderBlue;
            this.txtVehicles.Enabled = false;
            this.txtVehicles.Location = new System.Drawing.Point(72, 136);
            this.txtVehicles.Name = "txtVehicles";
            this.txtVehicles.ReadOnly = true;
            this.txtVehicles.Size = new System.Drawing.Size(56, 20);
            this.txtVehicles.TabIndex = 103;
            this.txtVehicles.Text = "";
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label4.Location = new System.Drawing.Point(232, 72);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(80, 56);
            this.label4.TabIndex = 105;
            this.label4.Text = "Batteries per Vehicle";
            this.label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label5.Location = new System.Drawing.Point(320, 72);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(80, 56);
            this.label5.TabIndex = 106;
            this.label5.Text = "Battery Life (Years)";
            this.label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label6.Location = new System.Drawing.Point(416, 72);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(96, 56);
            this.label6.TabIndex = 107;
            this.label6.Text = "Battery Cost";
            this.label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label7
            // 
            this.label7.BackColor = System.Drawing.Color.Transparent;
            this.label7.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label7.Location = new System.Drawing.Point(528, 72);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(96, 56);
            this.label7.TabIndex = 108;
            this.label7.Text = "Annualized Cost";
            this.label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label8
            // 
            this.label8.BackColor = System.Drawing.Color.Transparent;
            this.label8.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label8.Location = new System.Drawing.Point(136, 136);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(88, 24);
            this.label8.TabIndex = 109;
            this.label8.Text = "Standard";
            this.label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // numStandardBatteries
            // 
            this.numStandardBatteries.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numStandardBatteries.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numStandardBatteries.Increment = new decimal(new int[] {
            5,
            0,
            0,
            65536});
            this.numStandardBatteries.Location = new System.Drawing.Point(232, 136);
            this.numStandardBatteries.Name = "numStandardBatteries";
            this.numStandardBatteries.Size = new System.Drawing.Size(64, 22);
            this.numStandardBatteries.TabIndex = 1;
            this.numStandardBatteries.Tag = null;
            this.numStandardBatteries.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numStandardBatteries.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numStandardBatteries.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numStandardLife
            // 
            this.numStandardLife.DataType = typeof(int);
            this.numStandardLife.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numStandardLife.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numStandardLife.Location = new System.Drawing.Point(320, 136);
            this.numStandardLife.Name = "numStandardLife";
            this.numStandardLife.Size = new System.Drawing.Size(56, 22);
            this.numStandardLife.TabIndex = 2;
            this.numStandardLife.Tag = null;
            this.numStandardLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numStandardLife.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numStandardLife.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numStandardCost
            // 
            this.numStandardCost.DataType = typeof(int);
            this.numStandardCost.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numStandardCost.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numStandardCost.Location = new System.Drawing.Point(416, 136);
            this.numStandardCost.Name = "numStandardCost";
            this.numStandardCost.Size = new System.Drawing.Size(88, 22);
            this.numStandardCost.TabIndex = 3;
            this.numStandardCost.Tag = null;
            this.numStandardCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numStandardCost.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numStandardCost.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // StandardAnnualized
            // 
            this.StandardAnnualized.BackColor = System.Drawing.Color.WhiteSmoke;
            this.StandardAnnualized.Enabled = false;
            this.StandardAnnualized.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.StandardAnnualized.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.StandardAnnualized.Location = new System.Drawing.Point(528, 136);
            this.StandardAnnualized.Name = "StandardAnnualized";
            this.StandardAnnualized.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.StandardAnnualized.ReadOnly = true;
            this.StandardAnnualized.Size = new System.Drawing.Size(96, 22);
            this.StandardAnnualized.TabIndex = 4;
            this.StandardAnnualized.Tag = null;
            this.StandardAnnualized.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.StandardAnnualized.Value = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.StandardAnnualized.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // label9
            // 
            this.label9.BackColor = System.Drawing.Color.Transparent;
            this.label9.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label9.Location = new System.Drawing.Point(136, 168);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(88, 24);
            this.label9.TabIndex = 110;
            this.label9.Text = "Fast Charge";
            this.label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // numMaxBatteries
            // 
            this.numMaxBatteries.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numMaxBatteries.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numMaxBatteries.Increment = new decimal(new int[] {
            5,
            0,
            0,
            65536});
            this.numMaxBatteries.Location = new System.Drawing.Point(232, 168);
            this.numMaxBatteries.Name = "numMaxBatteries";
            this.numMaxBatteries.Size = new System.Drawing.Size(64, 22);
            this.numMaxBatteries.TabIndex = 5;
            this.numMaxBatteries.Tag = null;
            this.numMaxBatteries.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numMaxBatteries.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numMaxBatteries.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numMaxLife
            // 
            this.numMaxLife.DataType = typeof(int);
            this.numMaxLife.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numMaxLife.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numMaxLife.Location = new System.Drawing.Point(320, 168);
            this.numMaxLife.Name = "numMaxLife";
            this.numMaxLife.Size = new System.Drawing.Size(56, 22);
            this.numMaxLife.TabIndex = 6;
            this.numMaxLife.Tag = null;
            this.numMaxLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numMaxLife.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numMaxLife.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numMaxCost
            // 
            this.numMaxCost.DataType = typeof(int);
            this.numMaxCost.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numMaxCost.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numMaxCost.Location = new System.Drawing.Point(416, 168);
            this.numMaxCost.Name = "numMaxCost";
            this.numMaxCost.Size = new System.Drawing.Size(88, 22);
            this.numMaxCost.TabIndex = 7;
            this.numMaxCost.Tag = null;
            this.numMaxCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numMaxCost.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numMaxCost.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // MaxAnnualized
            // 
            this.MaxAnnualized.BackColor = System.Drawing.Color.WhiteSmoke;
            this.MaxAnnualized.Enabled = false;
            this.MaxAnnualized.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.MaxAnnualized.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.MaxAnnualized.Location = new System.Drawing.Point(528, 168);
            this.MaxAnnualized.Name = "MaxAnnualized";
            this.MaxAnnualized.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.MaxAnnualized.ReadOnly = true;
            this.MaxAnnualized.Size = new System.Drawing.Size(96, 22);
            this.MaxAnnualized.TabIndex = 8;
            this.MaxAnnualized.Tag = null;
            this.MaxAnnualized.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.MaxAnnualized.Value = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.MaxAnnualized.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // label10
            // 
            this.label10.BackColor = System.Drawing.Color.Transparent;
            this.label10.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label10.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label10.Location = new System.Drawing.Point(704, 112);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(136, 24);
            this.label10.TabIndex = 111;
            this.label10.Text = "ANNUAL SAVINGS";
            // 
            // Total
            // 
            this.Total.DirectEntry = false;
            this.Total.Location = new System.Drawing.Point(704, 136);
            this.Total.Name = "Total";
            this.Total.Overridden = false;
            this.Total.Size = new System.Drawing.Size(120, 24);
            this.Total.TabIndex = 9;
            this.Total.Total = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.Total.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // roiInventory
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.txtVehicles);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.numStandardBatteries);
            this.Controls.Add(this.numStandardLife);
            this.Controls.Add(this.numStandardCost);
            this.Controls.Add(this.StandardAnnualized);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.numMaxBatteries);
            this.Controls.Add(this.numMaxLife);
            this.Controls.Add(this.numMaxCost);
            this.Controls.Add(this.MaxAnnualized);
            this.Controls.Add(this.label10);
            this.Controls.Add(this.Total);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "roiInventory";
            this.Size = new System.Drawing.Size(904, 336);
            this.Resize += new System.EventHandler(this.roiInventory_Resize);
            this.Leave += new System.EventHandler(this.roiInventory_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numStandardBatteries)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardLife)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardCost)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.StandardAnnualized)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numMaxBatteries)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numMaxLife)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numMaxCost)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.MaxAnnualized)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        public override void LoadFromData()
        {
            // On a null ROI nothing is loaded, and any earlier roiData stays in place.
            XMLData.RentaLiaROI roi = GetROI();
            if (roi == null) return;
            roiData = roi.Inventory;

            LoadingControl = true;

            // The vehicle count is display-only here, and Annualized multiplies by NumVehicles
            // again.
            txtVehicles.Text = NumVehicles().ToString();
            numStandardBatteries.Value = roiData.StandardBatteriesPerVehicle;
            numStandardLife.Value = roiData.StandardBatteryLife;
            numStandardCost.Value = roiData.StandardBatteryCost;
            StandardAnnualized.Value = roiData.StandardAnnualizedCost;
            numMaxBatteries.Value = roiData.MaxBatteriesPerVehicle;
            numMaxLife.Value = roiData.MaxBatteryLife;
            numMaxCost.Value = roiData.MaxBatteryCost;
            MaxAnnualized.Value = roiData.MaxAnnualizedCost;
            Total.DirectEntry = false;
            // The typed total is restored only when it was saved as overridden; otherwise the
            // final UpdateCalcs sets the total.
            if (roiData.TotalOverride)
            {
                Total.TotalOverride = roiData.TotalSavings;
            }

            // Cleared before the last UpdateCalcs, or that call would return without computing.
            LoadingControl = false;

            Note.LoadFromData(roiData.Detail);

            Base.InitialState(roiData.Active);

            // Recomputes and saves right away, so stored annualized costs follow the current
            // vehicle count.
            UpdateCalcs();
        }

        public override void SaveToData()
        {
            if (roiData == null) return;

            roiData.StandardBatteriesPerVehicle = Convert.ToDecimal(numStandardBatteries.Value);
            roiData.StandardBatteryLife = Convert.ToInt32(numStandardLife.Value);
            roiData.StandardBatteryCost = Convert.ToInt32(numStandardCost.Value);
            roiData.StandardAnnualizedCost = Convert.ToDecimal(StandardAnnualized.Value);
            roiData.MaxBatteriesPerVehicle = Convert.ToDecimal(numMaxBatteries.Value);
            roiData.MaxBatteryLife = Convert.ToInt32(numMaxLife.Value);
            roiData.MaxBatteryCost = Convert.ToInt32(numMaxCost.Value);
            roiData.MaxAnnualizedCost = Convert.ToDecimal(MaxAnnualized.Value);
            // The override flag is saved with the total so LoadFromData can restore a typed
            // figure.
            roiData.TotalSavings = Total.Total;
            roiData.TotalOverride = Total.Overridden;

            Note.SaveToData();
        }

        /// <summary>
        /// Savings = the standard batteries' annualized cost less the fast charge batteries'; an
        /// overridden total keeps the typed figure.
        /// </summary>
        public void UpdateCalcs()
        {
            if (LoadingControl) return;
            if (roiData == null) return;

            // The annualized fields are set first because the total is taken from their displayed
            // values.
            StandardAnnualized.Value = Annualized(Input(numStandardBatteries), Input(numStandardLife), Input(numStandardCost));
            MaxAnnualized.Value = Annualized(Input(numMaxBatteries), Input(numMaxLife), Input(numMaxCost));
            // Can go negative: standard 7500 against fast charge 15000 gives -7500.
            Total.Total = Convert.ToDecimal(StandardAnnualized.Value) - Convert.ToDecimal(MaxAnnualized.Value);

            // Every recalculation saves, so edits reach roiData without waiting for Leave.
            SaveToData();
        }

        /// <summary>
        /// Yearly cost of the fleet's batteries: batteries per vehicle x cost / life in years x
        /// vehicles; 0 for a life of 0.
        /// </summary>
        private decimal Annualized(decimal batteries, decimal life, decimal cost)
        {
            // Guards the decimal division, which would throw on a life of 0.
            if (life == 0) return 0;
            // Example: 1.5 batteries x 2000 / 4 years x 10 vehicles = 7500 a year.
            return batteries * cost / life * NumVehicles();
        }

        private void UpdateCalc(object sender, EventArgs e)
        {
            UpdateCalcs();
        }

        private void Base_ChangeActive(object sender, LanleNo.BaseControls.ActiveChangedArgs e)
        {
            // Ignores active changes raised before data is loaded.
            if (roiData == null) return;

            // Written straight to roiData, outside SaveToData.
            roiData.Active = e.IsActive;
        }

        private void roiInventory_Leave(object sender, EventArgs e)
        {
            SaveToData();
        }

        private void roiInventory_Resize(object sender, EventArgs e)
        {
            Note.NoteResize();
        }
    }
}
