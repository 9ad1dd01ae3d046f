/*
 * Holds labor savings inputs (employee count, a per-employee figure and a total), with override,
 * Active and Touched flags and a nested ContactDetail, saved as a "Labor" element. All numbers are
 * whole integers, and ClearData seeds the per-employee figure with a nonzero default.
 */
using System;
using XMLData.COMMON;
using System.Xml;
using XMLData.InitialValues;

namespace XMLData.XMLROI
{
	/// <summary>
	/// Summary description for roiLaborData.
	/// </summary>
	public class roiLaborData : BaseXMLData
	{
		public int NumEmployee;
		public int SaveEmployee;
		/// <summary>
		/// Stored as given; this class does not compute it from NumEmployee and SaveEmployee.
		/// </summary>
		public int TotalSavings;
		public bool TotalOverride = false;
		public bool Active = true;
		public bool Touched = false;
		public ContactDetail	Detail;

		public roiLaborData()
		{
			// Detail is created before ClearData, which clears it.
			Detail = new ContactDetail();
			ClearData();
		}


		public override void ClearData()
		{
			NumEmployee = 0;
			// The only nonzero default, so a fresh or cleared object starts at 50000 here and zero
			// in the other counters.
			SaveEmployee = 50000;
			TotalSavings = 0;
			TotalOverride = false;
			Active = true;
			Touched = false;
			Detail.ClearData();
		}

		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode child in docNode.ChildNodes) 
			{
				if (child.NodeType == XmlNodeType.Element) 
				{
					switch (child.Name)
					{
						case "NumEmployee":
							// Int32.Parse rejects decimal text, so a value such as "2.5" throws a
							// FormatException and aborts the load.
							NumEmployee = Int32.Parse(child.InnerText);
							break;
						case "SaveEmployee":
							SaveEmployee = Int32.Parse(child.InnerText);
							break;
						case "TotalSavings":
							TotalSavings = Int32.Parse(child.InnerText);
							break;
						case "TotalOverride":
							TotalOverride = Boolean.Parse(child.InnerText);
							break;
						case "Active":
							Active = Boolean.Parse(child.InnerText);
							break;
						case "Touched":
							Touched = Boolean.Parse(child.InnerText);
							break;
						// Elements not named here, such as older or misspelled ones, are ignored
						// without error.
						case "Detail":
							Detail.LoadData(child);
							break;
					}
				}
			}

			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Labor");

			// Every element is written on each save, even at default values, so a reload restores
			// the exact state.
			WriteElem(tw, "NumEmployee", NumEmployee);
			WriteElem(tw, "SaveEmployee", SaveEmployee);
			WriteElem(tw, "TotalSavings", TotalSavings);
			WriteElem(tw, "Touched", Touched);
			WriteElem(tw, "Active", Active);
			WriteElem(tw, "TotalOverride", TotalOverride);
			Detail.SaveData(tw);
			tw.WriteFullEndElement();

			return false;
		}
	}
}
