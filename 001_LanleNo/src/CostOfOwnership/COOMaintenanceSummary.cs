using System;
using XMLData.XMLCostOfOwnership;
using LanleNo.BaseControls;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Maintenance section of the COO Summary: a row for each COOMaintenanceLine.
    /// </summary>
    public class COOMaintenanceSummary : COOSummaryTable
    {
        public COOMaintenanceSummary()
        {
            Rows(5, true, false, false);
            Row(0, "Maintenance", "Labor Hours", "Labor Rate", "Parts Cost", "Per Vehicle", "Annual Cost");
        }

        public COOMaintenanceData SetSource
        {
            set
            {
                icTotal = LineRow(1, "Internal Combustion", value.IC);
                fcTotal = LineRow(2, "Fast Charge Electric", value.FastCharge);
            }
        }

        /// <summary>Shows a line and returns its annual cost: the typed total when overridden.</summary>
        private decimal LineRow(int index, string title, COOMaintenanceLine line)
        {
            decimal vehicle = COOCalc.COOMaintenance(line.Hours, line.Rate, line.Parts);
            decimal total = line.TotalOverride ? line.Total : vehicle * numVehicles;
            Row(index, title, NumPrint.PDecHours(line.Hours), line.Rate.ToString("C"), NumPrint.PDecCurrency(line.Parts),
                NumPrint.PDecCurrency(vehicle), NumPrint.PDecCurrency(total));
            return total;
        }
    }
}
