/*
 * Draws feasibility charts, either battery charge or power draw over time, onto a drawing target
 * passed in as a dynamic object. SetupGraph runs FeasibilityModel.Calculate once per used battery
 * or per charger and stores each result as a GraphData series with a matching legend entry.
 * PaintGraph then draws the grid and axis labels, the min/max charge lines (charge graphs only),
 * each series, and finally the legend, so later items are painted over earlier ones. Every render
 * method shares the plot rectangle (originX, originY, graphWidth, graphHeight), which the
 * constructor computes from margins scaled once by the scale point. Until SetupGraph has run, only
 * the background grid and the "Battery Change" legend row are missing.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using C1.C1Pdf;
using System.Drawing;

namespace LanleNo
{
    public class GraphRenderPDF
    {
        /// <summary>
        /// One plotted series: the model result plus the pen width and brush used to draw it.
        /// </summary>
        public class GraphData
        {
            public FeasibilityModel.DataSetObject DataSet;
            public float LineThickness;
            public Brush CurrentBrush;
            public GraphData(FeasibilityModel.DataSetObject dataSet, float lineThickness, Brush brush)
            {
                DataSet = dataSet;
                LineThickness = lineThickness;
                CurrentBrush = brush;
            }
        }

        /// <summary>
        /// A legend row; the queue keeps rows in the order SetupGraph added them.
        /// </summary>
        private class LegendEntry
        {
            public string EntryText;
            public Brush EntryColor;
            public LegendEntry(string entryText, Brush entryColor)
            {
                EntryText = entryText;
                EntryColor = entryColor;
            }
        }

        private bool graphVisible;
        private float originX;
        private float originY;
        private float graphWidth;
        private float graphHeight;
        private int graphLengthDays;
        private Brush textBrush;
        public Brush TextBrush
        {
            get { return textBrush; }
            set { textBrush = value; }
        }
        /// <summary>
        /// Series drawn by PaintGraph; null means the background is drawn with no curves.
        /// </summary>
        private ArrayList GraphSet;
        private Queue legendEntries;

        /// <summary>
        /// Clock hour (0 to under 24) shown at the first x tick of a one-day graph.
        /// </summary>
        private double GraphStartTime;

        private float HORIZONTAL_MARGIN = 5;
        private float VERTICAL_MARGIN = 65;
        private float RIGHT_VERTICAL_MARGIN = 75;
        private float BOTTOM_HORIZONTAL_MARGIN = 40;
        private int TICK_HEIGHT = 10;
        private int TICK_LABEL_OFFSET = 10;
        private float LEGENDBOX_WIDTH = 130;
        private float LEGEND_MARGIN_HORIZONTAL = 10;
        private float LEGEND_MARGIN_VERTICAL = 10;
        private float LEGEND_TOP_MARGIN = 7;
        private float LEGEND_BOTTOM_MARGIN = 2;
        private float LEGEND_LEFT_MARGIN = 5;
        private float LEGEND_TICK_WIDTH = 8;

        private LanleNo.User_Classes.VehicleData.GRAPHTYPE graphType;
        private int MaxPower;

        /// <summary>
        /// tp scales every margin and tick size, so all later layout uses the scaled values; the
        /// plot area is then inset by the margins from the given rectangle.
        /// </summary>
        public GraphRenderPDF(float originx, float originy, float width, float height, PointF tp)
        {
            HORIZONTAL_MARGIN = AdjustConstant(HORIZONTAL_MARGIN, tp.X);
            VERTICAL_MARGIN = AdjustConstant(VERTICAL_MARGIN, tp.Y);
            RIGHT_VERTICAL_MARGIN = AdjustConstant(RIGHT_VERTICAL_MARGIN, tp.Y);
            BOTTOM_HORIZONTAL_MARGIN = AdjustConstant(BOTTOM_HORIZONTAL_MARGIN, tp.X);

            TICK_HEIGHT = (int)AdjustConstant(TICK_HEIGHT, tp.Y);
            TICK_LABEL_OFFSET = (int)AdjustConstant(TICK_LABEL_OFFSET, tp.X);

            LEGENDBOX_WIDTH = AdjustConstant(LEGENDBOX_WIDTH, tp.X);
            LEGEND_MARGIN_HORIZONTAL = AdjustConstant(LEGEND_MARGIN_HORIZONTAL, tp.X);
            LEGEND_MARGIN_VERTICAL = AdjustConstant(LEGEND_MARGIN_VERTICAL, tp.Y);
            LEGEND_TOP_MARGIN = AdjustConstant(LEGEND_TOP_MARGIN, tp.Y);
            LEGEND_BOTTOM_MARGIN = AdjustConstant(LEGEND_BOTTOM_MARGIN, tp.Y);
            LEGEND_LEFT_MARGIN = AdjustConstant(LEGEND_LEFT_MARGIN, tp.X);
            LEGEND_TICK_WIDTH = AdjustConstant(LEGEND_TICK_WIDTH, tp.X);

            // The left inset leaves room for the y labels, which are drawn 32 units left of
            // originX.
            this.originX = originx + VERTICAL_MARGIN;
            this.originY = originy + HORIZONTAL_MARGIN;
            this.graphWidth = width - RIGHT_VERTICAL_MARGIN;
            this.graphHeight = height - BOTTOM_HORIZONTAL_MARGIN;
            this.graphVisible = true;
            this.graphLengthDays = 1;

            textBrush = Brushes.Black;
            legendEntries = new Queue();

            // Defaults until SetupGraph copies the vehicle's own limits.
            MinCharge = 0.2f;
            MaxCharge = 0.9f;
        }

        /// <summary>
        /// Rounds up so a scaled size is never fractional, e.g. 65 scaled by 1.5 gives 97.5, which
        /// becomes 98.
        /// </summary>
        private float AdjustConstant(float orig, float trans)
        {
            return (float)Math.Ceiling(orig * trans);
        }

        /// <summary>
        /// Resizes the plot area but keeps the origin; a non-positive width or height turns off all
        /// painting.
        /// </summary>
        public void SetDimensions(int width, int height)
        {
            this.graphWidth = width - RIGHT_VERTICAL_MARGIN;
            this.graphHeight = height - BOTTOM_HORIZONTAL_MARGIN;
            if (width <= 0 || height <= 0)
                this.graphVisible = false;
            else
                this.graphVisible = true;
        }

        /// <summary>
        /// Builds the series and legend for one vehicle and stores them, along with the y-axis
        /// scale, charge limits, day count and start hour used by the next PaintGraph.
        /// </summary>
        public void SetupGraph(User_Classes.VehicleData VData, User_Classes.grphShiftSchedule shiftSchedule, User_Classes.VehicleData.GRAPHTYPE GraphType)
        {
            ArrayList GraphSet = new ArrayList();
            PritatorChargers.ChargerDefinition charger = null;
            MainForm main = MainForm.getMainForm();
            // Without the main form there is no shift or feasibility data, so the previous graph
            // state stays untouched.
            if(main == null)
                return;
            
            XMLData.XMLFEASIBILITY.FinishData finData = null;
            // The finish data comes from the vehicle's custom shift when that is enabled,
            // otherwise from the contact's shared shift data.
            if(VData.UseCustomShift)
                finData = VData.customShift.Finish;
            else
                finData = main.contact.feasibility.shiftData.finish;
            
            this.graphType = GraphType;

            this.MaxPower = VData.MaxPower;
            // Cleared here so repeated setups do not pile up legend rows.
            legendEntries.Clear();
            float lineThickness = 3.0f;

            // With several batteries every series uses the same charger, either the standard one
            // or the first listed charger, and one curve is drawn per used battery.
            if (VData.ActiveBatteries > 1)
            {
                if (VData.StandardCharge)
                {
                    charger = MainForm.StandardCharger;
                    lineThickness = 2.0f;
                }
                else
                {
                    if (VData.Chargers.Count > 0)
                    {
                        charger = MainForm.Chargers.Find(VData.Chargers[0]);
                    }
                    else
                    {
                        // No charger to model: series are dropped and the method returns early,
                        // after graph type and MaxPower are already set.
                        this.ClearGraph();
                        return;
                    }
                }
                for (int b = 0; b < VData.BatteryCount; b++)
                {
                    // Setting SelectedBattery changes which battery UseBattery, BatteryColour,
                    // Volts and Ahr refer to; after the loop it is left on the last battery.
                    VData.SelectedBattery = b;
                    if (VData.UseBattery)
                    {
                        FeasibilityModel.DataSetObject result = FeasibilityModel.Calculate(VData, shiftSchedule, charger, finData, main.contact.feasibility);
                        GraphSet.Add(new GraphData(result, lineThickness, VData.BatteryColour));
                        legendEntries.Enqueue(new LegendEntry(string.Format("Batt.{0} {1}V {2}Ahr",b + 1, VData.Volts,VData.Ahr),VData.BatteryColour));
                    }
                }
            }
            else
            {
                // With one battery each charger is a separate curve: the standard charger first at
                // width 2, then each named charger at width 3.
                if (VData.StandardCharge)
                {
                    FeasibilityModel.DataSetObject result = FeasibilityModel.Calculate(VData, shiftSchedule, MainForm.StandardCharger, finData, main.contact.feasibility);
                    GraphSet.Add(new GraphData(result, 2.0f, MainForm.StandardCharger.graphBrush));
                    legendEntries.Enqueue(new LegendEntry("Standard", MainForm.StandardCharger.graphBrush));
                }
                foreach (string name in VData.Chargers)
                {
                    FeasibilityModel.DataSetObject result = FeasibilityModel.Calculate(VData, shiftSchedule, MainForm.Chargers.Find(name), finData, main.contact.feasibility);
                    GraphSet.Add(new GraphData(result, 3.0f, MainForm.Chargers.Find(name).graphBrush));
                    legendEntries.Enqueue(new LegendEntry(MainForm.Chargers.Find(name).Name, MainForm.Chargers.Find(name).graphBrush));
                }
            }
            // This row is a legend entry only and has no series of its own.
            if (VData.customShift.UsePowerDrawPerShift)
                legendEntries.Enqueue(new LegendEntry("Power draw per shift", Brushes.White));
            // Only the local list is assigned to the field, so the series list is replaced as a
            // whole.
            this.GraphSet = GraphSet;

            this.MinCharge = VData.MinCharge;
            this.MaxCharge = VData.MaxCharge;
            this.graphLengthDays = VData.GraphLengthDays;

            // Start/60 turns the first shift start into hours, and the axis begins 19 hours
            // earlier, wrapped into 0 to 24. For example, 480 gives 8 - 19 = -11, which becomes
            // 13, so labels start at 13:00.
            GraphStartTime = (double)shiftSchedule.ShiftOne[0].Start / 60 - 19;
            if (GraphStartTime < 0)
                GraphStartTime += 24;
        }

        public void ClearGraph()
        {
            GraphSet = null;
        }

        /// <summary>
        /// Calls on g are bound at run time, so any target with matching FillRectangle, DrawLine,
        /// DrawString, MeasureString, DrawEllipse and DrawRectangle methods can be passed. The
        /// drawing order sets the layering.
        /// </summary>
        public void PaintGraph(dynamic g)
        {
            if (!graphVisible) return;
            // Draw background
            RenderGraphBackground(g);
            if (graphType == User_Classes.VehicleData.GRAPHTYPE.Charge)
            {
                // Render minimum and maximum charge lines
                RenderLine(g, MinCharge, Brushes.IndianRed);
                RenderLine(g, MaxCharge, Brushes.IndianRed);
            }
           
            if (this.GraphSet != null)
            {
                foreach (GraphData graphData in this.GraphSet)
                {
                    RenderGraph(g, graphData);
                }
            }
            if (legendEntries.Count > 0)
                RenderLegend(g);
        }

        /// <summary>
        /// Places text by its top-left corner, in a rectangle sized to the measured text.
        /// Coordinates are rounded to whole units by Convert.ToInt32 before use.
        /// </summary>
        private void DrawPDFString(dynamic g, string text, Font font, Brush brush, PointF pt)
        {
            RectangleF rect = new Rectangle(Convert.ToInt32(pt.X), Convert.ToInt32(pt.Y), 0, 0);
            rect.Width = g.MeasureString(text, font).Width;
            rect.Height = g.MeasureString(text, font).Height;
            g.DrawString(text,font,brush,rect);

        }
        private void DrawPDFString(dynamic g, string text, Font font, Brush brush, float x, float y)
        {
            RectangleF rect = new Rectangle(Convert.ToInt32(x), Convert.ToInt32(y), 0, 0);
            rect.Width = g.MeasureString(text, font).Width;
            rect.Height = g.MeasureString(text, font).Height;
            g.DrawString(text, font, brush, rect);
        }

        /// <summary>
        /// Draws a white box in the bottom-right corner of the plot. It holds one row per queued
        /// entry and always ends with an extra "Battery Change" row.
        /// </summary>
        private void RenderLegend(dynamic g)
        {
            int fontSize = 6;
            // Line spacing is the font's point size in pixels at 96 DPI: 6 * 96 / 72 = 8.
            float LINE_SPACING = ((float)fontSize*96/72);

            // The + 1 counts the fixed "Battery Change" row; with 3 entries and spacing 8 the box
            // is 32 units plus the top and bottom margins.
            float legendBoxHeight = LINE_SPACING * (legendEntries.Count + 1) + LEGEND_TOP_MARGIN + LEGEND_BOTTOM_MARGIN;
            float legendBoxOriginX = originX + graphWidth - (LEGENDBOX_WIDTH + LEGEND_MARGIN_HORIZONTAL);
            float legendBoxOriginY = this.originY + this.graphHeight - (legendBoxHeight + LEGEND_MARGIN_VERTICAL);
            g.FillRectangle(Brushes.White, legendBoxOriginX, legendBoxOriginY, LEGENDBOX_WIDTH, legendBoxHeight);
            g.DrawRectangle(Pens.Black, legendBoxOriginX, legendBoxOriginY, LEGENDBOX_WIDTH, legendBoxHeight);

            using (Font entryFont = new Font("Tahoma", fontSize))
            {
                int index = 0;
                foreach (LegendEntry entry in legendEntries)
                {
                    Pen entryPen = new Pen(entry.EntryColor, 1.0f);
                    float entryPosY = LINE_SPACING * index++ + legendBoxOriginY + LEGEND_TOP_MARGIN;
                    float textYOffset = (LINE_SPACING / 2);
                    // Text is raised by half a line so it sits centred on the colour tick drawn at
                    // entryPosY.
                    float textPosY = entryPosY - textYOffset;
                    g.DrawLine(entryPen, legendBoxOriginX + LEGEND_LEFT_MARGIN, entryPosY, legendBoxOriginX + LEGEND_LEFT_MARGIN + LEGEND_TICK_WIDTH, entryPosY);
                    DrawPDFString(g, entry.EntryText, entryFont, Brushes.Black, legendBoxOriginX + LEGEND_TICK_WIDTH + LEGEND_LEFT_MARGIN + 2, textPosY);
                }
                Pen legendPen =new Pen(Brushes.Red, 4.0f);
                // index now equals the entry count, so this row lands just below the last entry.
                float batteryEntryPosY = LINE_SPACING * index + legendBoxOriginY + LEGEND_TOP_MARGIN;
                float batteryTextYOffset = (LINE_SPACING / 2) - 1;
                float batteryTextPosY = batteryEntryPosY - batteryTextYOffset;
                g.DrawEllipse(legendPen, legendBoxOriginX + LEGEND_LEFT_MARGIN + 1, batteryEntryPosY, 3, 3);
                DrawPDFString(g, "Battery Change", entryFont, Brushes.Black, legendBoxOriginX + LEGEND_TICK_WIDTH + LEGEND_LEFT_MARGIN + 2, batteryTextPosY);
            }
        }

        /// <summary>
        /// Fills the plot area, draws ten labelled horizontal grid lines from the top down and
        /// x-axis ticks along the bottom, then outlines the area.
        /// </summary>
        private void RenderGraphBackground(dynamic g)
        {
            RectangleF rect = new RectangleF(originX, originY, graphWidth, graphHeight);
            g.FillRectangle(Brushes.LightGray, originX, originY, graphWidth, graphHeight);

            int fontSize = 8;
            using (Font font = new Font("Tahoma", fontSize))
            {
                for (int i = 0; i < 10; i++)
                {
                    // Label, Line
                    if (graphType == User_Classes.VehicleData.GRAPHTYPE.Charge)
                    {
                        // Row i is labelled (10 - i) * 10%, so the top line is 100% and the last
                        // is 10%; the bottom edge gets no grid label.
                        int percentage = (10 - i) * 10;
                        string percentageText = percentage.ToString() + "%";
                        float yPos = ((graphHeight / (10.0f)) * i) + originY;
                        // Shifts the label up by half the font height in pixels (8pt is about
                        // 10.7, so about 5.3) to centre it on its grid line.
                        float ypos2 = yPos - fontSize * 96f / 72f / 2f;
                        g.DrawLine(Pens.Black, originX, yPos, originX + graphWidth - 1, yPos);
                        DrawPDFString(g, percentageText, font, textBrush, originX - 32, ypos2);
                    }
                    else
                    {
                        // MaxPower / 10 is integer division. For example, MaxPower 95 gives a step
                        // of 9, so labels run 90, 81, ... 9, and the top label can fall below
                        // MaxPower.
                        int kw = (10-i) * (MaxPower / 10);
                        string kWText = kw.ToString();
                        float yPos = ((graphHeight / (10.0f)) * i) + originY;
                        float ypos2 = yPos - fontSize * 96f / 72f / 2f;
                        g.DrawLine(Pens.Black, originX, yPos, originX + graphWidth - 1, yPos);
                        DrawPDFString(g, kWText, font, textBrush, originX - 32, ypos2);
                    }
                }
            }

            using (Font lFont = new Font("Tahoma", 14, FontStyle.Bold))
            {
                float verticalx = 1.5f;
                if (graphType == User_Classes.VehicleData.GRAPHTYPE.Power)
                    verticalx = 1.1f;

                PointF verticalPt = new PointF(originX - VERTICAL_MARGIN, graphHeight / verticalx + originY);
                System.Drawing.Drawing2D.Matrix mxRotate = new System.Drawing.Drawing2D.Matrix();
                mxRotate.RotateAt(-90, verticalPt);
            }
            int xNumTicks = (graphLengthDays == 1) ? 12 : graphLengthDays; // Bi-hourly ticks for charge graphs

            int XfontSize = 6;
            using (Font font = new Font("Tahoma", XfontSize))
            {
                for (int i = 0; i < xNumTicks; i++)
                {
                    // Label, Line
                    string tickText = GenerateXAxisLabel(i, graphLengthDays);
                    // Ticks are evenly spaced across the width, starting at the left edge; none is
                    // drawn at the right edge.
                    float xPos = graphWidth / (xNumTicks) * i + originX;
                    // Pure integer arithmetic: 6 * 96 / 72 / 2 = 4, so each label starts 4 units
                    // left of its tick.
                    float xPos2 = xPos - XfontSize*96/72/2;
                    g.DrawLine(Pens.Black, xPos, originY + graphHeight - TICK_HEIGHT / 2, xPos, originY + graphHeight + TICK_HEIGHT / 2);
                    DrawPDFString(g, tickText, font, textBrush, xPos2, originY+graphHeight+TICK_LABEL_OFFSET);
                }
            }
            g.DrawRectangle(Pens.Black, originX, originY, graphWidth, graphHeight); // Outline
        }

        /// <summary>
        /// A one-day graph labels ticks as clock times two hours apart from GraphStartTime; longer
        /// graphs label them "day 1", "day 2" and so on.
        /// </summary>
        private string GenerateXAxisLabel(int xAxisTick, int graphLengthDays)
        {
            string result;
            if (graphLengthDays == 1)
            {
                // Example with a start of 13.5: tick 5 gives 23.5, shown as "23:30"; tick 6 gives
                // 25.5, wrapped to "01:30".
                double doubTime = (double)xAxisTick * 2 + GraphStartTime;
                int hour = (int)Math.Floor(doubTime);
                int minutes = (int)Math.Round((doubTime - hour) * 60, 0);
                hour = hour % 24;
                result = hour.ToString("D2") + ":" + minutes.ToString("D2");
            }
            else
            {
                int day = xAxisTick + 1;
                result = "day " + day.ToString();
            }

            return result;
        }


        /// <summary>
        /// Joins consecutive samples with straight segments. Each sample's x is its index over
        /// SetSize across the width, and its y is the value in 0..1 flipped so 1 is at the top.
        /// </summary>
        private void RenderGraph(dynamic g, GraphData graphData)
        {
            Pen pen = new Pen(graphData.CurrentBrush, graphData.LineThickness);
            PointF pt = new PointF(originX, originY);
            double value = 0.0;

            int yPos;
            int xPos;
            int lastX = 0;
            int lastY = 0;
            for (int index = 0; index < graphData.DataSet.SetSize; index++)
            {
                double xPlot = (double)index;

                // Get value to plot
                if (graphType == User_Classes.VehicleData.GRAPHTYPE.Charge)
                {
                    value = graphData.DataSet.DataSet[index];

                    // Render a marker to signify battery death
                    if (value == -1.0)
                    {
                        float dataX =
                            (float)((xPlot / graphData.DataSet.SetSize) * graphWidth + pt.X);

                        RenderTestFailureTerminationPoint(g, dataX);
                        return;
                    }
                }
                else
                {
                    value = graphData.DataSet.DataSetPower[index];
                }

                // Values are clamped to 0..1 so a curve never leaves the plot vertically.
                if (value < 0.0) value = 0.0;
                if (value > 1.0) value = 1.0;
                // Restrict to 1.0
                // Flip upside-down for graphPanel y-coordinate scaling
                value = Math.Abs(value - 1.0);

                // Scale
                yPos = (int)(value * graphHeight + pt.Y);
                xPos =
                        (int)((xPlot / graphData.DataSet.SetSize) * graphWidth + pt.X);

                PointF p1;
                PointF p2;

                // Special case for i = 0 (1st iteration) as no lastXY pair exists to plot point to
                if (xPlot == 0.0)
                {
                    p1 = new Point(xPos, yPos);
                    p2 = new Point(xPos, yPos);
                }
                else
                {
                    p1 = new Point(lastX, lastY);
                    p2 = new Point(xPos, yPos);
                }
                g.DrawLine(pen, p1, p2);
                lastX = xPos;
                lastY = yPos;

            }
        }

        private void RenderTestFailureTerminationPoint(dynamic g, float dataX)
        {
            Pen xPen = new Pen(Brushes.Red, 4.0f);
            // Uses the same height as the minimum-charge line, so the marker sits on that line.
            float ypos = (graphHeight - (int)(graphHeight * MinCharge)) + originY;
            g.DrawEllipse(xPen, dataX - 2.5f, ypos - 2.5f, 5, 5);
        }


        /// <summary>
        /// Draws a full-width horizontal line at a fraction of the plot height, measured up from
        /// the bottom.
        /// </summary>
        private void RenderLine(dynamic g, double percentageLine, Brush brush)
        {
            Pen minChargePen = new Pen(brush, 3.0f);
            PointF orig;
            PointF end;

            // GraphPanel reverses y-coordinate growth
            float linePosY = (graphHeight - (int)(graphHeight * percentageLine)) + originY;
            orig = new PointF(originX, linePosY);
            end = new PointF(originX + graphWidth, linePosY);
            g.DrawLine(minChargePen, orig, end);
        }

        /// <summary>
        /// Fractions of full charge in 0..1, used for the limit lines and the battery-out marker
        /// height.
        /// </summary>
        public double MinCharge, MaxCharge;
    }
}
