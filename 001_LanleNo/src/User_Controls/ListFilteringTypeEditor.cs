/*
 * Stores timestamped readings grouped by calendar day and merges values into an average. DayData
 * trims its date to midnight and collects RawData entries built through Add. RawData holds one
 * reading's time, value and period, all read-only after construction. MergeData sums the values
 * passed to Update and turns the sum into a mean when Average is called, so all Update calls must
 * come before Average.
 */
using System;
using System.Drawing.Design;
using System.Collections.Generic;
using C1.Win.C1Input;
using System.Windows.Forms;
using System.ComponentModel.Design;

namespace LanleNo.User_Controls
{
    public class DayData
    {
        private DateTime dayDate;
        private List<RawData> rawData = null;

        public DayData(DateTime DayDate)
        {
            // Dropping the time part makes StartDate midnight of that day, e.g. 14:30 on a date
            // becomes 00:00 of the same date.
            dayDate = new DateTime(DayDate.Year, DayDate.Month, DayDate.Day);
            rawData = new List<RawData>();
        }

        public void Add(DateTime Dt, int Ahr, int Period)
        {
            // The int Ahr widens to the float the RawData constructor takes.
            RawData oneRow = new RawData(Dt, Ahr, Period);
            rawData.Add(oneRow);
        }

        public DateTime StartDate
        {
            get { return this.dayDate; }
        }
        public List<RawData> Values
        {
            get { return rawData; }
        }
    }

    public class RawData
    {
        private DateTime dt;
        private float ahr;
        private int period;

        public RawData(DateTime EntryTime, float Ahr, int Period)
        {
            dt = EntryTime;
            ahr = Ahr;
            period = Period;
        }

        public DateTime Dt
        {
            get { return dt; }
        }
        public float Ahr
        {
            get { return ahr; }
        }
        public int Period
        {
            get { return period; }
        }
    }

    public class MergeData
    {
        private float ahr;
        private float dischargePerMinute;
        private int updates;

        public MergeData()
        {
            // -1 marks "no value yet", so the first Update replaces it instead of adding to it.
            ahr = -1;
            updates = 0;
        }
        public void Update(float Ahr)
        {
            if (ahr < 0)
            {
                ahr = Ahr;
                updates = 1;
            }
            else
            {
                ahr = ahr + Ahr;
                updates++;
            }
        }
        public void Reset()
        {
            // Reset sets 0 rather than -1, so the next Update takes the adding branch and counts
            // updates from 1.
            ahr = 0;
            updates = 0;
        }
        public float Average()
        {
            // Overwrites the stored sum with the mean: after Update(2) and Update(4) the sum 6
            // over 2 updates gives 3, and Ahr then reads 3; with no updates it returns -1, or 0
            // after Reset.
            if (updates > 1)
                ahr = ahr / updates;
            return ahr;
        }
        public float Ahr
        {
            get { return ahr; }
        }
        public float DischargePerMinute
        {
            get { return dischargePerMinute; }
            set { dischargePerMinute = value; }
        }
    }
         
}
