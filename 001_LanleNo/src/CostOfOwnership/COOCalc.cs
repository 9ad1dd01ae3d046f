using System;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// The cost of ownership formulas shared by the COO tabs, their summaries and the COO report.
    /// Each gives the annual cost of one vehicle; the callers multiply by the fleet. A week is
    /// 52 a year; a zero count or life gives 0 rather than a division by zero.
    /// </summary>
    public static class COOCalc
    {
        private const decimal WeeksPerYear = 52;

        /// <summary>The fleet's annual energy cost shared over its vehicles.</summary>
        public static decimal COOEnergyAnnual(decimal annualCost, decimal vehicles)
        {
            return Divide(annualCost, vehicles);
        }

        /// <summary>Tanks used a day times their pounds and the price of a pound, over the workdays of a year.</summary>
        public static decimal COOEnergyPerPound(decimal tanksPerDay, decimal poundsPerTank, decimal poundCost, int workdays)
        {
            return tanksPerDay * poundsPerTank * poundCost * workdays * WeeksPerYear;
        }

        /// <summary>
        /// Electricity to charge a fast charge vehicle: the charger's kilowatts (amps at half the
        /// battery voltage, 2.4 per cell over a 0.9 efficiency) times the rate, the hours a day and
        /// the workdays of a year.
        /// </summary>
        public static decimal COOEnergyFC(decimal amps, int volts, decimal hours, decimal workdays, decimal rate)
        {
            decimal kw = amps * (volts / 2) * 2.4M / 0.9M / 1000;
            return kw * rate * WeeksPerYear * workdays * hours;
        }

        /// <summary>Labour hours at the hourly rate plus the parts.</summary>
        public static decimal COOMaintenance(decimal hours, decimal rate, decimal parts)
        {
            return hours * rate + parts;
        }

        /// <summary>The price of a vehicle spread over its life in years.</summary>
        public static decimal COOOwnershipAnnual(decimal price, decimal life)
        {
            return Divide(price, life);
        }

        /// <summary>
        /// A fast charge vehicle and its battery over their lives, plus its share of the chargers
        /// over theirs.
        /// </summary>
        public static decimal COOOwnershipFCPerYear(int vehicles, decimal vehiclePrice, decimal vehicleLife,
            decimal batteryPrice, decimal batteryLife, decimal chargers, decimal chargerPrice, decimal chargerLife)
        {
            return Divide(vehiclePrice, vehicleLife) + Divide(batteryPrice, batteryLife)
                + Divide(Divide(chargers * chargerPrice, chargerLife), vehicles);
        }

        /// <summary>The hours spent changing tanks (minutes each) over the workdays of a year, at the labour rate.</summary>
        public static decimal COOProductivity(decimal changesPerShift, decimal shifts, decimal changeMinutes, decimal hourlyRate, int workdays)
        {
            return changesPerShift * shifts * changeMinutes / 60 * hourlyRate * workdays * WeeksPerYear;
        }

        /// <summary>The fleet's yearly incidents at their cost, shared over its vehicles.</summary>
        public static decimal COOSafety(decimal incidents, decimal incidentCost, decimal vehicles)
        {
            return Divide(incidents * incidentCost, vehicles);
        }

        private static decimal Divide(decimal value, decimal by)
        {
            if (by == 0) return 0;
            return value / by;
        }
    }
}
