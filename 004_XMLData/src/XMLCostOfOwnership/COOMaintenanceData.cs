/*
 * Holds maintenance inputs for a cost-of-ownership comparison as two COOMaintenanceLine rows, IC
 * and FastCharge. It also keeps a savings total, Active and Touched flags and a contact detail,
 * all serialised under a "Maintenance" element.
 */
using System.Xml;

namespace XMLData.XMLCostOfOwnership
{
	public class COOMaintenanceData : BaseXMLData
	{
		public bool				Active						= true;
		public bool				Touched						= false;
		public ContactDetail	Detail;
		public COOMaintenanceLine		IC;
		public COOMaintenanceLine		FastCharge;

		public decimal			TotalSavings;

		/// <summary>
		/// All three parts are built before ClearData, which calls into each of them.
		/// </summary>
		public COOMaintenanceData()
		{
			Detail = new ContactDetail();
			IC = new COOMaintenanceLine();
			FastCharge = new COOMaintenanceLine();
			
			ClearData();
		}
		public override void ClearData()
		{
			Active			= true;
			Touched			= false;
			TotalSavings = 0;
			Detail.ClearData();
			// Each line is cleared before its defaults are set, so the COO defaults are what
			// remain. Both lines take the same hourly rate.
			IC.ClearData();
			FastCharge.ClearData();
			IC.Hours = InitialValues.COO.ICHours;
			FastCharge.Hours = InitialValues.COO.FCHours; ;
			IC.Parts = InitialValues.COO.ICParts;
			FastCharge.Parts = InitialValues.COO.FCParts;
			IC.Rate = InitialValues.COO.HourlyRate;
			FastCharge.Rate = InitialValues.COO.HourlyRate;
		}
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
						case "TotalSavings":
							TotalSavings = decimal.Parse(node.InnerText);
							break;
						case "IC":
							IC.LoadData(node);
							break;
						case "FastCharge":
							FastCharge.LoadData(node);
							break;
					}
				}
			}
			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Maintenance");
			WriteElem(tw, "TotalSavings", TotalSavings);
			WriteElem(tw, "Touched", Touched);
			WriteElem(tw, "Active", Active);
			Detail.SaveData(tw);

			// The two lines are written with the names "IC" and "FastCharge", the same names
			// LoadData switches on.
			IC.SaveData(tw, "IC");
			FastCharge.SaveData(tw, "FastCharge");

			tw.WriteFullEndElement();
			return false;
		}
	}
}
