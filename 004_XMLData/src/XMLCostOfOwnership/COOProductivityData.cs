/*
 * Holds productivity inputs prefixed IC, a stored IC total, an override flag, Active and Touched
 * flags, and a nested ContactDetail, all saved as a "Productivity" element. The IC defaults are
 * not fixed in this class but copied from InitialValues.COO each time ClearData runs. Elements are
 * matched by name when loading, so the order of SaveData's writes does not matter when the file is
 * read back.
 */
using System;
using System.Xml;
using XMLData.COMMON;
using XMLData.InitialValues;

namespace XMLData.XMLCostOfOwnership
{
	/// <summary>
	/// Summary description for COOProductivity.
	/// </summary>
	public class COOProductivityData : BaseXMLData
	{

		public bool Active = true;
		public bool Touched = false;
		/// <summary>
		/// Assigned in the constructor before ClearData, which relies on it being non-null.
		/// </summary>
		public ContactDetail	Detail;

		public decimal ICChanges;

		public decimal ICShifts;

		public decimal ICChangeTime;

		public decimal ICRate;

		/// <summary>
		/// The only integer IC field; the others are decimals.
		/// </summary>
		public int ICDays;

		public decimal ICTotal;

		public bool ICOverride;

		public COOProductivityData()
		{
			Detail = new ContactDetail();
			// Applies the InitialValues.COO defaults so a new instance starts from them, not from
			// zero.
			ClearData();
		}

		public override void ClearData()
		{
			// Repeats the field initializers so a cleared object matches a new one.
			Active = true;
			Touched = false;
			Detail.ClearData();

			ICChanges = InitialValues.COO.ICChanges;
			ICShifts = InitialValues.COO.ICShifts;
			ICChangeTime = InitialValues.COO.ICChangeTime;
			ICRate = InitialValues.COO.ICRate;
			ICDays = InitialValues.COO.ICDays;
			// The total starts at zero rather than being computed from the IC inputs; LoadData or
			// a caller must set it.
			ICTotal = 0;

			ICOverride = false;
		}

		/// <summary>
		/// Matches elements by name in any order. Missing elements leave the current values, which
		/// after ClearData are the InitialValues.COO defaults.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode child in docNode.ChildNodes) 
			{
				if (child.NodeType == XmlNodeType.Element) 
				{
					switch (child.Name)
					{
						case "Detail":
							Detail.LoadData(child);
							break;
						case "Active":
							Active = Boolean.Parse(child.InnerText);
							break;
						case "Touched":
							Touched = Boolean.Parse(child.InnerText);
							break;
						case "ICChanges":
							ICChanges = decimal.Parse(child.InnerText);
							break;
						case "ICShifts":
							ICShifts = decimal.Parse(child.InnerText);
							break;
						case "ICChangeTime":
							ICChangeTime = decimal.Parse(child.InnerText);
							break;
						case "ICDays":
							// ICDays is parsed as Int32, so text such as "5.5" throws even though
							// the neighbouring IC fields accept decimals.
							ICDays = Int32.Parse(child.InnerText);
							break;
						case "ICRate":
							ICRate = decimal.Parse(child.InnerText);
							break;
						case "ICTotal":
							ICTotal = decimal.Parse(child.InnerText);
							break;
						case "ICOverride":
							ICOverride = Boolean.Parse(child.InnerText);
							break;
					}
				}
			}

			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Productivity");

			WriteElem(tw, "Touched", Touched);
			WriteElem(tw, "Active", Active);
			WriteElem(tw, "ICChanges", ICChanges);
			WriteElem(tw, "ICShifts", ICShifts);
			WriteElem(tw, "ICChangeTime", ICChangeTime);
			WriteElem(tw, "ICDays", ICDays);
			WriteElem(tw, "ICRate", ICRate);
			WriteElem(tw, "ICTotal", ICTotal);
			WriteElem(tw, "ICOverride", ICOverride);
			// The nested detail is written as the last child of Productivity.
			Detail.SaveData(tw);
			tw.WriteFullEndElement();

			return false;
		}
	}
}
