/*
 * Edits tank-change productivity inputs (changes per shift, shifts, change time, hourly rate and
 * workdays) and shows an annual cost per vehicle and for the fleet. DefaultFinancial chooses the
 * data source: the main form's contact, or a vehicle bound through SetCustomCOO. LoadFromData
 * copies the stored values into the inputs and SaveToData writes them back. Load and Enter reload,
 * and Leave saves. Every input change calls Recalc, which does nothing while LoadingControl is set
 * or no record is bound.
 */
#region Using Directives

using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

using LanleNo.User_Classes;
using LanleNo.BaseControls;

#endregion

namespace LanleNo.CostOfOwnership
{
	public class COOProductivity : UserControl
	{
		#region Fields (5) 

        /// <summary>
        /// The productivity record being edited. It stays null until GetData or LoadFromData binds
        /// it, and SaveToData, Recalc and Base_ChangeActive do nothing while it is null.
        /// </summary>
        XMLData.XMLCostOfOwnership.COOProductivityData cooData;
        LanleNo.XML.RentaLiaData contact;
		private Label label13;
		private Label label9;
		private Label label20;
		private C1.Win.C1Input.C1NumericEdit numChangeTime;
		private C1.Win.C1Input.C1NumericEdit numShifts;
		private C1.Win.C1Input.C1NumericEdit numChangesPerShift;
		private C1.Win.C1Input.C1NumericEdit numHourlyRate;
	    private Label label7;
		private Label label6;
		private Label label5;
		private Label label2;
		private Label label3;
		private Label label1;
		private ComboBox Workdays;
		private TextBox ICVehicles;
		private TabBase Base;
		private NoteBase Note;
		private TotalBase ICTotal;
		private C1.Win.C1Input.C1NumericEdit ICVehTotal;
		private Label label4;

		#endregion Fields 

        #region Constructors (1)

            /// <summary>
            /// LoadingControl is set before InitializeComponent so the TextChanged events raised
            /// while the designer sets initial values return early from Recalc.
            /// </summary>
            public COOProductivity(){
                LoadingControl = true;
            InitializeComponent();
                Note.CalculateLocationHeight();
        }

        #endregion Constructors 

        #region disposing
            private System.ComponentModel.Container components = null;
            protected override void Dispose(bool disposing)       {
                    if (disposing)                    {
                        if (components != null)                        {
                                components.Dispose();
                            }
                        }
                    base.Dispose(disposing);
                }
        #endregion disposing

        #region Designer generated code
            private void InitializeComponent()       {
            label13 = new Label();
            label9 = new Label();
            label20 = new Label();
            this.numChangeTime = new C1.Win.C1Input.C1NumericEdit();
            this.numShifts = new C1.Win.C1Input.C1NumericEdit();
            this.numChangesPerShift = new C1.Win.C1Input.C1NumericEdit();
            this.numHourlyRate = new C1.Win.C1Input.C1NumericEdit();
            label7 = new Label();
            label6 = new Label();
            label5 = new Label();
            label2 = new Label();
            label3 = new Label();
            label1 = new Label();
            ICVehicles = new TextBox();
            Workdays = new ComboBox();
            Base = new TabBase();
            Note = new NoteBase();
            ICTotal = new TotalBase();
            this.ICVehTotal = new C1.Win.C1Input.C1NumericEdit();
            label4 = new Label();
            ((System.ComponentModel.ISupportInitialize)(this.numChangeTime)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numShifts)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numChangesPerShift)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numHourlyRate)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).BeginInit();
            this.SuspendLayout();
            // 
            // label13
            // 
            label13.BackColor = System.Drawing.Color.Transparent;
            label13.Font =new Font( "Tahoma", 12F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label13.ForeColor =Color.WhiteSmoke;
            label13.Location =new Point( 0, 48);
            label13.Name = "label13";
            label13.Size =new Size( 128, 23);
            label13.TabIndex = 113;
            label13.Text = "Productivity";
            label13.TextAlign =ContentAlignment.MiddleCenter;
            // 
            // label9
            // 
            label9.BackColor = System.Drawing.Color.Transparent;
            label9.Font =new Font( "Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label9.ForeColor =SystemColors.HighlightText;
            label9.Location =new Point( 704, 88);
            label9.Name = "label9";
            label9.Size =new Size( 120, 24);
            label9.TabIndex = 114;
            label9.Text = "ANNUAL COST";
            // 
            // label20
            // 
            label20.BackColor = System.Drawing.Color.Transparent;
            label20.Font =new Font( "Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label20.ForeColor =SystemColors.HighlightText;
            label20.Location =new Point( 32, 112);
            label20.Name = "label20";
            label20.Size =new Size( 24, 24);
            label20.TabIndex = 146;
            label20.Text = "IC";
            label20.TextAlign =ContentAlignment.MiddleRight;
            // 
            // numChangeTime
            // 
            this.numChangeTime.DataType = typeof (int);
            this.numChangeTime.Font =new Font( "Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.numChangeTime.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numChangeTime.Increment =5;
            this.numChangeTime.Location =new Point( 320, 112);
            this.numChangeTime.Name = "numChangeTime";
            this.numChangeTime.Size =new Size( 56, 22);
            this.numChangeTime.TabIndex = 3;
            this.numChangeTime.Tag =null;
            this.numChangeTime.TextAlign =HorizontalAlignment.Center;
            this.numChangeTime.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numChangeTime.TextChanged +=new EventHandler(this.numChangeTime_TextChanged);
            // 
            // numShifts
            // 
            this.numShifts.DataType = typeof (int);
            this.numShifts.Font =new Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.numShifts.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numShifts.Location =new Point( 248, 112);
            this.numShifts.Name = "numShifts";
            this.numShifts.Size =new Size( 40, 22);
            this.numShifts.TabIndex = 2;
            this.numShifts.Tag =null;
            this.numShifts.TextAlign =HorizontalAlignment.Center;
            this.numShifts.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numShifts.TextChanged +=new EventHandler(this.UpdateCalc);
            // 
            // numChangesPerShift
            // 
            this.numChangesPerShift.Font =new Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.numChangesPerShift.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numChangesPerShift.Increment =new decimal(new int[]
{
    25,
    0,
    0,
    131072});
            this.numChangesPerShift.Location =new Point( 168, 112);
            this.numChangesPerShift.Name = "numChangesPerShift";
            this.numChangesPerShift.Size =new Size( 56, 22);
            this.numChangesPerShift.TabIndex = 1;
            this.numChangesPerShift.Tag =null;
            this.numChangesPerShift.TextAlign =HorizontalAlignment.Center;
            this.numChangesPerShift.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numChangesPerShift.TextChanged +=new EventHandler(this.UpdateCalc);
            // 
            // numHourlyRate
            // 
            this.numHourlyRate.Font =new Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.numHourlyRate.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numHourlyRate.Location =new Point( 416, 112);
            this.numHourlyRate.Name = "numHourlyRate";
            this.numHourlyRate.Size =new Size( 80, 22);
            this.numHourlyRate.TabIndex = 4;
            this.numHourlyRate.Tag =null;
            this.numHourlyRate.TextAlign =HorizontalAlignment.Center;
            this.numHourlyRate.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numHourlyRate.TextChanged +=new EventHandler(this.UpdateCalc);
            // 
            // label7
            // 
            label7.BackColor = System.Drawing.Color.Transparent;
            label7.Font =new Font( "Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label7.ForeColor =SystemColors.HighlightText;
            label7.Location =new Point( 168, 56);
            label7.Name = "label7";
            label7.Size =new Size( 64, 51);
            label7.TabIndex = 169;
            label7.Text = "Tank Changes perShift";
            label7.TextAlign =ContentAlignment.BottomLeft;
            // 
            // label6
            // 
            label6.BackColor = System.Drawing.Color.Transparent;
            label6.Font =new Font( "Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label6.ForeColor =SystemColors.HighlightText;
            label6.Location =new Point( 240, 80);
            label6.Name = "label6";
            label6.Size =new Size( 64, 24);
            label6.TabIndex = 168;
            label6.Text = "# Shifts";
            label6.TextAlign =ContentAlignment.BottomLeft;
            // 
            // label5
            // 
            label5.BackColor = System.Drawing.Color.Transparent;
            label5.Font =new Font( "Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label5.ForeColor =SystemColors.HighlightText;
            label5.Location =new Point( 320, 56);
            label5.Name = "label5";
            label5.Size =new Size( 79, 48);
            label5.TabIndex = 167;
            label5.Text = "Change Time (in Minutes)";
            label5.TextAlign =ContentAlignment.BottomLeft;
            // 
            // label2
            // 
            label2.BackColor = System.Drawing.Color.Transparent;
            label2.Font =new Font( "Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label2.ForeColor =SystemColors.HighlightText;
            label2.Location =new Point( 408, 72);
            label2.Name = "label2";
            label2.Size =new Size( 79, 32);
            label2.TabIndex = 166;
            label2.Text = "Hourly Labor Rate";
            label2.TextAlign =ContentAlignment.BottomLeft;
            // 
            // label3
            // 
            label3.BackColor = System.Drawing.Color.Transparent;
            label3.Font =new Font( "Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label3.ForeColor =SystemColors.HighlightText;
            label3.Location =new Point( 512, 72);
            label3.Name = "label3";
            label3.Size =new Size( 72, 32);
            label3.TabIndex = 165;
            label3.Text = "Workdays per Week";
            label3.TextAlign =ContentAlignment.BottomLeft;
            // 
            // label1
            // 
            label1.BackColor = System.Drawing.Color.Transparent;
            label1.Font =new Font( "Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label1.ForeColor =SystemColors.HighlightText;
            label1.Location =new Point( 72, 88);
            label1.Name = "label1";
            label1.Size =new Size( 79, 16);
            label1.TabIndex = 164;
            label1.Text = "# Vehicles";
            label1.TextAlign =ContentAlignment.BottomLeft;
            // 
            // ICVehicles
            // 
            ICVehicles.BackColor = System.Drawing.Color.PowderBlue;
            ICVehicles.Enabled =false;
            ICVehicles.Location =new Point( 80, 112);
            ICVehicles.Name = "ICVehicles";
            ICVehicles.ReadOnly =true;
            ICVehicles.Size =new Size( 64, 20);
            ICVehicles.TabIndex = 170;
            ICVehicles.Text = "";
            // 
            // Workdays
            // 
            Workdays.Font =new Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            Workdays.Items.AddRange(new object[] {
            "1 Day",
            "2 Days",
            "3 Days",
            "4 Days",
            "5 Days",
            "6 Days",
            "7 Days"});
            Workdays.Location =new Point( 512, 112);
            Workdays.Name = "Workdays";
            Workdays.Size =new Size( 72, 24);
            Workdays.TabIndex = 5;
            Workdays.Text = "5 Days";
            Workdays.SelectedValueChanged +=new EventHandler(this.UpdateCalc);
            // 
            // Base
            // 
            Base.BackColor = System.Drawing.Color.Gray;
            Base.flgActive =true;
            Base.Dock =DockStyle.Top;
            Base.Location =new Point( 0, 0);
            Base.Name = "Base";
            Base.Size =new Size( 904, 48);
            Base.TabIndex = 0;
            Base.ChangeActive +=new ActiveChangedEventHandler(this.Base_ChangeActive);
            // 
            // Note
            // 
            Note.BackColor = System.Drawing.Color.Gray;
            Note.Dock =DockStyle.Bottom;
            Note.Location =new Point( 0, 167);
            Note.Name = "Note";
            Note.Size =new Size( 904, 105);
            Note.TabIndex = 8;
            // 
            // ICTotal
            // 
            ICTotal.DirectEntry =false;
            ICTotal.Location =new Point( 704, 112);
            ICTotal.Name = "ICTotal";
            ICTotal.Overridden =false;
            ICTotal.Size =new Size( 120, 24);
            ICTotal.TabIndex = 7;
            ICTotal.Total = 0M;
            ICTotal.ClearOverride +=new ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // ICVehTotal
            // 
            this.ICVehTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.ICVehTotal.Enabled =false;
            this.ICVehTotal.Font =new Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.ICVehTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.ICVehTotal.Location =new Point( 608, 112);
            this.ICVehTotal.Name = "ICVehTotal";
            this.ICVehTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.ICVehTotal.ReadOnly =true;
            this.ICVehTotal.Size =new Size( 72, 22);
            this.ICVehTotal.TabIndex = 6;
            this.ICVehTotal.Tag =null;
            this.ICVehTotal.Value = 0m;
            this.ICVehTotal.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // label4
            // 
            label4.BackColor = System.Drawing.Color.Transparent;
            label4.Font =new Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            label4.ForeColor =SystemColors.HighlightText;
            label4.Location =new Point( 608, 80);
            label4.Name = "label4";
            label4.Size =new Size( 80, 24);
            label4.TabIndex = 176;
            label4.Text = "Per Vehicle";
            // 
            // COOProductivity
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.ICVehTotal);
            this.Controls.Add(label4);
            this.Controls.Add(this.ICTotal);
            this.Controls.Add(Note);
            this.Controls.Add(Base);
            this.Controls.Add(Workdays);
            this.Controls.Add(ICVehicles);
            this.Controls.Add(this.numChangeTime);
            this.Controls.Add(this.numShifts);
            this.Controls.Add(this.numChangesPerShift);
            this.Controls.Add(this.numHourlyRate);
            this.Controls.Add(label7);
            this.Controls.Add(label6);
            this.Controls.Add(label5);
            this.Controls.Add(label2);
            this.Controls.Add(label3);
            this.Controls.Add(label1);
            this.Controls.Add(label20);
            this.Controls.Add(label9);
            this.Controls.Add(label13);
            this.Name = "COOProductivity";
            this.Size =new Size( 904, 272);
            this.Resize +=new EventHandler(this.COOProductivity_Resize);
            this.Load +=new EventHandler(this.COOProductivity_Load);
            this.Enter +=new EventHandler(this.COOProductivity_Enter);
            this.Leave +=new EventHandler(this.COOProductivity_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numChangeTime)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numShifts)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numChangesPerShift)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numHourlyRate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ICVehTotal)).EndInit();
            this.ResumeLayout(false);
        }
        #endregion

        #region Properties (1) 

        /// <summary>
        /// This property is write-only. True loads from the main form's contact; false loads from
        /// the vehicle given to SetCustomCOO, which must be set before LoadFromData runs.
        /// </summary>
        public bool DefaultFinancial
        {
                set { defaultFinancial = value; }
            }

        #endregion Properties 

        #region Methods (7) 

            public void SetCustomCOO(VehicleData Vehicle) {
                vehicle = Vehicle;
            }

            /// <summary>
            /// Returns false and leaves cooData null when the main form has no contact, so callers
            /// can stop before reading fields.
            /// </summary>
            private bool GetData(){
                MainForm main = MainForm.getMainForm();
                contact = main.contact;
                cooData = null;
                if (contact == null) return false;
        	    cooData = contact.coo.Productivity;
                	return true;
                }



            public void LoadFromData() {
                if (defaultFinancial)
                {
                    // Contact data is fetched only when nothing is bound yet; later loads reuse
                    // the cached record.
                    if (cooData == null) if (!GetData()) return;
                    NoOfVehicles = contact.NumVehicles;
                }
                else {
                    cooData = vehicle.customCOO.Productivity;
                    NoOfVehicles = vehicle.NumFleet;
                }
                // Suppresses Recalc while the inputs are assigned one by one, so no total is
                // computed from half-loaded values.
                LoadingControl = true;
	            ICVehicles.Text = NoOfVehicles.ToString();
            	numChangesPerShift.Value = cooData.ICChanges;
                numShifts.Value = cooData.ICShifts;
                numChangeTime.Value = cooData.ICChangeTime;
                numHourlyRate.Value = cooData.ICRate;
                // ICDays is a 1-based day count and the list starts at "1 Day", so ICDays 5
                // selects index 4, "5 Days".
                Workdays.SelectedIndex = cooData.ICDays - 1;
                // A saved override is restored only when it was flagged; otherwise ICTotal shows
                // what Recalc computes.
                if (cooData.ICOverride) {
                    ICTotal.TotalOverride = cooData.ICTotal;
                }

                LoadingControl = false;
                Note.LoadFromData(cooData.Detail);
                Base.InitialState(cooData.Active);
                // Runs once after every field is loaded, now that LoadingControl is clear.
                Recalc();
            }



            public void SaveToData() {
                if (cooData == null) return;
                cooData.ICTotal = ICTotal.Total;  
                cooData.ICOverride = ICTotal.Overridden;

                cooData.ICChanges = Convert.ToDecimal(this.numChangesPerShift.Value);
                cooData.ICShifts = Convert.ToDecimal(this.numShifts.Value);
                cooData.ICChangeTime = Convert.ToDecimal(this.numChangeTime.Value);
                cooData.ICRate = Convert.ToDecimal(this.numHourlyRate.Value);
                // This reverses the load mapping, so index 4 stores 5. With nothing selected,
                // index -1 stores 0.
                cooData.ICDays = Workdays.SelectedIndex + 1;
                Note.SaveToData();
            }



        private void COOProductivity_Enter(object sender, EventArgs e)          {
            LoadFromData();
            Recalc();
            }

            private void COOProductivity_Leave(object sender, EventArgs e){
                
             SaveToData();
            }

        private void COOProductivity_Load(object sender, EventArgs e)        {
            this.LoadFromData();
            this.Recalc();
            }
            

            /// <summary>
            /// Negative inputs are clamped to zero before the cost is computed. The per-vehicle
            /// result is then multiplied by NoOfVehicles; for example, 120 per vehicle with 10
            /// vehicles gives a total of 1200.
            /// </summary>
            private void Recalc() {
                if (LoadingControl) return;
                if (cooData == null) return;
                if (Convert.ToDecimal(numChangesPerShift.Value) < 0) numChangesPerShift.Value = 0;
                if (Convert.ToDecimal(numShifts.Value) < 0) numShifts.Value = 0;
                if (Convert.ToDecimal(numChangeTime.Value) < 0) numChangeTime.Value = 0;
                if (Convert.ToDecimal(numHourlyRate.Value) < 0) numHourlyRate.Value = 0;
                
                ICVehTotal.Value = COOCalc.COOProductivity(Convert.ToDecimal(numChangesPerShift.Value), Convert.ToDecimal(numShifts.Value), Convert.ToDecimal(numChangeTime.Value), Convert.ToDecimal(numHourlyRate.Value), Workdays.SelectedIndex + 1);
                ICTotal.Total = Convert.ToDecimal(ICVehTotal.Value) * NoOfVehicles;
            }

            private void UpdateCalc(object sender, EventArgs e){
                Recalc();
                }


            /// <summary>
            /// Stores the new active flag on the bound record so that SaveToData and the next load
            /// keep it.
            /// </summary>
            private void Base_ChangeActive(object sender, ActiveChangedArgs e){
	            if (cooData == null) return;
	            cooData.Active = e.IsActive;
            }

            public bool Active {
                get {return Base.flgActive;}}

            /// <summary>
            /// Change time has its own handler but performs the same clamp as Recalc before calling
            /// it.
            /// </summary>
            private void numChangeTime_TextChanged(object sender, EventArgs e)
            {
                if (Convert.ToDecimal(numChangeTime.Value) < 0) numChangeTime.Value = 0;
                Recalc();
            }

            private void COOProductivity_Resize(object sender, EventArgs e)
            {
                Note.NoteResize();
            }

        #endregion Methods 

        #region Fields (1) 

        /// <summary>
        /// True while inputs are being filled programmatically. It is cleared only in LoadFromData.
        /// </summary>
        private bool LoadingControl = false;
        private bool defaultFinancial = true;
        VehicleData vehicle = null;
            /// <summary>
            /// Holds contact.NumVehicles or vehicle.NumFleet, depending on the source. It is shown
            /// in ICVehicles and scales the fleet total.
            /// </summary>
            int NoOfVehicles=0;

        #endregion Fields 
	}
}
