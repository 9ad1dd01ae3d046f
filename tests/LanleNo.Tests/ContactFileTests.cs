/*
 * Round-trips a contact through SaveData and LoadData on a temporary file and compares the fields
 * that come back. These cover the salesman, the date, the customer and project, counts, ROI and
 * COO values, and vehicles with their chargers and custom financials. A second test shows that a
 * file holding plain text makes LoadData return false.
 */
using System;
using System.IO;
using LanleNo.XML;
using XMLData.InitialValues;
using Xunit;

namespace LanleNo.Tests
{
	public class ContactFileTests
	{
		[Fact]
		public void ContactSavedToFileAndLoadedBackKeepsItsValues()
		{
			var saved = new RentaLiaData();
			saved.Salesman = "Pat";
			saved.Modified = new DateTime(2024, 3, 5, 14, 30, 0);
			saved.customer.Company.Name = "Acme";
			saved.customer.Project.Name = "North Dock";
			saved.customer.Project.Scenario = General.ScenarioType.CostOfOwnership;
			saved.NumVehicles = 12;
			saved.roi.Labor.NumEmployee = 3;
			saved.coo.Safety.ICIncidents = 4.5m;
			// Adds three vehicles. Each new vehicle is the last entry after NextVehicle.
			foreach (string name in new[] { "Sweeper", "Reach", "Tugger" })
			{
				saved.feasibility.NextVehicle();
				var v = saved.feasibility.vehicleData[saved.feasibility.VehicleCount - 1];
				v.VehicleName = name;
				v.AmpPower = 40.5;
				v.Ahr = 750;
				v.Chargers.Add("DR3-20-1Y");
			}
			// Removing index 0 drops Sweeper, leaving Reach at 0 and Tugger at 1.
			saved.feasibility.RemoveVehicle(0);
			saved.feasibility.vehicleData[1].UseCustomFinancial = true;
			saved.feasibility.vehicleData[1].customCOO.Safety.ICIncidents = 7m;
			// GetTempFileName creates an empty file, and the finally block deletes it.
			string path = Path.GetTempFileName();
			try
			{
				Assert.True(saved.SaveData(path));
				var loaded = new RentaLiaData();
				Assert.True(loaded.LoadData(path));

				Assert.Equal("Pat", loaded.Salesman);
				Assert.Equal(saved.Modified, loaded.Modified);
				Assert.Equal("Acme", loaded.customer.Company.Name);
				Assert.Equal("North Dock", loaded.customer.Project.Name);
				Assert.Equal(General.ScenarioType.CostOfOwnership, loaded.customer.Project.Scenario);
				Assert.Equal(12, loaded.NumVehicles);
				Assert.Equal(3, loaded.roi.Labor.NumEmployee);
				Assert.Equal(4.5m, loaded.coo.Safety.ICIncidents);
				Assert.Equal(2, loaded.feasibility.VehicleCount);
				Assert.Equal("Tugger", loaded.feasibility.vehicleData[1].VehicleName);
				Assert.Equal(40.5, loaded.feasibility.vehicleData[1].AmpPower);
				Assert.Equal(750, loaded.feasibility.vehicleData[1].Ahr);
				Assert.Equal(new[] { "DR3-20-1Y" }, loaded.feasibility.vehicleData[1].Chargers);
				Assert.Equal(7m, loaded.feasibility.vehicleData[1].customCOO.Safety.ICIncidents);
				// Expects -1 followed by 1, the index of the one vehicle that uses its own
				// financials.
				Assert.Equal(new object[] { -1, 1 }, loaded.FinancialPages().ToArray());
			}
			finally
			{
				File.Delete(path);
			}
		}

		[Fact]
		public void FileThatIsNotXmlFailsToLoad()
		{
			string path = Path.GetTempFileName();
			try
			{
				// The text is not XML, and the test needs LoadData to return false instead of
				// throwing.
				File.WriteAllText(path, "Company: Acme");
				Assert.False(new RentaLiaData().LoadData(path));
			}
			finally
			{
				File.Delete(path);
			}
		}
	}
}
