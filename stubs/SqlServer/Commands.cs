// Stand-in for Microsoft SQL Server: databases as files (CREATE/DROP/ALTER DATABASE, attach,
// detach, BACKUP and RESTORE), EXEC and the system procedures the clients call.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.Json;
using Microsoft.Data.Sqlite;

namespace SqlServer
{
	partial class Session
	{
		// ---- databases ----

		void CreateDatabase(List<Token> st, int i)
		{
			string name = Name(st, i);
			string file = null, log = null;
			bool inLog = false, attach = false;
			// Only the first FILENAME before LOG ON, the first after it, and FOR ATTACH are read.
			// SIZE, MAXSIZE, FILEGROWTH, COLLATE and any further files are ignored, where SQL
			// Server honours them.
			for (int j = i + 1; j < st.Count; j++)
			{
				if (st[j].Is("LOG") && j + 1 < st.Count && st[j + 1].Is("ON")) inLog = true;
				if (st[j].Is("FILENAME") && j + 2 < st.Count && st[j + 1].IsOp("="))
				{
					if (st[j + 2].Kind != Tk.Str && st[j + 2].Kind != Tk.Var) throw new SqlError(102, "Incorrect syntax near '" + st[j + 2].Text + "'.");
					string f = Name(st, j + 2);
					if (inLog) log ??= f; else file ??= f;
				}
				if (st[j].Is("FOR") && j + 1 < st.Count && st[j + 1].Text.StartsWith("ATTACH", StringComparison.OrdinalIgnoreCase)) attach = true;
			}
			AddDatabase(name, file, log, attach);
			Done(0, 0, false);
		}

		void AddDatabase(string name, string file, string log, bool attach)
		{
			var cat = server.Catalog;
			lock (cat.Gate)
			{
				if (cat.Find(name) != null) throw new SqlError(1801, "Database '" + name + "' already exists. Choose a different database name.");
				file = file != null ? Catalog.Local(file) : Path.Combine(cat.Folder, name + ".mdf");
				log = log != null ? Catalog.Local(log) : attach ? null : Path.Combine(Path.GetDirectoryName(file), Path.GetFileNameWithoutExtension(file) + "_log.ldf");
				var other = cat.ByFile(file);
				if (other != null) throw new SqlError(1834, "The file '" + file + "' cannot be overwritten.  It is being used by database '" + other.Name + "'.");
				if (!Directory.Exists(Path.GetDirectoryName(file)))
					throw new SqlError(5133, "Directory lookup for the file \"" + file + "\" failed with the operating system error 3(The system cannot find the path specified.).");
				if (attach)
				{
					if (!File.Exists(file)) throw new SqlError(5120, "Unable to open the physical file \"" + file + "\". Operating system error 2: \"2(The system cannot find the file specified.)\".");
					// Attach accepts only SQLite files, so a data file written by SQL Server fails
					// this header check with 5172.
					if (!IsSqlite(file)) throw new SqlError(5172, "The header for file '" + file + "' is not a valid database file header.");
					log ??= Path.Combine(Path.GetDirectoryName(file), Path.GetFileNameWithoutExtension(file) + "_log.ldf");
				}
				else
				{
					if (File.Exists(file)) throw new SqlError(5170, "Cannot create file '" + file + "' because it already exists. Change the file path or the file name, and retry the operation.");
					using var c = new SqliteConnection("Data Source=" + file + ";Pooling=False");
					c.Open();
					using var cmd = c.CreateCommand();
					cmd.CommandText = "CREATE TABLE __tsql_identity (tbl TEXT PRIMARY KEY COLLATE NOCASE, col TEXT, seed INTEGER, inc INTEGER, cur INTEGER)";
					cmd.ExecuteNonQuery();
				}
				if (!File.Exists(log)) File.WriteAllBytes(log, new byte[0]);
				cat.Add(new DbEntry { Name = name, File = file, Log = log });
			}
		}

		static bool IsSqlite(string file)
		{
			var head = new byte[16];
			using var f = File.OpenRead(file);
			return f.Read(head, 0, 16) == 16 && Encoding.ASCII.GetString(head, 0, 15) == "SQLite format 3";
		}

		DbEntry Existing(string name, int number = 911)
		{
			var e = server.Catalog.Find(name);
			if (e == null) throw new SqlError(number, number == 911 ? "Database '" + name + "' does not exist. Make sure that the name is entered correctly." :
				"User does not have permission to alter database '" + name + "', the database does not exist, or the database is not in a state that allows access checks.");
			return e;
		}

		void InUse(DbEntry e, int number, string message)
		{
			if (string.Equals(Db, e.Name, StringComparison.OrdinalIgnoreCase)) throw new SqlError(number, message);
			if (server.Users(e.Name, this).Count > 0) throw new SqlError(number, message);
		}

		void DropDatabase(string name)
		{
			lock (server.Catalog.Gate)
			{
				var e = Existing(name, 3701);
				if (e.Name.Equals("master", StringComparison.OrdinalIgnoreCase)) throw new SqlError(3708, "Cannot drop the database 'master' because it is a system database.");
				InUse(e, 3702, "Cannot drop database \"" + e.Name + "\" because it is currently in use.");
				server.Catalog.Remove(e.Name);
				File.Delete(e.File);
				if (e.Log != null) File.Delete(e.Log);
			}
		}

		void Detach(string name)
		{
			lock (server.Catalog.Gate)
			{
				var e = Existing(name);
				if (e.Name.Equals("master", StringComparison.OrdinalIgnoreCase)) throw new SqlError(3708, "Cannot detach the database 'master' because it is a system database.");
				InUse(e, 3703, "Cannot detach the database '" + e.Name + "' because it is currently in use.");
				server.Catalog.Remove(e.Name);
			}
		}

		void AlterDatabase(List<Token> st)
		{
			string name = st[2].Is("CURRENT") ? Db : Name(st, 2);
			var e = Existing(name, 5011);
			if (st.Count > 3 && st[3].Is("MODIFY") && st[4].Is("NAME"))
			{
				string newName = Name(st, 6);
				lock (server.Catalog.Gate)
				{
					if (server.Catalog.Find(newName) != null) throw new SqlError(1801, "Database '" + newName + "' already exists. Choose a different database name.");
					server.Catalog.Rename(e.Name, newName);
					server.Renamed(e.Name, newName);
				}
				Info(5021, "The database name '" + newName + "' has been set.");
				Done(0, 0, false);
				return;
			}
			// Only the check and the killing of other sessions are done. This method records no
			// single-user, offline or restricted state, and it ignores every other SET option. Any
			// ROLLBACK option, AFTER n included, kills the other sessions at once.
			bool exclusive = st.Any(t => t.Is("SINGLE_USER") || t.Is("OFFLINE") || t.Is("RESTRICTED_USER"));
			bool rollback = st.Any(t => t.Is("ROLLBACK"));
			if (exclusive)
			{
				var others = server.Users(e.Name, this);
				if (others.Count > 0 && !rollback) throw new SqlError(5070, "Database state cannot be changed while other users are using the database '" + e.Name + "'");
				foreach (var s in others) s.Kill();
				if (others.Count > 0) Info(5060, "Nonqualified transactions are being rolled back. Estimated rollback completion: 100%.");
			}
			Done(0, 0, false);
		}

		// ---- EXEC and procedures ----

		void Exec(List<Token> st)
		{
			int i = 1;
			string retVar = null;
			if (st[i].Kind == Tk.Var && i + 1 < st.Count && st[i + 1].IsOp("=")) { retVar = st[i].Text.TrimStart('@'); i += 2; }
			if (st[i].IsOp("("))
			{
				int close = Translator.Close(st, i);
				string sql = Values.ToText(Eval(st.GetRange(i + 1, close - i - 1)));
				var save = (vars, varTypes);
				NewScope();
				try { RunSql(sql); } finally { (vars, varTypes) = save; }
				return;
			}
			string proc = LastPart(st, i);
			i = NameEnd(st, i);
			var args = new List<(string name, object value, SqlType type)>();
			var cur = new List<Token>();
			var parts = new List<List<Token>>();
			int d = 0;
			for (; i < st.Count; i++)
			{
				if (st[i].IsOp("(")) d++; else if (st[i].IsOp(")")) d--;
				if (d == 0 && st[i].IsOp(",")) { parts.Add(cur); cur = new List<Token>(); continue; }
				cur.Add(st[i]);
			}
			if (cur.Count > 0) parts.Add(cur);
			foreach (var a in parts)
			{
				var v = a;
				string name = "";
				if (v.Count >= 2 && v[0].Kind == Tk.Var && v[1].IsOp("=")) { name = v[0].Text; v = v.GetRange(2, v.Count - 2); }
				if (v.Count > 1 && (v[v.Count - 1].Is("OUTPUT") || v[v.Count - 1].Is("OUT"))) v = v.GetRange(0, v.Count - 1);
				object value;
				if (v.Count == 1 && v[0].Kind == Tk.Ident && !v[0].Is("NULL")) value = v[0].Text;
				else if (v.Count == 1 && v[0].Kind == Tk.Num) value = v[0].Text.Contains('.') ? (object)double.Parse(v[0].Text, CultureInfo.InvariantCulture) : long.Parse(v[0].Text, CultureInfo.InvariantCulture);
				else value = Eval(v);
				args.Add((name, value, null));
			}
			bool saveProc = inProc;
			inProc = true;
			int status;
			try { status = Procedure(proc, args); }
			finally { inProc = saveProc; }
			if (retVar != null) Assign(retVar, (long)status);
			Done(0, 0, false);
		}

		static object Arg(List<(string name, object value, SqlType type)> args, int pos, string name)
		{
			foreach (var a in args) if (a.name.Equals(name, StringComparison.OrdinalIgnoreCase)) return a.value;
			int k = 0;
			foreach (var a in args)
			{
				if (a.name != "") continue;
				if (k++ == pos) return a.value;
			}
			return DBNull.Value;
		}

		static string ArgText(List<(string name, object value, SqlType type)> args, int pos, string name)
		{
			var v = Arg(args, pos, name);
			return v is DBNull ? null : Values.ToText(v);
		}

		int Procedure(string proc, List<(string name, object value, SqlType type)> args)
		{
			string p = proc.ToLowerInvariant();
			int dot = p.LastIndexOf('.');
			if (dot >= 0) p = p.Substring(dot + 1);
			p = p.Trim('[', ']');
			switch (p)
			{
				case "sp_executesql":
					{
						string sql = ArgText(args, 0, "@stmt") ?? "";
						var save = (vars, varTypes);
						NewScope();
						// Values are bound only by name. The @params declarations are not read and
						// unnamed values are dropped, whereas SQL Server binds values by position
						// too. Nothing here copies OUTPUT values back to the caller.
						foreach (var a in args.Skip(2)) if (a.name != "") vars[a.name.TrimStart('@')] = Values.ToStorage(a.value, a.type);
						try { RunSql(sql); } finally { (vars, varTypes) = save; }
						return 0;
					}
				case "sp_databases":
					{
						var rows = server.Catalog.All().Where(e => File.Exists(e.File)).OrderBy(e => e.Name, StringComparer.OrdinalIgnoreCase)
							.Select(e => new object[] { e.Name, (FileKb(e.File) + FileKb(e.Log)), DBNull.Value }).ToList();
						Result(new[] { ("DATABASE_NAME", "nvarchar(128)"), ("DATABASE_SIZE", "int"), ("REMARKS", "varchar(254)") }, rows);
						return 0;
					}
				case "sp_helpdb": HelpDb(ArgText(args, 0, "@dbname")); return 0;
				case "sp_attach_db":
					AddDatabase(ArgText(args, 0, "@dbname"), ArgText(args, 1, "@filename1"), ArgText(args, 2, "@filename2"), true);
					return 0;
				case "sp_detach_db": Detach(ArgText(args, 0, "@dbname")); return 0;
				// A server role: this server keeps no permissions, so it changes nothing.
				case "sp_addsrvrolemember":
					return 0;
			}
			throw new SqlError(2812, "Could not find stored procedure '" + proc + "'.");
		}

		static long FileKb(string f) => f != null && File.Exists(f) ? (new FileInfo(f).Length + 1023) / 1024 : 0;

		void Result((string name, string type)[] cols, List<object[]> rows)
		{
			var c = cols.Select(x => new Column { Name = x.name, Type = SqlType.Parse(x.type) }).ToList();
			w.ColMetadata(c);
			foreach (var r in rows) w.Row(c, r);
			Done(0xC1, rows.Count, true);
		}

		void HelpDb(string name)
		{
			var list = name == null ? server.Catalog.All() : new List<DbEntry> { Existing(name, 15010) };
			string Size(DbEntry e) => ((FileKb(e.File) + FileKb(e.Log)) / 1024.0).ToString("F2", CultureInfo.InvariantCulture).PadLeft(10) + " MB";
			// The owner is always sa and the status text is fixed, where SQL Server reports each
			// database's own owner and settings.
			Result(new[] { ("name", "nvarchar(128)"), ("db_size", "nvarchar(13)"), ("owner", "nvarchar(128)"), ("dbid", "smallint"), ("created", "nvarchar(11)"), ("status", "nvarchar(600)"), ("compatibility_level", "tinyint") },
				list.Select(e => new object[] { e.Name, Size(e), "sa", e.Id, Values.ToDate(e.Created).ToString("MMM dd yyyy", CultureInfo.InvariantCulture),
					"Status=ONLINE, Updateability=READ_WRITE, UserAccess=MULTI_USER, Recovery=SIMPLE, Version=852, Collation=SQL_Latin1_General_CP1_CI_AS", 130L }).ToList());
			if (name == null) return;
			var e1 = list[0];
			var files = new List<object[]> { new object[] { e1.Name, 1L, e1.File, "PRIMARY", FileKb(e1.File) + " KB", "Unlimited", "1024 KB", "data only" } };
			if (e1.Log != null) files.Add(new object[] { e1.Name + "_log", 2L, e1.Log, DBNull.Value, FileKb(e1.Log) + " KB", "2147483648 KB", "10%", "log only" });
			Result(new[] { ("name", "nchar(128)"), ("fileid", "smallint"), ("filename", "nchar(260)"), ("filegroup", "nvarchar(128)"), ("size", "nvarchar(18)"), ("maxsize", "nvarchar(18)"), ("growth", "nvarchar(18)"), ("usage", "varchar(9)") }, files);
		}

		// ---- BACKUP and RESTORE: a backup file holds backup sets one after another ----

		class BackupSet
		{
			public string Name { get; set; }
			public string Description { get; set; }
			public string Database { get; set; }
			public string Date { get; set; }
			public string File { get; set; }
			public string Log { get; set; }
			[System.Text.Json.Serialization.JsonIgnore] public byte[] Data;
		}

		/// <summary>
		/// Each set is this magic text, then a length-prefixed JSON header, then an 8-byte length
		/// and a SQLite copy of the database. Backup files written by SQL Server are not in this
		/// form, so reading one fails with 3241.
		/// </summary>
		const string Magic = "TSQLBAK1";

		static List<BackupSet> ReadSets(string path)
		{
			var sets = new List<BackupSet>();
			using var f = new BinaryReader(File.OpenRead(path));
			while (f.BaseStream.Position < f.BaseStream.Length)
			{
				if (Encoding.ASCII.GetString(f.ReadBytes(8)) != Magic)
					throw new SqlError(3241, "The media family on device '" + path + "' is incorrectly formed. SQL Server cannot process this media family.");
				var set = JsonSerializer.Deserialize<BackupSet>(f.ReadString());
				set.Data = f.ReadBytes((int)f.ReadInt64());
				sets.Add(set);
			}
			return sets;
		}

		// The options after WITH: NAME = x, INIT, FILE = n, MOVE 'a' TO 'b', ...
		Dictionary<string, object> Options(List<Token> st, List<(string, string)> moves)
		{
			var o = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
			int w0 = st.FindIndex(t => t.Is("WITH"));
			if (w0 < 0) return o;
			for (int i = w0 + 1; i < st.Count; i++)
			{
				if (st[i].IsOp(",")) continue;
				string k = st[i].Text;
				if (st[i].Is("MOVE") && moves != null) { moves.Add((Values.ToText(Val(st[i + 1])), Values.ToText(Val(st[i + 3])))); i += 3; continue; }
				if (i + 2 < st.Count && st[i + 1].IsOp("=")) { o[k] = Val(st[i + 2]); i += 2; continue; }
				o[k] = true;
			}
			return o;
		}

		object Val(Token t) => t.Kind == Tk.Var ? Var(t.Text) : t.Kind == Tk.Num ? (object)long.Parse(t.Text, CultureInfo.InvariantCulture) : t.Text;

		string Disk(List<Token> st)
		{
			int i = st.FindIndex(t => t.Is("DISK"));
			if (i < 0 || i + 2 >= st.Count) throw new SqlError(3206, "No entry in sysdevices was found for the backup device. Use DISK = 'file'.");
			return Catalog.Local(Values.ToText(Val(st[i + 2])));
		}

		void Backup(List<Token> st)
		{
			// Every database counts as SIMPLE recovery, so BACKUP LOG always fails. Options such
			// as DIFFERENTIAL or COPY_ONLY are parsed but ignored, and each backup is a full copy.
			if (st[1].Is("LOG")) throw new SqlError(4208, "The statement BACKUP LOG is not allowed while the recovery model is SIMPLE. Use BACKUP DATABASE or change the recovery model using ALTER DATABASE.");
			var e = Existing(Name(st, 2));
			string disk = Disk(st);
			var o = Options(st, null);
			if (!Directory.Exists(Path.GetDirectoryName(disk)))
				throw new SqlError(3201, "Cannot open backup device '" + disk + "'. Operating system error 3(The system cannot find the path specified.).");
			var start = DateTime.Now;
			string tmp = Path.Combine(Path.GetDirectoryName(disk), ".tsql-backup-" + Guid.NewGuid().ToString("N"));
			byte[] data;
			try
			{
				using (var src = new SqliteConnection("Data Source=" + e.File + ";Pooling=False;Default Timeout=30"))
				using (var dst = new SqliteConnection("Data Source=" + tmp + ";Pooling=False"))
				{
					src.Open(); dst.Open();
					src.BackupDatabase(dst);
				}
				data = File.ReadAllBytes(tmp);
			}
			finally { File.Delete(tmp); }
			bool init = o.ContainsKey("INIT") || o.ContainsKey("FORMAT");
			int position = !init && File.Exists(disk) ? ReadSets(disk).Count + 1 : 1;
			var set = new BackupSet
			{
				Name = o.TryGetValue("NAME", out object n) ? Values.ToText(n) : null,
				Description = o.TryGetValue("DESCRIPTION", out object ds) ? Values.ToText(ds) : null,
				Database = e.Name, Date = start.ToString(Values.DateFormat, CultureInfo.InvariantCulture), File = e.File, Log = e.Log
			};
			using (var f = new BinaryWriter(new FileStream(disk, init ? FileMode.Create : FileMode.Append)))
			{
				f.Write(Encoding.ASCII.GetBytes(Magic));
				f.Write(JsonSerializer.Serialize(set));
				f.Write((long)data.Length);
				f.Write(data);
			}
			server.Catalog.NoteBackup(e.Name, disk, set.Name, position, data.Length, start);
			long pages = (data.Length + 8191) / 8192;
			// STATS gives one 100 percent message, where SQL Server reports progress in steps,
			// every 10 percent by default.
			if (o.ContainsKey("STATS")) Info(3211, "100 percent processed.");
			Info(4035, "Processed " + pages + " pages for database '" + e.Name + "', file '" + e.Name + "' on file " + position + ".");
			Info(3014, "BACKUP DATABASE successfully processed " + pages + " pages in " + (DateTime.Now - start).TotalSeconds.ToString("F3", CultureInfo.InvariantCulture) + " seconds.");
			Done(0, 0, false);
		}

		void Restore(List<Token> st)
		{
			string kind = st[1].Upper;
			string disk = Disk(st);
			var moves = new List<(string, string)>();
			var o = Options(st, moves);
			if (!File.Exists(disk)) throw new SqlError(3201, "Cannot open backup device '" + disk + "'. Operating system error 2(The system cannot find the file specified.).");
			var sets = ReadSets(disk);
			int fileNo = o.TryGetValue("FILE", out object fn) ? (int)Values.ToLong(fn) : 1;
			switch (kind)
			{
				case "VERIFYONLY":
					if (fileNo > sets.Count) throw new SqlError(3013, "VERIFY DATABASE is terminating abnormally.");
					// Every set on the device is checked, whichever FILE is named, and only each
					// set's SQLite header is tested.
					foreach (var s in sets) if (s.Data.Length < 16 || Encoding.ASCII.GetString(s.Data, 0, 15) != "SQLite format 3") throw new SqlError(3241, "The media family on device '" + disk + "' is incorrectly formed.");
					Info(3262, "The backup set on file " + fileNo + " is valid.");
					Done(0, 0, false);
					return;
				case "HEADERONLY":
					// BackupType is always 1, and only these seven of SQL Server's many columns
					// are returned.
					Result(new[] { ("BackupName", "nvarchar(128)"), ("BackupDescription", "nvarchar(255)"), ("BackupType", "smallint"), ("DatabaseName", "nvarchar(128)"), ("Position", "smallint"), ("BackupStartDate", "datetime"), ("BackupSize", "bigint") },
						sets.Select((s, i) => new object[] { (object)s.Name ?? DBNull.Value, (object)s.Description ?? DBNull.Value, 1L, s.Database, (long)(i + 1), s.Date, (long)s.Data.Length }).ToList());
					return;
				case "FILELISTONLY":
					{
						if (fileNo > sets.Count) throw new SqlError(4038, "Cannot find file ID " + fileNo + " on device '" + disk + "'.");
						var s = sets[fileNo - 1];
						Result(new[] { ("LogicalName", "nvarchar(128)"), ("PhysicalName", "nvarchar(260)"), ("Type", "char(1)"), ("FileGroupName", "nvarchar(128)"), ("Size", "bigint") },
							new List<object[]> { new object[] { s.Database, s.File, "D", "PRIMARY", (long)s.Data.Length }, new object[] { s.Database + "_log", (object)s.Log ?? DBNull.Value, "L", DBNull.Value, 0L } });
						return;
					}
				case "DATABASE": break;
				// RESTORE LOG and other kinds that SQL Server accepts fail here with 156.
				default: throw new SqlError(156, "RESTORE " + kind + " is not supported by this server.", 15);
			}
			string name = Name(st, 2);
			if (fileNo < 1 || fileNo > sets.Count) throw new SqlError(4038, "Cannot find file ID " + fileNo + " on device '" + disk + "'.");
			var set = sets[fileNo - 1];
			var start = DateTime.Now;
			lock (server.Catalog.Gate)
			{
				var e = server.Catalog.Find(name);
				if (e != null)
				{
					if (!e.Name.Equals(set.Database, StringComparison.OrdinalIgnoreCase) && !o.ContainsKey("REPLACE"))
						throw new SqlError(3154, "The backup set holds a backup of a database other than the existing '" + e.Name + "' database.");
					InUse(e, 3101, "Exclusive access could not be obtained because the database is in use.");
					// Restoring over an existing database keeps its file paths and ignores MOVE,
					// and the database is usable at once even WITH NORECOVERY. SQL Server would
					// move the files and leave the database restoring.
					Place(set.Data, e.File);
				}
				else
				{
					string file = set.File, log = set.Log;
					// A MOVE from the logical name <database>_log, or one whose target ends in
					// .ldf, sets the log. Any other MOVE sets the data file, where SQL Server
					// matches each MOVE to a file by its logical name. For example, MOVE 'Sales'
					// TO 'D:\x.mdf' sets the data file and MOVE 'Sales_log' TO 'D:\x_log.ldf' sets
					// the log.
					foreach (var (from, to) in moves)
					{
						if (from.Equals(set.Database + "_log", StringComparison.OrdinalIgnoreCase) || to.EndsWith(".ldf", StringComparison.OrdinalIgnoreCase)) log = to;
						else file = to;
					}
					file = Catalog.Local(file);
					log = log != null ? Catalog.Local(log) : null;
					var other = server.Catalog.ByFile(file);
					if (other != null) throw new SqlError(1834, "The file '" + file + "' cannot be overwritten.  It is being used by database '" + other.Name + "'.");
					if (!Directory.Exists(Path.GetDirectoryName(file)))
						throw new SqlError(5133, "Directory lookup for the file \"" + file + "\" failed with the operating system error 3(The system cannot find the path specified.).");
					Place(set.Data, file);
					log ??= Path.Combine(Path.GetDirectoryName(file), Path.GetFileNameWithoutExtension(file) + "_log.ldf");
					if (!File.Exists(log)) File.WriteAllBytes(log, new byte[0]);
					server.Catalog.Add(new DbEntry { Name = name, File = file, Log = log });
				}
			}
			long pages = (set.Data.Length + 8191) / 8192;
			Info(4035, "Processed " + pages + " pages for database '" + name + "', file '" + set.Database + "' on file " + fileNo + ".");
			Info(3014, "RESTORE DATABASE successfully processed " + pages + " pages in " + (DateTime.Now - start).TotalSeconds.ToString("F3", CultureInfo.InvariantCulture) + " seconds.");
			Done(0, 0, false);
		}

		// Writes a database file whole, replacing what was there.
		static void Place(byte[] data, string file)
		{
			string tmp = file + ".restoring";
			File.WriteAllBytes(tmp, data);
			File.Move(tmp, file, true);
		}
	}
}
