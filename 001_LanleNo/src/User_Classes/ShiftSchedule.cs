/*
 * Models a working day of shifts in two forms. ShiftScheduleData is a persisted record holding one
 * XML ScheduleData per shift slot, plus finish data and optional per-shift power draw and battery
 * counts; its Copy builds a separate instance. ShiftData is one timed shift with a fixed set of
 * BreakData slots. ShiftSchedule owns the list of ShiftData slots with their bitmaps, answers
 * which shift or break a time falls in, and keeps in-use entries packed at the front in start
 * order. Sorting and clearing move and reset values inside the existing slot objects, so each
 * slot's bitmaps stay with its position.
 */
using System;
using System.Windows.Forms;
using System.Collections;
using System.Drawing;
using XMLData;
using XMLFEASIBILITY = XMLData.XMLFEASIBILITY;
using System.Xml;

namespace LanleNo.User_Classes

{
    /// <summary>
    /// Per-shift settings as read from and written to XML; every array is sized to
    /// ScheduleDefaults.NUMSHIFTS, while numberOfShifts says how many leading slots get saved.
    /// </summary>
    public class ShiftScheduleData
    {
        private int numberOfShifts;
        private int workDaysPerWeek;
        private int gridResolution;

        public XMLData.XMLFEASIBILITY.ScheduleData[] shiftData;
        public XMLData.XMLFEASIBILITY.FinishData finish;

        /// <summary>
        /// Per-shift power draw and battery counts, indexed by shift slot; the matching use flags
        /// decide whether they apply, see UsingShiftPower.
        /// </summary>
        private double[] powerDrawPerShift;
        private bool usePowerDrawPerShift;
        private double[] batteriesPerShift;
        private bool useBatteriesPerShift;

        /// <summary>
        /// The arrays and slot objects must exist before ClearData runs, because ClearData resets
        /// each slot and writes into both per-shift arrays.
        /// </summary>
        public ShiftScheduleData()
        {
            shiftData = new XMLData.XMLFEASIBILITY.ScheduleData[ScheduleDefaults.NUMSHIFTS];
            for (int idx = 0; idx < ScheduleDefaults.NUMSHIFTS; idx++)
            {
                shiftData[idx] = new XMLFEASIBILITY.ScheduleData();
            }
            finish = new XMLFEASIBILITY.FinishData();
            powerDrawPerShift = new double[ScheduleDefaults.NUMSHIFTS];
            batteriesPerShift = new double[ScheduleDefaults.NUMSHIFTS];
            ClearData();
        }
        /// <summary>
        /// The new instance's constructor already allocates its own slots and arrays, which are
        /// then overwritten: ScheduleData and FinishData through their own Copy methods, and the
        /// double arrays element by element, so later edits to the copy's arrays don't reach this
        /// object's arrays.
        /// </summary>
        public ShiftScheduleData Copy()
        {
            ShiftScheduleData sd = new ShiftScheduleData();
            sd.numberOfShifts = this.numberOfShifts;
            sd.workDaysPerWeek = this.workDaysPerWeek;
            sd.gridResolution = this.gridResolution;
            for (int i = 0; i < this.shiftData.Length; i++)
            {
                sd.shiftData[i] = this.shiftData[i].Copy();
            }
            sd.finish = this.finish.Copy();
            for (int i = 0; i < powerDrawPerShift.GetLength(0); i++)
            {
                sd.powerDrawPerShift[i] = this.powerDrawPerShift[i];
            }
            sd.usePowerDrawPerShift = this.usePowerDrawPerShift;
            sd.useBatteriesPerShift = this.useBatteriesPerShift;
            Array.Copy(this.batteriesPerShift, sd.batteriesPerShift, this.batteriesPerShift.Length);
            return sd;
        }
        /// <summary>
        /// Resets to zero shifts, five work days and grid resolution 2, clears every slot, zeroes
        /// the per-shift power and battery values and turns off useBatteriesPerShift.
        /// </summary>
        public void ClearData()
        {
            numberOfShifts = 0;
            workDaysPerWeek = 5;
            gridResolution = 2;
            for (int idx = 0; idx < ScheduleDefaults.NUMSHIFTS; idx++)
            {
                shiftData[idx].ClearData();
                this.powerDrawPerShift[idx] = 0.0;
                this.batteriesPerShift[idx] = 0.0;
            }
            this.useBatteriesPerShift = false;
        }
         public int NumberOfShifts
        {
            get { return this.numberOfShifts; } 
            set { this.numberOfShifts = value; }
        }
       public int WorkDaysPerWeek
        {
            get { return this.workDaysPerWeek; } 
            set { this.workDaysPerWeek = value; }
        }
        public int GridResolution
        {
            get { return this.gridResolution; } 
            set { this.gridResolution = value; }
        }
        /// <summary>
        /// Fills slot Index from the node; Index is not range-checked, so it must lie within
        /// 0..NUMSHIFTS-1.
        /// </summary>
        public void LoadSchedule(XmlNode node, int Index)
        {
            shiftData[Index].LoadData(node);
        }
        /// <summary>
        /// Writes only the first numberOfShifts slots in slot order, so numberOfShifts must not
        /// exceed the array length, and slots past it are left out of the output.
        /// </summary>
        public void SaveSchedule(XmlTextWriter tw)
        {
            for (int idx = 0; idx < numberOfShifts; idx++)
                shiftData[idx].SaveData(tw);
        }
        public XMLFEASIBILITY.FinishData Finish
        {
            get { return finish; }
            set { finish = value; }
        }
        public void LoadFinishData(XmlNode node)
        {
            finish.LoadData(node);
        }
        public void SaveFinishData(XmlTextWriter tw)
        {
            finish.SaveData(tw);
        }
        public bool UsePowerDrawPerShift
        {
            get { return usePowerDrawPerShift; }
            set { usePowerDrawPerShift = value; }
        }
        public double GetPowerDraw(int ShiftIndex)
        {
            return this.powerDrawPerShift[ShiftIndex];
        }
        public void SetPowerDraw(int ShiftIndex, double AmpsPerHour)
        {
            this.powerDrawPerShift[ShiftIndex] = AmpsPerHour;
        }
        public bool UseBatteriesPerShift
        {
            get { return useBatteriesPerShift; }
            set { useBatteriesPerShift = value; }
        }
        public double GetBatteriesPerShift(int ShiftIndex)
        {
            return this.batteriesPerShift[ShiftIndex];
        }
        public void SetBatteriesPerShift(int ShiftIndex, double Count)
        {
            this.batteriesPerShift[ShiftIndex] = Count;
        }
        /// <summary>
        /// True when either per-shift power draw or per-shift battery counts are enabled; the
        /// non-short-circuit | on two bools gives the same result as || here.
        /// </summary>
        public bool UsingShiftPower
        {
            get { return usePowerDrawPerShift | useBatteriesPerShift; }
        }
    }
	/// <summary>
	/// One shift slot: a time span, flags, display bitmaps and NUMBREAKS BreakData slots that are
	/// created once in the constructor and reused for the life of the object.
	/// </summary>
	public class ShiftData
	{
		public DateTime Start;
		public DateTime End;
		public bool InUse;
        public bool FinishAfterShift;
		public Image ImgShift;
		public Image ImgBreak;
		public Image ImgBreakFinish;
		public ArrayList Break = new ArrayList();
		public static int NUMBREAKS = ScheduleDefaults.NUMBREAKS;
		/// <summary>
		/// Breaks start at this fixed moment, so a new break has equal Start and End.
		/// </summary>
		DateTime DefaultStart = new DateTime(1958,1,17,6,0,0);

		public ShiftData()
		{
			for (int idx=0;idx<ShiftData.NUMBREAKS;idx++)
			{
				BreakData bd = new BreakData(this);
				Break.Add(bd);
				bd.Start = DefaultStart;
				bd.End = DefaultStart;
				bd.InUse = false;
				bd.Finish = false;
			}
		}
		/// <summary>
		/// Returns null for indexes at or past NUMBREAKS; a negative index reaches the ArrayList,
		/// which throws.
		/// </summary>
		public BreakData BreakInfo(int idx)
		{
			if (idx >= ShiftData.NUMBREAKS) return null;
			BreakData bd = Break[idx] as BreakData;
			return bd;
		}
		/// <summary>
		/// Half-open test: a shift from 06:00 to 14:00 contains 06:00 and 13:59 but not 14:00, and
		/// an unused shift never matches.
		/// </summary>
		public bool Hit(DateTime dt)
		{
			if (!InUse) return false;
			if (DateTime.Compare(dt,Start) >= 0 && DateTime.Compare(dt,End)< 0)
				return true;
			return false;
		}
		/// <summary>
		/// Gives the index of the first break whose Hit accepts dt, or -1 when the shift is unused
		/// or no break matches.
		/// </summary>
		public int BreakHit(DateTime dt)
		{
			if (!InUse) return -1;
			for (int idx = 0; idx<ShiftData.NUMBREAKS;idx++)
			{
				BreakData bd = BreakInfo(idx);
				if (bd != null)
				{
					if (bd.Hit(dt)) return idx;
				}
			}
			return -1;
		}
		/// <summary>
		/// Start and End are left as they are; only the flags and the breaks are reset.
		/// </summary>
		public void Clear()
		{
			for (int idx=0;idx<ShiftData.NUMBREAKS;idx++) BreakInfo(idx).Clear();
			InUse = false;
            FinishAfterShift = false;
		}
		/// <summary>
		/// Copies values into dest's existing break objects rather than sharing the list, and
		/// leaves dest's bitmaps alone; Sort relies on this, so swapping contents never moves
		/// images between slots. dest must already hold its NUMBREAKS breaks.
		/// </summary>
		public void Copy(ShiftData dest)
		{
			dest.Start = Start;
			dest.End = End;
			dest.InUse = InUse;
            dest.FinishAfterShift = FinishAfterShift;
			for (int idx=0;idx<ScheduleDefaults.NUMBREAKS;idx++) BreakInfo(idx).Copy(dest.BreakInfo(idx));

		}
	}
    /// <summary>
    /// Owns the NUMSHIFTS ShiftData slots and keeps them ordered.
    /// </summary>
    public class ShiftSchedule
    {
        public static int NUMSHIFTS = ScheduleDefaults.NUMSHIFTS;
        public static int DEFYEAR = 1958;
        public static int DEFMONTH = 1;
        public static int DEFDAY = 17;
        public static int DEFHOUR = 5;
        public static int DEFMINUTE = 0;
        public static int DEFSECOND = 0;
        public static int DEFMSECOND = 0;
        public Image ImgUnused;
        public ArrayList Shift = new ArrayList();
        DateTime DefaultStart = new DateTime(1958, 1, 17, 6, 0, 0);

        public ShiftSchedule()
        {
            ShiftData sd;
            MainForm mf = MainForm.getMainForm();

            // Bitmaps are loaded as embedded resources located through the MainForm type, so
            // MainForm.getMainForm must return a form instance before a schedule is built.
            ImgUnused = new Bitmap(mf.GetType(), "UnusedCell.bmp");
            for (int idx = 0; idx < NUMSHIFTS; idx++)
            {
                sd = new ShiftData();
                Shift.Add(sd);
                sd.Start = DefaultStart;
                sd.End = DefaultStart;
                sd.InUse = false;
                sd.FinishAfterShift = false;
                // Slots 0, 1 and 2 each get their own shift image; any further slot reuses
                // Shift1.bmp.
                switch (idx)
                {
                    case 0:
                        sd.ImgShift = new Bitmap(mf.GetType(), "Shift1.bmp");
                        break;
                    case 1:
                        sd.ImgShift = new Bitmap(mf.GetType(), "Shift2.bmp");
                        break;
                    case 2:
                        sd.ImgShift = new Bitmap(mf.GetType(), "Shift3.bmp");
                        break;
                    default:
                        sd.ImgShift = new Bitmap(mf.GetType(), "Shift1.bmp");
                        break;
                }
                sd.ImgBreak = new Bitmap(mf.GetType(), "Break.bmp");
                sd.ImgBreakFinish = new Bitmap(mf.GetType(), "BreakFinish.bmp");
            }

        }
        /// <summary>
        /// The getter yields null for indexes outside 0..NUMSHIFTS-1, and callers that use the
        /// result directly, like the setters below, then throw NullReferenceException.
        /// </summary>
        public ShiftData this[int idx]
        {
            get
            {
                if (idx >= NUMSHIFTS || idx < 0) return null;
                ShiftData sd = Shift[idx] as ShiftData;
                return sd;
            }
            set
            {
                if (idx > NUMSHIFTS) return;
                Shift[idx] = value;
            }
        }
        public void Clear()
        {
            for (int idx = 0; idx < NUMSHIFTS; idx++)
            {
                this[idx].Clear();
            }
        }
        public void SetShiftStart(int idx, DateTime dt)
        {
            if (idx > NUMSHIFTS) return;
            ShiftData sd = Shift[idx] as ShiftData;
            sd.Start = dt;
        }
        public void SetShiftEnd(int idx, DateTime dt)
        {
            this[idx].End = dt;
        }
        public void SetInUse(int idx, bool state)
        {
            this[idx].InUse = state;
        }
        public void SetBreakStart(int idx, int bdx, DateTime dt)
        {
            this[idx].BreakInfo(bdx).Start = dt;
        }
        /// <summary>
        /// Resorting after the clear moves the emptied break behind the remaining in-use ones,
        /// keeping them packed from index 0.
        /// </summary>
        public void ClearBreak(int idx, int bdx)
        {
            this[idx].BreakInfo(bdx).Clear();
            SortBreaks(idx);
        }
        public void ClearShift(int idx)
        {
            this[idx].Clear();
        }
        public void SetBreakEnd(int idx, int bdx, DateTime dt)
        {
            this[idx].BreakInfo(bdx).End = dt;
        }
        public void SetBreakInUse(int idx, int bdx, bool state)
        {
            this[idx].BreakInfo(bdx).InUse = state;
        }
        public void SetBreakFinish(int idx, int bdx, bool state)
        {
            this[idx].BreakInfo(bdx).Finish = state;
        }
        /// <summary>
        /// Runs two selection-style passes that move contents with Copy through a scratch
        /// ShiftData. The first pass moves every in-use shift ahead of the unused ones, and the
        /// second orders the in-use shifts by Start, earliest first. Because only contents move,
        /// each position keeps its bitmaps.
        /// </summary>
        public void Sort()
        {
            int idx, jdx;
            ShiftData temp = new ShiftData();
            for (idx = 0; idx < ScheduleDefaults.NUMSHIFTS - 1; idx++)
            {
                for (jdx = idx + 1; jdx < ScheduleDefaults.NUMSHIFTS; jdx++)
                {
                    if (this[jdx].InUse && !this[idx].InUse)
                    {
                        this[jdx].Copy(temp);
                        this[idx].Copy(this[jdx]);
                        temp.Copy(this[idx]);
                    }
                }
            }
            for (idx = 0; idx < ScheduleDefaults.NUMSHIFTS - 1; idx++)
            {
                for (jdx = idx + 1; jdx < ScheduleDefaults.NUMSHIFTS; jdx++)
                {
                    if (this[jdx].InUse && this[idx].InUse)
                    {
                        if (DateTime.Compare(this[jdx].Start, this[idx].Start) < 0)
                        {
                            this[jdx].Copy(temp);
                            this[idx].Copy(this[jdx]);
                            temp.Copy(this[idx]);
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Uses the same two passes as Sort for the breaks of shift idx. With three breaks [unused,
        /// 10:00, 09:00], pass one swaps slots 0 and 1, then 1 and 2, giving [10:00, 09:00,
        /// unused]; pass two swaps slots 0 and 1, giving [09:00, 10:00, unused]. b1 keeps pointing
        /// at slot i, so after a swap the later comparisons see its new contents.
        /// </summary>
        public void SortBreaks(int idx)
        {
            BreakData temp = new BreakData(this[idx]);
            int i, j;
            BreakData b1, b2;
            for (i = 0; i < ShiftData.NUMBREAKS - 1; i++)
            {
                b1 = this[idx].BreakInfo(i);
                for (j = i + 1; j < ShiftData.NUMBREAKS; j++)
                {
                    b2 = this[idx].BreakInfo(j);
                    if (!b1.InUse && b2.InUse)
                    {
                        b1.Copy(temp);
                        b2.Copy(b1);
                        temp.Copy(b2);
                    }
                }
            }

            for (i = 0; i < ShiftData.NUMBREAKS - 1; i++)
            {
                b1 = this[idx].BreakInfo(i);
                for (j = i + 1; j < ShiftData.NUMBREAKS; j++)
                {
                    b2 = this[idx].BreakInfo(j);
                    if (b1.InUse && b2.InUse)
                    {
                        if (DateTime.Compare(b1.Start, b2.Start) > 0)
                        {
                            b1.Copy(temp);
                            b2.Copy(b1);
                            temp.Copy(b2);
                        }
                    }
                }
            }
        }
        /// <summary>
        /// A shift slot passes only when every slot before it is in use, matching the packed order
        /// Sort produces; slot 0 always passes.
        /// </summary>
        private bool ShiftOK(int idx)
        {
            if (idx > NUMSHIFTS) return false;
            if (idx == 0) return true;
            for (int i = 0; i < idx; i++)
            {
                if (!this[i].InUse) return false;
            }
            return true;
        }
        /// <summary>
        /// Applies the same rule one level down: the shift must pass ShiftOK, bdx must be below
        /// NUMBREAKS, and all earlier breaks of that shift must be in use.
        /// </summary>
        private bool BreakOK(int idx, int bdx)
        {
            if (!ShiftOK(idx)) return false;
            if (bdx >= ShiftData.NUMBREAKS) return false;
            if (bdx == 0) return true;
            for (int i = 0; i < bdx; i++)
            {
                if (!this[idx].BreakInfo(i).InUse) return false;
            }
            return true;
        }
        /// <summary>
        /// Gives the index of the first slot whose half-open span contains dt, or -1.
        /// </summary>
        public int InShift(DateTime dt)
        {
            for (int idx = 0; idx < NUMSHIFTS; idx++)
            {
                if (this[idx].Hit(dt)) return idx;
            }
            return -1;
        }
        /// <summary>
        /// Returns the break's index within its shift, not the shift's index, so the caller can't
        /// tell which shift matched. It calls BreakData.Hit directly, so unlike BreakHit it does
        /// not check the shift's own InUse flag.
        /// </summary>
        public int InBreak(DateTime dt)
        {
            for (int idx = 0; idx < NUMSHIFTS; idx++)
            {
                for (int jdx = 0; jdx < ShiftData.NUMBREAKS; jdx++)
                {
                    if (this[idx].BreakInfo(jdx).Hit(dt)) return jdx;
                }
            }
            return -1;
        }

    }
}
