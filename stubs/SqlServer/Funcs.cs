// Stand-in for Microsoft SQL Server: the built-in T-SQL functions that SQLite lacks
// (CONVERT, and + by the types of its operands), added to each SQLite connection.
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

		// CONVERT(type, value, style), giving the value as it is stored.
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
				// Decimal, money and smallmoney results come back as doubles, so digits past what
				// a double holds (about 15 to 17 significant) are lost, while SQL Server keeps a
				// decimal exact to its declared precision and scale.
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
						// Style 2 gives a float the same eight-digit E form as style 1 here,
						// whereas SQL Server writes a float in style 2 with sixteen digits.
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
				// Any style not listed above, such as 109 or 113, falls back to the style 0 form
				// here. SQL Server formats 109 and 113 with seconds and milliseconds, and it
				// rejects style numbers it does not define.
				default: return d.ToString("MMM", Inv) + " " + d.Day.ToString(Inv).PadLeft(2) + " " + d.ToString("yyyy h:mmtt", Inv);
			}
		}
	}
}
