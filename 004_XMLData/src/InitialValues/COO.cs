#pragma warning disable 1591

namespace XMLData.InitialValues
{
    public class COO
    {
        public COO()
        {
        }

        #region initial values
        /// <summary>
        /// Shared mutable statics read by ClearData methods; changing one alters the defaults of
        /// every container cleared afterwards.
        /// </summary>
        public static decimal HourlyRate = 50;        // hourly rate E&M people
        public static decimal ICHours = 30;        // hours to change battery IC
        public static decimal FCHours = 30;        // hours to change battery FC
        public static decimal ICParts = 2500;        // parts to change battery IC
        public static decimal FCParts = 1500;         // parts to change battery FC

        /// <summary>
        /// Half a tank a year at 30 per tank is 15 a year.
        /// </summary>
        public static decimal TanksUsed = (decimal)0.5;        // new fuel tank annually
        public static decimal TankCost = 30;        // cost of fuel tank
        public static decimal PoundsPerTank = 20;        // pounds of H in tank
        /// <summary>
        /// A 20 pound tank at 1.50 a pound costs 30 to fill.
        /// </summary>
        public static decimal PoundCost = (decimal)1.50;        // cost per pound of fuel to handler

        public static decimal AnnualCost = 4500;        // electric energy cost

        public static decimal FCEnergyHours = 8;	// average rehydration time for FC battery
        /// <summary>
        /// At 48 volts and 80 amps a charge draws about 3.84 kilowatts; over 8 hours that is 30.72
        /// kWh, about 2.30 at 0.075.
        /// </summary>
        public static decimal FCEnergyRate = (decimal)0.075;	// cost per kilowatt hour of electricity
        public static int     FCEnergyAmps  = 80;         // amperage required to charge FC vehicle

        public static decimal ICVPrice = 20000;         // cost of IC forklift
        public static decimal ICVLife = 5;         // expected life of an IC forklift
        public static decimal FCVPrice = 18000;         // cost of fuel cell forklift
        public static decimal FCVLife = 5;         // expected life of a fuel cell forklift
        public static decimal FCBLife = 5;         // expected life of it fuel cell battery
        public static decimal FCBPrice = 4000;         // cost of battery
        public static decimal FCCPrice = 13000;         // cost of the charger
        public static decimal FCChargers = 1;         // number of chargers before productivity is improved
        public static decimal FCCLife = 5;
        
        /// <summary>
        /// 3000 hours at 1.50 an hour is 4500, the same as AnnualCost.
        /// </summary>
        public static int   AnnualHours = 3000;    // hours available for 1 IC forklift
        public static decimal   PricePerHour = (decimal)1.50; // avg hourly rate per person

        public static int Workdays = 5; // for contractor service cost (batt. room)
        public static int Voltage = 48;

        public static decimal ICChanges = (decimal)1.0;
        public static decimal ICShifts = 1;
        public static decimal ICChangeTime = 15; // time required to change IC battery
        public static decimal ICRate = 50;
        public static int     ICDays = 5;    // for calculation of productivity costs

        public static decimal ICIncidents = 0;
        public static decimal ICIncidentCost = 5000; // cost of burt for one employee


        #endregion initial values

    }
}
