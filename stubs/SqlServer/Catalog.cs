// Stand-in for Microsoft SQL Server: the master database. It is itself a SQLite file
// (master.mdf in the data folder) that lists every database, its data and log files, and
// the logins. Each database is one SQLite file, named by its FILENAME as SQL Server names it.
using System;
using System.Collections.Generic;
using System.IO;
using Microsoft.Data.Sqlite;

namespace SqlServer
{
	class DbEntry
	{
		public string Name, File, Log, Created;
		public long Id;
	}

	class Catalog
	{
		public readonly string Folder, MasterFile;
		public readonly object Gate = new object();
		static string dataFolder;

		public Catalog(string folder)
		{
			Folder = Path.GetFullPath(folder);
			Directory.CreateDirectory(Folder);
			MasterFile = Path.Combine(Folder, "master.mdf");
			dataFolder = Folder;
			using var c = Open();
			// These tables in master.mdf list only master and the databases added here. SQL Server
			// also always lists tempdb, model and msdb.
			Exec(c, "CREATE TABLE IF NOT EXISTS sysdatabases_store (name nvarchar(128) PRIMARY KEY COLLATE NOCASE, dbid int, filename nvarchar(260), logfile nvarchar(260), crdate datetime)");
			Exec(c, "CREATE TABLE IF NOT EXISTS syslogins_store (name nvarchar(128) PRIMARY KEY COLLATE NOCASE, password nvarchar(128), createdate datetime, dbname nvarchar(128))");
			Exec(c, "CREATE TABLE IF NOT EXISTS backupset_store (backup_set_id INTEGER PRIMARY KEY, position int, name nvarchar(128), database_name nvarchar(128), physical_device_name nvarchar(260), backup_start_date datetime, backup_finish_date datetime, backup_size float)");
			if (Find("master") == null)
				Add(new DbEntry { Name = "master", File = MasterFile, Log = Path.Combine(Folder, "mastlog.ldf") });
			// The master log is only an empty file, where SQL Server keeps a working transaction
			// log.
			if (!System.IO.File.Exists(Path.Combine(Folder, "mastlog.ldf"))) System.IO.File.WriteAllBytes(Path.Combine(Folder, "mastlog.ldf"), new byte[0]);
		}

		public SqliteConnection Open()
		{
			var c = new SqliteConnection("Data Source=" + MasterFile + ";Pooling=False;Default Timeout=30");
			c.Open();
			return c;
		}

		static void Exec(SqliteConnection c, string sql, params (string, object)[] ps)
		{
			using var cmd = c.CreateCommand();
			cmd.CommandText = sql;
			foreach (var (n, v) in ps) cmd.Parameters.AddWithValue(n, v ?? DBNull.Value);
			cmd.ExecuteNonQuery();
		}

		// A path as the client wrote it (perhaps with backslashes) as this machine reads it. A Windows
		// drive path (X:\...) lies in the data folder's folder X, whose missing folders are made.
		public static string Local(string path)
		{
			// For example C:\Data\x.mdf becomes <data folder>/C/Data/x.mdf, where SQL Server would
			// use the drive path itself. A path that is not a drive path is resolved against the
			// process's current directory.
			if (string.IsNullOrEmpty(path)) return path;
			path = path.Replace('\\', '/');
			if (path.Length < 3 || path[1] != ':' || path[2] != '/' || !char.IsAsciiLetter(path[0])) return Path.GetFullPath(path);
			path = Path.GetFullPath(Path.Combine(dataFolder, char.ToUpperInvariant(path[0]) + path.Substring(2)));
			Directory.CreateDirectory(Path.GetDirectoryName(path));
			return path;
		}

		public DbEntry Find(string name)
		{
			return All(name).Find(e => true);
		}

		public List<DbEntry> All(string name = null)
		{
			using var c = Open();
			using var cmd = c.CreateCommand();
			cmd.CommandText = "SELECT name, dbid, filename, logfile, crdate FROM sysdatabases_store" + (name != null ? " WHERE name = @n" : "") + " ORDER BY dbid";
			if (name != null) cmd.Parameters.AddWithValue("@n", name);
			var list = new List<DbEntry>();
			using var r = cmd.ExecuteReader();
			while (r.Read())
				list.Add(new DbEntry { Name = r.GetString(0), Id = r.GetInt64(1), File = r.GetString(2), Log = r.IsDBNull(3) ? null : r.GetString(3), Created = r.GetString(4) });
			return list;
		}

		public DbEntry ByFile(string file)
		{
			return All().Find(e => string.Equals(e.File, file, StringComparison.Ordinal));
		}

		public void Add(DbEntry e)
		{
			using var c = Open();
			using var cmd = c.CreateCommand();
			cmd.CommandText = "SELECT ifnull(max(dbid), 4) + 1 FROM sysdatabases_store";
			e.Id = e.Name == "master" ? 1 : (long)cmd.ExecuteScalar();
			e.Created = DateTime.Now.ToString(Values.DateFormat);
			Exec(c, "INSERT INTO sysdatabases_store (name, dbid, filename, logfile, crdate) VALUES (@n, @i, @f, @l, @c)",
				("@n", e.Name), ("@i", e.Id), ("@f", e.File), ("@l", e.Log), ("@c", e.Created));
		}

		public void Remove(string name)
		{
			using var c = Open();
			Exec(c, "DELETE FROM sysdatabases_store WHERE name = @n", ("@n", name));
		}

		public void Rename(string oldName, string newName)
		{
			using var c = Open();
			Exec(c, "UPDATE sysdatabases_store SET name = @b WHERE name = @a", ("@a", oldName), ("@b", newName));
		}

		public void AddLogin(string name, string password, string db)
		{
			using var c = Open();
			using var cmd = c.CreateCommand();
			cmd.CommandText = "SELECT count(*) FROM syslogins_store WHERE name = @n";
			cmd.Parameters.AddWithValue("@n", name);
			if ((long)cmd.ExecuteScalar() > 0) throw new SqlError(15025, "The server principal '" + name + "' already exists.");
			// The password is stored as given, where SQL Server keeps only a hash of it.
			Exec(c, "INSERT INTO syslogins_store (name, password, createdate, dbname) VALUES (@n, @p, @c, @d)",
				("@n", name), ("@p", password), ("@c", DateTime.Now.ToString(Values.DateFormat)), ("@d", db ?? "master"));
		}

		public void DropLogin(string name)
		{
			using var c = Open();
			using var cmd = c.CreateCommand();
			cmd.CommandText = "DELETE FROM syslogins_store WHERE name = @n";
			cmd.Parameters.AddWithValue("@n", name);
			if (cmd.ExecuteNonQuery() == 0) throw new SqlError(15151, "Cannot drop the login '" + name + "', because it does not exist or you do not have permission.");
		}

		/// <summary>
		/// Backup history is kept in master here, where SQL Server records it in msdb.
		/// </summary>
		public void NoteBackup(string db, string device, string name, int position, long size, DateTime start)
		{
			using var c = Open();
			Exec(c, "INSERT INTO backupset_store (position, name, database_name, physical_device_name, backup_start_date, backup_finish_date, backup_size) VALUES (@p, @n, @d, @f, @s, @e, @z)",
				("@p", position), ("@n", name), ("@d", db), ("@f", device), ("@s", start.ToString(Values.DateFormat)), ("@e", DateTime.Now.ToString(Values.DateFormat)), ("@z", (double)size));
		}

		// The catalogue views of a session: temporary views over master (schema m) and the current database.
		public static string[] Views(string m, string dbName)
		{
			string lit = Translator.Lit(dbName);
			string objects = "SELECT name, tsql_hash(name) AS object_id, 1 AS schema_id, 0 AS parent_object_id, CASE type WHEN 'table' THEN 'U' WHEN 'view' THEN 'V' ELSE 'TR' END AS type, " +
				"CASE type WHEN 'table' THEN 'USER_TABLE' WHEN 'view' THEN 'VIEW' ELSE 'SQL_TRIGGER' END AS type_desc, 0 AS is_ms_shipped FROM main.sqlite_master " +
				"WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite\\_%' ESCAPE '\\' AND name NOT LIKE '\\_\\_tsql%' ESCAPE '\\'";
			string columns = "SELECT m.name AS table_name, m.type AS table_type, p.name AS name, p.cid + 1 AS column_id, p.type AS decl, p.\"notnull\" AS nn, p.dflt_value AS dflt " +
				"FROM main.sqlite_master m, pragma_table_info(m.name, 'main') p WHERE m.type IN ('table', 'view') AND m.name NOT LIKE 'sqlite\\_%' ESCAPE '\\' AND m.name NOT LIKE '\\_\\_tsql%' ESCAPE '\\'";
			// Many columns are fixed values, where SQL Server reports each database's, object's
			// and column's own settings. These include compatibility level 130, SIMPLE recovery,
			// ONLINE state, is_identity 0, schema dbo and a single PRIMARY filegroup.
			return new[]
			{
				"CREATE TEMP VIEW \"sys.databases\" AS SELECT name, dbid AS database_id, NULL AS source_database_id, crdate AS create_date, 130 AS compatibility_level, " +
					"'SQL_Latin1_General_CP1_CI_AS' AS collation_name, 0 AS user_access, 'MULTI_USER' AS user_access_desc, 0 AS is_read_only, 0 AS state, 'ONLINE' AS state_desc, " +
					"3 AS recovery_model, 'SIMPLE' AS recovery_model_desc, 0 AS is_in_standby FROM " + m + ".sysdatabases_store",
				"CREATE TEMP VIEW \"sys.sysdatabases\" AS SELECT name, dbid, 0 AS mode, 0 AS status, 0 AS status2, crdate, crdate AS reserved, 0 AS category, 130 AS cmptlevel, filename, 611 AS version FROM " + m + ".sysdatabases_store",
				"CREATE TEMP VIEW \"sys.master_files\" AS SELECT dbid AS database_id, 1 AS file_id, 0 AS type, 'ROWS' AS type_desc, 1 AS data_space_id, name, filename AS physical_name, 0 AS state, 'ONLINE' AS state_desc, " +
					"(tsql_filesize(filename) + 8191) / 8192 AS size, -1 AS max_size, 128 AS growth FROM " + m + ".sysdatabases_store " +
					"UNION ALL SELECT dbid, 2, 1, 'LOG', 0, name || '_log', logfile, 0, 'ONLINE', (tsql_filesize(logfile) + 8191) / 8192, -1, 10 FROM " + m + ".sysdatabases_store WHERE logfile IS NOT NULL",
				"CREATE TEMP VIEW \"sys.database_files\" AS SELECT file_id, type, type_desc, data_space_id, name, physical_name, state, state_desc, size, max_size, growth FROM \"sys.master_files\" " +
					"WHERE database_id = (SELECT dbid FROM " + m + ".sysdatabases_store WHERE name = " + lit + ")",
				"CREATE TEMP VIEW \"sys.sysaltfiles\" AS SELECT database_id AS dbid, file_id AS fileid, name, physical_name AS filename, size FROM \"sys.master_files\"",
				"CREATE TEMP VIEW \"sys.filegroups\" AS SELECT 'PRIMARY' AS name, 1 AS data_space_id, 'FG' AS type, 'ROWS_FILEGROUP' AS type_desc, 1 AS is_default, 0 AS is_read_only",
				"CREATE TEMP VIEW \"sys.server_principals\" AS SELECT name, tsql_hash(name) AS principal_id, 'S' AS type, 'SQL_LOGIN' AS type_desc, createdate AS create_date, dbname AS default_database_name FROM " + m + ".syslogins_store",
				"CREATE TEMP VIEW \"sys.sql_logins\" AS SELECT * FROM \"sys.server_principals\"",
				"CREATE TEMP VIEW \"sys.syslogins\" AS SELECT name, tsql_hash(name) AS sid, createdate, dbname, name AS loginname FROM " + m + ".syslogins_store",
				"CREATE TEMP VIEW \"sys.backupset\" AS SELECT backup_set_id, position, name, database_name, backup_start_date, backup_finish_date, backup_size, 'D' AS type, backup_set_id AS media_set_id FROM " + m + ".backupset_store",
				"CREATE TEMP VIEW \"sys.backupmediafamily\" AS SELECT backup_set_id AS media_set_id, physical_device_name FROM " + m + ".backupset_store",
				"CREATE TEMP VIEW \"sys.objects\" AS " + objects,
				"CREATE TEMP VIEW \"sys.tables\" AS SELECT * FROM \"sys.objects\" WHERE type = 'U'",
				"CREATE TEMP VIEW \"sys.views\" AS SELECT * FROM \"sys.objects\" WHERE type = 'V'",
				"CREATE TEMP VIEW \"sys.sysobjects\" AS SELECT name, object_id AS id, type AS xtype, type, 1 AS uid, 0 AS parent_obj, NULL AS crdate FROM \"sys.objects\"",
				"CREATE TEMP VIEW \"sys.all_columns\" AS SELECT tsql_hash(table_name) AS object_id, name, column_id, tsql_typename(decl) AS type_name, 1 - nn AS is_nullable, 0 AS is_identity FROM (" + columns + ")",
				"CREATE TEMP VIEW \"sys.columns\" AS SELECT * FROM \"sys.all_columns\"",
				"CREATE TEMP VIEW \"sys.syscolumns\" AS SELECT object_id AS id, name, column_id AS colid, type_name, is_nullable AS isnullable FROM \"sys.all_columns\"",
				"CREATE TEMP VIEW \"sys.INFORMATION_SCHEMA.TABLES\" AS SELECT " + lit + " AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'U' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM \"sys.objects\"",
				"CREATE TEMP VIEW \"sys.INFORMATION_SCHEMA.VIEWS\" AS SELECT TABLE_CATALOG, TABLE_SCHEMA, TABLE_NAME FROM \"sys.INFORMATION_SCHEMA.TABLES\" WHERE TABLE_TYPE = 'VIEW'",
				"CREATE TEMP VIEW \"sys.INFORMATION_SCHEMA.COLUMNS\" AS SELECT " + lit + " AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, table_name AS TABLE_NAME, name AS COLUMN_NAME, column_id AS ORDINAL_POSITION, " +
					"dflt AS COLUMN_DEFAULT, CASE nn WHEN 1 THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, tsql_typename(decl) AS DATA_TYPE, tsql_typelength(decl) AS CHARACTER_MAXIMUM_LENGTH FROM (" + columns + ")",
			};
		}

		// The view name for a catalogue name as T-SQL writes it (sys.databases, sysdatabases, INFORMATION_SCHEMA.TABLES).
		public static string ViewFor(string name)
		{
			// Only these names resolve. Any other catalogue view gives null, though SQL Server has
			// many more.
			string n = name.ToLowerInvariant();
			switch (n)
			{
				case "sys.databases": case "sys.sysdatabases": case "sys.master_files": case "sys.database_files": case "sys.sysaltfiles":
				case "sys.server_principals": case "sys.sql_logins": case "sys.syslogins": case "sys.objects": case "sys.tables": case "sys.views":
				case "sys.sysobjects": case "sys.all_columns": case "sys.columns": case "sys.syscolumns": case "sys.filegroups":
					return n;
				case "sysdatabases": case "sysaltfiles": case "syslogins": case "sysobjects": case "syscolumns": return "sys." + n;
				case "backupset": case "backupmediafamily": return "sys." + n;
				case "information_schema.tables": return "sys.INFORMATION_SCHEMA.TABLES";
				case "information_schema.columns": return "sys.INFORMATION_SCHEMA.COLUMNS";
				case "information_schema.views": return "sys.INFORMATION_SCHEMA.VIEWS";
				default: return null;
			}
		}
	}
}
