using System;
using XMLData.XMLCostOfOwnership;
using LanleNo.User_Classes;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Wrapper class to use the per hour energy cost from XML data class to include strings for display in UI
    /// </summary>
    public class COOEnergyAnnualHoursSummary : IEnergyCalcSummary
    {
        private COOEnergyData cooData = null;
        public COOEnergyAnnualHoursSummary(COOEnergyData coo)
        {
            cooData = coo;
        }
        /// <summary>
        /// String associated with the "Total From <x>" label
        /// </summary>
        public string CalcDesc
        {
            get { return "Based on Annual Hours"; }
        }
        /// <summary>Title for 1st input value</summary>
        public string Title1
        {
            get { return "Hours/Year"; }
        }
        /// <summary>Title for 2nd input value</summary>
        public string Title2
        {
            get { return "$s/Hour"; }
        }
        /// <summary>Title for 3rd input value</summary>
        public string Title3
        {
            get { return ""; }
        }
        /// <summary>1st input value as a string</summary>
        public string Value1
        {
            get { return cooData.AnnualHours.ToString("N0"); }
        }
        /// <summary>2nd input value as a string</summary>
        public string Value2
        {
            get { return string.Format(NumberFormat.ToCurrency, cooData.PricePerHour); }
        }
        /// <summary>3rd input value as a string</summary>
        public string Value3
        {
            get { return ""; }
        }
        /// <summary>Calculate the cost for a vehicle based on inputs: its hours of use in a year at the price of an hour.</summary>
        /// <returns>Decimal value of the annual energy cost of a single vehicle</returns>
        public decimal VCalc()
        {
            return cooData.AnnualHours * cooData.PricePerHour;
        }
    }
}
