// Stand-in for Franson.BlueTools, the Bluetooth stack the settings library talks to (a device).
// A plain stand-in with only the members the code calls: it finds no devices and opens no link.
using System;

namespace Franson.BlueTools
{
	/// <summary>An address of a remote Bluetooth device.</summary>
	public class Address
	{
	}

	/// <summary>A remote Bluetooth device and its address.</summary>
	public class RemoteDevice
	{
		public Address Address { get; private set; }
	}

	/// <summary>A service offered by a remote device.</summary>
	public class RemoteService
	{
	}

	/// <summary>A device kept in the settings' list of FastLink devices.</summary>
	[Serializable]
	public class BluetoothDevice
	{
	}

	/// <summary>The stack's licence: holds the key it is given.</summary>
	public class License
	{
		public string LicenseKey { get; set; }
	}

	/// <summary>The stack's manager; one for the process until disposed.</summary>
	public class Manager : IDisposable
	{
		private static Manager current;

		public static Manager GetManager()
		{
			if (current == null) current = new Manager();
			return current;
		}

		public void Dispose()
		{
			if (current == this) current = null;
		}
	}
}
