/*
 * Holds one break in a shift as start and end times plus InUse and Finish flags, written as a
 * "Break" element. ScheduleData keeps a fixed array of these.
 */
using System;
using System.Xml;

namespace XMLData.XMLFEASIBILITY
{
	/// <summary>
	/// Summary description for BreakInterval.
	/// </summary>

	public class BreakInterval:BaseXMLData
	{
		public  DateTime    Start  = new DateTime();
		public  DateTime    End    = new DateTime();
		public  bool        InUse  = false;
		public  bool        Finish = false;
		/// <summary>
		/// The culture is set to en-US so LoadData parses dates by the same rules on any machine.
		/// </summary>
		public BreakInterval():base()
		{
			culture	= new System.Globalization.CultureInfo("en-US");			
			ClearData();
		}

		/// <summary>
		/// Returns a new break with the same times and flags; DateTime and bool are value types, so
		/// the copy shares no state with this one.
		/// </summary>
		public BreakInterval Copy()
		{
			BreakInterval copy = new BreakInterval();
			copy.Start = this.Start;
			copy.End = this.End;
			copy.InUse = this.InUse;
			copy.Finish= this.Finish;
			return copy;
		}
		public override void ClearData()
		{
			Start	= XMLData.ScheduleDefaults.DefaultStart;
			End		= Start;
			InUse	= false;
			Finish	= false;
		}
		/// <summary>
		///     Duration just calculates how long the break is based on the difference between the
		///    start and end; an end before the start falls on the next day
		/// </summary>
		public int Duration
		{
			get
			{
				// For Start 23:50 and End 00:10 on the same date, End is earlier, so a day is
				// added and the result is 20 minutes. Only the Hours and Minutes parts of the span
				// are counted.
				System.TimeSpan theLength=(this.End < this.Start ? this.End.AddDays(1) : this.End).Subtract(this.Start);
				return (theLength.Hours*60)+theLength.Minutes;
			}
		}

		public override bool LoadData(XmlNode docNode)
		{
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
						case "Finish":
							Finish = bool.Parse(node.InnerText);
							break;
					}
				}
			}
			return true;
		}
		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Break");
			WriteElem(tw, "Start", Start);
			WriteElem(tw, "End", End);
			WriteElem(tw, "InUse", InUse);
			WriteElem(tw, "Finish", Finish);
			tw.WriteFullEndElement();
			return true;
		}
	}
}
