/*
 * Holds one vehicle's charging configuration: fleet size, charge limits, the chosen charger,
 * custom shift and financial settings, and a DataTable of candidate batteries. The battery
 * properties Ahr, Volts, Cells, Amps, Plates and UseBattery all read the table row picked by the
 * selectedBattery cursor, so callers set SelectedBattery first; SetBatterySpec and
 * SetFirstActiveBattery move that cursor as a side effect. In BatterySpecMode, Ahr and Volts are
 * computed from the selected row's Plates, Amps and Cells instead of being read from its Ahr and
 * Volts columns. Each constructor creates the table and the custom shift and financial objects
 * before anything touches them.
 */
using System;
using System.Collections.Generic;
using LanleNo.PritatorChargers;
using System.Windows.Forms;
using System.Data;
using System.Drawing;
using XMLData;

namespace LanleNo.User_Classes
{
	public class VehicleData
	{
		/// <summary>
		/// Display names. SetDataType matches THERMISTERNAME and BDXNAME, and DataTypeIdx and
		/// ConnectTypeIdx turn enum values back into THERMISTERNAME, BDXNAME, DIRECTNAME and
		/// PLUGNAME.
		/// </summary>
		public const string T10NAME = "TwinMax 10";
		public const string U10NAME = "UniMax 10";
		public const string T15NAME = "TwinMax 15";
		public const string U15NAME = "UniMax 15";
		public const string T20NAME = "TwinMax 20";
		public const string U20NAME = "UniMax 20";
		public const string T30NAME = "TwinMax 30";
		public const string U30NAME = "UniMax 30";
		public const string U40NAME = "UniMax 40";
		public const string STDNAME = "Standard";
		public const string PARNAME = "Parallel";
		public const string SEQ29NAME = "Seq. 29kW";
		public const string SEQ43NAME = "Seq. 43kW";
		public const string THERMISTERNAME = "Thermister";
		public const string BDXNAME = "BDX";
		public const string DIRECTNAME = "Direct Wire";
		public const string PLUGNAME = "Plug";

        public enum DATATYPE
        {
            Thermister,
            BDX
        };
        public enum GRAPHTYPE
        {
            Charge,
            Power
        };
        public enum CONNECTTYPE
        {
            Direct,
            Plug
        };
        public string VehicleName;
        public int NumFleet;
        public int TimeLost;
        public double AmpPower;
        public bool BatterySpecMode;            // False = Standard Mode, True = BatterySpec Mode
        public double MinCharge;
        public double MaxCharge;
        public double StartCharge;
        public int GraphLengthDays;
        public bool StandardCharge;
        public List<String> Chargers = new List<string>();
        public ChargerDefinition _activecharger = null;

        public int CompetitorNumTrucks;
        public double CompetitorMaxWatts;

        public bool UseCustomShift;
        public bool UseCustomFinancial;
        public DATATYPE datatype;
        public CONNECTTYPE connecttype;
        public String Note;
        public ShiftScheduleData customShift;
        public RentaLiaROI customROI;
        public RentaLiaCOO customCOO;

        private DataTable Batteries;
        private GRAPHTYPE graphType;
        /// <summary>
        /// Starts true here, so the parameterised constructor, which never calls ClearData, yields
        /// an in-use vehicle, while the default constructor's ClearData sets it false.
        /// </summary>
        public bool InUse = true;
        private int selectedBattery = 0;				// 0..x where X is determined by the number in the Batteries table.

		public int MaxPower = 50;
		public int FastChargeStartRate = 50;

        private int localChargerID = -1;

		/// <summary>
		/// The table and the three custom objects must exist before ClearData, which clears each of
		/// them.
		/// </summary>
		public VehicleData()
		{
            customShift = new ShiftScheduleData();
            customROI = new RentaLiaROI();
            customCOO = new RentaLiaCOO();
            BuildBatteryTable();
            ClearData();
		}
        public GRAPHTYPE GraphType
        {
            get { return graphType; }
            set { graphType = value; }
        }

        public bool UsePowerGraphInReports;

        /// <summary>
        /// Does not call ClearData, so fields not set here keep their initial values: InUse is
        /// true, Note and EnergyProfile are null, and datatype is Thermister. cells, amps, plates,
        /// ahr and volts become a single in-use battery row.
        /// </summary>
        public VehicleData(string vehicleName, int numFleet, int timeLost, double ampPower, bool batterySpecMode, double ahr, int volts, double minCharge, double maxCharge, int cells, double amps, int plates, int graphLengthDays)                  
		{
			VehicleName = vehicleName;
			NumFleet = numFleet;
			TimeLost = timeLost;
			AmpPower = ampPower;
			BatterySpecMode = batterySpecMode;
			MinCharge = minCharge;    
			MaxCharge = maxCharge;     
            StartCharge = 1.0;
			GraphLengthDays = graphLengthDays;

            customShift = new ShiftScheduleData();
            customROI = new RentaLiaROI();
            customCOO = new RentaLiaCOO();
            BuildBatteryTable();
            AddBattery(true, cells, amps, plates, ahr, volts);
		}
		/// <summary>
		/// Resets to an empty, unused vehicle with MinCharge 0.2, MaxCharge 0.9 and StartCharge
		/// 1.0, and removes every battery row, so BatteryCount becomes 0, Ahr reads 0 and Volts
		/// reads 12.
		/// </summary>
		public void ClearData()
		{
			VehicleName = "";
			NumFleet = 0;
			TimeLost = 0;
			AmpPower = 0.0;
			BatterySpecMode = false;
			MinCharge = 0.2;    
            MaxCharge = 0.9;
            StartCharge = 1.0;
			GraphLengthDays = 1;
            StandardCharge = false;
            Chargers = new List<string>();
            CompetitorNumTrucks = 0;
            CompetitorMaxWatts = 0;
            datatype = DATATYPE.Thermister;
            connecttype = CONNECTTYPE.Direct;
            InUse = false;
            UseCustomShift = false;
            UseCustomFinancial = false;
            Note = "";

            customShift.ClearData();
            customROI.ClearData();
            customCOO.ClearData();
            Batteries.Rows.Clear();
            selectedBattery = 0;
            Volts = 36;
            UseEnergyProfile = false;
            this.EnergyProfile = "";
        }
        /// <summary>
        /// Any exception while reading the name, including a null _activecharger, becomes an empty
        /// string; ChargerName below behaves the same way.
        /// </summary>
        public string ActiveCharger
        {
            get
            {
                try
                {
                    return _activecharger.Name;
                }
                catch (Exception)
                {
                    return String.Empty;
                }
            }
        }
        /// <summary>
        /// Stores whatever MainForm.Chargers.Find returns for cname; if that is null, ActiveCharger
        /// and ChargerName read as empty.
        /// </summary>
        public void SetCharger(string cname)
        {
            _activecharger = MainForm.Chargers.Find(cname);
        }
        public string ChargerName
        {
            get
            {
                try
                {
                    return _activecharger.Name;
                }
                catch (Exception)
                {
                    return String.Empty;
                }
            }
        }
        /// <summary>
        /// Any name other than BDXNAME, including unknown text, selects Thermister.
        /// </summary>
        public void SetDataType(string name)
        {
            switch (name)
            {
            case THERMISTERNAME:
                datatype = DATATYPE.Thermister;
                break;
            case BDXNAME:
                datatype = DATATYPE.BDX;
                break;
            default:
                datatype = DATATYPE.Thermister;
                break;
            }
        }
        /// <summary>
        /// Expects voltage/ah text such as 36/600. Int32.Parse and Double.Parse throw on malformed
        /// parts, and text without a slash fails on the missing second element. Nothing changes
        /// unless both numbers are positive.
        /// </summary>
        public void SetBatterySpec(string Description)
        {
            string[]    batterySpec;
            batterySpec = Description.Split(new char[] { '/' });    // Should be voltage/ah
            int voltage = Int32.Parse(batterySpec[0]);
            double ah = Double.Parse(batterySpec[1]);
            if (voltage > 0 && ah > 0)
            {
                bool found = false;
                // Walks every row, marking each row whose Ahr and Volts equal the spec exactly as
                // used and every other row as unused, so more than one row can end up used. The
                // cursor is left on the last row, not on the match. Ahr and Volts are read through
                // their mode-dependent getters, so until a match clears BatterySpecMode they are
                // computed from the row's Plates, Amps and Cells.
                for (int idx = 0; idx < this.BatteryCount; idx++)
                {
                    this.SelectedBattery = idx;
                    if (this.Ahr == ah && this.Volts == voltage)
                    {
                        this.UseBattery = true;
                        found = true;
                        this.BatterySpecMode = false;
                    }
                    else
                        this.UseBattery = false;
                }
                // With no match, a used row with zero cells, amps and plates is appended; the
                // cursor is not moved to it.
                if (!found)
                {
                    AddBattery(true, 0, 0, 0, ah, voltage); // Add a new battery to the table 
                    this.BatterySpecMode = false;
                }
            }
        }
        /// <summary>
        /// Casts the number straight to DATATYPE; values outside the enum give an empty string.
        /// </summary>
        public string DataTypeIdx(int id)
        {
            string dt = "";
            switch ((DATATYPE)id)
            {
            case DATATYPE.Thermister:
                dt = THERMISTERNAME;
                break;
            case DATATYPE.BDX:
                dt = BDXNAME;
                break;
            }
            return dt;
        }
        public string DataType
        {
            get
            {
                return DataTypeIdx((int)datatype);
            }
        }
        /// <summary>
        /// Same mapping for CONNECTTYPE; unknown values give an empty string.
        /// </summary>
        public string ConnectTypeIdx(int id)
        {
            string ct = "";
            switch ((CONNECTTYPE)id)
            {
            case CONNECTTYPE.Direct:
                ct = DIRECTNAME;
                break;
            case CONNECTTYPE.Plug:
                ct = PLUGNAME;
                break;
            }
            return ct;
        }
        public string ConnectType
        {
            get
            {
                return ConnectTypeIdx((int)connecttype);
            }
        }
        public double Ahr                                   // Data members queried by other classes from a selected battery
        {
            get
            {
                double ah = 0.0;
                // Integer division on Plates: 13 plates at 85 A give (12 / 2) * 85 = 510 Ah, while
                // 12 plates give 5 * 85 = 425 Ah, because the remainder is dropped.
                if (this.BatterySpecMode)
                {
                    ah = ((this.Plates - 1) / 2) * this.Amps;
                }
                else
                {
                    // A cursor at or past the row count yields 0 instead of throwing.
                    if (selectedBattery < this.BatteryCount)
                        ah = (double)Batteries.Rows[selectedBattery][BATT_AHR];
                }
                return ah;
            }
            // Writes the row's Ahr column in either mode, but in BatterySpecMode the getter
            // ignores that column.
            set
            {
                if (selectedBattery < this.BatteryCount)
                    Batteries.Rows[selectedBattery][BATT_AHR] = value;
            }
        }
        public int Volts
        { 
            get 
            {
                int v = 0;
                // Two volts per cell in BatterySpecMode: 18 cells give 36 V.
                if (this.BatterySpecMode)
                {
                    v = this.Cells * 2;
                }
                else
                {
                    if (selectedBattery < this.BatteryCount)
                        v = (int)Batteries.Rows[selectedBattery][BATT_VOLTS];
                }
                // Any zero reads as 12 V, whether it comes from an empty table, a cursor past the
                // end or a spec-mode row with zero cells.
                if (v == 0)
                    v = 12;                                         // Try and fix it
                return v;
            }
            set
            {
                if (selectedBattery < this.BatteryCount)
                {
                    int v;
                    switch (value)
                    {
                    case 12:
                    case 24:
                    case 36:
                    case 48:
                    case 72:
                        v = value;
                        break;
                    default:
                        v = 12;
                        break;
                    }
                    Batteries.Rows[selectedBattery][BATT_VOLTS] = value;
                }
            }
        }
        /// <summary>
        /// Cells, Amps and Plates each read the selected row and give 0 when the cursor is past the
        /// end.
        /// </summary>
        public int Cells
        { 
            get 
            {
                int c = 0;
                if (selectedBattery < this.BatteryCount)
                    c = (int)Batteries.Rows[selectedBattery][ BATT_CELLS];
                return c;
            }
            set 
			{
            }
        }
        public double Amps
        { 
            get 
            {
                double c = 0.0;
                if (selectedBattery < this.BatteryCount)
                    c = (double)Batteries.Rows[selectedBattery][BATT_AMPS];
                return c;
            }
            set 
			{
            }
        }
        public int Plates
        { 
            get 
            {
                int p = 0;
                if (selectedBattery < this.BatteryCount)
                    p = (int)Batteries.Rows[selectedBattery][BATT_PLATES];
                return p;
            }
            set 
			{
            }
        }
        /// <summary>
        /// Reads and writes the Use column of the selected row; ActiveBatteries and
        /// SetFirstActiveBattery count and search by this flag.
        /// </summary>
        public bool UseBattery
        {
            get
            {
                bool use = false;
                if (selectedBattery < this.BatteryCount)
                    use = (bool)Batteries.Rows[selectedBattery][BATT_USE];
                return use;
            }
            set
            {
                if (selectedBattery < this.BatteryCount)
                    Batteries.Rows[selectedBattery][BATT_USE] = value;
            }
        }
		
		/// <summary>
		/// No range check: a value at or past BatteryCount makes the battery getters return their
		/// defaults and the setters do nothing.
		/// </summary>
		public int SelectedBattery			
		{
			get
			{
                return selectedBattery;
			}
			set
			{
                selectedBattery = value;
			}
		}
		public int BatteryCount			
		{
			get
			{
                return Batteries.Rows.Count;
			}
		}
        /// <summary>
        /// A replacement table must carry the same column names and types, since every battery
        /// property indexes rows by the BATT_ constants and unboxes to fixed types.
        /// </summary>
        public DataTable BatteryTable
        {
            get { return Batteries; }
            set { Batteries = value; }
        }
	
        private const string BATT_USE   = "Use";
        private const string BATT_ID    = "ID";
        private const string BATT_CELLS = "Cells";
        private const string BATT_AMPS  = "Amps";
        private const string BATT_PLATES= "Plates";
        private const string BATT_AHR   = "Ahr";
        private const string BATT_VOLTS = "Volts";

        /// <summary>
        /// Builds the seven typed columns the battery properties rely on. ID is marked read-only,
        /// and AddBattery fills it on the row from NewRow before adding that row to the table.
        /// </summary>
        private void BuildBatteryTable()
        {
            Batteries = new DataTable("Batteries");
            DataColumn dc = new DataColumn();
            dc.DataType = System.Type.GetType("System.Boolean");
            dc.ColumnName = BATT_USE;
            dc.ReadOnly = false;
            Batteries.Columns.Add(dc);

            dc = new DataColumn();
            dc.DataType = System.Type.GetType("System.Int32");
            dc.ColumnName = BATT_ID;
            dc.ReadOnly = true;
            Batteries.Columns.Add(dc);

            dc = new DataColumn();
            dc.DataType = System.Type.GetType("System.Int32");
            dc.ColumnName = BATT_CELLS;
            dc.ReadOnly = false;
            Batteries.Columns.Add(dc);

            dc = new DataColumn();
            dc.DataType = System.Type.GetType("System.Double");
            dc.ColumnName = BATT_AMPS;
            dc.ReadOnly = false;
            Batteries.Columns.Add(dc);

            dc = new DataColumn();
            dc.DataType = System.Type.GetType("System.Int32");
            dc.ColumnName = BATT_PLATES;
            dc.ReadOnly = false;
            Batteries.Columns.Add(dc);

            dc = new DataColumn();
            dc.DataType = System.Type.GetType("System.Double");
            dc.ColumnName = BATT_AHR;
            dc.ReadOnly = false;
            Batteries.Columns.Add(dc);

            dc = new DataColumn();
            dc.DataType = System.Type.GetType("System.Int32");
            dc.ColumnName = BATT_VOLTS;
            dc.ReadOnly = false;
            Batteries.Columns.Add(dc);
        }
        public void AddBattery(bool Use, int Cells, double Amps, int Plates, double Ahr, int Volts)
        {
            // A battery added without a voltage takes the first battery's, or 36 volts.
            if (Volts == 0)
            {
                Volts = 36;
                if (BatteryCount > 0)
                {
                    DataRow row = Batteries.Rows[0];
                    Volts = (int) row[BATT_VOLTS];
                }
            }

            // IDs are 1-based in insertion order: the third row added gets ID 3, and after
            // ClearData empties the table the numbering restarts at 1.
            DataRow rw = Batteries.NewRow();
            rw[BATT_USE] = Use;
            rw[BATT_ID] = BatteryCount + 1;
            rw[BATT_CELLS] = Cells;
            rw[BATT_AMPS] = Amps;
            rw[BATT_PLATES] = Plates;
            rw[BATT_AHR] = Ahr;
            rw[BATT_VOLTS] = Volts;
            Batteries.Rows.Add(rw);
        }
        /// <summary>
        /// Gives every row the same voltage, passed through unchanged.
        /// </summary>
        public void NewBatteryVoltage(int Volts)
        {
            foreach (DataRow rw in Batteries.Rows)
            {
                rw[BATT_VOLTS] = Volts;
            }
        }
        /// <summary>
        /// Cycles through eight brushes by cursor position: battery 9 gives 9 % 8 = 1, which is
        /// Green. Turquoise is kept only when the remainder falls outside 0..7, which happens for a
        /// negative cursor because % keeps the sign.
        /// </summary>
        public Brush BatteryColour
        {
            get
            {
                int colourIndex = selectedBattery % MAX_BATTERY_COLOURS;
                Brush b = Brushes.Turquoise;
                switch (colourIndex)
                {
                    case 0:
                        b = Brushes.Blue;
                        break;
                    case 1:
                        b = Brushes.Green;
                        break;
                    case 2:
                        b = Brushes.Red;
                        break;
                    case 3:
                        b = Brushes.Yellow;
                        break;
                    case 4:
                        b = Brushes.Magenta;
                        break;
                    case 5:
                        b = Brushes.Cyan;
                        break;
                    case 6:
                        b = Brushes.Brown;
                        break;
                    case 7:
                        b = Brushes.Orange;
                        break;
                }
                return b;
            }
        }
        /// <summary>
        /// Counts the rows whose Use flag is true; the (bool) cast requires every row to hold a
        /// value in that column.
        /// </summary>
        public int ActiveBatteries
        {
            get
            {
                int count = 0;
                foreach (DataRow r in this.BatteryTable.Rows)
                {
                    if ((bool)r[BATT_USE])
                        count++;
                }
                return count;
            }
        }
        /// <summary>
        /// Moves the cursor only when exactly one row is in use, leaving it on that row; with none
        /// or several in use, the cursor stays where it was.
        /// </summary>
        public void SetFirstActiveBattery()
        {
            if (this.ActiveBatteries == 1)
            {
                for (int idx = 0; idx < BatteryCount; idx++)
                {
                    this.SelectedBattery = idx;
                    if (this.UseBattery)
                    {
                        break;
                    }
                }
            }
        }
        private const int MAX_BATTERY_COLOURS = 8;

        public bool UseEnergyProfile;
        public string EnergyProfile;
	}
}
