/*
 * Fills the ownership table of the cost-of-ownership summary. The constructor writes the header
 * row. Each assignment to SetSource then computes annual ownership costs with COOCalc and fills
 * one row for the internal combustion fleet and one for the fast charge fleet.
 */
using System;
using XMLData.XMLCostOfOwnership;
using LanleNo.BaseControls;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Ownership section of the COO Summary: vehicles, batteries and chargers over their lives.
    /// </summary>
    public class COOOwnershipSummary : COOSummaryTable
    {
        public COOOwnershipSummary()
        {
            Rows(10, true, false, false);
            Row(0, "Ownership", "Vehicles", "Vehicle Price", "Vehicle Life (Years)", "Battery Price", "Battery Life (Years)",
                "Chargers", "Charger Price", "Charger Life (Years)", "Per Vehicle", "Annual Cost");
        }

        public COOOwnershipData SetSource
        {
            set
            {
                decimal icVehicle = COOCalc.COOOwnershipAnnual(value.ICVPrice, value.ICVLife);
                // The fast charge figure also depends on battery and charger price and life. It
                // receives numVehicles, yet the result is still treated as a per-vehicle cost
                // below.
                decimal fcVehicle = COOCalc.COOOwnershipFCPerYear(numVehicles, value.FCVPrice, value.FCVLife,
                    value.FCBPrice, value.FCBLife, value.FCChargers, value.FCCPrice, value.FCCLife);
                // When ICOverride is set, the stored ICTotal is shown instead of the computed
                // cost; fcTotal follows the same rule. Otherwise, with icVehicle 2,000 and
                // numVehicles 5, icTotal is 10,000. numVehicles is read only here, so a later
                // change reaches the rows only when SetSource is assigned again.
                icTotal = value.ICOverride ? value.ICTotal : icVehicle * numVehicles;
                fcTotal = value.FCOverride ? value.FCTotal : fcVehicle * numVehicles;
                Row(1, "Internal Combustion", numVehicles.ToString(), NumPrint.PDecCurrency(value.ICVPrice), NumPrint.PDecYears(value.ICVLife),
                    NumPrint.PDecCurrency(icVehicle), NumPrint.PDecCurrency(icTotal));
                Row(2, "Fast Charge Electric", numVehicles.ToString(), NumPrint.PDecCurrency(value.FCVPrice), NumPrint.PDecYears(value.FCVLife),
                    NumPrint.PDecCurrency(value.FCBPrice), NumPrint.PDecYears(value.FCBLife), value.FCChargers.ToString("G"),
                    NumPrint.PDecCurrency(value.FCCPrice), NumPrint.PDecYears(value.FCCLife),
                    NumPrint.PDecCurrency(fcVehicle), NumPrint.PDecCurrency(fcTotal));
            }
        }
    }
}
