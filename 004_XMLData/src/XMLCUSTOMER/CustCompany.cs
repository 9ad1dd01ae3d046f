/*
 * Holds a customer's company name, location, address and contact detail, and reads and writes them
 * as one XML element. The address and the detail are handled by their own LoadData and SaveData.
 */
using System.Xml;

namespace XMLData.XMLCUSTOMER
{
	/// <summary>
	/// Summary description for CustCompany.
	/// </summary>
	public class CustCompany : BaseXMLData
	{
		public  string  Name     = "";
		public  BaseAddress Address;
		/// <summary>
		/// Starts as null on a new object; only ClearData or a "Location" element gives it a value.
		/// </summary>
		public  string  Location;
		public  ContactDetail Detail;

		public CustCompany()
		{
			Address = new BaseAddress();
			Detail  = new ContactDetail();
		}
		public override void ClearData()
		{
			Name		= "";
			Location	= "";
			Detail.ClearData();
			Address.ClearData();
		}
		/// <summary>
		/// Only element children are read, and a missing element leaves its field as it was.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes)
			{
				if ( node.NodeType == XmlNodeType.Element )
				{
					switch (node.Name)
					{
						case "Name":
							Name = node.InnerText;
							break;
						case "Address":
							Address.LoadData(node);
							break;
						case "Location":
							Location = node.InnerText;
							break;
						case "Detail":
							Detail.LoadData(node);
							break;
					}
				}
			}
			return true;
		}
		public override bool SaveData(XmlTextWriter tw)
		{
			// The element name "Company" is the one RentaLiaCustomer.LoadData matches.
			tw.WriteStartElement("Company");
			WriteElem(tw, "Name", Name);
			Address.SaveData(tw);
			WriteElem(tw, "Location", Location);
			Detail.SaveData(tw);
			tw.WriteFullEndElement();
			return false;
		}
	}
}
