/*
 * Stores charger and infrastructure investment values for a fast case and a standard case, unit
 * counts with an override flag, a total investment with its own override flag, Active and Touched
 * flags and a nested ContactDetail. Every amount is an int. The constructor applies the ClearData
 * defaults. SaveData writes an Investment element, and LoadData reads its children back by name.
 */
using System;
using System.Xml;

namespace XMLData.XMLROI
{
	/// <summary>
	/// Contains the ROI investment data XMLData class
	/// </summary>
	public class roiInvestmentData : BaseXMLData
	{
		public int FastChargerCost = 0; 
		public int StandardChargerCost = 0;
		public int ChargerUnits = 0;
		public int StandardChargerUnits = 0;
		public bool ChargerUnitsOverride = false;
		public int FastEquipmentChangeCost = 0; 
		/// <summary>
		/// This field has no initializer, so it is 0 until ClearData runs; the constructor's
		/// ClearData call sets it to 45000.
		/// </summary>
		public int StandardEquipmentChangeCost; 
		public int FastChargeInfrastructureCost = 0; 
		public int StandardChargeInfrastructureCost = 0;
		/// <summary>
		/// The total is stored as given and round-tripped; nothing in this class sums the costs
		/// into it, so it stays 0 after ClearData until it is assigned or loaded.
		/// </summary>
		public int TotalInvestment;
		public bool TotalOverride = false;

		// base
		public bool Active = true;
		public bool Touched = false;
    
		// Details
		public ContactDetail Detail = new ContactDetail();

		public roiInvestmentData()
		{
			// This replaces the Detail made by the field initializer, and it must come before
			// ClearData, because ClearData clears Detail.
			Detail = new ContactDetail();
			ClearData();
		}

		public override void ClearData()
		{
			
			// A fresh or reset object gets a fast charger cost of 18500, a standard charger cost
			// of 3000 and a standard equipment change cost of 45000. Every other amount and count
			// is 0, and both overrides are off.
			FastChargerCost = 18500;
			StandardChargerCost = 3000;
			ChargerUnitsOverride = false;
			ChargerUnits = 0;
			StandardChargerUnits = 0;
			FastEquipmentChangeCost = 0;
			StandardEquipmentChangeCost = 45000; 
			FastChargeInfrastructureCost = 0; 
			StandardChargeInfrastructureCost = 0;
			TotalInvestment = 0;
			TotalOverride = false;
			Active = true;
			Touched = false;

			Detail.ClearData();

		}

		override public bool LoadData( System.Xml.XmlNode docNode)
		{
			// Every amount is parsed with Int32.Parse, so text such as 18500.00, or a value above
			// 2147483647, throws, and fields read before it have already changed. Unknown and
			// missing children are ignored.
			foreach (XmlNode node in docNode.ChildNodes) 
			{
				if (node.NodeType == XmlNodeType.Element) 
				{
					switch( node.Name ) 
					{
						case "FastChargerCost" :
							FastChargerCost = System.Int32.Parse( node.InnerText );
							break;
						case "StandardChargerCost" :
							StandardChargerCost = System.Int32.Parse( node.InnerText );
							break;
						case "ChargerUnits" :
							ChargerUnits = System.Int32.Parse( node.InnerText );
							break;
						case "StandardChargerUnits" :
							StandardChargerUnits = System.Int32.Parse( node.InnerText );
							break;
						case "ChargerUnitsOverride" :
							ChargerUnitsOverride = System.Boolean.Parse( node.InnerText );
							break;
						case "FastEquipmentChangeCost" :
							FastEquipmentChangeCost = System.Int32.Parse( node.InnerText );
							break;
						case "StandardEquipmentChangeCost" :
							StandardEquipmentChangeCost = System.Int32.Parse( node.InnerText );
							break;
						case "FastChargeInfrastructureCost" :
							FastChargeInfrastructureCost = System.Int32.Parse( node.InnerText );
							break;
						case "StandardChargeInfrastructureCost" :
							StandardChargeInfrastructureCost = System.Int32.Parse( node.InnerText );
							break;
						case "TotalInvestment" :
							TotalInvestment = System.Int32.Parse( node.InnerText );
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
			tw.WriteStartElement("Investment");
			
			WriteElem( tw, "FastChargerCost", FastChargerCost );
			WriteElem( tw, "StandardChargerCost", StandardChargerCost );
			WriteElem( tw, "ChargerUnits", ChargerUnits );
			WriteElem( tw, "StandardChargerUnits", StandardChargerUnits );
			WriteElem( tw, "ChargerUnitsOverride", ChargerUnitsOverride );
			WriteElem( tw, "FastEquipmentChangeCost", FastEquipmentChangeCost );
			WriteElem( tw, "StandardEquipmentChangeCost", StandardEquipmentChangeCost );
			WriteElem( tw, "FastChargeInfrastructureCost", FastChargeInfrastructureCost );
			WriteElem( tw, "StandardChargeInfrastructureCost", StandardChargeInfrastructureCost );
			WriteElem( tw, "TotalInvestment", TotalInvestment );
			WriteElem( tw, "Touched", Touched );
			WriteElem( tw, "Active", Active );
			WriteElem( tw, "TotalOverride", TotalOverride );

			// Detail is written last inside Investment and comes back through the Detail case of
			// LoadData.
			Detail.SaveData( tw );
			tw.WriteFullEndElement();
			return false;
		}

	}
}
