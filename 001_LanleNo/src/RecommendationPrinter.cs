using System;
using System.Drawing.Printing;
using System.Drawing;
using System.Windows.Forms;
using C1.C1Pdf;
using LanleNo.BaseControls;

namespace LanleNo
{

	/// <summary>
	/// Print PDF output
	/// </summary>
	public class RecommendationPrinter : PrinterBase
	{

		#region Page Layout

		/// <summary>
		/// Vertical spacing unit in page points; each row and heading line is offset by a multiple
		/// of this.
		/// </summary>
		private static int LineDepth = 10;	//standard line feed depth=10pts

		private static PointF headerLogoCoords= new PointF(90.0f,100.0f);
		private static PointF headerTitleCoords=new PointF(257.0f,119.0f);
		private static PointF headerLineOrigin=new PointF(257.0f,155.0f);
		private static PointF headerLineEndCoords=new PointF(812.0f,155.0f);
		/// <summary>
		/// Logo and column positions are in layout units, scaled to the page through transPoint by
		/// the base drawing calls.
		/// </summary>
		private static PointF logo1Coords = new PointF(40f,110f);	//Miviza
		/// <summary>
		/// Only Y is used as given; X is recomputed in PrintTitlePage from the logo width.
		/// </summary>
		private static PointF logo2Coords = new PointF(800f,110f);	//RentaLia
		
		private static PointF col1=new PointF(70.0f,235.0f);
		private static PointF col1Note = new PointF(110.0f,235.0f);
		private static PointF col2=new PointF(230.0f,235.0f);
		private static PointF col3=new PointF(330.0f,235.0f);
		private static PointF col4=new PointF(540.0f,235.0f);
		private static PointF col5 = new PointF(730.0f, 235.0f);

		#endregion

		#region Data Members

		/// <summary>
		/// Fonts used for the printout
		/// </summary>
		private string customerName, projectName;
		private Font tahoma8pt;			//PDF input
		private Font tahoma10pt;
		private Font tahoma10ptItal;		//Italitc
		private Font tahoma12pt;
		private Font tahomaBold14pt;
		private Font tahoma20pt;

		//page parameters
		private int LeftMargin;
		private int RightMargin;
		private int TopMargin;
		private int BottomMargin;
		private StringFormat Centred;	//for centered column headings

		#endregion

		#region Properties
		/// <summary>
		/// Load only
		/// </summary>
		public string CustomerName
		{
			get { return customerName;}
			set {customerName=value;}
		}
		/// <summary>
		/// Load only
		/// </summary>
		public string ProjectName
		{
			get { return projectName;}
			set {projectName=value;}
		}
		public PrintDocument ProposalReportDoc
		{
			get {return PrintDoc;}
		}

		#endregion

	//===================================================================================
	//CONSTRUCTORS
	//===================================================================================
		/// <summary>
		/// Send this to a PDF file
		/// </summary>
		/// <param name="ovdoc">Take the output document from the parent form rather than calling the input</param>
		public RecommendationPrinter(C1PdfDocument ovdoc)
		{
			OverridePDFDoc=ovdoc;
			topdf=true;
			InitDoc();

		}
		/// <summary>
		/// Constructor 
		/// </summary>
		/// <param name="ToPDF"></param>
		/// <param name="preview"><b>true</b> going to preview only, <b>false</b> going to printer or PDF preview</param>
		public RecommendationPrinter(bool ToPDF, bool preview)
		{
			Preview=preview;
			topdf=ToPDF;
			InitDoc();
			//When output to PDF, filename will be sent via "filename" string.
			//This should be assigned immediately after class instantiation.
		}
		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="ToPDF"><b>true</b> send to PDF, <b>false</b> send to printer or PDF preview</param>
		public RecommendationPrinter(bool ToPDF)
		{
			topdf=ToPDF;
			InitDoc();
			//When output to PDF, filename will be sent via "filename" string.
			//This should be assigned immediately after class instantiation.
		}
		private void InitDoc()
		{
			InitBase();
			if (topdf)
			{
				PdfDoc.DocumentInfo.Author="Calrenex Wade Power Technologies, Inc.";
				PdfDoc.DocumentInfo.Creator="Pritator PowerView Sales Support Software";
				PdfDoc.DocumentInfo.Title="Charger Recommendation";
				PdfDoc.DocumentInfo.Subject="Recommendation";

				//set landscape mode
				PdfDoc.Landscape=true;
				RectangleF rec=PdfDoc.PageRectangle;
				float w=rec.Width;
				float h=rec.Height;
				// transPoint maps layout units to the landscape page size, so it must be set after
				// Landscape is switched on.
				transPoint=new PointF(w/PgWidth,h/PgHeight);
			}
			else
			{
				// Fonts are created in BeginPrint and disposed in EndPrint, so PrintPage must only
				// draw between those two events.
				PrintDoc.BeginPrint+=new PrintEventHandler(this.BeginReportPrinting);
				PrintDoc.PrintPage+=new PrintPageEventHandler(this.PrintPages);
				PrintDoc.EndPrint+=new PrintEventHandler(this.EndReportPrinting);
				PrintDoc.DocumentName="Proposal Report";
				PrintDoc.DefaultPageSettings.Landscape=true;
				RectangleF rec=(RectangleF) PrintDoc.DefaultPageSettings.Bounds;
				// Bounds are read after Landscape is set, so width and height are already swapped
				// for landscape.
				transPoint=new PointF(rec.Width/PgWidth,rec.Height/PgHeight);			
			}
			// Centred is created here but no DrawString call in this file passes it.
			Centred= new StringFormat();
			Centred.Alignment=StringAlignment.Center;
			currentlyPrinting=false;
		}
	//===========================================================
	//PRINTING
	//===========================================================
		/// <summary>
		/// Print this recommendation
		/// </summary>
		/// <returns>False if error, nd errormessage="what happened"</returns>
		public bool Print()
		{
			if (PrintToPDF)
			{
				errormessage="";
				// PDF output draws the page directly; the font fields must already be set through
				// LoadData, or the draw calls receive null fonts.
				PrintTitlePage();
				try
				{
					// filename must be assigned before Print is called when writing to PDF.
					PdfDoc.Save(filename);
				}
				catch (Exception ex)
				{
					errormessage=ex.Message;
					return false;
				}
			}
			else
			{
				if (OKToPrint) PrintDoc.Print();
			}
			return true;
		}


		public override void LoadData()
		{
			// OKToPrint is stored here and checked by Print and PrintPages before printer output.
			OKToPrint=mf.SaveAndSend(this);
			currentlyPrinting=true;

			tahoma8pt = new Font("Tahoma", 8); 	//PDF input
			tahoma10pt = new Font("Tahoma", 10);
			tahoma10ptItal  = new Font("Tahoma", 10, FontStyle.Italic);
			tahoma12pt = new Font("Tahoma", 12);
			tahomaBold14pt = new Font("Tahoma", 14, FontStyle.Bold);
			tahoma20pt = new Font("Tahoma", 20);
		}
		/// <summary>
		/// Disposal stops at the first null font; the catch then swallows the error, so fonts after
		/// it in the list are not disposed.
		/// </summary>
		public override void ClearData()
		{
			try
			{
				tahoma8pt.Dispose();
				tahoma8pt=null;
				tahoma10pt.Dispose();
				tahoma10pt=null;
				tahoma10ptItal.Dispose();
				tahoma10ptItal=null;
				tahoma12pt.Dispose();
				tahoma12pt=null;
				tahomaBold14pt.Dispose();
				tahomaBold14pt=null;
				tahoma20pt.Dispose();
				tahoma20pt=null;
				}
			catch(Exception){}
			currentlyPrinting=false;
		}
		public void BeginReportPrinting(object sender, PrintEventArgs e)
		{
			LoadData();
		}

		public void EndReportPrinting(object sender, PrintEventArgs e)
		{
			ClearData();
		}
		private void PrintPages(object sender, PrintPageEventArgs e)
		{
			if (topdf)
			{	//Everything here is send of actual print page, which .NET handles internally
				//but we don't have that for PDF outout, so ew have to emulate that.
				int w;
				float wf;
				// Margins are rounded up to whole units after scaling; for example, 90 * 1.25 =
				// 112.5 becomes 113.
				wf=(float) Math.Ceiling(Convert.ToDouble(90*transPoint.X));
				w=Convert.ToInt32(wf);
				LeftMargin=w;
				wf=(float) Math.Ceiling(Convert.ToDouble(900*transPoint.X));
				w=Convert.ToInt32(wf);
				RightMargin=w;

				wf=(float) Math.Ceiling(Convert.ToDouble(80*transPoint.Y));	
				w=Convert.ToInt32(wf);
				TopMargin=w;
				wf=(float) Math.Ceiling(Convert.ToDouble(770*transPoint.Y));
				w=Convert.ToInt32(wf);
				BottomMargin=w;
			}
			else
			{

				// When SaveAndSend refused, the page event returns without drawing anything.
				if (!OKToPrint) return;
				replG=e.Graphics;
				LeftMargin=e.MarginBounds.Left;
				RightMargin=e.MarginBounds.Right;
				TopMargin=e.MarginBounds.Top;
				BottomMargin=e.MarginBounds.Bottom;

			}

			// Everything is drawn on a single page; HasMorePages is never set, so rows that run
			// past the bottom margin are cut off.
			PrintTitlePage();

		}
		/// <summary>
		/// Call with current title coordinates
		/// </summary>
		public void PrintTitlePage()
		{

			DrawImage(logos.MiviZa, logo1Coords);

			//Position for RentaLia logo
			logo2Coords.X = 1060 - logos.RentaLia.Width;

			DrawImage(logos.RentaLia, logo2Coords);

			PointF now;

			string txt;

			now = headerTitleCoords;

			txt = "Fast Charger Recommendation";
			DrawString(txt, tahoma20pt, Brushes.Black, headerTitleCoords.X, headerTitleCoords.Y);

			now.Y += LineDepth * 4;
			txt = customerName + " - " + projectName;
			DrawString(txt, tahoma20pt, Brushes.Black, now.X, now.Y);

			//Print data headers
			txt = "Vehicle Type";
			DrawString(txt, tahomaBold14pt, Brushes.Black, col1.X, col1.Y);

			now = col2;
			txt = "Number";
			DrawString(txt, tahomaBold14pt, Brushes.Black, now.X, now.Y);
			now.Y+=LineDepth*2;
			txt="in Fleet";
			DrawString(txt, tahomaBold14pt, Brushes.Black, now.X, now.Y);

			now=col3;
			txt="Battery ";
			DrawString(txt, tahomaBold14pt, Brushes.Black, now.X, now.Y);
			now.Y+=LineDepth*2;
			txt="Specification ";
			DrawString(txt, tahomaBold14pt, Brushes.Black, now.X, now.Y);

			now=col4;
			txt="Charger";
			DrawString(txt, tahomaBold14pt, Brushes.Black, now.X, now.Y);
			now.Y+=LineDepth*2;
			txt="Recommendation";
			DrawString(txt, tahomaBold14pt, Brushes.Black, now.X, now.Y);

			now=col5;
			txt="Configuration";
			DrawString(txt, tahomaBold14pt, Brushes.Black, now.X, now.Y);


			//Get Data and print it
			MainForm mf=MainForm.getMainForm();
			LanleNo.User_Classes.VehicleData[] vds=mf.contact.feasibility.vehicleData;

			// Data rows start six line depths (60 points) below the column headings, clearing the
			// two-line headings.
			float lindex=col1.Y+LineDepth*6;
			int i=0;
			// i counts every slot, including null and unused ones, so vehicleData[i] stays aligned
			// with vd.
			foreach (User_Classes.VehicleData vd in vds)
			{
				if (vd==null)
				{}
				else
				{
					if (vd.InUse)
					{

						//Print first column - Vehicle name
						DrawString(vd.VehicleName,tahoma10pt, Brushes.Black, col1.X, lindex);

						//Print number of vehicles in fleet
						DrawString(Convert.ToString(vd.NumFleet), tahoma10pt, Brushes.Black, col2.X, lindex);

						//Get Battery info to put into battery column
						txt= GetBatteryTxt(vd, i);
						DrawString(txt, tahoma10pt, Brushes.Black, col3.X, lindex);

						//Put Charger Name in recommendation column
						DrawString(mf.contact.feasibility.vehicleData[i].ActiveCharger, tahoma10pt, Brushes.Black, col4.X+50, lindex);
						//Put Data Type  in recommendation column
						DrawString(mf.contact.feasibility.vehicleData[i].DataType, tahoma10pt, Brushes.Black, col5.X, lindex);

						//Increment up
						lindex+=LineDepth*3;

						//Print estimation note under the Vehicle
						DrawString(mf.contact.feasibility.vehicleData[i].Note, tahoma10ptItal,Brushes.Black,col1Note.X, lindex);
						// Each vehicle takes 60 points: 30 for its data line and 30 for its note
						// line.
						lindex+=LineDepth*3;

					}
				}
				i++;

			}
		}

		private string GetBatteryTxt(LanleNo.User_Classes.VehicleData vd, int idx)
		{
			//Always select the first battery.
			vd.SetFirstActiveBattery();
			
			return LanleNo.BaseControls.BatterySpec.BatteryPrint(vd.BatterySpecMode,
					vd.Volts, vd.Ahr, vd.Cells, vd.Amps, vd.Plates);
		}
	}
}
