using System;
using XMLData.XMLCostOfOwnership;
using LanleNo.BaseControls;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Productivity section of the COO Summary: time lost changing the internal combustion
    /// vehicles' tanks. Fast charge vehicles lose none, so fcTotal stays 0.
    /// </summary>
    public class COOProductivitySummary : COOSummaryTable
    {
        public COOProductivitySummary()
        {
            Rows(7, true, false);
            Row(0, "Productivity", "Tank Changes per Shift", "Shifts", "Change Time in Minutes", "Hourly Rate", "Workdays",
                "Per Vehicle", "Annual Cost");
        }

        public COOProductivityData SetSource
        {
            set
            {
                decimal icVehicle = COOCalc.COOProductivity(value.ICChanges, value.ICShifts, value.ICChangeTime, value.ICRate, value.ICDays);
                icTotal = value.ICOverride ? value.ICTotal : icVehicle * numVehicles;
                Row(1, "Internal Combustion", value.ICChanges.ToString("G"), value.ICShifts.ToString("G"), value.ICChangeTime.ToString("G"),
                    value.ICRate.ToString("C"), value.ICDays.ToString() + " Days", NumPrint.PDecCurrency(icVehicle), NumPrint.PDecCurrency(icTotal));
            }
        }
    }
}
