/*
 * Keeps a five-part postal address as strings and moves it to and from XML. SaveData wraps the
 * parts in an "Address" element, which is the name CustCompany.LoadData matches before it hands
 * that node to LoadData here.
 */
using System.Xml;

namespace XMLData
{
	/// <summary>
	/// Summary description for BaseAddress.
	/// </summary>
	public class BaseAddress : BaseXMLData
	{
		public string Address1 = "";
		public string Address2 = "";
		public string City = "";
		public string State = "";
		public string Zip = "";

		public BaseAddress()
		{
		}
		public override void ClearData()
		{
			Address1	= "";
			Address2	= "";
			City		= "";
			State		= "";
			Zip			= "";
		}

		/// <summary>
		/// Reads the children of the given node. Only element children count, unknown names are
		/// ignored, and a part with no element keeps its current value.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes)
			{
				if ( node.NodeType == XmlNodeType.Element )
				{
					switch (node.Name)
					{
						case "Address1":
							Address1 = node.InnerText;
							break;
						case "Address2":
							Address2 = node.InnerText;
							break;
						case "City":
							City = node.InnerText;
							break;
						case "State":
							State = node.InnerText;
							break;
						case "Zip":
							Zip = node.InnerText;
							break;
					}
				}
			}
			return true;
		}
		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Address");
			WriteElem(tw, "Address1", Address1);
			WriteElem(tw, "Address2", Address2);
			WriteElem(tw, "City", City);
			WriteElem(tw, "State", State);
			WriteElem(tw, "Zip", Zip);
			tw.WriteFullEndElement();
			return false;
		}
	}
}
