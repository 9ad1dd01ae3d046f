// Stand-in for Microsoft SQL Server: runs the statements of a T-SQL batch (control flow,
// variables, DDL and queries), handing each translated statement to SQLite.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServer
{
	partial class Session
	{
		void RunSql(string sql)
		{
			var stmts = Splitter.Split(Lexer.Read(sql));
			int i = 0;
			while (i < stmts.Count) i = Unit(stmts, i, true);
		}

		// Runs (or, when run is false, steps over) one statement or block; returns the next index.
		int Unit(List<List<Token>> s, int i, bool run)
		{
			var st = s[i];
			if (st[0].Is("IF"))
			{
				bool cond = run && Condition(st.GetRange(1, st.Count - 1));
				int next = i + 1 < s.Count ? Unit(s, i + 1, run && cond) : i + 1;
				if (next < s.Count && s[next].Count == 1 && s[next][0].Is("ELSE"))
					next = Unit(s, next + 1, run && !cond);
				return next;
			}
			if (st.Count == 1 && st[0].Is("BEGIN"))
			{
				int j = i + 1;
				while (j < s.Count && !(s[j].Count == 1 && s[j][0].Is("END"))) j = Unit(s, j, run);
				return j + 1;
			}
			if (st[0].Is("WHILE"))
			{
				int next = i + 1;
				for (int n = 0; ; n++)
				{
					bool cond = run && Condition(st.GetRange(1, st.Count - 1));
					next = Unit(s, i + 1, cond);
					if (!cond) break;
					// The loop stops with error 50000 after about a million passes. SQL Server
					// puts no such limit on WHILE.
					if (n > 1000000) throw new SqlError(50000, "WHILE loop ran too long.");
				}
				return next;
			}
			if (run) Statement(st);
			return i + 1;
		}

		Translator Tr() => new Translator { CatalogView = Catalog.ViewFor, DbName = Db };

		bool Condition(List<Token> cond)
		{
			var v = Scalar("SELECT CASE WHEN (" + Tr().Translate(cond) + ") THEN 1 ELSE 0 END");
			return v is long l && l != 0;
		}

		object Scalar(string sql)
		{
			using var cmd = Command(sql);
			var v = cmd.ExecuteScalar();
			return v ?? DBNull.Value;
		}

		SqliteCommand Command(string sql)
		{
			var cmd = conn.CreateCommand();
			cmd.CommandText = sql;
			foreach (var kv in vars) cmd.Parameters.AddWithValue("@" + kv.Key.TrimStart('@').ToLowerInvariant(), kv.Value ?? DBNull.Value);
			cmd.Parameters.AddWithValue("@__identity", lastIdentity);
			cmd.Parameters.AddWithValue("@__rowcount", rowCount);
			cmd.Parameters.AddWithValue("@__error", 0L);
			cmd.Parameters.AddWithValue("@__trancount", tranId != 0 ? 1L : 0L);
			cmd.Parameters.AddWithValue("@__spid", (long)spid);
			cmd.Parameters.AddWithValue("@__servername", server.Name);
			// The version text is fixed and names SQLite, whereas SQL Server reports its own
			// build.
			cmd.Parameters.AddWithValue("@__version", "Microsoft SQL Server 2016 (SP2) - 13.0.5000.0 (stand-in over SQLite " + conn.ServerVersion + ")");
			return cmd;
		}

		void Statement(List<Token> st)
		{
			string k = st[0].Upper, k2 = st.Count > 1 ? st[1].Upper : "";
			switch (k)
			{
				case "USE": UseDb(Name(st, 1)); Done(0, 0, false); return;
				case "SET": Set(st); return;
				case "DECLARE": Declare(st); return;
				case "RETURN": throw new Return();
				case "BEGIN": if (k2 == "TRAN" || k2 == "TRANSACTION") { Begin(); Done(0, 0, false); return; } break;
				case "COMMIT": Commit(); Done(0, 0, false); return;
				case "ROLLBACK": Rollback(); Done(0, 0, false); return;
				case "EXEC": case "EXECUTE": Exec(st); return;
				case "BACKUP": Backup(st); return;
				case "RESTORE": Restore(st); return;
				case "CREATE": Create(st); return;
				case "DROP": Drop(st); return;
				case "ALTER": Alter(st); return;
				case "SELECT": case "INSERT": case "UPDATE": case "DELETE": case "WITH": Query(st); return;
			}
			throw new SqlError(156, "Incorrect syntax near the keyword '" + st[0].Text + "'.", 15);
		}

		// A name written as [x], x, 'x' or @variable.
		string Name(List<Token> st, int i)
		{
			var t = st[i];
			if (t.Kind == Tk.Var) return Values.ToText(Var(t.Text));
			return t.Text;
		}

		object Var(string name)
		{
			if (!vars.TryGetValue(name.TrimStart('@'), out object v)) throw new SqlError(137, "Must declare the scalar variable \"" + name + "\".", 15);
			return v;
		}

		object Eval(List<Token> expr)
		{
			if (expr.Count == 1 && expr[0].Kind == Tk.Str) return expr[0].Text;
			if (expr.Count == 1 && expr[0].Kind == Tk.Var) return Var(expr[0].Text);
			return Scalar("SELECT " + Tr().Translate(expr));
		}

		void UseDb(string name)
		{
			var e = server.Catalog.Find(name);
			if (e == null) throw new SqlError(911, "Database '" + name + "' does not exist. Make sure that the name is entered correctly.");
			if (tranId != 0) throw new SqlError(226, "USE statement not allowed within multi-statement transaction.");
			string old = Db;
			Use(e);
			w.EnvChange(1, Db, old);
			Info(5701, "Changed database context to '" + Db + "'.");
		}

		void Set(List<Token> st)
		{
			if (st.Count > 1 && st[1].Kind == Tk.Var)
			{
				string name = st[1].Text.TrimStart('@');
				var v = Eval(st.GetRange(3, st.Count - 3));
				Assign(name, v);
				Done(0, 0, false);
				return;
			}
			string opt = st.Count > 1 ? st[1].Upper : "";
			bool on = st.Count > 0 && st[st.Count - 1].Is("ON");
			// Of the SET options only NOCOUNT is kept. Every other option is accepted and ignored
			// here, whereas SQL Server applies it.
			if (opt == "NOCOUNT") noCount = on;
			Done(0, 0, false);
		}

		void Assign(string name, object v)
		{
			if (!vars.ContainsKey(name)) throw new SqlError(137, "Must declare the scalar variable \"@" + name + "\".", 15);
			if (varTypes.TryGetValue(name, out string ty) && !(v is DBNull)) v = Funcs.Convert(ty, v, -1);
			vars[name] = v;
		}

		void Declare(List<Token> st)
		{
			var items = new List<List<Token>>();
			var cur = new List<Token>();
			int d = 0;
			for (int i = 1; i < st.Count; i++)
			{
				if (st[i].IsOp("(")) d++; else if (st[i].IsOp(")")) d--;
				if (d == 0 && st[i].IsOp(",")) { items.Add(cur); cur = new List<Token>(); continue; }
				cur.Add(st[i]);
			}
			items.Add(cur);
			foreach (var it in items)
			{
				string name = it[0].Text.TrimStart('@');
				int ti = it.Count > 1 && it[1].Is("AS") ? 2 : 1;
				string ty = Translator.TypeText(it, ti, out int end);
				// Declaring a variable that already exists just resets it to NULL with the new
				// type. SQL Server rejects a second DECLARE of the same name in a batch.
				vars[name] = DBNull.Value;
				varTypes[name] = ty;
				if (end < it.Count && it[end].IsOp("=")) Assign(name, Eval(it.GetRange(end + 1, it.Count - end - 1)));
			}
			Done(0, 0, false);
		}

		// SELECT, INSERT, UPDATE, DELETE.
		void Query(List<Token> st)
		{
			st = new List<Token>(st);
			string k = st[0].Upper;
			int curCmd = k == "SELECT" || k == "WITH" ? 0xC1 : k == "INSERT" ? 0xC3 : k == "DELETE" ? 0xC4 : k == "UPDATE" ? 0xC5 : 0;
			string table = null;
			if (k == "DELETE")
			{
				int f = st.Count > 1 && st[1].Is("TOP") ? (st[2].IsOp("(") ? Translator.Close(st, 2) + 1 : 3) : 1;
				if (f < st.Count && !st[f].Is("FROM")) st.Insert(f, new Token { Kind = Tk.Ident, Text = "FROM" });
			}
			if (k == "INSERT")
			{
				if (!st[1].Is("INTO")) st.Insert(1, new Token { Kind = Tk.Ident, Text = "INTO" });
				table = LastPart(st, 2);
			}
			if (k == "UPDATE")
			{
				// SET t.col = ... : SQLite takes the bare column name
				int set = st.FindIndex(t => t.Is("SET"));
				int d = 0;
				for (int i = set + 1; set > 0 && i < st.Count; i++)
				{
					if (st[i].IsOp("(")) d++; else if (st[i].IsOp(")")) d--;
					else if (d == 0 && (st[i].Is("WHERE") || st[i].Is("FROM"))) break;
					if (d == 0 && i + 3 < st.Count && st[i].IsName && st[i + 1].IsOp(".") && st[i + 2].IsName && st[i + 3].IsOp("=") && (st[i - 1].Is("SET") || st[i - 1].IsOp(",")))
					{ st.RemoveRange(i, 2); }
				}
			}
			if (k == "SELECT" && AssignSelect(st)) return;
			var items = k == "SELECT" ? Translator.SelectList(st) : null;
			string sql = Tr().Translate(st);
			using var cmd = Command(sql);
			using var r = Run(cmd);
			if (r.FieldCount > 0)
			{
				var cols = Columns(r, items, out List<object[]> rows);
				var part = new TdsWriter();
				part.ColMetadata(cols);
				foreach (var row in rows) part.Row(cols, row);
				part.Buf.WriteTo(w.Buf);
				rowCount = rows.Count;
				Done(0xC1, rows.Count, true);
				return;
			}
			while (r.Read()) { }
			r.Close();
			rowCount = Math.Max(0, r.RecordsAffected);
			if (k == "INSERT" && rowCount > 0 && table != null) NoteIdentity(table);
			Done(curCmd, rowCount, curCmd != 0);
		}

		// The last part of a dotted name (db.dbo.x, db..x) that starts at i.
		static string LastPart(List<Token> st, int i) => st[NameEnd(st, i) - 1].Text;

		static int NameEnd(List<Token> st, int i)
		{
			i++;
			while (i + 1 < st.Count && st[i].IsOp("."))
			{
				while (i + 1 < st.Count && st[i + 1].IsOp(".")) i++;
				if (i + 1 < st.Count && st[i + 1].IsName) i += 2; else break;
			}
			return i;
		}

		SqliteDataReader Run(SqliteCommand cmd)
		{
			try { return cmd.ExecuteReader(); }
			catch (SqliteException e) { throw Map(e); }
			catch (InvalidOperationException e) when (e.Message.Contains("Must add values")) { throw new SqlError(137, "Must declare the scalar variable: " + e.Message, 15); }
		}

		// SQLite's error as the SQL Server error a client expects.
		static SqlError Map(SqliteException e)
		{
			string m = e.Message;
			int q1 = m.IndexOf('\''), q2 = m.LastIndexOf('\'');
			if (q1 >= 0 && q2 > q1) m = m.Substring(q1 + 1, q2 - q1 - 1);
			string detail = m.Contains(": ") ? m.Substring(m.LastIndexOf(": ", StringComparison.Ordinal) + 2).Trim() : m;
			if (m.Contains("no such table")) return new SqlError(208, "Invalid object name '" + detail + "'.");
			if (m.Contains("no such column")) return new SqlError(207, "Invalid column name '" + detail + "'.");
			if (m.Contains("UNIQUE constraint failed")) return new SqlError(2627, "Violation of PRIMARY KEY or UNIQUE constraint. Cannot insert duplicate key (" + detail + ").", 14);
			if (m.Contains("NOT NULL constraint failed")) return new SqlError(515, "Cannot insert the value NULL into column '" + detail + "'; column does not allow nulls.");
			if (m.Contains("already exists")) return new SqlError(2714, "There is already an object named '" + detail.Replace("table ", "").Replace("view ", "").Replace("index ", "") + "' in the database.");
			if (m.Contains("syntax error")) return new SqlError(102, "Incorrect syntax: " + detail, 15);
			if (m.Contains("CHECK constraint failed")) return new SqlError(547, "The statement conflicted with the CHECK constraint (" + detail + ").");
			if (m.Contains("database is locked")) return new SqlError(1222, "Lock request time out period exceeded.");
			return new SqlError(50000, m);
		}

		// SELECT @a = x, @b = y FROM ...: the variables take the values of the last row.
		bool AssignSelect(List<Token> st)
		{
			if (st.Count < 4 || st[1].Kind != Tk.Var || !st[2].IsOp("=")) return false;
			var targets = new List<string>();
			var outT = new List<Token> { st[0] };
			int d = 0;
			bool atItem = true;
			int i = 1;
			for (; i < st.Count; i++)
			{
				var t = st[i];
				if (t.IsOp("(")) d++; else if (t.IsOp(")")) d--;
				if (d == 0 && (t.Is("FROM") || t.Is("WHERE") || t.Is("ORDER") || t.Is("GROUP"))) break;
				if (atItem && t.Kind == Tk.Var && i + 1 < st.Count && st[i + 1].IsOp("=")) { targets.Add(t.Text.TrimStart('@')); i++; atItem = false; continue; }
				atItem = d == 0 && t.IsOp(",");
				outT.Add(t);
			}
			outT.AddRange(st.Skip(i));
			using var cmd = Command(Tr().Translate(outT));
			using var r = Run(cmd);
			object[] last = null;
			while (r.Read()) { last = new object[r.FieldCount]; r.GetValues(last); rowCount++; }
			if (last != null) for (int j = 0; j < targets.Count; j++) Assign(targets[j], last[j]);
			Done(0xC1, 0, false);
			return true;
		}

		void NoteIdentity(string table)
		{
			using var cmd = conn.CreateCommand();
			cmd.CommandText = "SELECT col FROM main.__tsql_identity WHERE tbl = @t";
			cmd.Parameters.AddWithValue("@t", table);
			object col;
			try { col = cmd.ExecuteScalar(); } catch (SqliteException) { return; }
			if (col == null) return;
			using var c2 = conn.CreateCommand();
			c2.CommandText = "SELECT " + Translator.Quote((string)col) + " FROM " + Translator.Quote(table) + " WHERE rowid = last_insert_rowid()";
			lastIdentity = c2.ExecuteScalar() ?? DBNull.Value;
		}

		// The result columns with their SQL Server types: the declared type of the column they come
		// from, the type a CONVERT names, or else the type of the values.
		List<Column> Columns(SqliteDataReader r, List<SelectItem> items, out List<object[]> rows)
		{
			int n = r.FieldCount;
			var schema = r.GetSchemaTable();
			rows = new List<object[]>();
			while (r.Read()) { var v = new object[n]; r.GetValues(v); rows.Add(v); }
			if (items != null && items.Count != n) items = null;
			var cols = new List<Column>();
			var decls = new Dictionary<string, Dictionary<string, string>>(StringComparer.OrdinalIgnoreCase);
			for (int i = 0; i < n; i++)
			{
				var c = new Column { Name = r.GetName(i) };
				var row = schema.Rows[i];
				string table = row["BaseTableName"] as string, column = row["BaseColumnName"] as string, schemaName = row["BaseCatalogName"] as string;
				if (items != null && items[i].Unnamed) c.Name = "";
				if (items != null && items[i].Type != null) c.Type = items[i].Type;
				else if (!string.IsNullOrEmpty(table) && !string.IsNullOrEmpty(column))
					c.Type = SqlType.Parse(Declared(decls, schemaName ?? "main", table, column));
				if (c.Type == null) c.Type = Values.Infer(rows, i);
				if (c.Type.Name == "nvarchar" && c.Type.Length >= 0)
				{
					int longest = rows.Select(x => x[i] is string s ? s.Length * 2 : x[i] is DBNull ? 0 : Values.ToText(x[i]).Length * 2).DefaultIfEmpty(0).Max();
					if (longest > c.Type.Length) c.Type = new SqlType { Name = "nvarchar", Length = longest > 8000 ? -1 : 8000 };
				}
				if (c.Type.Name == "varbinary" && c.Type.Length >= 0)
				{
					int longest = rows.Select(x => x[i] is byte[] b ? b.Length : 0).DefaultIfEmpty(0).Max();
					if (longest > c.Type.Length) c.Type = new SqlType { Name = "varbinary", Length = longest > 8000 ? -1 : 8000 };
				}
				cols.Add(c);
			}
			return cols;
		}

		string Declared(Dictionary<string, Dictionary<string, string>> cache, string schema, string table, string column)
		{
			string key = schema + "." + table;
			if (!cache.TryGetValue(key, out var map))
			{
				map = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
				using var cmd = conn.CreateCommand();
				cmd.CommandText = "SELECT name, type FROM pragma_table_info(@t, @s)";
				cmd.Parameters.AddWithValue("@t", table);
				cmd.Parameters.AddWithValue("@s", schema);
				using var r = cmd.ExecuteReader();
				while (r.Read()) map[r.GetString(0)] = r.GetString(1);
				cache[key] = map;
			}
			return map.TryGetValue(column, out string d) ? d : null;
		}
	}
}
