/*
 * Lays out a landscape cost-of-ownership comparison report, either into a PDF document or through
 * a PrintDocument, with one report for each ID taken from a queue of financial pages. Each call to
 * PrintNextPage draws a header and then PrintReportBody. The body computes annual
 * internal-combustion and fast-charge totals, draws a summary box, and then draws the Ownership,
 * Energy, Maintenance, Productivity and Safety tables in that order, each placed below the
 * previous one plus its optional note lines. When a later section with a summary note would pass
 * the page height limit, the body stops and records that section in printingEntryPoint, so the
 * next call starts a fresh page there. LoadData must run before any text is drawn because it
 * creates the fonts, and ClearData disposes them afterwards.
 */
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Collections;
using LanleNo.BaseControls;
using C1.C1Pdf;
using LanleNo.XML;
using LanleNo.CostOfOwnership;
using XMLData.XMLCostOfOwnership;
using System.Drawing.Text;

namespace LanleNo
{
	/// <summary>
	/// Fairly standard C1PDF Printing routine.
	/// </summary>
	public class COOPrinter : PrinterBase
	{
		/// <summary>
		/// Lowest Y, in report units, that a section may reach before it is moved to the next page.
		/// It is compared against the estimate made in each section after Ownership.
		/// </summary>
		private const int PageHeightLimit = 790;

		/// <summary>
		/// Printed in the header and three times in the closing disclaimer. It stays as underscores
		/// unless the caller sets CustomerName.
		/// </summary>
		private string customerName = "____";
		public string CustomerName { get { return customerName; } set { customerName = value; } }

		/// <summary>
		/// Only used in the first disclaimer line, inside parentheses after the customer name.
		/// </summary>
		private string projectName = "____";
		public string ProjectName { get { return projectName; } set { projectName = value; } }
		/// <summary>
		/// Row labels and column captions shared by the section tables.
		/// </summary>
		string ICTITLE = "Internal Combustion";
		string FCTITLE = "Fast Charge Electric";
		string PVTITLE = "Per Vehicle";
		string ACTITLE = "Annual Cost";
		/// <summary>
		/// Current drawing position. The body resets it to a fixed point for each block rather than
		/// carrying it forward from the previous draw.
		/// </summary>
		PointF WritePos;
		/// <summary>
		/// Scratch values for the page overflow estimate, recomputed in each section that checks
		/// it.
		/// </summary>
		float noteHeight;
		float sectionHeight;

		// Dealing with page overflows.
		enum PrintPosition { pStart, pEnergy, pMaintenance, pProductivity, pSafety };
		/// <summary>
		/// Where PrintReportBody resumes. pStart means a new report with header and summary; any
		/// other value names the section that did not fit on the previous page. It is set back to
		/// pStart when a body finishes.
		/// </summary>
		PrintPosition printingEntryPoint;
		/// <summary>
		/// Kept between calls so a continuation page draws the same report ID that was dequeued for
		/// the first page.
		/// </summary>
		int curFinID;

		// Fonts.
		Font tahoma8pt, tahomaBold8pt, tahoma10pt, tahomaBold10pt, tahoma12pt, tahomaBold14pt, tahoma20pt;
		/// <summary>
		/// Vehicle count for the standard report (ID -1), set through SetDefaultVehicles. It is 0
		/// until then, which makes every computed, non-override annual total on that report 0.
		/// </summary>
		int NumberOfVehicles;
		// Print objects.
		Queue financialPages =null;
		Pen pen;
		
		/// <summary>
		/// Scratch rectangle shared by SetRect and the DrawText helpers. Columns are stepped by
		/// adding widths to rect.X between draws.
		/// </summary>
		RectangleF rect = new RectangleF(0, 0, 0, 0);
		StringFormat Centred;
		StringFormat Right;
		// Page coordinates.
		static PointF headerLogoCoords = new PointF(70, 50);
		static PointF headerTitleCoords = new PointF(290, 50);
		/// <summary>
		/// Space left for the logo before the title: 290 - 70 - 10 = 210.
		/// </summary>
		static float headerLogoWidth = headerTitleCoords.X - headerLogoCoords.X - 10;
		static PointF headerLineOrigin = new PointF(290, 90);
		static PointF headerLineEndCoords = new PointF(812, 90);
		static PointF headerCustomerLabelCoords = new PointF(90, 100);
		static PointF headerCustomerCoords = new PointF(200, 100);
		static PointF headerVehicleNameCoords = new PointF(650, 100);
		static PointF headerAnnualSavingsCoords = new PointF(930, 110);

		/// <summary>
		/// Layout constants in report units, the space that transPoint scales to the page. Derived
		/// values: SummaryBoxWidth 3 * 160 = 480, SummaryTitleBoxHeight 30 + 25 = 55,
		/// SummaryDataBoxY 130 + 55 = 185, DetailWidth 10 * 80 + 160 = 960, OwnershipHeaderHeight
		/// 30 + 37.5 = 67.5, OwnershipDataHeight 2 * 30 + 6 = 66.
		/// </summary>
		static float LineDepth = 10;
		static float Indent = 5;
		static float StartX = 40;
		static float StartY = 130;
		static float SmallColWidth = 80;
		static float MedColWidth = 120;
		static float FatColWidth = 160;
		static float Spacer = 0;
		static float DisclaimerSpacer = 20;
		static float VOffset = 7;
		static float SmVOffset = 5;
		/// <summary>
		/// Static fields initialize in textual order, so each derived value must stay below the
		/// fields it reads; placed above them it would read 0.
		/// </summary>
		static float SummaryBoxWidth = FatColWidth * 3;
		static float HeaderLargeHeight = 30;
		static float HeaderSmallHeight = 25;
		static float DataHeight = 30;
		static float SummaryTitleBoxHeight = HeaderLargeHeight + HeaderSmallHeight;
		static float SummaryDataBoxY = StartY + SummaryTitleBoxHeight;
		static float SummaryDataBoxHeight = DataHeight;
		static float DetailWidth = SmallColWidth * 10 + FatColWidth;
		static float DetailHeaderHeight = HeaderSmallHeight;
		static float OwnershipHeaderHeight = HeaderLargeHeight + HeaderSmallHeight * 1.5F;
		static float OwnershipDataHeight = DataHeight * 2 + 6;
		static float FullDataWidth = 5 * SmallColWidth + FatColWidth + 2*MedColWidth;
		static float HeaderBoxWidth = FatColWidth * 3;
		static float HeaderBoxHeight = 50;
		static float HeaderBoxDataHeight = 40;
		static float SummaryHeight = HeaderBoxHeight + HeaderBoxDataHeight + Spacer;

		static float MainBoxWidth = 680;
		static float DataBoxHeight = 20;
		static float DataBoxWidth = MainBoxWidth / 7;

		static float DetailBoxWidth = SmallColWidth * 10 + FatColWidth;

		/// <summary>
		/// Top Y of each block on the current page. With no notes and all sections active, a first
		/// page places Ownership at 215, Energy at 348.5, Maintenance at 468.5, Productivity at
		/// 558.5, Safety at 638.5 and the disclaimer at 728.5.
		/// </summary>
		float OwnershipStartY, EnergyStartY, MaintStartY, ProdStartY, SafetyStartY, DisclaimerStartY;
		/// <summary>
		/// Creates the report printer for PDF output or for printing.
		/// </summary>
		/// <param name="ToPDF">True to produce a PDF document.</param>
		public COOPrinter(bool ToPDF, bool preview)
		{
			Preview = preview;
			InitPDoc(ToPDF);
		}

		public COOPrinter(bool ToPDF)
		{
			InitPDoc(ToPDF);
		}

		/// <summary>
		/// Sets up the output target and the shared drawing objects; both constructors go through
		/// here. InitBase is called before any base member is touched.
		/// </summary>
		private void InitPDoc(bool ToPDF)
		{
			InitBase();

			topdf = ToPDF;

			if (topdf)
			{
				PdfDoc.DocumentInfo.Author = "Calrenex Wade Power Technologies, Inc.";
				PdfDoc.DocumentInfo.Creator = "Pritator PowerView Sales Support Software";
				PdfDoc.DocumentInfo.Title = "Cost of Ownership Comparision";
				PdfDoc.DocumentInfo.Subject = "COO Summary";
				PdfDoc.PaperKind = PaperKind.LetterRotated;
				// Report coordinates assume a page 1100 units wide. transPoint holds the per-axis
				// scale to the real page; for example, a page 792 units wide gives an X scale of
				// 792 / 1100 = 0.72.
				PgWidth = 1100;
				RectangleF PageRect = PdfDoc.PageRectangle;
				transPoint = new PointF(PageRect.Width / PgWidth, PageRect.Height / PgHeight);
			}
			else
			{
				// For printer output the work happens in the PrintDocument events. BeginPrint
				// loads fonts and resets the entry point, PrintPage is raised once per page until
				// HasMorePages is false, and EndPrint disposes the fonts.
				PrintDoc.BeginPrint += new PrintEventHandler(BeginReportPrinting);
				PrintDoc.PrintPage += new PrintPageEventHandler(PrintReportPage);
				PrintDoc.EndPrint += new PrintEventHandler(EndReportPrinting);
				PrintDoc.DocumentName = "COO Summary";
				PrintDoc.DefaultPageSettings.Landscape = true;
				// Same scale as the PDF branch, taken from the default page bounds, which
				// System.Drawing reports in hundredths of an inch.
				RectangleF Bounds = (RectangleF)(PrintDoc.DefaultPageSettings.Bounds);
				transPoint = new PointF(Bounds.Width / PgWidth, Bounds.Height / PgHeight);
			}

			MainForm mf = MainForm.getMainForm();
			RentaLiaData ac = mf.contact;
			// The report ID queue is read only here, at construction, not at each Print call.
			financialPages = ac.FinancialPages();

			currentlyPrinting = false;

			// One-unit pen used for every table border; the header draws its title rule with its
			// own wider pen.
			pen = new Pen(Brushes.Black, 1);

			Centred = new StringFormat();
			Centred.Alignment = StringAlignment.Center;
			Right = new StringFormat();
			Right.Alignment = StringAlignment.Far;


		}

		public bool Print()
		{
			// Returns false when OKToPrint is false or the PDF save throws, keeping the message in
			// errormessage. The PDF path draws every page synchronously by calling PrintNextPage
			// until it reports no more, then saves to filename. It does not call LoadData itself,
			// so LoadData must already have run to create the fonts. The printer path only starts
			// the PrintDocument, and its events do the drawing.
			if (!OKToPrint)
				return false;

			if (PrintToPDF)
			{
				errormessage = "";
				PdfDoc.Landscape = false;
				// Starts a new report, so the first call dequeues an ID and draws the header.
				printingEntryPoint = PrintPosition.pStart;
				while (PrintNextPage());
				
				try
				{
					PdfDoc.Save(filename);
				}
				catch (Exception exc)
				{
					errormessage = exc.Message;
					return false;
				}
 
			}
			else
			{
				PrintDoc.Print();
			}
			return true;
		}


		/// <summary>
		/// Raised once before the first PrintPage, so fonts exist for every page.
		/// </summary>
		private void BeginReportPrinting(object sender, PrintEventArgs e)
		{
			LoadData();
			printingEntryPoint = PrintPosition.pStart;
			currentlyPrinting = true;
		}

		private void EndReportPrinting(object sender, PrintEventArgs e)
		{
			ClearData();
			currentlyPrinting = false;
		}

		/// <summary>
		/// Data are stored for repeated use during the report run.
		/// </summary>
		/// <seealso cref="LanleNo.PrinterBase.LoadData()"/>
		public override void LoadData()
		{
			// SaveAndSend's result gates both Print and PrintReportPage.
			OKToPrint = mf.SaveAndSend(this);
			tahoma8pt = new Font("Tahoma", 8);
			tahomaBold8pt = new Font("Tahoma", 8, FontStyle.Bold);
			tahoma12pt = new Font("Tahoma", 12);
			tahoma20pt = new Font("Tahoma", 20);
			tahoma10pt = new Font("Tahoma", 10);
			tahomaBold10pt = new Font("Tahoma", 10, FontStyle.Bold);
			tahomaBold14pt = new Font("Tahoma", 14, FontStyle.Bold);
			// Drawing starts at the body origin (40, 130).
			WritePos = new PointF(StartX, StartY);
		}

		/// <summary>
		/// Disposes the fonts to assist garbage collector
		/// </summary>
		/// <seealso cref="LanleNo.PrinterBase.ClearData()"/>
		public override void ClearData()
		{
			// Each font is disposed and nulled in turn. The catch swallows any exception, so if
			// one font is null, as when ClearData runs without a prior LoadData, that font and the
			// ones after it are skipped.
			try
			{
				tahoma8pt.Dispose();
				tahoma8pt = null;
				tahomaBold8pt.Dispose();
				tahomaBold8pt = null;
				tahoma10pt.Dispose();
				tahoma10pt = null;
				tahomaBold10pt.Dispose();
				tahomaBold10pt = null;
				tahoma12pt.Dispose();
				tahoma12pt = null;
				tahomaBold14pt.Dispose();
				tahomaBold14pt = null;
				tahoma20pt.Dispose();
				tahoma20pt = null;
			}
			catch (Exception) { }
		}

		/// <summary>
		/// Prints the next page and reports whether more pages remain.
		/// </summary>
		public bool PrintNextPage()
		{
			// On pStart it takes the next report ID and draws the header; on a resume point it
			// reuses curFinID and skips the header. It returns false without drawing when the
			// queue is null or empty. More pages remain if the body stopped early or IDs are still
			// queued. For example, with two IDs where the first needs two pages, the calls return
			// true, true, false.
			bool more = false;
			if (printingEntryPoint == PrintPosition.pStart)
			{
				if (financialPages == null || financialPages.Count ==0)
				{ 
					return false; 
				}
				curFinID = (int)financialPages.Dequeue();
				PrintReportHeader(curFinID);
			}

			PrintReportBody(curFinID);

			if (printingEntryPoint == PrintPosition.pStart)
			{
				more = financialPages.Count > 0;
			}
			else
				more = true;

			// Only the PDF needs an explicit new page; the printer path gets its next page through
			// HasMorePages.
			if (topdf && more)
				PdfDoc.NewPage();

			return more;
		}

		private void PrintReportPage(object sender, PrintPageEventArgs e)
		{
			if (!OKToPrint) return;
			// On the printer path, drawing goes through replG, the Graphics the event supplies for
			// this page.
			if (!PrintToPDF)
			{ // This bit deals with the screen vs print differences
				// and passes graphics to the store.
				replG = e.Graphics;
			}
			// True makes the PrintDocument raise PrintPage again for the next page.
			e.HasMorePages = PrintNextPage();
		}

 

		/// <summary>
		/// Prints the header of the report.
		/// </summary>
		public void PrintReportHeader(int pageID)
		{
			// The header is drawn only on the first page of each report; continuation pages start
			// straight at a section.
			DrawImage(logos.RentaLia, headerLogoCoords, headerLogoWidth);

			DrawString("Cost of Ownership Calculation", tahoma20pt, Brushes.Black, headerTitleCoords);
			// Local three-unit pen for the title rule, separate from the one-unit field pen used
			// for table borders.
			Pen pen = new Pen(Brushes.Black, 3);
			DrawLine(pen, headerLineOrigin, headerLineEndCoords);
			DrawString("Customer:", tahoma12pt, Brushes.Black, headerCustomerLabelCoords);
			DrawString(customerName, tahoma12pt, Brushes.Black, headerCustomerCoords);

			// ID -1 is the standard report, which has no vehicle line; any other ID indexes
			// vehicleData.
			if (pageID > -1)
			{
				MainForm mf = MainForm.getMainForm();
				RentaLiaData ac = mf.contact;
				string vehicleName = string.Format("Vehicle: {0}", ac.feasibility.vehicleData[pageID].VehicleName);
				DrawString(vehicleName, tahoma12pt, Brushes.Black, headerVehicleNameCoords);
			}
		}

		/// <summary>
		/// Prints a detailed table.
		/// </summary>
		public void PrintReportBody(int pageID)
		{
			COOEnergyData Energy;
			COOMaintenanceData Maintenance;
			COOOwnershipData Ownership;
			COOProductivityData Productivity;
			COOSafetyData Safety;
			// Notes are split on CRLF only, so a lone LF stays inside a line.
			string[] Splitter = { "\r\n" };
			string[] work;
				// printedNote records whether any non-blank note line was drawn, so the extra gap
				// after a note is only added then. Notes are drawn in blue.
				bool printedNote = false;
				Brush brush = Brushes.Blue;
			int VehicleCount = NumberOfVehicles; // For custom amounts.
			MainForm mf = MainForm.getMainForm();
			RentaLiaData ac = mf.contact;
			// ID -1 reads the shared COO data with the default vehicle count. Any other ID reads
			// that vehicle's custom COO data and replaces the count with its NumFleet.
			if (pageID == -1) // Standard COO
			{
				Energy = ac.coo.Energy;
				Maintenance = ac.coo.Maintenance;
				Ownership = ac.coo.Ownership;
				Safety = ac.coo.Safety;
				Productivity = ac.coo.Productivity;
			
			}
			else 
			{
				Energy = ac.feasibility.vehicleData[pageID].customCOO.Energy;
				Maintenance = ac.feasibility.vehicleData[pageID].customCOO.Maintenance;
				Ownership = ac.feasibility.vehicleData[pageID].customCOO.Ownership;
				Safety = ac.feasibility.vehicleData[pageID].customCOO.Safety;
				Productivity = ac.feasibility.vehicleData[pageID].customCOO.Productivity;
				VehicleCount = ac.feasibility.vehicleData[pageID].NumFleet;
			}


			// These helpers are built from the energy data chosen above for this page ID.
			COOEnergyAnnualHoursSummary annualHours = new COOEnergyAnnualHoursSummary(Energy);
			COOEnergyAnnualSummary annual = new COOEnergyAnnualSummary(Energy);
			COOEnergyPerTankSummary perTank = new COOEnergyPerTankSummary(Energy);
			COOEnergyPerPoundSummary perPound = new COOEnergyPerPoundSummary(Energy);
				// Annual totals per category and side, computed on every call, including resumed
				// pages. Each uses the stored total when its override flag is set, otherwise a
				// per-vehicle figure times VehicleCount; an inactive category counts as 0.
				// Productivity and Safety have only an IC side, so SummaryCostIC sums five
				// categories and SummaryCostFC three.
				decimal TotalMaintICCalc, TotalMaintFCCalc,
								TotalOwnICCalc, TotalOwnFCCalc,
								TotalEnICCalc, TotalEnFCCalc,
								TotalProdICCalc, TotalSafICCalc,
								SummaryCostIC, SummaryCostFC, SummarySavings;
				// The FC totals start at 0 because the inactive branches below set only the IC
				// side.
				TotalOwnFCCalc = TotalMaintFCCalc = TotalEnFCCalc = 0;
				if (Maintenance.Active)
				{
					TotalMaintICCalc = (Maintenance.IC.TotalOverride) ?
									Maintenance.IC.Total : COOCalc.COOMaintenance(Maintenance.IC.Hours,
									Maintenance.IC.Rate, Maintenance.IC.Parts) * VehicleCount;
					TotalMaintFCCalc = (Maintenance.FastCharge.TotalOverride) ?
									Maintenance.FastCharge.Total : COOCalc.COOMaintenance(Maintenance.FastCharge.Hours,
									Maintenance.FastCharge.Rate, Maintenance.FastCharge.Parts) * VehicleCount;
				}
				else
					TotalMaintICCalc = 0;

				if (Ownership.Active)
				{
					TotalOwnICCalc = (Ownership.ICOverride) ?
									Ownership.ICTotal : COOCalc.COOOwnershipAnnual(Ownership.ICVPrice, Ownership.ICVLife) * VehicleCount;
					TotalOwnFCCalc = (Ownership.FCOverride) ?
									Ownership.FCTotal : COOCalc.COOOwnershipFCPerYear(VehicleCount,
									Ownership.FCVPrice, Ownership.FCVLife,
									Ownership.FCBPrice, Ownership.FCBLife,
									Ownership.FCChargers, Ownership.FCCPrice, Ownership.FCCLife) * VehicleCount;
				}
				else
					TotalOwnICCalc = 0;
				if (Energy.Active)
				{
					// With no override, the IC energy figure comes from the summary helper
					// matching ICCalc, or from perTank when ICCalc matches no case, and is then
					// scaled by the vehicle count.
					TotalEnICCalc = (Energy.ICOverride) ?
									Energy.ICTotalCost : 0;
					if (!Energy.ICOverride)
					{
						switch (Energy.ICCalc)
						{
							case COOEnergyData.ICEnergyCalc.perTank: TotalEnICCalc = perTank.VCalc(); break;
							case COOEnergyData.ICEnergyCalc.perPound: TotalEnICCalc = perPound.VCalc(); break;
							case COOEnergyData.ICEnergyCalc.perAnnual: TotalEnICCalc = annual.VCalc(); break;
							case COOEnergyData.ICEnergyCalc.perAnnualHours: TotalEnICCalc = annualHours.VCalc(); break;
							default: TotalEnICCalc = perTank.VCalc(); break;
						}
						TotalEnICCalc *= VehicleCount;
					}
					// FC energy with no override comes from amps, voltage, hours, workdays and
					// rate through COOCalc, times the vehicle count.
					TotalEnFCCalc = (Energy.FCOverride) ?
									Energy.FCTotalCost : COOCalc.COOEnergyFC(Energy.FCAmps,
									Energy.FCVoltage, Energy.FCHours, (decimal)Energy.Workdays, Energy.FCRate) * VehicleCount;
				}
				else
				{
					TotalEnICCalc = 0;
					TotalEnFCCalc = 0;
				}
				if (Productivity.Active)
				{
					// Per-vehicle productivity cost comes from changes, shifts, change time, rate
					// and days through COOCalc.
					TotalProdICCalc = (Productivity.ICOverride) ?
									Productivity.ICTotal : COOCalc.COOProductivity(Productivity.ICChanges,
									Productivity.ICShifts, Productivity.ICChangeTime, Productivity.ICRate, Productivity.ICDays) * VehicleCount;
				}
				else
					TotalProdICCalc = 0;
				if (Safety.Active)
				{
					// The safety per-vehicle figure receives the count as its own third argument,
					// and the result is multiplied by the count again.
					TotalSafICCalc = (Safety.ICOverride) ?
									Safety.ICTotal : COOCalc.COOSafety(Safety.ICIncidents, Safety.ICIncidentCost, (decimal)VehicleCount) * VehicleCount;
				}
				else
					TotalSafICCalc = 0;
				SummaryCostIC = TotalOwnICCalc + TotalEnICCalc + TotalMaintICCalc + TotalProdICCalc + TotalSafICCalc;
				SummaryCostFC = TotalOwnFCCalc + TotalEnFCCalc + TotalMaintFCCalc;
				// A positive value means the fast-charge side costs less; for example, 50000 IC
				// against 38000 FC gives 12000.
				SummarySavings = SummaryCostIC - SummaryCostFC;
				/* Print the summary information */
				WritePos.X = StartX;
				WritePos.X += Indent;
				WritePos.Y = StartY;
				// On a resumed page the summary is skipped and control jumps to the label of the
				// deferred section, whose start moves to the top of the body area (130).
				switch (printingEntryPoint)
				{ 
					case PrintPosition.pStart : break;  // normal flow.
					case PrintPosition.pEnergy : 
						EnergyStartY = WritePos.Y;
						goto ENERGY;
					case PrintPosition.pMaintenance: 
						MaintStartY = WritePos.Y;
						goto MAINTENANCE;
					case PrintPosition.pProductivity: 
						ProdStartY = WritePos.Y;
						goto PRODUCTIVITY;
					case PrintPosition.pSafety: 
						SafetyStartY = WritePos.Y;
						goto SAFETY;
				}

				
				// Summary data. Data Table.
				WritePos.Y = SummaryDataBoxY + VOffset;
				WritePos.X = StartX + Indent;
				SetRect(WritePos.X, WritePos.Y, FatColWidth, DataHeight - VOffset);
				DrawString(NumPrint.PDecCurrency(SummaryCostIC), tahoma8pt, Brushes.Black, rect, Centred);
				rect.X += FatColWidth;
				DrawString(NumPrint.PDecCurrency(SummaryCostFC), tahoma8pt, Brushes.Black, rect, Centred);
				rect.X += FatColWidth;
				SummarySavings = SummaryCostIC - SummaryCostFC;
				DrawString(NumPrint.PDecCurrency(SummarySavings), tahomaBold8pt, Brushes.Black, rect, Centred);

				// Summary box
				WritePos.X = StartX;
				WritePos.X += Indent;
				WritePos.Y = StartY;
				// The grey title band covers the top 55 units; the data row below it (185 to 215)
				// stays white and gets its own outline.
				FillRectangle(Brushes.LightGray, WritePos.X, WritePos.Y, SummaryBoxWidth, SummaryTitleBoxHeight);
				DrawRectangle(pen, WritePos.X, SummaryDataBoxY, SummaryBoxWidth, SummaryDataBoxHeight);
				DrawRectangle(pen, WritePos.X, WritePos.Y, SummaryBoxWidth, SummaryDataBoxHeight + SummaryTitleBoxHeight);
				SetRect(WritePos.X, WritePos.Y + VOffset, SummaryBoxWidth, HeaderLargeHeight - VOffset);
				DrawString("Annual Cost of Ownership ", tahomaBold10pt, Brushes.Black, rect, Centred);
				WritePos.Y += HeaderLargeHeight;

				SetRect(WritePos.X, WritePos.Y, FatColWidth, HeaderSmallHeight);
				DrawString(ICTITLE, tahoma10pt, Brushes.Black, rect, Centred);
				rect.X += FatColWidth;
				DrawString(FCTITLE, tahoma10pt, Brushes.Black, rect, Centred);
				rect.X += FatColWidth;
				DrawString("Annual Savings", tahomaBold10pt, Brushes.Black, rect, Centred);
				// determine where to start printing
				OwnershipStartY = StartY + SummaryTitleBoxHeight + SummaryDataBoxHeight + Spacer;

				if (Ownership.Active)
				{
					WritePos.Y = StartY + SummaryTitleBoxHeight + SummaryDataBoxHeight + Spacer;
					WritePos.X = StartX + Indent;
					SetRect(WritePos.X, WritePos.Y, DetailWidth, OwnershipHeaderHeight);
					FillRectangle(Brushes.LightGray, rect);
					DrawRectangle(pen, WritePos.X, WritePos.Y, DetailWidth, OwnershipHeaderHeight + OwnershipDataHeight);
					DrawRectangle(pen, WritePos.X, WritePos.Y + OwnershipHeaderHeight, DetailWidth, OwnershipDataHeight);
					SetRect(WritePos.X, WritePos.Y + VOffset, FatColWidth, DetailHeaderHeight - VOffset);
					DrawString("Ownership", tahomaBold10pt, Brushes.Black, rect, Centred);
					WritePos.X += FatColWidth;
					// Group captions span columns after the 160-unit label column: Vehicles spans
					// three columns, Batteries two and Chargers three.
					SetRect(WritePos.X, WritePos.Y + VOffset, SmallColWidth * 3, HeaderLargeHeight - VOffset);
					DrawTextB("Vehicles");
					SetRect(WritePos.X + SmallColWidth * 3, WritePos.Y + VOffset, SmallColWidth * 2, HeaderLargeHeight - VOffset);
					DrawTextB("Batteries");
					SetRect(WritePos.X + SmallColWidth * 5, WritePos.Y + VOffset, SmallColWidth * 3, HeaderLargeHeight - VOffset);
					DrawTextB("Chargers");
					WritePos.X = StartX + Indent + FatColWidth;
					WritePos.Y += HeaderLargeHeight;
					SetRect(WritePos.X, WritePos.Y, SmallColWidth, OwnershipHeaderHeight - HeaderLargeHeight);
					DrawText("Quantity");
					rect.X += SmallColWidth;
					DrawText("Price Each");
					rect.X += SmallColWidth;
					DrawText("Estimated Life(Years)");
					rect.X += SmallColWidth;
					DrawText("Price Each");
					rect.X += SmallColWidth;
					DrawText("Estimated Life(Years)");
					rect.X += SmallColWidth;
					DrawText("Quantity");
					rect.X += SmallColWidth;
					DrawText("Price Each");
					rect.X += SmallColWidth;
					DrawText("Estimated Life(Years)");
					rect.X += SmallColWidth;
					DrawText(PVTITLE);
					rect.X += SmallColWidth;
					DrawText(ACTITLE);
					// Data boxes.
					WritePos.Y = OwnershipStartY + OwnershipHeaderHeight + VOffset;
					WritePos.X = StartX + Indent;
					SetRect(WritePos.X, WritePos.Y + VOffset, FatColWidth, DataHeight - VOffset);
					DrawText(ICTITLE);
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y + VOffset, SmallColWidth, OwnershipDataHeight - VOffset);
					DrawText8(VehicleCount.ToString());
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecCurrency(Ownership.ICVPrice));
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecYears(Ownership.ICVLife));
					// Per vehicle per year is price over life. Example: 30000 / 10 = 3000. A zero
					// life gives 0, as on the screen.
					TotalOwnICCalc = COOCalc.COOOwnershipAnnual(Ownership.ICVPrice, Ownership.ICVLife);
					// The IC row has no battery or charger inputs, so the per-vehicle cell jumps
					// six columns, to column 8 after the label, the same column the FC row reaches
					// after its eight inputs.
					rect.X += SmallColWidth * 6;
					DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc));
					rect.X += SmallColWidth;
					if (Ownership.ICOverride)
					{
						DrawText8(NumPrint.PDecCurrency(Ownership.ICTotal));
						// SummaryCostIC and SummaryCostFC are reused from here as running sums
						// through the sections; the summary row has already been drawn from the
						// earlier totals.
						SummaryCostIC = Ownership.ICTotal;
					}
					else
					{
						TotalOwnICCalc *= (decimal)VehicleCount;
						SummaryCostIC = TotalOwnICCalc;
						DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc));
					}
					WritePos.Y = OwnershipStartY + OwnershipHeaderHeight + DataHeight + VOffset;
					WritePos.X = StartX + Indent;
					SetRect(WritePos.X, WritePos.Y + VOffset, FatColWidth, DataHeight - VOffset);
					DrawText(FCTITLE);
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y + VOffset, SmallColWidth, OwnershipDataHeight - VOffset);
					DrawText8(VehicleCount.ToString());
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecCurrency(Ownership.FCVPrice));
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecYears(Ownership.FCVLife));
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecCurrency(Ownership.FCBPrice));
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecYears(Ownership.FCBLife));
					rect.X += SmallColWidth;
					DrawText8(Ownership.FCChargers.ToString());
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecCurrency(Ownership.FCCPrice));
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecYears(Ownership.FCCLife));
					// Per vehicle, the charger cost is spread over the fleet. Example: 30000/10 +
					// 6000/5 + 4 * 10000 / 10 / 8 vehicles = 3000 + 1200 + 500 = 4700 a year, or
					// 37600 for 8 vehicles. A zero life or VehicleCount gives 0 for its part.
					TotalOwnICCalc = COOCalc.COOOwnershipFCPerYear(VehicleCount, Ownership.FCVPrice, Ownership.FCVLife,
						Ownership.FCBPrice, Ownership.FCBLife, Ownership.FCChargers, Ownership.FCCPrice, Ownership.FCCLife);
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc));
					rect.X += SmallColWidth;
					if (Ownership.FCOverride)
					{
						DrawText8(NumPrint.PDecCurrency(Ownership.FCTotal));
						SummaryCostFC = Ownership.FCTotal;
					}
					else
					{
						// TotalOwnICCalc holds the FC per-vehicle figure here. Through the rest of
						// the body it serves as scratch for each displayed number, including
						// fast-charge ones.
						TotalOwnICCalc *= (decimal)VehicleCount;
						DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc));
						SummaryCostFC = TotalOwnICCalc;
					}
					// Energy starts below the 133.5-unit ownership block, at 348.5 when ownership
					// starts at 215, then moves down for each printed note line.
					EnergyStartY = OwnershipStartY + OwnershipHeaderHeight + OwnershipDataHeight + Spacer;
					// Blank note lines are skipped. Each other line advances the next start by the
					// font height, and one LineDepth gap of 10 is added if anything was printed.
					// Notes are drawn at X = Indent, left of the tables.
					if (Ownership.Detail.UseNoteInSummary)
					{
						work = Ownership.Detail.Note.Split(Splitter,  StringSplitOptions.None);
						printedNote = false;
						foreach (string item in work)
						{
							if (item != "")
							{
								DrawString(item, tahoma8pt, brush, Indent, EnergyStartY);
								EnergyStartY += tahoma8pt.Height;
								printedNote = true;
							}
						}
						if (printedNote) EnergyStartY +=LineDepth;
					}
				}
				else
					EnergyStartY = OwnershipStartY;
			// Resume target for an Energy section deferred from the previous page.
			ENERGY :
				if (Energy.Active)
				{
					WritePos.X = StartX + Indent;
					WritePos.Y = EnergyStartY;
					// The overflow check runs only when the section's note is shown in the
					// summary; a section without one is drawn wherever it falls.
					if (Energy.Detail.UseNoteInSummary)
					{
						work = Energy.Detail.Note.Split(Splitter, StringSplitOptions.None);
						noteHeight = 0;
						foreach (string item in work)
						{
							if (item != "")
							{
								noteHeight += tahoma8pt.Height;
							}
						}
						if (noteHeight > 0)
							noteHeight += LineDepth;
						// The estimate adds the note, two header bands and one data row to the
						// current Y. When it passes the limit on a page that did not already start
						// with this section, the entry point is stored and the rest of the page is
						// left to the next call.
						sectionHeight = noteHeight + HeaderLargeHeight * 2 + DataHeight + WritePos.Y;
						// The entry point test lets a resumed section draw even if it still does
						// not fit, so the same section is never deferred forever. Example: Y 700
						// with a 36-unit note gives 700 + 36 + 60 + 30 = 826 > 790, so the section
						// waits for the next page.
						if (sectionHeight > PageHeightLimit && printingEntryPoint != PrintPosition.pEnergy)
						{
							printingEntryPoint = PrintPosition.pEnergy;
							return;
						}
					}
					// Four 30-unit bands (grey header, white data, grey header, white data), then
					// one border around all 120 units.
					SetRect(WritePos.X, WritePos.Y, DetailWidth, HeaderLargeHeight);
					FillRectangle(Brushes.LightGray, rect);
					WritePos.Y += HeaderLargeHeight;
					SetRect(WritePos.X, WritePos.Y, DetailWidth, DataHeight);
					DrawRectangle(pen, rect);
					WritePos.Y += DataHeight;
					SetRect(WritePos.X, WritePos.Y, DetailWidth, HeaderLargeHeight);
					FillRectangle(Brushes.LightGray, rect);
					WritePos.Y += HeaderLargeHeight;
					SetRect(WritePos.X, WritePos.Y, DetailWidth, DataHeight);
					DrawRectangle(pen, rect);
					WritePos.Y = EnergyStartY;
					SetRect(WritePos.X, WritePos.Y, DetailWidth, HeaderLargeHeight * 2 + DataHeight * 2);
					DrawRectangle(pen, rect);
					// Header.
					WritePos.Y = EnergyStartY + VOffset;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, HeaderLargeHeight - VOffset);
					DrawString("Energy", tahomaBold10pt, Brushes.Black, rect, Centred);
					WritePos.X += FatColWidth;
					string Col1Title = "", Col2Title = "", Col3Title = "", CalcDesc = "",
						Col1Value = "", Col2Value = "", Col3Value = "";
					decimal TotalCalc = 0;
					// Captions, description and values come from the helper matching ICCalc. For a
					// value that matches no case they stay empty and TotalCalc stays 0.
					switch (Energy.ICCalc)
					{
						case COOEnergyData.ICEnergyCalc.perTank: 
							Col1Title = perTank.Title1; 
							Col2Title = perTank.Title2; 
							Col3Title = perTank.Title3;
							CalcDesc = perTank.CalcDesc;
							Col1Value = perTank.Value1;
							Col2Value = perTank.Value2;
							Col3Value = perTank.Value3;
							TotalCalc = perTank.VCalc();
							break;
						case COOEnergyData.ICEnergyCalc.perPound: 
							Col1Title = perPound.Title1; 
							Col2Title = perPound.Title2; 
							Col3Title = perPound.Title3;
							CalcDesc = perPound.CalcDesc;
							Col1Value = perPound.Value1;
							Col2Value = perPound.Value2;
							Col3Value = perPound.Value3;
							TotalCalc = perPound.VCalc();
							break;
						case COOEnergyData.ICEnergyCalc.perAnnual: 
							Col1Title = annual.Title1; 
							Col2Title = annual.Title2; 
							Col3Title = annual.Title3;
							CalcDesc = annual.CalcDesc;
							Col1Value = annual.Value1;
							Col2Value = annual.Value2;
							Col3Value = annual.Value3;
							TotalCalc = annual.VCalc();
							break;
						case COOEnergyData.ICEnergyCalc.perAnnualHours: 
							Col1Title = annualHours.Title1; 
							Col2Title = annualHours.Title2; 
							Col3Title = annualHours.Title3;
							CalcDesc = annualHours.CalcDesc;
							Col1Value = annualHours.Value1;
							Col2Value = annualHours.Value2;
							Col3Value = annualHours.Value3;
							TotalCalc = annualHours.VCalc();
							break;
					}
					SetRect(WritePos.X, WritePos.Y + SmVOffset, SmallColWidth, HeaderSmallHeight - SmVOffset);
					DrawText(Col1Title);
					rect.X += SmallColWidth;
					DrawText(Col2Title);
					rect.X += SmallColWidth;
					DrawText(Col3Title);
					rect.X += SmallColWidth * 2;
					SetRect(rect.X, WritePos.Y + SmVOffset, SmallColWidth * 3, HeaderSmallHeight - SmVOffset);
					DrawText(CalcDesc);
					rect.X += SmallColWidth * 4;
					SetRect(rect.X, WritePos.Y + SmVOffset, SmallColWidth, HeaderSmallHeight - SmVOffset);
					DrawText(PVTITLE);
					rect.X += SmallColWidth;
					DrawText(ACTITLE);
					
					WritePos.X = StartX + Indent;
					WritePos.Y = EnergyStartY + HeaderLargeHeight + VOffset;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, DataHeight - VOffset);
					DrawText(ICTITLE);
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y, SmallColWidth, DataHeight - VOffset);
					DrawText8(Col1Value);
					rect.X += SmallColWidth;
					DrawText8(Col2Value);
					rect.X += SmallColWidth;
					DrawText8(Col3Value);
					rect.X += SmallColWidth * 2;
					rect.X += SmallColWidth * 4;
					SetRect(rect.X, WritePos.Y + VOffset, SmallColWidth, HeaderSmallHeight - VOffset);
					DrawText8(NumPrint.PDecCurrency(TotalCalc));
					rect.X += SmallColWidth;
					if (Energy.ICOverride)
					{
						DrawText8(NumPrint.PDecCurrency(Energy.ICTotalCost));
						SummaryCostIC += Energy.ICTotalCost;
					}
					else
					{
						// Per-vehicle IC energy times the vehicle count.
						TotalOwnICCalc = (decimal)VehicleCount * TotalCalc;
						SummaryCostIC += TotalOwnICCalc;
						DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc));
					}
					// FC. Second Row.
					WritePos.Y = EnergyStartY + HeaderLargeHeight + DataHeight + VOffset;
					WritePos.X = StartX + Indent;
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y, SmallColWidth, HeaderLargeHeight - VOffset);
					DrawText("Hours/Day");
					rect.X += SmallColWidth;
					DrawText("Amps/Hour");
					rect.X += SmallColWidth;
					DrawText("Voltage");
					rect.X += SmallColWidth;
					DrawText("Kw/Hr");
					rect.X += SmallColWidth;
					DrawText("$/Kwh");
					rect.X += SmallColWidth;
					SetRect(rect.X, WritePos.Y, SmallColWidth * 3, HeaderLargeHeight - VOffset);
					DrawText("Workdays/Week");
					rect.X += SmallColWidth * 3;
					SetRect(rect.X, WritePos.Y, SmallColWidth, HeaderLargeHeight - VOffset);
					DrawText(PVTITLE);
					rect.X += SmallColWidth;
					DrawText(ACTITLE);
					
					WritePos.X = StartX + Indent;
					WritePos.Y = EnergyStartY + HeaderLargeHeight + DataHeight + HeaderLargeHeight + VOffset;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, HeaderLargeHeight - VOffset);
					DrawText(FCTITLE);
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y, SmallColWidth, DataHeight - VOffset);
					DrawText8(NumPrint.PDecHours(Energy.FCHours));
					rect.X += SmallColWidth;
					DrawText8(Energy.FCAmps.ToString());
					rect.X += SmallColWidth;
					DrawText8(Energy.FCVoltage.ToString());
					// Example: 300 A at 48 V gives 300 * 24 * 2.4 / 0.9 / 1000 = 19.2.
					decimal Kwhr = Energy.FCAmps * (Energy.FCVoltage / 2) * (2.4M) / (0.9M) / 1000;// by the numbers!
					rect.X += SmallColWidth;
					DrawText8(Kwhr.ToString());
					rect.X += SmallColWidth;
					DrawText8(Energy.FCRate.ToString("$0.00#"));
					rect.X += SmallColWidth;
					SetRect(rect.X, WritePos.Y, SmallColWidth * 3, DataHeight - VOffset);
					DrawText8(Energy.Workdays.ToString() + " Days");
					rect.X += SmallColWidth * 3;
					SetRect(rect.X, WritePos.Y, SmallColWidth, DataHeight - VOffset);
					// Annual cost per vehicle is Kwhr * rate * 52 * workdays * hours; for example,
					// 19.2 * 0.10 * 52 * 5 * 8 = 3993.60.
					TotalOwnICCalc = Kwhr * Energy.FCRate * 52M * (decimal)Energy.Workdays * Energy.FCHours;
					DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc));
					rect.X += SmallColWidth;
					if (Energy.FCOverride)
					{
						DrawText8(NumPrint.PDecCurrency(Energy.FCTotalCost));
						SummaryCostFC += Energy.ICTotalCost;
					}
					else
					{
						TotalOwnICCalc *= VehicleCount;
						SummaryCostFC += TotalOwnICCalc;
						DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc));
					}
					// Maintenance follows the 120-unit energy block plus any note lines.
					MaintStartY = EnergyStartY + HeaderLargeHeight * 2 + DataHeight * 2 + Spacer;
					if (Energy.Detail.UseNoteInSummary)
					{
						work = Energy.Detail.Note.Split(Splitter, StringSplitOptions.None);
						printedNote = false;
						foreach (string item in work)
						{
							if (item != "")
							{
								DrawString(item, tahoma8pt, brush, Indent, MaintStartY);
								MaintStartY += tahoma8pt.Height;
								printedNote = true;
							}
						}
						if (printedNote) MaintStartY += LineDepth;
					}
				}
				else
					MaintStartY = EnergyStartY;
			// Resume target for a deferred Maintenance section.
			MAINTENANCE :
				if (Maintenance.Active)
				{
					WritePos.Y = MaintStartY;
					WritePos.X = StartX + Indent;
					if (Maintenance.Detail.UseNoteInSummary)
					{
						work = Maintenance.Detail.Note.Split(Splitter, StringSplitOptions.None);
						noteHeight = 0;
						foreach (string item in work)
						{
							if (item != "")
							{
								noteHeight += tahoma8pt.Height;
							}
						}
						if (noteHeight > 0)
							noteHeight += LineDepth;
						sectionHeight = noteHeight + HeaderLargeHeight * 2 + DataHeight + WritePos.Y;
						if (sectionHeight > PageHeightLimit && printingEntryPoint != PrintPosition.pMaintenance)
						{ 
							printingEntryPoint = PrintPosition.pMaintenance;
							return;
						}
					}
					// One grey 30-unit header and one 60-unit data area holding both rows, inside
					// a 90-unit outer border.
					SetRect(WritePos.X, WritePos.Y, DetailWidth, HeaderLargeHeight);
					FillRectangle(Brushes.LightGray, rect);
					WritePos.Y += HeaderLargeHeight;
					SetRect(WritePos.X, WritePos.Y, DetailWidth, DataHeight * 2);
					DrawRectangle(pen, rect);
					SetRect(WritePos.X, MaintStartY, DetailWidth, DataHeight * 2 + HeaderLargeHeight);
					DrawRectangle(pen, rect);
					// Header.
					WritePos.Y = MaintStartY + VOffset;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, HeaderLargeHeight);
					DrawTextB("Maintenance");
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y, SmallColWidth, HeaderLargeHeight - VOffset);
					DrawText("Labor Hrs");
					rect.X += SmallColWidth;
					DrawText("Labor Rate");
					rect.X += SmallColWidth;
					DrawText("Parts Cost");
					rect.X += SmallColWidth * 6;
					DrawText(PVTITLE);
					rect.X += SmallColWidth;
					DrawText(ACTITLE);
					// Two Rows
					WritePos.Y = MaintStartY + HeaderLargeHeight + VOffset;
					WritePos.X = StartX + Indent;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, DataHeight - VOffset);
					DrawText(ICTITLE);
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y, SmallColWidth, DataHeight - VOffset);
					DrawText8(NumPrint.PDecHours(Maintenance.IC.Hours));
					rect.X += SmallColWidth;
					DrawText8(Maintenance.IC.Rate.ToString("C"));
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecCurrency(Maintenance.IC.Parts));
					rect.X += SmallColWidth * 6;
					// Per-vehicle cost is rate * hours + parts; for example, 40 * 20 + 500 = 1300.
					// The annual cell multiplies it by VehicleCount unless the total is
					// overridden.
					DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc = Maintenance.IC.Rate * Maintenance.IC.Hours + Maintenance.IC.Parts));
					rect.X += SmallColWidth;
					if (Maintenance.IC.TotalOverride)
					{
						DrawText8(NumPrint.PDecCurrency(Maintenance.IC.Total));
						SummaryCostIC += Maintenance.IC.Total;
					}
					else
					{
						TotalOwnICCalc *= VehicleCount;
						SummaryCostIC += TotalOwnICCalc;
						DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc));
					}

					WritePos.Y = MaintStartY + HeaderLargeHeight + DataHeight + VOffset;
					WritePos.X = StartX + Indent;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, DataHeight - VOffset);
					DrawText(FCTITLE);
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y, SmallColWidth, DataHeight - VOffset);
					DrawText8(NumPrint.PDecHours(Maintenance.FastCharge.Hours));
					rect.X += SmallColWidth;
					DrawText8(Maintenance.FastCharge.Rate.ToString("C"));
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecCurrency(Maintenance.FastCharge.Parts));
					rect.X += SmallColWidth * 6;
					DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc = Maintenance.FastCharge.Rate * Maintenance.FastCharge.Hours + Maintenance.FastCharge.Parts));
					rect.X += SmallColWidth;
					if (Maintenance.FastCharge.TotalOverride)
					{
						DrawText8(NumPrint.PDecCurrency(Maintenance.FastCharge.Total));
						SummaryCostFC += Maintenance.FastCharge.Total;
					}
					else
					{
						TotalOwnICCalc *= VehicleCount;
						SummaryCostFC += TotalOwnICCalc;
						DrawText8(NumPrint.PDecCurrency(TotalOwnICCalc));
					}
					// Productivity follows the 90-unit maintenance block plus any note lines.
					ProdStartY = MaintStartY + HeaderLargeHeight + DataHeight * 2 + Spacer;
					if (Maintenance.Detail.UseNoteInSummary)
					{
						work = Maintenance.Detail.Note.Split(Splitter, StringSplitOptions.None);
						printedNote = false;
						foreach (string item in work)
						{
							if (item != "")
							{
								DrawString(item, tahoma8pt, brush, Indent, ProdStartY);
								ProdStartY += tahoma8pt.Height;
								printedNote = true;
							}
						}
						if (printedNote) ProdStartY += LineDepth;
					}
				}
				else
					ProdStartY = MaintStartY;
			// Resume target for a deferred Productivity section.
			PRODUCTIVITY :
				if (Productivity.Active)
				{
					WritePos.Y = ProdStartY;
					WritePos.X = StartX + Indent;
					if (Productivity.Detail.UseNoteInSummary)
					{
						work = Productivity.Detail.Note.Split(Splitter, StringSplitOptions.None);
						noteHeight = 0;
						foreach (string item in work)
						{
							if (item != "")
							{
								noteHeight += tahoma8pt.Height;
							}
						}
						if (noteHeight > 0)
							noteHeight += LineDepth;
						sectionHeight = noteHeight + HeaderLargeHeight * 2 + DataHeight + WritePos.Y;
						if (sectionHeight > PageHeightLimit && printingEntryPoint != PrintPosition.pProductivity)
						{
							printingEntryPoint = PrintPosition.pProductivity;
							return;
						}
					}
					// Productivity and Safety use the 50-unit HeaderBoxHeight for captions, so
					// each block is 80 tall, while the overflow estimate above still adds two
					// 30-unit headers and one data row.
					SetRect(WritePos.X, WritePos.Y, DetailWidth, HeaderBoxHeight);
					FillRectangle(Brushes.LightGray, rect);
					WritePos.Y += HeaderBoxHeight;
					SetRect(WritePos.X, WritePos.Y, DetailWidth, DataHeight);
					DrawRectangle(pen, rect);

					SetRect(WritePos.X, ProdStartY, DetailWidth, DataHeight + HeaderBoxHeight);
					DrawRectangle(pen, rect);
					WritePos.Y = ProdStartY + VOffset;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, HeaderBoxHeight);
					DrawTextB("Productivity");
					WritePos.X += FatColWidth;
					// Captions alternate wide and narrow columns by resetting rect.Width; the
					// value row below repeats the same widths, so each value sits under its
					// caption.
					SetRect(WritePos.X, WritePos.Y, FatColWidth, HeaderBoxHeight - VOffset);
					DrawText("Tank Changes per Shift");
					rect.X += FatColWidth;
					rect.Width = SmallColWidth;
					DrawText("Shifts");
					rect.X += SmallColWidth;
					rect.Width = FatColWidth;
					DrawText("Change Time in Minutes");
					rect.X += FatColWidth;
					rect.Width = SmallColWidth;
					DrawText("Hourly Rate");
					rect.X += SmallColWidth;
					DrawText("Workdays");
					rect.X += SmallColWidth * 2;
					DrawText(PVTITLE);
					rect.X += SmallColWidth;
					DrawText(ACTITLE);

					WritePos.Y = ProdStartY + HeaderBoxHeight + VOffset;
					WritePos.X = StartX + Indent;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, DataHeight - VOffset);
					DrawText(ICTITLE);
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, DataHeight - VOffset);
					DrawText8(Productivity.ICChanges.ToString());
					rect.X += FatColWidth;
					rect.Width = SmallColWidth;
					DrawText8(Productivity.ICShifts.ToString());
					rect.X += SmallColWidth;
					rect.Width = FatColWidth;
					DrawText8(Productivity.ICChangeTime.ToString());
					rect.X += FatColWidth;
					rect.Width = SmallColWidth;
					DrawText8(Productivity.ICRate.ToString("C"));
					rect.X += SmallColWidth;
					DrawText8(Productivity.ICDays.ToString() + " Days");
					rect.X += SmallColWidth * 2;
					// Same per-vehicle formula as the annual total above, drawn without the fleet
					// multiple.
					decimal perVehicleCost = COOCalc.COOProductivity(Productivity.ICChanges,
						Productivity.ICShifts, Productivity.ICChangeTime, Productivity.ICRate, Productivity.ICDays);
					DrawText8(NumPrint.PDecCurrency(perVehicleCost));
					rect.X += SmallColWidth;
					// Shows TotalProdICCalc from the totals above, which already applies the
					// override or the vehicle-count multiple.
					DrawText8(NumPrint.PDecCurrency(TotalProdICCalc));
					// Safety follows the 80-unit productivity block plus any note lines.
					SafetyStartY = ProdStartY + HeaderBoxHeight + DataHeight + Spacer;
					if (Productivity.Detail.UseNoteInSummary)
					{
						work = Productivity.Detail.Note.Split(Splitter, StringSplitOptions.None);
						printedNote = false;
						foreach (string item in work)
						{
							if (item != "")
							{
								DrawString(item, tahoma8pt, brush, Indent, SafetyStartY);
								SafetyStartY += tahoma8pt.Height;
								printedNote = true;
							}
						}
						if (printedNote) SafetyStartY += LineDepth;
					}
				}
				else
					SafetyStartY = ProdStartY;
			// Resume target for a deferred Safety section.
			SAFETY :
				if (Safety.Active)
				{
					WritePos.Y = SafetyStartY;
					WritePos.X = StartX + Indent;
					if (Safety.Detail.UseNoteInSummary)
					{
						work = Safety.Detail.Note.Split(Splitter, StringSplitOptions.None);
						noteHeight = 0;
						foreach (string item in work)
						{
							if (item != "")
							{
								noteHeight += tahoma8pt.Height;
							}
						}
						if (noteHeight > 0)
							noteHeight += LineDepth;
						sectionHeight = noteHeight + HeaderLargeHeight * 2 + DataHeight + WritePos.Y;
						if (sectionHeight > PageHeightLimit && printingEntryPoint != PrintPosition.pSafety)
						{
							printingEntryPoint = PrintPosition.pSafety;
							return;
						}
					}
					SetRect(WritePos.X, WritePos.Y, DetailWidth, HeaderBoxHeight);
					FillRectangle(Brushes.LightGray, rect);
					WritePos.Y += HeaderBoxHeight;
					SetRect(WritePos.X, WritePos.Y, DetailWidth, DataHeight);
					DrawRectangle(pen, rect);
					SetRect(WritePos.X, SafetyStartY, DetailWidth, DataHeight + HeaderBoxHeight);
					DrawRectangle(pen, rect);
					WritePos.Y = SafetyStartY + VOffset;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, HeaderBoxHeight);
					DrawTextB("Safety");
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, HeaderBoxHeight - VOffset);
					DrawText("Number of Incidents Per Year");
					rect.X += FatColWidth;
					DrawText("Cost per Incident");
					// Skips 120 + 2 * 160 = 440 units past the second caption.
					rect.X += MedColWidth + 2 * FatColWidth;
					DrawText(PVTITLE);
					rect.X += SmallColWidth;
					DrawText(ACTITLE);
					WritePos.Y = SafetyStartY + HeaderBoxHeight + VOffset;
					WritePos.X = StartX + Indent;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, DataHeight - VOffset);
					DrawText(ICTITLE);
					WritePos.X += FatColWidth;
					SetRect(WritePos.X, WritePos.Y, FatColWidth, DataHeight - VOffset);
					DrawText8(Safety.ICIncidents.ToString());
					rect.X += FatColWidth;
					DrawText8(NumPrint.PDecCurrency(Safety.ICIncidentCost));
					rect.X += MedColWidth + 2 * FatColWidth;
					// Per-vehicle figure computed with the count passed in; the annual cell is
					// that figure times VehicleCount.
					decimal perVehicleCost = COOCalc.COOSafety(Safety.ICIncidents, Safety.ICIncidentCost, (decimal)VehicleCount);
					DrawText8(NumPrint.PDecCurrency(perVehicleCost));
					rect.X += SmallColWidth;
					DrawText8(NumPrint.PDecCurrency(perVehicleCost * VehicleCount));
					// The disclaimer starts HeaderBoxHeight 50, plus DataBoxHeight 20, plus a 20
					// spacer, that is 90 units below the Safety start when no note is shown.
					DisclaimerStartY = SafetyStartY + HeaderBoxHeight + DataBoxHeight + DisclaimerSpacer;
					if (Safety.Detail.UseNoteInSummary)
					{
						work = Safety.Detail.Note.Split(Splitter, StringSplitOptions.None);
						printedNote = false;
						foreach (string item in work)
						{
							if (item != "")
							{
								DrawString(item, tahoma8pt, brush, Indent, DisclaimerStartY);
								DisclaimerStartY += tahoma8pt.Height;
								printedNote = true;
							}
						}
						if (printedNote) DisclaimerStartY += LineDepth;
					}
				}
				else
					DisclaimerStartY = SafetyStartY;
				// Three disclaimer lines, one font height apart, drawn whether or not any section
				// is active.
				WritePos.Y = DisclaimerStartY;
				WritePos.X = StartX + Indent;
				string disclaimer = "Calrenex Wade Power Technologies has calculated a potential cost of ownership for ";
				disclaimer = disclaimer + customerName + " (" + projectName + "). " ;

				DrawString(disclaimer, tahoma8pt, Brushes.Black, WritePos.X, WritePos.Y);
				WritePos.Y += tahoma8pt.Height;
				disclaimer = "The assumptions for this calculation are presented here. ";
				disclaimer += "Some of the numbers used were derived from interviews with ";
				disclaimer = disclaimer + customerName + "’s employees.";
				DrawString(disclaimer, tahoma8pt, Brushes.Black, WritePos.X, WritePos.Y);
				WritePos.Y += tahoma8pt.Height;
				disclaimer = "Others may be industry averages. ";
				disclaimer = disclaimer + customerName + "’s true savings may differ due to usage factors and changes in these assumptions.";
				DrawString(disclaimer, tahoma8pt, Brushes.Black, WritePos.X, WritePos.Y);
			// Reaching the end means the report is finished, so the next PrintNextPage call starts
			// a new report ID.
			printingEntryPoint = PrintPosition.pStart;
		}
		/// <summary>
		/// Sets every field of the shared rect. The Draw helpers below read it, so callers set it
		/// before each cell and then step rect.X.
		/// </summary>
		private void SetRect(float x, float y, float width, float height)
		{
			rect.X = x;
			rect.Y = y;
			rect.Width = width;
			rect.Height = height;
		}

		/// <summary>
		/// DrawText uses Tahoma 10 pt, DrawTextB bold 10 pt, DrawText8 8 pt and DrawText8B bold 8
		/// pt, all centred in rect.
		/// </summary>
		private void DrawText(string txt)
		{
			DrawString(txt, tahoma10pt, Brushes.Black, rect, Centred);
		}
		private void DrawTextB(string txt)
		{
			DrawString(txt, tahomaBold10pt, Brushes.Black, rect, Centred);
		}
		private void DrawText8(string txt)
		{
			DrawString(txt, tahoma8pt, Brushes.Black, rect, Centred);
		}
		private void DrawText8B(string txt)
		{
			DrawString(txt, tahomaBold8pt, Brushes.Black, rect, Centred);
		}

		/// <summary>
		/// Used to set up a non standard vehicle count or for custom calcs.
		/// </summary>
		/// <param name="Count">Default vehicle count</param>
		public void SetDefaultVehicles(int Count)
		{
			// Only the standard report (ID -1) reads this; vehicle reports use each vehicle's
			// NumFleet. It must be set before the body is drawn.
			NumberOfVehicles = Count;
		}
	}
}
