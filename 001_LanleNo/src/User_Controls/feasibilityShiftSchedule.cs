/*
 * Edits a fixed grid of shifts and their breaks with check boxes and HH:mm pickers, keeps a
 * ShiftSchedule in step with them, and draws it as a day strip. LoadFromData fills the controls
 * from a ShiftScheduleData and then runs Schedule_Changed once. After that, every box or picker
 * change runs Schedule_Changed, which rebuilds the schedule through UpdateSchedule, repaints the
 * strip and tells a feasibilityShift parent. SaveToData writes the rebuilt schedule back into the
 * object that was loaded, and does nothing before a load. The time properties read the schedule as
 * it was last rebuilt.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using LanleNo.User_Classes;
using XMLData;
using XMLData.XMLFEASIBILITY;

namespace LanleNo.User_Controls
{
	/// <summary>
	/// Edits a ShiftScheduleData: up to NUMSHIFTS shifts, each with NUMBREAKS breaks and their
	/// finishing flags, over a day strip that shows them. The ShiftSchedule holds the entries
	/// while they are edited; every change is reported to the shift tab.
	/// </summary>
	public class feasibilityShiftSchedule : System.Windows.Forms.UserControl
	{
		/// <summary>
		/// Height of every row and the step between rows; each shift takes NUMBREAKS + 1 rows. If
		/// NUMBREAKS were 2, shift index 1 would start at 84 + 1 * 3 * 20 = 144.
		/// </summary>
		private const int ROW_HEIGHT = 20;
		/// <summary>
		/// First shift row, below the strip (which ends at y 60) and the column headings at y 64.
		/// </summary>
		private const int SHIFT_TOP = 84;
		private ShiftScheduleData srcData = null;
		private ShiftSchedule schedule;
		/// <summary>
		/// Set while LoadFromData writes the controls, so the change events they raise return at
		/// once instead of rebuilding the schedule from half-loaded rows.
		/// </summary>
		private bool loadingData = false;
		private Panel pnlDay;
		private Label lblStart;
		private Label lblEnd;
		private Label lblFinish;
		private CheckBox[] shiftUse;
		private DateTimePicker[] shiftStart;
		private DateTimePicker[] shiftEnd;
		private CheckBox[] shiftFinish;
		private CheckBox[,] breakUse;
		private DateTimePicker[,] breakStart;
		private DateTimePicker[,] breakEnd;
		private CheckBox[,] breakFinish;

		public feasibilityShiftSchedule()
		{
			InitializeComponent();
			schedule = new ShiftSchedule();
		}

		/// <summary>
		/// The rows are built in code. Each box and picker comes from AddCheck or AddTime, which
		/// add it to Controls and hook it to Schedule_Changed. The control's height is set to fit
		/// all NUMSHIFTS * (NUMBREAKS + 1) rows.
		/// </summary>
		private void InitializeComponent()
		{
			int shifts = ScheduleDefaults.NUMSHIFTS;
			int breaks = ScheduleDefaults.NUMBREAKS;
			this.pnlDay = new System.Windows.Forms.Panel();
			this.lblStart = new System.Windows.Forms.Label();
			this.lblEnd = new System.Windows.Forms.Label();
			this.lblFinish = new System.Windows.Forms.Label();
			this.shiftUse = new CheckBox[shifts];
			this.shiftStart = new DateTimePicker[shifts];
			this.shiftEnd = new DateTimePicker[shifts];
			this.shiftFinish = new CheckBox[shifts];
			this.breakUse = new CheckBox[shifts, breaks];
			this.breakStart = new DateTimePicker[shifts, breaks];
			this.breakEnd = new DateTimePicker[shifts, breaks];
			this.breakFinish = new CheckBox[shifts, breaks];
			this.SuspendLayout();
			// 
			// pnlDay
			// 
			this.pnlDay.BackColor = System.Drawing.Color.White;
			this.pnlDay.Location = new System.Drawing.Point(4, 4);
			this.pnlDay.Name = "pnlDay";
			this.pnlDay.Size = new System.Drawing.Size(652, 56);
			this.pnlDay.TabIndex = 0;
			this.pnlDay.Paint += new System.Windows.Forms.PaintEventHandler(this.pnlDay_Paint);
			// 
			// lblStart, lblEnd, lblFinish
			// 
			this.lblStart.ForeColor = System.Drawing.Color.White;
			this.lblStart.Location = new System.Drawing.Point(110, 64);
			this.lblStart.Size = new System.Drawing.Size(70, 16);
			this.lblStart.Text = "Start";
			this.lblEnd.ForeColor = System.Drawing.Color.White;
			this.lblEnd.Location = new System.Drawing.Point(190, 64);
			this.lblEnd.Size = new System.Drawing.Size(70, 16);
			this.lblEnd.Text = "End";
			this.lblFinish.ForeColor = System.Drawing.Color.White;
			this.lblFinish.Location = new System.Drawing.Point(270, 64);
			this.lblFinish.Size = new System.Drawing.Size(120, 16);
			this.lblFinish.Text = "Finish Charge";
			// 
			// one row per shift, its breaks below it
			// 
			for (int s = 0; s < shifts; s++)
			{
				int top = SHIFT_TOP + s * (breaks + 1) * ROW_HEIGHT;
				this.shiftUse[s] = AddCheck("Shift " + (s + 1), 4, top, 100);
				this.shiftStart[s] = AddTime(110, top);
				this.shiftEnd[s] = AddTime(190, top);
				this.shiftFinish[s] = AddCheck("After Shift", 270, top, 120);
				for (int b = 0; b < breaks; b++)
				{
					int row = top + (b + 1) * ROW_HEIGHT;
					this.breakUse[s, b] = AddCheck("Break " + (b + 1), 24, row, 80);
					this.breakStart[s, b] = AddTime(110, row);
					this.breakEnd[s, b] = AddTime(190, row);
					this.breakFinish[s, b] = AddCheck("During Break", 270, row, 120);
				}
			}
			// 
			// feasibilityShiftSchedule
			// 
			this.BackColor = System.Drawing.SystemColors.AppWorkspace;
			this.Controls.Add(this.lblFinish);
			this.Controls.Add(this.lblEnd);
			this.Controls.Add(this.lblStart);
			this.Controls.Add(this.pnlDay);
			this.Name = "feasibilityShiftSchedule";
			this.Size = new System.Drawing.Size(672, SHIFT_TOP + shifts * (breaks + 1) * ROW_HEIGHT);
			this.ResumeLayout(false);
		}

		private CheckBox AddCheck(string text, int x, int y, int width)
		{
			CheckBox check = new CheckBox();
			check.ForeColor = System.Drawing.Color.White;
			check.Location = new System.Drawing.Point(x, y);
			check.Size = new System.Drawing.Size(width, ROW_HEIGHT);
			check.Text = text;
			check.CheckedChanged += new System.EventHandler(this.Schedule_Changed);
			this.Controls.Add(check);
			return check;
		}

		/// <summary>
		/// Only the time of day shown here is used; ScheduleTime discards the picker's date.
		/// </summary>
		private DateTimePicker AddTime(int x, int y)
		{
			DateTimePicker picker = new DateTimePicker();
			picker.CustomFormat = "HH:mm";
			picker.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			picker.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
			picker.Location = new System.Drawing.Point(x, y);
			picker.ShowUpDown = true;
			picker.Size = new System.Drawing.Size(70, ROW_HEIGHT);
			picker.ValueChanged += new System.EventHandler(this.Schedule_Changed);
			this.Controls.Add(picker);
			return picker;
		}

		/// <summary>
		/// Shows the schedule and reports it to the shift tab.
		/// </summary>
		public void LoadFromData(ShiftScheduleData src)
		{
			// Kept so SaveToData writes back into the same object.
			srcData = src;
			loadingData = true;
			// Reads NUMSHIFTS entries of shiftData and NUMBREAKS entries of each BreakData, so src
			// must hold at least that many.
			for (int s = 0; s < ScheduleDefaults.NUMSHIFTS; s++)
			{
				ScheduleData sd = src.shiftData[s];
				shiftUse[s].Checked = sd.InUse;
				shiftStart[s].Value = sd.Start;
				shiftEnd[s].Value = sd.End;
				shiftFinish[s].Checked = sd.FinishAfterShift;
				for (int b = 0; b < ScheduleDefaults.NUMBREAKS; b++)
				{
					breakUse[s, b].Checked = sd.BreakData[b].InUse;
					breakStart[s, b].Value = sd.BreakData[b].Start;
					breakEnd[s, b].Value = sd.BreakData[b].End;
					breakFinish[s, b].Checked = sd.BreakData[b].Finish;
				}
			}
			loadingData = false;
			// The changes made while loading were ignored, so one call here builds the schedule,
			// redraws the strip and reports to the parent.
			Schedule_Changed(this, EventArgs.Empty);
		}

		/// <summary>
		/// Writes the shifts in use first, in order of start, each with its breaks in use first;
		/// NumberOfShifts counts the shifts in use.
		/// </summary>
		public void SaveToData()
		{
			// Nothing has been loaded yet, so there is nowhere to write.
			if (srcData == null)
				return;
			// Rebuilds from the controls first. The data then takes slot s of the schedule as it
			// stands after that, not row s of the controls directly.
			UpdateSchedule();
			// Both counters are rebuilt from zero. A shift that is not in use is still written
			// with its times and breaks.
			srcData.NumberOfShifts = 0;
			for (int s = 0; s < ScheduleDefaults.NUMSHIFTS; s++)
			{
				ShiftData sd = schedule[s];
				ScheduleData dest = srcData.shiftData[s];
				dest.Start = sd.Start;
				dest.End = sd.End;
				dest.InUse = sd.InUse;
				dest.FinishAfterShift = sd.FinishAfterShift;
				dest.NumberOfBreaks = 0;
				for (int b = 0; b < ScheduleDefaults.NUMBREAKS; b++)
				{
					BreakData bd = sd.BreakInfo(b);
					dest.BreakData[b].Start = bd.Start;
					dest.BreakData[b].End = bd.End;
					dest.BreakData[b].InUse = bd.InUse;
					dest.BreakData[b].Finish = bd.Finish;
					// Counts the breaks in use even when their shift is not in use.
					if (bd.InUse)
						dest.NumberOfBreaks++;
				}
				if (sd.InUse)
					srcData.NumberOfShifts++;
			}
		}

		/// <summary>
		/// The day less the shifts in use, plus their breaks.
		/// </summary>
		public string TimeAvailableForCharging
		{
			// If MinutesInDay is 1440, one shift of 06:00 to 14:00 with a 30-minute break gives
			// 1440 - 480 + 30 = 990, shown as "16:30".
			get { return HoursMinutes(BetweenShiftMinutes() + BreakMinutes()); }
		}

		public string TimeBetweenShifts
		{
			get { return HoursMinutes(BetweenShiftMinutes()); }
		}

		public string TotalBreakTime
		{
			get { return HoursMinutes(BreakMinutes()); }
		}

		private int BetweenShiftMinutes()
		{
			// Starts from a whole day and subtracts each shift in use. UpdateSchedule puts End at
			// least one minute after Start, so each shift takes 1 to 1440 minutes.
			int minutes = EnergyProfile.MinutesInDay;
			for (int s = 0; s < ShiftSchedule.NUMSHIFTS; s++)
			{
				if (schedule[s].InUse)
					minutes -= (int)schedule[s].End.Subtract(schedule[s].Start).TotalMinutes;
			}
			return minutes;
		}

		private int BreakMinutes()
		{
			int minutes = 0;
			for (int s = 0; s < ShiftSchedule.NUMSHIFTS; s++)
			{
				for (int b = 0; b < ShiftData.NUMBREAKS; b++)
				{
					// The breaks of a shift that is not in use are skipped, even when ticked.
					if (schedule[s].InUse && schedule[s].BreakInfo(b).InUse)
						minutes += schedule[s].BreakInfo(b).Duration;
				}
			}
			return minutes;
		}

		private static string HoursMinutes(int minutes)
		{
			// Hours are not padded and minutes take two digits: 65 gives "1:05".
			return string.Format("{0}:{1:00}", minutes / 60, minutes % 60);
		}

		/// <summary>
		/// Takes the times of day from the pickers onto the schedule's day, which begins at
		/// ScheduleDefaults.DefaultStart: a shift that starts earlier in the day starts on the next
		/// day, and every end, like every break, falls after its start.
		/// </summary>
		private void UpdateSchedule()
		{
			// Each shift is placed at or after DefaultStart, each break at or after its shift's
			// start, and each end one minute or more after its start. If DefaultStart is 06:00, a
			// shift picked as 02:00 to 10:00 lands at 02:00 to 10:00 of the next day.
			for (int s = 0; s < ShiftSchedule.NUMSHIFTS; s++)
			{
				ShiftData sd = schedule[s];
				sd.InUse = shiftUse[s].Checked;
				sd.Start = ScheduleTime(shiftStart[s], ScheduleDefaults.DefaultStart);
				// Anchoring one minute after Start makes an end equal to the start roll to the
				// next day, so 08:00 to 08:00 is a 24-hour shift.
				sd.End = ScheduleTime(shiftEnd[s], sd.Start.AddMinutes(1));
				sd.FinishAfterShift = shiftFinish[s].Checked;
				for (int b = 0; b < ShiftData.NUMBREAKS; b++)
				{
					BreakData bd = sd.BreakInfo(b);
					bd.InUse = breakUse[s, b].Checked;
					// A break picked earlier in the day than its shift's start rolls to the next
					// day.
					bd.Start = ScheduleTime(breakStart[s, b], sd.Start);
					bd.End = ScheduleTime(breakEnd[s, b], bd.Start.AddMinutes(1));
					bd.Finish = breakFinish[s, b].Checked;
				}
				// Breaks are sorted only after all of a shift's breaks are set, and the shifts
				// only after all of them are set.
				schedule.SortBreaks(s);
			}
			schedule.Sort();
		}

		/// <summary>
		/// Gives the first moment at or after earliest with the picker's time of day, so the result
		/// falls in [earliest, earliest + 1 day).
		/// </summary>
		private static DateTime ScheduleTime(DateTimePicker picker, DateTime earliest)
		{
			DateTime time = earliest.Date + picker.Value.TimeOfDay;
			// For example, if earliest is 22:00 and the picker shows 01:30, the same-day 01:30 is
			// earlier, so the result moves to 01:30 of the next day.
			if (time < earliest)
				time = time.AddDays(1);
			return time;
		}

		/// <summary>
		/// The schedule is rebuilt before the repaint is requested, so the strip draws the new
		/// times. Only a feasibilityShift parent is told of the change.
		/// </summary>
		private void Schedule_Changed(object sender, System.EventArgs e)
		{
			if (loadingData)
				return;
			UpdateSchedule();
			pnlDay.Invalidate();
			feasibilityShift shift = this.Parent as feasibilityShift;
			if (shift != null)
				shift.ShiftChanged();
		}

		/// <summary>
		/// One row of cells a shift, GridResolution cells an hour, each drawn with the image of the
		/// shift, break or finishing break it falls in; the hours are marked every two hours.
		/// </summary>
		private void pnlDay_Paint(object sender, PaintEventArgs e)
		{
			// Cells per hour come from the loaded data's GridResolution. The value is 2 before a
			// load, or when it is below 1, which gives 48 cells.
			int perHour = (srcData == null || srcData.GridResolution < 1) ? 2 : srcData.GridResolution;
			int cells = 24 * perHour;
			float cellWidth = (float)pnlDay.ClientSize.Width / cells;
			for (int c = 0; c < cells; c++)
			{
				// Integer minutes from DefaultStart; at 4 cells an hour, cell 5 starts 75 minutes
				// in.
				DateTime dt = ScheduleDefaults.DefaultStart.AddMinutes(c * 60 / perHour);
				for (int s = 0; s < ShiftSchedule.NUMSHIFTS; s++)
				{
					ShiftData sd = schedule[s];
					Image cell = schedule.ImgUnused;
					// A cell takes the image of whatever covers its start time only.
					if (sd.Hit(dt))
					{
						int b = sd.BreakHit(dt);
						if (b < 0)
							cell = sd.ImgShift;
						else
							cell = sd.BreakInfo(b).Finish ? sd.ImgBreakFinish : sd.ImgBreak;
					}
					// Each shift gets its own strip, 12 pixels high, stacked in shift order.
					e.Graphics.DrawImage(cell, c * cellWidth, s * 12, cellWidth, 12);
				}
				// Labels every 2 * perHour cells, that is every two hours, at the cell's left
				// edge.
				if (c % (2 * perHour) == 0)
					e.Graphics.DrawString(dt.ToString("HH:mm"), this.Font, Brushes.Black, c * cellWidth, 38);
			}
		}
	}
}
