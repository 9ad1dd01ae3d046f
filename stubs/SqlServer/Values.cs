// Stand-in for Microsoft SQL Server: conversions between the values SQLite stores and the
// SQL Server types. Dates are stored as text "yyyy-MM-dd HH:mm:ss.fff", so they sort and
// compare as text.
using System;
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServer
{
	static class Values
	{
		public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";
		static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
		static readonly Regex DateText = new Regex(@"^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d(\.\d+)?$", RegexOptions.Compiled);

		public static bool LooksLikeDate(object v) => v is string s && DateText.IsMatch(s);

		// A parameter value as SQLite stores it.
		public static object ToStorage(object v, SqlType t)
		{
			if (v == null || v is DBNull) return DBNull.Value;
			switch (v)
			{
				case bool b: return b ? 1L : 0L;
				case DateTime d: return t != null && t.Name == "time" ? d.ToString("HH:mm:ss.fffffff", Inv) : d.ToString(DateFormat, Inv);
				case TimeSpan ts: return new DateTime(ts.Ticks).ToString("HH:mm:ss.fffffff", Inv);
				// Decimal parameters are stored as double, so digits beyond double precision are
				// lost, whereas SQL Server stores decimal values exactly.
				case decimal m: return (double)m;
				case Guid g: return g.ToString("D").ToUpperInvariant();
				case float f: return (double)f;
				case int i: return (long)i;
				case short sh: return (long)sh;
				case byte by: return (long)by;
				default: return v;
			}
		}

		public static long ToLong(object v)
		{
			switch (v)
			{
				case long l: return l;
				case double d: return (long)Math.Truncate(d);
				case bool b: return b ? 1 : 0;
				case string s:
					if (long.TryParse(s.Trim(), NumberStyles.Integer, Inv, out long r)) return r;
					// A string with a fraction, such as '1.5', truncates to 1 here, where SQL
					// Server fails the conversion to int with error 245.
					if (double.TryParse(s.Trim(), NumberStyles.Float, Inv, out double x)) return (long)Math.Truncate(x);
					throw new SqlError(245, "Conversion failed when converting the varchar value '" + s + "' to data type int.");
				default: return Convert.ToInt64(v, Inv);
			}
		}

		public static double ToDouble(object v)
		{
			switch (v)
			{
				case double d: return d;
				case long l: return l;
				case string s:
					if (double.TryParse(s.Trim(), NumberStyles.Float, Inv, out double r)) return r;
					throw new SqlError(8114, "Error converting data type varchar to float.");
				default: return Convert.ToDouble(v, Inv);
			}
		}

		public static decimal ToDecimal(object v)
		{
			switch (v)
			{
				case double d: return (decimal)d;
				case long l: return l;
				case string s:
					if (decimal.TryParse(s.Trim(), NumberStyles.Float, Inv, out decimal r)) return r;
					throw new SqlError(8114, "Error converting data type varchar to numeric.");
				default: return Convert.ToDecimal(v, Inv);
			}
		}

		public static bool ToBool(object v)
		{
			if (v is string s)
			{
				if (s.Equals("true", StringComparison.OrdinalIgnoreCase)) return true;
				if (s.Equals("false", StringComparison.OrdinalIgnoreCase)) return false;
			}
			return ToLong(v) != 0;
		}

		public static DateTime ToDate(object v)
		{
			switch (v)
			{
				case string s:
					var d = ParseDate(s);
					if (d == null) throw new SqlError(241, "Conversion failed when converting date and/or time from character string.");
					return d.Value;
				case long l: return TdsWriter.Base.AddDays(l);
				case double x: return TdsWriter.Base.AddDays(x);
				default: return Convert.ToDateTime(v, Inv);
			}
		}

		static readonly string[] DateForms =
		{
			"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF",
			"yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyy.MM.dd", "yyyy.MM.dd HH:mm:ss", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss",
			"M/d/yyyy", "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm", "M/d/yyyy h:mm tt",
			"MMM d yyyy h:mmtt", "MMM d yyyy", "d MMM yyyy", "HH:mm:ss", "HH:mm:ss.FFFFFFF", "HH:mm"
		};

		public static DateTime? ParseDate(string s)
		{
			s = s.Trim();
			// Only this fixed list of formats is accepted, regardless of SET DATEFORMAT or the
			// session language, which SQL Server applies to ambiguous date strings.
			if (DateTime.TryParseExact(s, DateForms, Inv, DateTimeStyles.AllowWhiteSpaces | DateTimeStyles.NoCurrentDateDefault, out DateTime d))
				return d.Year == 1 && d.Month == 1 && d.Day == 1 && s.Length <= 16 && s.Contains(':') && !s.Contains('-') && !s.Contains('/') ? TdsWriter.Base.Add(d.TimeOfDay) : d;
			return null;
		}

		public static TimeSpan ToTime(object v)
		{
			if (v is string s && TimeSpan.TryParse(s, Inv, out TimeSpan t)) return t;
			return ToDate(v).TimeOfDay;
		}

		public static Guid ToGuid(object v)
		{
			if (v is byte[] b && b.Length == 16) return new Guid(b);
			return Guid.Parse(ToText(v));
		}

		public static byte[] ToBytes(object v)
		{
			if (v is byte[] b) return b;
			if (v is string s) return Encoding.Latin1.GetBytes(s);
			// Numbers become the eight little-endian bytes of a long, unlike SQL Server's
			// conversion to varbinary, which gives big-endian bytes at the width of the source
			// type.
			return BitConverter.GetBytes(ToLong(v));
		}

		public static string ToText(object v)
		{
			switch (v)
			{
				case string s: return s;
				case double d: return d.ToString("R", Inv);
				case byte[] b: return Encoding.Latin1.GetString(b);
				default: return Convert.ToString(v, Inv);
			}
		}

		// The type of a column that SQLite could not name, from the values it holds.
		public static SqlType Infer(System.Collections.Generic.List<object[]> rows, int col)
		{
			bool any = false, allLong = true, allNum = true, allDate = true, allBlob = true;
			int longest = 0;
			long big = 0;
			foreach (var r in rows)
			{
				var v = r[col];
				if (v == null || v is DBNull) continue;
				any = true;
				if (!(v is long)) allLong = false; else big = Math.Max(big, Math.Abs((long)v));
				if (!(v is long || v is double)) allNum = false;
				if (!LooksLikeDate(v)) allDate = false;
				if (!(v is byte[])) allBlob = false;
				if (v is string s) longest = Math.Max(longest, s.Length);
			}
			if (!any) return new SqlType { Name = "int" };
			if (allLong) return new SqlType { Name = big > int.MaxValue ? "bigint" : "int" };
			if (allNum) return new SqlType { Name = "float" };
			if (allDate) return new SqlType { Name = "datetime" };
			if (allBlob) return new SqlType { Name = "varbinary", Length = -1 };
			return new SqlType { Name = "nvarchar", Length = longest > 4000 ? -1 : 8000 };
		}
	}
}
