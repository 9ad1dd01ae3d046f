using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using C1.C1Pdf;

namespace LanleNo
{
	/// <summary>
	/// Base of the report printers. Reports are laid out in page units of 1/100 inch on a
	/// landscape letter page, PgWidth by PgHeight. Each Draw call scales its coordinates by
	/// transPoint (set by the printer from the PDF page or the printer's page bounds) and goes to
	/// the PDF document when printing to PDF, else to the Graphics of the page being printed.
	/// </summary>
	public class PrinterBase
	{
		/// <summary>
		/// Set while a report is being printed.
		/// </summary>
		public static bool currentlyPrinting = false;

		public bool topdf = false;
		public bool Preview = false;
		public bool DoNotSave = false;
		public bool OKToPrint = true;
		/// <summary>
		/// Set by a report that draws this one into its own pages.
		/// </summary>
		public bool IsOverridden = false;
		protected string filename = "";
		protected string errormessage = "";

		public MainForm mf;
		public PrintDocument PrintDoc;
		private C1PdfDocument pdfDoc;
		protected float PgWidth = 1100;
		protected float PgHeight = 850;
		protected PointF transPoint = new PointF(1, 1);
		/// <summary>
		/// The Graphics of the page being printed.
		/// </summary>
		protected Graphics replG;
		protected Logo logos;
		private Margins margins;
		private static bool OnMono = Type.GetType("Mono.Runtime") != null;

		public bool PrintToPDF
		{
			get { return topdf; }
		}

		public string FileName
		{
			get { return filename; }
			set { filename = value; }
		}

		public string ErrorMessage
		{
			get { return errormessage; }
		}

		public C1PdfDocument PdfDoc
		{
			get { return pdfDoc; }
		}

		/// <summary>
		/// Draws this report on the page of another report, on paper.
		/// </summary>
		public Graphics OverrideGraphics
		{
			set { replG = value; }
		}

		/// <summary>
		/// Draws this report into the PDF document of another report.
		/// </summary>
		public C1PdfDocument OverridePDFDoc
		{
			set { pdfDoc = value; }
		}

		/// <summary>
		/// Makes the PDF document (unless one was handed over), the print document and the logos.
		/// </summary>
		protected void InitBase()
		{
			if (pdfDoc == null)
				pdfDoc = new C1PdfDocument();
			PrintDoc = new PrintDocument();
			// Mono's PageSettings.Bounds leaves the margins out, where .NET's is the whole page:
			// the printers take their scale from Bounds, so the margins are put back only when
			// printing begins. There are page settings only where a printer is set up.
			if (PrintDoc.PrinterSettings.IsValid)
			{
				margins = PrintDoc.DefaultPageSettings.Margins;
				PrintDoc.DefaultPageSettings.Margins = new Margins(0, 0, 0, 0);
				PrintDoc.BeginPrint += new PrintEventHandler(RestoreMargins);
			}
			PrintDoc.BeginPrint += new PrintEventHandler(LandscapeAsPortrait);
			PrintDoc.PrintPage += new PrintPageEventHandler(PrintInPoints);
			logos = new Logo();
		}

		private void RestoreMargins(object sender, PrintEventArgs e)
		{
			PrintDoc.DefaultPageSettings.Margins = margins;
		}

		/// <summary>
		/// Mono draws each previewed page on a bitmap of the paper's portrait size, and gives each
		/// printed page PageBounds of that size, whatever the orientation, so a landscape document
		/// goes as a portrait document of the swapped size, set once for all of its pages.
		/// </summary>
		private void LandscapeAsPortrait(object sender, PrintEventArgs e)
		{
			PageSettings page = PrintDoc.DefaultPageSettings;
			if (OnMono && page.Landscape)
			{
				PaperSize paper = page.PaperSize;
				page.PaperSize = new PaperSize(paper.PaperName, paper.Height, paper.Width);
				page.Landscape = false;
			}
		}

		/// <summary>
		/// On a printer page Mono places and sizes text in points whatever the page unit, while it
		/// scales lines from 1/100 inch: the page is set in points scaled to 1/100 inch, which
		/// both follow. Mono hands every page the same Graphics, so the scale is set, not added.
		/// </summary>
		private void PrintInPoints(object sender, PrintPageEventArgs e)
		{
			if (OnMono && !PrintDoc.PrintController.IsPreview)
			{
				e.Graphics.PageUnit = GraphicsUnit.Point;
				e.Graphics.Transform = new Matrix(0.72f, 0, 0, 0.72f, 0, 0);
			}
		}

		/// <summary>
		/// The PDF path raises no BeginPrint and EndPrint: these stand for them around Print.
		/// </summary>
		public void BeginPDFPrinting()
		{
			LoadData();
		}

		public void EndPDFPrinting()
		{
			ClearData();
		}

		public virtual void LoadData()
		{
		}

		public virtual void ClearData()
		{
		}

		protected PointF TransPoint(PointF pt)
		{
			return new PointF(pt.X * transPoint.X, pt.Y * transPoint.Y);
		}

		private RectangleF TransRect(RectangleF rect)
		{
			return new RectangleF(TransPoint(rect.Location), new SizeF(rect.Width * transPoint.X, rect.Height * transPoint.Y));
		}

		// Drawing, in page units.

		protected void DrawString(string s, Font font, Brush brush, PointF pt)
		{
			if (topdf)
				PdfDoc.DrawString(s, font, brush, TransPoint(pt));
			else
				replG.DrawString(s, font, brush, TransPoint(pt));
		}

		protected void DrawString(string s, Font font, Brush brush, float x, float y)
		{
			DrawString(s, font, brush, new PointF(x, y));
		}

		protected void DrawString(string s, Font font, Brush brush, RectangleF rect)
		{
			DrawString(s, font, brush, rect, new StringFormat());
		}

		protected void DrawString(string s, Font font, Brush brush, RectangleF rect, StringFormat format)
		{
			if (topdf)
				PdfDoc.DrawString(s, font, brush, TransRect(rect), format);
			else
				replG.DrawString(s, font, brush, TransRect(rect), format);
		}

		/// <summary>
		/// The image at one page unit a pixel.
		/// </summary>
		protected void DrawImage(Image img, PointF pt)
		{
			DrawImage(img, pt, img.Width);
		}

		protected void DrawImage(Image img, float x, float y)
		{
			DrawImage(img, new PointF(x, y));
		}

		/// <summary>
		/// The image scaled to the width, keeping its proportions.
		/// </summary>
		protected void DrawImage(Image img, PointF pt, float width)
		{
			RectangleF rect = TransRect(new RectangleF(pt.X, pt.Y, width, width * img.Height / img.Width));
			if (topdf)
				PdfDoc.DrawImage(img, rect);
			else
				replG.DrawImage(img, rect);
		}

		protected void DrawLine(Pen pen, PointF pt1, PointF pt2)
		{
			if (topdf)
				PdfDoc.DrawLine(pen, TransPoint(pt1), TransPoint(pt2));
			else
				replG.DrawLine(pen, TransPoint(pt1), TransPoint(pt2));
		}

		protected void DrawRectangle(Pen pen, RectangleF rect)
		{
			RectangleF r = TransRect(rect);
			if (topdf)
				PdfDoc.DrawRectangle(pen, r);
			else
				replG.DrawRectangle(pen, r.X, r.Y, r.Width, r.Height);
		}

		protected void DrawRectangle(Pen pen, float x, float y, float width, float height)
		{
			DrawRectangle(pen, new RectangleF(x, y, width, height));
		}

		protected void FillRectangle(Brush brush, RectangleF rect)
		{
			if (topdf)
				PdfDoc.FillRectangle(brush, TransRect(rect));
			else
				replG.FillRectangle(brush, TransRect(rect));
		}

		protected void FillRectangle(Brush brush, float x, float y, float width, float height)
		{
			FillRectangle(brush, new RectangleF(x, y, width, height));
		}

		/// <summary>
		/// The size of the text in page units.
		/// </summary>
		protected SizeF GetStringSize(string s, Font font)
		{
			SizeF size = topdf ? PdfDoc.MeasureString(s, font) : replG.MeasureString(s, font);
			return new SizeF(size.Width / transPoint.X, size.Height / transPoint.Y);
		}

		protected float GetStringWidth(string s, Font font)
		{
			return GetStringSize(s, font).Width;
		}
	}
}
