/*
 * Stores a customer project's name, vehicle count, scenario choice and nested ContactDetail, and
 * converts them to and from a "Project" XML element. The scenario is kept as an enum in memory but
 * written as a short code, and GetScenario and SaveScenario translate between the two.
 */
using System;
using XMLData.COMMON;
using System.Xml;
using XMLData.InitialValues;

namespace XMLData.XMLCUSTOMER
{
	/// <summary>
	/// Summary description for CustProject.
	/// </summary>
	public class CustProject : BaseXMLData
	{
		public ContactDetail	Detail;
		public string Name = "";
		private int numVehicles;
		/// <summary>
		/// The project's vehicle count, kept in the XML element "NumVehicles".
		/// </summary>
		public int NumVehicles
		{
			get
			{
				return numVehicles;
			}
			set
			{
				numVehicles = value;
			}
		}

		/// <summary>
		/// Serialized as "COO" or "ROI" through SaveScenario, never as the enum name.
		/// </summary>
		public XMLData.InitialValues.General.ScenarioType Scenario;

		public CustProject()
		{
			// Detail must exist before ClearData runs, because ClearData calls Detail.ClearData.
			Detail = new ContactDetail();
			ClearData();
		}

		public override void ClearData()
		{
			Name = "";
			// A new or cleared project counts one vehicle.
			numVehicles = 1;
			Scenario = General.ScenarioType.FastStandardROI;
			Detail.ClearData();
		}

		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode child in docNode.ChildNodes) 
			{
				if (child.NodeType == XmlNodeType.Element) 
				{
					switch (child.Name)
					{
						case "Name":
							Name = child.InnerText;
							break;
						case "NumVehicles":
							// Int32.Parse throws on empty, non-integer or out-of-range text, so a
							// malformed NumVehicles stops the load partway.
							numVehicles = Int32.Parse(child.InnerText);
							break;
						case "Detail":
							Detail.LoadData(child);
							break;
						case "Scenario":
							Scenario = GetScenario(child.InnerText);
							break;
					}
				}
			}

			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{

			tw.WriteStartElement("Project");

				WriteElem(tw, "Name", Name);
			WriteElem(tw, "NumVehicles", numVehicles);
			WriteElem(tw, "Scenario", SaveScenario(Scenario));
			Detail.SaveData(tw);
			
			tw.WriteFullEndElement();

			return false;
		}

		/// <summary>
		/// Only the exact, case-sensitive code "COO" selects CostOfOwnership. Any other text,
		/// including "ROI", "coo" or an empty string, yields FastStandardROI.
		/// </summary>
		private General.ScenarioType GetScenario(string src)
		{
			switch(src)
			{
				case "COO":
					return General.ScenarioType.CostOfOwnership;
				default:
					return General.ScenarioType.FastStandardROI;
			}
		}

		/// <summary>
		/// Inverse of GetScenario: CostOfOwnership becomes "COO" and every other value becomes
		/// "ROI", which GetScenario reads back as FastStandardROI.
		/// </summary>
		private string SaveScenario(General.ScenarioType src)
		{
			switch(src)
			{
				case General.ScenarioType.CostOfOwnership:
					return "COO";
				default:
					return "ROI";
			}
		}


	}
}
