using System;
using XMLData.XMLROI;
using LanleNo.BaseControls;

namespace LanleNo.ROI
{
	/// <summary>
	/// The Safety section of the ROI Summary. The tab keeps TotalSavings current (computed, or
	/// the typed total when overridden).
	/// </summary>
	public class roiSafetySummary : roiSummary
	{
		private roiSafetyData data;

		public roiSafetySummary(roiSafetyData Data)
		{
			data = Data;
			Fill("Safety", String.Format("{0} incidents a year reduced by {1}% at {2} each", data.Incidents, data.IncidentReduction, NumPrint.PDecCurrency(data.CostPerIncident)), null, GetSavings());
		}

		public decimal GetSavings()
		{
			return data.TotalSavings;
		}
	}
}
