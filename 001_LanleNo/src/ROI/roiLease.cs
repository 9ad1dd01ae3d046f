/*
 * Leasing tab that derives a yearly fast-charge and a yearly standard lease from two per-vehicle
 * costs, the vehicle count and the lease period, and mirrors its controls into the roiLeaseData of
 * the loaded ROI. LoadFromData binds the data, fills the controls under the LoadingControl guard
 * and recomputes once. Later edits to any of the three inputs, or clearing either total's
 * override, go through UpdateCalc to UpdateCalcs, which sets both totals and saves. Each total
 * keeps its own override flag.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using XMLData.XMLROI;

namespace LanleNo.ROI
{
    /// <summary>
    /// Leasing: the yearly lease of the fast charge and of the standard equipment.
    /// </summary>
    public class roiLease : roiTabControl
    {
        /// <summary>
        /// Null until LoadFromData finds an ROI; SaveToData, UpdateCalcs and Base_ChangeActive
        /// return early while it is null.
        /// </summary>
        private roiLeaseData roiData = null;

        private bool LoadingControl = false;

        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        /// <summary>
        /// Read-only display of the vehicle count, filled only in LoadFromData and never written to
        /// roiData.
        /// </summary>
        private System.Windows.Forms.TextBox txtVehicles;
        private System.Windows.Forms.Label label4;
        private C1.Win.C1Input.C1NumericEdit numLeasePeriod;
        private System.Windows.Forms.Label label5;
        private C1.Win.C1Input.C1NumericEdit numFCcostPerVehicle;
        private System.Windows.Forms.Label label6;
        private C1.Win.C1Input.C1NumericEdit numSCcostPerVehicle;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label label8;
        private LanleNo.BaseControls.TotalBase FCTotal;
        private System.Windows.Forms.Label label9;
        private LanleNo.BaseControls.TotalBase SCTotal;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public roiLease()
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
            this.numLeasePeriod = new C1.Win.C1Input.C1NumericEdit();
            this.label5 = new System.Windows.Forms.Label();
            this.numFCcostPerVehicle = new C1.Win.C1Input.C1NumericEdit();
            this.label6 = new System.Windows.Forms.Label();
            this.numSCcostPerVehicle = new C1.Win.C1Input.C1NumericEdit();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.FCTotal = new LanleNo.BaseControls.TotalBase();
            this.label9 = new System.Windows.Forms.Label();
            this.SCTotal = new LanleNo.BaseControls.TotalBase();
            ((System.ComponentModel.ISupportInitialize)(this.numLeasePeriod)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCcostPerVehicle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numSCcostPerVehicle)).BeginInit();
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
            this.Note.TabIndex = 6;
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
            this.label1.Text = "Leasing";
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
            this.label4.Text = "Lease Period (Years)";
            this.label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numLeasePeriod
            // 
            this.numLeasePeriod.DataType = typeof(int);
            this.numLeasePeriod.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numLeasePeriod.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numLeasePeriod.Location = new System.Drawing.Point(144, 136);
            this.numLeasePeriod.Name = "numLeasePeriod";
            this.numLeasePeriod.Size = new System.Drawing.Size(56, 22);
            this.numLeasePeriod.TabIndex = 1;
            this.numLeasePeriod.Tag = null;
            this.numLeasePeriod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numLeasePeriod.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numLeasePeriod.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label5.Location = new System.Drawing.Point(232, 72);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(104, 56);
            this.label5.TabIndex = 106;
            this.label5.Text = "Fast Charge Cost per Vehicle";
            this.label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numFCcostPerVehicle
            // 
            this.numFCcostPerVehicle.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFCcostPerVehicle.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numFCcostPerVehicle.Location = new System.Drawing.Point(232, 136);
            this.numFCcostPerVehicle.Name = "numFCcostPerVehicle";
            this.numFCcostPerVehicle.Size = new System.Drawing.Size(96, 22);
            this.numFCcostPerVehicle.TabIndex = 2;
            this.numFCcostPerVehicle.Tag = null;
            this.numFCcostPerVehicle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFCcostPerVehicle.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFCcostPerVehicle.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label6.Location = new System.Drawing.Point(344, 72);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(104, 56);
            this.label6.TabIndex = 107;
            this.label6.Text = "Standard Cost per Vehicle";
            this.label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numSCcostPerVehicle
            // 
            this.numSCcostPerVehicle.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numSCcostPerVehicle.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numSCcostPerVehicle.Location = new System.Drawing.Point(344, 136);
            this.numSCcostPerVehicle.Name = "numSCcostPerVehicle";
            this.numSCcostPerVehicle.Size = new System.Drawing.Size(96, 22);
            this.numSCcostPerVehicle.TabIndex = 3;
            this.numSCcostPerVehicle.Tag = null;
            this.numSCcostPerVehicle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numSCcostPerVehicle.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numSCcostPerVehicle.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label7
            // 
            this.label7.BackColor = System.Drawing.Color.Transparent;
            this.label7.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label7.Location = new System.Drawing.Point(704, 112);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(136, 24);
            this.label7.TabIndex = 108;
            this.label7.Text = "ANNUAL LEASE";
            // 
            // label8
            // 
            this.label8.BackColor = System.Drawing.Color.Transparent;
            this.label8.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label8.Location = new System.Drawing.Point(592, 136);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(104, 24);
            this.label8.TabIndex = 109;
            this.label8.Text = "Fast Charge";
            this.label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // FCTotal
            // 
            this.FCTotal.DirectEntry = false;
            this.FCTotal.Location = new System.Drawing.Point(704, 136);
            this.FCTotal.Name = "FCTotal";
            this.FCTotal.Overridden = false;
            this.FCTotal.Size = new System.Drawing.Size(120, 24);
            this.FCTotal.TabIndex = 4;
            this.FCTotal.Total = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.FCTotal.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // label9
            // 
            this.label9.BackColor = System.Drawing.Color.Transparent;
            this.label9.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label9.Location = new System.Drawing.Point(592, 168);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(104, 24);
            this.label9.TabIndex = 110;
            this.label9.Text = "Standard";
            this.label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // SCTotal
            // 
            this.SCTotal.DirectEntry = false;
            this.SCTotal.Location = new System.Drawing.Point(704, 168);
            this.SCTotal.Name = "SCTotal";
            this.SCTotal.Overridden = false;
            this.SCTotal.Size = new System.Drawing.Size(120, 24);
            this.SCTotal.TabIndex = 5;
            this.SCTotal.Total = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.SCTotal.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // roiLease
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.txtVehicles);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.numLeasePeriod);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.numFCcostPerVehicle);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.numSCcostPerVehicle);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.FCTotal);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.SCTotal);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "roiLease";
            this.Size = new System.Drawing.Size(904, 336);
            this.Resize += new System.EventHandler(this.roiLease_Resize);
            this.Leave += new System.EventHandler(this.roiLease_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numLeasePeriod)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFCcostPerVehicle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numSCcostPerVehicle)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        public override void LoadFromData()
        {
            XMLData.RentaLiaROI roi = GetROI();
            if (roi == null) return;
            roiData = roi.Lease;

            // Each Value assignment below raises ValueChanged; the guard keeps UpdateCalcs and
            // SaveToData from copying not-yet-loaded control values over roiData mid-load.
            LoadingControl = true;

            txtVehicles.Text = NumVehicles().ToString();
            numLeasePeriod.Value = roiData.LeasePeriod;
            numFCcostPerVehicle.Value = roiData.FCcostPerVehicle;
            numSCcostPerVehicle.Value = roiData.SCcostPerVehicle;
            FCTotal.DirectEntry = false;
            // Only overridden totals are restored; the others come from UpdateCalcs at the end of
            // this method.
            if (roiData.FCtotalOverride)
            {
                FCTotal.TotalOverride = roiData.FCannualCost;
            }
            SCTotal.DirectEntry = false;
            if (roiData.SCtotalOverride)
            {
                SCTotal.TotalOverride = roiData.SCannualCost;
            }

            LoadingControl = false;

            Note.LoadFromData(roiData.Detail);

            Base.InitialState(roiData.Active);

            UpdateCalcs();
        }

        public override void SaveToData()
        {
            if (roiData == null) return;

            roiData.LeasePeriod = Convert.ToInt32(numLeasePeriod.Value);
            roiData.FCcostPerVehicle = Convert.ToDecimal(numFCcostPerVehicle.Value);
            roiData.SCcostPerVehicle = Convert.ToDecimal(numSCcostPerVehicle.Value);
            // Totals are stored as full decimals, so a yearly figure such as 10,000 / 3 keeps its
            // fraction.
            roiData.FCannualCost = FCTotal.Total;
            roiData.SCannualCost = SCTotal.Total;
            roiData.FCtotalOverride = FCTotal.Overridden;
            roiData.SCtotalOverride = SCTotal.Overridden;

            Note.SaveToData();
        }

        /// <summary>
        /// Yearly lease = cost per vehicle x vehicles / lease period in years; an overridden total
        /// keeps the typed figure.
        /// </summary>
        public void UpdateCalcs()
        {
            if (LoadingControl) return;
            if (roiData == null) return;

            // Both totals share the lease period and vehicle count, so a change to numLeasePeriod
            // recomputes both.
            FCTotal.Total = Annual(Input(numFCcostPerVehicle));
            SCTotal.Total = Annual(Input(numSCcostPerVehicle));

            SaveToData();
        }

        /// <summary>
        /// Spreads the whole-fleet cost over the lease: with 12,000 per vehicle, 10 vehicles and 4
        /// years, 12,000 x 10 / 4 gives 30,000 a year.
        /// </summary>
        private decimal Annual(decimal costPerVehicle)
        {
            decimal years = Input(numLeasePeriod);
            // A zero period would throw DivideByZeroException on decimal division, so it yields a
            // zero yearly cost instead.
            if (years == 0) return 0;
            // NumVehicles is read on each recalculation rather than taken from txtVehicles.
            return costPerVehicle * NumVehicles() / years;
        }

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

        private void roiLease_Leave(object sender, EventArgs e)
        {
            // Saves whenever focus leaves the tab, which also catches Note edits that never pass
            // through UpdateCalcs.
            SaveToData();
        }

        private void roiLease_Resize(object sender, EventArgs e)
        {
            Note.NoteResize();
        }
    }
}
