// Stand-in for ComponentOne C1.Win.C1Chart (C1Chart), a commercial chart control that cannot be
// had here: the members the program calls, drawing a 2D area or line chart with System.Drawing.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;

namespace C1.Win.C1Chart
{
	public enum AnnotationMethodEnum { Values, ValueLabels }
	public enum Chart2DTypeEnum { XYPlot, Area }
	public enum CompassEnum { East, North }
	public enum AlarmZoneShapeEnum { RectangleX }

	public class ValueLabel
	{
		public double NumericValue;
		public string Text = "";
	}

	public class ValueLabelsCollection : List<ValueLabel>
	{
	}

	public class GridStyle
	{
		public bool Visible;
	}

	public class Axis
	{
		public AnnotationMethodEnum AnnoMethod = AnnotationMethodEnum.Values;
		public bool AutoMajor = true, AutoMinor = true, AutoMax = true, AutoMin = true;
		public int Thickness = 1;
		public string Text = "";
		public GridStyle GridMajor = new GridStyle();
		public ValueLabelsCollection ValueLabels = new ValueLabelsCollection();
	}

	/// <summary>
	/// A shaded band of the plot area: X from NearExtent to FarExtent, Y from LowerExtent to
	/// UpperExtent, clipped to the plot area.
	/// </summary>
	public class AlarmZone
	{
		public AlarmZoneShapeEnum Shape = AlarmZoneShapeEnum.RectangleX;
		public HatchStyle PatternStyle = HatchStyle.Percent50;
		public Color ForeColor = Color.Gray, BackColor = Color.White;
		public double LowerExtent, UpperExtent, NearExtent, FarExtent;
		public bool Visible;
	}

	public class AlarmZonesCollection : List<AlarmZone>
	{
		public AlarmZone AddNewZone()
		{
			AlarmZone z = new AlarmZone();
			Add(z);
			return z;
		}
	}

	public class PlotArea
	{
		public AlarmZonesCollection AlarmZones = new AlarmZonesCollection();
	}

	public class ChartArea
	{
		public Axis AxisX = new Axis(), AxisY = new Axis();
		public PlotArea PlotArea = new PlotArea();
	}

	public class ChartDataArray : List<double>
	{
	}

	public class LineStyle
	{
		public Color Color = Color.Blue;
	}

	public class ChartDataSeries
	{
		public LineStyle LineStyle = new LineStyle();
		public string Label = "";
		public bool LegendEntry = true;
		public ChartDataArray X = new ChartDataArray(), Y = new ChartDataArray();
	}

	public class ChartDataSeriesCollection : List<ChartDataSeries>
	{
		public void RemoveAll()
		{
			Clear();
		}

		public ChartDataSeries AddNewSeries()
		{
			ChartDataSeries s = new ChartDataSeries();
			Add(s);
			return s;
		}
	}

	/// <summary>
	/// The series of a group; a Y value equal to Hole is no data and breaks the line or area.
	/// </summary>
	public class ChartData
	{
		public double Hole = double.MaxValue;
		public ChartDataSeriesCollection SeriesList = new ChartDataSeriesCollection();
	}

	public class ChartGroup
	{
		public Chart2DTypeEnum ChartType = Chart2DTypeEnum.XYPlot;
		public ChartData ChartData = new ChartData();
	}

	public class ChartGroups
	{
		public ChartGroup Group0 = new ChartGroup();

		public ChartGroup this[int index]
		{
			get
			{
				if (index != 0)
					throw new ArgumentOutOfRangeException("index");
				return Group0;
			}
		}
	}

	public class LegendStyle
	{
		public Font Font = new Font("Arial", 8);
	}

	public class Legend
	{
		public bool Visible;
		public string Text = "";
		public LegendStyle Style = new LegendStyle();
		public CompassEnum Compass = CompassEnum.East;
	}

	public class C1Chart
	{
		public Color BackColor = Color.White;
		public ChartArea ChartArea = new ChartArea();
		public ChartGroups ChartGroups = new ChartGroups();
		public Legend Legend = new Legend();

		/// <summary>
		/// Draws the whole chart into rc: legend (title and one entry a series), axis titles,
		/// alarm zones, major grid, the series and the axes with their annotations.
		/// </summary>
		public void Draw(Graphics g, Rectangle rc)
		{
			Axis ax = ChartArea.AxisX, ay = ChartArea.AxisY;
			ChartData data = ChartGroups.Group0.ChartData;
			Font font = Legend.Style.Font;
			float lh = font.GetHeight(g);
			using (SolidBrush back = new SolidBrush(BackColor))
				g.FillRectangle(back, rc);

			// Legend above (North) or right (East) of the plot.
			RectangleF plot = new RectangleF(rc.X + 3 * lh + 40, rc.Y + lh, rc.Width - 3 * lh - 60, rc.Height - 4 * lh);
			if (Legend.Visible)
			{
				List<ChartDataSeries> entries = data.SeriesList.FindAll(s => s.LegendEntry);
				PointF pos = Legend.Compass == CompassEnum.North ? new PointF(plot.X, rc.Y + lh / 2) : new PointF(rc.Right - 150, plot.Y);
				g.DrawString(Legend.Text, font, Brushes.Black, pos);
				foreach (ChartDataSeries s in entries)
				{
					pos.Y += lh;
					using (SolidBrush b = new SolidBrush(s.LineStyle.Color))
						g.FillRectangle(b, pos.X, pos.Y + lh / 4, lh, lh / 2);
					g.DrawString(s.Label, font, Brushes.Black, pos.X + lh * 1.5f, pos.Y);
				}
				if (Legend.Compass == CompassEnum.North)
				{
					plot.Y += (entries.Count + 1) * lh;
					plot.Height -= (entries.Count + 1) * lh;
				}
				else
					plot.Width -= 160;
			}
			g.DrawString(ax.Text, font, Brushes.Black, plot.X + plot.Width / 2 - g.MeasureString(ax.Text, font).Width / 2, plot.Bottom + lh * 1.5f);
			GraphicsState state = g.Save();
			g.TranslateTransform(rc.X + lh / 2, plot.Y + plot.Height / 2 + g.MeasureString(ay.Text, font).Width / 2);
			g.RotateTransform(-90);
			g.DrawString(ay.Text, font, Brushes.Black, 0, 0);
			g.Restore(state);

			// Ranges of the data, widened to whole major units.
			double xMin = double.MaxValue, xMax = double.MinValue, yMin = double.MaxValue, yMax = double.MinValue;
			foreach (ChartDataSeries s in data.SeriesList)
				for (int i = 0; i < s.X.Count && i < s.Y.Count; i++)
				{
					xMin = Math.Min(xMin, s.X[i]);
					xMax = Math.Max(xMax, s.X[i]);
					if (s.Y[i] == data.Hole)
						continue;
					yMin = Math.Min(yMin, s.Y[i]);
					yMax = Math.Max(yMax, s.Y[i]);
				}
			// An area is filled down from its values to zero, so zero is in range.
			if (ChartGroups.Group0.ChartType == Chart2DTypeEnum.Area)
				yMin = Math.Min(yMin, 0);
			if (xMin > xMax) { xMin = 0; xMax = 1; }
			if (yMin > yMax) { yMin = 0; yMax = 1; }
			if (xMax == xMin) xMax = xMin + 1;
			if (yMax == yMin) yMax = yMin + 1;
			double yUnit = MajorUnit(yMax - yMin), xUnit = MajorUnit(xMax - xMin);
			yMin = Math.Floor(yMin / yUnit) * yUnit;
			yMax = Math.Ceiling(yMax / yUnit) * yUnit;
			Func<double, float> px = v => (float)(plot.X + (v - xMin) / (xMax - xMin) * plot.Width);
			Func<double, float> py = v => (float)(plot.Bottom - (v - yMin) / (yMax - yMin) * plot.Height);

			GraphicsState clip = g.Save();
			g.SetClip(plot);
			foreach (AlarmZone z in ChartArea.PlotArea.AlarmZones)
			{
				if (!z.Visible)
					continue;
				float top = py(z.UpperExtent), left = px(z.NearExtent);
				using (HatchBrush hb = new HatchBrush(z.PatternStyle, z.ForeColor, z.BackColor))
					g.FillRectangle(hb, left, top, px(z.FarExtent) - left, py(z.LowerExtent) - top);
			}
			if (ay.GridMajor.Visible)
				for (double v = yMin; v <= yMax; v += yUnit)
					g.DrawLine(Pens.DarkGray, plot.X, py(v), plot.Right, py(v));
			if (ax.GridMajor.Visible)
				foreach (double v in XMarks(ax, xMin, xMax, xUnit))
					g.DrawLine(Pens.DarkGray, px(v), plot.Y, px(v), plot.Bottom);

			// Each run of points between holes is one polygon (area) or polyline.
			foreach (ChartDataSeries s in data.SeriesList)
			{
				List<PointF> run = new List<PointF>();
				for (int i = 0; i <= s.X.Count && i <= s.Y.Count; i++)
				{
					if (i < s.X.Count && i < s.Y.Count && s.Y[i] != data.Hole)
					{
						run.Add(new PointF(px(s.X[i]), py(s.Y[i])));
						continue;
					}
					if (run.Count > 1)
					{
						if (ChartGroups.Group0.ChartType == Chart2DTypeEnum.Area)
						{
							run.Add(new PointF(run[run.Count - 1].X, plot.Bottom));
							run.Add(new PointF(run[0].X, plot.Bottom));
							using (SolidBrush b = new SolidBrush(s.LineStyle.Color))
								g.FillPolygon(b, run.ToArray());
						}
						else
							using (Pen p = new Pen(s.LineStyle.Color))
								g.DrawLines(p, run.ToArray());
					}
					run.Clear();
				}
			}
			g.Restore(clip);

			// Axes, ticks and annotations.
			using (Pen axPen = new Pen(Color.Black, ax.Thickness), ayPen = new Pen(Color.Black, ay.Thickness))
			{
				g.DrawLine(axPen, plot.X, plot.Bottom, plot.Right, plot.Bottom);
				g.DrawLine(ayPen, plot.X, plot.Y, plot.X, plot.Bottom);
			}
			for (double v = yMin; v <= yMax; v += yUnit)
			{
				string t = v.ToString("G6");
				g.DrawLine(Pens.Black, plot.X - 5, py(v), plot.X, py(v));
				g.DrawString(t, font, Brushes.Black, plot.X - 6 - g.MeasureString(t, font).Width, py(v) - lh / 2);
				if (ay.AutoMinor && v + yUnit / 2 < yMax)
					g.DrawLine(Pens.Black, plot.X - 3, py(v + yUnit / 2), plot.X, py(v + yUnit / 2));
			}
			foreach (double v in XMarks(ax, xMin, xMax, xUnit))
			{
				string t = v.ToString("G6");
				if (ax.AnnoMethod == AnnotationMethodEnum.ValueLabels)
					t = ax.ValueLabels.Find(l => l.NumericValue == v).Text;
				g.DrawLine(Pens.Black, px(v), plot.Bottom, px(v), plot.Bottom + 5);
				g.DrawString(t, font, Brushes.Black, px(v) - g.MeasureString(t, font).Width / 2, plot.Bottom + 6);
			}
		}

		/// <summary>
		/// The X positions annotated: the value labels in range, or every major unit.
		/// </summary>
		private static List<double> XMarks(Axis ax, double min, double max, double unit)
		{
			List<double> marks = new List<double>();
			if (ax.AnnoMethod == AnnotationMethodEnum.ValueLabels)
			{
				foreach (ValueLabel l in ax.ValueLabels)
					if (l.NumericValue >= min && l.NumericValue <= max)
						marks.Add(l.NumericValue);
			}
			else
				for (double v = Math.Ceiling(min / unit) * unit; v <= max; v += unit)
					marks.Add(v);
			return marks;
		}

		/// <summary>
		/// 1, 2 or 5 times a power of ten, giving five to ten units over the span.
		/// </summary>
		private static double MajorUnit(double span)
		{
			double unit = Math.Pow(10, Math.Floor(Math.Log10(span)));
			if (span / unit < 2)
				return unit / 5;
			if (span / unit < 5)
				return unit / 2;
			return unit;
		}
	}
}
