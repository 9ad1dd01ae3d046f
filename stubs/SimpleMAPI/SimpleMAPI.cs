// Stand-in for SimpleMAPI, the wrapper over the mail client's Simple MAPI calls.
// There is no mail client here: MAPISendMail writes each message it accepts, as a plain text file
// with its attachments copied beside it, into the outbox folder named by the environment variable
// SIMPLEMAPI_OUTBOX (else <temp>/SimpleMAPI-outbox), where a run can check it.
using System;
using System.IO;
using System.Text;

namespace SimpleMAPI
{
	public class SimpleMAPI
	{
		public const int SUCCESS_SUCCESS = 0;
		public const int MAPI_E_FAILURE = 2;
		public const int MAPI_E_ATTACHMENT_NOT_FOUND = 11;
		public const int MAPI_E_INVALID_SESSION = 19;

		public enum RecipientType { TO = 1 }

		[Flags]
		public enum SendMailFlags { MAPI_DIALOG = 8 }

		public class MapiMessage
		{
			public int Reserved;
			public string szSubject;
			public string szNoteText;
			public string szMessageType;
			public string szDateReceived;
			public string szConversationID;
			public int Flags;
			public MapiRecipDesc[] lpOriginator;
			public int nRecipCount;
			public MapiRecipDesc[] lpRecips;
			public int nFileCount;
			public MapiFileDesc[] lpFiles;
		}

		public struct MapiRecipDesc
		{
			public int Reserved;
			public int RecipClass;
			public string szName;
			public string szAddress;
			public int cbEID;
			public byte[] lpEID;
		}

		public struct MapiFileDesc
		{
			public int Reserved;
			public int Flags;
			public int nPosition;
			public string szPathName;
			public string szFileName;
			public byte[] lpFileType;
		}

		private static int lastSession;
		private static int openSession;

		public static string Outbox
		{
			get
			{
				string dir = Environment.GetEnvironmentVariable("SIMPLEMAPI_OUTBOX");
				if (string.IsNullOrEmpty(dir)) dir = Path.Combine(Path.GetTempPath(), "SimpleMAPI-outbox");
				return dir;
			}
		}

		/// <summary>
		/// Logon ignores the profile, password and flags and always succeeds with a new session
		/// that replaces any earlier one. Simple MAPI can refuse a logon.
		/// </summary>
		public static int MAPILogon(int ulUIParam, string lpszProfileName, string lpszPassword, int flFlags, int ulReserved, out int lplhSession)
		{
			openSession = ++lastSession;
			lplhSession = openSession;
			return SUCCESS_SUCCESS;
		}

		public static int MAPILogoff(int lhSession, int ulUIParam, int flFlags, int ulReserved)
		{
			if (lhSession == 0 || lhSession != openSession) return MAPI_E_INVALID_SESSION;
			openSession = 0;
			return SUCCESS_SUCCESS;
		}

		/// <summary>
		/// A session of 0 is refused here, whereas Simple MAPI opens a session just for the call.
		/// The flags, MAPI_DIALOG among them, are ignored, so no dialog is ever shown.
		/// </summary>
		public static int MAPISendMail(int lhSession, int ulUIParam, MapiMessage lpMessage, int flFlags, int ulReserved)
		{
			if (lhSession == 0 || lhSession != openSession) return MAPI_E_INVALID_SESSION;
			if (lpMessage == null) return MAPI_E_FAILURE;

			StringBuilder text = new StringBuilder();
			text.AppendLine("Subject: " + lpMessage.szSubject);
			for (int i = 0; i < lpMessage.nRecipCount; i++)
			{
				MapiRecipDesc r = lpMessage.lpRecips[i];
				text.AppendLine(((RecipientType)r.RecipClass) + ": " + r.szName + " <" + r.szAddress + ">");
			}
			for (int i = 0; i < lpMessage.nFileCount; i++)
			{
				if (!File.Exists(lpMessage.lpFiles[i].szPathName)) return MAPI_E_ATTACHMENT_NOT_FOUND;
				text.AppendLine("Attachment: " + Path.GetFileName(lpMessage.lpFiles[i].szFileName));
			}
			text.AppendLine();
			text.AppendLine(lpMessage.szNoteText);

			string dir = Path.Combine(Outbox, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff"));
			Directory.CreateDirectory(dir);
			for (int i = 0; i < lpMessage.nFileCount; i++)
				File.Copy(lpMessage.lpFiles[i].szPathName, Path.Combine(dir, Path.GetFileName(lpMessage.lpFiles[i].szFileName)), true);
			File.WriteAllText(Path.Combine(dir, "message.txt"), text.ToString());
			return SUCCESS_SUCCESS;
		}
	}
}
