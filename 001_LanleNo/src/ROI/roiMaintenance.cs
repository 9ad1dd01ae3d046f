/*
 * Edits the maintenance part of the ROI data. LoadFromData copies roiMaintenanceData from GetROI
 * into the controls. UpdateCalcs multiplies the per-vehicle figure by the vehicle count into
 * Total, and SaveToData writes the controls back. LoadingControl holds off recomputation until a
 * load finishes. Every recompute and every Leave saves, so TotalSavings tracks what the tab shows.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using XMLData.XMLROI;

namespace LanleNo.ROI
{
    /// <summary>
    /// Maintenance savings: the yearly upkeep of the spare batteries, per vehicle.
    /// </summary>
    public class roiMaintenance : roiTabControl
    {
        /// <summary>
        /// Stays null until LoadFromData finds an ROI. SaveToData, UpdateCalcs and
        /// Base_ChangeActive all do nothing while it is null.
        /// </summary>
        private roiMaintenanceData roiData = null;

        private bool LoadingControl = false;

        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.TextBox txtVehicles;
        private System.Windows.Forms.Label label4;
        private C1.Win.C1Input.C1NumericEdit numMaintenance;
        private System.Windows.Forms.Label label5;
        private LanleNo.BaseControls.TotalBase Total;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public roiMaintenance()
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
            this.numMaintenance = new C1.Win.C1Input.C1NumericEdit();
            this.label5 = new System.Windows.Forms.Label();
            this.Total = new LanleNo.BaseControls.TotalBase();
            ((System.ComponentModel.ISupportInitialize)(this.numMaintenance)).BeginInit();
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
            this.Note.TabIndex = 3;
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
            this.label1.Text = "Maintenance";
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
            this.label4.Size = new System.Drawing.Size(160, 56);
            this.label4.TabIndex = 105;
            this.label4.Text = "Annual Battery Maintenance per Vehicle";
            this.label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numMaintenance
            // 
            this.numMaintenance.DataType = typeof(int);
            this.numMaintenance.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numMaintenance.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numMaintenance.Location = new System.Drawing.Point(144, 136);
            this.numMaintenance.Name = "numMaintenance";
            this.numMaintenance.Size = new System.Drawing.Size(96, 22);
            this.numMaintenance.TabIndex = 1;
            this.numMaintenance.Tag = null;
            this.numMaintenance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numMaintenance.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numMaintenance.ValueChanged += new System.EventHandler(this.UpdateCalc);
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
            this.Total.TabIndex = 2;
            this.Total.Total = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.Total.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // roiMaintenance
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.txtVehicles);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.numMaintenance);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.Total);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "roiMaintenance";
            this.Size = new System.Drawing.Size(904, 272);
            this.Resize += new System.EventHandler(this.roiMaintenance_Resize);
            this.Leave += new System.EventHandler(this.roiMaintenance_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numMaintenance)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        public override void LoadFromData()
        {
            XMLData.RentaLiaROI roi = GetROI();
            // With no ROI, roiData is left as it was, so on a first call the tab stays inert.
            if (roi == null) return;
            roiData = roi.Maintenance;

            // Each Value set below raises ValueChanged. Without this flag, UpdateCalcs would call
            // SaveToData mid-load and write Total's state into TotalOverride and TotalSavings
            // before they are read back, losing a stored override.
            LoadingControl = true;

            txtVehicles.Text = NumVehicles().ToString();
            numMaintenance.Value = roiData.Maintenance;
            Total.DirectEntry = false;
            // Only a stored override is pushed into Total; otherwise UpdateCalcs below fills it.
            if (roiData.TotalOverride)
            {
                Total.TotalOverride = roiData.TotalSavings;
            }

            LoadingControl = false;

            Note.LoadFromData(roiData.Detail);

            Base.InitialState(roiData.Active);

            // Runs once the flag is cleared, so the total reflects all loaded values and is
            // written back.
            UpdateCalcs();
        }

        public override void SaveToData()
        {
            if (roiData == null) return;

            roiData.Maintenance = Convert.ToInt32(numMaintenance.Value);
            // Convert.ToInt32 rounds a decimal to the nearest whole number, with halves going to
            // even, so 2.5 is stored as 2.
            roiData.TotalSavings = Convert.ToInt32(Total.Total);
            roiData.TotalOverride = Total.Overridden;

            Note.SaveToData();
        }

        /// <summary>
        /// Savings = maintenance per vehicle x vehicles; an overridden total keeps the typed
        /// figure.
        /// </summary>
        public void UpdateCalcs()
        {
            if (LoadingControl) return;
            if (roiData == null) return;

            // For example, 250 per vehicle with 12 vehicles gives 3000.
            Total.Total = Input(numMaintenance) * NumVehicles();

            // Writes back on every recompute, so TotalSavings matches the displayed Total.
            SaveToData();
        }

        /// <summary>
        /// Shared by numMaintenance.ValueChanged and Total.ClearOverride, so clearing an override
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

        private void roiMaintenance_Leave(object sender, EventArgs e)
        {
            // Also saves the note, which raises no UpdateCalc when it is edited.
            SaveToData();
        }

        private void roiMaintenance_Resize(object sender, EventArgs e)
        {
            Note.NoteResize();
        }
    }
}
