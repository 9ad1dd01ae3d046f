/*
 * Holds ownership price, life and count values prefixed IC and FC, two totals with override flags,
 * Active and Touched flags and a nested ContactDetail. ClearData copies the defaults from the
 * static fields of InitialValues.COO. The constructor creates Detail before calling ClearData,
 * because ClearData resets Detail too. SaveData writes the values as children of an Ownership
 * element, and LoadData reads those children back by name.
 */
using System.Xml;

namespace XMLData.XMLCostOfOwnership
{
	/// <summary>
	/// Contains the COO ownership XMLData class
	/// </summary>
	public class COOOwnershipData : BaseXMLData
	{
		public ContactDetail Detail;

		public decimal ICVPrice;
		public decimal ICVLife;
		public decimal FCVPrice;
		public decimal FCVLife;

		public decimal FCBLife;
		public decimal FCBPrice;

		public decimal FCChargers;
		public decimal FCCPrice;
		public decimal FCCLife;

		/// <summary>
		/// These totals are stored and round-tripped as given; no code here derives them from the
		/// prices above.
		/// </summary>
		public decimal ICTotal;
		public decimal FCTotal;
		public bool ICOverride;
		public bool FCOverride;

		// base
		public bool Active = true;
		public bool Touched = false;

		public COOOwnershipData()
		{
			Detail = new ContactDetail();
			ClearData();
		}

		#region data I/O

		public override void ClearData()
		{
			Active = true;
			Touched = false;
			Detail.ClearData();

			// The defaults are read from the static fields at the moment of the call. A change to
			// InitialValues.COO therefore affects later resets but not objects already cleared.
			// Under the shown values, ICVPrice becomes 20000 and ICVLife becomes 5.
			ICVPrice = InitialValues.COO.ICVPrice;
			ICVLife  = InitialValues.COO.ICVLife;
			FCVPrice = InitialValues.COO.FCVPrice;
			FCVLife  = InitialValues.COO.FCVLife;
			FCBPrice = InitialValues.COO.FCBPrice;
			FCChargers = InitialValues.COO.FCChargers;
			FCCPrice = InitialValues.COO.FCCPrice;
			FCCLife = InitialValues.COO.FCCLife;
			FCBLife  = InitialValues.COO.FCBLife;
			ICTotal = FCTotal = 0;
			ICOverride = FCOverride = false;
		}

		public override bool LoadData(XmlNode docNode)
		{
			// Elements are matched by name, so their order in the file does not matter. A missing
			// element leaves the current value, which is the constructor's default on a fresh
			// object. decimal.Parse uses the current culture and throws on malformed text.
			foreach( XmlNode node in docNode.ChildNodes ) {
				if( node.NodeType == XmlNodeType.Element ) {
					switch( node.Name ) {
						case "Detail" :
							Detail.LoadData( node );
							break;

						case "Active" :
							Active = bool.Parse( node.InnerText );
							break;

						case "Touched" :
							Touched = bool.Parse( node.InnerText );
							break;

						case "ICVPrice" :
							ICVPrice = decimal.Parse( node.InnerText );
							break;

						case "ICVLife" :
							ICVLife = decimal.Parse( node.InnerText );
							break;

						case "FCVPrice" :
							FCVPrice = decimal.Parse( node.InnerText );
							break;

						case "FCVLife" :
							FCVLife = decimal.Parse( node.InnerText );
							break;

						case "FCChargers" :
							FCChargers = decimal.Parse( node.InnerText );
							break;

						case "FCCPrice" :
							FCCPrice = decimal.Parse( node.InnerText );
							break;

						case "FCCLife" :
							FCCLife = decimal.Parse( node.InnerText );
							break;

						case "FCBPrice" :
							FCBPrice = decimal.Parse( node.InnerText );
							break;

						case "FCBLife" :
							FCBLife = decimal.Parse( node.InnerText );
							break;

						case "ICTotal" :
							ICTotal = decimal.Parse( node.InnerText );
							break;

						case "ICOverride" :
							ICOverride = bool.Parse( node.InnerText );
							break;

						case "FCTotal" :
							FCTotal = decimal.Parse( node.InnerText );
							break;

						case "FCOverride" :
							FCOverride = bool.Parse( node.InnerText );
							break;

					}
				}
			}

			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Ownership");
			WriteElem( tw, "Touched", Touched );
			WriteElem( tw, "Active", Active );
			WriteElem( tw, "ICVPrice", ICVPrice );
			WriteElem( tw, "ICVLife", ICVLife );
			WriteElem( tw, "FCVPrice", FCVPrice );
			WriteElem( tw, "FCVLife", FCVLife );
			WriteElem( tw, "FCBPrice", FCBPrice );
			WriteElem( tw, "FCBLife", FCBLife );
			WriteElem( tw, "FCChargers", FCChargers );
			WriteElem( tw, "FCCPrice", FCCPrice );
			WriteElem( tw, "FCCLife", FCCLife );
			WriteElem( tw, "ICTotal", ICTotal );
			WriteElem( tw, "ICOverride", ICOverride );
			WriteElem( tw, "FCTotal", FCTotal );
			WriteElem( tw, "FCOverride", FCOverride );
			// Detail goes last and writes its own Detail element, which LoadData hands back to
			// ContactDetail.LoadData.
			Detail.SaveData( tw );
			tw.WriteFullEndElement();
			// Returns false even on success; RentaLiaCOO.SaveData ignores the result.
			return false;
		}
		#endregion

	}
}
