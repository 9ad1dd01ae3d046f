// Stand-in for Microsoft SQL Server: the built-in T-SQL functions that SQLite lacks
// (CONVERT/CAST, DATEADD, DATEDIFF, DATEPART, CHARINDEX, ...), added to each SQLite connection.
using System;
using System.Globalization;
using System.Linq;
using Microsoft.Data.Sqlite;

namespace SqlServer
{
	static class Funcs
	{
		static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

		static bool Null(object v) => v == null || v is DBNull;

		public static void Register(SqliteConnection c)
		{
			c.CreateFunction("tsql_add", (object[] a) => Add(a[0], a[1]), true);
			c.CreateFunction("tsql_convert", (object[] a) => Convert(Values.ToText(a[0]), a[1], a.Length > 2 && !Null(a[2]) ? (int)Values.ToLong(a[2]) : -1), true);
			c.CreateFunction("tsql_dateadd", (object[] a) => Null(a[1]) || Null(a[2]) ? (object)DBNull.Value : DateAdd((string)a[0], Values.ToLong(a[1]), Values.ToDate(a[2])).ToString(Values.DateFormat, Inv), true);
			c.CreateFunction("tsql_datediff", (object[] a) => Null(a[1]) || Null(a[2]) ? (object)DBNull.Value : DateDiff((string)a[0], Values.ToDate(a[1]), Values.ToDate(a[2])), true);
			c.CreateFunction("tsql_datepart", (object[] a) => Null(a[1]) ? (object)DBNull.Value : DatePart((string)a[0], Values.ToDate(a[1])), true);
			c.CreateFunction("tsql_datename", (object[] a) => Null(a[1]) ? (object)DBNull.Value : DateName((string)a[0], Values.ToDate(a[1])), true);
			c.CreateFunction("tsql_charindex", (object[] a) =>
			{
				if (Null(a[0]) || Null(a[1])) return (object)DBNull.Value;
				int start = a.Length > 2 && !Null(a[2]) ? Math.Max(1, (int)Values.ToLong(a[2])) : 1;
				string hay = Values.ToText(a[1]);
				if (start > hay.Length) return 0L;
				return (long)(hay.IndexOf(Values.ToText(a[0]), start - 1, StringComparison.OrdinalIgnoreCase) + 1);
			}, true);
			c.CreateFunction("tsql_left", (object[] a) => Null(a[0]) ? (object)DBNull.Value : Left(Values.ToText(a[0]), (int)Values.ToLong(a[1])), true);
			c.CreateFunction("tsql_right", (object[] a) =>
			{
				if (Null(a[0])) return (object)DBNull.Value;
				string s = Values.ToText(a[0]); int n = Math.Min(s.Length, Math.Max(0, (int)Values.ToLong(a[1])));
				return s.Substring(s.Length - n);
			}, true);
			c.CreateFunction("tsql_space", (object[] a) => new string(' ', Math.Max(0, (int)Values.ToLong(a[0]))), true);
			c.CreateFunction("tsql_replicate", (object[] a) => Null(a[0]) ? (object)DBNull.Value : string.Concat(Enumerable.Repeat(Values.ToText(a[0]), Math.Max(0, (int)Values.ToLong(a[1])))), true);
			c.CreateFunction("tsql_reverse", (object[] a) => Null(a[0]) ? (object)DBNull.Value : new string(Values.ToText(a[0]).Reverse().ToArray()), true);
			c.CreateFunction("tsql_isnumeric", (object[] a) => !Null(a[0]) && (a[0] is long || a[0] is double || double.TryParse(Values.ToText(a[0]), NumberStyles.Any, Inv, out _)) ? 1L : 0L, true);
			c.CreateFunction("tsql_isdate", (object[] a) => !Null(a[0]) && (Values.LooksLikeDate(a[0]) || (a[0] is string s && Values.ParseDate(s) != null)) ? 1L : 0L, true);
			c.CreateFunction("tsql_str", (object[] a) =>
			{
				if (Null(a[0])) return (object)DBNull.Value;
				int len = a.Length > 1 ? (int)Values.ToLong(a[1]) : 10, dec = a.Length > 2 ? (int)Values.ToLong(a[2]) : 0;
				string s = Math.Round(Values.ToDouble(a[0]), dec, MidpointRounding.AwayFromZero).ToString("F" + dec, Inv);
				return s.Length > len ? new string('*', len) : s.PadLeft(len);
			}, true);
			c.CreateFunction("tsql_square", (object[] a) => Null(a[0]) ? (object)DBNull.Value : Values.ToDouble(a[0]) * Values.ToDouble(a[0]), true);
			c.CreateFunction("tsql_log10", (object[] a) => Null(a[0]) ? (object)DBNull.Value : Math.Log10(Values.ToDouble(a[0])), true);
			c.CreateFunction("tsql_char", (object[] a) => Null(a[0]) ? (object)DBNull.Value : ((char)Values.ToLong(a[0])).ToString(), true);
			c.CreateFunction("tsql_nchar", (object[] a) => Null(a[0]) ? (object)DBNull.Value : ((char)Values.ToLong(a[0])).ToString(), true);
			c.CreateFunction("tsql_ascii", (object[] a) => Null(a[0]) || Values.ToText(a[0]).Length == 0 ? (object)DBNull.Value : (long)Values.ToText(a[0])[0], true);
			c.CreateFunction("tsql_unicode", (object[] a) => Null(a[0]) || Values.ToText(a[0]).Length == 0 ? (object)DBNull.Value : (long)Values.ToText(a[0])[0], true);
			c.CreateFunction("tsql_stuff", (object[] a) =>
			{
				if (Null(a[0])) return (object)DBNull.Value;
				string s = Values.ToText(a[0]); int at = (int)Values.ToLong(a[1]) - 1, n = (int)Values.ToLong(a[2]);
				if (at < 0 || at >= s.Length) return DBNull.Value;
				return s.Substring(0, at) + (Null(a[3]) ? "" : Values.ToText(a[3])) + s.Substring(Math.Min(s.Length, at + n));
			}, true);
			c.CreateFunction("tsql_patindex", (object[] a) =>
			{
				if (Null(a[0]) || Null(a[1])) return (object)DBNull.Value;
				string pat = Values.ToText(a[0]).Trim('%').Replace("_", "?");
				return (long)(Values.ToText(a[1]).IndexOf(pat, StringComparison.OrdinalIgnoreCase) + 1);
			}, true);
			c.CreateFunction("tsql_eomonth", (object[] a) =>
			{
				if (Null(a[0])) return (object)DBNull.Value;
				var d = Values.ToDate(a[0]).Date;
				return new DateTime(d.Year, d.Month, DateTime.DaysInMonth(d.Year, d.Month)).ToString(Values.DateFormat, Inv);
			}, true);
			c.CreateFunction("tsql_datefromparts", (object[] a) => new DateTime((int)Values.ToLong(a[0]), (int)Values.ToLong(a[1]), (int)Values.ToLong(a[2])).ToString(Values.DateFormat, Inv), true);
			c.CreateFunction("tsql_datalength", (object[] a) => Null(a[0]) ? (object)DBNull.Value : a[0] is byte[] b ? b.Length : a[0] is string s ? 2L * s.Length : 8L, true);
			c.CreateFunction("tsql_newid", (object[] a) => Guid.NewGuid().ToString("D").ToUpperInvariant(), false);
			c.CreateFunction("tsql_serverproperty", (object[] a) =>
			{
				switch (Values.ToText(a[0]).ToLowerInvariant())
				{
					case "productversion": return (object)"13.0.5000.0";
					case "productlevel": return "SP2";
					case "edition": return "Express Edition (64-bit)";
					case "engineedition": return 4L;
					case "servername": case "machinename": return Environment.MachineName;
					case "collation": return "SQL_Latin1_General_CP1_CI_AS";
					case "isfulltextinstalled": return 0L;
					default: return DBNull.Value;
				}
			}, true);
			c.CreateFunction("tsql_objname", (object[] a) =>
			{
				if (Null(a[0])) return (object)DBNull.Value;
				var parts = Values.ToText(a[0]).Split('.');
				return parts[parts.Length - 1].Trim().Trim('[', ']', '"');
			}, true);
			c.CreateFunction("tsql_hash", (object[] a) =>
			{
				uint h = 2166136261;
				foreach (char ch in Values.ToText(a[0]).ToLowerInvariant()) { h ^= ch; h *= 16777619; }
				return (long)(h & 0x7FFFFFFF);
			}, true);
			c.CreateFunction("tsql_filesize", (object[] a) =>
			{
				var f = Null(a[0]) ? null : new System.IO.FileInfo(Values.ToText(a[0]));
				return f != null && f.Exists ? f.Length : 0L;
			}, false);
			c.CreateFunction("tsql_typename", (object[] a) =>
			{
				string d = Values.ToText(a[0]).ToLowerInvariant();
				int i = d.IndexOf('(');
				return i < 0 ? d.Trim() : d.Substring(0, i).Trim();
			}, true);
			c.CreateFunction("tsql_typelength", (object[] a) =>
			{
				var ty = SqlType.Parse(Values.ToText(a[0]));
				if (ty == null || (ty.Name != "nvarchar" && ty.Name != "varbinary")) return (object)DBNull.Value;
				if (ty.Length < 0) return -1L;
				return ty.Name == "nvarchar" ? ty.Length / 2 : ty.Length;
			}, true);
		}

		// a + b as T-SQL reads it: numbers add, strings join, a date plus a number moves by days.
		static object Add(object a, object b)
		{
			if (Null(a) || Null(b)) return DBNull.Value;
			bool na = a is long || a is double, nb = b is long || b is double;
			if (na && nb) return a is long x && b is long y ? (object)(x + y) : Values.ToDouble(a) + Values.ToDouble(b);
			if (na && Values.LooksLikeDate(b)) (a, b) = (b, a);
			if (nb && Values.LooksLikeDate(a)) return Values.ToDate(a).AddDays(Values.ToDouble(b)).ToString(Values.DateFormat, Inv);
			if (na || nb)
			{
				object n = na ? a : b, text = na ? b : a;
				if (n is long && long.TryParse(Values.ToText(text).Trim(), NumberStyles.Integer, Inv, out long l)) return (long)n + l;
				return Values.ToDouble(n) + Values.ToDouble(text);
			}
			if (a is byte[] ba && b is byte[] bb) return ba.Concat(bb).ToArray();
			return Values.ToText(a) + Values.ToText(b);
		}

		static string Left(string s, int n) => s.Substring(0, Math.Min(s.Length, Math.Max(0, n)));

		// CONVERT(type, value, style) and CAST(value AS type), giving the value as it is stored.
		public static object Convert(string typeText, object v, int style)
		{
			if (Null(v)) return DBNull.Value;
			var ty = SqlType.Parse(typeText);
			if (ty == null) throw new SqlError(243, "Type " + typeText + " is not a defined system type.");
			switch (ty.Name)
			{
				case "bit": return Values.ToBool(v) ? 1L : 0L;
				case "tinyint": case "smallint": case "int": case "bigint":
					if (Values.LooksLikeDate(v)) return (long)Math.Floor((Values.ToDate(v) - TdsWriter.Base).TotalDays);
					return Values.ToLong(v);
				case "real": case "float":
					if (Values.LooksLikeDate(v)) return (Values.ToDate(v) - TdsWriter.Base).TotalDays;
					return Values.ToDouble(v);
				case "decimal": return (double)Math.Round(Values.ToDecimal(v), ty.Scale, MidpointRounding.AwayFromZero);
				case "money": case "smallmoney": return (double)Math.Round(Values.ToDecimal(v), 4, MidpointRounding.AwayFromZero);
				case "datetime": case "date":
					{
						DateTime d;
						if (v is string s)
						{
							var parsed = ParseStyled(s, style);
							if (parsed == null) throw new SqlError(241, "Conversion failed when converting date and/or time from character string.");
							d = parsed.Value;
						}
						else d = Values.ToDate(v);
						if (ty.Name == "date") d = d.Date;
						return d.ToString(Values.DateFormat, Inv);
					}
				case "time": return Values.ToTime(v).ToString("hh\\:mm\\:ss\\.fffffff", Inv);
				case "uniqueidentifier": return Values.ToGuid(v).ToString("D").ToUpperInvariant();
				case "varbinary": return Values.ToBytes(v);
				default:
					{
						string s;
						if (Values.LooksLikeDate(v)) s = FormatDate(Values.ToDate(v), style < 0 ? 0 : style);
						else if (v is double d) s = style == 1 || style == 2 ? d.ToString("E7", Inv) : d.ToString("G6", Inv);
						else s = Values.ToText(v);
						int max = typeText.Contains('(') ? (ty.Length < 0 ? int.MaxValue : ty.Length / 2) : 30;
						return s.Length > max ? s.Substring(0, max) : s;
					}
			}
		}

		static DateTime? ParseStyled(string s, int style)
		{
			string[] f = null;
			switch (style)
			{
				case 101: case 1: f = new[] { "M/d/yyyy", "M/d/yy", "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt" }; break;
				case 103: case 3: f = new[] { "d/M/yyyy", "d/M/yy", "d/M/yyyy H:mm:ss" }; break;
				case 104: case 4: f = new[] { "d.M.yyyy", "d.M.yy" }; break;
				case 105: case 5: f = new[] { "d-M-yyyy", "d-M-yy" }; break;
				case 110: case 10: f = new[] { "M-d-yyyy", "M-d-yy" }; break;
			}
			if (f != null && DateTime.TryParseExact(s.Trim(), f, Inv, DateTimeStyles.AllowWhiteSpaces, out DateTime d)) return d;
			return Values.ParseDate(s);
		}

		static string FormatDate(DateTime d, int style)
		{
			switch (style)
			{
				case 1: return d.ToString("MM/dd/yy", Inv);
				case 101: return d.ToString("MM/dd/yyyy", Inv);
				case 2: return d.ToString("yy.MM.dd", Inv);
				case 102: return d.ToString("yyyy.MM.dd", Inv);
				case 3: return d.ToString("dd/MM/yy", Inv);
				case 103: return d.ToString("dd/MM/yyyy", Inv);
				case 4: return d.ToString("dd.MM.yy", Inv);
				case 104: return d.ToString("dd.MM.yyyy", Inv);
				case 5: return d.ToString("dd-MM-yy", Inv);
				case 105: return d.ToString("dd-MM-yyyy", Inv);
				case 106: return d.ToString("dd MMM yyyy", Inv);
				case 107: return d.ToString("MMM dd, yyyy", Inv);
				case 8: case 108: return d.ToString("HH:mm:ss", Inv);
				case 10: return d.ToString("MM-dd-yy", Inv);
				case 110: return d.ToString("MM-dd-yyyy", Inv);
				case 11: return d.ToString("yy/MM/dd", Inv);
				case 111: return d.ToString("yyyy/MM/dd", Inv);
				case 12: return d.ToString("yyMMdd", Inv);
				case 112: return d.ToString("yyyyMMdd", Inv);
				case 14: case 114: return d.ToString("HH:mm:ss:fff", Inv);
				case 20: case 120: return d.ToString("yyyy-MM-dd HH:mm:ss", Inv);
				case 21: case 121: return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv);
				case 126: return d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv);
				default: return d.ToString("MMM", Inv) + " " + d.Day.ToString(Inv).PadLeft(2) + " " + d.ToString("yyyy h:mmtt", Inv);
			}
		}

		static string Part(string p)
		{
			switch (p.ToLowerInvariant())
			{
				case "year": case "yy": case "yyyy": return "year";
				case "quarter": case "qq": case "q": return "quarter";
				case "month": case "mm": case "m": return "month";
				case "dayofyear": case "dy": case "y": return "dayofyear";
				case "day": case "dd": case "d": return "day";
				case "week": case "wk": case "ww": return "week";
				case "weekday": case "dw": case "w": return "weekday";
				case "hour": case "hh": return "hour";
				case "minute": case "mi": case "n": return "minute";
				case "second": case "ss": case "s": return "second";
				case "millisecond": case "ms": return "millisecond";
				default: throw new SqlError(155, "'" + p + "' is not a recognized datepart option.");
			}
		}

		static DateTime DateAdd(string part, long n, DateTime d)
		{
			switch (Part(part))
			{
				case "year": return d.AddYears((int)n);
				case "quarter": return d.AddMonths((int)n * 3);
				case "month": return d.AddMonths((int)n);
				case "dayofyear": case "day": case "weekday": return d.AddDays(n);
				case "week": return d.AddDays(7 * n);
				case "hour": return d.AddHours(n);
				case "minute": return d.AddMinutes(n);
				case "second": return d.AddSeconds(n);
				default: return d.AddMilliseconds(n);
			}
		}

		// Counts the boundaries of the part crossed between a and b, as SQL Server does.
		static long DateDiff(string part, DateTime a, DateTime b)
		{
			switch (Part(part))
			{
				case "year": return b.Year - a.Year;
				case "quarter": return (b.Year - a.Year) * 4 + (b.Month - 1) / 3 - (a.Month - 1) / 3;
				case "month": return (b.Year - a.Year) * 12 + b.Month - a.Month;
				case "dayofyear": case "day": case "weekday": return (long)(b.Date - a.Date).TotalDays;
				case "week": return (long)((b.Date.AddDays(-(int)b.DayOfWeek) - a.Date.AddDays(-(int)a.DayOfWeek)).TotalDays / 7);
				case "hour": return (long)(Trunc(b, TimeSpan.TicksPerHour) - Trunc(a, TimeSpan.TicksPerHour)) / TimeSpan.TicksPerHour;
				case "minute": return (long)(Trunc(b, TimeSpan.TicksPerMinute) - Trunc(a, TimeSpan.TicksPerMinute)) / TimeSpan.TicksPerMinute;
				case "second": return (long)(Trunc(b, TimeSpan.TicksPerSecond) - Trunc(a, TimeSpan.TicksPerSecond)) / TimeSpan.TicksPerSecond;
				default: return (long)(Trunc(b, TimeSpan.TicksPerMillisecond) - Trunc(a, TimeSpan.TicksPerMillisecond)) / TimeSpan.TicksPerMillisecond;
			}
		}

		static long Trunc(DateTime d, long unit) => d.Ticks / unit * unit;

		static long DatePart(string part, DateTime d)
		{
			switch (Part(part))
			{
				case "year": return d.Year;
				case "quarter": return (d.Month - 1) / 3 + 1;
				case "month": return d.Month;
				case "dayofyear": return d.DayOfYear;
				case "day": return d.Day;
				case "week": return CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday);
				case "weekday": return (int)d.DayOfWeek + 1;
				case "hour": return d.Hour;
				case "minute": return d.Minute;
				case "second": return d.Second;
				default: return d.Millisecond;
			}
		}

		static string DateName(string part, DateTime d)
		{
			switch (Part(part))
			{
				case "month": return d.ToString("MMMM", Inv);
				case "weekday": return d.DayOfWeek.ToString();
				default: return DatePart(part, d).ToString(Inv);
			}
		}
	}
}
