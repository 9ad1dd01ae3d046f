/*
 * Holds a free-text note and two flags, which other data classes nest as their Detail element.
 * SaveData writes a Detail element holding the three values, and LoadData reads them back from
 * that element's children, so the parent must pass the Detail node itself.
 */
using System.Xml;

namespace XMLData
{
	/// <summary>
	/// This is a generic element class for containing optional descriptive information about contacts or items
	/// </summary>
	public class ContactDetail : BaseXMLData
	{
		public string Note = "";
		public bool UseNoteInSummary = false;
		public bool UseSpreadsheet = false;

		public ContactDetail()
		{
		}

		#region data I/O
		public override void ClearData()
		{
			Note = "";
			UseNoteInSummary = false;
			UseSpreadsheet = false;
		}
    
		public override bool LoadData(System.Xml.XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes) 
			{
				if (node.NodeType == XmlNodeType.Element) 
				{
                    switch( node.Name ) {
                        case "Note":
							Note = node.InnerText;
                            break;
                        case "UseNoteInSummary":
							// bool.Parse accepts the True/False text that WriteElem writes,
							// ignoring case. On any other text it throws a FormatException, and
							// fields read before that point have already changed.
							UseNoteInSummary = bool.Parse( node.InnerText );
							break;
                        case "UseSpreadsheet":
							UseSpreadsheet = bool.Parse( node.InnerText );
							break;
					}
				}
			}
			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Detail");
			WriteElem( tw, "Note", Note );
			WriteElem( tw, "UseNoteInSummary", UseNoteInSummary );
			WriteElem( tw, "UseSpreadsheet", UseSpreadsheet );
			tw.WriteFullEndElement();
			return false;
		}
		#endregion

	}
}
