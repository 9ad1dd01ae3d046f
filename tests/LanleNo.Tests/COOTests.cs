/*
 * Checks the cost-of-ownership screen's summary totals against formulas worked out here from the
 * same contact, with 4 vehicles and 2 combustion incidents. It then turns off the Safety tab and
 * types a negative price, and checks that the summary drops the safety term and that the price is
 * held at zero.
 */
using System.Windows.Forms;
using C1.Win.C1Input;
using LanleNo.BaseControls;
using LanleNo.CostOfOwnership;
using XMLData;
using Xunit;

namespace LanleNo.Tests
{
	[Collection("MainForm")]
	public class COOTests
	{
		/// <summary>
		/// Searches the controls depth first and returns the first control of type T, or null if
		/// there is none.
		/// </summary>
		static T Find<T>(Control parent) where T : Control
		{
			foreach (Control c in parent.Controls)
			{
				// A match on the child itself wins before its own children are searched.
				T found = c as T ?? Find<T>(c);
				if (found != null) return found;
			}
			return null;
		}

		[Fact]
		public void SummaryTotalsFollowTheFormulasDropInactiveTabsAndNegativeInputsResetToZero()
		{
			MainForm mf = new MainForm();
			mf.contact.NumVehicles = 4;
			RentaLiaCOO c = mf.contact.coo;
			c.Safety.ICIncidents = 2;
			COO screen = new COO();
			mf.Controls.Add(screen);
			mf.Show();
			TabControl tabs = Find<TabControl>(screen);
			COOTotalSummary total = Find<COOTotalSummary>(screen);
			// The totals are read with tab index 5 selected.
			tabs.SelectedIndex = 5;

			decimal n = 4;
			var o = c.Ownership;
			var e = c.Energy;
			var m = c.Maintenance;
			var p = c.Productivity;
			decimal safety = c.Safety.ICIncidents * c.Safety.ICIncidentCost;
			decimal ownership = o.ICVPrice / o.ICVLife * n;
			decimal ic = ownership + e.TanksUsed * e.TankCost * e.Workdays * 52 * n
				+ (m.IC.Hours * m.IC.Rate + m.IC.Parts) * n + p.ICChanges * p.ICShifts * p.ICChangeTime / 60 * p.ICRate * p.ICDays * 52 * n;
			// The charger term is divided by n and then multiplied by n, so chargers count once
			// for the whole fleet rather than once for each vehicle.
			decimal fc = (o.FCVPrice / o.FCVLife + o.FCBPrice / o.FCBLife + o.FCChargers * o.FCCPrice / o.FCCLife / n) * n
				+ e.FCAmps * (e.FCVoltage / 2) * 2.4m / 0.9m / 1000 * e.FCRate * 52 * e.Workdays * e.FCHours * n
				+ (m.FastCharge.Hours * m.FastCharge.Rate + m.FastCharge.Parts) * n;
			Assert.Equal(ic + safety, total.icTotal, 2);
			Assert.Equal(fc, total.fcTotal, 2);

			((TabBase)screen.Controls.Find("Safety", true)[0].Controls["Base"]).flgActive = false;
			C1NumericEdit price = (C1NumericEdit)screen.Controls.Find("numICVPrice", true)[0];
			// The control resets the negative value to zero, and the zero also reaches o.ICVPrice.
			price.Value = -100m;
			Assert.Equal(0m, price.Value);
			tabs.SelectedIndex = 0;
			// Switching away and back makes the summary compute again with Safety inactive and a
			// zero price, so icTotal loses the safety and ownership terms.
			tabs.SelectedIndex = 5;
			Assert.Equal(ic - ownership, total.icTotal, 2);
			Assert.Equal(0m, o.ICVPrice);
			mf.Close();
		}
	}
}
