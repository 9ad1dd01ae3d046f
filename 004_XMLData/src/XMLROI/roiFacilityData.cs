/*
 * Stores battery room values under a BatteryRoom element: a room count, a floor area and its
 * value, a total with an override flag, Active and Touched flags and a nested ContactDetail. The
 * constructor applies the ClearData defaults. SaveData writes the element, and LoadData reads its
 * children by name in any order.
 */
using System;
using System.Xml;


namespace XMLData.XMLROI
{
	/// <summary>
	/// Contains the ROI facility XMLData class
	/// </summary>
	public class roiFacilityData : BaseXMLData
	{
		public int BatteryRooms = 0;
		public int SquareFeet = 0;
		public decimal SquareFeetValue = 0;
		public decimal TotalSavings;
		public bool TotalOverride = false;

		// base
		public bool Active = true;
		public bool Touched = false;

		public ContactDetail	Detail = new ContactDetail();

		public roiFacilityData()
		{
			Detail = new ContactDetail();
			ClearData();
		}

		#region data I/O

		/// <summary>
		/// ClearData, not the field initializers, sets the starting values. A new object has
		/// SquareFeet 2500 and SquareFeetValue 50, even though the initializers give 0.
		/// </summary>
		public override void ClearData()
		{
			BatteryRooms = 0;
			SquareFeet = 2500;
			SquareFeetValue = 50;
			TotalSavings = 0;
			TotalOverride = false;
			Active = true;
			Touched = false;

			Detail.ClearData();
		}

		override public bool LoadData(System.Xml.XmlNode docNode)
		{
			foreach( XmlNode node in docNode.ChildNodes ) {
				if (node.NodeType == XmlNodeType.Element) {
					switch( node.Name ) {
						case "BatteryRooms" :
							// Int32.Parse rejects fractional text such as 2.5 and values beyond
							// the int range. It throws before the later children are read.
							BatteryRooms = System.Int32.Parse( node.InnerText );
							break;

						case "SquareFeet" :
							SquareFeet = System.Int32.Parse( node.InnerText );
							break;
                        
						case "SquareFeetValue" :
							SquareFeetValue = decimal.Parse( node.InnerText );
							break;
                        
						case "TotalSavings" :
							TotalSavings = decimal.Parse( node.InnerText );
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
			// The element is named BatteryRoom, so a parent must look for that name, not this
			// class's name, when it hands a node to LoadData.
			tw.WriteStartElement("BatteryRoom");
			WriteElem( tw, "BatteryRooms", BatteryRooms );
			WriteElem( tw, "SquareFeet", SquareFeet );
			WriteElem( tw, "SquareFeetValue", SquareFeetValue );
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
