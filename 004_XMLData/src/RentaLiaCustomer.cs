/*
 * Groups a customer record as a company, a project and three contacts, and serialises them under
 * one "customer" element. LoadData sends each child element, by name, to the matching part.
 * SaveData asks each part to write itself in a fixed order, passing each contact the same name
 * that LoadData switches on. ClearData resets every part and the InUse flag.
 */
using System.Xml;

using XMLData.XMLCUSTOMER;

namespace XMLData
{
	/// <summary>
	/// Summary description for RentaLiaCustomer.
	/// </summary>
	public class RentaLiaCustomer : BaseXMLData
	{
		public CustCompany Company;
		public CustProject Project;
		public CustContact PrimaryContact;
		public CustContact Contact2;
		public CustContact Contact3;
		public bool     InUse      = false;

		public RentaLiaCustomer()
		{
			Company			= new CustCompany();
			Project			= new CustProject();
			PrimaryContact	= new CustContact();
			Contact2		= new CustContact();
			Contact3		= new CustContact();
		}
		public override void ClearData()
		{
			Company.ClearData();
			Project.ClearData();
			PrimaryContact.ClearData();
			Contact2.ClearData();
			Contact3.ClearData();
			InUse = false;
		}
		/// <summary>
		/// Each matching element is passed whole to its part's LoadData, and a part whose element
		/// is absent keeps its data.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes)
			{
				if ( node.NodeType == XmlNodeType.Element )
				{
					switch (node.Name)
					{
						case "Company":
							bool flag = Company.LoadData(node);
							break;
						case "Project":
							flag      = Project.LoadData(node);
							break;
						case "PrimaryContact":
							flag = PrimaryContact.LoadData(node);
							break;
						case "Contact2":
							Contact2.LoadData(node);
							break;
						case "Contact3":
							Contact3.LoadData(node);
							break;
					}
				}
			}
			return true;
		}
		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("customer");
			Company.SaveData(tw);
			Project.SaveData(tw);
			PrimaryContact.SaveData(tw, "PrimaryContact");
			Contact2.SaveData(tw, "Contact2");
			Contact3.SaveData(tw, "Contact3");
			tw.WriteFullEndElement();
			return false;
		}
	}
}
