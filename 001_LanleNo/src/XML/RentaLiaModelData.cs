/*
 * Holds one fleet charging study and moves it to and from XML. The study has a shared shift
 * schedule, a fixed-length array of vehicles whose first VehicleCount slots are active, and a list
 * of named energy profiles. LoadData walks the child elements of one node by name. It hands each
 * Vehicle element to ParseVehicle, which gathers battery rows through ParseBattery and an optional
 * per-vehicle schedule through ParseCustomShift, and each EnergyProfile element to
 * LoadEnergyProfile. SaveData writes the schedule, then the vehicles through WriteVehicleData,
 * then the profiles, all inside one feasibility element. Repeated elements such as Vehicle, Shift,
 * PowerDraw, Battery, Charger and Day are indexed or appended in document order, so only their
 * relative order matters.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml;
using LanleNo.User_Classes;

namespace LanleNo.XML
{
    /// <summary>
    /// Contains all the data used in the simple RentaLia Fast Look section of the program.  Upon completion of the Fast Look
    /// The draging of the schedule in the schedule control is updated to this class.  Then upon closing of the program,
    /// this data class is saved to XML file for reloading if needed state still exists.
    /// </summary>
    public class RentaLiaModelData : XMLData.BaseXMLData
    {
        /// <summary>
        /// NextVehicle and AddVehicle stop at this count, while the array is sized by
        /// ScheduleDefaults.MAXVEHICLES, so that constant must be at least this one for their
        /// writes to stay inside the array.
        /// </summary>
        public const int MAXVEHICLES = 8;  //Maximum number of vechicles used in Report Writer

        /// <summary>
        /// Number of vecvies currently used
        /// </summary>
        public int VehicleCount;

        /// <summary>
        /// The data needed to calucuation the shcedule for charging batteries in a vehile
        /// </summary>
        public ShiftScheduleData shiftData;

        /// <summary>
        /// Data needed to calculate the vehicles total charging cycle.  Multiple vehicles can use the same
        /// </summary>
        public VehicleData[] vehicleData;

        /// <summary>
        /// Loading appends to this list and neither ClearData nor LoadData empties it, so names can
        /// repeat; AmpPower and ProfileFromName then use the first match.
        /// </summary>
        public List<EnergyProfile> energyProfiles;

        /// <summary>
        /// constructor that sets all the data needed for the feasability study from LanleNo
        /// </summary>
        public RentaLiaModelData()
        {
            // Every slot is filled before ClearData runs, because ClearData calls ClearData on
            // each slot and would fail on a null entry.
            vehicleData = new VehicleData[XMLData.ScheduleDefaults.MAXVEHICLES];
            for (int i = 0; i < XMLData.ScheduleDefaults.MAXVEHICLES; i++)
            {
                vehicleData[i] = new VehicleData("", 0, 0, 0.0, false, 0.0, 36, 0.30, 0.90, 0, 0.0, 0, 1);
            }
            shiftData = new ShiftScheduleData();
            // Must come after both the array and shiftData exist, since ClearData dereferences
            // both; energyProfiles is not used by it, so it can be created afterward.
            this.ClearData();
            energyProfiles = new List<EnergyProfile>();
        }

        /// <summary>
        /// Clears all the fields that were set for the feasability study
        /// </summary>
        public override void ClearData()
        {
            // Only the count is reset; the slot objects stay in the array and each gets its own
            // ClearData call, and energyProfiles is left as it is.
            VehicleCount = 0;
            shiftData.ClearData();
            for (int i = 0; i < XMLData.ScheduleDefaults.MAXVEHICLES; i++)
                vehicleData[i].ClearData();
        }

        /// <summary>
        /// See if any vehicle is use marked as InUse
        /// </summary>
        /// <returns>true any vehicle in use</returns>
        public bool VehiclesActive()
        {
            // Only slots below VehicleCount are checked, so a slot past the count with InUse set
            // is ignored; with VehicleCount 0 the result is false.
            for (int i = 0; i < this.VehicleCount; i++)
            {
                if (vehicleData[i].InUse)
                    return true;
            }
            return false;
        }

        /// <summary>
        /// Sets up for add a vehicle onto the vehicleData list
        /// </summary>
        /// <returns>true if add is possible</returns>
        public bool NextVehicle()
        {
            // On success the new slot holds a fresh, cleared vehicle marked in use with one
            // battery row whose use flag is true and whose cells, amps, plates, Ahr and volts are
            // all zero, in the argument order ParseBattery uses.
            if (VehicleCount < MAXVEHICLES)
            {
                vehicleData[VehicleCount] = new VehicleData();
                vehicleData[VehicleCount].ClearData();
                vehicleData[VehicleCount].InUse = true;
                vehicleData[VehicleCount].AddBattery(true, 0, 0.0, 0, 0.0, 0);
                VehicleCount++;

                return true;
            }
            return false;
        }

        /// <summary>
        /// Add a vehicle to the vehicleData list
        /// </summary>
        /// <param name="newVehicle">vehicle to be added</param>
        /// <returns>true is vehicle is valid and the maximum amount of vehicles is not exceeded</returns>
        public bool AddVehicle(VehicleData newVehicle)
        {
            // A null vehicle is refused before the count check, so VehicleCount changes only on a
            // true result; the caller's object itself is stored, not a copy, so later edits to it
            // show in the model.
            if (newVehicle == null)
                return false;
            else if (VehicleCount < MAXVEHICLES)
            {
                vehicleData[VehicleCount++] = newVehicle;
                return true;
            }
            return false;
        }

        /// <summary>
        /// Removes the slot at Index by shifting later active slots down one. Example: VehicleCount
        /// 3 and Index 0 moves slots 1 and 2 into 0 and 1, lowers the count to 2 and puts a new
        /// VehicleData in slot 2. With VehicleCount 0 nothing moves and only the name is blanked.
        /// </summary>
        public void RemoveVehicle(int Index)
        {
            // The removed vehicle's name is blanked. Index is not range-checked.
            vehicleData[Index].VehicleName = ""; //blank out the previous vehicle
            if (VehicleCount > 0)
            {
                // Shifting down frees the old last slot. It gets an empty vehicle, so no copy of
                // its neighbour is left there for the save or the reports.
                for (int i = Index; i < VehicleCount - 1; i++)
                {
                    vehicleData[i] = vehicleData[i + 1];
                }
                this.VehicleCount--;
                vehicleData[VehicleCount] = new VehicleData();
            }
        }

        /// <summary>
        /// Load in the saved setting in the XML file
        /// </summary>
        /// <param name="docNode">document node to process data</param>
        /// <returns>true if data successfully loaded</returns>
        public override bool LoadData(XmlNode docNode)
        {
            // Each counter indexes one kind of repeated element in document order, so the third
            // PowerDraw element sets power draw index 2; vCount counts only vehicles that
            // ParseVehicle accepted.
            int vCount = 0;
            int sCount = 0;
            int powerDrawCount = 0;
            int batteriesCount = 0;
            // A malformed number, boolean or date throws from its Parse call instead of making the
            // method return false, and values set from earlier elements stay set.
            foreach (XmlNode node in docNode.ChildNodes)
            {
                if (node.NodeType == XmlNodeType.Element)
                {
                    switch (node.Name)
                    {
                        case "Finish":
                            shiftData.LoadFinishData(node);
                            break;
                        // NumberOfShifts is stored as read and does not by itself limit how many
                        // Shift elements are loaded.
                        case "NumberOfShifts":
                            shiftData.NumberOfShifts = int.Parse(node.InnerText);
                            break;
                        case "Vehicle":
                            // Vehicles past ScheduleDefaults.MAXVEHICLES are ignored; a rejected
                            // vehicle does not advance vCount, so the next accepted one takes the
                            // same slot.
                            if (vCount < XMLData.ScheduleDefaults.MAXVEHICLES)
                            {
                                if (ParseVehicle(node, vCount))
                                    vCount++;
                            }
                            break;
                        case "Shift":
                            // Shift elements beyond NUMSHIFTS are dropped, and sCount advances
                            // only when one is loaded.
                            if (sCount < XMLData.ScheduleDefaults.NUMSHIFTS)
                            {
                                shiftData.LoadSchedule(node, sCount++);
                            }
                            break;
                        case "WorkDaysPerWeek":
                            shiftData.WorkDaysPerWeek = int.Parse(node.InnerText);
                            break;
                        case "GridResolution":
                            shiftData.GridResolution = int.Parse(node.InnerText);
                            break;
                        case "UsePowerDrawPerShift":
                            shiftData.UsePowerDrawPerShift = bool.Parse(node.InnerText);
                            break;
                        case "PowerDraw":
                            // The index follows element order, matching SaveData, which writes one
                            // entry per shift starting at index 0.
                            shiftData.SetPowerDraw(powerDrawCount++, double.Parse(node.InnerText));
                            break;
                        case "UseBatteriesPerShift":
                            shiftData.UseBatteriesPerShift = bool.Parse(node.InnerText);
                            break;
                        case "BatteriesPerShift":
                            shiftData.SetBatteriesPerShift(batteriesCount++, double.Parse(node.InnerText));
                            break;
                        // Each EnergyProfile element adds a new profile, even when its name
                        // repeats one already in the list.
                        case "EnergyProfile":
                            LoadEnergyProfile(node);
                            break;
                        // Unknown names are skipped, including the VehicleCount element SaveData
                        // writes; the count is rebuilt from the accepted Vehicle elements instead.
                        default:
                            break;
                    }
                }
                // Runs after every child node, so it ends equal to the number of accepted
                // vehicles; if the node has no children it never runs and VehicleCount keeps its
                // earlier value.
                this.VehicleCount = vCount;
            }
            return true;
        }



        /// <summary>
        /// Builds one profile from its child elements and appends it. Fields whose element is
        /// missing keep what a new EnergyProfile holds, and each Day and Discharge element is added
        /// in document order.
        /// </summary>
        private void LoadEnergyProfile(XmlNode Node)
        {
            EnergyProfile ep = new EnergyProfile();
            foreach (XmlNode node in Node.ChildNodes)
            {
                if (node.NodeType == XmlNodeType.Element)
                {
                    switch (node.Name)
                    {
                        case "Name":
                            ep.ProfileName = node.InnerText;
                            break;
                        case "Battery":
                            ep.Battery = node.InnerText;
                            break;
                        case "Database":
                            ep.DatabaseFile = node.InnerText;
                            break;
                        case "Day":
                            ep.AddSelectedDay(DateTime.Parse(node.InnerText));
                            break;
                        case "Discharge":
                            LoadEnergyDischarge(node, ep);
                            break;
                        default:
                            break;
                    }
                }
            }
            energyProfiles.Add(ep);
        }

        /// <summary>
        /// Reads one Time and Ahr pair and hands it to the profile; a missing Time gives
        /// DateTime.MinValue, a missing Ahr gives 0.0, and the pair is added either way.
        /// </summary>
        private void LoadEnergyDischarge(XmlNode Node, EnergyProfile ep)
        {
            DateTime time = DateTime.MinValue;
            double ahr = 0.0;

            foreach (XmlNode node in Node.ChildNodes)
            {
                if (node.NodeType == XmlNodeType.Element)
                {
                    switch (node.Name)
                    {
                        case "Time":
                            time = DateTime.Parse(node.InnerText);
                            break;
                        case "Ahr":
                            ahr = double.Parse(node.InnerText);
                            break;
                        default:
                            break;
                    }
                }
            }
            ep.AddDischarge(time, ahr);
        }

        /// <summary>
        /// Writes every profile in list order. Only discharge entries above zero are written, each
        /// tagged with the time EnergyProfile.TimeFromIndex gives for its index, so a profile with
        /// no positive entries saves with no Discharge elements.
        /// </summary>
        private void SaveEnergyProfile(XmlTextWriter tw)
        {

            foreach (EnergyProfile ep in energyProfiles)
            {
                tw.WriteStartElement("EnergyProfile");
                WriteElem(tw, "Name", ep.ProfileName);
                WriteElem(tw, "Battery", ep.Battery);
                WriteElem(tw, "Database", ep.DatabaseFile);
                foreach (DateTime d in ep.Days)
                    WriteElem(tw, "Day", d);
                for(int idx = 0; idx < ep.Discharges.Length; idx++)
                {
                    if (ep.Discharges[idx] > 0.0)
                    {
                        tw.WriteStartElement("Discharge");
                        WriteElem(tw, "Time", EnergyProfile.TimeFromIndex(idx));
                        WriteElem(tw, "Ahr", ep.Discharges[idx]);
                        tw.WriteFullEndElement();
                    }
                }
                // WriteFullEndElement keeps an explicit end tag even when a profile wrote no
                // children.
                tw.WriteFullEndElement();
            }
        }
        /// <summary>
        /// Reads in all the vehile data from XML file into vehicleData
        /// </summary>
        /// <param name="vehicleNode">XmlNode to parse</param>
        /// <param name="idx">index to place the vehicle data into</param>
        /// <returns></returns>
        private bool ParseVehicle(XmlNode vehicleNode, int idx)
        {
            // These defaults are what a vehicle gets when its element lacks the matching child:
            // StartCharge 1.0, GraphLengthDays 1 and FastChargeStartRate 50, with other numbers
            // zero, strings empty and flags false.
            string name = "";
            int fleet = 0;
            int lost = 0;
            int volts = 0;
            int cells = 0;
            int plates = 0;
            double ampower = 0.0;
            double ahr = 0.0;
            double amps = 0.0;
            double mincharge = 0.0;
            double maxcharge = 0.0;
            double startcharge = 1.0;
            bool batteryspec = false;
            int graphlength = 1;
            bool standardcharge = false;
            List<string> chargers = new List<string>();
            int datatype = 0;
            int connecttype = 0;
            string vehNote = "";
            bool inuse = false;
            bool tmpUseCustomShift = false;
            bool tmpUsePowerGraphInReports = false;
            bool tmpUseCustomFinancial = false;
            bool tmpUseEnergyProfile = false;

            string tmpEnergyProfile = "";
            ShiftScheduleData tmpCustomSchedule= null;
            XMLData.RentaLiaROI tmpCustomROI = null;
            XMLData.RentaLiaCOO tmpCustomCOO = null;
            // Collects every Battery child through ParseBattery; its table replaces the new
            // vehicle's own table only if at least one battery was read.
            VehicleData batData = new VehicleData();
            int tmpFastChargeStartRate = 50;
            // Not read from the file, so every loaded vehicle gets CompetitorNumTrucks 1.
            int tmpCompetitorNumTrucks = 1;
            double tmpCompetitorMaxWatts = 0.0;
            foreach (XmlNode vNode in vehicleNode.ChildNodes)
            {
                if (vNode.NodeType == XmlNodeType.Element)
                {
                    switch (vNode.Name)
                    {
                        case "Name":
                            name = vNode.InnerText;
                            break;
                        case "InUse":
                            inuse = bool.Parse(vNode.InnerText);
                            break;
                        case "NumFleet":
                            fleet = int.Parse(vNode.InnerText);
                            break;
                        case "TimeLost":
                            lost = int.Parse(vNode.InnerText);
                            break;
                        case "AmpPower":
                            ampower = double.Parse(vNode.InnerText);
                            break;
                        case "BatterySpecMode":
                            batteryspec = bool.Parse(vNode.InnerText);
                            break;
                        // Top-level Ahr, Volts, Cells, Amps and Plates only feed the constructor;
                        // WriteVehicleData writes these inside Battery elements, so files it
                        // produced leave them at their defaults here and the values arrive through
                        // the battery table.
                        case "Ahr":
                            ahr = double.Parse(vNode.InnerText);
                            break;
                        case "Volts":
                            volts = int.Parse(vNode.InnerText);
                            break;
                        case "MinCharge":
                            mincharge = double.Parse(vNode.InnerText);
                            break;
                        case "MaxCharge":
                            maxcharge = double.Parse(vNode.InnerText);
                            break;
                        case "StartCharge":
                            startcharge = double.Parse(vNode.InnerText);
                            break;
                        case "Battery":
                            batData = ParseBattery(vNode, batData);
                            break;
                        case "Cells":
                            cells = int.Parse(vNode.InnerText);
                            break;
                        case "Amps":
                            amps = double.Parse(vNode.InnerText);
                            break;
                        case "Plates":
                            plates = int.Parse(vNode.InnerText);
                            break;
                        case "StandardCharge":
                            standardcharge = bool.Parse(vNode.InnerText);
                            break;
                        // Charger elements are kept in document order and may repeat.
                        case "Charger":
                            chargers.Add(vNode.InnerText);
                            break;
                        case "DataType":
                            datatype = int.Parse(vNode.InnerText);
                            break;
                        case "Connection":
                            connecttype = int.Parse(vNode.InnerText);
                            break;
                        case "VehNote":
                            vehNote = vNode.InnerText;
                            break;
                        case "GraphLengthDays":
                            graphlength = int.Parse(vNode.InnerText);
                            break;
                        case "CompetitorMaxWatts":
                            tmpCompetitorMaxWatts = double.Parse(vNode.InnerText);
                            break;
                        case "UseCustomShift":
                            tmpUseCustomShift = bool.Parse(vNode.InnerText);
                            break;
                        case "UsePowerGraphInReports":
                            tmpUsePowerGraphInReports = bool.Parse(vNode.InnerText);
                            break;
                        case "UseCustomFinancial":
                            tmpUseCustomFinancial = bool.Parse(vNode.InnerText);
                            break;
                        // If one of these custom elements appears twice, the later one replaces
                        // the earlier.
                        case "CustomShift":
                            tmpCustomSchedule = ParseCustomShift(vNode);
                            break;
                        case "CustomROI":
                            tmpCustomROI = new XMLData.RentaLiaROI();
                            // LoadData receives the first child node of this element rather than
                            // the element itself, and the same holds for CustomCOO below.
                            tmpCustomROI.LoadData(vNode.FirstChild);
                            break;
                        case "CustomCOO":
                            tmpCustomCOO = new XMLData.RentaLiaCOO();
                            tmpCustomCOO.LoadData(vNode.FirstChild);
                            break;
                        case "UseEnergyProfile":
                            tmpUseEnergyProfile = bool.Parse(vNode.InnerText);
                            break;
                        case "EnergyProfile":
                            tmpEnergyProfile = vNode.InnerText;
                            break;
                        case "FastChargeStartRate":
                            tmpFastChargeStartRate = int.Parse(vNode.InnerText);
                            break;
                    }
                }
            }

            // An unnamed vehicle is accepted only for slot 0. This matches WriteVehicleData, which
            // writes an unnamed vehicle only when nothing was written before it; the false result
            // tells LoadData not to advance its count.
            if (name == "" && idx > 0)
                return false;
            VehicleData newVehicle = new VehicleData(name, fleet, lost, ampower, batteryspec, ahr, volts, mincharge, maxcharge, cells, amps, plates, graphlength);
            newVehicle.StartCharge = startcharge;
            newVehicle.InUse = inuse;
            newVehicle.StandardCharge = standardcharge;
            newVehicle.Chargers = chargers;
            newVehicle.CompetitorMaxWatts = tmpCompetitorMaxWatts;
            newVehicle.CompetitorNumTrucks = tmpCompetitorNumTrucks;
            // The stored integers are cast straight to the enums, so a number with no named member
            // still casts without error.
            newVehicle.datatype = (VehicleData.DATATYPE)datatype;
            newVehicle.connecttype = (VehicleData.CONNECTTYPE)connecttype;
            newVehicle.Note = vehNote;
            newVehicle.UsePowerGraphInReports = tmpUsePowerGraphInReports;
            newVehicle.UseCustomShift = tmpUseCustomShift;
            newVehicle.UseCustomFinancial = tmpUseCustomFinancial;
            // With no Battery elements the constructed vehicle's own table is kept.
            if (batData.BatteryCount > 0)
                newVehicle.BatteryTable = batData.BatteryTable;
            // Custom schedule and financial objects are assigned only when their elements
            // appeared, while the Use flags above are set regardless of them.
            if (tmpCustomSchedule != null)
                newVehicle.customShift = tmpCustomSchedule;
            if (tmpCustomROI != null)
                newVehicle.customROI = tmpCustomROI;
            if (tmpCustomCOO != null)
                newVehicle.customCOO = tmpCustomCOO;

            newVehicle.UseEnergyProfile = tmpUseEnergyProfile;
            newVehicle.EnergyProfile = tmpEnergyProfile;

            newVehicle.FastChargeStartRate = tmpFastChargeStartRate;
            
            // Overwrites the slot, replacing whatever placeholder or earlier vehicle it held.
            vehicleData[idx] = newVehicle;

            return true;
        }

        /// <summary>
        /// Reads in battery XML data into vehicle data
        /// </summary>
        /// <param name="BatteryNode">Battery Node to read</param>
        /// <param name="vehicle">Vehicle Data to read to</param>
        /// <returns></returns>
        private VehicleData ParseBattery(XmlNode BatteryNode, VehicleData vehicle)
        {
            // Values missing from the Battery element stay zero and Use stays false.
            double ahr = 0.0;
            double amps = 0.0;
            int volts = 0;
            int cells = 0;
            int plates = 0;
            bool use = false;

            foreach (XmlNode batNode in BatteryNode.ChildNodes)
            {
                if (batNode.NodeType == XmlNodeType.Element)
                {
                    switch (batNode.Name)
                    {
                        case "Use":
                            use = bool.Parse(batNode.InnerText);
                            break;
                        case "Ahr":
                            ahr = double.Parse(batNode.InnerText);
                            break;
                        case "Volts":
                            volts = int.Parse(batNode.InnerText);
                            break;
                        case "Cells":
                            cells = int.Parse(batNode.InnerText);
                            break;
                        case "Amps":
                            amps = double.Parse(batNode.InnerText);
                            break;
                        case "Plates":
                            plates = int.Parse(batNode.InnerText);
                            break;
                        default:
                            break;
                    }
                }
            }

            // Appends one row to the passed vehicle and returns that same object, so repeated
            // calls from ParseVehicle build one table in element order.
            vehicle.AddBattery(use, cells, amps, plates, ahr, volts);
            return vehicle;
        }

        /// <summary>
        /// Parse Shcedule node to ShceduleData
        /// </summary>
        /// <param name="shiftNode">Node to read from</param>
        /// <param name="idx">Index to write to shiftData index</param>
        private void ParseShift(XmlNode shiftNode, int idx)
        {
            // Writes into the shared shiftData at idx, not into a vehicle's custom schedule.
            shiftData.LoadSchedule(shiftNode, idx);
        }

        /// <summary>
        /// Parse Custon Schedule node to ShceduleData
        /// </summary>
        /// <param name="customShiftNode">Node to read from</param>
        private ShiftScheduleData ParseCustomShift(XmlNode customShiftNode)
        {
            // A separate ShiftScheduleData with its own counters, so a vehicle's custom schedule
            // never changes the shared shiftData; it reads the same schedule tags as LoadData,
            // without Vehicle and EnergyProfile.
            ShiftScheduleData cs = new ShiftScheduleData();
            int sCount = 0;
            int powerDrawCount = 0;
            int batteriesCount = 0;
            foreach (XmlNode node in customShiftNode.ChildNodes)
            {
                if (node.NodeType == XmlNodeType.Element)
                {
                    switch (node.Name)
                    {
                        case "WorkDaysPerWeek":
                            cs.WorkDaysPerWeek = int.Parse(node.InnerText);
                            break;
                        case "GridResolution":
                            cs.GridResolution = int.Parse(node.InnerText);
                            break;
                        case "Finish":
                            cs.LoadFinishData(node);
                            break;
                        case "NumberOfShifts":
                            cs.NumberOfShifts = int.Parse(node.InnerText);
                            break;
                        case "Shift":
                            if (sCount < XMLData.ScheduleDefaults.NUMSHIFTS)
                            {
                                cs.LoadSchedule(node, sCount++);
                            }
                            break;
                        case "UsePowerDrawPerShift":
                            cs.UsePowerDrawPerShift = bool.Parse(node.InnerText);
                            break;
                        case "PowerDraw":
                            cs.SetPowerDraw(powerDrawCount++, double.Parse(node.InnerText));
                            break;
                        case "UseBatteriesPerShift":
                            cs.UseBatteriesPerShift = bool.Parse(node.InnerText);
                            break;
                        case "BatteriesPerShift":
                            cs.SetBatteriesPerShift(batteriesCount++, double.Parse(node.InnerText));
                            break;
                        default:
                            break;
                    }
                }
            }
            return cs;
        }

        /// <summary>
        /// Save all the vehile, shcedule, and finish data to XML
        /// </summary>
        /// <param name="tw">XmlTextWriter to write to</param>
        /// <returns>true if data was saved</returns>
        public override bool SaveData(XmlTextWriter tw)
        {
            // Everything is written as children of this one element, which is the shape LoadData
            // walks when handed that element.
            tw.WriteStartElement("feasibility");

            WriteElem(tw, "NumberOfShifts", shiftData.NumberOfShifts);
            WriteElem(tw, "WorkDaysPerWeek", shiftData.WorkDaysPerWeek);
            WriteElem(tw, "GridResolution", shiftData.GridResolution);
            WriteElem(tw, "UsePowerDrawPerShift", shiftData.UsePowerDrawPerShift);
            // PowerDraw entries run from index 0 to NumberOfShifts minus 1 and are written only
            // when the per-shift flag is set; LoadData reads them back in the same order.
            if (shiftData.UsePowerDrawPerShift)
            {
                for (int i = 0; i < shiftData.NumberOfShifts; i++)
                    WriteElem(tw, "PowerDraw", shiftData.GetPowerDraw(i));
            }
            WriteElem(tw, "UseBatteriesPerShift", shiftData.UseBatteriesPerShift);
            if (shiftData.UseBatteriesPerShift)
            {
                for (int i = 0; i < shiftData.NumberOfShifts; i++)
                    WriteElem(tw, "BatteriesPerShift", shiftData.GetBatteriesPerShift(i));
            }
            // The schedule object writes its own Finish and Shift elements; LoadData hands those
            // back to LoadFinishData and LoadSchedule.
            shiftData.SaveFinishData(tw);
            shiftData.SaveSchedule(tw);

            // The returned count is the number of Vehicle elements written, which can differ from
            // VehicleCount because the whole array is scanned.
            int vCount = WriteVehicleData(tw); 

            // LoadData ignores this element and recounts the Vehicle elements instead.
            WriteElem(tw, "VehicleCount", vCount);

            this.SaveEnergyProfile(tw);

            tw.WriteFullEndElement();
            return true;
        }

        /// <summary>
        /// Save all the vehicles and the possible custom schedule/finacial data used for each vehicle
        /// </summary>
        /// <param name="tw"></param>
        /// <returns></returns>
        private int WriteVehicleData(XmlTextWriter tw)
        {
            // Scans every array slot, not just the first VehicleCount. Null slots are skipped, and
            // an unnamed vehicle is written only if it comes first. Example: names A, empty and B
            // in slots 0 to 2 give two Vehicle elements, A and B, and a result of 2.
            int vCount = 0;

            //Write out all the verhice data that was set for the feasabilitty study
            foreach (VehicleData tVehicle in vehicleData)
            {
                if (tVehicle == null)
                    continue;
                if (tVehicle.VehicleName == "" && vCount > 0)
                {
                    continue;
                }
                vCount++;
                tw.WriteStartElement("Vehicle");
                WriteElem(tw, "Name", tVehicle.VehicleName);
                WriteElem(tw, "InUse", tVehicle.InUse);
                WriteElem(tw, "NumFleet", tVehicle.NumFleet);
                WriteElem(tw, "TimeLost", tVehicle.TimeLost);
                WriteElem(tw, "AmpPower", tVehicle.AmpPower);
                WriteElem(tw, "BatterySpecMode", tVehicle.BatterySpecMode);
                WriteElem(tw, "MinCharge", tVehicle.MinCharge);
                WriteElem(tw, "MaxCharge", tVehicle.MaxCharge);
                WriteElem(tw, "StartCharge", tVehicle.StartCharge);
                for (int bCount = 0; bCount < tVehicle.BatteryCount; bCount++)
                {
                    // Each battery is selected before UseBattery and the battery values are read,
                    // so each Battery element holds that row; after the loop SelectedBattery stays
                    // on the last index when the vehicle has any battery.
                    tVehicle.SelectedBattery = bCount;                    
                    tw.WriteStartElement("Battery");
                    WriteElem(tw, "Use", tVehicle.UseBattery);
                    // Battery-spec mode writes Cells, Amps and Plates, otherwise Ahr and Volts;
                    // ParseBattery accepts either set and leaves the other at zero.
                    if (tVehicle.BatterySpecMode)
                    {
                        WriteElem(tw, "Cells", tVehicle.Cells);
                        WriteElem(tw, "Amps", tVehicle.Amps);
                        WriteElem(tw, "Plates", tVehicle.Plates);
                    }
                    else
                    {
                        WriteElem(tw, "Ahr", tVehicle.Ahr);
                        WriteElem(tw, "Volts", tVehicle.Volts);
                    }                    
                    tw.WriteEndElement();
                }
                WriteElem(tw, "StandardCharge", tVehicle.StandardCharge);
                foreach (string charger in tVehicle.Chargers)
                    WriteElem(tw, "Charger", charger);
                WriteElem(tw, "DataType", (int)tVehicle.datatype);
                WriteElem(tw, "Connection", (int)tVehicle.connecttype);
                WriteElem(tw, "VehNote", tVehicle.Note);
                WriteElem(tw, "GraphLengthDays", tVehicle.GraphLengthDays);
                WriteElem(tw, "CompetitorMaxWatts", tVehicle.CompetitorMaxWatts);
                
                WriteElem(tw, "UsePowerGraphInReports", tVehicle.UsePowerGraphInReports);
                WriteElem(tw, "UseCustomFinancial", tVehicle.UseCustomFinancial);
                WriteElem(tw, "FastChargeStartRate", tVehicle.FastChargeStartRate);

                // A vehicle flagged for a custom shift but holding none has the flag cleared on
                // the object itself before it is written, so saving changes the in-memory vehicle.
                if (tVehicle.UseCustomShift)
                {
                    if (tVehicle.customShift == null)
                    {
                        tVehicle.UseCustomShift = false;
                    }
                }

                // The custom schedule is written whenever it exists, even with UseCustomShift
                // false, so ParseCustomShift restores it along with the flag.
                if (tVehicle.customShift != null)
                {
                    tw.WriteStartElement("CustomShift");
                    WriteElem(tw, "WorkDaysPerWeek", tVehicle.customShift.WorkDaysPerWeek);
                    WriteElem(tw, "GridResolution", tVehicle.customShift.GridResolution);
                    WriteElem(tw, "NumberOfShifts", tVehicle.customShift.NumberOfShifts);
                    WriteElem(tw, "UsePowerDrawPerShift", tVehicle.customShift.UsePowerDrawPerShift);
                    if (tVehicle.customShift.UsePowerDrawPerShift)
                    {
                        // Unlike the shared schedule, all NUMSHIFTS entries are written here
                        // rather than NumberOfShifts, and ParseCustomShift indexes them in order.
                        for (int i = 0; i < XMLData.ScheduleDefaults.NUMSHIFTS; i++)
                            WriteElem(tw, "PowerDraw", tVehicle.customShift.GetPowerDraw(i));
                    }
                    WriteElem(tw, "UseBatteriesPerShift", tVehicle.customShift.UseBatteriesPerShift);
                    if (tVehicle.customShift.UseBatteriesPerShift)
                    {
                        for (int i = 0; i < XMLData.ScheduleDefaults.NUMSHIFTS; i++)
                            WriteElem(tw, "BatteriesPerShift", tVehicle.customShift.GetBatteriesPerShift(i));
                    }
                    tVehicle.customShift.SaveSchedule(tw);
                    tw.WriteFullEndElement();
                }
                WriteElem(tw, "UseCustomShift", tVehicle.UseCustomShift);

                // ROI and COO data are written only under this flag, and ParseVehicle creates
                // these objects only when their elements are present.
                if (tVehicle.UseCustomFinancial)
                {
                    tw.WriteStartElement("CustomROI");
                    tVehicle.customROI.SaveData(tw);
                    tw.WriteEndElement();
                    tw.WriteStartElement("CustomCOO");
                    tVehicle.customCOO.SaveData(tw);
                    tw.WriteEndElement();
                }

                WriteElem(tw, "UseEnergyProfile", tVehicle.UseEnergyProfile);
                WriteElem(tw, "EnergyProfile", tVehicle.EnergyProfile);
                tw.WriteFullEndElement();
            }
            return vCount;
        }

        /// <summary>
        /// Sums Period consecutive discharge entries of the first profile named Profile, starting
        /// at Minute wrapped into one day. Example: Minute equal to MinutesInDay plus 10 with
        /// Period 3 adds entries 10, 11 and 12. Entries past the array end are skipped, not wrapped
        /// to the start; an unknown name or a Period of 0 or less gives 0.0.
        /// </summary>
        public double AmpPower(string Profile, int Minute, int Period)
        {
            double retval = 0.0;
            EnergyProfile currentProfile = null;
            foreach (EnergyProfile tmp in energyProfiles)
            {
                if (tmp.ProfileName == Profile)
                {
                    currentProfile = tmp;
                    break;
                }
            }
            if (currentProfile != null)
            {
                // C# % keeps the sign of the left operand, so a negative Minute stays negative;
                // Minute is expected to be 0 or more.
                Minute %= EnergyProfile.MinutesInDay;
                for (int i = 0; i < Period; i++)
                {
                    int idx = Minute + i;
                    if (idx > currentProfile.Discharges.GetUpperBound(0)) continue;
                    retval += currentProfile.Discharges[Minute + i];
                }
            }
            return retval;
        }

        /// <summary>
        /// Returns the first profile whose name matches exactly, using ordinal string equality, or
        /// null when none does.
        /// </summary>
        public EnergyProfile ProfileFromName(string ProfileName)
        {
            EnergyProfile retval = null;
            foreach (EnergyProfile ep in energyProfiles)
            {
                if (ProfileName == ep.ProfileName)
                {
                    retval = ep;
                    break;
                }
            }
            return retval;
        }
    }   //end of RentaLiaModelData class
}
