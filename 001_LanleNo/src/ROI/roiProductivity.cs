/*
 * Edits the productivity part of the ROI data: the labour cost of battery changes across the
 * vehicles. LoadFromData copies roiProductivityData from GetROI into five numeric inputs.
 * UpdateCalcs turns those inputs and the vehicle count into Total, and SaveToData copies every
 * input and the total back. LoadingControl blocks recomputation from construction until a load
 * finishes, and the handlers skip work while roiData is null. Each recompute and each Leave saves,
 * so the stored TotalSavings follows the display.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using XMLData.XMLROI;

namespace LanleNo.ROI
{
    /// <summary>
    /// Productivity savings: the working time battery changes take, which fast charging gives
    /// back.
    /// </summary>
    public class roiProductivity : roiTabControl
    {
        /// <summary>
        /// Stays null until LoadFromData finds an ROI. SaveToData, UpdateCalcs and
        /// Base_ChangeActive all return early while it is null.
        /// </summary>
        private roiProductivityData roiData = null;

        private bool LoadingControl = false;

        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.TextBox txtVehicles;
        private System.Windows.Forms.Label label4;
        private C1.Win.C1Input.C1NumericEdit numChangesPerShift;
        private System.Windows.Forms.Label label5;
        private C1.Win.C1Input.C1NumericEdit numShifts;
        private System.Windows.Forms.Label label6;
        private C1.Win.C1Input.C1NumericEdit numChangeTime;
        private System.Windows.Forms.Label label7;
        private C1.Win.C1Input.C1NumericEdit numHourlyRate;
        private System.Windows.Forms.Label label8;
        private C1.Win.C1Input.C1NumericEdit numDaysPerYear;
        private System.Windows.Forms.Label label9;
        private LanleNo.BaseControls.TotalBase Total;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public roiProductivity()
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
            this.numChangesPerShift = new C1.Win.C1Input.C1NumericEdit();
            this.label5 = new System.Windows.Forms.Label();
            this.numShifts = new C1.Win.C1Input.C1NumericEdit();
            this.label6 = new System.Windows.Forms.Label();
            this.numChangeTime = new C1.Win.C1Input.C1NumericEdit();
            this.label7 = new System.Windows.Forms.Label();
            this.numHourlyRate = new C1.Win.C1Input.C1NumericEdit();
            this.label8 = new System.Windows.Forms.Label();
            this.numDaysPerYear = new C1.Win.C1Input.C1NumericEdit();
            this.label9 = new System.Windows.Forms.Label();
            this.Total = new LanleNo.BaseControls.TotalBase();
            ((System.ComponentModel.ISupportInitialize)(this.numChangesPerShift)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numShifts)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numChangeTime)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numHourlyRate)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numDaysPerYear)).BeginInit();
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
            this.Note.Location = new System.Drawing.Point(0, 167);
            this.Note.Name = "Note";
            this.Note.Size = new System.Drawing.Size(904, 105);
            this.Note.TabIndex = 7;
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
            this.label1.Text = "Productivity";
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
            this.label4.Location = new System.Drawing.Point(144, 72);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(80, 56);
            this.label4.TabIndex = 105;
            this.label4.Text = "Battery Changes per Shift";
            this.label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numChangesPerShift
            // 
            this.numChangesPerShift.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numChangesPerShift.FormatType = C1.Win.C1Input.FormatTypeEnum.FixedPoint;
            this.numChangesPerShift.Increment = new decimal(new int[] {
            25,
            0,
            0,
            131072});
            this.numChangesPerShift.Location = new System.Drawing.Point(144, 136);
            this.numChangesPerShift.Name = "numChangesPerShift";
            this.numChangesPerShift.Size = new System.Drawing.Size(64, 22);
            this.numChangesPerShift.TabIndex = 1;
            this.numChangesPerShift.Tag = null;
            this.numChangesPerShift.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numChangesPerShift.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numChangesPerShift.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label5.Location = new System.Drawing.Point(232, 72);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(64, 56);
            this.label5.TabIndex = 106;
            this.label5.Text = "# Shifts";
            this.label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numShifts
            // 
            this.numShifts.DataType = typeof(int);
            this.numShifts.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numShifts.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numShifts.Location = new System.Drawing.Point(232, 136);
            this.numShifts.Name = "numShifts";
            this.numShifts.Size = new System.Drawing.Size(48, 22);
            this.numShifts.TabIndex = 2;
            this.numShifts.Tag = null;
            this.numShifts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numShifts.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numShifts.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label6.Location = new System.Drawing.Point(296, 72);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(88, 56);
            this.label6.TabIndex = 107;
            this.label6.Text = "Change Time (in Minutes)";
            this.label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numChangeTime
            // 
            this.numChangeTime.DataType = typeof(int);
            this.numChangeTime.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numChangeTime.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numChangeTime.Increment = 5;
            this.numChangeTime.Location = new System.Drawing.Point(296, 136);
            this.numChangeTime.Name = "numChangeTime";
            this.numChangeTime.Size = new System.Drawing.Size(56, 22);
            this.numChangeTime.TabIndex = 3;
            this.numChangeTime.Tag = null;
            this.numChangeTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numChangeTime.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numChangeTime.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label7
            // 
            this.label7.BackColor = System.Drawing.Color.Transparent;
            this.label7.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label7.Location = new System.Drawing.Point(400, 72);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(88, 56);
            this.label7.TabIndex = 108;
            this.label7.Text = "Hourly Labor Rate";
            this.label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numHourlyRate
            // 
            this.numHourlyRate.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numHourlyRate.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.numHourlyRate.Location = new System.Drawing.Point(400, 136);
            this.numHourlyRate.Name = "numHourlyRate";
            this.numHourlyRate.Size = new System.Drawing.Size(80, 22);
            this.numHourlyRate.TabIndex = 4;
            this.numHourlyRate.Tag = null;
            this.numHourlyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numHourlyRate.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numHourlyRate.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label8
            // 
            this.label8.BackColor = System.Drawing.Color.Transparent;
            this.label8.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label8.Location = new System.Drawing.Point(496, 72);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(88, 56);
            this.label8.TabIndex = 109;
            this.label8.Text = "Workdays per Year";
            this.label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numDaysPerYear
            // 
            this.numDaysPerYear.DataType = typeof(int);
            this.numDaysPerYear.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numDaysPerYear.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numDaysPerYear.Location = new System.Drawing.Point(496, 136);
            this.numDaysPerYear.Name = "numDaysPerYear";
            this.numDaysPerYear.Size = new System.Drawing.Size(64, 22);
            this.numDaysPerYear.TabIndex = 5;
            this.numDaysPerYear.Tag = null;
            this.numDaysPerYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numDaysPerYear.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numDaysPerYear.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label9
            // 
            this.label9.BackColor = System.Drawing.Color.Transparent;
            this.label9.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label9.Location = new System.Drawing.Point(704, 112);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(136, 24);
            this.label9.TabIndex = 110;
            this.label9.Text = "ANNUAL SAVINGS";
            // 
            // Total
            // 
            this.Total.DirectEntry = false;
            this.Total.Location = new System.Drawing.Point(704, 136);
            this.Total.Name = "Total";
            this.Total.Overridden = false;
            this.Total.Size = new System.Drawing.Size(120, 24);
            this.Total.TabIndex = 6;
            this.Total.Total = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.Total.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // roiProductivity
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.txtVehicles);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.numChangesPerShift);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.numShifts);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.numChangeTime);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.numHourlyRate);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.numDaysPerYear);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.Total);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "roiProductivity";
            this.Size = new System.Drawing.Size(904, 272);
            this.Resize += new System.EventHandler(this.roiProductivity_Resize);
            this.Leave += new System.EventHandler(this.roiProductivity_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numChangesPerShift)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numShifts)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numChangeTime)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numHourlyRate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numDaysPerYear)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        public override void LoadFromData()
        {
            XMLData.RentaLiaROI roi = GetROI();
            // With no ROI, roiData is left unchanged, so on a first call the tab stays inert and
            // LoadingControl stays true.
            if (roi == null) return;
            roiData = roi.Productivity;

            // Each of the five Value assignments below raises ValueChanged. Without this flag,
            // UpdateCalcs would call SaveToData after the first one and overwrite the remaining
            // stored inputs and TotalOverride with the controls' old values before they are read.
            LoadingControl = true;

            txtVehicles.Text = NumVehicles().ToString();
            numChangesPerShift.Value = roiData.ChangesPerShift;
            numShifts.Value = roiData.Shifts;
            numChangeTime.Value = roiData.ChangeTime;
            numHourlyRate.Value = roiData.HourlyRate;
            numDaysPerYear.Value = roiData.DaysPerYear;
            Total.DirectEntry = false;
            // Only a stored override is pushed into Total; otherwise UpdateCalcs below fills it.
            if (roiData.TotalOverride)
            {
                Total.TotalOverride = roiData.TotalSavings;
            }

            LoadingControl = false;

            Note.LoadFromData(roiData.Detail);

            Base.InitialState(roiData.Active);

            // Runs after the flag is cleared, so the total is computed once from all loaded values
            // and then saved.
            UpdateCalcs();
        }

        public override void SaveToData()
        {
            if (roiData == null) return;

            // Changes per shift and hourly rate are kept as decimals, so fractional entries
            // survive. Shifts, change time and workdays are converted to whole numbers.
            roiData.ChangesPerShift = Convert.ToDecimal(numChangesPerShift.Value);
            roiData.Shifts = Convert.ToInt32(numShifts.Value);
            roiData.ChangeTime = Convert.ToInt32(numChangeTime.Value);
            roiData.HourlyRate = Convert.ToDecimal(numHourlyRate.Value);
            roiData.DaysPerYear = Convert.ToInt32(numDaysPerYear.Value);
            // Stored as a decimal, without rounding.
            roiData.TotalSavings = Total.Total;
            roiData.TotalOverride = Total.Overridden;

            Note.SaveToData();
        }

        /// <summary>
        /// Savings = changes per shift x shifts x change time (minutes) / 60 x hourly rate x
        /// workdays per year x vehicles; an overridden total keeps the typed figure.
        /// </summary>
        public void UpdateCalcs()
        {
            if (LoadingControl) return;
            if (roiData == null) return;

            // Evaluated left to right, so dividing by 60 turns the accumulated minutes into hours.
            // For example, 2 changes x 2 shifts x 15 minutes = 60, /60 = 1 hour a day; x 20 an
            // hour = 20, x 250 days = 5000, x 10 vehicles = 50000.
            Total.Total = Input(numChangesPerShift) * Input(numShifts) * Input(numChangeTime) / 60 * Input(numHourlyRate) * Input(numDaysPerYear) * NumVehicles();

            // Writes back on every recompute, so TotalSavings matches the displayed Total.
            SaveToData();
        }

        /// <summary>
        /// Shared by all five inputs' ValueChanged and Total.ClearOverride, so clearing an override
        /// recomputes the total.
        /// </summary>
        private void UpdateCalc(object sender, EventArgs e)
        {
            UpdateCalcs();
        }

        private void Base_ChangeActive(object sender, LanleNo.BaseControls.ActiveChangedArgs e)
        {
            // Ignores active changes raised before data is loaded.
            if (roiData == null) return;

            roiData.Active = e.IsActive;
        }

        private void roiProductivity_Leave(object sender, EventArgs e)
        {
            // Also saves the note, which raises no UpdateCalc when it is edited.
            SaveToData();
        }

        private void roiProductivity_Resize(object sender, EventArgs e)
        {
            // Lets the docked note adjust itself whenever the tab changes size.
            Note.NoteResize();
        }
    }
}
