using System;
using System.Linq;
using LanleNo.PritatorChargers;
using LanleNo.User_Classes;
using LanleNo.XML;
using XMLData;
using Xunit;

namespace LanleNo.Tests
{
	public class FeasibilityModelTests
	{
		// A 600 Ah, 36 V truck drawing 75 Ah an hour, full at the start of a shift beginning at
		// minute 0; one point is 2 minutes.
		static double[] Run(int shiftHours, ChargerDefinition charger)
		{
			return Run(ScheduleDefaults.DefaultStart, ScheduleDefaults.DefaultStart.AddHours(shiftHours), charger);
		}

		static double[] Run(DateTime start, DateTime end, ChargerDefinition charger)
		{
			var truck = new VehicleData("Reach", 1, 0, 75.0, false, 600.0, 36, 0.2, 0.9, 0, 0.0, 0, 1);
			var shifts = new ShiftScheduleData();
			shifts.NumberOfShifts = 1;
			shifts.shiftData[0].InUse = true;
			shifts.shiftData[0].Start = start;
			shifts.shiftData[0].End = end;
			return FeasibilityModel.Calculate(truck, new grphShiftSchedule(shifts), charger, shifts.finish, new RentaLiaModelData()).DataSet;
		}

		[Fact]
		public void TruckDrainsToMinimumChargeAndRechargesOnFastChargerAfterShift()
		{
			// 480 Ah from full to the 20 % minimum at 2.5 Ah a point: out at point 192 (6.4 hours).
			double[] longShift = Run(10, new PritatorModels().Find("DR3-30-1Y"));
			Assert.True(longShift[191] > 0.2);
			Assert.Equal(-1, longShift[192]);
			Assert.All(longShift.Skip(192), c => Assert.Equal(-1, c));

			// A 4 hour shift leaves half the charge; the fast charger fills it up to the 90 %
			// maximum after the shift, a standard rate charger does not charge.
			double[] fast = Run(4, new PritatorModels().Find("DR3-30-1Y"));
			Assert.Equal(0.5, fast[120], 6);
			Assert.True(fast[121] > fast[120]);
			Assert.True(fast.Last() >= 0.9);
			double[] standard = Run(4, new ChargerDefinition("Standard Rate", 480, 24, 20, true));
			Assert.Equal(0.5, standard.Last(), 6);

			// The day starts with the first shift, so a 10 hour night shift, 22:00 to 08:00 kept on
			// one date, drains like the long shift.
			DateTime day = ScheduleDefaults.DefaultStart.Date;
			Assert.Equal(longShift, Run(day.AddHours(22), day.AddHours(8), new PritatorModels().Find("DR3-30-1Y")));
		}
	}
}
