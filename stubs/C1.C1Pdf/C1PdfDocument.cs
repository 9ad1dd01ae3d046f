// Stand-in for ComponentOne C1.C1Pdf (C1PdfDocument), a commercial PDF writer that cannot be had
// here: the members the program calls, writing a real PDF file through PDFsharp. Coordinates and
// sizes are in points (1/72 inch) from the top left of the page, as System.Drawing draws.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.IO;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace C1.C1Pdf
{
	/// <summary>
	/// The document's properties, written into the file's information dictionary on Save.
	/// </summary>
	public class DocumentInfo
	{
		public string Author = "";
		public string Creator = "";
		public string Title = "";
		public string Subject = "";
	}

	/// <summary>
	/// A PDF document: the first page is made at the first drawing call (or at Save), each NewPage
	/// adds one, in the paper size and orientation set at that time.
	/// </summary>
	public class C1PdfDocument
	{
		private PdfDocument doc = new PdfDocument();
		private XGraphics gfx;
		private DocumentInfo info = new DocumentInfo();

		public bool Landscape;
		public PaperKind PaperKind = PaperKind.Letter;

		static C1PdfDocument()
		{
			if (GlobalFontSettings.FontResolver == null)
				GlobalFontSettings.FontResolver = new LiberationFontResolver();
		}

		public DocumentInfo DocumentInfo
		{
			get { return info; }
		}

		/// <summary>
		/// The page in points: Letter 612 x 792, LetterRotated 792 x 612, the two sides swapped
		/// when Landscape is set.
		/// </summary>
		public RectangleF PageRectangle
		{
			get
			{
				float w = 612, h = 792;
				if (PaperKind == PaperKind.LetterRotated)
				{
					w = 792;
					h = 612;
				}
				if (Landscape)
					return new RectangleF(0, 0, h, w);
				return new RectangleF(0, 0, w, h);
			}
		}

		private XGraphics Gfx
		{
			get
			{
				if (gfx == null)
					AddPage();
				return gfx;
			}
		}

		private void AddPage()
		{
			if (gfx != null)
				gfx.Dispose();
			PdfPage page = doc.AddPage();
			RectangleF rc = PageRectangle;
			page.Width = XUnit.FromPoint(rc.Width);
			page.Height = XUnit.FromPoint(rc.Height);
			gfx = XGraphics.FromPdfPage(page);
		}

		public void NewPage()
		{
			if (gfx == null)
				AddPage();
			AddPage();
		}

		public void Save(string fileName)
		{
			Gfx.Dispose();
			gfx = null;
			doc.Info.Author = info.Author;
			doc.Info.Creator = info.Creator;
			doc.Info.Title = info.Title;
			doc.Info.Subject = info.Subject;
			doc.Save(fileName);
		}

		// Drawing

		public void DrawLine(Pen pen, float x1, float y1, float x2, float y2)
		{
			Gfx.DrawLine(ToXPen(pen), x1, y1, x2, y2);
		}

		public void DrawLine(Pen pen, PointF pt1, PointF pt2)
		{
			DrawLine(pen, pt1.X, pt1.Y, pt2.X, pt2.Y);
		}

		public void DrawRectangle(Pen pen, float x, float y, float width, float height)
		{
			Gfx.DrawRectangle(ToXPen(pen), x, y, width, height);
		}

		public void DrawRectangle(Pen pen, RectangleF rc)
		{
			DrawRectangle(pen, rc.X, rc.Y, rc.Width, rc.Height);
		}

		public void FillRectangle(Brush brush, float x, float y, float width, float height)
		{
			Gfx.DrawRectangle(ToXBrush(brush), x, y, width, height);
		}

		public void FillRectangle(Brush brush, RectangleF rc)
		{
			FillRectangle(brush, rc.X, rc.Y, rc.Width, rc.Height);
		}

		public void DrawEllipse(Pen pen, float x, float y, float width, float height)
		{
			Gfx.DrawEllipse(ToXPen(pen), x, y, width, height);
		}

		/// <summary>
		/// The image goes in as PNG, stretched over the rectangle.
		/// </summary>
		public void DrawImage(Image img, RectangleF rc)
		{
			MemoryStream ms = new MemoryStream();
			img.Save(ms, ImageFormat.Png);
			ms.Position = 0;
			using (XImage ximg = XImage.FromStream(ms))
				Gfx.DrawImage(ximg, rc.X, rc.Y, rc.Width, rc.Height);
		}

		// Text

		public SizeF MeasureString(string text, Font font)
		{
			XSize size = Gfx.MeasureString(text, ToXFont(font));
			return new SizeF((float)size.Width, (float)size.Height);
		}

		public void DrawString(string text, Font font, Brush brush, PointF pt)
		{
			DrawString(text, font, brush, new RectangleF(pt.X, pt.Y, 0, 0), new StringFormat());
		}

		public void DrawString(string text, Font font, Brush brush, RectangleF rc)
		{
			DrawString(text, font, brush, rc, new StringFormat());
		}

		/// <summary>
		/// Breaks the text at its newlines and, when the rectangle has a width, between words to
		/// fit it; each line is placed by the format's Alignment, the block by its LineAlignment.
		/// The font has no tab glyph: a tab goes as four spaces.
		/// </summary>
		public void DrawString(string text, Font font, Brush brush, RectangleF rc, StringFormat fmt)
		{
			XFont xf = ToXFont(font);
			XBrush xb = ToXBrush(brush);
			List<string> lines = new List<string>();
			foreach (string para in text.Replace("\r", "").Replace("\t", "    ").Split('\n'))
				WrapLine(para, xf, rc.Width, lines);
			double lineHeight = xf.GetHeight();
			double y = rc.Y;
			if (rc.Height > 0 && fmt.LineAlignment == StringAlignment.Center)
				y += (rc.Height - lineHeight * lines.Count) / 2;
			else if (rc.Height > 0 && fmt.LineAlignment == StringAlignment.Far)
				y += rc.Height - lineHeight * lines.Count;
			foreach (string line in lines)
			{
				double x = rc.X;
				if (rc.Width > 0 && fmt.Alignment != StringAlignment.Near)
				{
					double free = rc.Width - Gfx.MeasureString(line, xf).Width;
					x += fmt.Alignment == StringAlignment.Center ? free / 2 : free;
				}
				Gfx.DrawString(line, xf, xb, x, y, XStringFormats.TopLeft);
				y += lineHeight;
			}
		}

		/// <summary>
		/// Adds the line, split between words where it is wider than width (0 = no limit); a
		/// single word wider than the width stays whole.
		/// </summary>
		private void WrapLine(string text, XFont xf, float width, List<string> lines)
		{
			if (width <= 0 || Gfx.MeasureString(text, xf).Width <= width + 0.5)
			{
				lines.Add(text);
				return;
			}
			string line = "";
			foreach (string word in text.Split(' '))
			{
				string tryLine = line.Length == 0 ? word : line + " " + word;
				if (line.Length > 0 && Gfx.MeasureString(tryLine, xf).Width > width + 0.5)
				{
					lines.Add(line);
					line = word;
				}
				else
					line = tryLine;
			}
			lines.Add(line);
		}

		// System.Drawing to PDFsharp

		private static XColor ToXColor(Color c)
		{
			return XColor.FromArgb(c.A, c.R, c.G, c.B);
		}

		private static XPen ToXPen(Pen pen)
		{
			return new XPen(ToXColor(pen.Color), pen.Width);
		}

		private static XBrush ToXBrush(Brush brush)
		{
			SolidBrush sb = brush as SolidBrush;
			return new XSolidBrush(ToXColor(sb != null ? sb.Color : Color.Black));
		}

		private static XFont ToXFont(Font font)
		{
			XFontStyleEx style = XFontStyleEx.Regular;
			if (font.Bold)
				style |= XFontStyleEx.Bold;
			if (font.Italic)
				style |= XFontStyleEx.Italic;
			return new XFont(font.Name, font.SizeInPoints, style);
		}
	}

	/// <summary>
	/// Gives PDFsharp the Liberation TrueType faces (Debian fonts-liberation): serif and
	/// monospaced families by name, every other family (Tahoma, Arial, ...) as Liberation Sans.
	/// </summary>
	internal class LiberationFontResolver : IFontResolver
	{
		private const string Folder = "/usr/share/fonts/truetype/liberation/";

		public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic)
		{
			string name = familyName.ToLowerInvariant();
			string family = "Sans";
			if (name.Contains("courier") || name.Contains("mono"))
				family = "Mono";
			else if (name.Contains("times") || (name.Contains("serif") && !name.Contains("sans")))
				family = "Serif";
			string face = isBold ? (isItalic ? "BoldItalic" : "Bold") : (isItalic ? "Italic" : "Regular");
			return new FontResolverInfo("Liberation" + family + "-" + face);
		}

		public byte[] GetFont(string faceName)
		{
			return File.ReadAllBytes(Folder + faceName + ".ttf");
		}
	}
}
