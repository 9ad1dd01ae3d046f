/*
 * Holds the safety inputs of the ROI calculator: incident count, reduction, cost per incident and
 * a savings total, with an override flag, Active, Touched and a contact detail. All are serialised
 * as a "Safety" element, and RentaLiaROI.LoadData hands its "Safety" child here.
 */
using System.Xml;

namespace XMLData.XMLROI
{
	/// <summary>
	/// Summary description for roiSafetyData.
	/// </summary>
	public class roiSafetyData : BaseXMLData
	{
		public int Incidents;
		public int IncidentReduction;
		public int CostPerIncident;
		public int TotalSavings;
		public ContactDetail Detail;
		public bool TotalOverride = false;
		public bool Active = true;
		public bool Touched = false;

		public roiSafetyData()
		{
			// Detail must exist before ClearData, which calls Detail.ClearData.
			Detail = new ContactDetail();
			ClearData();
		}
		/// <summary>
		/// Starting values are 20 for IncidentReduction and 5000 for CostPerIncident, with
		/// incidents and savings at zero.
		/// </summary>
		public override void ClearData()
		{
			Incidents = 0;
			IncidentReduction = 20;
			CostPerIncident = 5000;
			TotalSavings = 0;
			TotalOverride = false;
			Active = true;
			Touched = false;
			Detail.ClearData();
		}
		/// <summary>
		/// Every number here, including TotalSavings, is an int read with int.Parse, so text such
		/// as "5000.00" or "12.5" throws a FormatException.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes)
			{
				if (node.NodeType == XmlNodeType.Element)
				{
					switch (node.Name)
					{
						case "Incidents":
							Incidents = int.Parse(node.InnerText);
							break;
						case "IncidentReduction":
							IncidentReduction = int.Parse(node.InnerText);
							break;
						case "CostPerIncident":
							CostPerIncident = int.Parse(node.InnerText);
							break;
						case "TotalSavings":
							TotalSavings = int.Parse(node.InnerText);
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
			tw.WriteStartElement("Safety");
			WriteElem(tw, "Incidents", Incidents);
			WriteElem(tw, "IncidentReduction", IncidentReduction);
			WriteElem(tw, "CostPerIncident", CostPerIncident);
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
