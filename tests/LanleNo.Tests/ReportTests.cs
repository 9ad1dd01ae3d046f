/*
 * Writes each report to a PDF the way MainForm does and reads the page texts back with PdfPig. The
 * fixture builds a contact with three vehicles, one of them not in use, and binds it to a
 * MainForm. It reuses a MainForm that already exists, so these tests share the non-parallel
 * "MainForm" collection. Each test fills in a printer, and WritePdf wraps its Print call in
 * BeginPDFPrinting and EndPDFPrinting with saving turned off. The tests then count the pages and
 * look for totals formatted by NumPrint.
 */
using System;
using System.IO;
using System.Linq;
using System.Threading.Tasks;
using LanleNo.BaseControls;
using LanleNo.User_Classes;
using LanleNo.XML;
using UglyToad.PdfPig;
using XMLData.XMLCostOfOwnership;
using Xunit;

namespace LanleNo.Tests
{
	/// <summary>
	/// Tests that go through MainForm and its contact run alone, not beside other tests.
	/// </summary>
	[CollectionDefinition("MainForm", DisableParallelization = true)]
	public class MainFormCollection
	{
	}

	/// <summary>
	/// Each report written to PDF the way MainForm's PDF commands write it, for a contact made
	/// here, and read back.
	/// </summary>
	[Collection("MainForm")]
	public class ReportTests : IDisposable
	{
		/// <summary>
		/// xUnit builds a new instance for each test, so every test starts from a fresh contact and
		/// PDF path.
		/// </summary>
		readonly MainForm mf;
		readonly RentaLiaData contact = new RentaLiaData();
		/// <summary>
		/// A GUID name keeps each test's PDF apart.
		/// </summary>
		readonly string file = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".pdf");

		public ReportTests()
		{
			contact.customer.Company.Name = "Acme Forklifts";
			contact.customer.Company.Address.Address1 = "12 Dock Road";
			contact.customer.Company.Address.City = "Springfield";
			contact.customer.Project.Name = "North Dock";
			contact.NumVehicles = 7;
			contact.roi.Labor.TotalSavings = 60000;
			contact.roi.Maintenance.TotalSavings = 3500;
			contact.roi.Investment.TotalInvestment = 45500;
			foreach (string name in new[] { "Reach Truck", "Tugger", "Parked Sweeper" })
			{
				contact.feasibility.NextVehicle();
				VehicleData v = contact.feasibility.vehicleData[contact.feasibility.VehicleCount - 1];
				v.VehicleName = name;
				v.NumFleet = 4;
				v.Note = "Note on " + name;
			}
			// Parked Sweeper is out of use, and the reports below are expected to leave it out.
			contact.feasibility.vehicleData[2].InUse = false;
			// Takes the MainForm that already exists when there is one, so the printers read this
			// contact from it.
			mf = MainForm.getMainForm() ?? new MainForm();
			mf.contact = contact;
		}

		public void Dispose()
		{
			File.Delete(file);
		}

		/// <summary>
		/// Returns one string for each page, in page order.
		/// </summary>
		string[] Pages()
		{
			using (PdfDocument pdf = PdfDocument.Open(file))
				return pdf.GetPages().Select(p => p.Text).ToArray();
		}

		/// <summary>
		/// Prints with BeginPDFPrinting / EndPDFPrinting around it, as the PDF commands do.
		/// </summary>
		void WritePdf(PrinterBase printer, Func<bool> print)
		{
			printer.mf = mf;
			printer.DoNotSave = true;
			printer.FileName = file;
			printer.BeginPDFPrinting();
			// ErrorMessage becomes the assertion message when Print returns false.
			Assert.True(print(), printer.ErrorMessage);
			printer.EndPDFPrinting();
		}

		[Fact]
		public void RoiReportHoldsTheTotalsOfTheContactAndOfEachVehicleWithItsOwnFinancials()
		{
			// Only Tugger has its own financials, so the ROI report has one vehicle page after the
			// summary.
			contact.feasibility.vehicleData[1].UseCustomFinancial = true;
			contact.feasibility.vehicleData[1].customROI.Labor.TotalSavings = 1234;
			ROIPrinter rp = new ROIPrinter(true);
			rp.SetDefaultVehicles(contact.NumVehicles);
			rp.CustomerName = "Acme Forklifts";
			rp.ProjectName = "North Dock";
			WritePdf(rp, rp.Print);

			string[] pages = Pages();
			Assert.Equal(2, pages.Length);
			Assert.Contains("Acme Forklifts", pages[0]);
			// 60000 labor + 3500 maintenance = 63500, and payback is 45500 / 63500.
			Assert.Contains(NumPrint.PDecCurrency(63500), pages[0]);
			Assert.Contains(NumPrint.PDecYears(45500m / 63500m), pages[0]);
			Assert.Contains("Vehicle: Tugger", pages[1]);
			Assert.Contains(NumPrint.PDecCurrency(1234), pages[1]);
		}

		[Fact]
		public void CooReportHoldsTheAnnualTotals()
		{
			// Only Maintenance stays active, so the totals come from the maintenance figures
			// alone.
			contact.coo.Ownership.Active = contact.coo.Energy.Active = contact.coo.Productivity.Active = contact.coo.Safety.Active = false;
			contact.coo.Maintenance.IC.Hours = 10;
			contact.coo.Maintenance.IC.Rate = 50;
			contact.coo.Maintenance.IC.Parts = 300;
			contact.coo.Maintenance.FastCharge.Hours = 2;
			contact.coo.Maintenance.FastCharge.Rate = 50;
			contact.coo.Maintenance.FastCharge.Parts = 100;
			COOPrinter cp = new COOPrinter(true);
			cp.SetDefaultVehicles(contact.NumVehicles);
			cp.CustomerName = "Acme Forklifts";
			cp.ProjectName = "North Dock";
			WritePdf(cp, cp.Print);

			// 7 vehicles: combustion 7 * (10 * 50 + 300), electric 7 * (2 * 50 + 100).
			string page = Pages().Single();
			Assert.Contains(NumPrint.PDecCurrency(5600), page);
			Assert.Contains(NumPrint.PDecCurrency(1400), page);
			// The difference between the two totals is 5600 - 1400 = 4200.
			Assert.Contains(NumPrint.PDecCurrency(4200), page);
		}

		/// <summary>
		/// A vehicle page takes the vehicle's own energy data, takes an ownership total typed with
		/// no vehicle life, and a note longer than a page ends on the next page.
		/// </summary>
		[Fact]
		public void CooVehiclePageUsesTheVehiclesOwnDataAndEnds()
		{
			VehicleData tugger = contact.feasibility.vehicleData[1];
			tugger.UseCustomFinancial = true;
			tugger.customCOO.Energy.ICCalc = COOEnergyData.ICEnergyCalc.perAnnual;
			tugger.customCOO.Energy.AnnualCost = 12345;
			tugger.customCOO.Energy.Detail.UseNoteInSummary = true;
			// 80 lines of note are longer than one page, so the note has to run onto the next
			// page.
			tugger.customCOO.Energy.Detail.Note = string.Join("\r\n", Enumerable.Repeat("Fuel delivered weekly", 80));
			tugger.customCOO.Ownership.ICOverride = true;
			tugger.customCOO.Ownership.ICTotal = 4321;
			// The ownership total is overridden and the vehicle life is zero, and the page must
			// still show 4321.
			tugger.customCOO.Ownership.ICVLife = 0;
			COOPrinter cp = new COOPrinter(true);
			cp.SetDefaultVehicles(contact.NumVehicles);
			WritePdf(cp, () =>
			{
				// Printing runs on a task with a 60 second limit, so a print that never ends fails
				// the test instead of hanging it.
				Task<bool> print = Task.Run(() => cp.Print());
				return print.Wait(60000) && print.Result;
			});

			string[] pages = Pages();
			Assert.Contains("Vehicle: Tugger", pages[1]);
			Assert.Contains(NumPrint.PDecCurrency(4321), pages[1]);
			// Formatted with "C" in the current culture, on whichever page it falls.
			Assert.Contains(pages, p => p.Contains(12345m.ToString("C")));
		}

		[Fact]
		public void ProposalHoldsTheCustomerAndCompanyThenEachReport()
		{
			ProposalPrinter pp = new ProposalPrinter(true, mf);
			pp.CustomerName = contact.customer.Company.Name;
			pp.CompanyDetail = contact.customer.Company;
			pp.ProjectName = contact.customer.Project.Name;
			WritePdf(pp, pp.Print);

			// Title, recommendation, ROI, feasibility notes and one page for each active vehicle.
			string[] pages = Pages();
			// The 6 pages break down as 4 report pages plus the 2 active vehicles.
			Assert.Equal(6, pages.Length);
			Assert.Contains("North Dock", pages[0]);
			Assert.Contains("12 Dock Road", pages[0]);
			Assert.Contains("Springfield", pages[0]);
			Assert.Contains("Note on Tugger", pages[1]);
			Assert.Contains(NumPrint.PDecCurrency(63500), pages[2]);
			Assert.Contains("Reach Truck", pages[4]);
			Assert.Contains("Tugger", pages[5]);
		}

		[Fact]
		public void FeasibilityReportHasOnePageSetPerActiveVehicleAndNoFileWithoutOne()
		{
			FeasibilityPrinter fp = new FeasibilityPrinter(true, mf);
			fp.ShiftSchedule = mf.GetShiftSchedule();
			fp.CustomerName = "Acme Forklifts";
			foreach (VehicleData v in contact.feasibility.vehicleData)
				if (v != null && v.InUse)
					fp.AddVehicle(v, 1);
			WritePdf(fp, fp.Print);

			string[] pages = Pages();
			// The first page holds the customer, and then there is one page for each added
			// vehicle.
			Assert.Equal(3, pages.Length);
			Assert.Contains("Acme Forklifts", pages[0]);
			Assert.Contains("Reach Truck", pages[1]);
			Assert.Contains("Tugger", pages[2]);
			Assert.DoesNotContain(pages, p => p.Contains("Parked Sweeper"));

			// With the file deleted and no vehicles added, printing must create no file.
			File.Delete(file);
			fp = new FeasibilityPrinter(true, mf);
			fp.ShiftSchedule = mf.GetShiftSchedule();
			WritePdf(fp, fp.Print);
			Assert.False(File.Exists(file));
		}

		[Fact]
		public void RecommendationTableListsTheActiveVehicles()
		{
			RecommendationPrinter rp = new RecommendationPrinter(true);
			rp.CustomerName = "Acme Forklifts";
			rp.ProjectName = "North Dock";
			WritePdf(rp, rp.Print);

			string page = Pages().Single();
			// The heading joins the customer and the project with " - ".
			Assert.Contains("Acme Forklifts - North Dock", page);
			Assert.Contains("Reach Truck", page);
			Assert.Contains("Note on Tugger", page);
			Assert.DoesNotContain("Parked Sweeper", page);
		}
	}
}
