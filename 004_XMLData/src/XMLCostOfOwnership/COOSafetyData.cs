/*
 * Holds the safety inputs for a cost-of-ownership comparison: the IC incident count, incident
 * cost, reduction, total and an override flag. Active, Touched and a contact detail are kept too,
 * and all are written as children of a "Safety" element.
 */
using System.Xml;

namespace XMLData.XMLCostOfOwnership
{
	public class COOSafetyData : BaseXMLData
	{
		public bool			Active  = true;
		public bool			Touched = false;
		public ContactDetail		Detail;
		public decimal		ICIncidents;
		/// <summary>
		/// ICReduction is reset to zero in ClearData.
		/// </summary>
		public decimal		ICReduction;
		public decimal		ICIncidentCost;
		public decimal		ICTotal;
		public bool			ICOverride;
		
		public COOSafetyData()
		{
			// Detail is created first because ClearData calls Detail.ClearData.
			Detail = new ContactDetail();

			ClearData();
		}

		/// <summary>
		/// Incident count and cost come from InitialValues.COO, while the total restarts at zero
		/// and the override is turned off.
		/// </summary>
		public override void ClearData()
		{
			Active			= true;
			Touched			= false;
			Detail.ClearData();
			ICIncidents		= InitialValues.COO.ICIncidents;
			ICIncidentCost	= InitialValues.COO.ICIncidentCost;
			ICReduction		= 0;
			ICTotal			= 0;
			ICOverride		= false;
		}

		/// <summary>
		/// Element children are matched by name, and missing ones keep their values. A value that
		/// bool.Parse or decimal.Parse cannot read throws before later elements are read.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes)
			{
				if (node.NodeType == XmlNodeType.Element)
				{
					switch (node.Name)
					{
						case "Detail":
							Detail.LoadData(node);
							break;
						case "Active":
							Active = bool.Parse(node.InnerText);
							break;
						case "Touched":
							Touched = bool.Parse(node.InnerText);
							break;
						case "ICIncidents":
							ICIncidents = decimal.Parse(node.InnerText);
							break;
						case "ICReduction":
							ICReduction = decimal.Parse(node.InnerText);
							break;
						case "ICIncidentCost":
							ICIncidentCost = decimal.Parse(node.InnerText);
							break;
						case "ICTotal":
							ICTotal = decimal.Parse(node.InnerText);
							break;
						case "ICOverride":
							ICOverride = bool.Parse(node.InnerText);
							break;
					}
				}
			}
			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Safety");
			WriteElem(tw, "Touched", Touched);
			WriteElem(tw, "Active", Active);
			WriteElem(tw, "ICIncidents", ICIncidents);
			WriteElem(tw, "ICReduction", ICReduction);
			WriteElem(tw, "ICIncidentCost", ICIncidentCost);
			WriteElem(tw, "ICTotal", ICTotal);
			WriteElem(tw, "ICOverride", ICOverride);
			Detail.SaveData(tw);
			
			tw.WriteFullEndElement();
			return false;
		}
	}
}
