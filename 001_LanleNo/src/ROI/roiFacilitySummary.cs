using System;
using XMLData.XMLROI;
using LanleNo.BaseControls;

namespace LanleNo.ROI
{
	/// <summary>
	/// The Battery Room section of the ROI Summary. The tab keeps TotalSavings current (computed, or
	/// the typed total when overridden).
	/// </summary>
	public class roiFacilitySummary : roiSummary
	{
		private roiFacilityData data;

		public roiFacilitySummary(roiFacilityData Data)
		{
			data = Data;
			Fill("Battery Room", String.Format("{0} battery rooms of {1} square feet at {2} a square foot", data.BatteryRooms, data.SquareFeet, NumPrint.PDecCurrency(data.SquareFeetValue)), null, GetSavings());
		}

		public decimal GetSavings()
		{
			return data.TotalSavings;
		}
	}
}
