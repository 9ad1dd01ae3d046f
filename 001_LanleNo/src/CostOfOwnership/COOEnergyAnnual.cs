/*
 * Entry panel for an annual energy cost. The vehicle count comes from the main form's contact, and
 * COOCalc.COOEnergyAnnual turns the two into the per-vehicle figure. LoadFromData and SaveToData
 * copy the annual cost between the controls and XMLData.RentaLiaCOO, and saving also marks the
 * calculation as perAnnual. Edits recalculate locally and then ask the parent COOEnergy to
 * recalculate, except while loading. The string properties expose titles and current inputs as
 * text.
 */
using System;
using System.Windows.Forms;

namespace LanleNo.CostOfOwnership
{
    public partial class COOEnergyAnnual : UserControl
    {
        private bool LoadingControl = false;

        public COOEnergy pform = null;

        public COOEnergyAnnual()
        {
            InitializeComponent();
        }

        public void LoadFromData(XMLData.RentaLiaCOO coo)
        {
            // Holding this flag while loading stops Annual_ValueChanged from calling the parent;
            // Recalc then runs once the data is in place.
            LoadingControl = true;
            Annual.Value = coo.Energy.AnnualCost;
            MainForm main = MainForm.getMainForm();
            Trucks.Value = main.contact.NumVehicles;
            LoadingControl = false;
            Recalc();
        }

        public void SaveToData(XMLData.RentaLiaCOO coo)
        {
            coo.Energy.ICCalc = XMLData.XMLCostOfOwnership.COOEnergyData.ICEnergyCalc.perAnnual;
            coo.Energy.AnnualCost = Convert.ToDecimal(Annual.Value);
        }

        public void Recalc()
        {
            // Clamps a negative annual cost to zero before computing.
            if (Convert.ToDecimal(Annual.Value) < 0) Annual.Value = 0;

            VehTotal.Value = COOCalc.COOEnergyAnnual(Convert.ToDecimal(Annual.Value), Convert.ToDecimal(Trucks.Value));
        }

        private void Annual_TextChanged(object sender, EventArgs e)
        {
            
        }

        private void Annual_ValueChanged(object sender, EventArgs e)
        {
            Recalc();

            if (LoadingControl) return;
            // Runs after the local Recalc, so VehTotal is already current when the parent
            // recalculates.
            if (pform != null) pform.Recalc();
        }

        private void COOEnergyAnnual_VisibleChanged(object sender, EventArgs e)
        {
            
        }

        #region "Public Methods"
        /// <summary>
        /// The per-vehicle figure; PTotal returns the annual cost that was entered.
        /// </summary>
        public decimal Total
        {
            get
            {
                return Convert.ToDecimal(VehTotal.Value);
            }
        }

        public decimal PTotal
        {
            get
            {
                return Convert.ToDecimal(Annual.Value);
            }
        }

        public COOEnergy PForm
        {
            set { pform = value; }
        }

        public string CalcDesc
        {
            get { return "Based on Annual Fuel Cost"; }
        }

        public string Title1
        {
            get { return "Annual Cost"; }
        }

        public string Title2
        {
            get { return "Vehicles"; }
        }

        public string Title3
        {
            get { return ""; }
        }

        public string Var1
        {
            // Plain ToString of the value, without the currency format shown in the field.
            get { return Annual.Value.ToString(); }
        }

        public string Var2
        {
            get { return Trucks.Value.ToString(); }
        }

        public string Var3
        {
            get { return ""; }
        }

        #endregion
    }
}
