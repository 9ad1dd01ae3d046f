/*
 * Holds the inputs for one vehicle type in a feasibility run: fleet size, battery and charge
 * settings, a set of charger option flags, competitor figures, and optional per-vehicle shift and
 * financial data. All values live in public fields that callers read and set directly.
 */
namespace XMLData.XMLFEASIBILITY
{
	public class VehicleSrcData:BaseXMLData
	{
		public string VehicleName;
		public int	  NumFleet;
		public int	  TimeLost;
		public  double		  AmpPower;
		public bool			  BatterySpecMode; 
		public double		  Ahr;
		public int			  Volts;
		public double		  MinCharge;
		public double		  MaxCharge;
		public double		  StartCharge;
		public int			  Cells;
		public double		  Amps;
		public int			  Plates;
		public int			  GraphLengthDays;
		public bool			  StandardCharge;
		public bool			  UniMax40;
		public bool			  UniMax30;
		public bool			  UniMax20;
		public bool			  TwinMax6002;
		public bool			  Twin30;
		public bool			  Twin20;
		public bool			  Twin15;
		public bool			  Twin10;
		public bool			  ParallelCharge;
		public bool			  SequentialCharge29;
		public bool			  SequentialCharge43;
		public int			  CompetitorNumTrucks;
		public double		  CompetitorMaxWatts;
		/// <summary>
		/// Starts at 50, and the constructor does not change it.
		/// </summary>
		public int			  FastChargeStartRate=50;
		public bool InUse			= false;
		public bool CustomShift		= false;
		public bool CustomFinancial	= false;
		public ScheduleData Shift;
		public RentaLiaROI	Financial;

		/// <summary>
		///  The name of the vehicle and the sizing is passed in the constructor.
		/// </summary>
		public VehicleSrcData(string vehicleName,int numFleet,int timeLost, 
			double ampPower,bool batterySpecMode,double ahr,int volts,double minCharge,
			double maxCharge,int cells,double amps,int plates,int graphLengthDays)
		{
			VehicleName = vehicleName;
			NumFleet = numFleet;
			TimeLost = timeLost;
			AmpPower = ampPower;
			BatterySpecMode = batterySpecMode;
			Ahr=ahr;
			Volts = volts;
			MinCharge = minCharge;
			MaxCharge = maxCharge;
			// StartCharge is set to 1 rather than taken from an argument. The charger flags are
			// left false and Shift and Financial stay null, so callers must assign Shift and
			// Financial before use.
			StartCharge = 1;
			Cells = cells;
			Amps = amps;
			Plates = plates;
			GraphLengthDays = graphLengthDays;
			InUse = false;
			CustomShift = false;
			CustomFinancial = false;
			
		}
	}
}
