/*
 * Holds one maintenance cost line (hours, rate, parts, a total, a project total and an override
 * flag) and moves it to and from XML. The caller names the wrapping element, so the same class can
 * be saved under different names.
 */
using System;
using System.Xml;
using XMLData.COMMON;
using XMLData.InitialValues;

namespace XMLData.XMLCostOfOwnership
{
	/// <summary>
	/// Summary description for COOMaintenanceLine.
	/// </summary>
	public class COOMaintenanceLine : BaseXMLData
	{
		public decimal Hours;

		public decimal Rate;

		public decimal Parts;

		/// <summary>
		/// Total and ProjectTotal are stored exactly as given; nothing in this class derives them
		/// from Hours, Rate or Parts.
		/// </summary>
		public decimal Total;

		public decimal ProjectTotal;

		/// <summary>
		/// Stored and round-tripped alongside Total; this class never reads it.
		/// </summary>
		public bool TotalOverride;

		public COOMaintenanceLine()
		{
			ClearData();
		}

		public override void ClearData()
		{
			Hours = 0;

			Rate = 0;

			Parts = 0;

			Total = 0;

			TotalOverride = false;

			ProjectTotal = 0;
		}

		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode child in docNode.ChildNodes) 
			{
				if (child.NodeType == XmlNodeType.Element) 
				{
					switch (child.Name)
					{
						case "Hours":
							// Decimal.Parse uses the current culture and throws on malformed text,
							// so a file saved under one decimal separator may fail to load under
							// another.
							Hours = Decimal.Parse(child.InnerText);
							break;
						case "Rate":
							Rate = Decimal.Parse(child.InnerText);
							break;
						case "Parts":
							Parts = Decimal.Parse(child.InnerText);
							break;
						case "Total":
							Total = Decimal.Parse(child.InnerText);
							break;
						case "ProjectTotal":
							ProjectTotal = Decimal.Parse(child.InnerText);
							break;
						case "TotalOverride":
							// Boolean.Parse accepts only "True" or "False" in any letter case,
							// with surrounding whitespace, and throws on anything else.
							TotalOverride = Boolean.Parse(child.InnerText);
							break;
					}
				}
			}

			return true;
		}

		public override bool SaveData(XmlTextWriter tw, string name)
		{
			tw.WriteStartElement(name);

			WriteElem(tw, "Hours", Hours);
			WriteElem(tw, "Rate", Rate);
			WriteElem(tw, "Parts", Parts);
			WriteElem(tw, "Total", Total);
			WriteElem(tw, "ProjectTotal", ProjectTotal);
			WriteElem(tw, "TotalOverride", TotalOverride);
			tw.WriteFullEndElement();

			return false;
		}
	}
}
