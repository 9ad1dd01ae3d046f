/*
 * Stores battery inventory values for a standard case and a max case: batteries per vehicle,
 * battery life and battery cost, plus annualized costs, a total with an override flag, Active and
 * Touched flags and a nested ContactDetail. The constructor sets the defaults through ClearData.
 * SaveData writes the values under an Inventory element in a fixed order, and LoadData reads that
 * element's children by name in any order.
 */
using System;
using System.Xml;



namespace XMLData.XMLROI
{
	/// <summary>
	/// Contains the ROI Inventory XMLData class
	/// </summary>
	public class roiInventoryData : BaseXMLData
	{
		/// <summary>
		/// Batteries per vehicle, the annualized costs and the total are decimal, while battery
		/// lives and battery costs are int, so only the decimal fields load fractional text. For
		/// example, 1.5 loads into MaxBatteriesPerVehicle but makes Int32.Parse throw for
		/// MaxBatteryLife.
		/// </summary>
		public decimal StandardBatteriesPerVehicle;
		public int StandardBatteryLife;
		public decimal MaxBatteriesPerVehicle;
		public int MaxBatteryLife;
		public int StandardBatteryCost;
		public int MaxBatteryCost;
		public decimal StandardAnnualizedCost;
		public decimal MaxAnnualizedCost;
		public decimal TotalSavings;
		public bool TotalOverride = false;

		// base
		public bool Active = true;
		public bool Touched = false;

		public ContactDetail Detail = new ContactDetail();

		public roiInventoryData()
		{
			Detail = new ContactDetail();
			ClearData();
		}

		#region data I/O

		public override void ClearData()
		{
			StandardBatteriesPerVehicle = 2;
			StandardBatteryLife = 5;
			MaxBatteriesPerVehicle = 1;
			MaxBatteryLife = 3;
			StandardBatteryCost = 2500;
			MaxBatteryCost = 3000;
			// The annualized costs and the total start at 0 and are only stored and reloaded here;
			// no code in this class derives them from the per-battery values.
			StandardAnnualizedCost = 0;
			MaxAnnualizedCost = 0;
            TotalSavings = 0;
			TotalOverride = false;
            Active = true;
			Touched = false;

			Detail.ClearData();
		}

		override public bool LoadData(System.Xml.XmlNode docNode)
		{
			// Missing children keep their current values, and unknown ones are skipped. Numbers
			// are parsed with the current culture, which matches the current-culture ToString in
			// WriteElem only when saving and loading run under the same settings.
			foreach( XmlNode node in docNode.ChildNodes ){
				if (node.NodeType == XmlNodeType.Element) {
					switch( node.Name ) {
						case "StandardBatteriesPerVehicle" :
							StandardBatteriesPerVehicle = decimal.Parse( node.InnerText );
							break;

						case "StandardBatteryLife" :
							StandardBatteryLife = System.Int32.Parse( node.InnerText );
							break;

						case "MaxBatteriesPerVehicle" :
							MaxBatteriesPerVehicle = decimal.Parse( node.InnerText );
							break;

						case "MaxBatteryLife" :
							MaxBatteryLife = System.Int32.Parse( node.InnerText );
							break;

						case "StandardBatteryCost" :
							StandardBatteryCost = System.Int32.Parse( node.InnerText );
							break;

						case "MaxBatteryCost" :
							MaxBatteryCost = System.Int32.Parse( node.InnerText );
							break;

						case "StandardAnnualizedCost" :
							StandardAnnualizedCost = decimal.Parse( node.InnerText );
							break;

						case "MaxAnnualizedCost" :
							MaxAnnualizedCost = decimal.Parse( node.InnerText );
							break;

						case "TotalSavings" :
							TotalSavings = decimal.Parse( node.InnerText );
							break;

						case "TotalOverride" :
							TotalOverride = System.Boolean.Parse( node.InnerText );
							break;

						// base
						case "Active" :
							Active = System.Boolean.Parse( node.InnerText );
							break;

						case "Touched" :
							Touched = System.Boolean.Parse( node.InnerText );
							break;

						// Details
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
			tw.WriteStartElement("Inventory");
			WriteElem( tw, "StandardBatteriesPerVehicle", StandardBatteriesPerVehicle );
			WriteElem( tw, "StandardBatteryLife", StandardBatteryLife );
			WriteElem( tw, "MaxBatteriesPerVehicle", MaxBatteriesPerVehicle );
			WriteElem( tw, "MaxBatteryLife", MaxBatteryLife );
			WriteElem( tw, "StandardBatteryCost", StandardBatteryCost );
			WriteElem( tw, "MaxBatteryCost", MaxBatteryCost );
			WriteElem( tw, "StandardAnnualizedCost", StandardAnnualizedCost );
			WriteElem( tw, "MaxAnnualizedCost", MaxAnnualizedCost );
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
