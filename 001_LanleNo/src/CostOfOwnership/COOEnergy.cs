/*
 * Edits the energy part of a cost of ownership and shows each vehicle's annual cost and the fleet
 * total. The data comes either from the current contact's COO or, when DefaultFinancial is set
 * false, from the vehicle passed to SetCustomCOO. LoadFromData fills the inputs with
 * LoadingControl raised so their change events do nothing, then runs Recalc. Recalc zeroes
 * negative inputs, shows only the chosen way's inputs, saves, and works out the totals from the
 * saved data before saving again. Entering or loading the tab reloads it, and leaving saves it.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using LanleNo.XML;
using C1.Win.C1Input;
using XMLData;
using XMLData.XMLCostOfOwnership;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Energy tab of the cost of ownership: the internal combustion vehicles' fuel, worked out per
    /// tank, per pound, from the annual cost (COOEnergyAnnual) or from the annual hours, and the
    /// fast charge vehicles' electricity.
    /// </summary>
    public class COOEnergy : UserControl
    {
        /// <summary>
        /// The section being edited; while it is null nothing is saved and active changes are
        /// ignored.
        /// </summary>
        private COOEnergyData cooData = null;
        private RentaLiaCOO coo = null;

        RentaLiaData contact;

        private bool LoadingControl = false;
        /// <summary>
        /// True reads the contact's COO through the main form; false reads the vehicle given to
        /// SetCustomCOO, which must have been called before LoadFromData.
        /// </summary>
        private bool defaultFinancial = true;
        private User_Classes.VehicleData vehicle = null;
        /// <summary>
        /// The fleet size that each per-vehicle figure is multiplied by for the totals.
        /// </summary>
        int NoOfVehicles = 0;

        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label lblTanks;
        private System.Windows.Forms.Label lblTankCost;
        private System.Windows.Forms.Label lblPounds;
        private System.Windows.Forms.Label lblPoundCost;
        private System.Windows.Forms.Label lblAnnualHours;
        private System.Windows.Forms.Label lblPricePerHour;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.ComboBox ICCalc;
        private C1.Win.C1Input.C1NumericEdit numTanks;
        private C1.Win.C1Input.C1NumericEdit numTankCost;
        private C1.Win.C1Input.C1NumericEdit numPounds;
        private C1.Win.C1Input.C1NumericEdit numPoundCost;
        private C1.Win.C1Input.C1NumericEdit numAnnualHours;
        private C1.Win.C1Input.C1NumericEdit numPricePerHour;
        private LanleNo.CostOfOwnership.COOEnergyAnnual EnergyAnnual;
        private C1.Win.C1Input.C1NumericEdit ICVehTotal;
        private LanleNo.BaseControls.TotalBase ICTotal;
        private C1.Win.C1Input.C1NumericEdit numFCHours;
        private C1.Win.C1Input.C1NumericEdit numFCAmps;
        private C1.Win.C1Input.C1NumericEdit numFCVoltage;
        private C1.Win.C1Input.C1NumericEdit numFCRate;
        private System.Windows.Forms.ComboBox Workdays;
        private C1.Win.C1Input.C1NumericEdit FCVehTotal;
        private LanleNo.BaseControls.TotalBase FCTotal;
        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public COOEnergy()
        {
            // Stays true until LoadFromData runs, so designer-time ValueChanged events cannot
            // trigger Recalc before data exists.
            LoadingControl = true;
            // This call is required by the Windows.Forms Designer.
            InitializeComponent();

            // Gives the annual panel this tab, so a change to its cost can call Recalc.
            EnergyAnnual.PForm = this;
            // The note is already hosted here, so it fills the space below the lowest control.
            // FCTotal and Workdays end at 208, so a 320 high tab gives the note 104.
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
            this.lblTanks = new System.Windows.Forms.Label();
            this.lblTankCost = new System.Windows.Forms.Label();
            this.lblPounds = new System.Windows.Forms.Label();
            this.lblPoundCost = new System.Windows.Forms.Label();
            this.lblAnnualHours = new System.Windows.Forms.Label();
            this.lblPricePerHour = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.label9 = new System.Windows.Forms.Label();
            this.label10 = new System.Windows.Forms.Label();
            this.label11 = new System.Windows.Forms.Label();
            this.ICCalc = new System.Windows.Forms.ComboBox();
            this.numTanks = new C1.Win.C1Input.C1NumericEdit();
            this.numTankCost = new C1.Win.C1Input.C1NumericEdit();
            this.numPounds = new C1.Win.C1Input.C1NumericEdit();
            this.numPoundCost = new C1.Win.C1Input.C1NumericEdit();
            this.numAnnualHours = new C1.Win.C1Input.C1NumericEdit();
            this.numPricePerHour = new C1.Win.C1Input.C1NumericEdit();
            this.EnergyAnnual = new LanleNo.CostOfOwnership.COOEnergyAnnual();
            this.ICVehTotal = new C1.Win.C1Input.C1NumericEdit();
            this.ICTotal = new LanleNo.BaseControls.TotalBase();
            this.numFCHours = new C1.Win.C1Input.C1NumericEdit();
            this.numFCAmps = new C1.Win.C1Input.C1NumericEdit();
            this.numFCVoltage = new C1.Win.C1Input.C1NumericEdit();
            this.numFCRate = new C1.Win.C1Input.C1NumericEdit();
            this.Workdays = new System.Windows.Forms.ComboBox();
            this.FCVehTotal = new C1.Win.C1Input.C1NumericEdit();
            this.FCTotal = new LanleNo.BaseControls.TotalBase();
            this.Base = new LanleNo.BaseControls.TabBase();
            this.Note = new LanleNo.BaseControls.NoteBase();
            ((System.ComponentModel.ISupportInitialize)(this.numTanks)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numTankCost)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numPounds)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numPoundCost)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numAnnualHours)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numPricePerHour)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCHours)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCAmps)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCVoltage)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCRate)).BeginInit();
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
            this.label1.Text = "Energy";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label2.Location = new System.Drawing.Point(64, 72);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(120, 32);
            this.label2.Text = "Fuel Cost Based On";
            this.label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label3.Location = new System.Drawing.Point(608, 80);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(96, 24);
            this.label3.Text = "Per Vehicle";
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label4.Location = new System.Drawing.Point(704, 80);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(120, 24);
            this.label4.Text = "ANNUAL COST";
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label5.Location = new System.Drawing.Point(16, 112);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(40, 24);
            this.label5.Text = "IC";
            this.label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label6.Location = new System.Drawing.Point(16, 184);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(40, 24);
            this.label6.Text = "FC";
            this.label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lblTanks
            // 
            this.lblTanks.BackColor = System.Drawing.Color.Transparent;
            this.lblTanks.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTanks.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.lblTanks.Location = new System.Drawing.Point(200, 72);
            this.lblTanks.Name = "lblTanks";
            this.lblTanks.Size = new System.Drawing.Size(80, 32);
            this.lblTanks.Text = "Tanks per Day";
            this.lblTanks.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // lblTankCost
            // 
            this.lblTankCost.BackColor = System.Drawing.Color.Transparent;
            this.lblTankCost.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTankCost.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.lblTankCost.Location = new System.Drawing.Point(288, 72);
            this.lblTankCost.Name = "lblTankCost";
            this.lblTankCost.Size = new System.Drawing.Size(80, 32);
            this.lblTankCost.Text = "Cost per Tank";
            this.lblTankCost.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // lblPounds
            // 
            this.lblPounds.BackColor = System.Drawing.Color.Transparent;
            this.lblPounds.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPounds.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.lblPounds.Location = new System.Drawing.Point(288, 72);
            this.lblPounds.Name = "lblPounds";
            this.lblPounds.Size = new System.Drawing.Size(80, 32);
            this.lblPounds.Text = "Pounds per Tank";
            this.lblPounds.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // lblPoundCost
            // 
            this.lblPoundCost.BackColor = System.Drawing.Color.Transparent;
            this.lblPoundCost.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPoundCost.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.lblPoundCost.Location = new System.Drawing.Point(376, 72);
            this.lblPoundCost.Name = "lblPoundCost";
            this.lblPoundCost.Size = new System.Drawing.Size(80, 32);
            this.lblPoundCost.Text = "Cost per Pound";
            this.lblPoundCost.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // lblAnnualHours
            // 
            this.lblAnnualHours.BackColor = System.Drawing.Color.Transparent;
            this.lblAnnualHours.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAnnualHours.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.lblAnnualHours.Location = new System.Drawing.Point(200, 72);
            this.lblAnnualHours.Name = "lblAnnualHours";
            this.lblAnnualHours.Size = new System.Drawing.Size(80, 32);
            this.lblAnnualHours.Text = "Hours per Year";
            this.lblAnnualHours.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // lblPricePerHour
            // 
            this.lblPricePerHour.BackColor = System.Drawing.Color.Transparent;
            this.lblPricePerHour.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPricePerHour.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.lblPricePerHour.Location = new System.Drawing.Point(288, 72);
            this.lblPricePerHour.Name = "lblPricePerHour";
            this.lblPricePerHour.Size = new System.Drawing.Size(80, 32);
            this.lblPricePerHour.Text = "Cost per Hour";
            this.lblPricePerHour.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label7
            // 
            this.label7.BackColor = System.Drawing.Color.Transparent;
            this.label7.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label7.Location = new System.Drawing.Point(64, 144);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(72, 32);
            this.label7.Text = "Hours per Day";
            this.label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label8
            // 
            this.label8.BackColor = System.Drawing.Color.Transparent;
            this.label8.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label8.Location = new System.Drawing.Point(144, 152);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(64, 24);
            this.label8.Text = "Amps";
            this.label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label9
            // 
            this.label9.BackColor = System.Drawing.Color.Transparent;
            this.label9.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label9.Location = new System.Drawing.Point(216, 152);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(64, 24);
            this.label9.Text = "Voltage";
            this.label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label10
            // 
            this.label10.BackColor = System.Drawing.Color.Transparent;
            this.label10.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label10.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label10.Location = new System.Drawing.Point(288, 152);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(72, 24);
            this.label10.Text = "$ per Kwh";
            this.label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label11
            // 
            this.label11.BackColor = System.Drawing.Color.Transparent;
            this.label11.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label11.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label11.Location = new System.Drawing.Point(368, 144);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(80, 32);
            this.label11.Text = "Workdays per Week";
            this.label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // ICCalc
            // 
            this.ICCalc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ICCalc.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.ICCalc.Items.AddRange(new object[] {
            "Per Tank",
            "Per Pound",
            "Annual Cost",
            "Annual Hours"});
            this.ICCalc.Location = new System.Drawing.Point(64, 112);
            this.ICCalc.Name = "ICCalc";
            this.ICCalc.Size = new System.Drawing.Size(120, 24);
            this.ICCalc.TabIndex = 1;
            this.ICCalc.SelectedIndexChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numTanks
            // 
            this.numTanks.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numTanks.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numTanks.Increment = 0.25m;
            this.numTanks.Location = new System.Drawing.Point(200, 112);
            this.numTanks.Name = "numTanks";
            this.numTanks.Size = new System.Drawing.Size(80, 22);
            this.numTanks.TabIndex = 3;
            this.numTanks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numTanks.Value = 0m;
            this.numTanks.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numTanks.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numTankCost
            // 
            this.numTankCost.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numTankCost.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numTankCost.Location = new System.Drawing.Point(288, 112);
            this.numTankCost.Name = "numTankCost";
            this.numTankCost.Size = new System.Drawing.Size(80, 22);
            this.numTankCost.TabIndex = 4;
            this.numTankCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numTankCost.Value = 0m;
            this.numTankCost.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numTankCost.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numPounds
            // 
            this.numPounds.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numPounds.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numPounds.Location = new System.Drawing.Point(288, 112);
            this.numPounds.Name = "numPounds";
            this.numPounds.Size = new System.Drawing.Size(80, 22);
            this.numPounds.TabIndex = 5;
            this.numPounds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numPounds.Value = 0m;
            this.numPounds.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numPounds.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numPoundCost
            // 
            this.numPoundCost.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numPoundCost.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numPoundCost.Location = new System.Drawing.Point(376, 112);
            this.numPoundCost.Name = "numPoundCost";
            this.numPoundCost.Size = new System.Drawing.Size(80, 22);
            this.numPoundCost.TabIndex = 6;
            this.numPoundCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numPoundCost.Value = 0m;
            this.numPoundCost.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numPoundCost.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numAnnualHours
            // 
            this.numAnnualHours.DataType = typeof(int);
            this.numAnnualHours.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numAnnualHours.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numAnnualHours.Increment = 100;
            this.numAnnualHours.Location = new System.Drawing.Point(200, 112);
            this.numAnnualHours.Name = "numAnnualHours";
            this.numAnnualHours.Size = new System.Drawing.Size(80, 22);
            this.numAnnualHours.TabIndex = 7;
            this.numAnnualHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numAnnualHours.Value = 0;
            this.numAnnualHours.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numAnnualHours.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numPricePerHour
            // 
            this.numPricePerHour.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numPricePerHour.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numPricePerHour.Location = new System.Drawing.Point(288, 112);
            this.numPricePerHour.Name = "numPricePerHour";
            this.numPricePerHour.Size = new System.Drawing.Size(80, 22);
            this.numPricePerHour.TabIndex = 8;
            this.numPricePerHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numPricePerHour.Value = 0m;
            this.numPricePerHour.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numPricePerHour.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // EnergyAnnual
            // 
            this.EnergyAnnual.BackColor = System.Drawing.Color.Gray;
            this.EnergyAnnual.Location = new System.Drawing.Point(200, 80);
            this.EnergyAnnual.Name = "EnergyAnnual";
            this.EnergyAnnual.Size = new System.Drawing.Size(392, 56);
            this.EnergyAnnual.TabIndex = 2;
            this.EnergyAnnual.Visible = false;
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
            this.ICTotal.TabIndex = 9;
            this.ICTotal.Total = 0M;
            this.ICTotal.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // numFCHours
            // 
            this.numFCHours.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCHours.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numFCHours.Location = new System.Drawing.Point(64, 184);
            this.numFCHours.Name = "numFCHours";
            this.numFCHours.Size = new System.Drawing.Size(72, 22);
            this.numFCHours.TabIndex = 10;
            this.numFCHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCHours.Value = 0m;
            this.numFCHours.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCHours.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCAmps
            // 
            this.numFCAmps.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCAmps.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numFCAmps.Location = new System.Drawing.Point(144, 184);
            this.numFCAmps.Name = "numFCAmps";
            this.numFCAmps.Size = new System.Drawing.Size(64, 22);
            this.numFCAmps.TabIndex = 11;
            this.numFCAmps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCAmps.Value = 0m;
            this.numFCAmps.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCAmps.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCVoltage
            // 
            this.numFCVoltage.DataType = typeof(int);
            this.numFCVoltage.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCVoltage.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numFCVoltage.Increment = 12;
            this.numFCVoltage.Location = new System.Drawing.Point(216, 184);
            this.numFCVoltage.Name = "numFCVoltage";
            this.numFCVoltage.Size = new System.Drawing.Size(64, 22);
            this.numFCVoltage.TabIndex = 12;
            this.numFCVoltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCVoltage.Value = 0;
            this.numFCVoltage.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCVoltage.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCRate
            // 
            this.numFCRate.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCRate.FormatType = C1.Win.C1Input.FormatTypeEnum.NumericFree;
            this.numFCRate.Increment = 0.005m;
            this.numFCRate.Location = new System.Drawing.Point(288, 184);
            this.numFCRate.Name = "numFCRate";
            this.numFCRate.Size = new System.Drawing.Size(72, 22);
            this.numFCRate.TabIndex = 13;
            this.numFCRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCRate.Value = 0m;
            this.numFCRate.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCRate.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // Workdays
            // 
            this.Workdays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.Workdays.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.Workdays.Items.AddRange(new object[] {
            "1 Day",
            "2 Days",
            "3 Days",
            "4 Days",
            "5 Days",
            "6 Days",
            "7 Days"});
            this.Workdays.Location = new System.Drawing.Point(368, 184);
            this.Workdays.Name = "Workdays";
            this.Workdays.Size = new System.Drawing.Size(72, 24);
            this.Workdays.TabIndex = 14;
            this.Workdays.SelectedIndexChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // FCVehTotal
            // 
            this.FCVehTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.FCVehTotal.Enabled = false;
            this.FCVehTotal.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.FCVehTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.FCVehTotal.Location = new System.Drawing.Point(608, 184);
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
            this.FCTotal.Location = new System.Drawing.Point(704, 184);
            this.FCTotal.Name = "FCTotal";
            this.FCTotal.Overridden = false;
            this.FCTotal.Size = new System.Drawing.Size(120, 24);
            this.FCTotal.TabIndex = 15;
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
            this.Note.Location = new System.Drawing.Point(0, 215);
            this.Note.Name = "Note";
            this.Note.Size = new System.Drawing.Size(904, 105);
            this.Note.TabIndex = 99;
            // 
            // COOEnergy
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.lblTanks);
            this.Controls.Add(this.lblTankCost);
            this.Controls.Add(this.lblPounds);
            this.Controls.Add(this.lblPoundCost);
            this.Controls.Add(this.lblAnnualHours);
            this.Controls.Add(this.lblPricePerHour);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.label10);
            this.Controls.Add(this.label11);
            this.Controls.Add(this.ICCalc);
            this.Controls.Add(this.numTanks);
            this.Controls.Add(this.numTankCost);
            this.Controls.Add(this.numPounds);
            this.Controls.Add(this.numPoundCost);
            this.Controls.Add(this.numAnnualHours);
            this.Controls.Add(this.numPricePerHour);
            this.Controls.Add(this.EnergyAnnual);
            this.Controls.Add(this.ICVehTotal);
            this.Controls.Add(this.ICTotal);
            this.Controls.Add(this.numFCHours);
            this.Controls.Add(this.numFCAmps);
            this.Controls.Add(this.numFCVoltage);
            this.Controls.Add(this.numFCRate);
            this.Controls.Add(this.Workdays);
            this.Controls.Add(this.FCVehTotal);
            this.Controls.Add(this.FCTotal);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "COOEnergy";
            this.Size = new System.Drawing.Size(904, 320);
            this.Resize += new System.EventHandler(this.COOEnergy_Resize);
            this.Load += new System.EventHandler(this.COOEnergy_Load);
            this.Enter += new System.EventHandler(this.COOEnergy_Enter);
            this.Leave += new System.EventHandler(this.COOEnergy_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numTanks)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numTankCost)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numPounds)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numPoundCost)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numAnnualHours)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numPricePerHour)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCHours)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCAmps)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCVoltage)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCRate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.FCVehTotal)).EndInit();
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

        public void SetCustomCOO(User_Classes.VehicleData Vehicle)
        {
            this.vehicle = Vehicle;
        }

        private bool GetData()
        {
            MainForm MainForm = MainForm.getMainForm();

            contact = MainForm.contact;

            // Cleared first, so a missing contact leaves the tab with no data rather than an
            // earlier contact's.
            cooData = null;

            if (contact == null) return false;

            coo = contact.coo;
            cooData = coo.Energy;

            return true;
        }

        public void LoadFromData()
        {
            if (defaultFinancial)
            {
                // Once a section is held it is kept; only the vehicle count is read again from the
                // contact.
                if (cooData == null) if (!GetData()) return;
                NoOfVehicles = contact.NumVehicles;
            }
            else
            {
                coo = vehicle.customCOO;
                cooData = coo.Energy;
                NoOfVehicles = vehicle.NumFleet;
            }

            // Stops the value assignments below from each running Recalc on half-loaded inputs.
            LoadingControl = true;

            // The ways are listed in the order of COOEnergyData.ICEnergyCalc.
            ICCalc.SelectedIndex = (int)cooData.ICCalc;
            numTanks.Value = cooData.TanksUsed;
            numTankCost.Value = cooData.TankCost;
            numPounds.Value = cooData.PoundsPerTank;
            numPoundCost.Value = cooData.PoundCost;
            numAnnualHours.Value = cooData.AnnualHours;
            numPricePerHour.Value = cooData.PricePerHour;
            EnergyAnnual.LoadFromData(coo);
            numFCHours.Value = cooData.FCHours;
            numFCAmps.Value = cooData.FCAmps;
            numFCVoltage.Value = cooData.FCVoltage;
            numFCRate.Value = cooData.FCRate;
            // The items run from "1 Day" to "7 Days".
            Workdays.SelectedIndex = cooData.Workdays - 1;

            // Only a total the user overrode is restored here; any other total is worked out by
            // the Recalc at the end.
            if (cooData.ICOverride)
            {
                ICTotal.TotalOverride = cooData.ICTotalCost;
            }
            if (cooData.FCOverride)
            {
                FCTotal.TotalOverride = cooData.FCTotalCost;
            }

            LoadingControl = false;

            Note.LoadFromData(cooData.Detail);

            // The check box raises ChangeActive, which writes the same value back to
            // cooData.Active.
            Base.InitialState(cooData.Active);

            Recalc();
        }

        public void SaveToData()
        {
            // Nothing is saved until data has been loaded.
            if (cooData == null) return;

            cooData.ICCalc = (COOEnergyData.ICEnergyCalc)ICCalc.SelectedIndex;
            // The annual panel saves the annual cost and names its own way, so it saves only
            // while that way is chosen.
            if (cooData.ICCalc == COOEnergyData.ICEnergyCalc.perAnnual) EnergyAnnual.SaveToData(coo);
            cooData.TanksUsed = Convert.ToDecimal(numTanks.Value);
            cooData.TankCost = Convert.ToDecimal(numTankCost.Value);
            cooData.PoundsPerTank = Convert.ToDecimal(numPounds.Value);
            cooData.PoundCost = Convert.ToDecimal(numPoundCost.Value);
            cooData.AnnualHours = Convert.ToInt32(numAnnualHours.Value);
            cooData.PricePerHour = Convert.ToDecimal(numPricePerHour.Value);
            cooData.FCHours = Convert.ToDecimal(numFCHours.Value);
            cooData.FCAmps = Convert.ToDecimal(numFCAmps.Value);
            cooData.FCVoltage = Convert.ToInt32(numFCVoltage.Value);
            cooData.FCRate = Convert.ToDecimal(numFCRate.Value);
            // Index 4 ("5 Days") saves 5; with nothing selected the index is -1 and 0 is saved.
            cooData.Workdays = Workdays.SelectedIndex + 1;
            // The total and its override flag are saved together, so a hand-entered total survives
            // a reload.
            cooData.ICTotalCost = ICTotal.Total;
            cooData.ICOverride = ICTotal.Overridden;
            cooData.FCTotalCost = FCTotal.Total;
            cooData.FCOverride = FCTotal.Overridden;

            Note.SaveToData();
        }

        private void COOEnergy_Enter(object sender, EventArgs e)
        {
            // Each time the tab gains focus it is refilled from the data, picking up changes made
            // elsewhere, such as the vehicle count.
            LoadFromData();
            Recalc();
        }

        private void COOEnergy_Leave(object sender, EventArgs e)
        {
            // Writes edits back when focus moves to another tab.
            SaveToData();
        }

        private void COOEnergy_Load(object sender, EventArgs e)
        {
            LoadFromData();
            Recalc();
        }

        /// <summary>
        /// Also called by the annual panel when its cost changes.
        /// </summary>
        public void Recalc()
        {
            // Skips the events raised while inputs are being filled.
            if (LoadingControl) return;

            if (cooData == null) return;

            // A negative entry is reset to 0; that change comes back here and finishes first.
            foreach (C1NumericEdit input in new C1NumericEdit[] { numTanks, numTankCost, numPounds, numPoundCost, numAnnualHours,
                numPricePerHour, numFCHours, numFCAmps, numFCVoltage, numFCRate })
                if (Convert.ToDecimal(input.Value) < 0) input.Value = 0;

            // Only the inputs of the chosen way are shown.
            COOEnergyData.ICEnergyCalc way = (COOEnergyData.ICEnergyCalc)ICCalc.SelectedIndex;
            // Several labels and inputs share a position (tank cost and pounds both sit at 288),
            // so only the chosen way's set may be visible at once.
            bool perTank = way == COOEnergyData.ICEnergyCalc.perTank, perPound = way == COOEnergyData.ICEnergyCalc.perPound;
            bool perHour = way == COOEnergyData.ICEnergyCalc.perAnnualHours;
            lblTanks.Visible = numTanks.Visible = perTank || perPound;
            lblTankCost.Visible = numTankCost.Visible = perTank;
            lblPounds.Visible = numPounds.Visible = lblPoundCost.Visible = numPoundCost.Visible = perPound;
            lblAnnualHours.Visible = numAnnualHours.Visible = lblPricePerHour.Visible = numPricePerHour.Visible = perHour;
            EnergyAnnual.Visible = way == COOEnergyData.ICEnergyCalc.perAnnual;

            // The internal combustion cost is worked out from the saved inputs, the way the
            // Summary and the report do.
            SaveToData();
            // For example, 1,200 a vehicle with 10 vehicles gives an IC total of 12,000.
            ICVehTotal.Value = COOEnergySummary.ICCalc(cooData).VCalc();
            ICTotal.Total = Convert.ToDecimal(ICVehTotal.Value) * NoOfVehicles;
            // Voltage is halved by integer division, so 37 acts like 36. With 100 amps and 36
            // volts, kw = 100 × 18 × 2.4 / 0.9 / 1000 = 4.8. At 0.10 a kWh, 8 hours a day and 5
            // days a week, that gives 4.8 × 0.10 × 52 × 5 × 8 = 998.40 a vehicle.
            FCVehTotal.Value = COOCalc.COOEnergyFC(Convert.ToDecimal(numFCAmps.Value), Convert.ToInt32(numFCVoltage.Value),
                Convert.ToDecimal(numFCHours.Value), Workdays.SelectedIndex + 1, Convert.ToDecimal(numFCRate.Value));
            FCTotal.Total = Convert.ToDecimal(FCVehTotal.Value) * NoOfVehicles;

            // Stores the totals just worked out.
            SaveToData();
        }

        /// <summary>
        /// One handler for every input, both combo boxes and the totals' ClearOverride event.
        /// </summary>
        private void UpdateCalc(object sender, EventArgs e)
        {
            Recalc();
        }

        private void Base_ChangeActive(object sender, BaseControls.ActiveChangedArgs e)
        {
            // Ignores active changes raised before data is loaded.
            if (cooData == null) return;

            cooData.Active = e.IsActive;
        }

        /// <summary>
        /// Only the note's text box is refitted; the docked note keeps its height and takes the new
        /// width.
        /// </summary>
        private void COOEnergy_Resize(object sender, EventArgs e)
        {
            Note.NoteResize();
        }

        public bool Active
        {
            // Read from the check box, not from the saved data.
            get { return Base.flgActive; }
        }
    }
}
