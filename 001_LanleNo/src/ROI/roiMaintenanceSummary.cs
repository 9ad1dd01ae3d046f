using System;
using XMLData.XMLROI;
using LanleNo.BaseControls;

namespace LanleNo.ROI
{
	/// <summary>
	/// The Maintenance section of the ROI Summary. The tab keeps TotalSavings current (computed, or
	/// the typed total when overridden).
	/// </summary>
	public class roiMaintenanceSummary : roiSummary
	{
		private roiMaintenanceData data;

		public roiMaintenanceSummary(roiMaintenanceData Data)
		{
			data = Data;
			Fill("Maintenance", String.Format("Battery maintenance of {0} a vehicle each year", NumPrint.PDecCurrency(data.Maintenance)), null, GetSavings());
		}

		public decimal GetSavings()
		{
			return data.TotalSavings;
		}
	}
}
