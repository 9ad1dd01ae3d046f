using System;
using System.Linq;
using XMLData.XMLCostOfOwnership;
using LanleNo.User_Classes;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Wrapper class to use cost of energy consumption calculation from XML data class to include strings for display in UI
    /// </summary>
    public class COOEnergyPerPoundSummary : IEnergyCalcSummary
    {
        /// <summary>
        /// The contact field is never read in this class; it is set only so both summary classes
        /// share one constructor shape.
        /// </summary>
        private COOEnergyData cooData = null;
        private XML.RentaLiaData contact = null;
        public COOEnergyPerPoundSummary(COOEnergyData coo)
        {
            cooData = coo;            
            // Requires the main form to exist already, so a summary cannot be built before the
            // main window is created.
            MainForm main = MainForm.getMainForm();
            contact = main.contact;            
        }
        /// <summary>
        /// String associated with the "Total From <x>" label
        /// </summary>
        public string CalcDesc
        {
            get { return "Based on per Pound Cost"; }
        }
        /// <summary>Title for 1st input value</summary>
        public string Title1
        {
            get { return "Tanks/Day"; }
        }
        /// <summary>Title for 2nd input value</summary>
        public string Title2
        {
            get { return "Lbs/Tank"; }
        }
        /// <summary>Title for 3rd input value</summary>
        public string Title3
        {
            get 
            {
                return "$s/Lb";
            }
        }
        /// <summary>1st input value as a string</summary>
        public string Value1
        {
            get
            {
                try
                {
                    // The try turns any conversion failure into the exception message, so the grid
                    // shows text instead of throwing during painting.
                    return cooData.TanksUsed.ToString("G");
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
                    return cooData.PoundsPerTank.ToString("G");
                }
                catch (Exception exp) { return exp.Message; }
            }
        }
        /// <summary>3rd input value as a string</summary>
        public string Value3
        {
            get
            {
                // No try here, unlike Value1 and Value2, so a failing format escapes to the
                // caller.
                return string.Format(NumberFormat.ToCurrency, cooData.PoundCost);
            }
        }
        /// <summary>Calculate the cost for a vehicle based on inputs.  Where vehicle here is a single unit</summary>
        /// <returns>Decminal value of the Total cost of ownership for a single vehicle</returns>
        public decimal VCalc()
        {
            // Any failure in the calculation is reported as a zero cost, which the UI cannot tell
            // apart from a real zero.
            try
            {
                // Argument order is tanks per day, pounds per tank, cost per pound, then workdays;
                // COOEnergyPerPound takes them by position.
                return COOCalc.COOEnergyPerPound(
                    cooData.TanksUsed,
                    cooData.PoundsPerTank,
                    cooData.PoundCost,
                    cooData.Workdays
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
                    // VCalc already swallows its own errors, so this catch only covers the
                    // currency formatting.
                    return BaseControls.NumPrint.PDecCurrency(VCalc());
                }
                catch (Exception exp) { return exp.Message; }
            }
        }
    }
}
