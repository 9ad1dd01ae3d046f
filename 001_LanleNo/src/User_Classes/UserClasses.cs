using System;
using System.Collections.Generic;

using C1.Win.C1FlexGrid;

using XMLData;

namespace LanleNo.User_Classes
{
	// A class for home created objects


	public class grphShiftSchedule
	{
		public int NumberofShifts;
		public int WorkDaysPerWeek;
		public IntervalObject[] ShiftOne;
		public IntervalObject[] ShiftTwo;
		public IntervalObject[] ShiftThree;
		public bool PowerDrawPerShift;
		public double[] AmpPower;
		public bool UseBatteriesPerShift;
		public double[] BatteriesPerShift;
		//
		// Constructor takes a schedule data src data and makes a copy 
		// of the internal structure, normalized to the local variables.
		//

		public grphShiftSchedule(ShiftScheduleData src)
		{
			// setup the counts
			NumberofShifts = src.NumberOfShifts;
			WorkDaysPerWeek = src.WorkDaysPerWeek;
			PowerDrawPerShift = src.UsePowerDrawPerShift;
			AmpPower = new double[XMLData.ScheduleDefaults.NUMSHIFTS];
			UseBatteriesPerShift = src.UseBatteriesPerShift;
			BatteriesPerShift = new double[XMLData.ScheduleDefaults.NUMSHIFTS];

			for(int i = 0; i< XMLData.ScheduleDefaults.NUMSHIFTS;i++)
			{
				// Only indexes 0 to 2 have an array. If NUMSHIFTS were larger, the extra shifts
				// would get no intervals but would still get power and battery entries.
				switch (i)
				{    // initializes the Schift's break sub array 1
					case 0:
						// Slot 0 holds the shift itself and slots 1..NUMBREAKS hold its breaks,
						// which is why the length is NUMBREAKS + 1.
						ShiftOne = new IntervalObject[XMLData.ScheduleDefaults.NUMBREAKS + 1];
						SetupShift(src.shiftData[i], ShiftOne );
						break;
					case 1: // initializes the Schift's break sub array 2
						ShiftTwo = new IntervalObject[XMLData.ScheduleDefaults.NUMBREAKS + 1];
						SetupShift(src.shiftData[i], ShiftTwo );
						break;
					case 2: // initializes the Schift's break sub array 3
						ShiftThree = new IntervalObject[XMLData.ScheduleDefaults.NUMBREAKS + 1];
						SetupShift(src.shiftData[i], ShiftThree );
						break;
				}// complete initialization of the Shifts array
				AmpPower[i] =  src.GetPowerDraw(i);
				BatteriesPerShift[i] =  src.GetBatteriesPerShift(i);
			}
		}

		// Private methods
		// Setup the shift into the general framework
		private void SetupShift(XMLData.XMLFEASIBILITY.ScheduleData sd, IntervalObject[] io)
		{
			if(sd.InUse)
			{
				io[0] = new IntervalObject(DTConvert(sd.Start),DTConvert(sd.End), DTDur(sd.Start, sd.End), sd.Start, sd.End, sd.FinishAfterShift );
				for(int index = 0; index < XMLData.ScheduleDefaults.NUMBREAKS; index++ )
				{
					if(sd.BreakData[index].InUse)
					{
						// Each break keeps the shift's FinishAfterShift flag rather than a flag of
						// its own.
						io[index + 1] = new IntervalObject(DTConvert(sd.BreakData[index].Start),
							DTConvert(sd.BreakData[index].End), DTDur(sd.BreakData[index].Start,
							sd.BreakData[index].End), sd.BreakData[index].Start, 
							sd.BreakData[index].End, sd.FinishAfterShift );
					}
					else
					{
						// Breaks not in use, and every slot of a shift not in use, get 0/0/0
						// placeholders, so the arrays never hold nulls.
						io[index+1] = new IntervalObject(0,0,0);
					}
				}
			}
			else
			{
				for(int index = 0; index < (XMLData.ScheduleDefaults.NUMBREAKS + 1); index++)
				{
					io[index] = new IntervalObject(0,0,0);
				}
			}
		}

		private int DTConvert(DateTime dt)
		{
			DateTime DayBreak = new DateTime(
				XMLData.ScheduleDefaults.DefaultStart.Year,
				XMLData.ScheduleDefaults.DefaultStart.Month,
				XMLData.ScheduleDefaults.DefaultStart.Day,
				XMLData.ScheduleDefaults.DefaultStart.Hour,
				XMLData.ScheduleDefaults.DefaultStart.Minute,
				XMLData.ScheduleDefaults.DefaultStart.Second,
				XMLData.ScheduleDefaults.DefaultStart.Millisecond);

			// The comparison uses the full date, not just the time of day, so shift times must
			// share DefaultStart's date for the minute offset to be right.
			if(DateTime.Compare(dt,DayBreak) < 0) // if shift start occurs before start of the day add a day
			{
				TimeSpan OneDay = new TimeSpan(1,0,0,0);
				dt += OneDay;
			}
			TimeSpan ts = new TimeSpan(0,0,0);
			ts = dt.Subtract(DayBreak);

			// Only the Hours and Minutes parts of the span are used, so days and seconds are
			// dropped. A time before DefaultStart's time of day is pushed forward one day first.
			// With a 06:00 day start, 02:30 on the same date becomes 1230.
			return (ts.Hours*60+ts.Minutes);
		}
		private int DTDur(DateTime st, DateTime et)
		{
			if(DateTime.Compare(st, et) > 0) // interval crosses midnight, end falls on the next day
			{
				et += new TimeSpan(1,0,0,0);
			}
			if(DateTime.Compare(st, et) < 0)
			{

				TimeSpan ts = new TimeSpan(0,0,0);
				ts = et.Subtract(st);
				// Days are dropped here as well, so a span of 24 hours or more wraps. An interval
				// that crosses midnight has its end moved forward one day before the span is taken.
				return (ts.Hours*60+ts.Minutes);
			}
			return 0; // start is after end, bad data, ignore....
		}
	}
	/// <summary>
	/// Finishing Data information
	/// </summary>
	public class FinishingData
	{
		// breaks per shift
		public bool[] ShiftOneBreaks;
		public bool[] ShiftTwoBreaks;
		public bool[] ShiftThreeBreaks;
		// between shifts
		public bool[] TimeBetweenShifts;

		public FinishingData()
		{
			ShiftOneBreaks = new bool[XMLData.ScheduleDefaults.NUMBREAKS];
			ShiftTwoBreaks = new bool[XMLData.ScheduleDefaults.NUMBREAKS];
			ShiftThreeBreaks = new bool[XMLData.ScheduleDefaults.NUMBREAKS];
			// One flag is kept for each gap after a shift, to match the shift count.
			TimeBetweenShifts = new bool[XMLData.ScheduleDefaults.NUMSHIFTS];
		}
	}

	public class IntervalObject
		// Basically a structure to hold the interval data converted to the order of the day
	{
		public int Start;
		public int End;
		public int Duration;
		public bool FinishingInterval;
		public DateTime srcStart;
		public DateTime srcEnd;

		public IntervalObject(int start, int end, int duration)
		{
			Start = start;
			End = end;
			Duration = duration;
			FinishingInterval = false;
			srcStart = XMLData.ScheduleDefaults.DefaultStart;
			srcEnd = XMLData.ScheduleDefaults.DefaultStart;
		}
		public IntervalObject(int start, int end, int duration, DateTime ss, DateTime se, bool finish)
		{
			Start = start;
			End = end;
			Duration = duration;
			FinishingInterval = finish;
			srcStart = ss;
			srcEnd = se;
		}
	}

	// An energy profile
	public class EnergyProfile
	{
		public const int MinutesInDay = 1440;
		private string profileName;
		private string databaseFile;
		private string battery;
		private List<DateTime> daySelected;
		private double[] discharge;

		public EnergyProfile()
		{
			daySelected = new List<DateTime>();
			discharge = new double[MinutesInDay];
			Clear();
		}

		public void AddSelectedDay(DateTime Day)
		{
			daySelected.Add(Day);
		}
		public void AddDischarge(DateTime dt, double Ahr)
		{
			discharge[IndexFromTime(dt)] = Ahr;
		}
		public void Clear()
		{
			profileName = string.Empty;
			daySelected.Clear();
			// Battery and DatabaseFile are left as they are, and the array is zeroed in place
			// rather than replaced.
			for(int i = 0; i < discharge.Length; i++) discharge[i] = 0;
		}

		public string ProfileName
		{
			get{return profileName;}
			set {profileName = value;}
		}

		public string DatabaseFile
		{
			get{return databaseFile;}
			set {databaseFile = value;}
		}

		public string Battery
		{
			get{return battery;}
			set {battery = value;}
		}
		public List<DateTime> Days
		{
			get{return daySelected;}
		}
		public double[] Discharges
		{
			// This returns the array itself, not a copy, so changes made by callers show up in the
			// profile.
			get{return discharge;}
		}

		// Static helpers
		public static int IndexFromTime(DateTime dt)
		{
			// Seconds and the date are dropped, so any time maps to a slot from 0 to 1439, and a
			// later reading for the same minute overwrites an earlier one.
			return dt.Hour*60+dt.Minute;
		}
		public static DateTime TimeFromIndex(int Index)
		{
			int Hours = Index/60;
			int Mins = Index - 60*Hours;
			// The fixed date only gives a DateTime to carry the time of day. An index of 1440 or
			// more gives an hour above 23, which the DateTime constructor rejects.
			DateTime dt = new DateTime(2000,1,1,Hours,Mins, 0);
			return dt;
		}
	}

	// A struct to return the results of a data search.
	public class DischargeData
	{
		private DateTime dt;
		private double ahr;

		public DischargeData(DateTime Time, double Ahr)
		{
			dt = Time;
			ahr = Ahr;
		}

		public DateTime Time{get{return dt; } }
		public double Ahr{get{return ahr; } }
	}
}
