using System;
using LanleNo.XML;
using LanleNo.User_Classes;
using LanleNo.PritatorChargers;
using XMLData;
using XMLData.XMLFEASIBILITY;

namespace LanleNo
{
    public class FeasibilityModel
    {
        /// <summary>
        /// 250 amps for parallel charging; it is not read anywhere in this class.
        /// </summary>
        private const double MAX_PARALLEL_KAMPS = 250.0;
        private const int TIMESTEP = 2;
        private const int MINUTES_PER_DAY = 1440;
        /// <summary>
        /// Steps per hour is (1440 / 2) / 24 = 30, so dividing by it turns a per-hour amount into
        /// the amount for one 2-minute step.
        /// </summary>
        private const int STEPS_PER_HOUR = (MINUTES_PER_DAY / TIMESTEP) / 24;

        // States for a Truck
        private const int CURRENTLY_WORKING = 0;
        private const int CURRENTLY_ON_BREAK = 1;
        private const int CURRENTLY_ON_FINISHING_BREAK = 2;

        #region Worker Data Helper Funcs

        /// <summary>
        /// Taking a time, converts it to the relative time on the graph 
        /// Example IntervalStartTime = 300
        /// Time = 360 returns 60
        /// Time = 240 returns 1380
        /// </summary>
        private static int TranslateToIntervalTime(int time, int intervalStartTime)
        {
            // Times run on a 24-hour clock. Earlier times wrap forward a day, so the result is
            // always in 0..1439 when the input is.
            int time_interv = time - intervalStartTime; // Time adjusted for the interval if intervalstarttime is 300 then 360 = 60. intvStart = 0
            if (time_interv < 0) time_interv += MINUTES_PER_DAY;    // as is 240 = 1380
            return time_interv;
        }

        /// <summary>
        /// Given a Time, Finds if the worker is currently in one of their work shifts
        /// </summary>
        private static bool InShift(int CurrentTime, int IntervalStartTime, IntervalObject[] ShiftInfo)
        {
            // A zero duration in slot 0 marks a shift that isn't used.
            if (ShiftInfo[0].Duration == 0) return false;
            int start = TranslateToIntervalTime(ShiftInfo[0].Start, IntervalStartTime);
            // An end of 0 means the shift ends exactly at the interval start, a full day after the
            // origin.
            int end = TranslateToIntervalTime(ShiftInfo[0].End, IntervalStartTime);

            // Has 24 Hour shift
            if ((end == 0) && (CurrentTime > start)) return true;

            // Standard Shift
            if ((CurrentTime > start) && (CurrentTime <= end)) return true;

            // No Shift
            return false;
        }
        
        /// <summary>
        /// Determines Within a specified shift if the truck is in a work interval, a break interval, or a finish interval.
        /// </summary>
        private static int CheckShiftStatus(int CurrentTime, int IntervalStartTime, IntervalObject[] ShiftInfo)
        {
            // Loop through each Break interval     
            for (int i = 1; i <= ScheduleDefaults.NUMBREAKS; i++)
            {
                // Determine Break Duration
                if (ShiftInfo[i].Duration != 0)
                {
                    int start = TranslateToIntervalTime(ShiftInfo[i].Start, IntervalStartTime);
                    int end = TranslateToIntervalTime(ShiftInfo[i].End, IntervalStartTime);
                    // The first break that contains the time wins. Breaks that overlap are
                    // resolved by slot order.
                    int t = TimeIntervalStatus(start, end, CurrentTime, ShiftInfo[i].FinishingInterval);
                    if (t != CURRENTLY_WORKING) return t;
                }
            }

            // Could not find in a break interval let's assume it's a work interval
            return CURRENTLY_WORKING;
        }

        /// <summary>
        /// Helper Function for checkshiftStatus Determines if the CurrentTime lies within a Break Interval
        /// </summary>
        private static int TimeIntervalStatus(int StartTime, int EndTime, int CurrentTime, bool FinishingInterval)
        {
            
            // The same start-exclusive, end-inclusive rule as InShift, applied to a break or a
            // between-shift gap.
            bool InBreak = false;
            
            // Case for Midnight Finish
            if ((EndTime == 0) && (CurrentTime > StartTime))
            {
                InBreak = true;
            }

            // Standard case for duration check
            if ((CurrentTime > StartTime) && (CurrentTime <= EndTime))
            {
                InBreak = true;
            }

            if (InBreak)
            {
                // if Finishing Interval return Finish Interval Status
                if (FinishingInterval) return CURRENTLY_ON_FINISHING_BREAK;
                else return CURRENTLY_ON_BREAK;
            }

            return CURRENTLY_WORKING;
        }
        
        /// <summary>
        /// Given a Input Time (in truck in minutes), checks if the time is between shift shifts
        /// </summary>
        private static int CheckBetweenShiftStatus(int CurrentTime, int IntervalStartTime, grphShiftSchedule ShiftSchedule, FinishData finData, int totTime)
        {
            // totTime is divided as integers before conversion, so this is the number of whole
            // days elapsed since the graph start.
            double totalDaysDub = System.Convert.ToDouble(totTime / MINUTES_PER_DAY);
            int totalDays = (int)Math.Floor(totalDaysDub);
            // Check 1st to 2nd Shift Time
            int end = TranslateToIntervalTime(ShiftSchedule.ShiftOne[0].End, IntervalStartTime);
            int start = TranslateToIntervalTime(ShiftSchedule.ShiftTwo[0].Start, IntervalStartTime);

            // The gap runs from the end of one shift to the start of the next. A finishing gap
            // counts as finishing only on days FinishData allows; on other days it is an ordinary
            // charging break.
            int Status = TimeIntervalStatus(end, start, CurrentTime, ShiftSchedule.ShiftOne[0].FinishingInterval);
            if (Status == CURRENTLY_ON_FINISHING_BREAK)
            {
                if (!finData.FinishToday(totalDays))
                    Status = CURRENTLY_ON_BREAK;
            }
            if (Status != CURRENTLY_WORKING) return Status;

            // Check 2nd to 3rd Shift Time
            end = TranslateToIntervalTime(ShiftSchedule.ShiftTwo[0].End, IntervalStartTime);
            start = TranslateToIntervalTime(ShiftSchedule.ShiftThree[0].Start, IntervalStartTime);

            Status = TimeIntervalStatus(end, start, CurrentTime, ShiftSchedule.ShiftTwo[0].FinishingInterval);
            if (Status == CURRENTLY_ON_FINISHING_BREAK)
            {
                if (!finData.FinishToday(totalDays))
                    Status = CURRENTLY_ON_BREAK;
            }
            if (Status != CURRENTLY_WORKING) return Status;

            // Check 3 to 1st Shift Time
            end = TranslateToIntervalTime(ShiftSchedule.ShiftThree[0].End, IntervalStartTime);
            start = TranslateToIntervalTime(ShiftSchedule.ShiftOne[0].Start, IntervalStartTime);

            Status = TimeIntervalStatus(end, start, CurrentTime, ShiftSchedule.ShiftThree[0].FinishingInterval);
            if (Status == CURRENTLY_ON_FINISHING_BREAK)
            {
                if (!finData.FinishToday(totalDays))
                    Status = CURRENTLY_ON_BREAK;
            }
            if (Status != CURRENTLY_WORKING) return Status;

            // A time outside all three gaps still counts as a break, so the truck charges.
            return CURRENTLY_ON_BREAK;
        }
       
        /// <summary>
        /// Given a Input Time (in trucking time), returns the workers shift status at that time.
        /// 0 = Currently Working
        /// 1 = Currently Between Breaks pull from charge
        /// 2 = Currently Between Breaks Finishing Break No charge
        /// </summary>
        private static int WorkerStatus(int CurrentTime, grphShiftSchedule ShiftSchedule, FinishData finData, int totTime, out int CurrentShiftIndex)
        {
            // All times are measured from the start of shift one, so shift one always begins at
            // relative minute 0.
            int indexstart = ShiftSchedule.ShiftOne[0].Start;
            CurrentShiftIndex = 0;

            // Check 1st Shift Time
            if (InShift(CurrentTime, indexstart, ShiftSchedule.ShiftOne))
            {
                CurrentShiftIndex = 0;
                // Shift one is checked first, so if shifts overlap the lower shift index is
                // reported.
                return CheckShiftStatus(CurrentTime, indexstart, ShiftSchedule.ShiftOne);
            }

            // Check 2nd Shift Time
            if (ShiftSchedule.NumberofShifts > 1)
            {
                if (InShift(CurrentTime, indexstart, ShiftSchedule.ShiftTwo))
                {
                    CurrentShiftIndex = 1;
                    return CheckShiftStatus(CurrentTime, indexstart, ShiftSchedule.ShiftTwo);
                }
            }


            // Check 3rd Shift Time
            if (ShiftSchedule.NumberofShifts > 2)
            {
                if (InShift(CurrentTime, indexstart, ShiftSchedule.ShiftThree))
                {
                    CurrentShiftIndex = 2;
                    return CheckShiftStatus(CurrentTime, indexstart, ShiftSchedule.ShiftThree);
                }
            }
            // If Not in a shift it is a between shift time

            // convert total time to days and see if number is an integer for number of finished days
            return CheckBetweenShiftStatus(CurrentTime, indexstart, ShiftSchedule, finData, totTime);
        }

        #endregion // Worker Data Helper Funcs

        // Calculates the current of each charger based on the input and number of competitor chargers
        private static double CalculateChargingCapacityCompetition(int batteryNominalVolts, int numTrucks, double maxWatts, double inputMaxAmps)
        {
            // This is half the nominal volts times 2.42, e.g. 48 V gives 24 * 2.42 = 58.08. A
            // truck count of 0 is treated as 1 so the watts are never divided by zero.
            double productPower = ((batteryNominalVolts / 2) * 2.42) * 1;
            int batteries = numTrucks == 0 ? 1 : numTrucks;
            double powerPerTruck = (maxWatts / batteries) / productPower;

            // The result is capped at the charger's own input amp limit.
            return (powerPerTruck > inputMaxAmps) ? inputMaxAmps : powerPerTruck;
        }

        /// <summary>
        /// Maps a charger type to its row in the max-amps table. Types with no row return -1.
        /// </summary>
        private static int MaxAmpsRow(ChargerType type)
        {
            int rowIndex = -1;
            switch (type)
            {
                case ChargerType.UniMax10:
                    rowIndex = 0;
                    break;
                case ChargerType.Twin10:
                    rowIndex = 1;
                    break;
                case ChargerType.UniMax15:
                    rowIndex = 2;
                    break;
                case ChargerType.Twin15:
                    rowIndex = 3;
                    break;
                case ChargerType.UniMax20:
                    rowIndex = 4;
                    break;
                case ChargerType.Twin20:
                    rowIndex = 5;
                    break;
                case ChargerType.UniMax30:
                    rowIndex = 6;
                    break;
                case ChargerType.Twin30:
                    rowIndex = 7;
                    break;
                case ChargerType.UniMax40:
                    rowIndex = 8;
                    break;

            }
            return rowIndex;
        }
        /// <summary>
        /// Maps nominal battery volts to a table column. Only 12, 24, 36, 48, 72 and 80 have a
        /// column; any other value gives -1.
        /// </summary>
        private static int MaxAmpsColumn(int nv)
        {
            int colIndex = -1;
            switch (nv)
            {
                case 12:
                    colIndex = 0;
                    break;
                case 24:
                    colIndex = 1;
                    break;
                case 36:
                    colIndex = 2;
                    break;
                case 48:
                    colIndex = 3;
                    break;
                case 72:
                    colIndex = 4;
                    break;
                case 80:
                    colIndex = 5;
                    break;
            }
            return colIndex;
        }

        // Retrieves Max Amps for a charger assuming it is a standard charger
        private static int GetChargerMaxAmps(ChargerType type, int nv)
        {

            // Rows follow MaxAmpsRow and columns follow MaxAmpsColumn. A 0 entry means that
            // charger and voltage pair has no rating.
            int[,] MaxAmp_R = new int[,] 
            {
                 {320,320,230,170,115,100},
                 {00,250,215,165,115,100},
                 {320,320,320,260,170,150},
                 {0,320,320,260,175,150},
                 {0,500,430,330,230,200},
                 {500,500,430,320,230,200},
                 {0,640,640,520,350,300},
                 {00,500,500,500,350,300},
                 {650,650,650,650,450,400},
            };

            int rowIndex = -1;
            int columnIndex = -1;

            rowIndex = MaxAmpsRow(type);
            columnIndex = MaxAmpsColumn(nv);

            // An unknown type or voltage gives 0 amps, which callers read as "cannot charge".
            if ((rowIndex != -1) && (columnIndex != -1))
            {
                return MaxAmp_R[rowIndex, columnIndex];
            }
            else return 0;

        }

        //Calculatest the Charging Capacity for the trucks
        private static double CalculateChargingCapacity(int batteryNominalVolts, int numTrucks, double maxWatts, ChargerDefinition cDef)
        {
            double maxAmps = 0.0;

            // Set's Current for a standard charger
            maxAmps = cDef.MaxAmps(batteryNominalVolts);

            // if some ERROR occured 
            if (maxAmps <= 0.0) return 0.0;

            return maxAmps;
        }

        /// <summary>
        /// DataSet holds the charge fraction per step, or -1 once the battery is out of charge.
        /// DataSetPower holds grid power as a fraction of MaxPower, and is 0 for steps that don't
        /// charge.
        /// </summary>
        public class DataSetObject
        {
            public int NumberofDays;
            public int SetSize;
            public double[] DataSet;
            public double[] DataSetPower;
            public DataSetObject(int numberOfDays, int setSize, double[] dataSet, double[] datasetpower)
            {
                NumberofDays = numberOfDays; SetSize = setSize; DataSet = dataSet; DataSetPower = datasetpower;
            }
        }
        public enum ChargerType
        {
            Standard,
            UniMax40,
            UniMax30,
            UniMax20,
            Parallel,
            Sequential29,
            Sequential43,
            UniMax10,
            UniMax15,
            Twin10,
            Twin15,
            Twin20,
            Twin30

        }

        // Main Function For Model, Given the Inputs Returns an Array
        public static DataSetObject Calculate(VehicleData VehicleData, grphShiftSchedule ShiftSchedule, ChargerDefinition cDef, FinishData finData, RentaLiaModelData feas)
        {
            double chargerAmps = 0.0;
            double trkAmps = 0.0;
            double trkAmperesHours = 0.0;
            double energyProfilePower = 0.0;
            double chargeAmps = 0.0;

            // There is one point per 2-minute step, e.g. 7 days * 30 * 24 = 5040 points.
            int DataPoints = VehicleData.GraphLengthDays * STEPS_PER_HOUR * 24;
            double[] DataSet = new double[DataPoints];
            double[] DataSetPower = new double[DataPoints];
            for (int i = 0; i < DataPoints; i++)
                DataSetPower[i] = 0.0;

            // Create a data set to store results
            DataSetObject output = new DataSetObject(VehicleData.GraphLengthDays, DataPoints, DataSet, DataSetPower);

            int numminutes = 0;
            bool outOfCharge = false;
            bool teamOut = false;

            // A zero capacity is replaced by a tiny value so the trkA / Ahr division below can't
            // divide by zero.
            double Ahr = (VehicleData.Ahr == 0) ? 0.00001 : VehicleData.Ahr;

            // From Battery Truck Parameters filled on Form
            double trkAMin = Ahr * VehicleData.MinCharge;
            double trkA = Ahr * VehicleData.StartCharge;
            double charge = VehicleData.StartCharge;
            double watts = 0.0;
            int currentIndex = 0;

            // Only non-standard charger definitions charge during breaks. With a standard
            // definition, charge only falls or stays flat.
            bool isCustomDefinition = cDef.IsStandardRate ? false : true;

            for (int i = 0; i < DataPoints; i++)
            {
                trkAmps = 0.0;

                // Check if the timestep has gone into the next week
                double numDaysDub = System.Convert.ToDouble((numminutes / MINUTES_PER_DAY));
                // Once the elapsed whole days reach WorkDaysPerWeek, teamOut stays true for the
                // rest of the run. No further work drains charge, and charging continues even
                // above MaxCharge.
                if (Math.Floor(numDaysDub) >= ShiftSchedule.WorkDaysPerWeek)
                {
                    // loop back
                    teamOut = true;
                }
                // outOfCharge is never cleared. After the first depletion every later point is -1
                // and the simulation stops.
                if (!outOfCharge)
                {
                    // Check Shift Status 0=Worker, 1=ONBREAK, 2=ONFINISHINGINTERVAL
                    int shiftStatus = WorkerStatus(numminutes % MINUTES_PER_DAY, ShiftSchedule, finData, numminutes, out currentIndex);
                    if ((shiftStatus == CURRENTLY_WORKING) && (!teamOut))
                    {
                        if (VehicleData.customShift.UsePowerDrawPerShift)
                        {
                            watts = VehicleData.customShift.GetPowerDraw(currentIndex);
                        }
                        else if (VehicleData.customShift.UseBatteriesPerShift)
                        {
                            IntervalObject[] interv = new IntervalObject[ScheduleDefaults.NUMBREAKS + 1];
                            switch (currentIndex)
                            {
                                case 0:
                                    interv = ShiftSchedule.ShiftOne;
                                    break;
                                case 1:
                                    interv = ShiftSchedule.ShiftTwo;
                                    break;
                                case 2:
                                    interv = ShiftSchedule.ShiftThree;
                                    break;
                            }
                            int intervDuration = interv[0].Duration;
                            for (int j = 1; j <= ScheduleDefaults.NUMBREAKS; j++)
                            {
                                intervDuration = intervDuration - interv[j].Duration;
                            }
                            // Ah per hour needed to use 80% of each battery over the shift's
                            // working minutes. For example, 600 Ah, 1 battery and 480 minutes
                            // gives 600 * 60 * 0.8 / 480 = 60.
                            watts = (VehicleData.Ahr * 60 * VehicleData.customShift.GetBatteriesPerShift(currentIndex) * 0.8) / (intervDuration);
                        }
                        else if (VehicleData.UseEnergyProfile)
                        {
                            // The profile value is per step, so it is multiplied by 30 here to
                            // undo the / 30 below.
                            watts = feas.AmpPower(VehicleData.EnergyProfile, numminutes, TIMESTEP) * STEPS_PER_HOUR;
                        }
                        else
                            watts = VehicleData.AmpPower;

                        // watts holds Ah per hour at this point, so dividing by 30 gives the Ah
                        // drawn in one step.
                        trkA = trkA - (watts / STEPS_PER_HOUR);

                    }
                    else if (isCustomDefinition) // Between Shifts or during a break
                    {
                        double totalChargeRate;
                        // The charger start rate is a percentage of capacity, e.g. 600 Ah at 25%
                        // caps the current at 150 A.
                        double chargerStartCap = Ahr * (System.Convert.ToDouble(VehicleData.FastChargeStartRate) / 100.0);
                        totalChargeRate = CalculateChargingCapacity(VehicleData.Volts, VehicleData.CompetitorNumTrucks, VehicleData.CompetitorMaxWatts, cDef);
                        totalChargeRate = (chargerStartCap) > (totalChargeRate) ? totalChargeRate : chargerStartCap;
                        // A charger with no usable rating counts as depletion and ends the
                        // simulation.
                        if (totalChargeRate <= 0.0) outOfCharge = true;

                        // only fill if we are still charging
                        if ((charge < VehicleData.MaxCharge) || (teamOut) || (shiftStatus == CURRENTLY_ON_FINISHING_BREAK))
                        {
                            // Above 0%-50% Charge Battery Charges at full rate for time specified
                            if (charge <= 0.5 && charge > 0.0)
                            {
                                trkA = trkA + ((totalChargeRate / STEPS_PER_HOUR));
                                trkAmps = (totalChargeRate / STEPS_PER_HOUR) / VehicleData.Ahr;
                            }

                            // Above 50% and Below 90% Taper Charge on the Battery between Shifts
                            if (charge > 0.5 && charge <= 0.9)
                            {
                                chargerAmps = ((totalChargeRate / STEPS_PER_HOUR) / (Ahr));
                                // The taper meets the full rate at 50%: (0.4^2) / 0.1827 + 0.125 ≈
                                // 1.0. It falls to the 0.125 floor at 90%.
                                trkAmps = (((0.9 - charge) * (0.9 - charge))
                                                 / (0.1827) + (0.125)) * chargerAmps;
                                // Charge is rebuilt from the fraction, replacing the trkA value
                                // left by earlier steps.
                                trkA = ((charge + trkAmps) * Ahr);

                            }

                            // Above 90% and less then 100% Taper charge on the battery between Shifts
                            if (charge > 0.9 && charge < 1.0)
                            {
                                chargerAmps = ((totalChargeRate / STEPS_PER_HOUR) / (Ahr));
                                trkAmps = chargerAmps * (0.125);
                                trkA = ((charge + trkAmps) * Ahr);

                            }

                            trkAmperesHours = trkAmps * VehicleData.Ahr;

                            // This goes back from Ah per step to amps over an hour, and then to
                            // watts using volts times 1.2.
                            chargeAmps = trkAmperesHours * STEPS_PER_HOUR;
                            // 1.2 Typical DropFactor10 
                            energyProfilePower = (chargeAmps) * ((VehicleData.Volts) * 1.200);

                            // 0.819 is an OFF LINE CALCULATION for efficiency 
                            output.DataSetPower[i] = (energyProfilePower / 0.819) / 1000.0;
                            // Get percentage of max power
                            output.DataSetPower[i] = output.DataSetPower[i] / VehicleData.MaxPower;
                        }

                    }
                }
                // Reaching the minimum charge level counts as empty, even at the same step as a
                // drain.
                if (trkA <= trkAMin) outOfCharge = true;

                if (outOfCharge)
                {
                    output.DataSet[i] = -1;
                }
                else
                {
                    charge = trkA / Ahr;
                    output.DataSet[i] = charge;
                }
                numminutes += TIMESTEP;
            }
            return output;
        }
    }
}
