/*
 * Produces the ROI report as PDF pages or through a print document, with one page set for each
 * queued financial page ID. ID -1 is the contact's own ROI; any other ID indexes a vehicle's own
 * ROI. For PDF, Print loops on PrintNextPage. For a printer, BeginPrint loads the fonts, each
 * PrintPage event calls PrintNextPage, and EndPrint disposes the fonts. nextRow and curFinID carry
 * state from page to page: PrintNextPage dequeues a new ID only when nextRow is 0, and
 * PrintReportBody leaves nextRow at the first row that did not fit. The fonts come only from
 * LoadData, so it must run before any page is drawn.
 */
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Collections;
using System.Collections.Generic;
using LanleNo.BaseControls;
using LanleNo.XML;
using XMLData;

namespace LanleNo
{
	/// <summary>
	/// The ROI financial report: one page set for the contact's ROI and one for each vehicle
	/// with its own financials, as COOPrinter does for cost of ownership.
	/// </summary>
	public class ROIPrinter : PrinterBase
	{
		/// <summary>
		/// A row that would end below this line goes to the next page.
		/// </summary>
		private const int PageHeightLimit = 790;

		/// <summary>
		/// The placeholder stays in the header and disclaimer unless a name is set.
		/// </summary>
		private string customerName = "____";
		public string CustomerName { get { return customerName; } set { customerName = value; } }

		/// <summary>
		/// Appears only in the disclaimer.
		/// </summary>
		private string projectName = "____";
		public string ProjectName { get { return projectName; } set { projectName = value; } }

		/// <summary>
		/// One line of the table: the section, the figures it is reached from, the amount, and
		/// the section's note when it is to be shown in the summary.
		/// </summary>
		private class Row
		{
			/// <summary>
			/// Amount is text rather than a number so the payback row can hold "None" or a year
			/// count.
			/// </summary>
			public string Category, Basis, Amount;
			public ContactDetail Detail;
			public Row(string category, string basis, decimal amount, ContactDetail detail)
			{
				Category = category;
				Basis = basis;
				Amount = NumPrint.PDecCurrency(amount);
				Detail = detail;
			}
		}

		Font tahoma8pt, tahomaBold10pt, tahoma10pt, tahoma12pt, tahoma20pt;
		/// <summary>
		/// Filled only in InitPDoc and emptied as page sets are printed.
		/// </summary>
		Queue financialPages = null;
		/// <summary>
		/// Vehicle count for the contact page; only SetDefaultVehicles sets it, so it is 0
		/// otherwise.
		/// </summary>
		int NumberOfVehicles;
		/// <summary>
		/// Kept between calls so a continuation page prints the same page set.
		/// </summary>
		int curFinID;
		/// <summary>
		/// The first row of the next page; 0 starts a page set with its header.
		/// </summary>
		int nextRow;
		Pen pen;
		StringFormat Centred;
		StringFormat Right;

		static PointF headerLogoCoords = new PointF(70, 50);
		static PointF headerTitleCoords = new PointF(290, 50);
		/// <summary>
		/// The logo fills the space up to the title, less a 10-unit gap: 290 - 70 - 10 = 210.
		/// </summary>
		static float headerLogoWidth = headerTitleCoords.X - headerLogoCoords.X - 10;
		static PointF headerLineOrigin = new PointF(290, 90);
		static PointF headerLineEndCoords = new PointF(812, 90);
		static PointF headerCustomerLabelCoords = new PointF(90, 100);
		static PointF headerCustomerCoords = new PointF(200, 100);
		static PointF headerVehicleNameCoords = new PointF(650, 100);

		/// <summary>
		/// Table layout in report units: columns of 180 + 620 + 160 = 960 wide. VOffset drops the
		/// text within a row, and LineDepth is both an indent and a vertical gap.
		/// </summary>
		static float StartX = 45;
		static float StartY = 140;
		static float CategoryWidth = 180;
		static float BasisWidth = 620;
		static float AmountWidth = 160;
		static float RowHeight = 30;
		static float VOffset = 7;
		static float LineDepth = 10;

		public ROIPrinter(bool ToPDF, bool preview)
		{
			Preview = preview;
			InitPDoc(ToPDF);
		}

		public ROIPrinter(bool ToPDF)
		{
			InitPDoc(ToPDF);
		}

		private void InitPDoc(bool ToPDF)
		{
			InitBase();
			topdf = ToPDF;
			if (topdf)
			{
				PdfDoc.DocumentInfo.Author = "Calrenex Wade Power Technologies, Inc.";
				PdfDoc.DocumentInfo.Creator = "Pritator PowerView Sales Support Software";
				PdfDoc.DocumentInfo.Title = "Return on Investment";
				PdfDoc.DocumentInfo.Subject = "ROI Summary";
				PdfDoc.Landscape = true;
				RectangleF PageRect = PdfDoc.PageRectangle;
				// Scale factors from report units to the actual PDF page size, per axis.
				transPoint = new PointF(PageRect.Width / PgWidth, PageRect.Height / PgHeight);
			}
			else
			{
				// BeginPrint loads the data, PrintPage draws each page, and EndPrint frees the
				// fonts.
				PrintDoc.BeginPrint += new PrintEventHandler(BeginReportPrinting);
				PrintDoc.PrintPage += new PrintPageEventHandler(PrintReportPage);
				PrintDoc.EndPrint += new PrintEventHandler(EndReportPrinting);
				PrintDoc.DocumentName = "ROI Summary";
				PrintDoc.DefaultPageSettings.Landscape = true;
				RectangleF Bounds = (RectangleF)(PrintDoc.DefaultPageSettings.Bounds);
				transPoint = new PointF(Bounds.Width / PgWidth, Bounds.Height / PgHeight);
			}
			// The page set IDs are read once, here.
			financialPages = MainForm.getMainForm().contact.FinancialPages();
			currentlyPrinting = false;
			pen = new Pen(Brushes.Black, 1);
			Centred = new StringFormat();
			Centred.Alignment = StringAlignment.Center;
			Right = new StringFormat();
			Right.Alignment = StringAlignment.Far;
		}

		public bool Print()
		{
			if (!OKToPrint)
				return false;
			if (PrintToPDF)
			{
				errormessage = "";
				// Resetting nextRow makes the first PrintNextPage dequeue a new ID; the loop that
				// follows draws pages until none remain.
				nextRow = 0;
				while (PrintNextPage()) ;
				try
				{
					PdfDoc.Save(filename);
				}
				catch (Exception exc)
				{
					// Only a failed save is reported this way.
					errormessage = exc.Message;
					return false;
				}
			}
			else
				PrintDoc.Print();
			return true;
		}

		private void BeginReportPrinting(object sender, PrintEventArgs e)
		{
			// Also sets OKToPrint, which PrintReportPage checks before drawing.
			LoadData();
			nextRow = 0;
			currentlyPrinting = true;
		}

		private void EndReportPrinting(object sender, PrintEventArgs e)
		{
			ClearData();
			currentlyPrinting = false;
		}

		public override void LoadData()
		{
			// The fonts are created even when OKToPrint is false, so ClearData always has fonts to
			// dispose after a LoadData.
			OKToPrint = mf.SaveAndSend(this);
			tahoma8pt = new Font("Tahoma", 8);
			tahoma10pt = new Font("Tahoma", 10);
			tahomaBold10pt = new Font("Tahoma", 10, FontStyle.Bold);
			tahoma12pt = new Font("Tahoma", 12);
			tahoma20pt = new Font("Tahoma", 20);
		}

		public override void ClearData()
		{
			// If LoadData never ran, the fonts are null; the resulting exception is swallowed.
			try
			{
				tahoma8pt.Dispose();
				tahoma10pt.Dispose();
				tahomaBold10pt.Dispose();
				tahoma12pt.Dispose();
				tahoma20pt.Dispose();
			}
			catch (Exception) { }
		}

		/// <summary>
		/// Prints the next page and reports whether more pages remain.
		/// </summary>
		public bool PrintNextPage()
		{
			// A nextRow of 0 starts a new page set, and a null or empty queue ends the output.
			// Otherwise this is a continuation page of curFinID.
			if (nextRow == 0)
			{
				if (financialPages == null || financialPages.Count == 0)
					return false;
				curFinID = (int)financialPages.Dequeue();
			}
			PrintReportHeader(curFinID);
			PrintReportBody(curFinID);
			// Example: with rows carried over, nextRow is above 0 and another page follows; with
			// every row printed and two IDs queued, another page set follows.
			bool more = nextRow > 0 || financialPages.Count > 0;
			// PDF needs an explicit new page; the printer path uses HasMorePages instead.
			if (topdf && more)
				PdfDoc.NewPage();
			return more;
		}

		private void PrintReportPage(object sender, PrintPageEventArgs e)
		{
			if (!OKToPrint) return;
			replG = e.Graphics;
			// A true result makes the print document request another page.
			e.HasMorePages = PrintNextPage();
		}

		public void PrintReportHeader(int pageID)
		{
			// The header is drawn on every page, including continuation pages.
			DrawImage(logos.RentaLia, headerLogoCoords, headerLogoWidth);
			DrawString("Return on Investment Calculation", tahoma20pt, Brushes.Black, headerTitleCoords);
			DrawLine(new Pen(Brushes.Black, 3), headerLineOrigin, headerLineEndCoords);
			DrawString("Customer:", tahoma12pt, Brushes.Black, headerCustomerLabelCoords);
			DrawString(customerName, tahoma12pt, Brushes.Black, headerCustomerCoords);
			// The vehicle name line appears only on a vehicle's page set.
			if (pageID > -1)
			{
				string vehicleName = string.Format("Vehicle: {0}", MainForm.getMainForm().contact.feasibility.vehicleData[pageID].VehicleName);
				DrawString(vehicleName, tahoma12pt, Brushes.Black, headerVehicleNameCoords);
			}
		}

		/// <summary>
		/// The rows of the contact's ROI (page -1) or of a vehicle's own: each active saving, the
		/// total, the investment, the lease and the payback.
		/// </summary>
		private List<Row> GetRows(int pageID)
		{
			RentaLiaData ac = MainForm.getMainForm().contact;
			RentaLiaROI roi = ac.roi;
			// The contact page uses NumberOfVehicles; a vehicle page uses that vehicle's NumFleet.
			int VehicleCount = NumberOfVehicles;
			if (pageID > -1)
			{
				roi = ac.feasibility.vehicleData[pageID].customROI;
				VehicleCount = ac.feasibility.vehicleData[pageID].NumFleet;
			}
			List<Row> rows = new List<Row>();
			decimal AnnualSavings = 0;
			// Only active sections produce rows and add to AnnualSavings.
			if (roi.Productivity.Active)
			{
				rows.Add(new Row("Productivity", string.Format("Changes per Shift: {0}   Shifts: {1}   Change Time: {2} min   Hourly Rate: {3}   Days per Year: {4}   Vehicles: {5}",
					roi.Productivity.ChangesPerShift, roi.Productivity.Shifts, roi.Productivity.ChangeTime, roi.Productivity.HourlyRate.ToString("C"), roi.Productivity.DaysPerYear, VehicleCount),
					roi.Productivity.TotalSavings, roi.Productivity.Detail));
				AnnualSavings += roi.Productivity.TotalSavings;
			}
			if (roi.Labor.Active)
			{
				rows.Add(new Row("Labor", string.Format("Employees: {0}   Savings per Employee: {1}", roi.Labor.NumEmployee, NumPrint.PDecCurrency(roi.Labor.SaveEmployee)),
					roi.Labor.TotalSavings, roi.Labor.Detail));
				AnnualSavings += roi.Labor.TotalSavings;
			}
			if (roi.Facility.Active)
			{
				rows.Add(new Row("Battery Room", string.Format("Battery Rooms: {0}   Square Feet: {1}   Value per Square Foot: {2}", roi.Facility.BatteryRooms, roi.Facility.SquareFeet, roi.Facility.SquareFeetValue.ToString("C")),
					roi.Facility.TotalSavings, roi.Facility.Detail));
				AnnualSavings += roi.Facility.TotalSavings;
			}
			if (roi.Maintenance.Active)
			{
				rows.Add(new Row("Maintenance", string.Format("Maintenance per Vehicle: {0}", NumPrint.PDecCurrency(roi.Maintenance.Maintenance)),
					roi.Maintenance.TotalSavings, roi.Maintenance.Detail));
				AnnualSavings += roi.Maintenance.TotalSavings;
			}
			if (roi.Safety.Active)
			{
				rows.Add(new Row("Safety", string.Format("Incidents per Year: {0}   Reduction: {1}%   Cost per Incident: {2}", roi.Safety.Incidents, roi.Safety.IncidentReduction, NumPrint.PDecCurrency(roi.Safety.CostPerIncident)),
					roi.Safety.TotalSavings, roi.Safety.Detail));
				AnnualSavings += roi.Safety.TotalSavings;
			}
			if (roi.Inventory.Active)
			{
				rows.Add(new Row("Battery Inventory", string.Format("Standard Annualized Cost: {0}   Fast Charge Annualized Cost: {1}", NumPrint.PDecCurrency(roi.Inventory.StandardAnnualizedCost), NumPrint.PDecCurrency(roi.Inventory.MaxAnnualizedCost)),
					roi.Inventory.TotalSavings, roi.Inventory.Detail));
				AnnualSavings += roi.Inventory.TotalSavings;
			}
			// The total row has an empty Basis, which makes the body print its amount in bold.
			rows.Add(new Row("Annual Savings", "", AnnualSavings, null));
			// Stays 0 when the investment is inactive, so payback is then 0 years whenever there
			// are savings.
			decimal net = 0;
			if (roi.Investment.Active)
			{
				net = roi.Investment.TotalInvestment;
				rows.Add(new Row("Net Investment", string.Format("Fast Chargers: {0} at {1}   Standard Chargers: {2} at {3}", roi.Investment.ChargerUnits, NumPrint.PDecCurrency(roi.Investment.FastChargerCost), roi.Investment.StandardChargerUnits, NumPrint.PDecCurrency(roi.Investment.StandardChargerCost)),
					net, roi.Investment.Detail));
			}
			if (roi.Lease.Active)
			{
				// Subtracts the extra yearly lease cost of fast over standard charging. Example:
				// 50000 - (20000 - 8000) = 38000.
				rows.Add(new Row("Net Annual Savings", string.Format("Leased over {0} years   Fast Charge: {1} a year   Standard: {2} a year", roi.Lease.LeasePeriod, NumPrint.PDecCurrency(roi.Lease.FCannualCost), NumPrint.PDecCurrency(roi.Lease.SCannualCost)),
					AnnualSavings - (roi.Lease.FCannualCost - roi.Lease.SCannualCost), roi.Lease.Detail));
			}
			// Years for the annual savings to pay the net investment back; none without savings.
			Row payback = new Row("Payback (Years)", "", 0, null);
			// Example: a net of 60000 and savings of 40000 give 1.5 years. A negative net is
			// clamped to 0 years, and savings of 0 or less give "None", which avoids dividing by
			// zero.
			payback.Amount = AnnualSavings <= 0 ? "None" : NumPrint.PDecYears(Math.Max(net, 0) / AnnualSavings);
			rows.Add(payback);
			return rows;
		}

		/// <summary>
		/// Prints the table from nextRow on, each row with its note in blue beneath it; a row that
		/// does not fit leaves nextRow at it for the next page. The last page ends with the
		/// disclaimer.
		/// </summary>
		public void PrintReportBody(int pageID)
		{
			// The rows are rebuilt for each page, and nextRow indexes into the rebuilt list.
			List<Row> rows = GetRows(pageID);
			float y = StartY;
			// The column header is repeated at the top of every page.
			FillRectangle(Brushes.LightGray, StartX, y, CategoryWidth + BasisWidth + AmountWidth, RowHeight);
			DrawRectangle(pen, StartX, y, CategoryWidth + BasisWidth + AmountWidth, RowHeight);
			DrawString("Category", tahomaBold10pt, Brushes.Black, new RectangleF(StartX, y + VOffset, CategoryWidth, RowHeight), Centred);
			DrawString("Basis", tahomaBold10pt, Brushes.Black, new RectangleF(StartX + CategoryWidth, y + VOffset, BasisWidth, RowHeight), Centred);
			DrawString("Annual Savings", tahomaBold10pt, Brushes.Black, new RectangleF(StartX + CategoryWidth + BasisWidth, y + VOffset, AmountWidth, RowHeight), Centred);
			y += RowHeight;
			for (; nextRow < rows.Count; nextRow++)
			{
				Row row = rows[nextRow];
				// Only notes marked for the summary are printed, one entry per line, with blank
				// lines dropped.
				string[] note = new string[0];
				if (row.Detail != null && row.Detail.UseNoteInSummary)
					note = row.Detail.Note.Split(new string[] { "\r\n", "\n" }, StringSplitOptions.RemoveEmptyEntries);
				// The fit check counts the note's height. The second condition never stops the
				// first row on a page, so each page prints at least one row and the loop always
				// advances.
				if (y + RowHeight + note.Length * tahoma8pt.Height > PageHeightLimit && y > StartY + RowHeight)
					return;
				// Rows with an empty Basis, such as the totals and payback, get a bold amount.
				Font font = row.Basis == "" ? tahomaBold10pt : tahoma10pt;
				DrawRectangle(pen, StartX, y, CategoryWidth + BasisWidth + AmountWidth, RowHeight);
				DrawString(row.Category, tahomaBold10pt, Brushes.Black, new RectangleF(StartX + LineDepth, y + VOffset, CategoryWidth, RowHeight));
				DrawString(row.Basis, tahoma8pt, Brushes.Black, new RectangleF(StartX + CategoryWidth, y + VOffset, BasisWidth, RowHeight));
				DrawString(row.Amount, font, Brushes.Black, new RectangleF(StartX + CategoryWidth + BasisWidth, y + VOffset, AmountWidth - LineDepth, RowHeight), Right);
				y += RowHeight;
				foreach (string line in note)
				{
					DrawString(line, tahoma8pt, Brushes.Blue, StartX + LineDepth, y);
					y += tahoma8pt.Height;
				}
				// Adds a gap after a note so it does not touch the next row.
				if (note.Length > 0)
					y += LineDepth;
			}
			// Reached only when every row is printed: resetting nextRow lets the next call start a
			// new page set, and the disclaimer prints only on a set's last page.
			nextRow = 0;
			y += LineDepth * 2;
			string disclaimer = "Calrenex Wade Power Technologies has calculated a potential return on investment for ";
			disclaimer = disclaimer + customerName + " (" + projectName + "). ";
			DrawString(disclaimer, tahoma8pt, Brushes.Black, StartX, y);
			y += tahoma8pt.Height;
			disclaimer = "The assumptions for this calculation are presented here. Some of the numbers used were derived from interviews with ";
			disclaimer = disclaimer + customerName + "’s employees.";
			DrawString(disclaimer, tahoma8pt, Brushes.Black, StartX, y);
			y += tahoma8pt.Height;
			disclaimer = "Others may be industry averages. ";
			disclaimer = disclaimer + customerName + "’s true savings may differ due to usage factors and changes in these assumptions.";
			DrawString(disclaimer, tahoma8pt, Brushes.Black, StartX, y);
		}

		/// <summary>
		/// Used to set up a non standard vehicle count or for custom calcs.
		/// </summary>
		/// <param name="Count">Default vehicle count</param>
		public void SetDefaultVehicles(int Count)
		{
			// The only place NumberOfVehicles is set; call it before printing the contact page.
			NumberOfVehicles = Count;
		}
	}
}
