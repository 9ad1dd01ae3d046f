/*
 * Lays out and draws a landscape feasibility report for a queue of vehicles, either into a C1Pdf
 * document or through a PrintDocument sent to a printer. Callers enqueue VehicleData with
 * AddVehicle, set CustomerName and ShiftSchedule, and then call Print. The PDF path calls
 * PrintReportPage in a loop and starts a new page between calls. The printer path relies on
 * PrintDocument events: BeginPrint loads fonts, PrintPage calls PrintReportPage, and EndPrint
 * disposes the fonts and clears the queue. PrintReportPage keeps page state in boolean flags: a
 * disclaimer page comes first, then for each vehicle a charge-graph page, optionally followed by
 * power-graph, custom-shift and energy-profile pages.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1Chart;

using LanleNo.User_Classes;
using XMLData;
using System.Drawing.Printing;
using C1.C1Pdf;

namespace LanleNo
{
	/// <summary>
	/// Holds the layout constants, the fonts, the vehicle queue and the page-state flags that
	/// PrintReportPage reads and updates from one call to the next. Each call to PrintReportPage
	/// draws exactly one page.
	/// </summary>
	public class FeasibilityPrinter : PrinterBase
	{
		// Set up the locations where things will be printed
		// X and Y constants (or dims) in 1 inch = 100px units
		// Coordinate system starts at upper left of first page, increases to the right (X) and down (Y)
		// Print functions will then translate these into device units

		// Vehicle, charger and battery

		// initialize location constants
		private static PointF vehicleLabelCoords = new PointF(101F, 237F);
		private static PointF vehicleTypeLabelCoords = new PointF(101F, 261F);
		private static PointF vehicleNumFleetLabelCoords = new PointF(101F, 280F);
		private static PointF fastchargeSRCoords = new PointF(101F, 310F);
		
		private static PointF batteryLabelCoords = new PointF(350F, 237F);
		private static PointF batteryVoltsLabelCoords = new PointF(350F, 261F);
		private static PointF batteryAhrLabelCoords = new PointF(350F, 280F);
		/// <summary>
		/// The charger label deliberately shares the battery label's position, because
		/// PrintReportBody prints only one of the two, depending on ActiveBatteries.
		/// </summary>
		private static PointF chargerLabelCoords = new PointF(350F, 237F);
		private static PointF chargerTypeCoords = new PointF(350F, 261F);
		
		private static PointF powerLabelCoords = new PointF(550F, 237F);
		private static PointF powerAmpsHrLabelCoords = new PointF(550F, 261F);
		private static PointF powerMinChargeLabelCoords = new PointF(550F, 280F);

		// Graph

		private static PointF graphBackgroundCoords = new PointF(90F, 338F);
		/// <summary>
		/// The day graph sits on the left and the week graph on the right, and both use the same
		/// size. In PDF mode these values are scaled with TransPoint before the renderers are
		/// built; in printer mode they are passed unscaled.
		/// </summary>
		private static PointF graphOriginCoordsDay = new PointF(70F, 362F);
		private static PointF graphDimensionsDay = new PointF(465F, 387F);

		private static PointF graphOriginCoordsWeek = new PointF(550F, 362F);
		private static PointF graphDimensionsWeek = new PointF(465F, 387F);

		// Header
		
		private static PointF headerLogoCoords = new PointF(40F,110F);
		private static PointF headerTitleCoords = new PointF(280F-3F,119F);
		private static PointF headerLineOrigin = new PointF(280F-3F,155F);
		private static PointF headerLineEndCoords = new PointF(815F-3F,155F);
		private static PointF headerCustomerLabelCoords = new PointF(260F-3F,172F);
		private static PointF headerCustomerCoords = new PointF(400F-3F,172F);

		private static PointF vehicleTypeCoords = new PointF(149F, 261F);
		private static PointF vehicleNumFleetCoords = new PointF(229F, 280F);
		private static PointF batteryVoltsCoords = new PointF(401F, 261F);
		private static PointF batteryAhrCoords = new PointF(401F, 280F);
		private static PointF chargerNameCoords = new PointF(401F, 261F);
		private static PointF powerAmpsHrCoords = new PointF(672F, 261F);
		private static PointF powerMinChargeCoords = new PointF(686F, 280F);
		private static PointF graphLabelCoords = new PointF(850F, 237F);
		private static PointF graphPeriodLabelCoords = new PointF(850F, 261F);
		private static PointF graphLengthCoords = new PointF(960F, 261F);
		private static PointF graphNumShiftsLabelCoords = new PointF(850F, 280F);
		private static PointF graphNumShiftsCoords = new PointF(985F, 280F);

		// DISCLAIMER Page
		private static PointF disclaimerStartCoords = new PointF(90F, 235F);

		/// <summary>
		/// This is the vertical step unit for text blocks. A normal line advances two steps, and a
		/// paragraph gap advances four.
		/// </summary>
		private static float LineDepth = 10F;

		public string CustomerName
		{
			get {return customerName;}
			set	{customerName = value;}
		}
		public grphShiftSchedule ShiftSchedule
		{
			get{return shiftSchedule;}
			set{shiftSchedule = value;}
		}

		/// <summary>
		/// Set when a vehicle is dequeued, and reused by the power, custom-shift and energy-profile
		/// pages that follow it.
		/// </summary>
		private VehicleData currentVehicle;
		private Queue			vehicleQueue;
		private Queue			vehicleQueue2;
		private grphShiftSchedule shiftSchedule;
		/// <summary>
		/// Built from the vehicle's customShift only when UseCustomShift is set. PrintReportBody
		/// and PrintReportGraph then use it in place of shiftSchedule.
		/// </summary>
		private grphShiftSchedule vehicleShiftSchedule;
		private string			customerName;
		private GraphRenderPDF	graphRenderPDF;
		private GraphRenderPDF	graphRenderPDFWeek;
		private GraphRender		graphRender;
		private GraphRender		graphRenderWeek;

		// Fonts for printing
		private Font tahoma12pt;
		private Font tahomaBold14pt;
		private Font tahoma20pt;
		private Font tahoma10pt;

		// Printer State Variables
		private bool printDisclaimer = true;
		/// <summary>
		/// These flags queue up the extra pages for currentVehicle. PrintReportPage sets them when
		/// it dequeues a vehicle and clears each one after drawing its page.
		/// </summary>
		private bool printCustomShift = false;
		private bool printPowerPage = false;
		private bool printEnergyProfile = false;
		/// <summary>
		/// When true, the PrintPage handler keeps the Graphics passed to Print(Graphics) instead of
		/// taking e.Graphics.
		/// </summary>
		private bool overrideG = false;
		/// <summary>
		/// Recreated on every energy-profile page. AddWorkingTime and CreateAlarmZone add zones to
		/// it, so they must only run after PrintEnergyProfile has created it.
		/// </summary>
		private C1Chart chartAvg = null;

		public FeasibilityPrinter(bool ToPDF, MainForm MF, bool preview)
		{
			Preview = preview;
			InitPDoc(ToPDF, MF);
		}
		public FeasibilityPrinter(bool ToPDF, MainForm MF)
		{
			InitPDoc(ToPDF, MF);
		}
		/// <summary>
		/// Chooses the PDF or the printer output and computes transPoint as the device page size
		/// divided by PgWidth and PgHeight. For example, a page twice as wide as PgWidth doubles
		/// every X coordinate.
		/// </summary>
		private void InitPDoc(bool ToPDF, MainForm MF)
		{
			// Pre and Post Printing Events
			InitBase();
			topdf = ToPDF;
			mf = MF;

			vehicleQueue = new Queue();
			vehicleQueue2 = new Queue();

			if(topdf)
			{
				PdfDoc.DocumentInfo.Author	 = "RentaLia Power Technologies, Inc.";
				PdfDoc.DocumentInfo.Creator  = "Pritator PowerView Sales Support Software";
				PdfDoc.DocumentInfo.Title	 = "Charger Feasibility Model";
				PdfDoc.DocumentInfo.Subject  = "Feasibility";

				// Landscape is set before PageRectangle is read, so the scale factors are taken
				// from the landscape page.
				PdfDoc.Landscape = true;

				RectangleF rclBounds = PdfDoc.PageRectangle;

				transPoint = new PointF(rclBounds.Width/PgWidth, rclBounds.Height/PgHeight);
				
				PointF gOrigin = TransPoint(graphOriginCoordsDay);
				PointF gDims = TransPoint(graphDimensionsDay);
				graphRenderPDF = new GraphRenderPDF(gOrigin.X, gOrigin.Y, gDims.X, gDims.Y, transPoint);

				gOrigin = TransPoint(graphOriginCoordsWeek);
				gDims = TransPoint(graphDimensionsWeek);
				graphRenderPDFWeek = new GraphRenderPDF(gOrigin.X, gOrigin.Y, gDims.X, gDims.Y, transPoint);
			}
			else
			{
				// Printer output is entirely event driven: loading, per-page drawing and cleanup
				// all run inside PrintDoc.Print().
				PrintDoc.BeginPrint += new PrintEventHandler(BeginReportPrinting);
				PrintDoc.PrintPage  += new PrintPageEventHandler(PrintReportPage);
				PrintDoc.EndPrint   += new PrintEventHandler(EndReportPrinting);

				PrintDoc.DocumentName = "Fast Charging Feasibility Model";
				PrintDoc.DefaultPageSettings.Landscape = true;

				RectangleF rclBounds = (RectangleF)PrintDoc.DefaultPageSettings.Bounds;

				transPoint = new PointF(rclBounds.Width/PgWidth, rclBounds.Height/PgHeight);

				graphRender = new GraphRender(graphOriginCoordsDay.X, graphOriginCoordsDay.Y, graphDimensionsDay.X, graphDimensionsDay.Y);
				graphRenderWeek = new GraphRender(graphOriginCoordsWeek.X, graphOriginCoordsWeek.Y, graphDimensionsWeek.X, graphDimensionsWeek.Y);
			}
			// Resets the shared static flag so that a new printer instance is not blocked by an
			// earlier job.
			PrinterBase.currentlyPrinting = false;
		}
		/// <summary>
		/// Enqueues the vehicle with GraphLengthDays temporarily set to graphdays, and puts the
		/// original value back afterwards.
		/// </summary>
		public void AddVehicle(VehicleData vehicle, int graphdays)
		{
			int savedLength = vehicle.GraphLengthDays;
			vehicle.GraphLengthDays = graphdays;
			AddVehicle(vehicle);
			vehicle.GraphLengthDays = savedLength;
		}
		public void AddVehicle(VehicleData vehicle)
		{
			vehicleQueue.Enqueue(vehicle);
		}
		/// <summary>
		/// Prints only when no job is running, the queue is non-empty and a shift schedule is set.
		/// Setting overrideG makes every page draw onto g instead of the printer's Graphics.
		/// </summary>
		public void Print(Graphics g)
		{
			// just like code on ProposalPrinter.cs
			if(!PrinterBase.currentlyPrinting && vehicleQueue.Count > 0 && shiftSchedule != null)
			{
				overrideG = true;
				replG = g;
				PrintDoc.Print();
			}
		}
		/// <summary>
		/// Resetting printDisclaimer makes each print job start with the disclaimer page.
		/// </summary>
		private void BeginReportPrinting(object sender, PrintEventArgs e)
		{
			PrinterBase.currentlyPrinting = true;
			printDisclaimer = true;
			LoadData();
		}
		private void EndReportPrinting(object sender, PrintEventArgs e)
		{
			ClearData();
		}
		// DB functions
		public override void LoadData()
		{
			// The result of SaveAndSend gates both page drawing and the printer path of Print().
			// The fonts created here are used by every DrawString call until ClearData disposes
			// them.
			OKToPrint = mf.SaveAndSend(this);
			tahoma12pt = new Font("Tahoma",12);
			tahoma10pt = new Font("Tahoma",10);
			tahomaBold14pt = new Font("Tahoma",14,FontStyle.Bold);
			tahoma20pt = new Font("Tahoma",20);
		}
		public override void ClearData()
		{
			// Any exception, such as a null font when LoadData never ran, skips the remaining
			// disposals and the queue clear. currentlyPrinting is still reset after the catch.
			try 
			{
				tahoma12pt.Dispose();
				tahoma12pt = null;
				tahoma10pt.Dispose();
				tahoma10pt = null;
				tahomaBold14pt.Dispose();
				tahomaBold14pt = null;
				tahoma20pt.Dispose();
				tahoma20pt = null;

				vehicleQueue.Clear();
			}
			catch (Exception) {}

			PrinterBase.currentlyPrinting = false;
		}
		// Printing functions

		public bool Print()
		{
			// In PDF mode, pages are drawn until PrintReportPage returns false, with NewPage
			// called only between pages. A failed save stores the message in errormessage and
			// returns false. An empty queue returns true without saving anything.
			if (PrintToPDF)
			{
				if (vehicleQueue.Count > 0)
				{
					PdfDoc.Landscape = true;
					bool b = true;
					b = PrintReportPage();
					while (b)
					{
						PdfDoc.NewPage();
						b = PrintReportPage();
					}
					try	
					{
						PdfDoc.Save(filename);
					}
					catch (Exception e)
					{
						errormessage = e.Message;
						return false;
					}
				}
				
				return true;
			}
			else
			{
				if (!OKToPrint)
					return false;
				// just like code on ProposalPrinter.cs
				if(!PrinterBase.currentlyPrinting && vehicleQueue.Count > 0 && shiftSchedule != null)
					PrintDoc.Print();
				return true;
			}
		}
		/// <summary>
		/// Copies the page state machine's result into HasMorePages, so the printer keeps
		/// requesting pages until the last vehicle's last page is drawn.
		/// </summary>
		private void PrintReportPage(object sender, PrintPageEventArgs e)
		{
			if (!OKToPrint)
				return;
			if (!overrideG)
				replG = e.Graphics;
			e.HasMorePages = PrintReportPage();

		}
		/// <summary>
		/// Draws one page and returns whether another page follows. For example, suppose vehicle A
		/// uses a power graph and an energy profile, and vehicle B uses neither. The pages are then
		/// the disclaimer, A's charge graph, A's power graph, A's energy profile and B's charge
		/// graph, and only the last call returns false.
		/// </summary>
		public bool PrintReportPage()
		{
			bool morePages = false;
			
			// The disclaimer page always reports more pages. The vehicle pages then come from the
			// later branches.
			if (printDisclaimer)
			{
				PrintDisclaimerPage();
				morePages = true;
				return morePages;
			}

			if (printPowerPage)
			{
				printPowerPage = false;
				PrintReportHeader();
				PrintReportBody(currentVehicle);
				PrintReportGraph(currentVehicle, VehicleData.GRAPHTYPE.Power);
				// Returns here only if another page is pending. Otherwise the queue is empty, and
				// control falls through to the final branch, which returns false.
				if (printCustomShift || printEnergyProfile || vehicleQueue.Count > 0)
				{
					morePages = true;
					return morePages;
				}
			}
			if (printCustomShift)
			{
				PrintReportHeader();
				PrintCustomShift(currentVehicle);
				printCustomShift  = false;
				if (printEnergyProfile || vehicleQueue.Count > 0)
					morePages = true;
				return morePages;
			} 
			else if (printEnergyProfile)
			{
				// start a new page with just the energy profile chart.
				PrintReportHeader();
				PrintEnergyProfile(currentVehicle);
				printEnergyProfile = false;
				if (vehicleQueue.Count > 0)
					morePages = true;
				return morePages;
			}
			else
			{
				MainForm mf = MainForm.getMainForm();
				XML.RentaLiaModelData feasdb = mf.contact.feasibility;
				// next vehicle to print out. Pop queue.
				if (vehicleQueue.Count > 0)
					currentVehicle = (VehicleData) vehicleQueue.Dequeue();
				else
					return false;
				
				// When UseCustomShift is false, vehicleShiftSchedule keeps its previous value and
				// the shared shiftSchedule is used instead.
				if (currentVehicle.UseCustomShift)
					vehicleShiftSchedule = new grphShiftSchedule(currentVehicle.customShift);
				
				PrintReportHeader();
				PrintReportBody(currentVehicle);
				PrintReportGraph(currentVehicle, VehicleData.GRAPHTYPE.Charge);
				
				if (currentVehicle.UsePowerGraphInReports)
				{
					morePages = true;
					printPowerPage = true;
				}
				if (currentVehicle.UseCustomShift)
				{
					morePages = true;
					printCustomShift  = true;
				}

				if (currentVehicle.UseEnergyProfile)
				{
					morePages = true;
					printEnergyProfile = true;
				}
				else
				{
					if (vehicleQueue.Count > 0)
						morePages = true;
				}

				return morePages;
			}
		}
		/// <summary>
		/// Clears its own flag first, so the next call moves on to the vehicle pages. It draws the
		/// same header as PrintReportHeader, the fixed text, and the default shift schedule taken
		/// from the main form.
		/// </summary>
		public void PrintDisclaimerPage()
		{
			// print header
			printDisclaimer = false;
			DrawImage(logos.RentaLia, headerLogoCoords);
			DrawString("Fast Charging Feasibility Model", tahoma20pt, Brushes.Black, headerTitleCoords);
			Pen p = new Pen(Brushes.Black, 3);
			DrawLine(p, headerLineOrigin, headerLineEndCoords);
			DrawString("Customer:", tahoma12pt, Brushes.Black, headerCustomerLabelCoords);
			DrawString(customerName, tahoma12pt, Brushes.Black, headerCustomerCoords);

			string s;
			PointF curPoint = new PointF(disclaimerStartCoords.X, disclaimerStartCoords.Y);
			s = "RentaLia has developed software to model the suitability of its fast chargers for a particular operation’s application. ";
			DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
			curPoint.Y += LineDepth*2.0F;
			s = "A first order approximation of a charger’s suitability for the application can be graphically depicted by providing shift ";
			DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
			curPoint.Y += LineDepth*2.0F;
			s = "& break schedules, vehicle amps per hour draw and battery size.  To test for single battery vehicle operation – the goal of";
			DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
			curPoint.Y += LineDepth*2.0F;
			s = "opportunity fast charging – chargers of different power ratings can be compared to see which are capable of keeping the";
			DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
			curPoint.Y += LineDepth*2.0F;
			s = "battery above the minimum state of charge.";
			DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
			curPoint.Y += LineDepth*4.0F;
			s = "The assumptions for this modeling are presented above each graph.  Actual results may differ due to varying usage conditions.";
			DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);

			MainForm mf = MainForm.getMainForm();
			ShiftScheduleData sd = mf.contact.feasibility.shiftData;

			// Print Shift Schedule
			if (sd.NumberOfShifts > 0)
			{
				XMLData.XMLFEASIBILITY.ScheduleData[] shifts = sd.shiftData;
				curPoint.Y += LineDepth*4.0F;
				DrawString("Default Shift Schedule", tahomaBold14pt, Brushes.Black, curPoint.X, curPoint.Y);
				curPoint.Y += LineDepth*3.0F;
				// Stops at the first shift that is not InUse, and the inner loop stops at the
				// first unused break. Any in-use entries after a gap are therefore not listed.
				for (int i = 0; i < ScheduleDefaults.NUMSHIFTS; i++)
				{
					if (shifts[i].InUse)
					{
						s = FormatShiftTime(shifts[i], i);
						DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
						if (sd.UsePowerDrawPerShift)
						{
							// Drawn 300 units to the right on the same line as the shift text.
							s = string.Format("\t\tPower Draw this shift is {0} Amps per hour", sd.GetPowerDraw(i));
							DrawString(s, tahoma10pt, Brushes.Black, curPoint.X + 300, curPoint.Y);
						}
						if (sd.UseBatteriesPerShift)
						{
							// Picks the singular or plural wording: 1 gives "1 battery", 2 gives
							// "2 batteries".
							if (sd.GetBatteriesPerShift(i) > 1)
								s = string.Format("\t\t{0} batteries used in this shift", sd.GetBatteriesPerShift(i));
							else
								s = string.Format("\t\t{0} battery used in this shift", sd.GetBatteriesPerShift(i));
							DrawString(s, tahoma10pt, Brushes.Black, curPoint.X + 300, curPoint.Y);
						}
						curPoint.Y += LineDepth*2;
						for (int j = 0; j < ScheduleDefaults.NUMBREAKS; j++)
						{
							if (shifts[i].BreakData[j].InUse)
							{
								s = FormatBreakTime(shifts[i], i, j);
								DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
								curPoint.Y += LineDepth*2;
							}
							else
								break;
						}
					}
					else
						break;
				}
				s = "Number of Work Days per week: ";
				s += Convert.ToString(mf.contact.feasibility.shiftData.WorkDaysPerWeek);
				curPoint.Y += LineDepth;
				DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
			}
		}

		/// <summary>
		/// Returns an empty string for an unused shift. The format item {0:0} receives the shift
		/// number counted from one, so index 0 prints as "Shift 1". The placeholders from
		/// NumberFormat.ShortTimeVarAMPM(1) and (2) receive Start and End as arguments 1 and 2.
		/// </summary>
		private string FormatShiftTime(XMLData.XMLFEASIBILITY.ScheduleData sd, int idx)
		{
			string fs = "";
			if (!sd.InUse)
				return "";

			fs = "Shift {0:0} starts at " + NumberFormat.ShortTimeVarAMPM(1) + " and ends at " + NumberFormat.ShortTimeVarAMPM(2);
			if (sd.FinishAfterShift)
			{
				fs += ". Finish after shift.";
			}
			else
				fs += ".";
			fs = string.Format(fs, idx + 1, sd.Start, sd.End);
			return fs;
		}
		/// <summary>
		/// Returns an empty string for an unused break. With the "###" format, a Duration of 45
		/// prints "45", while a Duration of 0 prints nothing.
		/// </summary>
		private string FormatBreakTime(XMLData.XMLFEASIBILITY.ScheduleData sd, int idx, int bdx)
		{
			string fs = "";
			if (sd.BreakData[bdx].InUse)
			{
				string s = "    Break {0:##} starts at " + NumberFormat.ShortTimeVarAMPM(1) + " and lasts {2:###} minutes.";
				if (sd.BreakData[bdx].Finish)
					s += " Finish during break.";
				fs = string.Format(s, bdx + 1, sd.BreakData[bdx].Start, sd.BreakData[bdx].Duration);
			}
			return fs;
		}

		/// <summary>
		/// Repeated on every report page so that each page carries the title and customer.
		/// </summary>
		private void PrintReportHeader()
		{
			DrawImage(logos.RentaLia, headerLogoCoords);
			DrawString("Fast Charging Feasibility Model", tahoma20pt, Brushes.Black, headerTitleCoords);
			Pen p = new Pen(Brushes.Black, 3);
			DrawLine(p, headerLineOrigin, headerLineEndCoords);
			DrawString("Customer:", tahoma12pt, Brushes.Black, headerCustomerLabelCoords);
			DrawString(customerName, tahoma12pt, Brushes.Black, headerCustomerCoords);
		}
		/// <summary>
		/// Sets the vehicle directly. The next dequeue in PrintReportPage overwrites it.
		/// </summary>
		public void SetVehicle(VehicleData vehicle)
		{
			currentVehicle = vehicle;
		}
		/// <summary>
		/// Passes -1, which means "use the vehicle's own GraphLengthDays".
		/// </summary>
		private void PrintReportBody(VehicleData vehicle)
		{
			PrintReportBody(vehicle, -1);
		}
		private void PrintReportBody(VehicleData vehicle, int graphlength)
		{
			if (graphlength == -1)
				graphlength = vehicle.GraphLengthDays;

			DrawString("Vehicle", tahomaBold14pt, Brushes.Black, vehicleLabelCoords);
			DrawString("Type:", tahoma12pt, Brushes.Black, vehicleTypeLabelCoords);
			DrawString("Number in Fleet:", tahoma12pt, Brushes.Black, vehicleNumFleetLabelCoords);
			// The start-rate line is printed only when the rate is exactly 40.
			if (vehicle.FastChargeStartRate == 40)
			{
				DrawString("Maximum Fast Charge Start Rate: " + vehicle.FastChargeStartRate.ToString() + "%", tahoma12pt, Brushes.Black, fastchargeSRCoords);
			}

			// A vehicle with more than one active battery shows the charger name; otherwise it
			// shows battery volts and Ahr in the same column.
			if (vehicle.ActiveBatteries > 1)
			{
				// print charger and not battey
				DrawString("Charger", tahomaBold14pt, Brushes.Black, chargerLabelCoords);
				DrawString(vehicle.ActiveCharger, tahoma12pt, Brushes.Black, chargerTypeCoords);
			}
			else
			{
				// print battery and not charger
				DrawString("Battery", tahomaBold14pt, Brushes.Black, batteryLabelCoords);
				DrawString("Volts:", tahoma12pt, Brushes.Black, batteryVoltsLabelCoords);
				DrawString("Ahr:", tahoma12pt, Brushes.Black, batteryAhrLabelCoords);
				DrawString(vehicle.Volts.ToString(), tahoma12pt, Brushes.Black, batteryVoltsCoords);
				DrawString(vehicle.Ahr.ToString(), tahoma12pt, Brushes.Black, batteryAhrCoords);
			}
			DrawString("Power Consumption", tahomaBold14pt, Brushes.Black, powerLabelCoords);
			DrawString("Amps per Hour:", tahoma12pt, Brushes.Black, powerAmpsHrLabelCoords);
			DrawString("Minimum Charge:", tahoma12pt, Brushes.Black, powerMinChargeLabelCoords);
			DrawString("Graph", tahomaBold14pt, Brushes.Black, graphLabelCoords);
			DrawString("Graph Period: Day/Week", tahoma12pt, Brushes.Black, graphPeriodLabelCoords);
			DrawString("Number of Shifts:", tahoma12pt, Brushes.Black, graphNumShiftsLabelCoords);

			DrawString(vehicle.VehicleName, tahoma12pt, Brushes.Black, vehicleTypeCoords);
			DrawString(vehicle.NumFleet.ToString(), tahoma12pt, Brushes.Black, vehicleNumFleetCoords);

			string strAmpPower = vehicle.AmpPower.ToString();
			// With per-shift power draw on a custom shift, the single AmpPower value is replaced
			// by a comma-separated list, for example draws of 20, 25 and 30 print as "20, 25, 30".
			if (vehicle.UseCustomShift)
			{
				if (vehicle.customShift.UsePowerDrawPerShift)
				{
					// print combined power
					strAmpPower = "";
					for (int i = 0; i < vehicle.customShift.NumberOfShifts; i++)
					{
						strAmpPower += vehicle.customShift.GetPowerDraw(i);
						if (i < vehicle.customShift.NumberOfShifts - 1)
							strAmpPower += ", ";
					}
				}
			}
			DrawString(strAmpPower, tahoma12pt, Brushes.Black, powerAmpsHrCoords);

			DrawString(MinChargeString(vehicle.MinCharge), tahoma12pt, Brushes.Black, powerMinChargeCoords);

			// Relies on vehicleShiftSchedule having been built when this vehicle was dequeued.
			if (vehicle.UseCustomShift)
				DrawString(vehicleShiftSchedule.NumberofShifts.ToString(), tahoma12pt, Brushes.Black, graphNumShiftsCoords);
			else
				DrawString(shiftSchedule.NumberofShifts.ToString(), tahoma12pt, Brushes.Black, graphNumShiftsCoords);
		}
		/// <summary>
		/// Lists the vehicle's custom schedule in the same layout as the disclaimer page, but adds
		/// power draw and battery count to the shift line itself. The work-days line is still read
		/// from the main form's default shift data.
		/// </summary>
		private void PrintCustomShift(VehicleData vehicle)
		{
			ShiftScheduleData sd = vehicle.customShift;
			PointF curPoint = new PointF(disclaimerStartCoords.X, disclaimerStartCoords.Y);
			string s;

			// Print Shift Schedule
			if (sd.NumberOfShifts > 0)
			{
				XMLData.XMLFEASIBILITY.ScheduleData[] shifts = sd.shiftData;
				curPoint.Y += LineDepth*4.0F;
				DrawString(String.Format("Shift Schedule for {0}", vehicle.VehicleName), tahomaBold14pt, Brushes.Black, curPoint.X, curPoint.Y);
				curPoint.Y += LineDepth*3.0F;
				for (int i = 0; i < ScheduleDefaults.NUMSHIFTS; i++)
				{
					if (shifts[i].InUse)
					{
						s = FormatShiftTime(shifts[i], i);
						if (sd.UsePowerDrawPerShift)
							s += string.Format("\t\tPower Draw this shift is {0} Amps per hour", sd.GetPowerDraw(i));
						if (sd.UseBatteriesPerShift)
						{
							if (sd.GetBatteriesPerShift(i) > 1)
								s += string.Format("\t\t{0} batteries used in this shift", sd.GetBatteriesPerShift(i));
							else
								s += string.Format("\t\t{0} battery used in this shift", sd.GetBatteriesPerShift(i));
						}
						DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);

						curPoint.Y += LineDepth*2;
						for (int j = 0; j < ScheduleDefaults.NUMBREAKS; j++)
						{
							if (shifts[i].BreakData[j].InUse)
							{
								s = FormatBreakTime(shifts[i], i, j);
								DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
								curPoint.Y += LineDepth*2;
							}
							else
								break;
						}
					}
					else
						break;
				}
				s = "Number of Work Days per week: ";
				s += Convert.ToString(mf.contact.feasibility.shiftData.WorkDaysPerWeek);
				curPoint.Y += LineDepth;
				DrawString(s, tahoma10pt, Brushes.Black, curPoint.X, curPoint.Y);
			}
		}
		/// <summary>
		/// Draws both graphs from a single call by forcing GraphLengthDays to 1 for the day
		/// renderer and 7 for the week renderer. The vehicle's own value is restored afterwards.
		/// </summary>
		private void PrintReportGraph(VehicleData vehicle, VehicleData.GRAPHTYPE GraphType)
		{
			grphShiftSchedule ss;

			if (vehicle.UseCustomShift)
				ss = vehicleShiftSchedule;
			else
				ss = shiftSchedule;

			int oldgl = vehicle.GraphLengthDays;

			if (topdf)
			{
				vehicle.GraphLengthDays = 1;
				graphRenderPDF.SetupGraph(vehicle, ss, GraphType);
				graphRenderPDF.PaintGraph(PdfDoc);
				vehicle.GraphLengthDays = 7;
				graphRenderPDFWeek.SetupGraph(vehicle, ss, GraphType);
				graphRenderPDFWeek.PaintGraph(PdfDoc);
			}
			else
			{
				vehicle.GraphLengthDays = 1;
				graphRender.SetupGraph(vehicle, ss, GraphType);
				graphRender.PaintGraph(replG);
				vehicle.GraphLengthDays = 7;
				graphRenderWeek.SetupGraph(vehicle, ss, GraphType);
				graphRenderWeek.PaintGraph(replG);
			}
			vehicle.GraphLengthDays = oldgl;
		}

		/// <summary>
		/// Builds a C1Chart area chart of discharge over one day. X positions run from 0 to
		/// MinutesInDay-1, starting at the first shift's start and wrapping to data index 0.
		/// Working periods are shaded gray with alarm zones.
		/// </summary>
		private void PrintEnergyProfile(VehicleData vehicle)
		{
			MainForm mf = MainForm.getMainForm();
			XML.RentaLiaModelData feasdb = mf.contact.feasibility;

			// Have to set up the chart all from scratch
			chartAvg = new C1Chart();

			chartAvg.ChartArea.AxisX.AnnoMethod = AnnotationMethodEnum.ValueLabels;
			chartAvg.ChartArea.AxisX.AutoMajor = true;
			chartAvg.ChartArea.AxisX.AutoMinor = false;
			chartAvg.ChartArea.AxisX.AutoMax = true;
			chartAvg.ChartArea.AxisX.AutoMin = true;
			chartAvg.ChartArea.AxisX.Thickness = 2;
			chartAvg.ChartArea.AxisX.Text = "Time of Day";
			chartAvg.ChartArea.AxisX.GridMajor.Visible = true;

			chartAvg.ChartArea.AxisY.AutoMajor = true;
			chartAvg.ChartArea.AxisY.AutoMinor = true;
			chartAvg.ChartArea.AxisY.AutoMax = true;
			chartAvg.ChartArea.AxisY.AutoMin = true;
			chartAvg.ChartArea.AxisY.Text = "Discharge (AHR)";

			chartAvg.ChartArea.AxisY.GridMajor.Visible = true;

			chartAvg.ChartGroups.Group0.ChartType = Chart2DTypeEnum.Area;
			chartAvg.ChartGroups.Group0.ChartData.Hole = 0;
			chartAvg.BackColor = Color.White;

			chartAvg.Legend.Visible = true;
			chartAvg.Legend.Text = "Discharge Profile: " + vehicle.EnergyProfile;
			// If no profile matches the name, the legend shows only the profile name, without the
			// database and battery details.
			EnergyProfile ep = mf.contact.feasibility.ProfileFromName(vehicle.EnergyProfile);
			if (ep != null)
				chartAvg.Legend.Text += "      Database: " + mf.FilenameFromPath(ep.DatabaseFile) + "      Battery: " + ep.Battery;
			chartAvg.Legend.Style.Font = new Font("Arial", 10);
			chartAvg.Legend.Compass = CompassEnum.North;

			ChartDataSeriesCollection sc = chartAvg.ChartGroups[0].ChartData.SeriesList;
			sc.RemoveAll();
			sc.AddNewSeries();

			sc[0].LineStyle.Color = System.Drawing.Color.Red;
			sc[0].Label = "Average";
			sc[0].LegendEntry = true;

			// Need to have all of the values for the graph now.
			chartAvg.ChartArea.AxisX.ValueLabels.Clear();

			ShiftScheduleData ss;
			if (vehicle.UseCustomShift)
				ss = vehicle.customShift;
			else
				ss = mf.contact.feasibility.shiftData;

			// With no shifts, the chart starts at index 0.
			DateTime startOfDay = EnergyProfile.TimeFromIndex(0);
			if (ss.NumberOfShifts > 0)
			{
				startOfDay = ss.shiftData[0].Start;
			}
			int startOfX  = EnergyProfile.IndexFromTime(startOfDay);
			int xv = startOfX;
			// Each point's Y value is the profile's AmpPower at index xv times 60. A time label is
			// added at every 60th X position, showing the time of the wrapped data index.
			for (int i = 0; i < EnergyProfile.MinutesInDay; i++)
			{
				sc[0].X.Add(i);
				sc[0].Y.Add(feasdb.AmpPower(vehicle.EnergyProfile, xv, 1) * 60);	// ending AHR is power * 60

				if (i % 60 == 0)
				{
					ValueLabel vl = new ValueLabel();
					vl.NumericValue = i;
					vl.Text = EnergyProfile.TimeFromIndex(xv).ToString("HH:mm");

					chartAvg.ChartArea.AxisX.ValueLabels.Add(vl);
				}
				xv++;
				if (xv >= EnergyProfile.MinutesInDay)
					xv = 0;
			}

			// display working hours with a gray background. Dispaly non-working hours as white background
			chartAvg.ChartArea.PlotArea.AlarmZones.Clear();
			// Each shift is split around its breaks. For example, a shift from 08:00 to 16:00 with
			// a break from 12:00 to 12:30 produces zones from 08:00 to 12:00 and from 12:30 to
			// 16:00.
			for (int i = 0; i < ss.NumberOfShifts; i++)
			{
				DateTime time = ss.shiftData[i].Start;
				DateTime endTime = ss.shiftData[i].End;
				for (int j = 0; j < ss.shiftData[i].NumberOfBreaks; j++)
				{
					if (time < ss.shiftData[i].BreakData[j].Start)
					{
						endTime = ss.shiftData[i].BreakData[j].Start;
						AddWorkingTime(startOfDay, time, endTime, i);
					}
					time = ss.shiftData[i].BreakData[j].End;
				}
				AddWorkingTime(startOfDay, time, ss.shiftData[i].End, i);
			}

			// Draw the chart
			if (topdf)
			{
				Bitmap bmp = new Bitmap(1000, 600);
				Graphics g = Graphics.FromImage(bmp);
				chartAvg.Draw(g, new Rectangle(0, 0, 1000, 600));
				PdfDoc.DrawImage(bmp, new Rectangle(20, 180, 730, 430));
			}
			else
				chartAvg.Draw(replG, new Rectangle(50, 200, 1000, 600));
		}
		/// <summary>
		/// Converts times into X positions relative to the chart's start, adding MinutesInDay when
		/// a result is negative. If the start lands after the end, the span crosses the chart's
		/// right edge and is split in two. For example, with MinutesInDay 1440, a chart start index
		/// of 360 and a shift spanning indices 300 to 420, starti is 1380 and endi is 60, which
		/// gives the zones 1380–1439 and 0–60.
		/// </summary>
		private void AddWorkingTime(DateTime StartOfWorking, DateTime StartTime, DateTime EndTime, int ShiftIndex)
		{
			// Set Alarm zones to display working/non-working time
			int starti = EnergyProfile.IndexFromTime(StartTime) - EnergyProfile.IndexFromTime(StartOfWorking);
			if (starti < 0)
				starti += EnergyProfile.MinutesInDay;
			int endi = EnergyProfile.IndexFromTime(EndTime) - EnergyProfile.IndexFromTime(StartOfWorking);
			if (endi < 0)
				endi += EnergyProfile.MinutesInDay;
			if (starti > endi)
			{
				// Split into 2 pieces
				CreateAlarmZone(starti, EnergyProfile.MinutesInDay - 1);
				starti = 0;
			}
			CreateAlarmZone(starti, endi);
		}
		/// <summary>
		/// Appends a zone and configures the last entry as a vertical gray band between the two X
		/// indices. Its fixed Y extent runs from 0 to 10000.
		/// </summary>
		private void CreateAlarmZone(int StartIndex, int EndIndex)
		{
			chartAvg.ChartArea.PlotArea.AlarmZones.AddNewZone();
			int i = chartAvg.ChartArea.PlotArea.AlarmZones.Count - 1;
			chartAvg.ChartArea.PlotArea.AlarmZones[i].Shape = AlarmZoneShapeEnum.RectangleX;
			chartAvg.ChartArea.PlotArea.AlarmZones[i].PatternStyle = System.Drawing.Drawing2D.HatchStyle.Percent90;
			chartAvg.ChartArea.PlotArea.AlarmZones[i].ForeColor = Color.LightGray;
			chartAvg.ChartArea.PlotArea.AlarmZones[i].BackColor = Color.LightGray;
			chartAvg.ChartArea.PlotArea.AlarmZones[i].LowerExtent = 0;
			chartAvg.ChartArea.PlotArea.AlarmZones[i].UpperExtent = 10000;
			chartAvg.ChartArea.PlotArea.AlarmZones[i].NearExtent = StartIndex;
			chartAvg.ChartArea.PlotArea.AlarmZones[i].FarExtent = EndIndex;
			chartAvg.ChartArea.PlotArea.AlarmZones[i].Visible = true;
		}

		/// <summary>
		/// Converts a fraction to a percent string, so 0.25 becomes "25%".
		/// </summary>
		private string MinChargeString(double minCharge)
		{
			return (minCharge * 100).ToString() + "%";
		}
		/// <summary>
		/// Maps 1, 4, 5, 6 or 7 to an "N Day Graph" label. Any other length gives an empty string.
		/// </summary>
		private string GraphLengthString(int length)
		{
			string sLength = "";
			switch (length)
			{
				case 1:
					sLength = "1 Day Graph";
					break;
				case 4:
					sLength = "4 Day Graph";
					break;
				case 5:
					sLength = "5 Day Graph";
					break;
				case 6:
					sLength = "6 Day Graph";
					break;
				case 7:
					sLength = "7 Day Graph";
					break;
			}
			return sLength;
		}
	}
}
