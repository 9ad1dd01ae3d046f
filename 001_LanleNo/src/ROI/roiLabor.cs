/*
 * Labor savings tab that computes its annual total from two integer inputs and mirrors its
 * controls into the roiLaborData of the loaded ROI. LoadFromData binds the data, fills the
 * controls under the LoadingControl guard, then recomputes once. After that, every input change or
 * cleared override passes through UpdateCalc to UpdateCalcs, which sets Total and writes all
 * controls back through SaveToData; leaving the tab also saves.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using XMLData.XMLROI;

namespace LanleNo.ROI
{
    /// <summary>
    /// Labor savings: the employees no longer needed for battery changing, at their yearly cost.
    /// </summary>
    public class roiLabor : roiTabControl
    {
        /// <summary>
        /// Stays null until LoadFromData finds an ROI; SaveToData, UpdateCalcs and
        /// Base_ChangeActive all return early while it is null.
        /// </summary>
        private roiLaborData roiData = null;

        private bool LoadingControl = false;

        private LanleNo.BaseControls.TabBase Base;
        private LanleNo.BaseControls.NoteBase Note;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private C1.Win.C1Input.C1NumericEdit numEmployee;
        private System.Windows.Forms.Label label3;
        private C1.Win.C1Input.C1NumericEdit numSaveEmployee;
        private System.Windows.Forms.Label label4;
        private LanleNo.BaseControls.TotalBase Total;
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        public roiLabor()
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
            this.numEmployee = new C1.Win.C1Input.C1NumericEdit();
            this.label3 = new System.Windows.Forms.Label();
            this.numSaveEmployee = new C1.Win.C1Input.C1NumericEdit();
            this.label4 = new System.Windows.Forms.Label();
            this.Total = new LanleNo.BaseControls.TotalBase();
            ((System.ComponentModel.ISupportInitialize)(this.numEmployee)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numSaveEmployee)).BeginInit();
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
            this.Note.TabIndex = 4;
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
            this.label1.Text = "Labor";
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
            this.label2.Text = "Employees Saved";
            this.label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numEmployee
            // 
            this.numEmployee.DataType = typeof(int);
            this.numEmployee.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numEmployee.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.numEmployee.Location = new System.Drawing.Point(136, 136);
            this.numEmployee.Name = "numEmployee";
            this.numEmployee.Size = new System.Drawing.Size(64, 22);
            this.numEmployee.TabIndex = 1;
            this.numEmployee.Tag = null;
            this.numEmployee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numEmployee.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numEmployee.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label3.Location = new System.Drawing.Point(248, 72);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(120, 56);
            this.label3.TabIndex = 104;
            this.label3.Text = "Annual Cost per Employee";
            this.label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft;
            // 
            // numSaveEmployee
            // 
            this.numSaveEmployee.DataType = typeof(int);
            this.numSaveEmployee.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.numSaveEmployee.FormatType = C1.Win.C1Input.FormatTypeEnum.CurrencyFixed;
            this.numSaveEmployee.Location = new System.Drawing.Point(248, 136);
            this.numSaveEmployee.Name = "numSaveEmployee";
            this.numSaveEmployee.Size = new System.Drawing.Size(96, 22);
            this.numSaveEmployee.TabIndex = 2;
            this.numSaveEmployee.Tag = null;
            this.numSaveEmployee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numSaveEmployee.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.numSaveEmployee.ValueChanged += new System.EventHandler(this.UpdateCalc);
            // 
            // label4
            // 
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label4.Location = new System.Drawing.Point(704, 112);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(136, 24);
            this.label4.TabIndex = 105;
            this.label4.Text = "ANNUAL SAVINGS";
            // 
            // Total
            // 
            this.Total.DirectEntry = false;
            this.Total.Location = new System.Drawing.Point(704, 136);
            this.Total.Name = "Total";
            this.Total.Overridden = false;
            this.Total.Size = new System.Drawing.Size(120, 24);
            this.Total.TabIndex = 3;
            this.Total.Total = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.Total.ClearOverride += new LanleNo.BaseControls.ClearOverrideEventHandler(this.UpdateCalc);
            // 
            // roiLabor
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.numEmployee);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.numSaveEmployee);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.Total);
            this.Controls.Add(this.Base);
            this.Controls.Add(this.Note);
            this.Name = "roiLabor";
            this.Size = new System.Drawing.Size(904, 272);
            this.Resize += new System.EventHandler(this.roiLabor_Resize);
            this.Leave += new System.EventHandler(this.roiLabor_Leave);
            ((System.ComponentModel.ISupportInitialize)(this.numEmployee)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numSaveEmployee)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        public override void LoadFromData()
        {
            XMLData.RentaLiaROI roi = GetROI();
            if (roi == null) return;
            roiData = roi.Labor;

            // Without this guard, setting numEmployee below would fire UpdateCalcs and SaveToData,
            // writing the still-old numSaveEmployee value into roiData.SaveEmployee before the
            // next line reads it.
            LoadingControl = true;

            numEmployee.Value = roiData.NumEmployee;
            numSaveEmployee.Value = roiData.SaveEmployee;
            Total.DirectEntry = false;
            // A total that is not overridden is not restored here; UpdateCalcs at the end
            // recomputes it from the inputs.
            if (roiData.TotalOverride)
            {
                Total.TotalOverride = roiData.TotalSavings;
            }

            LoadingControl = false;

            Note.LoadFromData(roiData.Detail);

            Base.InitialState(roiData.Active);

            // Runs after the guard is cleared, so the total and the saved data match the loaded
            // inputs.
            UpdateCalcs();
        }

        public override void SaveToData()
        {
            if (roiData == null) return;

            roiData.NumEmployee = Convert.ToInt32(numEmployee.Value);
            roiData.SaveEmployee = Convert.ToInt32(numSaveEmployee.Value);
            // Convert.ToInt32 rounds the decimal total to the nearest whole number, halves to
            // even, so 2.5 is stored as 2 and 3.5 as 4; a total beyond Int32 range throws
            // OverflowException.
            roiData.TotalSavings = Convert.ToInt32(Total.Total);
            roiData.TotalOverride = Total.Overridden;

            Note.SaveToData();
        }

        /// <summary>
        /// Savings = employees saved x yearly cost of one; an overridden total keeps the typed
        /// figure.
        /// </summary>
        public void UpdateCalcs()
        {
            if (LoadingControl) return;
            if (roiData == null) return;

            // Example: 3 employees saved at 40,000 a year gives 120,000.
            Total.Total = Input(numEmployee) * Input(numSaveEmployee);

            // Writes the new total back at once, so roiData stays current without waiting for the
            // Leave event.
            SaveToData();
        }

        private void UpdateCalc(object sender, EventArgs e)
        {
            UpdateCalcs();
        }

        private void Base_ChangeActive(object sender, LanleNo.BaseControls.ActiveChangedArgs e)
        {
            // Ignores active changes raised before data is loaded.
            if (roiData == null) return;

            // Only the flag changes here; no recalculation or save follows.
            roiData.Active = e.IsActive;
        }

        private void roiLabor_Leave(object sender, EventArgs e)
        {
            SaveToData();
        }

        private void roiLabor_Resize(object sender, EventArgs e)
        {
            Note.NoteResize();
        }
    }
}
