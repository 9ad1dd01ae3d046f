/*
 * Holds one shift: start and end times, flags, a break count and an array of
 * ScheduleDefaults.NUMBREAKS BreakInterval objects. It is written as a "Shift" element with one
 * "Break" child per array slot. The constructor fills the array before calling ClearData, which
 * resets each slot, and Copy builds a deep copy break by break.
 */
using System;
using System.Xml;

namespace XMLData.XMLFEASIBILITY
{
	/// <summary>
	/// Summary description for ScheduleData.
	/// </summary>
	public class ScheduleData : BaseXMLData
	{
		public		DateTime		Start		;	// Main Start
		public		DateTime		End			;	// Main End
		public	bool			InUse		;
		public	bool			FinishAfterShift;
		public	int				NumberOfBreaks;	// Lets this shift know how many breaks it has
		public	BreakInterval[]	BreakData		;	// Keeps track of BreakInterval objects
		
		public ScheduleData():base()
		{
			culture		= new System.Globalization.CultureInfo("en-US");			
			BreakData = new BreakInterval[ScheduleDefaults.NUMBREAKS];
			for(int i=0;i<ScheduleDefaults.NUMBREAKS;i++)
				BreakData[i] = new BreakInterval();
			ClearData();
		}

		public ScheduleData Copy()
		{
			ScheduleData copy = new ScheduleData();
			copy.Start = this.Start;
			copy.End = this.End;
			copy.InUse = this.InUse;
			copy.FinishAfterShift = this.FinishAfterShift;
			copy.NumberOfBreaks = this.NumberOfBreaks;
			// The new copy's array already holds NUMBREAKS breaks from its constructor. Each slot
			// is replaced by a copy, so the two shifts share no BreakInterval.
			for (int a=0;a<this.BreakData.GetLength(0);a++)
			{
				copy.BreakData[a] = BreakData[a].Copy();
			}
			return copy;
		}

		public override void ClearData()
		{
			Start			= XMLData.ScheduleDefaults.DefaultStart;
			End				= Start;
			InUse			= false;
			FinishAfterShift= false;
			NumberOfBreaks	= 0;
			for (int i=0;i<ScheduleDefaults.NUMBREAKS;i++)
				BreakData[i].ClearData();
		}

		/// <summary>
		/// Duration calculates the amount of minutes the shift lasts FROM START
		/// to END regardless of looped back on the day.
		/// </summary>
		public int Duration
		{
			get
			{
				// Only the Hours and Minutes parts of the span count, so whole days in the
				// difference are dropped. Start 05:00 and End 13:30 give 8 hours 30 minutes, which
				// is 510.
				System.TimeSpan theLength=this.End.Subtract(this.Start);
				return (theLength.Hours*60)+theLength.Minutes;
			}
		}

		public override bool LoadData(XmlNode docNode)
		{
			// Counts Break elements so each fills the next array slot in file order; once
			// NUMBREAKS are read, further ones are ignored. NumberOfBreaks is read from its own
			// element and is not derived from this count.
			int counter=0;
			foreach (XmlNode node in docNode.ChildNodes)
			{
				if ( node.NodeType == XmlNodeType.Element )
				{
					switch (node.Name)
					{
						case "Start":
							Start = DateTime.Parse(node.InnerText, culture);
							break;
						case "End":
							End = DateTime.Parse(node.InnerText, culture);
							break;
						case "InUse":
							InUse = bool.Parse(node.InnerText);
							break;
						case "FinishAfterShift":
							FinishAfterShift = bool.Parse(node.InnerText);
							break;
						case "NumberOfBreaks":
							NumberOfBreaks = int.Parse(node.InnerText);
							break;
						case "Break":
							if(counter < ScheduleDefaults.NUMBREAKS)
								BreakData[counter++].LoadData(node);
							break;
					}
				}
			}
			return true;
		}
		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Shift");
			WriteElem(tw, "Start", Start);
			WriteElem(tw, "End", End);
			WriteElem(tw, "FinishAfterShift", FinishAfterShift);
			WriteElem(tw, "InUse", InUse);
			WriteElem(tw, "NumberOfBreaks", NumberOfBreaks);
			// Every slot of BreakData is written, whatever NumberOfBreaks says.
			foreach (BreakInterval pb in BreakData)
			{
				pb.SaveData(tw);
			}
			tw.WriteFullEndElement();
			return true;
		}
	}
}
