using System;
using XMLData.XMLCostOfOwnership;
using LanleNo.BaseControls;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Safety section of the COO Summary: the internal combustion fleet's incidents. Fast charge
    /// vehicles have none, so fcTotal stays 0.
    /// </summary>
    public class COOSafetySummary : COOSummaryTable
    {
        public COOSafetySummary()
        {
            Rows(5, true, false);
            Row(0, "Safety", "Vehicles", "Incidents per Year", "Cost per Incident", "Per Vehicle", "Annual Cost");
        }

        public COOSafetyData SetSource
        {
            set
            {
                decimal icVehicle = COOCalc.COOSafety(value.ICIncidents, value.ICIncidentCost, numVehicles);
                icTotal = value.ICOverride ? value.ICTotal : icVehicle * numVehicles;
                Row(1, "Internal Combustion", numVehicles.ToString(), value.ICIncidents.ToString("G"), NumPrint.PDecCurrency(value.ICIncidentCost),
                    NumPrint.PDecCurrency(icVehicle), NumPrint.PDecCurrency(icTotal));
            }
        }
    }
}
