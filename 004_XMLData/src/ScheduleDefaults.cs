using System;

namespace XMLData
{
	public class ScheduleDefaults
	{
		public ScheduleDefaults()
		{
		}
		/// <summary>
		/// These are static and not readonly, so changing them at run time affects arrays sized
		/// afterwards. ScheduleData uses NUMBREAKS for its break array size.
		/// </summary>
		public	static	int		NUMSHIFTS	= 3; // The Item size of hte parenet array that stores all the shifts.
		public static	int		NUMBREAKS	= 5; // The item size of the arrar that stores the breaks.
		public static	int		MAXVEHICLES	= 8; // The number of vechicles allowed in a run
		/// <summary>
		/// Only the time of day of this default is used as the start of a shift or break.
		/// </summary>
		public	static	DateTime DefaultStart = new DateTime(1958, 1, 17, 5, 0, 0); // Default start time
	}
}
