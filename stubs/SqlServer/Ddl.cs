// Stand-in for Microsoft SQL Server: CREATE, DROP and ALTER of tables, views, indexes,
// databases and logins, written for SQLite (IDENTITY columns kept by a trigger, text columns
// compared without regard to case as SQL Server's default collation does).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

namespace SqlServer
{
	partial class Session
	{
		static Token Word(string w) => new Token { Kind = Tk.Ident, Text = w };

		void Create(List<Token> st)
		{
			int i = 1;
			bool unique = false;
			while (i < st.Count && (st[i].Is("UNIQUE") || st[i].Is("CLUSTERED") || st[i].Is("NONCLUSTERED"))) { unique |= st[i].Is("UNIQUE"); i++; }
			string what = st[i].Upper;
			switch (what)
			{
				case "DATABASE": CreateDatabase(st, i + 1); return;
				case "TABLE": CreateTable(st, i + 1); return;
				case "VIEW":
					{
						int asAt = st.FindIndex(i, t => t.Is("AS"));
						string name = LastPart(st, i + 1);
						string body = Tr().Translate(st, asAt + 1, st.Count);
						string cols = st[i + 2].IsOp("(") ? " (" + string.Join(", ", st.Skip(i + 3).TakeWhile(t => !t.IsOp(")")).Where(t => t.IsName).Select(t => Translator.Quote(t.Text))) + ")" : "";
						Ddl("CREATE VIEW " + Translator.Quote(name) + cols + " AS " + body);
						return;
					}
				case "INDEX":
					{
						string name = st[i + 1].Text;
						int on = st.FindIndex(i, t => t.Is("ON"));
						string table = LastPart(st, on + 1);
						int open = st.FindIndex(on, t => t.IsOp("("));
						int close = Translator.Close(st, open);
						var cols = new List<string>();
						for (int j = open + 1; j < close; j++)
							if (st[j].IsName && !st[j].Is("ASC") && !st[j].Is("DESC")) cols.Add(Translator.Quote(st[j].Text) + (j + 1 < close && st[j + 1].Is("DESC") ? " DESC" : ""));
						Ddl("CREATE " + (unique ? "UNIQUE " : "") + "INDEX " + Translator.Quote(name) + " ON " + Translator.Quote(table) + " (" + string.Join(", ", cols) + ")");
						return;
					}
				case "LOGIN":
					{
						string name = Name(st, i + 1);
						int pw = st.FindIndex(t => t.Is("PASSWORD"));
						string db = null;
						int dd = st.FindIndex(t => t.Is("DEFAULT_DATABASE"));
						if (dd > 0) db = Name(st, dd + 2);
						server.Catalog.AddLogin(name, pw > 0 ? Name(st, pw + 2) : null, db);
						Done(0, 0, false);
						return;
					}
				// CREATE USER, ROLE and SCHEMA only report completion and create nothing here,
				// whereas SQL Server creates the principal or schema.
				case "USER": case "ROLE": case "SCHEMA": Done(0, 0, false); return;
			}
			throw new SqlError(156, "CREATE " + what + " is not supported by this server.", 15);
		}

		void Ddl(string sql)
		{
			using var cmd = Command(sql);
			using var r = Run(cmd);
			Done(0, 0, false);
		}

		void CreateTable(List<Token> st, int i)
		{
			string name = LastPart(st, i);
			bool temp = name.StartsWith("#");
			int open = st.FindIndex(i, t => t.IsOp("("));
			var items = new List<List<Token>>();
			Translator.Args(st, open, items);
			var defs = new List<string>();
			string idCol = null;
			long seed = 1, inc = 1;
			foreach (var it in items)
			{
				if (it.Count == 0) continue;
				// An inline INDEX clause is skipped, so no index is built, whereas SQL Server
				// creates it together with the table.
				if (it[0].Is("INDEX")) continue;
				if (it[0].Is("CONSTRAINT") || it[0].Is("PRIMARY") || it[0].Is("UNIQUE") || it[0].Is("FOREIGN") || it[0].Is("CHECK"))
				{
					defs.Add(Tr().Translate(Clean(it)));
					continue;
				}
				var def = new StringBuilder(Translator.Quote(it[0].Text));
				int j = 1;
				bool text = false;
				if (j < it.Count && it[j].Is("AS"))
				{
					defs.Add(def + " GENERATED ALWAYS AS " + Tr().Translate(it, j + 1, it.Count) + " VIRTUAL");
					continue;
				}
				if (j < it.Count && it[j].IsName)
				{
					string ty = Translator.TypeText(it, j, out j);
					var parsed = SqlType.Parse(ty);
					text = parsed != null && parsed.Name == "nvarchar";
					def.Append(' ').Append(ty.Replace("(max)", "(2147483647)").Replace("(MAX)", "(2147483647)"));
				}
				var rest = new List<Token>();
				bool collate = false;
				for (; j < it.Count; j++)
				{
					var t = it[j];
					if (t.Is("IDENTITY"))
					{
						idCol = it[0].Text;
						if (j + 1 < it.Count && it[j + 1].IsOp("("))
						{
							var a = new List<List<Token>>();
							int c = Translator.Args(it, j + 1, a);
							seed = long.Parse(string.Concat(a[0].Select(x => x.Text)));
							inc = a.Count > 1 ? long.Parse(string.Concat(a[1].Select(x => x.Text))) : 1;
							j = c;
						}
						continue;
					}
					if (t.Is("COLLATE")) { rest.Add(t); rest.Add(Word(it[j + 1].Text.Contains("_CS") || it[j + 1].Text.Contains("_BIN") ? "BINARY" : "NOCASE")); j++; collate = true; continue; }
					rest.Add(t);
				}
				rest = Clean(rest);
				if (idCol == it[0].Text)
					for (int x = 0; x + 1 < rest.Count; x++)
						if (rest[x].Is("NOT") && rest[x + 1].Is("NULL")) { rest.RemoveRange(x, 2); x--; }
				if (rest.Count > 0) def.Append(' ').Append(Tr().Translate(rest));
				if (text && !collate) def.Append(" COLLATE NOCASE");
				defs.Add(def.ToString());
			}
			string q = Translator.Quote(name);
			Ddl("CREATE " + (temp ? "TEMP " : "") + "TABLE " + q + " (" + string.Join(", ", defs) + ")");
			// Identity values are kept only for non-temporary tables, so an IDENTITY column in a #
			// table gets no generated values in this stub, unlike SQL Server, which numbers rows
			// in temporary tables too.
			if (idCol != null && !temp)
			{
				Sqlite("CREATE TABLE IF NOT EXISTS main.__tsql_identity (tbl TEXT PRIMARY KEY COLLATE NOCASE, col TEXT, seed INTEGER, inc INTEGER, cur INTEGER)");
				using (var cmd = conn.CreateCommand())
				{
					cmd.CommandText = "INSERT OR REPLACE INTO main.__tsql_identity (tbl, col, seed, inc, cur) VALUES (@t, @c, @s, @i, NULL)";
					cmd.Parameters.AddWithValue("@t", name); cmd.Parameters.AddWithValue("@c", idCol);
					cmd.Parameters.AddWithValue("@s", seed); cmd.Parameters.AddWithValue("@i", inc);
					cmd.ExecuteNonQuery();
				}
				IdentityTrigger(name, idCol);
			}
		}

		void IdentityTrigger(string table, string col)
		{
			string q = Translator.Quote(table), c = Translator.Quote(col), lit = Translator.Lit(table);
			// An explicit value written into the identity column is kept, and it raises the
			// counter when it is higher. SQL Server refuses an explicit identity value unless
			// IDENTITY_INSERT is ON for the table.
			Sqlite("CREATE TRIGGER " + Translator.Quote(table + "__identity") + " AFTER INSERT ON " + q + " BEGIN " +
				"UPDATE __tsql_identity SET cur = CASE WHEN NEW." + c + " IS NULL THEN ifnull(cur + inc, seed) WHEN cur IS NULL OR NEW." + c + " > cur THEN NEW." + c + " ELSE cur END WHERE tbl = " + lit + "; " +
				"UPDATE " + q + " SET " + c + " = (SELECT cur FROM __tsql_identity WHERE tbl = " + lit + ") WHERE rowid = NEW.rowid AND NEW." + c + " IS NULL; END");
		}

		// Drops what SQLite does not take: CLUSTERED, index options WITH (...), ON [filegroup], NOT FOR REPLICATION.
		static List<Token> Clean(List<Token> toks)
		{
			var r = new List<Token>();
			for (int i = 0; i < toks.Count; i++)
			{
				var t = toks[i];
				if (t.Is("CLUSTERED") || t.Is("NONCLUSTERED") || t.Is("ROWGUIDCOL") || t.Is("SPARSE")) continue;
				if (t.Is("WITH") && i + 1 < toks.Count && toks[i + 1].IsOp("(")) { i = Translator.Close(toks, i + 1); continue; }
				if (t.Is("WITH") && i + 1 < toks.Count && (toks[i + 1].Is("CHECK") || toks[i + 1].Is("NOCHECK"))) { i++; continue; }
				if (t.Is("ON") && i + 1 < toks.Count && toks[i + 1].IsName && !toks[i + 1].Is("DELETE") && !toks[i + 1].Is("UPDATE")) { i++; continue; }
				if (t.Is("NOT") && i + 2 < toks.Count && toks[i + 1].Is("FOR") && toks[i + 2].Is("REPLICATION")) { i += 2; continue; }
				if (t.Is("TEXTIMAGE_ON") || t.Is("FILESTREAM_ON")) { i++; continue; }
				r.Add(t);
			}
			return r;
		}

		void Drop(List<Token> st)
		{
			string what = st[1].Upper;
			int i = 2;
			bool ifExists = st.Count > 3 && st[2].Is("IF") && st[3].Is("EXISTS");
			if (ifExists) i = 4;
			switch (what)
			{
				case "DATABASE":
					for (; i < st.Count; i++)
					{
						if (st[i].IsOp(",")) continue;
						string n = Name(st, i);
						if (ifExists && server.Catalog.Find(n) == null) continue;
						DropDatabase(n);
					}
					Done(0, 0, false);
					return;
				case "TABLE": case "VIEW":
					for (; i < st.Count; i++)
					{
						if (st[i].IsOp(",")) continue;
						string n = LastPart(st, i);
						while (i + 1 < st.Count && st[i + 1].IsOp(".")) i += 2;
						string type = Scalar("SELECT type FROM main.sqlite_master WHERE name = " + Translator.Lit(n) + " COLLATE NOCASE UNION ALL SELECT type FROM temp.sqlite_master WHERE name = " + Translator.Lit(n) + " COLLATE NOCASE") as string;
						if (type == null || !type.Equals(what, StringComparison.OrdinalIgnoreCase))
						{
							if (ifExists) continue;
							throw new SqlError(3701, "Cannot drop the " + what.ToLowerInvariant() + " '" + n + "', because it does not exist or you do not have permission.");
						}
						Sqlite("DROP " + what + " " + Translator.Quote(n));
						if (what == "TABLE") try { Sqlite("DELETE FROM main.__tsql_identity WHERE tbl = " + Translator.Lit(n)); } catch (Microsoft.Data.Sqlite.SqliteException) { }
					}
					Done(0, 0, false);
					return;
				case "INDEX":
					{
						// DROP INDEX ix ON t, or DROP INDEX t.ix
						string n = st.Count > i + 2 && st[i + 1].IsOp(".") ? st[i + 2].Text : st[i].Text;
						// Only the index name is used and the table name is ignored, so the index
						// is looked up across the whole database. SQL Server looks it up within
						// the named table.
						Sqlite("DROP INDEX " + (ifExists ? "IF EXISTS " : "") + Translator.Quote(n));
						Done(0, 0, false);
						return;
					}
				case "LOGIN": server.Catalog.DropLogin(Name(st, i)); Done(0, 0, false); return;
				case "USER": case "ROLE": case "SCHEMA": Done(0, 0, false); return;
			}
			throw new SqlError(156, "DROP " + what + " is not supported by this server.", 15);
		}

		void Alter(List<Token> st)
		{
			string what = st[1].Upper;
			if (what == "DATABASE") { AlterDatabase(st); return; }
			// ALTER LOGIN, USER, ROLE and SERVER only report completion and change nothing in this
			// stub, unlike SQL Server.
			if (what == "LOGIN" || what == "USER" || what == "ROLE" || what == "SERVER") { Done(0, 0, false); return; }
			if (what == "VIEW")
			{
				string n = LastPart(st, 2);
				Sqlite("DROP VIEW IF EXISTS " + Translator.Quote(n));
				var c = new List<Token>(st);
				c[0] = Word("CREATE");
				Create(c);
				return;
			}
			if (what != "TABLE") throw new SqlError(156, "ALTER " + what + " is not supported by this server.", 15);
			string table = LastPart(st, 2);
			int i = 3;
			while (i < st.Count && st[i].IsOp(".")) i += 2;
			if (i < st.Count && st[i].Is("WITH")) i += 2;
			string q = Translator.Quote(table);
			string verb = st[i].Upper;
			if (verb == "ADD")
			{
				var items = new List<List<Token>>();
				var cur = new List<Token>();
				int d = 0;
				for (int j = i + 1; j < st.Count; j++)
				{
					if (st[j].IsOp("(")) d++; else if (st[j].IsOp(")")) d--;
					if (d == 0 && st[j].IsOp(",")) { items.Add(cur); cur = new List<Token>(); continue; }
					cur.Add(st[j]);
				}
				items.Add(cur);
				foreach (var it in items)
				{
					int k = it[0].Is("CONSTRAINT") ? 2 : 0;
					// A PRIMARY KEY added by ALTER TABLE becomes only a unique index, so its
					// columns still accept NULL. SQL Server's primary key requires every key
					// column to be non-null.
					if (it[k].Is("PRIMARY") || it[k].Is("UNIQUE"))
					{
						int open = it.FindIndex(t => t.IsOp("("));
						var cols = it.Skip(open + 1).TakeWhile(t => !t.IsOp(")")).Where(t => t.IsName && !t.Is("ASC") && !t.Is("DESC")).Select(t => Translator.Quote(t.Text));
						string ix = k == 2 ? it[1].Text : table + "_key";
						Sqlite("CREATE UNIQUE INDEX " + Translator.Quote(ix) + " ON " + q + " (" + string.Join(", ", cols) + ")");
						continue;
					}
					// FOREIGN KEY and CHECK constraints added by ALTER TABLE are skipped and never
					// enforced, whereas SQL Server adds and checks them.
					if (it[k].Is("FOREIGN") || it[k].Is("CHECK")) continue;
					if (it[k].Is("DEFAULT"))
					{
						int forAt = it.FindIndex(t => t.Is("FOR"));
						Rebuild(table, it[forAt + 1].Text, null, Tr().Translate(it, k + 1, forAt));
						continue;
					}
					Sqlite("ALTER TABLE " + q + " ADD COLUMN " + ColumnDef(it));
				}
				Done(0, 0, false);
				return;
			}
			if (verb == "DROP")
			{
				int j = i + 1;
				if (st[j].Is("COLUMN")) { for (j++; j < st.Count; j++) if (!st[j].IsOp(",")) Sqlite("ALTER TABLE " + q + " DROP COLUMN " + Translator.Quote(st[j].Text)); }
				else
				{
					// DROP CONSTRAINT only removes an index of that name. A FOREIGN KEY or CHECK
					// constraint declared in CREATE TABLE stays in force, unlike SQL Server, which
					// drops it.
					if (st[j].Is("CONSTRAINT")) j++;
					string n = st[j].Text;
					try { Sqlite("DROP INDEX IF EXISTS " + Translator.Quote(n)); } catch (Microsoft.Data.Sqlite.SqliteException) { }
				}
				Done(0, 0, false);
				return;
			}
			if (verb == "ALTER" && st[i + 1].Is("COLUMN"))
			{
				Rebuild(table, st[i + 2].Text, ColumnDef(st.Skip(i + 2).ToList()), null);
				Done(0, 0, false);
				return;
			}
			// CHECK / NOCHECK CONSTRAINT, ENABLE / DISABLE TRIGGER and the like change nothing here.
			Done(0, 0, false);
		}

		// The SQLite text of one column definition, made by creating a scratch table with it.
		string ColumnDef(List<Token> col)
		{
			var saveW = w; w = new TdsWriter();
			try
			{
				var create = new List<Token> { Word("CREATE"), Word("TABLE"), Word("#__tsql_new"), new Token { Kind = Tk.Op, Text = "(" } };
				create.AddRange(col);
				create.Add(new Token { Kind = Tk.Op, Text = ")" });
				CreateTable(create, 2);
				string sql = (string)Scalar("SELECT sql FROM temp.sqlite_master WHERE name = '#__tsql_new'");
				Sqlite("DROP TABLE temp.\"#__tsql_new\"");
				int a = sql.IndexOf('('), b = sql.LastIndexOf(')');
				return sql.Substring(a + 1, b - a - 1);
			}
			finally { w = saveW; }
		}

		// Remakes a table with one column's definition or default changed (SQLite cannot alter a column).
		void Rebuild(string table, string column, string newDef, string newDefault)
		{
			string q = Translator.Quote(table);
			string sql = Scalar("SELECT sql FROM main.sqlite_master WHERE type = 'table' AND name = " + Translator.Lit(table) + " COLLATE NOCASE") as string;
			if (sql == null) throw new SqlError(4902, "Cannot find the object \"" + table + "\" because it does not exist or you do not have permissions.");
			var toks = Lexer.Read(sql);
			int open = toks.FindIndex(t => t.IsOp("("));
			var items = new List<List<Token>>();
			Translator.Args(toks, open, items);
			var defs = new List<string>();
			foreach (var it in items)
			{
				string text = Regen(it);
				if (it[0].IsName && it[0].Text.Equals(column, StringComparison.OrdinalIgnoreCase))
				{
					if (newDef != null) text = newDef;
					if (newDefault != null)
					{
						int d = it.FindIndex(t => t.Is("DEFAULT"));
						var kept = new List<Token>(it);
						if (d >= 0)
						{
							int end = d + 1 < kept.Count && kept[d + 1].IsOp("(") ? Translator.Close(kept, d + 1) : d + 1;
							kept.RemoveRange(d, end - d + 1);
						}
						text = Regen(kept) + " DEFAULT (" + newDefault + ")";
					}
				}
				defs.Add(text);
			}
			var indexes = new List<string>();
			using (var cmd = conn.CreateCommand())
			{
				cmd.CommandText = "SELECT sql FROM main.sqlite_master WHERE tbl_name = @t COLLATE NOCASE AND type IN ('index', 'trigger') AND sql IS NOT NULL";
				cmd.Parameters.AddWithValue("@t", table);
				using var r = cmd.ExecuteReader();
				while (r.Read()) indexes.Add(r.GetString(0));
			}
			Sqlite("CREATE TABLE \"__tsql_rebuild\" (" + string.Join(", ", defs) + ")");
			Sqlite("INSERT INTO \"__tsql_rebuild\" SELECT * FROM " + q);
			Sqlite("DROP TABLE " + q);
			Sqlite("ALTER TABLE \"__tsql_rebuild\" RENAME TO " + q);
			foreach (var ix in indexes) Sqlite(ix);
		}

		static string Regen(List<Token> toks)
		{
			var sb = new StringBuilder();
			foreach (var t in toks)
			{
				if (sb.Length > 0) sb.Append(' ');
				sb.Append(t.Kind == Tk.QIdent ? Translator.Quote(t.Text) : t.Kind == Tk.Str ? Translator.Lit(t.Text) : t.Kind == Tk.Blob ? "X'" + t.Text + "'" : t.Text);
			}
			return sb.ToString();
		}
	}
}
