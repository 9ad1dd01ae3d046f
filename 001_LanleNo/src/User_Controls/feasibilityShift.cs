/*
 * A tab control that shows and edits the shift schedule for one vehicle, with an analysis panel, a
 * weekly work-day picker and a finishing dialog. LoadFromData picks the shift data: the vehicle's
 * own custom shift when it uses one, otherwise the shared feasibility shift data on the main form.
 * The schedule and work-day controls are then filled from it. SaveToData writes edits back into
 * that same object. Toggling the Custom Shift box saves the current edits first, then switches the
 * source and reloads.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Data.SqlClient;
using LanleNo.User_Classes;
using LanleNo.User_Controls;
using XMLData;


namespace LanleNo.User_Controls
    {
    public class feasibilityShift : System.Windows.Forms.UserControl
        {
        private feasibilityShiftSchedule Schedule;
        private feasibilityShiftAnalysis Analysis;
        private feasibilityTabBase Base;
        private feasibilityWeeklySchedule WeeklySchedule;
        private System.Windows.Forms.Button btnFinish;

        private Vehicle parent;
        private System.Windows.Forms.CheckBox chkCustomShift;
        /// <summary>
        /// The shift data currently shown: either the vehicle's custom shift or the shared one, so
        /// edits go straight into whichever object it points to.
        /// </summary>
        private ShiftScheduleData FeasData=null;
        private VehicleData vehicle = null;




        private System.ComponentModel.Container components=null;

        public feasibilityShift(Vehicle Parent)
            {
            // This call is required by the Windows.Forms Designer.
            InitializeComponent();

            // Add any constructor code after InitializeComponent call
            parent = Parent;
            // Schedule is built here rather than in InitializeComponent, so it is placed just
            // below the Base header by reading Base's height after that control exists.
            this.SuspendLayout();

            //create the schedule object
			Schedule=new feasibilityShiftSchedule();
			// feasibilityShiftSchedule
			Schedule.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));

            Schedule.Location = new System.Drawing.Point(0, Base.ClientSize.Height);
			Schedule.Name = "Schedule";
            Schedule.Size = new System.Drawing.Size(Schedule.ClientSize.Width, Schedule.ClientSize.Height);
			Base.TabIndex = 3;
			this.Controls.Add(Schedule);

            this.ResumeLayout(false);
            // If this changes the box, CheckedChanged runs now; vehicle and FeasData are still
            // null at this point, so the handler does nothing.
            chkCustomShift.Checked=Parent.CustomShift;


            }


        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
            {
            if (disposing)
                {
                if (components != null)
                    {
                    components.Dispose();
                    }
                }
            base.Dispose(disposing);
            }

        #region Component Designer generated code
        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
            {
            this.btnFinish = new System.Windows.Forms.Button();
            this.chkCustomShift = new System.Windows.Forms.CheckBox();
            this.WeeklySchedule = new LanleNo.User_Controls.feasibilityWeeklySchedule();
            this.Analysis = new LanleNo.User_Controls.feasibilityShiftAnalysis();
            this.Base = new LanleNo.User_Controls.feasibilityTabBase();
            this.SuspendLayout();
            // 
            // btnFinish
            // 
            this.btnFinish.BackColor = System.Drawing.SystemColors.ButtonFace;
            this.btnFinish.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F);
            this.btnFinish.Location = new System.Drawing.Point(704, 408);
            this.btnFinish.Name = "btnFinish";
            this.btnFinish.Size = new System.Drawing.Size(114, 32);
            this.btnFinish.TabIndex = 2;
            this.btnFinish.Text = "Adjust Finishing";
            this.btnFinish.UseVisualStyleBackColor = false;
            this.btnFinish.Click += new System.EventHandler(this.btnFinish_Click);
            // 
            // chkCustomShift
            // 
            this.chkCustomShift.AutoSize = true;
            this.chkCustomShift.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold);
            this.chkCustomShift.ForeColor = System.Drawing.Color.White;
            this.chkCustomShift.Location = new System.Drawing.Point(3, 31);
            this.chkCustomShift.Name = "chkCustomShift";
            this.chkCustomShift.Size = new System.Drawing.Size(112, 20);
            this.chkCustomShift.TabIndex = 3;
            this.chkCustomShift.Text = "Custom Shift";
            this.chkCustomShift.UseVisualStyleBackColor = true;
            this.chkCustomShift.CheckedChanged += new System.EventHandler(this.chkCustomShift_CheckedChanged);
            // 
            // WeeklySchedule
            // 
            this.WeeklySchedule.BackColor = System.Drawing.Color.Gray;
            this.WeeklySchedule.Location = new System.Drawing.Point(680, 272);
            this.WeeklySchedule.Name = "WeeklySchedule";
            this.WeeklySchedule.Size = new System.Drawing.Size(168, 128);
            this.WeeklySchedule.TabIndex = 1;
            this.WeeklySchedule.WorkDays = 5;
            this.WeeklySchedule.Load += new System.EventHandler(this.WeeklySchedule_Load);
            // 
            // Analysis
            // 
            this.Analysis.BackColor = System.Drawing.Color.Gray;
            this.Analysis.Location = new System.Drawing.Point(680, 32);
            this.Analysis.Name = "Analysis";
            this.Analysis.Size = new System.Drawing.Size(168, 232);
            this.Analysis.TabIndex = 0;
            // 
            // Base
            // 
            this.Base.BackColor = System.Drawing.Color.Transparent;
            this.Base.Dock = System.Windows.Forms.DockStyle.Top;
            this.Base.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold);
            this.Base.Location = new System.Drawing.Point(0, 0);
            this.Base.Name = "Base";
            this.Base.Size = new System.Drawing.Size(893, 48);
            this.Base.TabIndex = 2;
            // 
            // feasibilityShift
            // 
            this.BackColor = System.Drawing.SystemColors.AppWorkspace;
            this.Controls.Add(this.chkCustomShift);
            this.Controls.Add(this.btnFinish);
            this.Controls.Add(this.WeeklySchedule);
            this.Controls.Add(this.Analysis);
            this.Controls.Add(this.Base);
            this.Name = "feasibilityShift";
            this.Size = new System.Drawing.Size(893, 504);
            this.Load += new System.EventHandler(this.feasibilityShift_Load);
            this.Enter += new System.EventHandler(this.feasibilityShift_Enter);
            this.ResumeLayout(false);
            this.PerformLayout();

            }


		
		#endregion

        private void feasibilityShift_Load(object sender, System.EventArgs e)
            {
            Base.SetLearnMoreLink(LearnMoreLink.custCompanyLink);
            }


        public ShiftScheduleData ShiftData
            {
            set
                {
                this.FeasData = value;
                }
            get
                {
                return this.FeasData;
                }

            }

 
        public void LoadFromData(VehicleData Vehicle)
			{
            vehicle = Vehicle;
            LoadFromVehicle();
    		}

        private void LoadFromVehicle()
            {
            if (vehicle != null)
                {
                // The flag chooses the source each time, so a reload after a toggle swaps FeasData
                // to the other object.
                if (vehicle.UseCustomShift)
                    FeasData = vehicle.customShift;
                else
                    {
                    MainForm mainForm = MainForm.getMainForm();
                    FeasData = mainForm.contact.feasibility.shiftData;
                    }

                // With no shift data, the child controls keep their previous contents.
                if (FeasData == null)
                    return;

                Schedule.LoadFromData(FeasData);
                WeeklySchedule.WorkDays = FeasData.WorkDaysPerWeek;
                chkCustomShift.Checked = vehicle.UseCustomShift;
                }
            }
        /// <summary>
        /// Does nothing until LoadFromData has found shift data; the work days go in first, then
        /// the schedule writes its own fields.
        /// </summary>
        public void SaveToData()
		 	{
            if (FeasData == null)
                return;
            FeasData.WorkDaysPerWeek = WeeklySchedule.WorkDays;
            Schedule.SaveToData();
            }

        /// <summary>
        /// The picker may load before any data is set, so the guard leaves its designer default of
        /// 5 work days in place.
        /// </summary>
        private void WeeklySchedule_Load(object sender, System.EventArgs e)
            {
            if (FeasData == null)
                return;
            WeeklySchedule.WorkDays = FeasData.WorkDaysPerWeek;
            }

        /// <summary>
        /// Copies the schedule's computed times into the read-only analysis fields, then asks the
        /// main form to redraw its charge graph from the new values.
        /// </summary>
        public void ShiftChanged()
            {
            Analysis.DowntimeField.Text =Schedule.TimeAvailableForCharging;
            Analysis.BetweenField.Text = Schedule.TimeBetweenShifts;
            Analysis.BreakTimeField.Text = Schedule.TotalBreakTime;
            MainForm mainForm = MainForm.getMainForm();
            mainForm.UpdateChargeGraph();
 
            }

        private void feasibilityShift_Enter(object sender, System.EventArgs e)
            {
            
                }


        private void btnFinish_Click(object sender, System.EventArgs e)
            {
            // The dialog gets the current work-day count as its input.
            LanleNo.Forms.FinishSchedule Finish = new LanleNo.Forms.FinishSchedule(WeeklySchedule.WorkDays);
            Finish.ShowDialog();

            }

        private void chkCustomShift_CheckedChanged(object sender, System.EventArgs e)
            {
            // The edits are saved into the old source before the switch; otherwise they would be
            // lost when FeasData is repointed.
            SaveToData();

            if (vehicle != null)
                {
                vehicle.UseCustomShift = chkCustomShift.Checked;
                parent.CustomShift = chkCustomShift.Checked;
                // Reloading here shows the newly chosen shift data. Setting the box to the value
                // it already holds does not raise this handler again.
                LoadFromVehicle();
                }

            }
        }

    }
