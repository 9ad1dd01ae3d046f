/*
 * Holds the productivity inputs of the ROI calculator: changes per shift, shifts, change time,
 * hourly rate and working days. It also keeps a stored savings total, an override flag, Active,
 * Touched and a contact detail. The constructor builds Detail and then calls ClearData, which sets
 * the starting values, and LoadData and SaveData map every field to a child of a "Productivity"
 * element.
 */
using System.Xml;

namespace XMLData.XMLROI
{
	/// <summary>
	/// roiProductivityData
	/// </summary>
	public class roiProductivityData : BaseXMLData
	{
		public decimal ChangesPerShift;
		public int Shifts;
		public int ChangeTime;
		public decimal HourlyRate;
		public int DaysPerYear;
		public decimal TotalSavings;
		public ContactDetail Detail;
		public bool TotalOverride = false;
		public bool Active = true;
		public bool Touched = false;

		public roiProductivityData()
		{
			Detail = new ContactDetail();
			ClearData();
		}
		/// <summary>
		/// Starting values are 20 for ChangeTime, 25 for HourlyRate and 250 for DaysPerYear, while
		/// ChangesPerShift, Shifts and TotalSavings start at zero.
		/// </summary>
		public override void ClearData()
		{
			ChangesPerShift = 0;
			Shifts = 0;
			ChangeTime = 20;
			HourlyRate = 25;
			DaysPerYear = 250;
			TotalSavings = 0;
			TotalOverride = false;
			Active = true;
			Touched = false;
			Detail.ClearData();
		}
		/// <summary>
		/// ChangeTime, Shifts and DaysPerYear go through int.Parse, so a value such as "20.5"
		/// throws. ChangesPerShift, HourlyRate and TotalSavings accept fractions, and missing
		/// elements keep their values.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes)
			{
				if (node.NodeType == XmlNodeType.Element)
				{
					switch (node.Name)
					{
						case "ChangeTime": 
							ChangeTime = int.Parse(node.InnerText);
							break;
						case "ChangesPerShift": 
							ChangesPerShift = decimal.Parse(node.InnerText);
							break;
						case "Shifts": 
							Shifts = int.Parse(node.InnerText);
							break;
						case "HourlyRate": 
							HourlyRate = decimal.Parse(node.InnerText);
							break;
						case "DaysPerYear": 
							DaysPerYear = int.Parse(node.InnerText);
							break;
						case "TotalSavings": 
							TotalSavings = decimal.Parse(node.InnerText);
							break;
						case "TotalOverride":
							TotalOverride = bool.Parse(node.InnerText);
							break;
						case "Active":
							Active = bool.Parse(node.InnerText);
							break;
						case "Touched":
							Touched = bool.Parse(node.InnerText);
							break;
						case "Detail":
							Detail.LoadData(node);
							break;
					}
				}
			}
			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{
			// The element is named "Productivity", which is the name the RentaLiaROI loader
			// matches.
			tw.WriteStartElement("Productivity");
			WriteElem(tw, "ChangesPerShift", ChangesPerShift);
			WriteElem(tw, "Shifts", Shifts);
			WriteElem(tw, "ChangeTime", ChangeTime);
			WriteElem(tw, "HourlyRate", HourlyRate);
			WriteElem(tw, "DaysPerYear", DaysPerYear);
			WriteElem(tw, "TotalSavings", TotalSavings);
			WriteElem(tw, "Touched", Touched);
			WriteElem(tw, "Active", Active);
			WriteElem(tw, "TotalOverride", TotalOverride);
			Detail.SaveData(tw);

			tw.WriteFullEndElement();
			return false;
		}
	}
}
