// Stand-in for Microsoft SQL Server: reads Transact-SQL (tokens, statements without
// semicolons) and rewrites the expressions of a statement into SQLite's dialect.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace SqlServer
{
	enum Tk { Ident, QIdent, Str, Num, Var, SysVar, Op, Blob }

	class Token
	{
		public Tk Kind;
		public string Text;   // identifier name (unquoted), string contents, number, operator, @name
		public override string ToString() => Text;
		public bool Is(string word) => (Kind == Tk.Ident) && string.Equals(Text, word, StringComparison.OrdinalIgnoreCase);
		public bool IsOp(string op) => Kind == Tk.Op && Text == op;
		public bool IsName => Kind == Tk.Ident || Kind == Tk.QIdent;
		public string Upper => Text.ToUpperInvariant();
	}

	static class Lexer
	{
		public static List<Token> Read(string sql)
		{
			var t = new List<Token>();
			int i = 0, n = sql.Length;
			while (i < n)
			{
				char c = sql[i];
				if (char.IsWhiteSpace(c)) { i++; continue; }
				if (c == '-' && i + 1 < n && sql[i + 1] == '-') { while (i < n && sql[i] != '\n') i++; continue; }
				if (c == '/' && i + 1 < n && sql[i + 1] == '*')
				{
					int depth = 0;
					while (i < n)
					{
						if (sql[i] == '/' && i + 1 < n && sql[i + 1] == '*') { depth++; i += 2; }
						else if (sql[i] == '*' && i + 1 < n && sql[i + 1] == '/') { depth--; i += 2; if (depth == 0) break; }
						else i++;
					}
					continue;
				}
				if (c == '\'' || ((c == 'N' || c == 'n') && i + 1 < n && sql[i + 1] == '\''))
				{
					bool nStr = c != '\'';
					if (nStr) i++;
					var sb = new StringBuilder();
					i++;
					while (i < n)
					{
						if (sql[i] == '\'') { if (i + 1 < n && sql[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
						sb.Append(sql[i++]);
					}
					t.Add(new Token { Kind = Tk.Str, Text = sb.ToString() });
					continue;
				}
				if (c == '[' || c == '"')
				{
					char close = c == '[' ? ']' : '"';
					var sb = new StringBuilder();
					i++;
					while (i < n)
					{
						if (sql[i] == close) { if (i + 1 < n && sql[i + 1] == close) { sb.Append(close); i += 2; continue; } i++; break; }
						sb.Append(sql[i++]);
					}
					t.Add(new Token { Kind = Tk.QIdent, Text = sb.ToString() });
					continue;
				}
				if (c == '0' && i + 1 < n && (sql[i + 1] == 'x' || sql[i + 1] == 'X'))
				{
					int s = i; i += 2;
					while (i < n && Uri.IsHexDigit(sql[i])) i++;
					t.Add(new Token { Kind = Tk.Blob, Text = sql.Substring(s + 2, i - s - 2) });
					continue;
				}
				if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(sql[i + 1])))
				{
					int s = i;
					while (i < n && (char.IsDigit(sql[i]) || sql[i] == '.')) i++;
					if (i < n && (sql[i] == 'e' || sql[i] == 'E') && i + 1 < n && (char.IsDigit(sql[i + 1]) || ((sql[i + 1] == '-' || sql[i + 1] == '+') && i + 2 < n && char.IsDigit(sql[i + 2]))))
					{
						i += 2;
						while (i < n && char.IsDigit(sql[i])) i++;
					}
					t.Add(new Token { Kind = Tk.Num, Text = sql.Substring(s, i - s) });
					continue;
				}
				if (c == '@' || c == '#' || c == '_' || char.IsLetter(c))
				{
					int s = i;
					bool sys = c == '@' && i + 1 < n && sql[i + 1] == '@';
					i += sys ? 2 : 1;
					while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] == '_' || sql[i] == '@' || sql[i] == '#' || sql[i] == '$')) i++;
					string w = sql.Substring(s, i - s);
					t.Add(new Token { Kind = sys ? Tk.SysVar : c == '@' ? Tk.Var : Tk.Ident, Text = w });
					continue;
				}
				string two = i + 1 < n ? sql.Substring(i, 2) : "";
				// Only += and -= of T-SQL's compound assignments become one token; *=, /=, %=, &=,
				// ^= and |= are read as two separate operators.
				if (two == "<>" || two == "!=" || two == "<=" || two == ">=" || two == "||" || two == "!<" || two == "!>" || two == "+=" || two == "-=")
				{
					t.Add(new Token { Kind = Tk.Op, Text = two == "!<" ? ">=" : two == "!>" ? "<=" : two });
					i += 2;
					continue;
				}
				t.Add(new Token { Kind = Tk.Op, Text = c.ToString() });
				i++;
			}
			return t;
		}
	}

	// Cuts a batch into statements: T-SQL needs no semicolons, so a statement also ends where the
	// next statement's first keyword stands at the outer level.
	static class Splitter
	{
		/// <summary>
		/// Only these words start a new statement when no semicolon comes first. A statement that
		/// opens with another keyword, such as PRINT, TRUNCATE, MERGE, RAISERROR or a WITH for a
		/// common table expression, stays joined to the statement before it, where SQL Server would
		/// read two statements.
		/// </summary>
		static readonly HashSet<string> Starts = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
		{
			"SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER", "USE", "EXEC", "EXECUTE", "SET", "DECLARE",
			"IF", "ELSE", "BEGIN", "END", "BACKUP", "RESTORE", "RETURN",
			"WHILE", "COMMIT", "ROLLBACK"
		};

		public static List<List<Token>> Split(List<Token> toks)
		{
			var all = new List<List<Token>>();
			var cur = new List<Token>();
			int depth = 0, caseDepth = 0;
			bool seenSet = false, seenBody = false;
			for (int i = 0; i < toks.Count; i++)
			{
				var t = toks[i];
				if (t.IsOp("(")) depth++;
				else if (t.IsOp(")")) depth--;
				if (depth == 0 && t.IsOp(";")) { Flush(all, ref cur); caseDepth = 0; seenSet = seenBody = false; continue; }
				if (t.Is("CASE")) caseDepth++;
				if (depth == 0 && cur.Count > 0 && t.Kind == Tk.Ident && Starts.Contains(t.Text) && !Continues(cur, t, caseDepth, seenSet, seenBody, toks, i))
				{
					Flush(all, ref cur);
					caseDepth = 0; seenSet = seenBody = false;
				}
				if (t.Is("END") && caseDepth > 0 && cur.Count > 0) caseDepth--;
				if (cur.Count > 0 && t.Is("SET")) seenSet = true;
				if (cur.Count > 0 && (t.Is("SELECT") || t.Is("VALUES") || t.Is("EXEC") || t.Is("EXECUTE") || t.Is("DEFAULT"))) seenBody = true;
				cur.Add(t);
				// A view, procedure, function or trigger takes the rest of its batch.
				if (cur.Count == 2 && (cur[0].Is("CREATE") || cur[0].Is("ALTER")) && (t.Is("VIEW") || t.Is("PROCEDURE") || t.Is("PROC") || t.Is("FUNCTION") || t.Is("TRIGGER")))
				{
					for (i++; i < toks.Count; i++) cur.Add(toks[i]);
					while (cur.Count > 0 && cur[cur.Count - 1].IsOp(";")) cur.RemoveAt(cur.Count - 1);
				}
				// BEGIN TRAN / BEGIN TRANSACTION is one statement; a bare BEGIN opens a block and stands alone.
				if (cur.Count == 1 && (t.Is("BEGIN") || t.Is("ELSE")) && !(i + 1 < toks.Count && (toks[i + 1].Is("TRAN") || toks[i + 1].Is("TRANSACTION") || toks[i + 1].Is("TRY") || toks[i + 1].Is("CATCH"))))
					Flush(all, ref cur);
				else if (cur.Count == 1 && t.Is("END") && !(i + 1 < toks.Count && (toks[i + 1].Is("TRY") || toks[i + 1].Is("CATCH"))))
					Flush(all, ref cur);
			}
			Flush(all, ref cur);
			return all;
		}

		static void Flush(List<List<Token>> all, ref List<Token> cur)
		{
			if (cur.Count > 0) all.Add(cur);
			cur = new List<Token>();
		}

		static bool Continues(List<Token> cur, Token t, int caseDepth, bool seenSet, bool seenBody, List<Token> toks, int i)
		{
			var prev = cur[cur.Count - 1];
			var first = cur[0];
			string k = t.Upper;
			if (caseDepth > 0 && (k == "ELSE" || k == "END")) return true;
			if (k == "END") return false;
			if (k == "SELECT")
				return prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT") || (first.Is("INSERT") && !seenBody);
			if (k == "SET")
			{
				if (first.Is("UPDATE") && !seenSet) return true;
				if (first.Is("ALTER")) return true;
				if (prev.Is("DELETE") || prev.Is("UPDATE")) return true;
				return false;
			}
			if (k == "UPDATE" || k == "DELETE") return prev.Is("ON") || prev.Is("FOR") || prev.Is("OF") || prev.IsOp(",");
			if (k == "INSERT") return prev.Is("FOR") || prev.Is("OF") || prev.IsOp(",");
			if (k == "EXEC" || k == "EXECUTE") return first.Is("INSERT") && !seenBody;
			if (k == "DROP" || k == "ALTER" || k == "CREATE") return prev.IsOp(",") || (first.Is("ALTER") && (prev.Is("ADD") || prev.Is("WITH") || prev.Is("SET")));
			if (k == "BACKUP" || k == "RESTORE") return prev.IsOp(",");
			if (k == "ROLLBACK" || k == "COMMIT") return first.Is("ALTER") || prev.Is("WITH");
			return false;
		}
	}

	// The shape of a SELECT list: each item's given name and SQL Server type, where the text shows them.
	class SelectItem
	{
		public bool Unnamed;   // an expression with no alias: SQL Server gives it no name
		public SqlType Type;   // from CONVERT
		public string Alias;
	}

	// Rewrites T-SQL expressions token by token into SQLite text.
	class Translator
	{
		public Func<string, string> CatalogView;   // "sys.databases" -> view name, or null
		public string DbName;
		readonly StringBuilder sb = new StringBuilder();
		List<Token> t;
		int p;

		public static string Quote(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";
		public static string Lit(string s) => "'" + s.Replace("'", "''") + "'";

		public string Translate(List<Token> toks) { return Translate(toks, 0, toks.Count); }

		public string Translate(List<Token> toks, int from, int to)
		{
			var saveT = t; var saveP = p;
			var outer = sb.ToString(); sb.Clear();
			t = Plus(toks.GetRange(from, to - from));
			p = 0;
			var limits = new Stack<string>();
			var depths = new Stack<int>();
			int depth = 0;
			string pendingLimit = null;
			while (p < t.Count)
			{
				var k = t[p];
				if (k.IsOp("("))
				{
					depth++;
					Emit("(");
					p++;
					continue;
				}
				if (k.IsOp(")"))
				{
					if (depths.Count > 0 && depths.Peek() == depth) { Emit("LIMIT " + limits.Pop()); depths.Pop(); }
					depth--;
					Emit(")");
					p++;
					continue;
				}
				if (k.Is("SELECT"))
				{
					Emit("SELECT");
					p++;
					if (p < t.Count && (t[p].Is("DISTINCT") || t[p].Is("ALL"))) { Emit(t[p].Upper); p++; }
					if (p < t.Count && t[p].Is("TOP"))
					{
						p++;
						string n;
						if (t[p].IsOp("(")) { int e = Close(t, p); n = "(" + new Translator { CatalogView = CatalogView, DbName = DbName }.Translate(t, p + 1, e) + ")"; p = e + 1; }
						else { n = t[p].Text; p++; }
						// TOP n PERCENT becomes LIMIT n, a count of rows rather than a share of
						// them. Only TOP 100 PERCENT is dropped; SQL Server returns n percent of
						// the rows.
						bool percent = p < t.Count && t[p].Is("PERCENT");
						if (percent) p++;
						// WITH TIES is skipped, so rows that tie with the last one on the ORDER BY
						// are cut off by the LIMIT, where SQL Server would return them too.
						if (p < t.Count && t[p].Is("WITH") && p + 1 < t.Count && t[p + 1].Is("TIES")) p += 2;
						if (!(percent && n == "100"))
						{
							if (depth == 0) pendingLimit = n;
							else { limits.Push(n); depths.Push(depth); }
						}
					}
					continue;
				}
				Item();
			}
			if (pendingLimit != null) Emit("LIMIT " + pendingLimit);
			var r = sb.ToString();
			sb.Clear(); sb.Append(outer);
			t = saveT; p = saveP;
			return r;
		}

		// T-SQL's + adds numbers and joins strings, by the types of its operands; SQLite's + only
		// adds. Each a + b becomes tsql_add(a, b), which looks at the values.
		static List<Token> Plus(List<Token> s)
		{
			if (!s.Any(x => x.IsOp("+"))) return s;
			var r = new List<Token>();
			int i = 0;
			while (i < s.Count)
			{
				var e = Additive(s, i, out int end);
				if (e != null) { r.AddRange(e); i = end; }
				else r.Add(s[i++]);
			}
			return r;
		}

		static Token Op(string o) => new Token { Kind = Tk.Op, Text = o };

		static List<Token> Additive(List<Token> s, int i, out int end)
		{
			var acc = Term(s, i, out end);
			if (acc == null) return null;
			while (end < s.Count && (s[end].IsOp("+") || s[end].IsOp("-")))
			{
				var next = Term(s, end + 1, out int e2);
				if (next == null) break;
				var r = new List<Token>();
				if (s[end].IsOp("+")) r.Add(new Token { Kind = Tk.Ident, Text = "tsql_add" });
				r.Add(Op("("));
				r.AddRange(acc);
				r.Add(s[end].IsOp("+") ? Op(",") : Op("-"));
				r.AddRange(next);
				r.Add(Op(")"));
				acc = r;
				end = e2;
			}
			return acc;
		}

		static List<Token> Term(List<Token> s, int i, out int end)
		{
			var acc = Primary(s, i, out end);
			if (acc == null) return null;
			while (end < s.Count && (s[end].IsOp("*") || s[end].IsOp("/") || s[end].IsOp("%")))
			{
				var q = Primary(s, end + 1, out int e2);
				if (q == null) break;
				acc.Add(s[end]);
				acc.AddRange(q);
				end = e2;
			}
			return acc;
		}

		static List<Token> Primary(List<Token> s, int i, out int end)
		{
			end = i;
			if (i >= s.Count) return null;
			var k = s[i];
			if (k.IsOp("-") || k.IsOp("+") || k.IsOp("~"))
			{
				var p = Primary(s, i + 1, out end);
				p?.Insert(0, k);
				return p;
			}
			if (k.IsOp("("))
			{
				int c = Close(s, i);
				var r = new List<Token> { k };
				r.AddRange(Plus(s.GetRange(i + 1, c - i - 1)));
				r.Add(s[c]);
				end = c + 1;
				return r;
			}
			if (k.Kind == Tk.Str || k.Kind == Tk.Num || k.Kind == Tk.Var || k.Kind == Tk.SysVar || k.Kind == Tk.Blob) { end = i + 1; return new List<Token> { k }; }
			if (k.Is("CASE"))
			{
				int d = 0, j = i;
				for (; j < s.Count; j++)
				{
					if (s[j].Is("CASE")) d++;
					else if (s[j].Is("END") && --d == 0) break;
				}
				if (j >= s.Count) return null;
				var r = new List<Token> { k };
				r.AddRange(Plus(s.GetRange(i + 1, j - i - 1)));
				r.Add(s[j]);
				end = j + 1;
				return r;
			}
			if (!k.IsName) return null;
			int n = i + 1;
			while (n < s.Count && s[n].IsOp(".")) { n++; if (n < s.Count && (s[n].IsName || s[n].IsOp("*"))) n++; }
			bool call = n < s.Count && s[n].IsOp("(");
			if (k.Kind == Tk.Ident && n == i + 1 && !call && !k.Is("NULL") && KeywordWords.Contains(k.Upper)) return null;
			var name = s.GetRange(i, n - i);
			if (!call) { end = n; return name; }
			int close = Close(s, n);
			name.Add(s[n]);
			name.AddRange(Plus(s.GetRange(n + 1, close - n - 1)));
			name.Add(s[close]);
			end = close + 1;
			return name;
		}

		public static int Close(List<Token> toks, int open)
		{
			int d = 0;
			for (int i = open; i < toks.Count; i++)
			{
				if (toks[i].IsOp("(")) d++;
				else if (toks[i].IsOp(")")) { d--; if (d == 0) return i; }
			}
			throw new SqlError(102, "Incorrect syntax near '('.");
		}

		void Emit(string s) { if (sb.Length > 0) sb.Append(' '); sb.Append(s); }

		string Sub(List<Token> toks) => new Translator { CatalogView = CatalogView, DbName = DbName }.Translate(toks);

		// Splits the arguments of a call whose "(" stands at open; returns the index of ")".
		public static int Args(List<Token> toks, int open, List<List<Token>> args)
		{
			int close = Close(toks, open);
			var cur = new List<Token>();
			int d = 0;
			for (int i = open + 1; i < close; i++)
			{
				if (toks[i].IsOp("(")) d++;
				else if (toks[i].IsOp(")")) d--;
				if (d == 0 && toks[i].IsOp(",")) { args.Add(cur); cur = new List<Token>(); continue; }
				cur.Add(toks[i]);
			}
			if (cur.Count > 0 || args.Count > 0) args.Add(cur);
			return close;
		}

		public static string TypeText(List<Token> toks, int from, out int end)
		{
			var s = new StringBuilder(toks[from].Text);
			end = from + 1;
			if (end < toks.Count && toks[end].IsOp("("))
			{
				int c = Close(toks, end);
				s.Append('(');
				for (int i = end + 1; i < c; i++) s.Append(toks[i].Text);
				s.Append(')');
				end = c + 1;
			}
			return s.ToString();
		}

		void Item()
		{
			var k = t[p];
			switch (k.Kind)
			{
				case Tk.Str: Emit(Lit(k.Text)); p++; return;
				case Tk.Num: Emit(k.Text); p++; return;
				case Tk.Blob: Emit("X'" + (k.Text.Length % 2 == 1 ? "0" : "") + k.Text + "'"); p++; return;
				case Tk.Var: Emit("@" + k.Text.Substring(1).ToLowerInvariant()); p++; return;
				case Tk.SysVar: Emit("@__" + k.Text.Substring(2).ToLowerInvariant()); p++; return;
				case Tk.Op: Emit(k.Text); p++; return;
			}
			// a name, perhaps qualified: a.b.c or a..b
			var parts = new List<string> { k.Text };
			var quoted = new List<bool> { k.Kind == Tk.QIdent };
			int q = p + 1;
			while (q + 1 < t.Count && t[q].IsOp("."))
			{
				if (t[q + 1].IsOp(".") && q + 2 < t.Count && t[q + 2].IsName) { parts.Add("dbo"); quoted.Add(false); parts.Add(t[q + 2].Text); quoted.Add(t[q + 2].Kind == Tk.QIdent); q += 3; continue; }
				if (t[q + 1].IsName || t[q + 1].IsOp("*")) { parts.Add(t[q + 1].Text); quoted.Add(t[q + 1].Kind == Tk.QIdent); q += 2; continue; }
				break;
			}
			bool call = q < t.Count && t[q].IsOp("(") && !quoted[parts.Count - 1];
			if (parts.Count == 1 && !quoted[0] && call && Function(k.Text)) return;
			if (parts.Count == 1 && !quoted[0] && !call && Keyword(k)) return;
			if (call && parts.Count == 1) { Emit(k.Text); p++; return; }
			p = q;
			// catalogue views: sys.x, INFORMATION_SCHEMA.x, sysdatabases, master..x
			var names = new List<string>(parts);
			// A name in master or msdb loses its database part, so master..x or msdb.dbo.x is
			// looked up among the current session's tables and catalogue views. SQL Server would
			// read that other database.
			if (names.Count >= 2 && (names[0].Equals("master", StringComparison.OrdinalIgnoreCase) || names[0].Equals("msdb", StringComparison.OrdinalIgnoreCase))) names.RemoveAt(0);
			else if (names.Count >= 3 && DbName != null && names[0].Equals(DbName, StringComparison.OrdinalIgnoreCase)) names.RemoveAt(0);
			if (names.Count >= 2 && names[0].Equals("dbo", StringComparison.OrdinalIgnoreCase)) names.RemoveAt(0);
			string view = null;
			if (CatalogView != null)
			{
				if (names.Count >= 2) view = CatalogView(names[0] + "." + names[1]);
				if (view == null) view = CatalogView(names[0]);
			}
			if (view != null && !call)
			{
				int used = names.Count >= 2 && CatalogView(names[0] + "." + names[1]) != null ? 2 : 1;
				Emit(Quote(view) + string.Concat(names.Skip(used).Select(n => "." + QuoteName(n))));
				return;
			}
			Emit(string.Join(".", names.Select((n, i) => QuoteName(n))));
		}

		static string QuoteName(string n) => n == "*" ? "*" : Quote(n);

		bool Keyword(Token k)
		{
			string u = k.Upper;
			if (u == "WITH" && p + 1 < t.Count && t[p + 1].IsOp("("))
			{
				// table hints WITH (NOLOCK) and the like
				int c = Close(t, p + 1);
				// Only a WITH holding exactly one hint from this list is dropped. A list such as
				// WITH (NOLOCK, INDEX(ix)) is not, though SQL Server accepts it.
				if (c == p + 3 && t[p + 2].Kind == Tk.Ident && new[] { "NOLOCK", "ROWLOCK", "TABLOCK", "TABLOCKX", "UPDLOCK", "HOLDLOCK", "READUNCOMMITTED", "READCOMMITTED", "PAGLOCK", "XLOCK", "NOWAIT", "READPAST" }.Contains(t[p + 2].Upper))
				{ p = c + 1; return true; }
				return false;
			}
			// A bare NOLOCK after a table is dropped here as a hint. SQL Server reads a bare
			// NOLOCK as a table alias, so a query that uses NOLOCK.column works there but not
			// here.
			if (u == "NOLOCK") { p++; return true; }
			if (KeywordWords.Contains(u)) { Emit(u); p++; return true; }
			return false;
		}

		static readonly HashSet<string> KeywordWords = new HashSet<string>
		{
			"SELECT","FROM","WHERE","AND","OR","NOT","NULL","IS","IN","LIKE","BETWEEN","EXISTS","AS","ON","JOIN","INNER","LEFT","RIGHT","OUTER","FULL","CROSS",
			"GROUP","BY","ORDER","HAVING","ASC","DESC","DISTINCT","UNION","ALL","CASE","WHEN","THEN","ELSE","END","INSERT","INTO","VALUES","UPDATE","SET",
			"DELETE","ESCAPE","EXCEPT","INTERSECT","DEFAULT","PRIMARY","KEY","UNIQUE","CHECK","REFERENCES","FOREIGN","CONSTRAINT","COLLATE","INDEX","TABLE","VIEW","CREATE","DROP","IF",
			"OVER","PARTITION","ROWS","RANGE","UNBOUNDED","PRECEDING","FOLLOWING","CURRENT","ROW","OFFSET","FETCH","NEXT","ONLY","FIRST","LAST","NULLS","ANY","SOME",
			"WITH","RECURSIVE","ADD","COLUMN","RENAME","TO","CASCADE","ACTION","NO","RESTRICT","TEMP","USING","NATURAL","FILTER","WINDOW","GROUPS","EXCLUDE","TIES","OTHERS","NOCASE","BINARY","RTRIM"
		};

		// Rewrites a T-SQL function call at p; false when the name is not one that needs it.
		bool Function(string name)
		{
			string u = name.ToUpperInvariant();
			var args = new List<List<Token>>();
			int open = p + 1;
			string A(int i) => Sub(args[i]);
			switch (u)
			{
				case "SCOPE_IDENTITY":
					p = Close(t, open) + 1; Emit("@__identity"); return true;
				case "CONVERT":
					{
						p = Args(t, open, args) + 1;
						string ty = TypeText(args[0], 0, out _);
						Emit("tsql_convert(" + Lit(ty) + ", " + A(1) + (args.Count > 2 ? ", " + A(2) : "") + ")");
						return true;
					}
			}
			return false;
		}

		// The shape of the outer SELECT list of a query, or null where it cannot be read (*).
		public static List<SelectItem> SelectList(List<Token> toks)
		{
			int i = 0;
			while (i < toks.Count && !toks[i].Is("SELECT")) { if (toks[i].IsOp("(")) return null; i++; }
			if (i >= toks.Count) return null;
			i++;
			if (i < toks.Count && (toks[i].Is("DISTINCT") || toks[i].Is("ALL"))) i++;
			if (i < toks.Count && toks[i].Is("TOP"))
			{
				i++;
				if (toks[i].IsOp("(")) i = Close(toks, i) + 1; else i++;
				if (i < toks.Count && toks[i].Is("PERCENT")) i++;
			}
			var items = new List<List<Token>>();
			var cur = new List<Token>();
			int d = 0;
			for (; i < toks.Count; i++)
			{
				var k = toks[i];
				if (k.IsOp("(")) d++;
				else if (k.IsOp(")")) d--;
				if (d == 0 && (k.Is("FROM") || k.Is("INTO") || k.Is("WHERE") || k.Is("UNION") || k.Is("ORDER") || k.Is("GROUP"))) break;
				if (d == 0 && k.IsOp(",")) { items.Add(cur); cur = new List<Token>(); continue; }
				cur.Add(k);
			}
			items.Add(cur);
			var r = new List<SelectItem>();
			foreach (var it in items)
			{
				if (it.Count == 0 || it.Last().IsOp("*")) return null;
				var si = new SelectItem();
				int n = it.Count;
				int body = n;
				if (n >= 2 && (it[n - 1].IsName || it[n - 1].Kind == Tk.Str) && !it[n - 2].IsOp("."))
				{
					bool prevIsAs = it[n - 2].Is("AS");
					bool simpleTail = prevIsAs || it[n - 2].IsOp(")") || it[n - 2].IsName || it[n - 2].Kind == Tk.Num || it[n - 2].Kind == Tk.Str;
					if (simpleTail && !(it[n - 1].Kind == Tk.Ident && (it[n - 1].Is("END"))))
					{
						si.Alias = it[n - 1].Text;
						body = prevIsAs ? n - 2 : n - 1;
					}
				}
				if (body >= 3 && it[1].IsOp("=") && it[0].IsName) { si.Alias = it[0].Text; }
				bool plainColumn = true;
				for (int j = 0; j < body; j++)
					if (!(it[j].IsName || it[j].IsOp("."))) plainColumn = false;
				si.Unnamed = si.Alias == null && !plainColumn;
				if (body > 0 && it[0].Kind == Tk.Ident && it[0].Is("CONVERT") && body > 1 && it[1].IsOp("(") && Close(it, 1) == body - 1)
				{
					var args = new List<List<Token>>();
					Args(it, 1, args);
					si.Type = SqlType.Parse(TypeText(args[0], 0, out _));
				}
				else if (body == 1 && it[0].Kind == Tk.SysVar && it[0].Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase))
					si.Type = new SqlType { Name = "decimal", Precision = 38, Scale = 0 };
				else if (body >= 3 && it[0].Is("SCOPE_IDENTITY"))
					si.Type = new SqlType { Name = "decimal", Precision = 38, Scale = 0 };
				r.Add(si);
			}
			return r;
		}
	}
}
