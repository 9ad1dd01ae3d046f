using System;
using System.Linq;
using XMLData.XMLCostOfOwnership;
using LanleNo.User_Classes;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Wrapper class to use energy consumption calculation from XML data class to include strings for display in UI
    /// </summary>
    public class COOEnergyAnnualSummary : IEnergyCalcSummary
    { 
        private COOEnergyData cooData = null;
        private XML.RentaLiaData contact = null;
        public COOEnergyAnnualSummary(COOEnergyData coo)
        {
            cooData = coo;
            // Requires the main form to exist; NumVehicles is read from its contact data on every
            // access rather than copied here.
            MainForm main = MainForm.getMainForm();
            contact = main.contact;            
        }
        /// <summary>
        /// String associated with the "Total From <x>" label
        /// </summary>
        public string CalcDesc
        {
            get { return "Based on Annual Fuel Cost"; }
        }
        /// <summary>Title for 1st input value</summary>
        public string Title1
        {
            get { return "Annual Cost"; }
        }
        /// <summary>Title for 2nd input value</summary>
        public string Title2
        {
            get { return "Vehicles"; }
        }
        /// <summary>Title for 3rd input value</summary>
        public string Title3
        {
            // Empty because the annual calculation takes only two inputs; Value3 matches it.
            get { return ""; }
        }
        /// <summary>1st input value as a string</summary>
        public string Value1
        {
            get
            {
                try
                {
                    // "C" formats with the current culture's currency symbol, while the per-pound
                    // summary uses NumberFormat.ToCurrency.
                    return cooData.AnnualCost.ToString("C");
                }
                catch (Exception exp) { return exp.Message; }
            }
        }
        /// <summary>2nd input value as a string</summary>
        public string Value2
        {
            get
            {
                try
                {
                    // "N" adds group separators and two decimals, so 12 vehicles shows as "12.00".
                    // Errors show as an empty string rather than the message.
                    return contact.NumVehicles.ToString("N");
                }
                catch (Exception) { return ""; }
            }
        }
        /// <summary>3rd input value as a string</summary>
        public string Value3
        {
            get
            {
                return "";
            }
        }
    
        /// <summary>Calculate the cost for a vehicle based on inputs.  Where vehicle here is a single unit</summary>
        /// <returns>Decminal value of the Total cost of ownership for a single vehicle</returns>
        public decimal VCalc()
        {
            try
            {
                // Annual cost is paired with the fleet-wide vehicle count from the main form, not
                // a count stored in cooData.
                return COOCalc.COOEnergyAnnual(
                    cooData.AnnualCost,
                    contact.NumVehicles
                    );
            }
            catch (Exception) { return 0; }
        }
        /// <summary>Calculate the cost for a vehicle based on inputs.  Where vehicle here is a single unit
        /// Return the formatted string</summary>
        public string VehicleTotal
        {
            get
            {
                try
                {
                    return BaseControls.NumPrint.PDecCurrency(VCalc());
                }
                catch (Exception) { return ""; }
            }
        }
    }
}
