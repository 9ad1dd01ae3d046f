using System;
using System.Drawing;
using LanleNo.BaseControls;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// Top of the COO Summary: the annual cost of ownership of both fleets, summed from the
    /// sections by the page, and the savings of fast charge.
    /// </summary>
    public class COOTotalSummary : COOSummaryTable
    {
        public COOTotalSummary()
        {
            Rows(3, true, false);
            Row(0, "Annual Cost of Ownership", "Internal Combustion", "Fast Charge Electric", "Annual Savings");
            this.Location = new Point(136, 5);
            // The sections start below Height; the title beside the totals reaches 80.
            this.Size = new Size(560, 88);
            Recalc();
        }

        public void Recalc()
        {
            Row(1, "", NumPrint.PDecCurrency(icTotal), NumPrint.PDecCurrency(fcTotal), NumPrint.PDecCurrency(icTotal - fcTotal));
        }
    }
}
