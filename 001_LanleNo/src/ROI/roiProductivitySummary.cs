using System;
using XMLData.XMLROI;
using LanleNo.BaseControls;

namespace LanleNo.ROI
{
	/// <summary>
	/// The Productivity section of the ROI Summary. The tab keeps TotalSavings current (computed, or
	/// the typed total when overridden).
	/// </summary>
	public class roiProductivitySummary : roiSummary
	{
		private roiProductivityData data;

		public roiProductivitySummary(roiProductivityData Data, int NumVehicles)
		{
			data = Data;
			Fill("Productivity", String.Format("{0} battery changes a shift, {1} shifts, {2} minutes each at {3} an hour, {4} days a year, {5} vehicles", data.ChangesPerShift, data.Shifts, data.ChangeTime, NumPrint.PDecCurrency(data.HourlyRate), data.DaysPerYear, NumVehicles), null, GetSavings());
		}

		public decimal GetSavings()
		{
			return data.TotalSavings;
		}
	}
}
