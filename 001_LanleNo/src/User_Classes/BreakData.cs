/*
 * Holds one break's time window within a shift, testing whether a moment falls inside it and
 * whether it fits the shift's bounds.
 */
using System;
using System.Data.SqlClient;

namespace LanleNo.User_Classes
{
    public class BreakData                                     
    {
        public DateTime Start, End;
        public bool InUse;
        public bool Finish;
        ShiftData parent;              // external reference

        public BreakData(ShiftData par)
        {
            parent = par;
        }
        /// <summary>
        /// The parent shift is not copied.
        /// </summary>
        public void Copy(BreakData dest)
        {
            dest.Start     =  Start;
            dest.End       =  End;
            dest.InUse     =  InUse;
            dest.Finish    =  Finish;
        }
        /// <summary>
        /// Only the flags reset; Start and End keep their values.
        /// </summary>
        public void Clear()
        {
            InUse   = false;
            Finish  = false;
        }
        public int Duration
        {
            get
            {
                // Start 12:00 and End 13:45 give 105; seconds are dropped.
                TimeSpan t = End.Subtract(Start);
                return t.Hours * 60 + t.Minutes;
            }
        }
        public bool Hit(DateTime dt)
        {
            if(!InUse)
                return false;
            // Half-open range: a 12:00–12:30 break hits 12:00 but not 12:30.
            if(DateTime.Compare(dt,Start)>=0 && DateTime.Compare(dt,End)<0)
                return true;
            return false;       
        }
        public bool IsValid()
        {
            if(!InUse)
                return false;
            // Inclusive bounds, so a break ending exactly at the shift's End is valid.
            if(DateTime.Compare(Start,parent.Start)>=0 && DateTime.Compare(End, parent.End)<=0)
            {
                return true;        
            }
            return false;        
        }
    }
}
