/*
 * Edits the yearly ownership cost of internal combustion and fast charge fleets and shows each as
 * a per-vehicle figure and a fleet total. DefaultFinancial picks the record: the main form's
 * current contact, or the vehicle given to SetCustomCOO. LoadFromData fills the inputs, then any
 * input change or cleared override runs Recalc, which recomputes both rows and writes everything
 * back through SaveToData. LoadingControl holds Recalc off while controls are being filled.
 * Entering or loading the control reloads it, and leaving it saves.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using LanleNo.XML;
using XMLData.XMLCostOfOwnership;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Ownership tab of the cost of ownership: what the vehicles, the fast charge batteries and
    /// the chargers cost a year over their lives.
    /// </summary>
    public class COOOwnership : UserControl
    {
        /// <summary>
        /// The record being edited; it stays null until a load succeeds, and Recalc, SaveToData and
        /// Base_ChangeActive do nothing while it is null.
        /// </summary>
        private COOOwnershipData cooData = null;

        RentaLiaData contact;

        private bool LoadingControl = false;
        private bool defaultFinancial = true;
        private User_Classes.VehicleData vehicle = null;
        /// <summary>
        /// Fleet size from the chosen source; it fills both vehicle count boxes and multiplies each
        /// per-vehicle figure into its annual total.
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
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.Label label12;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.TextBox ICVehicles;
        private C1.Win.C1Input.C1NumericEdit numICVPrice;
        private C1.Win.C1Input.C1NumericEdit numICVLife;
        private C1.Win.C1Input.C1NumericEdit ICVehTotal;
        private LanleNo.BaseControls.TotalBase ICTotal;
        private System.Windows.Forms.TextBox FCVehicles;
        private C1.Win.C1Input.C1NumericEdit numFCVPrice;
        private C1.Win.C1Input.C1NumericEdit numFCVLife;
        private C1.Win.C1Input.C1NumericEdit numFCBPrice;
        private C1.Win.C1Input.C1NumericEdit numFCBLife;
        private C1.Win.C1Input.C1NumericEdit numFCChargers;
        private C1.Win.C1Input.C1NumericEdit numFCCPrice;
        private C1.Win.C1Input.C1NumericEdit numFCCLife;
        private C1.Win.C1Input.C1NumericEdit FCVehTotal;
        private LanleNo.BaseControls.TotalBase FCTotal;
        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public COOOwnership()
        {
            // Stays true until LoadFromData runs, so designer-time ValueChanged events cannot
            // trigger Recalc before data exists.
            LoadingControl = true;
            // This call is required by the Windows.Forms Designer.
            InitializeComponent();

            // Runs after InitializeComponent, because Note only exists once the designer code has
            // created it.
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
            this.label10 = new System.Windows.Forms.Label();
            this.label11 = new System.Windows.Forms.Label();
            this.label12 = new System.Windows.Forms.Label();
            this.label13 = new System.Windows.Forms.Label();
            this.ICVehicles = new System.Windows.Forms.TextBox();
            this.numICVPrice = new C1.Win.C1Input.C1NumericEdit();
            this.numICVLife = new C1.Win.C1Input.C1NumericEdit();
            this.ICVehTotal = new C1.Win.C1Input.C1NumericEdit();
            this.ICTotal = new LanleNo.BaseControls.TotalBase();
            this.FCVehicles = new System.Windows.Forms.TextBox();
            this.numFCVPrice = new C1.Win.C1Input.C1NumericEdit();
            this.numFCVLife = new C1.Win.C1Input.C1NumericEdit();
            this.numFCBPrice = new C1.Win.C1Input.C1NumericEdit();
            this.numFCBLife = new C1.Win.C1Input.C1NumericEdit();
            this.numFCChargers = new C1.Win.C1Input.C1NumericEdit();
            this.numFCCPrice = new C1.Win.C1Input.C1NumericEdit();
            this.numFCCLife = new C1.Win.C1Input.C1NumericEdit();
            this.FCVehTotal = new C1.Win.C1Input.C1NumericEdit();
            this.FCTotal = new LanleNo.BaseControls.TotalBase();
            this.Base = new LanleNo.BaseControls.TabBase();
            this.Note = new LanleNo.BaseControls.NoteBase();
            ((System.ComponentModel.ISupportInitialize)(this.numICVPrice)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numICVLife)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCVPrice)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCVLife)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCBPrice)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCBLife)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCChargers)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCCPrice)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCCLife)).BeginInit();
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
            this.label1.Text = "Ownership";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label2.Location = new System.Drawing.Point(64, 56);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(56, 48);
            this.label2.Text = "Vehicles";
            this.label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label3.Location = new System.Drawing.Point(120, 56);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(80, 48);
            this.label3.Text = "Vehicle Price";
            this.label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label4.Location = new System.Drawing.Point(208, 56);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(56, 48);
            this.label4.Text = "Vehicle Life (Years)";
            this.label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label5.Location = new System.Drawing.Point(272, 56);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(80, 48);
            this.label5.Text = "Battery Price";
            this.label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label6.Location = new System.Drawing.Point(360, 56);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(56, 48);
            this.label6.Text = "Battery Life (Years)";
            this.label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label7
            // 
            this.label7.BackColor = System.Drawing.Color.Transparent;
            this.label7.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label7.Location = new System.Drawing.Point(424, 56);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(56, 48);
            this.label7.Text = "Chargers";
            this.label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label8
            // 
            this.label8.BackColor = System.Drawing.Color.Transparent;
            this.label8.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label8.Location = new System.Drawing.Point(488, 56);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(80, 48);
            this.label8.Text = "Charger Price";
            this.label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label9
            // 
            this.label9.BackColor = System.Drawing.Color.Transparent;
            this.label9.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label9.Location = new System.Drawing.Point(576, 56);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(56, 48);
            this.label9.Text = "Charger Life (Years)";
            this.label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label10
            // 
            this.label10.BackColor = System.Drawing.Color.Transparent;
            this.label10.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label10.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label10.Location = new System.Drawing.Point(640, 80);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(96, 24);
            this.label10.Text = "Per Vehicle";
            // 
            // label11
            // 
            this.label11.BackColor = System.Drawing.Color.Transparent;
            this.label11.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label11.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label11.Location = new System.Drawing.Point(736, 80);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(120, 24);
            this.label11.Text = "ANNUAL COST";
            // 
            // label12
            // 
            this.label12.BackColor = System.Drawing.Color.Transparent;
            this.label12.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label12.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label12.Location = new System.Drawing.Point(16, 112);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(40, 24);
            this.label12.Text = "IC";
            this.label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // label13
            // 
            this.label13.BackColor = System.Drawing.Color.Transparent;
            this.label13.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label13.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label13.Location = new System.Drawing.Point(16, 144);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(40, 24);
            this.label13.Text = "FC";
            this.label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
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
            // numICVPrice
            // 
            this.numICVPrice.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numICVPrice.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numICVPrice.Increment = 1000;
            this.numICVPrice.Location = new System.Drawing.Point(120, 112);
            this.numICVPrice.Name = "numICVPrice";
            this.numICVPrice.Size = new System.Drawing.Size(80, 22);
            this.numICVPrice.TabIndex = 1;
            this.numICVPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numICVPrice.Value = 0m;
            this.numICVPrice.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numICVPrice.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numICVLife
            // 
            this.numICVLife.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numICVLife.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numICVLife.Location = new System.Drawing.Point(208, 112);
            this.numICVLife.Name = "numICVLife";
            this.numICVLife.Size = new System.Drawing.Size(56, 22);
            this.numICVLife.TabIndex = 2;
            this.numICVLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numICVLife.Value = 0m;
            this.numICVLife.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numICVLife.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // ICVehTotal
            // 
            this.ICVehTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.ICVehTotal.Enabled = false;
            this.ICVehTotal.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.ICVehTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.ICVehTotal.Location = new System.Drawing.Point(640, 112);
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
            this.ICTotal.Location = new System.Drawing.Point(736, 112);
            this.ICTotal.Name = "ICTotal";
            this.ICTotal.Overridden = false;
            this.ICTotal.Size = new System.Drawing.Size(120, 24);
            this.ICTotal.TabIndex = 3;
            this.ICTotal.Total = 0M;
            this.ICTotal.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // FCVehicles
            // 
            this.FCVehicles.BackColor = System.Drawing.Color.PowderBlue;
            this.FCVehicles.Enabled = false;
            this.FCVehicles.Location = new System.Drawing.Point(64, 144);
            this.FCVehicles.Name = "FCVehicles";
            this.FCVehicles.ReadOnly = true;
            this.FCVehicles.Size = new System.Drawing.Size(48, 20);
            this.FCVehicles.TabIndex = 22;
            this.FCVehicles.Text = "";
            // 
            // numFCVPrice
            // 
            this.numFCVPrice.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCVPrice.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numFCVPrice.Increment = 1000;
            this.numFCVPrice.Location = new System.Drawing.Point(120, 144);
            this.numFCVPrice.Name = "numFCVPrice";
            this.numFCVPrice.Size = new System.Drawing.Size(80, 22);
            this.numFCVPrice.TabIndex = 4;
            this.numFCVPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCVPrice.Value = 0m;
            this.numFCVPrice.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCVPrice.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCVLife
            // 
            this.numFCVLife.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCVLife.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numFCVLife.Location = new System.Drawing.Point(208, 144);
            this.numFCVLife.Name = "numFCVLife";
            this.numFCVLife.Size = new System.Drawing.Size(56, 22);
            this.numFCVLife.TabIndex = 5;
            this.numFCVLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCVLife.Value = 0m;
            this.numFCVLife.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCVLife.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCBPrice
            // 
            this.numFCBPrice.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCBPrice.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numFCBPrice.Increment = 1000;
            this.numFCBPrice.Location = new System.Drawing.Point(272, 144);
            this.numFCBPrice.Name = "numFCBPrice";
            this.numFCBPrice.Size = new System.Drawing.Size(80, 22);
            this.numFCBPrice.TabIndex = 6;
            this.numFCBPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCBPrice.Value = 0m;
            this.numFCBPrice.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCBPrice.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCBLife
            // 
            this.numFCBLife.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCBLife.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numFCBLife.Location = new System.Drawing.Point(360, 144);
            this.numFCBLife.Name = "numFCBLife";
            this.numFCBLife.Size = new System.Drawing.Size(56, 22);
            this.numFCBLife.TabIndex = 7;
            this.numFCBLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCBLife.Value = 0m;
            this.numFCBLife.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCBLife.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCChargers
            // 
            this.numFCChargers.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCChargers.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numFCChargers.Location = new System.Drawing.Point(424, 144);
            this.numFCChargers.Name = "numFCChargers";
            this.numFCChargers.Size = new System.Drawing.Size(56, 22);
            this.numFCChargers.TabIndex = 8;
            this.numFCChargers.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCChargers.Value = 0m;
            this.numFCChargers.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCChargers.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCCPrice
            // 
            this.numFCCPrice.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCCPrice.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numFCCPrice.Increment = 1000;
            this.numFCCPrice.Location = new System.Drawing.Point(488, 144);
            this.numFCCPrice.Name = "numFCCPrice";
            this.numFCCPrice.Size = new System.Drawing.Size(80, 22);
            this.numFCCPrice.TabIndex = 9;
            this.numFCCPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCCPrice.Value = 0m;
            this.numFCCPrice.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCCPrice.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFCCLife
            // 
            this.numFCCLife.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCCLife.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numFCCLife.Location = new System.Drawing.Point(576, 144);
            this.numFCCLife.Name = "numFCCLife";
            this.numFCCLife.Size = new System.Drawing.Size(56, 22);
            this.numFCCLife.TabIndex = 10;
            this.numFCCLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCCLife.Value = 0m;
            this.numFCCLife.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCCLife.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // FCVehTotal
            // 
            this.FCVehTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.FCVehTotal.Enabled = false;
            this.FCVehTotal.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.FCVehTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.FCVehTotal.Location = new System.Drawing.Point(640, 144);
            this.FCVehTotal.Name = "FCVehTotal";
            this.FCVehTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.FCVehTotal.ReadOnly = true;
            this.FCVehTotal.Size = new System.Drawing.Size(80, 22);
            this.FCVehTotal.TabIndex = 23;
            this.FCVehTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            this.FCVehTotal.Value = 0m;
            this.FCVehTotal.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // FCTotal
            // 
            this.FCTotal.DirectEntry = false;
            this.FCTotal.Location = new System.Drawing.Point(736, 144);
            this.FCTotal.Name = "FCTotal";
            this.FCTotal.Overridden = false;
            this.FCTotal.Size = new System.Drawing.Size(120, 24);
            this.FCTotal.TabIndex = 11;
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
            // COOOwnership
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
            this.Controls.Add(this.label10);
            this.Controls.Add(this.label11);
            this.Controls.Add(this.label12);
            this.Controls.Add(this.label13);
            this.Controls.Add(this.ICVehicles);
            this.Controls.Add(this.numICVPrice);
            this.Controls.Add(this.numICVLife);
            this.Controls.Add(this.ICVehTotal);
            this.Controls.Add(this.ICTotal);
            this.Controls.Add(this.FCVehicles);
            this.Controls.Add(this.numFCVPrice);
            this.Controls.Add(this.numFCVLife);
            this.Controls.Add(this.numFCBPrice);
            this.Controls.Add(this.numFCBLife);
            this.Controls.Add(this.numFCChargers);
            this.Controls.Add(this.numFCCPrice);
            this.Controls.Add(this.numFCCLife);
            this.Controls.Add(this.FCVehTotal);
            this.Controls.Add(this.FCTotal);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "COOOwnership";
            this.Size = new System.Drawing.Size(904, 280);
            this.Resize += new System.EventHandler(this.COOOwnership_Resize);
            this.Load += new System.EventHandler(this.COOOwnership_Load);
            this.Enter += new System.EventHandler(this.COOOwnership_Enter);
            this.Leave += new System.EventHandler(this.COOOwnership_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numICVPrice)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numICVLife)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCVPrice)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCVLife)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCBPrice)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCBLife)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCChargers)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCCPrice)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCCLife)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.FCVehTotal)).EndInit();
            this.ResumeLayout(false);
        }
        #endregion

        /// <summary>
        /// True makes LoadFromData read the main form's contact; false makes it read the vehicle
        /// passed to SetCustomCOO.
        /// </summary>
        public bool DefaultFinancial
        {
            set
            {
                defaultFinancial = value;
            }
        }

        /// <summary>
        /// When DefaultFinancial is false, LoadFromData reads the custom COO and fleet size from
        /// this vehicle, so it must be set first.
        /// </summary>
        public void SetCustomCOO(User_Classes.VehicleData Vehicle)
        {
            this.vehicle = Vehicle;
        }

        /// <summary>
        /// Clears cooData before the lookup, so with no contact it stays null and the rest of the
        /// control stays inert; returns whether a record was found.
        /// </summary>
        private bool GetData()
        {
            MainForm MainForm = MainForm.getMainForm();

            contact = MainForm.contact;

            cooData = null;

            if (contact == null) return false;

            cooData = contact.coo.Ownership;

            return true;
        }

        public void LoadFromData()
        {
            if (defaultFinancial)
            {
                // The main form is only consulted when nothing is held yet; later loads reuse the
                // cooData and contact from the first lookup.
                if (cooData == null) if (!GetData()) return;
                NoOfVehicles = contact.NumVehicles;
            }
            else
            {
                cooData = vehicle.customCOO.Ownership;
                NoOfVehicles = vehicle.NumFleet;
            }

            // Recalc ends in SaveToData. Without this guard, the first ValueChanged below would
            // write the half-filled inputs back over fields of cooData not yet loaded.
            LoadingControl = true;

            ICVehicles.Text = NoOfVehicles.ToString();
            FCVehicles.Text = NoOfVehicles.ToString();
            numICVPrice.Value = cooData.ICVPrice;
            numICVLife.Value = cooData.ICVLife;
            numFCVPrice.Value = cooData.FCVPrice;
            numFCVLife.Value = cooData.FCVLife;
            numFCBPrice.Value = cooData.FCBPrice;
            numFCBLife.Value = cooData.FCBLife;
            numFCChargers.Value = cooData.FCChargers;
            numFCCPrice.Value = cooData.FCCPrice;
            numFCCLife.Value = cooData.FCCLife;

            // An override is pushed into a total only when its flag is set; otherwise the total is
            // left for Recalc to compute.
            if (cooData.ICOverride)
            {
                ICTotal.TotalOverride = cooData.ICTotal;
            }
            if (cooData.FCOverride)
            {
                FCTotal.TotalOverride = cooData.FCTotal;
            }

            // Cleared before the note, active state and Recalc, so the closing Recalc actually
            // runs.
            LoadingControl = false;

            Note.LoadFromData(cooData.Detail);

            Base.InitialState(cooData.Active);

            // Computes both rows from the loaded inputs and saves them back.
            Recalc();
        }

        public void SaveToData()
        {
            // Nothing is saved until data has been loaded.
            if (cooData == null) return;

            // Totals and override flags are read back from the total controls, so an overridden
            // total is kept together with its flag.
            cooData.ICTotal = ICTotal.Total;
            cooData.ICOverride = ICTotal.Overridden;
            cooData.FCTotal = FCTotal.Total;
            cooData.FCOverride = FCTotal.Overridden;
            cooData.ICVPrice = Convert.ToDecimal(numICVPrice.Value);
            cooData.ICVLife = Convert.ToDecimal(numICVLife.Value);
            cooData.FCVPrice = Convert.ToDecimal(numFCVPrice.Value);
            cooData.FCVLife = Convert.ToDecimal(numFCVLife.Value);
            cooData.FCBPrice = Convert.ToDecimal(numFCBPrice.Value);
            cooData.FCBLife = Convert.ToDecimal(numFCBLife.Value);
            cooData.FCChargers = Convert.ToDecimal(numFCChargers.Value);
            cooData.FCCPrice = Convert.ToDecimal(numFCCPrice.Value);
            cooData.FCCLife = Convert.ToDecimal(numFCCLife.Value);

            Note.SaveToData();
        }

        /// <summary>
        /// Reloads on each entry, so edits made to cooData elsewhere are shown.
        /// </summary>
        private void COOOwnership_Enter(object sender, EventArgs e)
        {
            LoadFromData();
            Recalc();
        }

        private void COOOwnership_Leave(object sender, EventArgs e)
        {
            SaveToData();
        }

        private void COOOwnership_Load(object sender, EventArgs e)
        {
            LoadFromData();
            Recalc();
        }

        private void Recalc()
        {
            if (LoadingControl) return;

            if (cooData == null) return;

            // A negative entry is reset to 0; that change comes back here and finishes first.
            foreach (C1.Win.C1Input.C1NumericEdit input in new C1.Win.C1Input.C1NumericEdit[] { numICVPrice, numICVLife,
                numFCVPrice, numFCVLife, numFCBPrice, numFCBLife, numFCChargers, numFCCPrice, numFCCLife })
                if (Convert.ToDecimal(input.Value) < 0) input.Value = 0m;

            // Per-vehicle annual cost comes from price and life; the fleet total is that figure
            // times NoOfVehicles, e.g. 5,000 per vehicle and 12 vehicles give 60,000.
            ICVehTotal.Value = COOCalc.COOOwnershipAnnual(Convert.ToDecimal(numICVPrice.Value), Convert.ToDecimal(numICVLife.Value));
            ICTotal.Total = Convert.ToDecimal(ICVehTotal.Value) * NoOfVehicles;
            // Unlike the IC row, the fast charge per-vehicle figure also takes NoOfVehicles,
            // together with the battery and charger inputs.
            FCVehTotal.Value = COOCalc.COOOwnershipFCPerYear(NoOfVehicles, Convert.ToDecimal(numFCVPrice.Value), Convert.ToDecimal(numFCVLife.Value),
                Convert.ToDecimal(numFCBPrice.Value), Convert.ToDecimal(numFCBLife.Value),
                Convert.ToDecimal(numFCChargers.Value), Convert.ToDecimal(numFCCPrice.Value), Convert.ToDecimal(numFCCLife.Value));
            FCTotal.Total = Convert.ToDecimal(FCVehTotal.Value) * NoOfVehicles;

            // Every recalculation writes straight back to cooData, so the Summary reads what the
            // screen shows.
            SaveToData();
        }

        /// <summary>
        /// Shared handler for the nine inputs' ValueChanged events and both totals' ClearOverride
        /// events.
        /// </summary>
        private void UpdateCalc(object sender, EventArgs e)
        {
            Recalc();
        }

        private void Base_ChangeActive(object sender, BaseControls.ActiveChangedArgs e)
        {
            // Ignores active changes raised before data is loaded.
            if (cooData == null) return;

            // Stored immediately, so the flag is kept even if Leave never fires.
            cooData.Active = e.IsActive;
        }

        private void COOOwnership_Resize(object sender, EventArgs e)
        {
            // Lets the bottom-docked note panel lay itself out again at the new size.
            Note.NoteResize();
        }

        /// <summary>
        /// Read from the tab header control rather than from cooData.
        /// </summary>
        public bool Active
        {
            get { return Base.flgActive; }
        }
    }
}
