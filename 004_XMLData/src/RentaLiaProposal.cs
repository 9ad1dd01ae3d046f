/*
 * Holds only an InUse flag; ClearData does nothing, and LoadData and SaveData read and write no
 * XML and return false.
 */
using System.Xml;

namespace XMLData
{
	/// <summary>
	/// Summary description for RentaLiaProposal.
	/// </summary>
	public class RentaLiaProposal : BaseXMLData
	{
		public	bool InUse = false;

		public RentaLiaProposal()
		{
		}
		public override void ClearData()
		{
		}

		public override bool LoadData(System.Xml.XmlNode docNode)
		{
			return false;
		}

		public override bool SaveData(System.Xml.XmlTextWriter tw)
		{
			return false;
		}
	}
}
