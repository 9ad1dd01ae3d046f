// Stand-in for JALNOTIA.Communications, the maker's device-communications library: the battery
// power logger's data (a .FLG file is a FastLinkData written with BinaryFormatter) and the charger
// voltage helper. Only the members the database library calls.
using System;
using System.Collections;
using System.Linq;

namespace JALNOTIA.Communications
{
	/// <summary>The power logger's configuration: the battery it sits on and, from event version 2, the truck.</summary>
	[Serializable]
	public class BDXrConfig
	{
		public int EventVersion;
		public string BatteryID = "";
		public string SerialNumber = "";
		public string BatteryModelNumber = "";
		public int BatteryManufacturerID;
		public int BatteryCapacity;
		public int BatteryVoltage;
		public DateTime ServiceEntryDate;
		public int BatteryType;
		public int CableConfiguration;
		public string TruckName = "";
		public string TruckType = "";
		public string Tag = "";
	}

	/// <summary>One event recorded by the power logger.</summary>
	[Serializable]
	public class BDXrEvent
	{
		public enum EventCode
		{
			AMD,
			CharEnd,
			Discharge,
			Idle,
			PowerUp,
			ChargerConnect
		}

		public EventCode EvCode;
		public int TransactionID;
		public DateTime EvDateTime;
		public TimeSpan Duration;
		public string TruckID = "";
		public int ChargeCycleNumber;
		public int AmpHours;
		public double AmpHoursF;
		public int DiagnosticCode;
		public bool EQCharge;
		public bool FinishCharge;
		public double MaxCurrent;
		public DateTime MaxCurrentDate;
		public double Min2SecVolts;
		public double Min10SecVolts;
		public int TotalFinishSeconds;
		public int ContinuousFinishSeconds;
		public int ElectrolyteLowSensorStart;
		public int ElectrolyteLowSensorEnd;
		public int StartTemp;
		public int EndTemp;
		public int MaxTemp;
		public DateTime MaxTempDate;
		public int MinTemp;
		public DateTime MinTempDate;
		public double StartVolts;
		public double EndVolts;
		public double MaxVolts;
		public DateTime MaxVoltsDate;
		public double MinVolts;
		public DateTime MinVoltsDate;

		/// <summary>The record key of this event for battery bin: the bin, a dash and the logger's transaction number.</summary>
		public string Key(string bin)
		{
			return bin + "-" + TransactionID;
		}
	}

	/// <summary>What one read of a power logger gives: its configuration and its events.</summary>
	[Serializable]
	public class FastLinkData
	{
		public BDXrConfig Config = new BDXrConfig();
		public Queue EventLog = new Queue();

		/// <summary>Puts the events in time order; events at the same time keep their order.</summary>
		public void SortEvents()
		{
			EventLog = new Queue(EventLog.Cast<BDXrEvent>().OrderBy(e => e.EvDateTime).ToList());
		}
	}

	public static class ChargerHelper
	{
		/// <summary>A voltage as recorded by the charger (tenths of a volt at most), as a Double rounded to that tenth.</summary>
		public static double GetVoltage(float volts)
		{
			return Math.Round((double)volts, 1);
		}
	}
}
