/*
 * Edits the safety inputs of the loaded ROI and keeps its annual savings figure and data record
 * current. LoadFromData takes the safety record from GetROI and fills the three numeric editors
 * and the total while LoadingControl is raised, so their ValueChanged events do nothing. It then
 * runs UpdateCalcs once. After that, each editor change or cleared override recomputes the total
 * and writes the screen back through SaveToData, and leaving the control saves again.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using XMLData.XMLROI;

namespace LanleNo.ROI
{
    /// <summary>
    /// Safety savings: the yearly incidents, the share of them fast charging avoids and what one
    /// incident costs.
    /// </summary>
    public class roiSafety : roiTabControl
    {
        /// <summary>
        /// The safety record from the last LoadFromData; while it is null, SaveToData, UpdateCalcs
        /// and Base_ChangeActive do nothing.
        /// </summary>
        private roiSafetyData roiData = null;

        /// <summary>
        /// While true, UpdateCalcs returns at once, so editor events cannot compute or save.
        /// </summary>
        private bool LoadingControl = false;

        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private C1.Win.C1Input.C1NumericEdit numIncidents;
        private System.Windows.Forms.Label label3;
        private C1.Win.C1Input.C1NumericEdit numIncidentReduction;
        private System.Windows.Forms.Label label4;
        private C1.Win.C1Input.C1NumericEdit numCostPerIncident;
        private System.Windows.Forms.Label label5;
        private LanleNo.BaseControls.TotalBase Total;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public roiSafety()
        {
            // Stays true until LoadFromData runs, so designer-time ValueChanged events cannot
            // reach UpdateCalcs before data exists.
            LoadingControl = true;
            // This call is required by the Windows.Forms Designer.
            InitializeComponent();

            // Runs after InitializeComponent because Note must exist before it can size itself.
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
            this.numIncidents = new C1.Win.C1Input.C1NumericEdit();
            this.label3 = new System.Windows.Forms.Label();
            this.numIncidentReduction = new C1.Win.C1Input.C1NumericEdit();
            this.label4 = new System.Windows.Forms.Label();
            this.numCostPerIncident = new C1.Win.C1Input.C1NumericEdit();
            this.label5 = new System.Windows.Forms.Label();
            this.Total = new LanleNo.BaseControls.TotalBase();
            ((System.ComponentModel.ISupportInitialize)(this.numIncidents)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numIncidentReduction)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numCostPerIncident)).BeginInit();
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
            this.Note.TabIndex = 5;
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
            this.label1.Text = "Safety";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label2.Location = new System.Drawing.Point(136, 72);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(96, 56);
            this.label2.TabIndex = 103;
            this.label2.Text = "Incidents per Year";
            this.label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numIncidents
            // 
            this.numIncidents.DataType = typeof(int);
            this.numIncidents.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numIncidents.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numIncidents.Location = new System.Drawing.Point(136, 136);
            this.numIncidents.Name = "numIncidents";
            this.numIncidents.Size = new System.Drawing.Size(64, 22);
            this.numIncidents.TabIndex = 1;
            this.numIncidents.Tag = null;
            this.numIncidents.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numIncidents.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numIncidents.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label3.Location = new System.Drawing.Point(248, 72);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(96, 56);
            this.label3.TabIndex = 104;
            this.label3.Text = "Incident Reduction (%)";
            this.label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numIncidentReduction
            // 
            this.numIncidentReduction.DataType = typeof(int);
            this.numIncidentReduction.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numIncidentReduction.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numIncidentReduction.Location = new System.Drawing.Point(248, 136);
            this.numIncidentReduction.Name = "numIncidentReduction";
            this.numIncidentReduction.Size = new System.Drawing.Size(64, 22);
            this.numIncidentReduction.TabIndex = 2;
            this.numIncidentReduction.Tag = null;
            this.numIncidentReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numIncidentReduction.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numIncidentReduction.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label4.Location = new System.Drawing.Point(360, 72);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(96, 56);
            this.label4.TabIndex = 105;
            this.label4.Text = "Cost per Incident";
            this.label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numCostPerIncident
            // 
            this.numCostPerIncident.DataType = typeof(int);
            this.numCostPerIncident.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numCostPerIncident.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numCostPerIncident.Location = new System.Drawing.Point(360, 136);
            this.numCostPerIncident.Name = "numCostPerIncident";
            this.numCostPerIncident.Size = new System.Drawing.Size(96, 22);
            this.numCostPerIncident.TabIndex = 3;
            this.numCostPerIncident.Tag = null;
            this.numCostPerIncident.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numCostPerIncident.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numCostPerIncident.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label5.Location = new System.Drawing.Point(704, 112);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(136, 24);
            this.label5.TabIndex = 106;
            this.label5.Text = "ANNUAL SAVINGS";
            // 
            // Total
            // 
            this.Total.DirectEntry = false;
            this.Total.Location = new System.Drawing.Point(704, 136);
            this.Total.Name = "Total";
            this.Total.Overridden = false;
            this.Total.Size = new System.Drawing.Size(120, 24);
            this.Total.TabIndex = 4;
            this.Total.Total = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.Total.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // roiSafety
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.numIncidents);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.numIncidentReduction);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.numCostPerIncident);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.Total);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "roiSafety";
            this.Size = new System.Drawing.Size(904, 272);
            this.Resize += new System.EventHandler(this.roiSafety_Resize);
            this.Leave += new System.EventHandler(this.roiSafety_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numIncidents)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numIncidentReduction)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numCostPerIncident)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        public override void LoadFromData()
        {
            XMLData.RentaLiaROI roi = GetROI();
            // Without an ROI, the earlier record and the values on screen stay as they were.
            if (roi == null) return;
            roiData = roi.Safety;

            // Raised again because setting each Value below fires UpdateCalc. Without it, the
            // first assignment would save the not-yet-loaded reduction and cost back into roiData
            // before they are read.
            LoadingControl = true;

            numIncidents.Value = roiData.Incidents;
            numIncidentReduction.Value = roiData.IncidentReduction;
            numCostPerIncident.Value = roiData.CostPerIncident;
            Total.DirectEntry = false;
            // Only an overridden total is pushed to the control; otherwise UpdateCalcs below
            // computes it.
            if (roiData.TotalOverride)
            {
                Total.TotalOverride = roiData.TotalSavings;
            }

            // Must be false before UpdateCalcs at the end, or that call would return without
            // computing.
            LoadingControl = false;

            Note.LoadFromData(roiData.Detail);

            Base.InitialState(roiData.Active);

            UpdateCalcs();
        }

        public override void SaveToData()
        {
            if (roiData == null) return;

            roiData.Incidents = Convert.ToInt32(numIncidents.Value);
            roiData.IncidentReduction = Convert.ToInt32(numIncidentReduction.Value);
            roiData.CostPerIncident = Convert.ToInt32(numCostPerIncident.Value);
            // Convert.ToInt32 rounds a decimal to the nearest whole number, with halves going to
            // even, so 1234.5 is stored as 1234.
            roiData.TotalSavings = Convert.ToInt32(Total.Total);
            // Saved so the next LoadFromData restores the typed total instead of the computed one.
            roiData.TotalOverride = Total.Overridden;

            Note.SaveToData();
        }

        /// <summary>
        /// Savings = incidents x reduction (percent) / 100 x cost per incident; an overridden total
        /// keeps the typed figure.
        /// </summary>
        public void UpdateCalcs()
        {
            if (LoadingControl) return;
            if (roiData == null) return;

            // Example: 12 incidents, 25 percent and 4000 each give 12 * 25 / 100 * 4000 = 12000.
            Total.Total = Input(numIncidents) * Input(numIncidentReduction) / 100 * Input(numCostPerIncident);

            // Saves on every recompute, so roiData.TotalSavings stays current for the summary and
            // the printed report.
            SaveToData();
        }

        /// <summary>
        /// Shared handler for the ValueChanged event of all three editors and for Total's
        /// ClearOverride.
        /// </summary>
        private void UpdateCalc(object sender, EventArgs e)
        {
            UpdateCalcs();
        }

        private void Base_ChangeActive(object sender, LanleNo.BaseControls.ActiveChangedArgs e)
        {
            // Ignores active changes raised before data is loaded.
            if (roiData == null) return;

            // Stored immediately, because SaveToData does not write Active.
            roiData.Active = e.IsActive;
        }

        private void roiSafety_Leave(object sender, EventArgs e)
        {
            // Catches changes that raised no UpdateCalc here, such as the Note's text or the
            // total's override state.
            SaveToData();
        }

        private void roiSafety_Resize(object sender, EventArgs e)
        {
            // Lets the Note re-lay itself out whenever the control's size changes.
            Note.NoteResize();
        }
    }
}
