/*
 * xUnit tests that drive a real MainForm through its vehicle screen, shift tab, financial tab and
 * proposal grid. Each test fills the contact's feasibility data, shows the form and then calls
 * ShowVehicle to load one vehicle. It edits controls found by name and checks the vehicle data or
 * the displayed text. The helpers At, Shift and TwoShifts build the shift schedules, and
 * EnterBattery wraps a grid edit so the message box it raises is captured and closed. The form is
 * disposed in every finally block so no window outlives its test.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Windows.Forms;
using LanleNo.BaseControls;
using LanleNo.User_Classes;
using LanleNo.User_Controls;
using LanleNo.XML;
using XMLData;
using Xunit;

namespace LanleNo.Tests
{
	/// <summary>
	/// xUnit runs tests that share a collection name one after another, so these forms never run in
	/// parallel with other MainForm tests.
	/// </summary>
	[Collection("MainForm")]
	public class VehicleTests
	{
		/// <summary>
		/// Searches all descendants, and the [0] throws when no control has the name, so a renamed
		/// control fails the test at once.
		/// </summary>
		static Control Find(Control parent, string name)
		{
			return parent.Controls.Find(name, true)[0];
		}

		/// <summary>
		/// Uses only the date of DefaultStart, so At(14, 30) is 14:30 on that day and every time
		/// built here falls on one calendar day.
		/// </summary>
		static DateTime At(int hour, int minute)
		{
			return ScheduleDefaults.DefaultStart.Date.AddHours(hour).AddMinutes(minute);
		}

		/// <summary>
		/// Each index must be used once per schedule, since the count is incremented and not
		/// recomputed.
		/// </summary>
		static void Shift(ShiftScheduleData data, int index, DateTime start, DateTime end)
		{
			data.shiftData[index].InUse = true;
			data.shiftData[index].Start = start;
			data.shiftData[index].End = end;
			data.NumberOfShifts++;
		}

		// 06:00-14:00 with a 10:00-10:30 break, and 14:30-22:30.
		static void TwoShifts(ShiftScheduleData data)
		{
			Shift(data, 0, At(6, 0), At(14, 0));
			data.shiftData[0].BreakData[0].InUse = true;
			data.shiftData[0].BreakData[0].Start = At(10, 0);
			data.shiftData[0].BreakData[0].End = At(10, 30);
			Shift(data, 1, At(14, 30), At(22, 30));
		}

		[Fact]
		public void VehicleScreenDrawsTheChargeCurvesOfFeasibilityModelAndEditsReachTheContact()
		{
			MainForm mf = new MainForm();
			RentaLiaModelData feas = mf.contact.feasibility;
			TwoShifts(feas.shiftData);
			feas.NextVehicle();
			VehicleData truck = feas.vehicleData[0];
			truck.VehicleName = "Reach";
			truck.Ahr = 750;
			truck.AmpPower = 40;
			truck.Chargers.Add("DR3-20-1Y");
			// The power draw of a third shift, which the two-shift schedule leaves out.
			truck.customShift.SetPowerDraw(2, 55);
			feas.NextVehicle();
			feas.vehicleData[1].VehicleName = "Tugger";
			mf.Show();
			Vehicle screen = (Vehicle)Find(mf, "vehicle");
			try
			{
				// The edit only reaches truck.AmpPower through SaveToData, and the third-shift
				// power draw must survive that save even though the schedule has two shifts.
				mf.ShowVehicle(0);
				Find(screen, "AmpPower").Text = "60";
				screen.SaveToData();
				Assert.Equal(60, truck.AmpPower);
				Assert.Equal(55, truck.customShift.GetPowerDraw(2));

				GraphPanel graph = ((chargeGraph)Find(screen, "internalGraph")).PowerGraphPanel;
				// Reads the private render and GraphSet fields by reflection, so renaming either
				// field breaks this test, not the screen.
				object render = typeof(GraphPanel).GetField("render", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(graph);
				ArrayList curves = (ArrayList)typeof(GraphRenderPDF).GetField("GraphSet", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(render);
				Assert.Single(curves);
				// The expected curve is calculated from the same vehicle, schedule, charger and
				// finish time, so the drawn curve must match it point for point.
				FeasibilityModel.DataSetObject expected = FeasibilityModel.Calculate(truck, new grphShiftSchedule(feas.shiftData), MainForm.Chargers.Find("DR3-20-1Y"), feas.shiftData.finish, feas);
				Assert.Equal(expected.DataSet, ((GraphRenderPDF.GraphData)curves[0]).DataSet.DataSet);

				// The graph type chosen is the vehicle's own, and comes back with it.
				ComboBox type = ((chargeGraph)Find(screen, "internalGraph")).GraphType;
				// Vehicle 0 is saved with index 1 and vehicle 1 with index 0, so getting 1 back
				// proves the choice is stored per vehicle and not left on the shared combo box.
				type.SelectedIndex = 1;
				screen.SaveToData();
				mf.ShowVehicle(1);
				type.SelectedIndex = 0;
				screen.SaveToData();
				mf.ShowVehicle(0);
				Assert.Equal(1, type.SelectedIndex);
			}
			finally
			{
				mf.Dispose();
			}
		}

		[Fact]
		public void VehicleOpenedFromTheMainMenuShowsItsOwnFinancialTab()
		{
			MainForm mf = new MainForm();
			RentaLiaModelData feas = mf.contact.feasibility;
			feas.NextVehicle();
			feas.vehicleData[0].VehicleName = "Reach";
			feas.NextVehicle();
			feas.vehicleData[1].VehicleName = "Tugger";
			feas.vehicleData[1].UseCustomFinancial = true;
			feas.vehicleData[1].customROI.Labor.NumEmployee = 5;
			mf.Show();
			try
			{
				// Mono validates every control of the window when it closes, the vehicle screen's too.
				Assert.True(mf.ValidateChildren());
				// Only vehicle 1 has UseCustomFinancial, so the Financial tab and the labor total
				// come from its customROI with five employees.
				mf.ShowVehicle(1);
				TabControl tabs = (TabControl)Find(mf, "tabVehicle");
				Assert.Equal("Financial", tabs.TabPages[tabs.TabCount - 1].Text);
				Assert.Equal(250000m, ((TotalBase)Find(Find(mf, "roiLabor"), "Total")).Total);
				// Built again after a visit under the other scenario of the main menu.
				ComboBox scenario = mf.getMainMenuScreen().cbScenario;
				// Switching scenario and back rebuilds the financial controls, and the rebuilt
				// roiLabor must be a live control.
				scenario.SelectedIndex = 1;
				mf.ShowVehicle(1);
				scenario.SelectedIndex = 0;
				mf.ShowVehicle(1);
				Assert.False(Find(mf, "roiLabor").IsDisposed);
				mf.ShowVehicle(0);
				// Vehicle 0 has no custom financial model, so its tab set must not keep the
				// Financial tab added for vehicle 1.
				Assert.Equal(3, tabs.TabCount);
			}
			finally
			{
				mf.Dispose();
			}
		}

		/// <summary>
		/// Custom Financial Model ticked on the vehicle screen: the Financial tab edits the
		/// contact's own vehicle entry.
		/// </summary>
		[Fact]
		public void CustomFinancialTickedOnTheVehicleScreenEditsTheContactsVehicle()
		{
			MainForm mf = new MainForm();
			RentaLiaModelData feas = mf.contact.feasibility;
			feas.NextVehicle();
			feas.vehicleData[0].VehicleName = "Reach";
			mf.Show();
			try
			{
				mf.ShowVehicle(0);
				((CheckBox)Find(mf, "chkCustomFinancial")).Checked = true;
				Control labor = Find(mf, "roiLabor");
				// No SaveToData follows, so the typed values reach customROI directly: 4 employees
				// at 30000 gives the 120000 total.
				Find(labor, "numEmployee").Text = "4";
				Find(labor, "numSaveEmployee").Text = "30000";
				Assert.Equal(4, feas.vehicleData[0].customROI.Labor.NumEmployee);
				Assert.Equal(120000, feas.vehicleData[0].customROI.Labor.TotalSavings);
			}
			finally
			{
				mf.Dispose();
			}
		}

		/// <summary>
		/// The fleet size typed on the vehicle screen is the contact's vehicle count, and Save
		/// keeps it.
		/// </summary>
		[Fact]
		public void FleetSizeTypedOnTheVehicleScreenIsKeptOnSave()
		{
			MainForm mf = new MainForm();
			mf.contact.feasibility.NextVehicle();
			mf.contact.feasibility.vehicleData[0].VehicleName = "Reach";
			mf.Show();
			try
			{
				mf.ShowVehicle(0);
				Find(mf, "NumFleet").Text = "3";
				MainFormTests.Call(mf, "SaveToData");
				Assert.Equal(3, mf.contact.NumVehicles);
			}
			finally
			{
				mf.Dispose();
			}
		}

		[Fact]
		public void StartChargeUntickedOrClearedIsAFullBattery()
		{
			MainForm mf = new MainForm();
			mf.contact.feasibility.NextVehicle();
			VehicleData truck = mf.contact.feasibility.vehicleData[0];
			truck.VehicleName = "Reach";
			// A start charge below 1.0 shows the tick as checked, and unticking then saving stores
			// a full battery, 1.0.
			truck.StartCharge = 0.8;
			truck.AddBattery(true, 0, 0, 0, 750, 36);
			mf.Show();
			Vehicle screen = (Vehicle)Find(mf, "vehicle");
			try
			{
				mf.ShowVehicle(0);
				CheckBox tick = (CheckBox)Find(screen, "chkStartCharge");
				Assert.True(tick.Checked);
				tick.Checked = false;
				screen.SaveToData();
				Assert.Equal(1.0, truck.StartCharge);

				// Cleared, the screen holds a new vehicle, not the one loaded before.
				truck.StartCharge = 0.8;
				mf.ShowVehicle(0);
				Control sub = tick;
				// Walks up the parents until it reaches the feasibilityVehicleSub that owns the
				// check box.
				while (!(sub is feasibilityVehicleSub))
					sub = sub.Parent;
				((feasibilityVehicleSub)sub).ClearVehicleData();
				Assert.False(tick.Checked);
				// After clearing, the screen's data is a fresh vehicle with one battery, not the
				// loaded truck with its added battery.
				Assert.Equal(1, ((feasibilityVehicleSub)sub).ProcessVehicleData().BatteryCount);
			}
			finally
			{
				mf.Dispose();
			}
		}

		[Fact]
		public void ShiftTabGivesTimeBetweenShiftsAndBreakTime()
		{
			MainForm mf = new MainForm();
			RentaLiaModelData feas = mf.contact.feasibility;
			ShiftScheduleData data = feas.shiftData;
			TwoShifts(data);
			feas.NextVehicle();
			feas.vehicleData[0].VehicleName = "Reach";
			mf.Show();
			try
			{
				mf.ShowVehicle(0);
				// The gaps are 14:00 to 14:30 (0:30) and 22:30 to 06:00 (7:30), which gives 8:00
				// between shifts. Adding the 0:30 break gives 8:30 of downtime.
				Assert.Equal("8:00", Find(mf, "BetweenField").Text);
				Assert.Equal("0:30", Find(mf, "BreakTimeField").Text);
				Assert.Equal("8:30", Find(mf, "DowntimeField").Text);

				// A shift over midnight ends the next day; shifts are saved in use first, by start.
				data.ClearData();
				data.shiftData[2].InUse = true;
				data.shiftData[2].Start = At(22, 0);
				// Here the end is earlier than the start, so it is taken as the next day: 22:00 to
				// 06:00 is 480 minutes. That leaves 24:00 − 8:00 = 16:00 between shifts, and the
				// save moves the shift from slot 2 to slot 0.
				data.shiftData[2].End = At(6, 0);
				mf.ShowVehicle(0);
				MainFormTests.Call(mf, "SaveToData");
				Assert.Equal("16:00", Find(mf, "BetweenField").Text);
				Assert.Equal(1, data.NumberOfShifts);
				Assert.True(data.shiftData[0].InUse);
				Assert.Equal(480, data.shiftData[0].Duration);
			}
			finally
			{
				mf.Dispose();
			}
		}

		// Types the text into the battery cell of the first vehicle and ends the edit; returns the
		// message shown, closing its box, or null.
		static string EnterBattery(C1.Win.C1FlexGrid.C1FlexGrid grid, string text)
		{
			// Answered runs the edit and returns the text of any message box it raised.
			string shown = MainFormTests.Answered(() =>
			{
				grid.CurrentCell = ((DataGridView)grid).Rows[0].Cells[3];
				grid.BeginEdit(true);
				grid.Editor.Text = text;
				grid.EndEdit();
			});
			// Cancels whatever edit is left open after a rejected entry, so the next call starts
			// clean.
			grid.CancelEdit();
			return shown;
		}

		[Fact]
		public void RecommendationGridRefusesABatteryNotInVoltsSlashAmpHours()
		{
			MainForm mf = new MainForm();
			RentaLiaModelData feas = mf.contact.feasibility;
			feas.NextVehicle();
			feas.vehicleData[0].VehicleName = "Reach";
			// The Proposal screen is docked over the form and brought to the front so its grid is
			// visible while it is edited.
			Proposal proposal = new Proposal();
			proposal.Dock = DockStyle.Fill;
			mf.Controls.Add(proposal);
			proposal.BringToFront();
			mf.Show();
			try
			{
				C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)Find(proposal, "PropGrid");
				string message = "Invalid data entered. Data must be in form of vv/aaaa.";
				// "36" has no slash and "x/100" has non-numeric volts, so both are refused.
				// "36/750" is accepted and becomes 36 volts and 750 amp hours.
				Assert.Equal(message, EnterBattery(grid, "36"));
				Assert.Equal(message, EnterBattery(grid, "x/100"));
				Assert.Null(EnterBattery(grid, "36/750"));
				VehicleData truck = feas.vehicleData[0];
				truck.SetFirstActiveBattery();
				Assert.Equal(750, truck.Ahr);
				Assert.Equal(36, truck.Volts);
				Assert.True(truck.UseBattery);

				// A battery of another voltage is added as entered, and entering it again adds no row.
				int batteries = truck.BatteryCount;
				// Entering the same 48/600 twice must add exactly one battery, and it becomes the
				// first active battery.
				Assert.Null(EnterBattery(grid, "48/600"));
				Assert.Null(EnterBattery(grid, "48/600"));
				Assert.Equal(batteries + 1, truck.BatteryCount);
				truck.SetFirstActiveBattery();
				Assert.Equal(48, truck.Volts);
			}
			finally
			{
				mf.Dispose();
			}
		}
	}
}
