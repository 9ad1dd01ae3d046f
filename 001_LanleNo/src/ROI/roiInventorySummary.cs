using System;
using XMLData.XMLROI;
using LanleNo.BaseControls;

namespace LanleNo.ROI
{
	/// <summary>
	/// The Battery Inventory section of the ROI Summary. The tab keeps TotalSavings current (computed, or
	/// the typed total when overridden).
	/// </summary>
	public class roiInventorySummary : roiSummary
	{
		private roiInventoryData data;

		public roiInventorySummary(roiInventoryData Data)
		{
			data = Data;
			Fill("Battery Inventory", String.Format("Standard batteries cost {0} a year, fast charge batteries {1} a year", NumPrint.PDecCurrency(data.StandardAnnualizedCost), NumPrint.PDecCurrency(data.MaxAnnualizedCost)), null, GetSavings());
		}

		public decimal GetSavings()
		{
			return data.TotalSavings;
		}
	}
}
