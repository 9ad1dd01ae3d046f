/*
 * Stores one maintenance amount, a total with an override flag, Active and Touched flags and a
 * nested ContactDetail, all saved under a Maintenance element. The constructor applies the
 * ClearData defaults, which set the amount to 500 and the total to 0.
 */
using System;
using System.Xml;

namespace XMLData.XMLROI
{
	/// <summary>
	/// Contains the ROI Maintenance XMLData class
	/// </summary>
	public class roiMaintenanceData : BaseXMLData
	{
		public int Maintenance;
		/// <summary>
		/// This total is an int, unlike the decimal totals of the facility and inventory classes,
		/// so LoadData throws on fractional text such as 250.5.
		/// </summary>
		public int TotalSavings;
		public bool TotalOverride = false;

		// base
		public bool Active = true;
		public bool Touched = false;
		public ContactDetail Detail;

		public roiMaintenanceData()
		{
			Detail = new ContactDetail();
			ClearData();
		}

		#region data I/O

		public override void ClearData()
		{
            Maintenance = 500;
            TotalSavings = 0;
			TotalOverride = false;
			Active = true;
			Touched = false;

			Detail.ClearData();
		}

		override public bool LoadData(System.Xml.XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes) 
			{
				if (node.NodeType == XmlNodeType.Element) 
				{
					switch( node.Name ) 
					{
						// The outer element and the value share the name Maintenance. The parent
						// passes the outer node, and this case matches the child of the same name
						// inside it.
						case "Maintenance" :
							Maintenance = System.Int32.Parse( node.InnerText );
							break;

						case "TotalSavings" :
							TotalSavings = System.Int32.Parse( node.InnerText );
							break;

						case "TotalOverride" :
							TotalOverride = System.Boolean.Parse( node.InnerText );
							break;
                        
						case "Active" :
							Active = System.Boolean.Parse( node.InnerText );
							break;

						case "Touched" :
							Touched = System.Boolean.Parse( node.InnerText );
							break;

						case "Detail" :
							Detail.LoadData( node );
							break;
					}
				}
			}

			return true;
		}

		override public bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Maintenance");
            WriteElem( tw, "Maintenance", Maintenance );
			WriteElem( tw, "TotalSavings", TotalSavings );
			WriteElem( tw, "Touched", Touched );
			WriteElem( tw, "Active", Active );
			WriteElem( tw, "TotalOverride", TotalOverride );
			Detail.SaveData( tw );
			tw.WriteFullEndElement();
			return false;
		}
		#endregion
    
	}
}
