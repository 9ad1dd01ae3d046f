using System;
using System.Drawing;
using System.Windows.Forms;

namespace LanleNo.CostOfOwnership
{
    /// <summary>
    /// A section of the COO Summary page drawn as a table like the COO report's: gray header
    /// rows and white value rows. The first cell of a row goes in the title column, the last two
    /// in the Per Vehicle and Annual Cost columns, the others from the left. The rows are fixed
    /// when the section is made, so its Height is known before its data is set.
    /// </summary>
    public class COOSummaryTable : UserControl
    {
        private const int TitleWidth = 128;
        private const int HeaderHeight = 36;
        private const int RowHeight = 24;

        /// <summary>Annual cost of the section for the fleet: internal combustion, fast charge.</summary>
        public decimal icTotal;
        public decimal fcTotal;

        protected int numVehicles = 0;

        private int columns;
        private bool[] isHeader;
        private string[][] cells;
        private Font font = new Font("Tahoma", 8.25F);
        private Font boldFont = new Font("Tahoma", 8.25F, FontStyle.Bold);
        private StringFormat centred = new StringFormat();

        public COOSummaryTable()
        {
            centred.Alignment = StringAlignment.Center;
            centred.LineAlignment = StringAlignment.Center;
            this.BackColor = Color.White;
            this.DoubleBuffered = true;
            this.Size = new Size(880, 0);
        }

        public int SetNumVehicles
        {
            set { numVehicles = value; }
        }

        /// <summary>
        /// A section hidden from the page (its tab inactive) adds nothing to the page's totals.
        /// </summary>
        protected override void SetVisibleCore(bool value)
        {
            if (!value) icTotal = fcTotal = 0;
            base.SetVisibleCore(value);
        }

        /// <summary>Lays out the table: the number of value columns and, for each row, whether it is a header.</summary>
        protected void Rows(int valueColumns, params bool[] headers)
        {
            columns = valueColumns;
            isHeader = headers;
            cells = new string[headers.Length][];
            int height = 1;
            foreach (bool header in headers) height += header ? HeaderHeight : RowHeight;
            this.Height = height;
        }

        protected void Row(int index, params string[] rowCells)
        {
            cells[index] = rowCells;
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (cells == null) return;
            Graphics g = e.Graphics;
            int colWidth = (this.Width - 1 - TitleWidth) / columns;
            int y = 0;
            for (int r = 0; r < cells.Length; r++)
            {
                int height = isHeader[r] ? HeaderHeight : RowHeight;
                g.FillRectangle(isHeader[r] ? Brushes.LightGray : Brushes.White, 0, y, TitleWidth + colWidth * columns, height);
                g.DrawRectangle(Pens.Black, 0, y, TitleWidth, height);
                for (int c = 0; c < columns; c++)
                    g.DrawRectangle(Pens.Black, TitleWidth + c * colWidth, y, colWidth, height);
                string[] row = cells[r];
                for (int i = 0; row != null && i < row.Length; i++)
                {
                    int column = (i < row.Length - 2) ? i - 1 : columns - (row.Length - i);
                    Rectangle cell = (i == 0) ? new Rectangle(0, y, TitleWidth, height)
                        : new Rectangle(TitleWidth + column * colWidth, y, colWidth, height);
                    g.DrawString(row[i], (i == 0) ? boldFont : font, Brushes.Black, cell, centred);
                }
                y += height;
            }
        }
    }
}
