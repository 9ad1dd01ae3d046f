/*
 * Groups five cost-of-ownership sections under one coo element. The constructor creates each
 * section and ClearData resets them all. LoadData hands each named child of the given node to the
 * matching section, and SaveData wraps each section's own output in the coo element. The section
 * objects are created once and reused, so loading and clearing change them in place.
 */
using System.Xml;
using XMLData.XMLCostOfOwnership;


namespace XMLData
{
	/// <summary>
	/// Contains the CostOfOwnership XMLData class
	/// </summary>
	public class RentaLiaCOO : BaseXMLData
	{
		public COOEnergyData		Energy;
		public COOMaintenanceData	Maintenance;
		public COOOwnershipData		Ownership;
		public COOProductivityData	Productivity;
		public COOSafetyData		Safety;

		public bool InUse = false;

		public RentaLiaCOO()
		{
			Energy = new COOEnergyData();
			Maintenance = new COOMaintenanceData();
			Ownership = new COOOwnershipData();
			Productivity = new COOProductivityData();
			Safety = new COOSafetyData();
		}

		#region data I/O
		
		public override void ClearData()
		{
			Energy.ClearData();        // default values
			Maintenance.ClearData();
			Ownership.ClearData();
			Productivity.ClearData();
			Safety.ClearData();
		}

		public override bool LoadData( XmlNode docNode )
		{
			// Children with other names and non-element nodes are skipped. A section with no
			// matching child keeps its current values, and a repeated name is loaded twice, with
			// the later values overwriting the earlier ones.
			foreach( XmlNode node in docNode.ChildNodes ){
				if (node.NodeType == XmlNodeType.Element) {
					switch( node.Name ) {
						case "Energy" :
							Energy.LoadData( node );
							break;
                        
						case "Maintenance" :
							Maintenance.LoadData(node );
							break;

						case "Ownership" :
							Ownership.LoadData( node );
							break;
                        
						case "Productivity" :
							Productivity.LoadData( node );
							break;
                        
						case "Safety" :
							Safety.LoadData( node );
							break;
					}
				}
			}

			return true;
		}
        
		public override bool SaveData( XmlTextWriter tw )
		{
			tw.WriteStartElement("coo");
			
			Energy.SaveData( tw );
			Maintenance.SaveData( tw ); 
			Ownership.SaveData( tw );
			Productivity.SaveData( tw );
			Safety.SaveData( tw );

			tw.WriteFullEndElement();
			
			return true;
			
		}
		#endregion
		
	}
	
}
