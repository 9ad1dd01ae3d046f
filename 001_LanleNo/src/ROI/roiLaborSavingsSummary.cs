using System;
using XMLData.XMLROI;
using LanleNo.BaseControls;

namespace LanleNo.ROI
{
	/// <summary>
	/// The Labor section of the ROI Summary. The tab keeps TotalSavings current (computed, or
	/// the typed total when overridden).
	/// </summary>
	public class roiLaborSavingsSummary : roiSummary
	{
		private roiLaborData data;

		public roiLaborSavingsSummary(roiLaborData Data)
		{
			data = Data;
			Fill("Labor", String.Format("{0} employees saved at {1} a year each", data.NumEmployee, NumPrint.PDecCurrency(data.SaveEmployee)), null, GetSavings());
		}

		public decimal GetSavings()
		{
			return data.TotalSavings;
		}
	}
}
