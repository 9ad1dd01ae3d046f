using System;
using XMLData.XMLCostOfOwnership;
using LanleNo.User_Classes;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Wrapper class to use the per tank energy cost from XML data class to include strings for display in UI
    /// </summary>
    public class COOEnergyPerTankSummary : IEnergyCalcSummary
    {
        private COOEnergyData cooData = null;
        public COOEnergyPerTankSummary(COOEnergyData coo)
        {
            cooData = coo;
        }
        /// <summary>
        /// String associated with the "Total From <x>" label
        /// </summary>
        public string CalcDesc
        {
            get { return "Based on per Tank Cost"; }
        }
        /// <summary>Title for 1st input value</summary>
        public string Title1
        {
            get { return "Tanks/Day"; }
        }
        /// <summary>Title for 2nd input value</summary>
        public string Title2
        {
            get { return "$s/Tank"; }
        }
        /// <summary>Title for 3rd input value</summary>
        public string Title3
        {
            get { return ""; }
        }
        /// <summary>1st input value as a string</summary>
        public string Value1
        {
            get { return cooData.TanksUsed.ToString("G"); }
        }
        /// <summary>2nd input value as a string</summary>
        public string Value2
        {
            get { return string.Format(NumberFormat.ToCurrency, cooData.TankCost); }
        }
        /// <summary>3rd input value as a string</summary>
        public string Value3
        {
            get { return ""; }
        }
        /// <summary>Calculate the cost for a vehicle based on inputs: a tank costs the same as its pounds at the
        /// price of a pound, so it goes through the per pound formula as one "pound" a tank.</summary>
        /// <returns>Decimal value of the annual energy cost of a single vehicle</returns>
        public decimal VCalc()
        {
            return COOCalc.COOEnergyPerPound(cooData.TanksUsed, 1, cooData.TankCost, cooData.Workdays);
        }
    }
}
