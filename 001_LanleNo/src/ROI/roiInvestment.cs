/*
 * Edits the investment side of the ROI: two rows, fast charge and standard, each with charger
 * units, cost per charger, battery change equipment and infrastructure, plus their net difference.
 * LoadFromData copies the ROI's Investment record into the controls while LoadingControl blocks
 * recalculation, then runs UpdateCalcs once. Each edit to an input, the override checkbox or the
 * total's ClearOverride event goes through UpdateCalc to UpdateCalcs. UpdateCalcs recomputes both
 * rows and the net total, then writes everything back with SaveToData. Leaving the control saves
 * as well.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using XMLData.XMLROI;

namespace LanleNo.ROI
{
    /// <summary>
    /// Investment: what fast charging costs against standard charging (chargers, battery change
    /// equipment, infrastructure). Its Base stays inactive and hidden: the summaries add the
    /// investment section for a page whose Base is not active.
    /// </summary>
    public class roiInvestment : roiTabControl
    {
        /// <summary>
        /// Investment record of the ROI from GetROI. It stays null until LoadFromData finds an ROI,
        /// and UpdateCalcs and SaveToData do nothing while it is null.
        /// </summary>
        private roiInvestmentData roiData = null;

        /// <summary>
        /// Guards UpdateCalcs. It is set in the constructor and again around the control loads in
        /// LoadFromData.
        /// </summary>
        private bool LoadingControl = false;

        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label7;
        private C1.Win.C1Input.C1NumericEdit numChargerUnits;
        private C1.Win.C1Input.C1NumericEdit numFastChargerCost;
        private C1.Win.C1Input.C1NumericEdit numFastEquipment;
        private C1.Win.C1Input.C1NumericEdit numFastInfrastructure;
        private C1.Win.C1Input.C1NumericEdit FastTotal;
        private System.Windows.Forms.Label label8;
        private C1.Win.C1Input.C1NumericEdit numStandardChargerUnits;
        private C1.Win.C1Input.C1NumericEdit numStandardChargerCost;
        private C1.Win.C1Input.C1NumericEdit numStandardEquipment;
        private C1.Win.C1Input.C1NumericEdit numStandardInfrastructure;
        private C1.Win.C1Input.C1NumericEdit StandardTotal;
        private System.Windows.Forms.CheckBox chkUnitsOverride;
        private System.Windows.Forms.Label label9;
        private LanleNo.BaseControls.TotalBase Total;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public roiInvestment()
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
            this.label3 = new System.Windows.Forms.Label();
            this.label4 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.numChargerUnits = new C1.Win.C1Input.C1NumericEdit();
            this.numFastChargerCost = new C1.Win.C1Input.C1NumericEdit();
            this.numFastEquipment = new C1.Win.C1Input.C1NumericEdit();
            this.numFastInfrastructure = new C1.Win.C1Input.C1NumericEdit();
            this.FastTotal = new C1.Win.C1Input.C1NumericEdit();
            this.label8 = new System.Windows.Forms.Label();
            this.numStandardChargerUnits = new C1.Win.C1Input.C1NumericEdit();
            this.numStandardChargerCost = new C1.Win.C1Input.C1NumericEdit();
            this.numStandardEquipment = new C1.Win.C1Input.C1NumericEdit();
            this.numStandardInfrastructure = new C1.Win.C1Input.C1NumericEdit();
            this.StandardTotal = new C1.Win.C1Input.C1NumericEdit();
            this.chkUnitsOverride = new System.Windows.Forms.CheckBox();
            this.label9 = new System.Windows.Forms.Label();
            this.Total = new LanleNo.BaseControls.TotalBase();
            ((System.ComponentModel.ISupportInitialize)(this.numChargerUnits)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFastChargerCost)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFastEquipment)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFastInfrastructure)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.FastTotal)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardChargerUnits)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardChargerCost)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardEquipment)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardInfrastructure)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.StandardTotal)).BeginInit();
            this.SuspendLayout();
            // 
            // Base
            // 
            this.Base.BackColor = System.Drawing.Color.Gray;
            this.Base.Dock = System.Windows.Forms.DockStyle.Top;
            this.Base.flgActive = false;
            this.Base.Location = new System.Drawing.Point(0, 0);
            this.Base.Name = "Base";
            this.Base.Size = new System.Drawing.Size(904, 48);
            this.Base.TabIndex = 0;
            this.Base.Visible = false;
            // 
            // Note
            // 
            this.Note.BackColor = System.Drawing.Color.Gray;
            this.Note.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.Note.Location = new System.Drawing.Point(0, 231);
            this.Note.Name = "Note";
            this.Note.Size = new System.Drawing.Size(904, 105);
            this.Note.TabIndex = 13;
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
            this.label1.Text = "Investment";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label2.Location = new System.Drawing.Point(232, 72);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(64, 56);
            this.label2.TabIndex = 103;
            this.label2.Text = "Units";
            this.label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label3.Location = new System.Drawing.Point(296, 72);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(88, 56);
            this.label3.TabIndex = 104;
            this.label3.Text = "Cost per Charger";
            this.label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label4.Location = new System.Drawing.Point(392, 72);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(96, 56);
            this.label4.TabIndex = 105;
            this.label4.Text = "Battery Change Equipment";
            this.label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label5.Location = new System.Drawing.Point(488, 72);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(112, 56);
            this.label5.TabIndex = 106;
            this.label5.Text = "Infrastructure";
            this.label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label6.Location = new System.Drawing.Point(600, 72);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(96, 56);
            this.label6.TabIndex = 107;
            this.label6.Text = "Total";
            this.label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // label7
            // 
            this.label7.BackColor = System.Drawing.Color.Transparent;
            this.label7.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label7.Location = new System.Drawing.Point(136, 136);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(88, 24);
            this.label7.TabIndex = 108;
            this.label7.Text = "Fast Charge";
            this.label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // numChargerUnits
            // 
            this.numChargerUnits.DataType = typeof(int);
            this.numChargerUnits.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numChargerUnits.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numChargerUnits.Location = new System.Drawing.Point(232, 136);
            this.numChargerUnits.Name = "numChargerUnits";
            this.numChargerUnits.Size = new System.Drawing.Size(56, 22);
            this.numChargerUnits.TabIndex = 1;
            this.numChargerUnits.Tag = null;
            this.numChargerUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numChargerUnits.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numChargerUnits.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFastChargerCost
            // 
            this.numFastChargerCost.DataType = typeof(int);
            this.numFastChargerCost.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFastChargerCost.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numFastChargerCost.Location = new System.Drawing.Point(296, 136);
            this.numFastChargerCost.Name = "numFastChargerCost";
            this.numFastChargerCost.Size = new System.Drawing.Size(88, 22);
            this.numFastChargerCost.TabIndex = 2;
            this.numFastChargerCost.Tag = null;
            this.numFastChargerCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFastChargerCost.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFastChargerCost.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFastEquipment
            // 
            this.numFastEquipment.DataType = typeof(int);
            this.numFastEquipment.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFastEquipment.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numFastEquipment.Location = new System.Drawing.Point(392, 136);
            this.numFastEquipment.Name = "numFastEquipment";
            this.numFastEquipment.Size = new System.Drawing.Size(88, 22);
            this.numFastEquipment.TabIndex = 3;
            this.numFastEquipment.Tag = null;
            this.numFastEquipment.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFastEquipment.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFastEquipment.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numFastInfrastructure
            // 
            this.numFastInfrastructure.DataType = typeof(int);
            this.numFastInfrastructure.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numFastInfrastructure.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numFastInfrastructure.Location = new System.Drawing.Point(488, 136);
            this.numFastInfrastructure.Name = "numFastInfrastructure";
            this.numFastInfrastructure.Size = new System.Drawing.Size(88, 22);
            this.numFastInfrastructure.TabIndex = 4;
            this.numFastInfrastructure.Tag = null;
            this.numFastInfrastructure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numFastInfrastructure.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numFastInfrastructure.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // FastTotal
            // 
            this.FastTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.FastTotal.Enabled = false;
            this.FastTotal.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.FastTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.FastTotal.Location = new System.Drawing.Point(600, 136);
            this.FastTotal.Name = "FastTotal";
            this.FastTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.FastTotal.ReadOnly = true;
            this.FastTotal.Size = new System.Drawing.Size(96, 22);
            this.FastTotal.TabIndex = 5;
            this.FastTotal.Tag = null;
            this.FastTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.FastTotal.Value = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.FastTotal.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // label8
            // 
            this.label8.BackColor = System.Drawing.Color.Transparent;
            this.label8.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label8.Location = new System.Drawing.Point(136, 168);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(88, 24);
            this.label8.TabIndex = 109;
            this.label8.Text = "Standard";
            this.label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // numStandardChargerUnits
            // 
            this.numStandardChargerUnits.DataType = typeof(int);
            this.numStandardChargerUnits.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numStandardChargerUnits.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numStandardChargerUnits.Location = new System.Drawing.Point(232, 168);
            this.numStandardChargerUnits.Name = "numStandardChargerUnits";
            this.numStandardChargerUnits.Size = new System.Drawing.Size(56, 22);
            this.numStandardChargerUnits.TabIndex = 6;
            this.numStandardChargerUnits.Tag = null;
            this.numStandardChargerUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numStandardChargerUnits.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numStandardChargerUnits.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numStandardChargerCost
            // 
            this.numStandardChargerCost.DataType = typeof(int);
            this.numStandardChargerCost.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numStandardChargerCost.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numStandardChargerCost.Location = new System.Drawing.Point(296, 168);
            this.numStandardChargerCost.Name = "numStandardChargerCost";
            this.numStandardChargerCost.Size = new System.Drawing.Size(88, 22);
            this.numStandardChargerCost.TabIndex = 7;
            this.numStandardChargerCost.Tag = null;
            this.numStandardChargerCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numStandardChargerCost.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numStandardChargerCost.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numStandardEquipment
            // 
            this.numStandardEquipment.DataType = typeof(int);
            this.numStandardEquipment.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numStandardEquipment.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numStandardEquipment.Location = new System.Drawing.Point(392, 168);
            this.numStandardEquipment.Name = "numStandardEquipment";
            this.numStandardEquipment.Size = new System.Drawing.Size(88, 22);
            this.numStandardEquipment.TabIndex = 8;
            this.numStandardEquipment.Tag = null;
            this.numStandardEquipment.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numStandardEquipment.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numStandardEquipment.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // numStandardInfrastructure
            // 
            this.numStandardInfrastructure.DataType = typeof(int);
            this.numStandardInfrastructure.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numStandardInfrastructure.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numStandardInfrastructure.Location = new System.Drawing.Point(488, 168);
            this.numStandardInfrastructure.Name = "numStandardInfrastructure";
            this.numStandardInfrastructure.Size = new System.Drawing.Size(88, 22);
            this.numStandardInfrastructure.TabIndex = 9;
            this.numStandardInfrastructure.Tag = null;
            this.numStandardInfrastructure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numStandardInfrastructure.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numStandardInfrastructure.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // StandardTotal
            // 
            this.StandardTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.StandardTotal.Enabled = false;
            this.StandardTotal.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.StandardTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.StandardTotal.Location = new System.Drawing.Point(600, 168);
            this.StandardTotal.Name = "StandardTotal";
            this.StandardTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.StandardTotal.ReadOnly = true;
            this.StandardTotal.Size = new System.Drawing.Size(96, 22);
            this.StandardTotal.TabIndex = 10;
            this.StandardTotal.Tag = null;
            this.StandardTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.StandardTotal.Value = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.StandardTotal.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // chkUnitsOverride
            // 
            this.chkUnitsOverride.BackColor = System.Drawing.Color.Transparent;
            this.chkUnitsOverride.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.chkUnitsOverride.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.chkUnitsOverride.Location = new System.Drawing.Point(232, 200);
            this.chkUnitsOverride.Name = "chkUnitsOverride";
            this.chkUnitsOverride.Size = new System.Drawing.Size(168, 24);
            this.chkUnitsOverride.TabIndex = 11;
            this.chkUnitsOverride.Text = "Override Units";
            this.chkUnitsOverride.CheckedChanged += new System.EventHandler(this.UpdateCalc);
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
            this.label9.Text = "NET INVESTMENT";
            // 
            // Total
            // 
            this.Total.DirectEntry = false;
            this.Total.Location = new System.Drawing.Point(704, 136);
            this.Total.Name = "Total";
            this.Total.Overridden = false;
            this.Total.Size = new System.Drawing.Size(120, 24);
            this.Total.TabIndex = 12;
            this.Total.Total = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.Total.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // roiInvestment
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.numChargerUnits);
            this.Controls.Add(this.numFastChargerCost);
            this.Controls.Add(this.numFastEquipment);
            this.Controls.Add(this.numFastInfrastructure);
            this.Controls.Add(this.FastTotal);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.numStandardChargerUnits);
            this.Controls.Add(this.numStandardChargerCost);
            this.Controls.Add(this.numStandardEquipment);
            this.Controls.Add(this.numStandardInfrastructure);
            this.Controls.Add(this.StandardTotal);
            this.Controls.Add(this.chkUnitsOverride);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.Total);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "roiInvestment";
            this.Size = new System.Drawing.Size(904, 336);
            this.Resize += new System.EventHandler(this.roiInvestment_Resize);
            this.Leave += new System.EventHandler(this.roiInvestment_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numChargerUnits)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFastChargerCost)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFastEquipment)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numFastInfrastructure)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.FastTotal)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardChargerUnits)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardChargerCost)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardEquipment)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numStandardInfrastructure)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.StandardTotal)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        public override void LoadFromData()
        {
            XMLData.RentaLiaROI roi = GetROI();
            // With no ROI the method returns early, leaving roiData, the controls and
            // LoadingControl as they were.
            if (roi == null) return;
            roiData = roi.Investment;

            // Each value assigned below fires ValueChanged into UpdateCalcs. Without this flag,
            // the first assignment would save the still-unloaded controls over the rest of
            // roiData.
            LoadingControl = true;

            chkUnitsOverride.Checked = roiData.ChargerUnitsOverride;
            numChargerUnits.Value = roiData.ChargerUnits;
            numStandardChargerUnits.Value = roiData.StandardChargerUnits;
            numFastChargerCost.Value = roiData.FastChargerCost;
            numStandardChargerCost.Value = roiData.StandardChargerCost;
            numFastEquipment.Value = roiData.FastEquipmentChangeCost;
            numStandardEquipment.Value = roiData.StandardEquipmentChangeCost;
            numFastInfrastructure.Value = roiData.FastChargeInfrastructureCost;
            numStandardInfrastructure.Value = roiData.StandardChargeInfrastructureCost;
            Total.DirectEntry = false;
            // Only an overridden record passes its saved TotalInvestment to the total control.
            // Otherwise the total comes from the UpdateCalcs run below.
            if (roiData.TotalOverride)
            {
                Total.TotalOverride = roiData.TotalInvestment;
            }

            // Cleared before the final UpdateCalcs so that recalculation is not blocked.
            LoadingControl = false;

            Note.LoadFromData(roiData.Detail);

            UpdateCalcs();
        }

        public override void SaveToData()
        {
            // Nothing is saved before LoadFromData has found an ROI.
            if (roiData == null) return;

            roiData.ChargerUnitsOverride = chkUnitsOverride.Checked;
            roiData.ChargerUnits = Convert.ToInt32(numChargerUnits.Value);
            roiData.StandardChargerUnits = Convert.ToInt32(numStandardChargerUnits.Value);
            roiData.FastChargerCost = Convert.ToInt32(numFastChargerCost.Value);
            roiData.StandardChargerCost = Convert.ToInt32(numStandardChargerCost.Value);
            roiData.FastEquipmentChangeCost = Convert.ToInt32(numFastEquipment.Value);
            roiData.StandardEquipmentChangeCost = Convert.ToInt32(numStandardEquipment.Value);
            roiData.FastChargeInfrastructureCost = Convert.ToInt32(numFastInfrastructure.Value);
            roiData.StandardChargeInfrastructureCost = Convert.ToInt32(numStandardInfrastructure.Value);
            // Convert.ToInt32 rounds the decimal total to the nearest whole number, with halves
            // going to even, so 20500.5 is stored as 20500.
            roiData.TotalInvestment = Convert.ToInt32(Total.Total);
            roiData.TotalOverride = Total.Overridden;

            Note.SaveToData();
        }

        /// <summary>
        /// Net increase = fast charge cost less standard cost, each units x cost per charger +
        /// equipment + infrastructure. Unless the units are overridden there is one charger a
        /// vehicle; an overridden total keeps the typed figure.
        /// </summary>
        public void UpdateCalcs()
        {
            if (LoadingControl) return;
            if (roiData == null) return;

            // Without the override, both unit counts follow NumVehicles. Setting them can re-enter
            // UpdateCalcs through their ValueChanged handlers.
            if (!chkUnitsOverride.Checked)
            {
                numChargerUnits.Value = NumVehicles();
                numStandardChargerUnits.Value = NumVehicles();
            }
            // Unit fields are editable only while overridden, since otherwise the next
            // recalculation would replace a typed count.
            numChargerUnits.Enabled = chkUnitsOverride.Checked;
            numStandardChargerUnits.Enabled = chkUnitsOverride.Checked;
            // Example: 4 units at 5000 plus 2000 equipment and 3000 infrastructure gives 25000; a
            // standard row of 4 at 1000 plus 500 and 0 gives 4500.
            FastTotal.Value = Input(numChargerUnits) * Input(numFastChargerCost) + Input(numFastEquipment) + Input(numFastInfrastructure);
            StandardTotal.Value = Input(numStandardChargerUnits) * Input(numStandardChargerCost) + Input(numStandardEquipment) + Input(numStandardInfrastructure);
            // Continuing the example, Total receives 25000 - 4500 = 20500.
            Total.Total = Convert.ToDecimal(FastTotal.Value) - Convert.ToDecimal(StandardTotal.Value);

            // Saving here means roiData holds the controls' values after each recalculation.
            SaveToData();
        }

        private void UpdateCalc(object sender, EventArgs e)
        {
            UpdateCalcs();
        }

        private void roiInvestment_Leave(object sender, EventArgs e)
        {
            // Saves again on leaving, capturing any change that did not pass through UpdateCalcs.
            SaveToData();
        }

        private void roiInvestment_Resize(object sender, EventArgs e)
        {
            Note.NoteResize();
        }
    }
}
