using System;
using XMLData.XMLROI;
using LanleNo.BaseControls;

namespace LanleNo.ROI
{
	/// <summary>
	/// The Investment section of the ROI Summary: the net increase the Investment tab keeps in
	/// TotalInvestment (computed, or the typed total when overridden).
	/// </summary>
	public class roiInvestmentSummary : roiSummary
	{
		private roiInvestmentData data;

		public roiInvestmentSummary(roiInvestmentData Data)
		{
			data = Data;
			Fill("Investment", String.Format("{0} fast chargers at {1} against {2} standard chargers at {3}, with equipment and infrastructure", data.ChargerUnits, NumPrint.PDecCurrency(data.FastChargerCost), data.StandardChargerUnits, NumPrint.PDecCurrency(data.StandardChargerCost)), "NET INVESTMENT", GetNetIncrease());
		}

		public int GetNetIncrease()
		{
			return data.TotalInvestment;
		}
	}
}
