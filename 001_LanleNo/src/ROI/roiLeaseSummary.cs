using System;
using XMLData.XMLROI;
using LanleNo.BaseControls;
using LanleNo.User_Classes;

namespace LanleNo.ROI
{
	/// <summary>
	/// The Leasing section of the ROI Summary: the yearly savings less the extra yearly lease of
	/// fast charging.
	/// </summary>
	public class roiLeaseSummary : roiSummary
	{
		private VehicleData vehicle;
		private roiLeaseData data;
		private decimal annualSavings;
		private bool defaultFinancial = true;

		public roiLeaseSummary(VehicleData Vehicle, roiLeaseData Data, decimal AnnualSavings)
		{
			vehicle = Vehicle;
			data = Data;
			annualSavings = AnnualSavings;
			FillLease();
		}

		/// <summary>
		/// True (the default) counts the contact's vehicles; false the vehicle's own fleet.
		/// </summary>
		public bool DefaultFinancial
		{
			set
			{
				defaultFinancial = value;
				FillLease();
			}
		}

		private void FillLease()
		{
			int vehicles = defaultFinancial ? MainForm.getMainForm().contact.NumVehicles : vehicle.NumFleet;
			Fill("Leasing", String.Format("{0} vehicles leased over {1} years: fast charge {2} a year, standard {3} a year", vehicles, data.LeasePeriod, NumPrint.PDecCurrency(data.FCannualCost), NumPrint.PDecCurrency(data.SCannualCost)), "NET ANNUAL SAVINGS", annualSavings - (data.FCannualCost - data.SCannualCost));
		}
	}
}
