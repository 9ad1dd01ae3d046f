/*
 * Gathers the eight sections of the ROI calculator and serialises them under a "roi" element. The
 * constructor creates every section, and ClearData resets each one. LoadData sends each known
 * child element to its section, and SaveData has each section write itself in turn. ClearData does
 * not touch InUse.
 */
using System.Xml;

using XMLData.XMLROI;

namespace XMLData
{
	/// <summary>
	/// in here is all data for ROI calculator
	/// </summary>
	public class RentaLiaROI : BaseXMLData
	{
		public	roiLaborData		Labor;
		public	roiProductivityData	Productivity;
		public	roiFacilityData		Facility;
		public	roiMaintenanceData	Maintenance;
		public	roiSafetyData		Safety;
		public roiInventoryData		Inventory;
		public roiInvestmentData	Investment;
		public roiLeaseData			Lease;
		public bool     InUse      = false;
		
		public RentaLiaROI()
		{
			Labor				= new roiLaborData();
			Productivity		= new roiProductivityData();
			Facility			= new roiFacilityData();
			Maintenance			= new roiMaintenanceData();
			Safety				= new roiSafetyData();
			Inventory			= new roiInventoryData();
			Investment			= new roiInvestmentData();
			Lease				= new roiLeaseData();
		}
		/// <summary>
		/// All sections are reset here.
		/// </summary>
		public override void ClearData()
		{
			Labor.ClearData();
			Productivity.ClearData();
			Facility.ClearData();
			Maintenance.ClearData();
			Safety.ClearData();
			Inventory.ClearData();
			Investment.ClearData();
			Lease.ClearData();
		}

		/// <summary>
		/// The docNode passed in is the element whose children are the sections. Section elements
		/// may come in any order, unknown ones are skipped, and a missing section keeps its current
		/// data.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes)
			{
				if ( node.NodeType == XmlNodeType.Element )
				{
					switch (node.Name)
					{
						case "Labor":
							bool flag = Labor.LoadData(node);
							break;
						case "Productivity":
							flag      = Productivity.LoadData(node);
							break;
						// The "BatteryRoom" element, not one named "Facility", feeds the Facility
						// section.
						case "BatteryRoom":
							flag      = Facility.LoadData(node);
							break;
						case "Maintenance":
							flag      = Maintenance.LoadData(node);
							break;
						case "Safety":
							flag      = Safety.LoadData(node);
							break;
						case "Inventory":
							flag      = Inventory.LoadData(node);
							break;
						case "Investment":
							flag      = Investment.LoadData(node);
							break;
						case "Lease":
							flag      = Lease.LoadData(node);
							break;
					}
				}
			}
			return true;
		}
		public override bool SaveData(XmlTextWriter tw)
		{
			// Sections are written from Labor to Lease; LoadData matches by name, so this order is
			// not needed to read the file back.
			tw.WriteStartElement("roi");
			Labor.SaveData(tw);
			Productivity.SaveData(tw);
			Facility.SaveData(tw);
			Maintenance.SaveData(tw);
			Safety.SaveData(tw);
			Inventory.SaveData(tw);
			Investment.SaveData(tw);
			Lease.SaveData(tw);
			tw.WriteFullEndElement();
			return true;
		}
	}
}
