// Stand-in for ComponentOne C1.Win.C1Input (C1NumericEdit), a commercial library that cannot be had:
// a numeric TextBox with the members the program calls. The value is parsed from the text as it is
// typed and shown in the FormatType format when the field is left; text that is no number (or none)
// leaves the value as it was, raising ValidationError (Value = DBNull) when the field is left. Up/Down keys and the mouse wheel
// step by Increment (UpDown buttons); F4 or Alt+Down opens a small numeric drop-down (DropDown buttons).
using System;
using System.ComponentModel;
using System.Globalization;
using System.Windows.Forms;

namespace C1.Win.C1Input
{
	public enum FormatTypeEnum { CustomFormat, Currency, CurrencyFixed, Integer, FixedPoint, NumericFree, Percent }

	[Flags]
	public enum DropDownControlButtonFlags { None = 0, DropDown = 1, UpDown = 2, DropDownButton = DropDown }

	/// <summary>Keys with a numeric meaning: Minus changes the sign instead of being typed.</summary>
	[Flags]
	public enum NumericInputKeyFlags { None = 0, Minus = 1 }

	public delegate void DropDownClosedEventHandler(object sender, EventArgs e);
	public delegate void ValidationErrorEventHandler(object sender, ValidationErrorEventArgs e);

	public class ValidationErrorEventArgs : EventArgs
	{
		public object Value;
		public ValidationErrorEventArgs(object value) { Value = value; }
	}

	public class ErrorInfo
	{
		public bool BeepOnError;
	}

	public class C1NumericEdit : TextBox, ISupportInitialize
	{
		object value = 0m;
		Type dataType = typeof(decimal);
		FormatTypeEnum formatType = FormatTypeEnum.NumericFree;
		string customFormat = "";
		string nullText = "";
		bool formatting, edited;
		ToolStripDropDown dropDown;

		public decimal Increment = 1;
		public NumericInputKeyFlags NumericInputKeys = NumericInputKeyFlags.Minus;
		public DropDownControlButtonFlags VisibleButtons = DropDownControlButtonFlags.UpDown;
		public bool ShowFocusRectangle;
		public readonly ErrorInfo ErrorInfo = new ErrorInfo();

		public event EventHandler ValueChanged;
		public event EventHandler DropDownOpened;
		public event DropDownClosedEventHandler DropDownClosed;
		public event ValidationErrorEventHandler ValidationError;

		public C1NumericEdit() { ShowText(); }

		public void BeginInit() { }
		public void EndInit() { ShowText(); }

		/// <summary>The value in DataType, or DBNull when the field is empty.</summary>
		public object Value
		{
			get { return value; }
			set { SetValue(value); ShowText(); }
		}

		public Type DataType
		{
			get { return dataType; }
			set { dataType = value; SetValue(this.value); }
		}

		public FormatTypeEnum FormatType
		{
			get { return formatType; }
			set { formatType = value; ShowText(); }
		}

		public string CustomFormat
		{
			get { return customFormat; }
			set { customFormat = value; ShowText(); }
		}

		public string NullText
		{
			get { return nullText; }
			set { nullText = value; ShowText(); }
		}

		void SetValue(object v)
		{
			if (v != null && v != DBNull.Value) v = Convert.ChangeType(v, dataType, CultureInfo.CurrentCulture);
			else v = DBNull.Value;
			if (Equals(v, value)) return;
			value = v;
			if (ValueChanged != null) ValueChanged(this, EventArgs.Empty);
		}

		string Format(decimal d)
		{
			switch (formatType)
			{
				case FormatTypeEnum.CustomFormat: return d.ToString(customFormat);
				case FormatTypeEnum.Currency: return d.ToString("C");
				case FormatTypeEnum.CurrencyFixed: return d.ToString("C2");
				case FormatTypeEnum.Integer: return d.ToString("N0");
				case FormatTypeEnum.FixedPoint: return d.ToString("F2");
				case FormatTypeEnum.Percent: return d.ToString("P");
				default: return d.ToString();
			}
		}

		/// <summary>Reads the text as a number; a percent field is typed in percent.</summary>
		bool Parse(string text, out decimal d)
		{
			string t = text.Replace(CultureInfo.CurrentCulture.NumberFormat.PercentSymbol, "").Trim();
			if (!decimal.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, out d)) return false;
			if (formatType == FormatTypeEnum.Percent) d /= 100;
			return true;
		}

		void ShowText()
		{
			formatting = true;
			Text = value == DBNull.Value ? nullText : Format(Convert.ToDecimal(value));
			formatting = edited = false;
		}

		protected override void OnTextChanged(EventArgs e)
		{
			decimal d;
			if (!formatting)
			{
				edited = true;
				if (Parse(Text, out d)) SetValue(d);
			}
			base.OnTextChanged(e);
		}

		protected override void OnValidating(CancelEventArgs e)
		{
			decimal d;
			if (edited && !Parse(Text, out d))
			{
				if (ErrorInfo.BeepOnError) System.Media.SystemSounds.Beep.Play();
				if (ValidationError != null) ValidationError(this, new ValidationErrorEventArgs(DBNull.Value));
			}
			ShowText();
			base.OnValidating(e);
		}

		void Step(int sign)
		{
			if (ReadOnly || (VisibleButtons & DropDownControlButtonFlags.UpDown) == 0) return;
			Value = (value == DBNull.Value ? 0m : Convert.ToDecimal(value)) + sign * Increment;
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			Step(Math.Sign(e.Delta));
			base.OnMouseWheel(e);
		}

		protected override void OnKeyDown(KeyEventArgs e)
		{
			if (e.KeyCode == Keys.F4 || (e.Alt && e.KeyCode == Keys.Down)) OpenDropDown();
			else if (e.KeyCode == Keys.Up) Step(1);
			else if (e.KeyCode == Keys.Down) Step(-1);
			else { base.OnKeyDown(e); return; }
			e.Handled = true;
		}

		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			if (e.KeyChar == '-' && (NumericInputKeys & NumericInputKeyFlags.Minus) != 0 && value != DBNull.Value)
			{
				if (!ReadOnly) Value = -Convert.ToDecimal(value);
				e.Handled = true;
			}
			base.OnKeyPress(e);
		}

		/// <summary>The drop-down edits the value in a NumericUpDown; the value is taken when it closes.</summary>
		void OpenDropDown()
		{
			if (ReadOnly || (VisibleButtons & DropDownControlButtonFlags.DropDown) == 0) return;
			NumericUpDown edit = new NumericUpDown();
			edit.Minimum = decimal.MinValue;
			edit.Maximum = decimal.MaxValue;
			edit.DecimalPlaces = 2;
			edit.Increment = Increment;
			edit.Value = value == DBNull.Value ? 0m : Convert.ToDecimal(value);
			dropDown = new ToolStripDropDown();
			dropDown.Items.Add(new ToolStripControlHost(edit));
			dropDown.Closed += delegate
			{
				Value = edit.Value;
				if (DropDownClosed != null) DropDownClosed(this, EventArgs.Empty);
			};
			if (DropDownOpened != null) DropDownOpened(this, EventArgs.Empty);
			dropDown.Show(this, 0, Height);
			edit.Focus();
		}
	}
}
