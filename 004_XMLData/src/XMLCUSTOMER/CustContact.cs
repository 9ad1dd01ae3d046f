/*
 * Holds one customer contact's name and communication fields plus a nested ContactDetail, and
 * moves them to and from XML. LoadData reads the child elements of a node, and SaveData writes the
 * same element names under a caller-chosen element name, so a saved contact can be loaded again.
 */
using XMLData.COMMON;
using System.Xml;
using XMLData.InitialValues;

namespace XMLData.XMLCUSTOMER
{
	/// <summary>
	/// Summary description for CustContact.
	/// </summary>
	public class CustContact : BaseXMLData
	{
		/// <summary>
		/// Created in the constructor and never replaced, so ClearData, LoadData and SaveData can
		/// call into it without a null check.
		/// </summary>
		public ContactDetail	Detail;

		public string Salutation = "";

		public string FirstName = "";

		public string LastName = "";

		public string Title = "";

		public string Phone = "";

		public string Fax = "";

		public string Email = "";

		public string Pager = "";

		public string Cell = "";

		public CustContact()
		{
			Detail = new ContactDetail();

		}

		/// <summary>
		/// Resets every string to empty and clears the nested detail, matching the state of a new
		/// instance.
		/// </summary>
		public override void ClearData()
		{
			Detail.ClearData();

			Salutation = "";

			FirstName = "";

			LastName = "";

			Title = "";

			Phone = "";

			Fax = "";

			Email = "";

			Pager = "";

			Cell = "";
		}

		/// <summary>
		/// Only element children with a known name are read, and each one overwrites its field.
		/// Text, comments and unknown elements are skipped, and fields with no matching element
		/// keep their current values, so call ClearData first for a clean load.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode child in docNode.ChildNodes) 
			{
				if (child.NodeType == XmlNodeType.Element) 
				{
					switch (child.Name)
					{
						case "Salutation":
							Salutation = child.InnerText;
							break;
						case "FirstName":
							FirstName = child.InnerText;
							break;
						case "LastName":
							LastName = child.InnerText;
							break;
						case "Title":
							Title = child.InnerText;
							break;
						case "Phone":
							Phone = child.InnerText;
							break;
						case "Fax":
							Fax = child.InnerText;
							break;
						case "Email":
							Email = child.InnerText;
							break;
						case "Pager":
							Pager = child.InnerText;
							break;
						case "Cell":
							Cell = child.InnerText;
							break;
						case "Detail":
							// Hands the whole Detail element to the nested object, which reads its
							// own children.
							Detail.LoadData(child);
							break;
					}
				}
			}

			return true;
		}

		/// <summary>
		/// The caller supplies the wrapping element's name. The nested detail is written last,
		/// inside that element.
		/// </summary>
		public override bool SaveData(XmlTextWriter tw, string nodename)
		{

			tw.WriteStartElement(nodename);

			
			WriteElem(tw, "Salutation", Salutation);
			WriteElem(tw, "FirstName", FirstName);
			WriteElem(tw, "LastName", LastName);
			WriteElem(tw, "Title", Title);
			WriteElem(tw, "Phone", Phone);
			WriteElem(tw, "Fax", Fax);
			WriteElem(tw, "Email", Email);
			WriteElem(tw, "Pager", Pager);
			WriteElem(tw, "Cell", Cell);
			Detail.SaveData(tw);
			tw.WriteFullEndElement();

			// Returns false on this path, while LoadData returns true.
			return false;
		}


	}
}
