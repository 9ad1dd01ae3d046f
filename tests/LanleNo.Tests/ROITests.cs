/*
 * Checks the ROI summary tab. Savings add up the active tabs, net is the investment, and payback
 * is net divided by savings, recomputed after the Labor tab is turned off. A second test checks
 * that an investment total typed on the Investment tab reaches the contact through SaveToData.
 */
using System.Windows.Forms;
using LanleNo.BaseControls;
using LanleNo.ROI;
using LanleNo.XML;
using Xunit;

namespace LanleNo.Tests
{
	[Collection("MainForm")]
	public class ROITests
	{
		/// <summary>
		/// Throws IndexOutOfRangeException when no control has the name.
		/// </summary>
		static Control Find(Control parent, string name)
		{
			return parent.Controls.Find(name, true)[0];
		}

		/// <summary>
		/// Selecting the first tab and then the last one changes the selection even when the last
		/// tab is already selected, so the summary refreshes. DoEvents runs the pending messages
		/// before the labels are read.
		/// </summary>
		static void ShowSummary(TabControl tabs)
		{
			tabs.SelectedIndex = 0;
			tabs.SelectedIndex = tabs.TabCount - 1;
			Application.DoEvents();
		}

		[Fact]
		public void SummaryAddsTheActiveTabsSavingsAndShowsThePayback()
		{
			MainForm mf = new MainForm();
			RentaLiaData contact = new RentaLiaData();
			contact.NumVehicles = 10;
			contact.roi.Labor.NumEmployee = 2;
			contact.roi.Safety.Incidents = 10;
			mf.contact = contact;
			ROIMain roi = new ROIMain();
			roi.Dock = DockStyle.Fill;
			mf.Controls.Add(roi);
			roi.BringToFront();
			mf.Show();
			try
			{
				TabControl tabs = (TabControl)Find(roi, "tabROI");
				ShowSummary(tabs);
				// Labor 2 x 50000 + Safety 10 x 20% x 5000 + Maintenance 500 x 10 vehicles (the other
				// tabs save nothing with these inputs); investment 10 x 18500 - (10 x 3000 + 45000).
				Assert.Equal(NumPrint.PDecCurrency(115000), Find(roi, "lblSavings").Text);
				// Net is 185000 - 75000 = 110000.
				Assert.Equal(NumPrint.PDecCurrency(110000), Find(roi, "lblNet").Text);
				Assert.Equal(NumPrint.PDecYears(110000m / 115000m), Find(roi, "lblPayback").Text);

				((TabBase)Find(Find(roi, "Labor"), "Base")).flgActive = false;
				ShowSummary(tabs);
				Assert.False(contact.roi.Labor.Active);
				Assert.Equal(NumPrint.PDecCurrency(15000), Find(roi, "lblSavings").Text);
				Assert.Equal(NumPrint.PDecYears(110000m / 15000m), Find(roi, "lblPayback").Text);
			}
			finally
			{
				mf.Dispose();
			}
		}

		/// <summary>
		/// A net investment typed on the ROI screen's Investment tab reaches the contact on Save.
		/// </summary>
		[Fact]
		public void NetInvestmentTypedOnTheROIScreenIsKeptOnSave()
		{
			MainForm mf = new MainForm();
			mf.Show();
			try
			{
				mf.ShowROIScreen();
				Find(Find(Find(mf, "Investment"), "Total"), "TotalField").Text = "90000";
				// SaveToData is private and is called through reflection. The typed total must set
				// TotalOverride and the value.
				MainFormTests.Call(mf, "SaveToData");
				Assert.True(mf.contact.roi.Investment.TotalOverride);
				Assert.Equal(90000, mf.contact.roi.Investment.TotalInvestment);
			}
			finally
			{
				mf.Dispose();
			}
		}
	}
}
