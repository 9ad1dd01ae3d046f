using System;
using XMLData.XMLCostOfOwnership;
using LanleNo.BaseControls;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// One way of working out the internal combustion energy cost (COOEnergyData.ICEnergyCalc),
    /// with the strings the summary and the report show for it.
    /// </summary>
    public interface IEnergyCalcSummary
    {
        string CalcDesc { get; }
        string Title1 { get; }
        string Title2 { get; }
        string Title3 { get; }
        string Value1 { get; }
        string Value2 { get; }
        string Value3 { get; }
        decimal VCalc();
    }

    /// <summary>
    /// Energy section of the COO Summary: fuel for the internal combustion vehicles, worked out
    /// the data's way, and electricity for the fast charge ones.
    /// </summary>
    public class COOEnergySummary : COOSummaryTable
    {
        public COOEnergySummary()
        {
            Rows(7, true, false, true, false);
            Row(2, "", "Hours/Day", "Amps", "Voltage", "$/Kwh", "Workdays/Week", "Per Vehicle", "Annual Cost");
        }

        /// <summary>
        /// The way the data's ICCalc names; any other value counts as per tank, as in the report.
        /// </summary>
        public static IEnergyCalcSummary ICCalc(COOEnergyData data)
        {
            switch (data.ICCalc)
            {
                case COOEnergyData.ICEnergyCalc.perPound: return new COOEnergyPerPoundSummary(data);
                case COOEnergyData.ICEnergyCalc.perAnnual: return new COOEnergyAnnualSummary(data);
                case COOEnergyData.ICEnergyCalc.perAnnualHours: return new COOEnergyAnnualHoursSummary(data);
                default: return new COOEnergyPerTankSummary(data);
            }
        }

        public COOEnergyData SetSource
        {
            set
            {
                IEnergyCalcSummary way = ICCalc(value);
                decimal icVehicle = way.VCalc();
                decimal fcVehicle = COOCalc.COOEnergyFC(value.FCAmps, value.FCVoltage, value.FCHours, value.Workdays, value.FCRate);
                icTotal = value.ICOverride ? value.ICTotalCost : icVehicle * numVehicles;
                fcTotal = value.FCOverride ? value.FCTotalCost : fcVehicle * numVehicles;
                Row(0, "Energy", way.Title1, way.Title2, way.Title3, "", way.CalcDesc, "Per Vehicle", "Annual Cost");
                Row(1, "Internal Combustion", way.Value1, way.Value2, way.Value3,
                    NumPrint.PDecCurrency(icVehicle), NumPrint.PDecCurrency(icTotal));
                Row(3, "Fast Charge Electric", NumPrint.PDecHours(value.FCHours), value.FCAmps.ToString("G"), value.FCVoltage.ToString(),
                    value.FCRate.ToString("$0.00#"), value.Workdays.ToString() + " Days",
                    NumPrint.PDecCurrency(fcVehicle), NumPrint.PDecCurrency(fcTotal));
            }
        }
    }
}
