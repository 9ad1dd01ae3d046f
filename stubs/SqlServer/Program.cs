// Stand-in for Microsoft SQL Server (the database server that System.Data.SqlClient talks to).
// It listens on 127.0.0.1 at the port given as its first argument and speaks the part of TDS
// (the SQL Server protocol) that the client library uses: PRELOGIN without encryption, LOGIN7,
// SQL batches, RPC calls (sp_executesql with parameters and the system procedures) and
// transaction requests. Storage and queries go to SQLite: one SQLite file per database, kept in
// the data folder given as the second argument (default ./data) or wherever CREATE DATABASE,
// attach or RESTORE names it; master.mdf there lists the databases. The T-SQL that comes in is
// translated into SQLite's dialect.
//   dotnet SqlServer.dll PORT [DATAFOLDER]
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SqlServer
{
	class Server
	{
		public readonly Catalog Catalog;
		public readonly string Name = Environment.MachineName.ToUpperInvariant();
		readonly List<Session> sessions = new List<Session>();
		long transactions;
		int spids = 50;

		public Server(string folder) { Catalog = new Catalog(folder); }

		public long NextTransaction() => Interlocked.Increment(ref transactions);

		public void Left(Session s) { lock (sessions) sessions.Remove(s); }

		// The other sessions whose current database is the one named.
		public List<Session> Users(string db, Session except)
		{
			lock (sessions) return sessions.Where(s => s != except && string.Equals(s.Db, db, StringComparison.OrdinalIgnoreCase)).ToList();
		}

		public void Renamed(string oldName, string newName)
		{
			lock (sessions) foreach (var s in sessions) if (string.Equals(s.Db, oldName, StringComparison.OrdinalIgnoreCase)) s.Db = newName;
		}

		static int Main(string[] args)
		{
			if (args.Length < 1 || !int.TryParse(args[0], out int port))
			{
				Console.Error.WriteLine("usage: SqlServer PORT [DATAFOLDER]");
				return 2;
			}
			var server = new Server(args.Length > 1 ? args[1] : "data");
			// 127.0.0.1, and the loopback address this machine's name stands for where that is another one
			var addresses = new List<IPAddress> { IPAddress.Loopback };
			try { addresses.AddRange(Dns.GetHostAddresses(Dns.GetHostName()).Where(a => IPAddress.IsLoopback(a) && a.AddressFamily == AddressFamily.InterNetwork && !a.Equals(IPAddress.Loopback))); }
			catch (SocketException) { }
			var listeners = addresses.Distinct().Select(a => new TcpListener(a, port)).ToList();
			foreach (var l in listeners) l.Start();
			Console.WriteLine("SQL Server stand-in listening on " + string.Join(", ", addresses.Distinct().Select(a => a + "," + port)) + "; data in " + server.Catalog.Folder);
			foreach (var l in listeners.Skip(1)) new Thread(() => server.Accept(l)) { IsBackground = true }.Start();
			server.Accept(listeners[0]);
			return 0;
		}

		void Accept(TcpListener listener)
		{
			while (true)
			{
				var client = listener.AcceptTcpClient();
				client.NoDelay = true;
				var s = new Session(this, client, Interlocked.Increment(ref spids));
				lock (sessions) sessions.Add(s);
				new Thread(s.Run) { IsBackground = true }.Start();
			}
		}
	}
}
