// Stand-in for Microsoft SQL Server: the TDS wire format (packets, tokens, data types) that
// System.Data.SqlClient speaks to it.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace SqlServer
{
	// One TDS message: the packet type and the joined payload of its packets.
	class TdsMessage
	{
		public byte Type;
		public byte Status;
		public byte[] Data;
	}

	static class TdsIo
	{
		public const byte SqlBatch = 1, Rpc = 3, Reply = 4, Attention = 6, TransMgr = 14, Login7 = 16, PreLogin = 18;

		public static TdsMessage Read(Stream s)
		{
			var msg = new TdsMessage();
			var data = new MemoryStream();
			var head = new byte[8];
			while (true)
			{
				if (!Fill(s, head, 8)) return null;
				int len = (head[2] << 8) | head[3];
				var body = new byte[len - 8];
				if (!Fill(s, body, body.Length)) return null;
				if (data.Length == 0) { msg.Type = head[0]; msg.Status = head[1]; }
				data.Write(body, 0, body.Length);
				if ((head[1] & 1) != 0) break;
			}
			msg.Data = data.ToArray();
			return msg;
		}

		static bool Fill(Stream s, byte[] b, int n)
		{
			int got = 0;
			while (got < n)
			{
				int r = s.Read(b, got, n - got);
				if (r <= 0) return false;
				got += r;
			}
			return true;
		}

		public static void Write(Stream s, byte type, byte[] payload, int packetSize)
		{
			int max = packetSize - 8, off = 0;
			byte id = 1;
			do
			{
				int n = Math.Min(max, payload.Length - off);
				bool last = off + n >= payload.Length;
				var p = new byte[n + 8];
				p[0] = type;
				p[1] = (byte)(last ? 1 : 0);
				p[2] = (byte)((n + 8) >> 8);
				p[3] = (byte)(n + 8);
				// Bytes 4 and 5 of each header, where SQL Server sends the session's SPID, stay
				// zero in this stub, as does byte 7.
				p[6] = id++;
				Buffer.BlockCopy(payload, off, p, 8, n);
				s.Write(p, 0, p.Length);
				off += n;
			} while (off < payload.Length);
			s.Flush();
		}
	}

	// The SQL Server type of a result column or a parameter.
	class SqlType
	{
		public string Name = "int";   // bit, tinyint, smallint, int, bigint, real, float, decimal, money, smallmoney, datetime, date, time, nvarchar, varbinary, uniqueidentifier
		public int Length;            // bytes for nvarchar/varbinary (-1 = max)
		public byte Precision = 18, Scale;

		public static SqlType Parse(string decl)
		{
			if (string.IsNullOrWhiteSpace(decl)) return null;
			string d = decl.ToLowerInvariant().Replace("[", "").Replace("]", "").Trim();
			string b = d, args = null;
			int p = d.IndexOf('(');
			if (p >= 0) { b = d.Substring(0, p).Trim(); args = d.Substring(p + 1).TrimEnd(')', ' '); }
			var t = new SqlType();
			switch (b)
			{
				case "bit": case "tinyint": case "smallint": case "int": case "bigint": case "real":
				case "money": case "smallmoney": case "uniqueidentifier": case "time":
					t.Name = b; break;
				case "integer": t.Name = "int"; break;
				case "float": case "double": t.Name = args != null && int.TryParse(args, out int fp) && fp <= 24 ? "real" : "float"; break;
				case "decimal": case "numeric":
					t.Name = "decimal";
					if (args != null)
					{
						var a = args.Split(',');
						// Precision and scale are taken as written, so no error is raised for a
						// precision above 38 or a scale above the precision, both of which SQL
						// Server rejects.
						t.Precision = byte.Parse(a[0].Trim());
						t.Scale = a.Length > 1 ? byte.Parse(a[1].Trim()) : (byte)0;
					}
					break;
				// smalldatetime, datetime2 and datetimeoffset all collapse to datetime in this
				// stub, taking datetime's range and precision, whereas SQL Server keeps each as
				// its own type.
				case "datetime": case "smalldatetime": case "datetime2": case "datetimeoffset": t.Name = "datetime"; break;
				case "date": t.Name = "date"; break;
				case "char": case "varchar": case "nchar": case "nvarchar": case "sysname": case "text": case "ntext": case "xml":
					// char, varchar, text, ntext and xml all become nvarchar here, while SQL
					// Server keeps single-byte, legacy text and xml types distinct.
					t.Name = "nvarchar";
					if (b == "text" || b == "ntext" || b == "xml" || args == "max") t.Length = -1;
					else if (b == "sysname") t.Length = 256;
					else t.Length = Math.Max(1, args != null && int.TryParse(args, out int n) ? n : 1) * 2;
					// A declared nvarchar(n) above 4000 characters silently becomes max in this
					// stub, whereas SQL Server rejects that size with an error.
					if (t.Length > 8000) t.Length = -1;
					break;
				case "binary": case "varbinary": case "image": case "timestamp": case "rowversion":
					t.Name = "varbinary";
					t.Length = b == "image" || args == "max" ? -1 : (args != null && int.TryParse(args, out int m) ? m : 8);
					// A declared binary or varbinary size above 8000 silently becomes max here,
					// whereas SQL Server rejects it with an error.
					if (t.Length > 8000) t.Length = -1;
					break;
				default: return null;
			}
			return t;
		}
	}

	class Column
	{
		public string Name;
		public SqlType Type;
	}

	// Builds the token stream of a reply.
	class TdsWriter
	{
		public readonly MemoryStream Buf = new MemoryStream();
		/// <summary>
		/// Every character column and every collation change carry this one fixed collation,
		/// whereas SQL Server reports each column's own collation.
		/// </summary>
		static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
		public static readonly DateTime Base = new DateTime(1900, 1, 1);

		public void U8(int v) { Buf.WriteByte((byte)v); }
		public void U16(int v) { U8(v); U8(v >> 8); }
		public void U32(long v) { U16((int)(v & 0xFFFF)); U16((int)(v >> 16)); }
		public void U64(long v) { U32(v & 0xFFFFFFFFL); U32((long)((ulong)v >> 32)); }
		public void Bytes(byte[] b) { Buf.Write(b, 0, b.Length); }
		public void BVarChar(string s) { s ??= ""; U8(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
		public void UsVarChar(string s) { s ??= ""; U16(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

		// Writes a token that begins with a 2-byte length of what follows.
		void Sized(byte token, Action<TdsWriter> body)
		{
			var w = new TdsWriter();
			body(w);
			U8(token);
			U16((int)w.Buf.Length);
			Bytes(w.Buf.ToArray());
		}

		public void EnvChange(int type, string newValue, string oldValue)
		{
			Sized(0xE3, w => { w.U8(type); w.BVarChar(newValue); w.BVarChar(oldValue); });
		}

		public void EnvCollation()
		{
			Sized(0xE3, w => { w.U8(7); w.U8(5); w.Bytes(Collation); w.U8(0); });
		}

		public void EnvTransaction(int type, long newId, long oldId)
		{
			Sized(0xE3, w =>
			{
				w.U8(type);
				if (newId != 0) { w.U8(8); w.U64(newId); } else w.U8(0);
				if (oldId != 0) { w.U8(8); w.U64(oldId); } else w.U8(0);
			});
		}

		public void Message(bool error, int number, int state, int cls, string text, string server, int line)
		{
			Sized(error ? (byte)0xAA : (byte)0xAB, w =>
			{
				w.U32(number); w.U8(state); w.U8(cls);
				w.UsVarChar(text); w.BVarChar(server); w.BVarChar(""); w.U32(line);
			});
		}

		public void LoginAck(string prog)
		{
			Sized(0xAD, w =>
			{
				w.U8(1);
				// The interface and version bytes are fixed here rather than negotiated against
				// the TDS version the client sent in its login, as SQL Server does.
				w.U8(0x74); w.U8(0); w.U8(0); w.U8(4);
				w.BVarChar(prog);
				w.U8(13); w.U8(0); w.U8(0x13); w.U8(0x88);
			});
		}

		public void Done(byte token, int status, int curCmd, long count)
		{
			U8(token); U16(status); U16(curCmd); U64(count);
		}

		public void ReturnStatus(int v) { U8(0x79); U32(v); }

		public void ColMetadata(List<Column> cols)
		{
			U8(0x81);
			U16(cols.Count);
			foreach (var c in cols)
			{
				U32(0);
				// Every column gets user type 0 and the same flags word, whereas SQL Server sets
				// the flags from each column's nullability and updatability.
				U16(0x0009);
				TypeInfo(c.Type);
				BVarChar(c.Name);
			}
		}

		void TypeInfo(SqlType t)
		{
			switch (t.Name)
			{
				case "bit": U8(0x68); U8(1); break;
				case "tinyint": U8(0x26); U8(1); break;
				case "smallint": U8(0x26); U8(2); break;
				case "int": U8(0x26); U8(4); break;
				case "bigint": U8(0x26); U8(8); break;
				case "real": U8(0x6D); U8(4); break;
				case "float": U8(0x6D); U8(8); break;
				case "money": U8(0x6E); U8(8); break;
				case "smallmoney": U8(0x6E); U8(4); break;
				case "decimal": U8(0x6A); U8(DecLen(t.Precision)); U8(t.Precision); U8(t.Scale); break;
				case "datetime": U8(0x6F); U8(8); break;
				case "date": U8(0x28); break;
				case "time": U8(0x29); U8(7); break;
				case "uniqueidentifier": U8(0x24); U8(16); break;
				case "varbinary": U8(0xA5); U16(t.Length < 0 ? 0xFFFF : t.Length); break;
				default: U8(0xE7); U16(t.Length < 0 ? 0xFFFF : t.Length); Bytes(Collation); break;
			}
		}

		static int DecLen(int precision) { return precision <= 9 ? 5 : precision <= 19 ? 9 : precision <= 28 ? 13 : 17; }

		public void Row(List<Column> cols, object[] values)
		{
			U8(0xD1);
			for (int i = 0; i < cols.Count; i++) Value(cols[i].Type, values[i]);
		}

		void Value(SqlType t, object v)
		{
			bool nul = v == null || v is DBNull;
			switch (t.Name)
			{
				case "bit": if (nul) U8(0); else { U8(1); U8(Values.ToBool(v) ? 1 : 0); } break;
				case "tinyint": case "smallint": case "int": case "bigint":
					{
						int n = t.Name == "tinyint" ? 1 : t.Name == "smallint" ? 2 : t.Name == "int" ? 4 : 8;
						if (nul) { U8(0); break; }
						long l = Values.ToLong(v);
						U8(n);
						for (int i = 0; i < n; i++) U8((int)(l >> (8 * i)));
						break;
					}
				case "real": if (nul) U8(0); else { U8(4); Bytes(BitConverter.GetBytes((float)Values.ToDouble(v))); } break;
				case "float": if (nul) U8(0); else { U8(8); Bytes(BitConverter.GetBytes(Values.ToDouble(v))); } break;
				case "money": case "smallmoney":
					{
						if (nul) { U8(0); break; }
						long m = (long)Math.Round(Values.ToDecimal(v) * 10000m);
						if (t.Name == "money") { U8(8); U32(m >> 32); U32(m & 0xFFFFFFFFL); }
						else { U8(4); U32(m); }
						break;
					}
				case "decimal":
					{
						if (nul) { U8(0); break; }
						decimal d = Math.Round(Values.ToDecimal(v), t.Scale, MidpointRounding.AwayFromZero);
						var mag = System.Numerics.BigInteger.Abs(new System.Numerics.BigInteger(d * Pow10(t.Scale)));
						int n = DecLen(t.Precision) - 1;
						var bytes = new byte[n];
						var mb = mag.ToByteArray();
						Array.Copy(mb, bytes, Math.Min(n, mb.Length));
						U8(n + 1); U8(d < 0 ? 0 : 1); Bytes(bytes);
						break;
					}
				case "datetime":
					{
						if (nul) { U8(0); break; }
						DateTime dt = Values.ToDate(v);
						int days = (int)(dt.Date - Base).TotalDays;
						long ticks = (long)Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3);
						if (ticks >= 300L * 86400) { days++; ticks -= 300L * 86400; }
						U8(8); U32(days); U32(ticks);
						break;
					}
				case "date":
					{
						if (nul) { U8(0); break; }
						int days = (int)(Values.ToDate(v).Date - DateTime.MinValue).TotalDays;
						U8(3); U8(days); U8(days >> 8); U8(days >> 16);
						break;
					}
				case "time":
					{
						if (nul) { U8(0); break; }
						long ticks = Values.ToTime(v).Ticks;
						U8(5); for (int i = 0; i < 5; i++) U8((int)(ticks >> (8 * i)));
						break;
					}
				case "uniqueidentifier": if (nul) U8(0); else { U8(16); Bytes(Values.ToGuid(v).ToByteArray()); } break;
				case "varbinary": Var(t, nul ? null : Values.ToBytes(v)); break;
				default: Var(t, nul ? null : Encoding.Unicode.GetBytes(Values.ToText(v))); break;
			}
		}

		static decimal Pow10(int n) { decimal r = 1; while (n-- > 0) r *= 10; return r; }

		void Var(SqlType t, byte[] b)
		{
			if (t.Length >= 0)
			{
				if (b == null) U16(0xFFFF); else { U16(b.Length); Bytes(b); }
				return;
			}
			if (b == null) { U64(-1); return; }
			U64(b.Length);
			if (b.Length > 0) { U32(b.Length); Bytes(b); }
			U32(0);
		}
	}

	// Reads the fields of a request.
	class TdsReader
	{
		readonly byte[] d;
		public int Pos;
		public TdsReader(byte[] data, int pos = 0) { d = data; Pos = pos; }
		public bool End => Pos >= d.Length;
		public int U8() => d[Pos++];
		public int U16() { int v = d[Pos] | (d[Pos + 1] << 8); Pos += 2; return v; }
		public uint U32() { uint v = BitConverter.ToUInt32(d, Pos); Pos += 4; return v; }
		public long I64() { long v = BitConverter.ToInt64(d, Pos); Pos += 8; return v; }
		public byte[] Bytes(int n) { var b = new byte[n]; Buffer.BlockCopy(d, Pos, b, 0, n); Pos += n; return b; }
		public string Chars(int n) { var s = Encoding.Unicode.GetString(d, Pos, n * 2); Pos += n * 2; return s; }
		public string BVarChar() => Chars(U8());
		public string UsVarChar() => Chars(U16());

		public void SkipAllHeaders()
		{
			uint total = BitConverter.ToUInt32(d, Pos);
			Pos += (int)total;
		}

		// Reads TYPE_INFO and the value of an RPC parameter; returns a .NET value (DBNull for NULL).
		public object TypedValue(out SqlType type)
		{
			int tok = U8();
			type = new SqlType();
			switch (tok)
			{
				case 0x30: type.Name = "tinyint"; return (long)U8();
				case 0x32: type.Name = "bit"; return U8() != 0;
				case 0x34: type.Name = "smallint"; return (long)(short)U16();
				case 0x38: type.Name = "int"; return (long)(int)U32();
				case 0x7F: type.Name = "bigint"; return I64();
				case 0x3B: type.Name = "real"; { var f = BitConverter.ToSingle(d, Pos); Pos += 4; return (double)f; }
				case 0x3E: type.Name = "float"; { var f = BitConverter.ToDouble(d, Pos); Pos += 8; return f; }
				case 0x3D: type.Name = "datetime"; return DateTime8();
				// A smalldatetime parameter is reported as datetime here, while SQL Server keeps
				// it as smalldatetime.
				case 0x3A: type.Name = "datetime"; return DateTime4();
				case 0x3C: type.Name = "money"; return Money8();
				case 0x7A: type.Name = "money"; return (decimal)(int)U32() / 10000m;
				case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
					{
						U8();
						int n = U8();
						type.Name = tok == 0x68 ? "bit" : tok == 0x6D ? "float" : tok == 0x6E ? "money" : tok == 0x6F ? "datetime" : tok == 0x24 ? "uniqueidentifier" : "int";
						if (n == 0) return DBNull.Value;
						switch (tok)
						{
							case 0x26: { long v = 0; for (int i = 0; i < n; i++) v |= (long)d[Pos + i] << (8 * i); Pos += n; if (n == 1) return v; if (n == 2) return (long)(short)v; if (n == 4) return (long)(int)v; return v; }
							case 0x68: return U8() != 0;
							case 0x6D: if (n == 4) { var f = BitConverter.ToSingle(d, Pos); Pos += 4; return (double)f; } else { var f = BitConverter.ToDouble(d, Pos); Pos += 8; return f; }
							case 0x6E: return n == 8 ? Money8() : (decimal)(int)U32() / 10000m;
							case 0x6F: return n == 8 ? DateTime8() : DateTime4();
							default: return new Guid(Bytes(16));
						}
					}
				case 0x6A: case 0x6C:
					{
						U8(); type.Name = "decimal"; type.Precision = (byte)U8(); type.Scale = (byte)U8();
						int n = U8();
						if (n == 0) return DBNull.Value;
						int sign = U8();
						var mag = new System.Numerics.BigInteger(Bytes(n - 1), true);
						decimal v = (decimal)mag;
						for (int i = 0; i < type.Scale; i++) v /= 10;
						return sign == 1 ? v : -v;
					}
				case 0x28: { type.Name = "date"; int n = U8(); if (n == 0) return DBNull.Value; int days = d[Pos] | d[Pos + 1] << 8 | d[Pos + 2] << 16; Pos += 3; return DateTime.MinValue.AddDays(days); }
				case 0x29: case 0x2A: case 0x2B:
					{
						int scale = U8();
						type.Name = tok == 0x29 ? "time" : "datetime";
						int n = U8();
						if (n == 0) return DBNull.Value;
						int tl = scale <= 2 ? 3 : scale <= 4 ? 4 : 5;
						long t = 0;
						for (int i = 0; i < tl; i++) t |= (long)d[Pos + i] << (8 * i);
						Pos += tl;
						for (int i = scale; i < 7; i++) t *= 10;
						if (tok == 0x29) return new TimeSpan(t);
						int days = d[Pos] | d[Pos + 1] << 8 | d[Pos + 2] << 16; Pos += 3;
						var r = DateTime.MinValue.AddDays(days).AddTicks(t);
						// The offset is folded into the time and then dropped, so a datetimeoffset
						// parameter comes back as a plain DateTime, whereas SQL Server keeps the
						// offset as part of the value.
						if (tok == 0x2B) { short off = (short)U16(); r = r.AddMinutes(off); }
						return r;
					}
				case 0xE7: case 0xA7: case 0xEF: case 0xAF: case 0xA5: case 0xAD:
					{
						int max = U16();
						bool text = tok != 0xA5 && tok != 0xAD;
						if (text) Bytes(5);
						type.Name = text ? "nvarchar" : "varbinary";
						type.Length = max == 0xFFFF ? -1 : max;
						byte[] b;
						if (max == 0xFFFF) b = Plp();
						else { int n = U16(); b = n == 0xFFFF ? null : Bytes(n); }
						if (b == null) return DBNull.Value;
						if (!text) return b;
						// The five collation bytes are skipped, so single-byte text is decoded as
						// Latin-1 whatever code page that collation names, whereas SQL Server
						// decodes it by the collation.
						return tok == 0xE7 || tok == 0xEF ? Encoding.Unicode.GetString(b) : Encoding.Latin1.GetString(b);
					}
				case 0x63: case 0x23: case 0x22:
					{
						U32();
						if (tok != 0x22) Bytes(5);
						type.Name = tok == 0x22 ? "varbinary" : "nvarchar"; type.Length = -1;
						int n = (int)U32();
						if (n == -1) return DBNull.Value;
						var b = Bytes(n);
						if (tok == 0x22) return b;
						return tok == 0x63 ? Encoding.Unicode.GetString(b) : Encoding.Latin1.GetString(b);
					}
				default: throw new SqlError(8016, "The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Type 0x" + tok.ToString("X2") + " is not supported.");
			}
		}

		byte[] Plp()
		{
			long total = I64();
			if (total == -1) return null;
			var ms = new MemoryStream();
			while (true)
			{
				int n = (int)U32();
				if (n == 0) break;
				ms.Write(d, Pos, n); Pos += n;
			}
			return ms.ToArray();
		}

		DateTime DateTime8()
		{
			int days = (int)U32(); uint ticks = U32();
			return TdsWriter.Base.AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3));
		}

		DateTime DateTime4()
		{
			int days = U16(); int mins = U16();
			return TdsWriter.Base.AddDays(days).AddMinutes(mins);
		}

		decimal Money8()
		{
			long hi = (int)U32(); long lo = U32();
			return (decimal)((hi << 32) | lo) / 10000m;
		}
	}

	// An error that goes back to the client as an ERROR token.
	class SqlError : Exception
	{
		public int Number, Class;
		public SqlError(int number, string message, int cls = 16) : base(message) { Number = number; Class = cls; }
	}
}
