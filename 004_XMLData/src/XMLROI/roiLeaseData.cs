/*
 * Holds lease figures in FC and SC pairs (cost per vehicle, annual cost, override flag), plus a
 * lease period, Active and Touched flags and a nested ContactDetail, all saved as a "Lease"
 * element. ClearData restores a five-period lease with all costs at zero. LoadData and SaveData
 * use the same element names, so a saved lease reloads field for field.
 */
using System;
using XMLData.COMMON;
using System.Xml;
using XMLData.InitialValues;

namespace XMLData.XMLROI
{
	/// <summary>
	/// Summary description for roiLeaseData.
	/// </summary>
	public class roiLeaseData : BaseXMLData
	{
		/// <summary>
		/// A whole number that defaults to 5; a fractional value in the XML makes Int32.Parse
		/// throw.
		/// </summary>
		public int LeasePeriod = 5;
		public decimal FCcostPerVehicle = 0;
		public decimal SCcostPerVehicle = 0;
		/// <summary>
		/// The annual costs are stored as given; nothing in this class computes them from the
		/// per-vehicle costs or the lease period.
		/// </summary>
		public decimal FCannualCost;
		public decimal SCannualCost;
		/// <summary>
		/// Each override flag is kept separately for its FC or SC side and only round-tripped here.
		/// </summary>
		public bool FCtotalOverride = false;
		public bool SCtotalOverride = false;
		public bool Active = true;
		public bool Touched = false;
		/// <summary>
		/// The constructor assigns a new ContactDetail again, replacing the instance from this
		/// initializer before ClearData runs.
		/// </summary>
		public ContactDetail	Detail = new ContactDetail();
		public roiLeaseData()
		{
			Detail = new ContactDetail();
			ClearData();
		}

		/// <summary>
		/// Returns every field to its initializer value and clears the nested detail.
		/// </summary>
		public override void ClearData()
		{
			LeasePeriod = 5;
			FCcostPerVehicle = 0;
			SCcostPerVehicle = 0;
			FCannualCost = 0;
			SCannualCost = 0;
			FCtotalOverride = false;
			SCtotalOverride= false;
			Active = true;
			Touched = false;
			Detail.ClearData();
		}

		/// <summary>
		/// Fields are set only when a matching element appears. Loading into an object that was not
		/// cleared first keeps any values the XML does not mention.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode child in docNode.ChildNodes) 
			{
				if (child.NodeType == XmlNodeType.Element) 
				{
					switch (child.Name)
					{
						case "LeasePeriod":
							LeasePeriod = Int32.Parse(child.InnerText);
							break;
						case "FCcostPerVehicle":
							FCcostPerVehicle = Decimal.Parse(child.InnerText);
							break;
						case "SCcostPerVehicle":
							// Uses Decimal.Parse with the current culture, like the other cost
							// fields; a malformed value throws and leaves later elements unread.
							SCcostPerVehicle= Decimal.Parse(child.InnerText);
							break;
						case "FCannualCost":
							FCannualCost = Decimal.Parse(child.InnerText);
							break;
						case "SCannualCost":
							SCannualCost = Decimal.Parse(child.InnerText);
							break;
						case "FCtotalOverride":
							FCtotalOverride = Boolean.Parse(child.InnerText);
							break;
						case "SCtotalOverride":
							SCtotalOverride = Boolean.Parse(child.InnerText);
							break;
						case "Active":
							Active = Boolean.Parse(child.InnerText);
							break;
						case "Touched":
							Touched = Boolean.Parse(child.InnerText);
							break;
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

			// SaveData writes the flags in a different order from LoadData's cases, which is
			// harmless because loading matches elements by name.
			tw.WriteStartElement("Lease");

			WriteElem(tw, "LeasePeriod", LeasePeriod);
			WriteElem(tw, "FCcostPerVehicle", FCcostPerVehicle);
			WriteElem(tw, "SCcostPerVehicle", SCcostPerVehicle);
			WriteElem(tw, "FCannualCost", FCannualCost);
			WriteElem(tw, "SCannualCost", SCannualCost);
			WriteElem(tw, "FCtotalOverride", FCtotalOverride);
			WriteElem(tw, "SCtotalOverride", SCtotalOverride);
			WriteElem(tw, "Touched", Touched);
			WriteElem(tw, "Active", Active);
			// The nested detail is written as the final child of Lease.
			Detail.SaveData(tw);
			tw.WriteFullEndElement();

			return false;
		}
	}
}
