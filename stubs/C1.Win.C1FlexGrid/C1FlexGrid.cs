// Stand-in for ComponentOne C1.Win.C1FlexGrid (C1FlexGrid), a commercial library that cannot be had:
// a grid on a DataGridView with the members the program calls. Row 0 is the fixed header row (the
// DataGridView's column headers); grid row r is DataGridView row r - 1.
// ColumnInfo (this stand-in's own format): columns separated by ';', each "Caption:Width[:Type]";
// Type is a System type name (Boolean gives a check box column, Int32 parses edits to int).
// StyleInfo (this stand-in's own format): "Normal{BackColor:Gray;ForeColor:White;}Fixed{...}";
// Normal styles the cells, Fixed the header row. A column's ComboList ("a|b|c") is offered as the
// suggestion list of its cell editor, which still takes free text.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace C1.Win.C1FlexGrid.Util.BaseControls
{
	public enum BorderStyleEnum { None, FixedSingle, Fixed3D }
}

namespace C1.Win.C1FlexGrid
{
	public enum ShowSortPositionEnum { None, Auto }

	public delegate void RowColEventHandler(object sender, RowColEventArgs e);
	public delegate void ValidateEditEventHandler(object sender, ValidateEditEventArgs e);

	public class RowColEventArgs : EventArgs
	{
		public int Row, Col;
		public RowColEventArgs(int row, int col) { Row = row; Col = col; }
	}

	public class ValidateEditEventArgs : RowColEventArgs
	{
		public bool Cancel;
		public ValidateEditEventArgs(int row, int col) : base(row, col) { }
	}

	public class Row
	{
		public object UserData;
	}

	public class Column
	{
		public string ComboList = "";
	}

	public class RowCollection
	{
		readonly C1FlexGrid grid;
		readonly List<Row> rows = new List<Row>();
		int defaultSize = 20;

		internal RowCollection(C1FlexGrid grid) { this.grid = grid; Count = 1; }

		/// <summary>The rows including the header row.</summary>
		public int Count
		{
			get { return rows.Count; }
			set
			{
				while (rows.Count < value) rows.Add(new Row());
				if (rows.Count > value) rows.RemoveRange(value, rows.Count - value);
				if (grid.ColumnCount > 0) grid.RowCount = Math.Max(0, value - 1);
			}
		}

		public int DefaultSize
		{
			get { return defaultSize; }
			set { defaultSize = value; grid.RowTemplate.Height = Math.Max(value, MinSize); }
		}

		public int MinSize
		{
			get { return grid.RowTemplate.MinimumHeight; }
			set { grid.RowTemplate.MinimumHeight = value; grid.RowTemplate.Height = Math.Max(defaultSize, value); }
		}

		public Row this[int index] { get { return rows[index]; } }
	}

	public class C1FlexGrid : DataGridView
	{
		readonly List<Column> cols = new List<Column>();

		public new readonly RowCollection Rows;
		public IList<Column> Cols { get { return cols; } }
		public ShowSortPositionEnum ShowSortPosition;

		public event RowColEventHandler AfterEdit;
		public event RowColEventHandler LeaveEdit;
		public event RowColEventHandler CellChanged;
		public event ValidateEditEventHandler ValidateEdit;

		public C1FlexGrid()
		{
			Rows = new RowCollection(this);
			RowHeadersVisible = false;
			AllowUserToAddRows = false;
			AllowUserToDeleteRows = false;
			EnableHeadersVisualStyles = false;
		}

		public new object this[int row, int col]
		{
			get { return row == 0 ? Columns[col].HeaderText : base.Rows[row - 1].Cells[col].Value; }
			set
			{
				if (row == 0) Columns[col].HeaderText = Convert.ToString(value);
				else base.Rows[row - 1].Cells[col].Value = value;
			}
		}

		/// <summary>The editor of the cell being edited, or null.</summary>
		public Control Editor { get { return EditingControl; } }

		public bool ExtendLastCol
		{
			set { if (ColumnCount > 0) Columns[ColumnCount - 1].AutoSizeMode = value ? DataGridViewAutoSizeColumnMode.Fill : DataGridViewAutoSizeColumnMode.NotSet; }
		}

		public new Util.BaseControls.BorderStyleEnum BorderStyle
		{
			set { base.BorderStyle = value == Util.BaseControls.BorderStyleEnum.None ? System.Windows.Forms.BorderStyle.None : value == Util.BaseControls.BorderStyleEnum.FixedSingle ? System.Windows.Forms.BorderStyle.FixedSingle : System.Windows.Forms.BorderStyle.Fixed3D; }
		}

		public string ColumnInfo
		{
			set
			{
				Columns.Clear();
				cols.Clear();
				foreach (string info in value.Split(new char[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
				{
					string[] part = info.Split(':');
					Type type = part.Length > 2 ? Type.GetType("System." + part[2].Trim()) : null;
					DataGridViewColumn column = type == typeof(bool) ? (DataGridViewColumn)new DataGridViewCheckBoxColumn() : new DataGridViewTextBoxColumn();
					column.HeaderText = part[0].Trim();
					if (part.Length > 1) column.Width = Convert.ToInt32(part[1]);
					column.ValueType = type ?? typeof(string);
					column.SortMode = DataGridViewColumnSortMode.NotSortable;
					Columns.Add(column);
					cols.Add(new Column());
				}
				Rows.Count = Rows.Count;
			}
		}

		public string StyleInfo
		{
			set
			{
				foreach (Match m in Regex.Matches(value, @"(\w+)\{([^}]*)\}"))
				{
					DataGridViewCellStyle style = m.Groups[1].Value == "Fixed" ? ColumnHeadersDefaultCellStyle : DefaultCellStyle;
					foreach (Match p in Regex.Matches(m.Groups[2].Value, @"(\w+):([^;]+);"))
					{
						Color color = ColorTranslator.FromHtml(p.Groups[2].Value.Trim());
						if (p.Groups[1].Value == "BackColor") style.BackColor = color;
						else if (p.Groups[1].Value == "ForeColor") style.ForeColor = color;
					}
				}
			}
		}

		protected override void OnEditingControlShowing(DataGridViewEditingControlShowingEventArgs e)
		{
			TextBox box = e.Control as TextBox;
			if (box != null)
			{
				string list = cols[CurrentCell.ColumnIndex].ComboList;
				AutoCompleteStringCollection source = new AutoCompleteStringCollection();
				source.AddRange(list.Split(new char[] { '|' }, StringSplitOptions.RemoveEmptyEntries));
				box.AutoCompleteCustomSource = source;
				box.AutoCompleteSource = AutoCompleteSource.CustomSource;
				box.AutoCompleteMode = list == "" ? AutoCompleteMode.None : AutoCompleteMode.SuggestAppend;
			}
			base.OnEditingControlShowing(e);
		}

		protected override void OnCurrentCellDirtyStateChanged(EventArgs e)
		{
			// A check box takes its new state at once, as a grid cell does.
			if (IsCurrentCellDirty && CurrentCell is DataGridViewCheckBoxCell) CommitEdit(DataGridViewDataErrorContexts.Commit);
			base.OnCurrentCellDirtyStateChanged(e);
		}

		protected override void OnCellValidating(DataGridViewCellValidatingEventArgs e)
		{
			if (IsCurrentCellInEditMode && ValidateEdit != null)
			{
				ValidateEditEventArgs args = new ValidateEditEventArgs(e.RowIndex + 1, e.ColumnIndex);
				ValidateEdit(this, args);
				e.Cancel = args.Cancel;
			}
			base.OnCellValidating(e);
		}

		protected override void OnCellValidated(DataGridViewCellEventArgs e)
		{
			// Mono drops the focused editor before CellEndEdit, which sends the focus out of the grid
			// and raises Enter on its container; the grid takes the focus first, as on Windows.
			if (EditingControl != null && EditingControl.ContainsFocus) Focus();
			base.OnCellValidated(e);
		}

		protected override void OnCellEndEdit(DataGridViewCellEventArgs e)
		{
			base.OnCellEndEdit(e);
			if (AfterEdit != null) AfterEdit(this, new RowColEventArgs(e.RowIndex + 1, e.ColumnIndex));
			if (LeaveEdit != null) LeaveEdit(this, new RowColEventArgs(e.RowIndex + 1, e.ColumnIndex));
		}

		protected override void OnCellValueChanged(DataGridViewCellEventArgs e)
		{
			base.OnCellValueChanged(e);
			if (e.RowIndex >= 0 && CellChanged != null) CellChanged(this, new RowColEventArgs(e.RowIndex + 1, e.ColumnIndex));
		}

		protected override void OnDataError(bool displayErrorDialogIfNoHandler, DataGridViewDataErrorEventArgs e)
		{
			// Text that does not parse to the column's type is refused and the edit stays open.
			e.Cancel = true;
			e.ThrowException = false;
		}
	}
}
