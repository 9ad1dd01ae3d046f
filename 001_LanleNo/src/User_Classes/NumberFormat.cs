/*
 * Shared composite-format strings for currency, integer, time and date text, plus parse helpers
 * that return a caller-supplied default when the text is not a number. The helpers parse with the
 * current culture.
 */
using System;
using System.Runtime;
using System.Globalization;
using System.Windows.Forms;
using System.Security;
using XMLData;

namespace LanleNo.User_Classes
{
	public class NumberFormat
	{
		public static NumberStyles Currency = NumberStyles.AllowParentheses | NumberStyles.AllowDecimalPoint | NumberStyles.AllowThousands | NumberStyles.AllowCurrencySymbol;
		public static string ToCurrency = "{0:C}";
		public static string ToInteger = "{###,##0}";
		public static string ShortTime = @"{0:h\:mm}";
		public static string ShortTimeAMPM = @"{0:h\:mm tt}";
		/// <summary>
		/// Builds a time format for any argument slot. For example, id 2 gives "{2:h\:mm tt}",
		/// which formats the third String.Format argument.
		/// </summary>
		public static string ShortTimeVarAMPM( int id)
		{
			return "{"+ id.ToString() + @":h\:mm tt}";
		}
		public static string ShortDate = "{0:MMM-dd yyyy}";

		public NumberFormat()
		{
		}

		/// <summary>
		/// Only a FormatException is replaced by defaultValue, so "" or "abc" returns the default.
		/// Other parse exceptions still reach the caller.
		/// </summary>
		public static double SafeParse( string parseValue, double defaultValue )
		{
			double valueToReturn;
			try 
			{
				valueToReturn = double.Parse(parseValue);
			}
			catch(System.FormatException )
			{
				valueToReturn = defaultValue;
			}
			return valueToReturn;
		}
		public static int SafeParse( string parseValue, int defaultValue )
		{
			int valueToReturn;
			try 
			{
				valueToReturn = int.Parse(parseValue);
			}
			catch(System.FormatException )
			{
				valueToReturn = defaultValue;
			}
			return valueToReturn;
		}
	}
}
