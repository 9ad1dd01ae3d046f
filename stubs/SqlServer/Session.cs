// Stand-in for Microsoft SQL Server: one client connection. It answers PRELOGIN and LOGIN7,
// then runs SQL batches, RPC calls (sp_executesql and the system procedures) and
// transaction requests against the SQLite file of its current database.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServer
{
	partial class Session
	{
		readonly Server server;
		readonly TcpClient client;
		readonly Stream stream;
		readonly int spid;
		int packetSize = 4096;
		string user = "sa", loginDb = "master";
		public string Db;                   // current database
		SqliteConnection conn;
		TdsWriter w;
		bool inProc, noCount;
		long tranId;
		object lastIdentity = DBNull.Value;
		long rowCount;
		Dictionary<string, object> vars;
		Dictionary<string, string> varTypes;

		public Session(Server server, TcpClient client, int spid)
		{
			this.server = server;
			this.client = client;
			this.spid = spid;
			stream = client.GetStream();
		}

		// Ends the session at once: it leaves the server before the statement that killed it returns.
		public void Kill() { server.Left(this); try { client.Close(); } catch { } }

		public void Run()
		{
			try
			{
				while (true)
				{
					var msg = TdsIo.Read(stream);
					if (msg == null) break;
					w = new TdsWriter();
					bool close = false;
					if ((msg.Status & 0x18) != 0) Reset();
					switch (msg.Type)
					{
						case TdsIo.PreLogin: PreLogin(); break;
						case TdsIo.Login7: try { close = !Login(msg.Data); } catch (Exception e) when (!(e is IOException)) { Fail(Unexpected(e), 0xFD); close = true; } break;
						case TdsIo.SqlBatch: Batch(msg.Data); break;
						case TdsIo.Rpc: Rpc(msg.Data); break;
						case TdsIo.TransMgr: Transaction(msg.Data); break;
						case TdsIo.Attention: w.Done(0xFD, 0x20, 0, 0); break;
						default: Fail(new SqlError(4014, "Unsupported TDS packet type " + msg.Type + ".", 20), 0xFD); close = true; break;
					}
					TdsIo.Write(stream, TdsIo.Reply, w.Buf.ToArray(), packetSize);
					if (close) break;
				}
			}
			catch (IOException) { }
			catch (ObjectDisposedException) { }
			catch (Exception e) { Console.Error.WriteLine("session " + spid + ": " + e); }
			finally
			{
				server.Left(this);
				conn?.Dispose();
				client.Close();
			}
		}

		void PreLogin()
		{
			// VERSION, ENCRYPTION (not supported: no TLS), INSTOPT, THREADID, MARS
			var opts = new (int token, byte[] data)[]
			{
				(0, new byte[] { 13, 0, 0x13, 0x88, 0, 0 }),
				(1, new byte[] { 2 }),
				(2, new byte[] { 0 }),
				(3, BitConverter.GetBytes(spid)),
				(4, new byte[] { 0 }),
			};
			int off = opts.Length * 5 + 1;
			foreach (var (token, data) in opts)
			{
				w.U8(token); w.U8(off >> 8); w.U8(off); w.U8(data.Length >> 8); w.U8(data.Length);
				off += data.Length;
			}
			w.U8(0xFF);
			foreach (var o in opts) w.Bytes(o.data);
		}

		bool Login(byte[] d)
		{
			string Str(int at) { int o = BitConverter.ToUInt16(d, at), n = BitConverter.ToUInt16(d, at + 2); return Encoding.Unicode.GetString(d, o, n * 2); }
			int size = BitConverter.ToInt32(d, 8);
			// The password field of the login packet is never read, so any user name and password
			// log in here, unlike SQL Server, which checks them.
			user = Str(40);
			string db = Str(68);
			if (string.IsNullOrEmpty(db)) db = "master";
			var entry = server.Catalog.Find(db);
			if (entry == null || !File.Exists(entry.File))
			{
				w.Message(true, 4060, 1, 11, "Cannot open database \"" + db + "\" requested by the login. The login failed.", server.Name, 1);
				w.Message(true, 18456, 1, 14, "Login failed for user '" + user + "'.", server.Name, 1);
				w.Done(0xFD, 0x02, 0, 0);
				return false;
			}
			loginDb = entry.Name;
			Use(entry);
			w.EnvChange(1, Db, "master");
			w.Message(false, 5701, 2, 0, "Changed database context to '" + Db + "'.", server.Name, 1);
			w.EnvChange(2, "us_english", "");
			w.Message(false, 5703, 1, 0, "Changed language setting to us_english.", server.Name, 1);
			w.EnvCollation();
			if (size >= 512 && size <= 32767) packetSize = size;
			w.EnvChange(4, packetSize.ToString(), "4096");
			w.LoginAck("Microsoft SQL Server");
			w.Done(0xFD, 0, 0, 0);
			return true;
		}

		// A pooled connection handed out again: back to the login database with a clean state.
		void Reset()
		{
			if (tranId != 0) { try { Sqlite("ROLLBACK"); } catch { } tranId = 0; }
			noCount = false;
			lastIdentity = DBNull.Value;
			if (!string.Equals(Db, loginDb, StringComparison.OrdinalIgnoreCase))
			{
				var e = server.Catalog.Find(loginDb);
				if (e != null) Use(e);
			}
		}

		// Opens the SQLite file of a database as the session's current database.
		void Use(DbEntry e)
		{
			conn?.Dispose();
			conn = new SqliteConnection("Data Source=" + e.File + ";Pooling=False;Default Timeout=30");
			conn.Open();
			Funcs.Register(conn);
			Db = e.Name;
			string m = "main";
			if (!string.Equals(e.Name, "master", StringComparison.OrdinalIgnoreCase))
			{
				Sqlite("ATTACH DATABASE " + Translator.Lit(server.Catalog.MasterFile) + " AS mastercat");
				m = "mastercat";
			}
			Sqlite("PRAGMA busy_timeout = 30000");
			// With synchronous OFF, SQLite does not wait for writes to reach the disk, so a system
			// crash or power loss can lose transactions that were already reported as committed.
			Sqlite("PRAGMA synchronous = OFF");
			foreach (var v in Catalog.Views(m, e.Name)) Sqlite(v);
		}

		int Sqlite(string sql)
		{
			using var cmd = conn.CreateCommand();
			cmd.CommandText = sql;
			return cmd.ExecuteNonQuery();
		}

		void Batch(byte[] d)
		{
			var r = new TdsReader(d);
			r.SkipAllHeaders();
			string sql = Encoding.Unicode.GetString(d, r.Pos, d.Length - r.Pos);
			inProc = false;
			NewScope();
			try
			{
				RunSql(sql);
				w.Done(0xFD, 0, 0, 0);
			}
			catch (SqlError e) { Fail(e, 0xFD); }
			catch (Return) { w.Done(0xFD, 0, 0, 0); }
			catch (Exception e) when (!(e is IOException)) { Fail(Unexpected(e), 0xFD); }
		}

		static SqlError Unexpected(Exception e)
		{
			Console.Error.WriteLine(e);
			return e is SqliteException se ? Map(se) : new SqlError(50000, e.Message);
		}

		void NewScope()
		{
			vars = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
			varTypes = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
		}

		void Fail(SqlError e, byte token)
		{
			w.Message(true, e.Number, 1, e.Class, e.Message, server.Name, 1);
			w.Done(token, 0x02, 0, 0);
		}

		void Rpc(byte[] d)
		{
			var r = new TdsReader(d);
			r.SkipAllHeaders();
			int nameLen = r.U16();
			string proc;
			if (nameLen == 0xFFFF)
			{
				int id = r.U16();
				proc = id == 10 ? "sp_executesql" : id == 12 ? "sp_prepare" : id == 13 ? "sp_prepexec" : "proc#" + id;
			}
			else proc = r.Chars(nameLen);
			r.U16();
			var args = new List<(string name, object value, SqlType type)>();
			while (!r.End)
			{
				int b = d[r.Pos];
				if (b == 0xFF || b == 0x80) break;
				string name = r.BVarChar();
				r.U8();
				object v = r.TypedValue(out SqlType ty);
				args.Add((name, v, ty));
			}
			inProc = true;
			NewScope();
			try
			{
				int status = Procedure(proc, args);
				w.ReturnStatus(status);
				w.Done(0xFE, 0, 0, 0);
			}
			catch (SqlError e) { Fail(e, 0xFE); }
			catch (Return) { w.ReturnStatus(0); w.Done(0xFE, 0, 0, 0); }
			catch (Exception e) when (!(e is IOException)) { Fail(Unexpected(e), 0xFE); }
		}

		void Transaction(byte[] d)
		{
			var r = new TdsReader(d);
			r.SkipAllHeaders();
			int type = r.U16();
			try
			{
				switch (type)
				{
					case 5: Begin(); break;
					case 7: Commit(); break;
					case 8: Rollback(); break;
					// Type 9 is a savepoint request. It is answered as done but sets no savepoint,
					// and Rollback always ends the whole transaction. SQL Server marks the
					// savepoint and can roll back to it alone.
					case 9: break;
					default: throw new SqlError(3910, "Transaction request " + type + " is not supported.");
				}
				w.Done(0xFD, 0, 0, 0);
			}
			catch (SqlError e) { Fail(e, 0xFD); }
			catch (Exception e) when (!(e is IOException)) { Fail(Unexpected(e), 0xFD); }
		}

		void Begin()
		{
			// A BEGIN inside an open transaction does nothing here, so the first COMMIT ends
			// everything. SQL Server instead nests it, raising @@TRANCOUNT, and only the outermost
			// COMMIT commits.
			if (tranId != 0) return;
			Sqlite("BEGIN");
			tranId = server.NextTransaction();
			w.EnvTransaction(8, tranId, 0);
		}

		void Commit()
		{
			if (tranId == 0) throw new SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
			Sqlite("COMMIT");
			w.EnvTransaction(9, 0, tranId);
			tranId = 0;
		}

		void Rollback()
		{
			if (tranId == 0) throw new SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
			Sqlite("ROLLBACK");
			w.EnvTransaction(10, 0, tranId);
			tranId = 0;
		}

		// Ends the statement: DONE inside a batch, DONEINPROC inside a procedure.
		void Done(int curCmd, long count, bool counted)
		{
			int status = 0x01 | (counted && !noCount ? 0x10 : 0);
			w.Done(inProc ? (byte)0xFF : (byte)0xFD, status, curCmd, counted ? count : 0);
		}

		void Info(int number, string text) => w.Message(false, number, 1, 0, text, server.Name, 1);

		class Return : Exception { }
	}
}
