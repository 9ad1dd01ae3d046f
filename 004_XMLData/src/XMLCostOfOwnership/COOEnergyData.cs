/*
 * Holds the energy inputs for a cost-of-ownership comparison. One group of fields covers the IC
 * side, costed per tank, per pound, per year or by annual hours as chosen by ICCalc. The other
 * covers the FC side, built from hours, rate, amps and voltage. The constructor creates Detail and
 * then runs ClearData, which fills every value from InitialValues.COO or zero. LoadData and
 * SaveData map each field to a child of "Energy", and GetICCalc and SetICCalc turn ICCalc into the
 * stored text and back.
 */
using System.Xml;

namespace XMLData.XMLCostOfOwnership
{
	public class COOEnergyData : BaseXMLData
	{
		/// <summary>
		/// Selects which IC cost inputs apply. For the two annual members the stored names differ
		/// from the member names; see SetICCalc.
		/// </summary>
		public enum ICEnergyCalc
		{
			perTank,
			perPound,
			perAnnual,
			perAnnualHours
		};

		public bool			Active  = true;
		public bool			Touched = false;
		public ContactDetail		Detail;
		public decimal		ICTotalCost;
		public bool			ICOverride;
		public ICEnergyCalc ICCalc;
		public decimal		TanksUsed;
		public decimal		TankCost;
		public decimal		PoundsPerTank;
		public decimal		PoundCost;
		public decimal		AnnualCost;
		public int			AnnualHours;
		public decimal		PricePerHour;
		public decimal		FCHours;
		public decimal		FCRate;
		public decimal		FCTotalCost;
		public bool			FCOverride;
		public decimal		FCAmps;
		public int			FCVoltage;
		public int			Workdays;
		
		public COOEnergyData()
		{
			// Detail must exist before ClearData runs, because ClearData calls Detail.ClearData.
			Detail = new ContactDetail();

			ClearData();
		}

		/// <summary>
		/// ICCalc is reset to perTank here, its value on a new object.
		/// </summary>
		public override void ClearData()
		{
			Active			= true;
			Touched			= false;
			ICTotalCost		= 0;
			ICOverride		= false;
			ICCalc			= ICEnergyCalc.perTank;
			Detail.ClearData();
			// The defaults come from InitialValues.COO; the cast converts the int FCEnergyAmps to decimal.
			TanksUsed		= InitialValues.COO.TanksUsed;
			TankCost		= InitialValues.COO.TankCost;
			PoundsPerTank	= InitialValues.COO.PoundsPerTank;
			PoundCost		= InitialValues.COO.PoundCost;
			AnnualCost		= InitialValues.COO.AnnualCost;
			FCHours			= InitialValues.COO.FCEnergyHours;
			FCRate			= InitialValues.COO.FCEnergyRate;
			FCVoltage		= InitialValues.COO.Voltage;
			FCAmps			= (decimal)InitialValues.COO.FCEnergyAmps;
			FCTotalCost		= 0;
			FCOverride		= false;
			AnnualHours		= InitialValues.COO.AnnualHours;
			PricePerHour	= InitialValues.COO.PricePerHour;
			Workdays		= InitialValues.COO.Workdays;

		}

		/// <summary>
		/// Fields are matched by element name, so their order in the file does not matter and
		/// absent fields keep their values. bool.Parse accepts only "True" or "False" in any letter
		/// case, and decimal.Parse and int.Parse use the current culture. A malformed value throws
		/// and stops the load part way.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode node in docNode.ChildNodes)
			{
				if (node.NodeType == XmlNodeType.Element)
				{
					switch (node.Name)
					{
						case "Active":
							Active = bool.Parse(node.InnerText);
							break;
						case "Touched":
							Touched = bool.Parse(node.InnerText);
							break;
						case "Detail":
							Detail.LoadData(node);
							break;
						case "ICTotalCost":
							ICTotalCost = decimal.Parse(node.InnerText);
							break;
						case "ICOverride":
							ICOverride = bool.Parse(node.InnerText);
							break;
						case "ICCalc":
							ICCalc = GetICCalc(node.InnerText);
							break;
						case "TanksUsed":
							TanksUsed = decimal.Parse(node.InnerText);
							break;
						case "TankCost":
							TankCost = decimal.Parse(node.InnerText);
							break;
						case "PoundsPerTank":
							PoundsPerTank = decimal.Parse(node.InnerText);
							break;
						case "PoundCost":
							PoundCost = decimal.Parse(node.InnerText);
							break;
						case "AnnualCost":
							AnnualCost = decimal.Parse(node.InnerText);
							break;
						case "FCHours":
							FCHours = decimal.Parse(node.InnerText);
							break;
						case "FCRate":
							FCRate = decimal.Parse(node.InnerText);
							break;
						case "FCAmps":
							FCAmps = decimal.Parse(node.InnerText);
							break;
						case "FCVoltage":
							FCVoltage = int.Parse(node.InnerText);
							break;
						case "Workdays":
							Workdays = int.Parse(node.InnerText);
							break;
						case "FCTotalCost":
							FCTotalCost = decimal.Parse(node.InnerText);
							break;
						case "FCOverride":
							FCOverride = bool.Parse(node.InnerText);
							break;
						case "AnnualHours":
							AnnualHours = int.Parse(node.InnerText);
							break;
						case "PricePerHour":
							PricePerHour = decimal.Parse(node.InnerText);
							break;
					}
				}
			}
			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Energy");
			WriteElem(tw, "ICTotalCost", ICTotalCost);
			WriteElem(tw, "ICOverride", ICOverride);
			WriteElem(tw, "Touched", Touched);
			WriteElem(tw, "Active", Active);
			// ICCalc is stored as the text from SetICCalc rather than as the enum member's own
			// name.
			WriteElem(tw, "ICCalc", SetICCalc(ICCalc));
			WriteElem(tw, "TanksUsed", TanksUsed);
			WriteElem(tw, "TankCost", TankCost);
			WriteElem(tw, "PoundsPerTank", PoundsPerTank);
			WriteElem(tw, "PoundCost", PoundCost);
			WriteElem(tw, "AnnualCost", AnnualCost);
			WriteElem(tw, "FCHours", FCHours);
			WriteElem(tw, "Workdays", Workdays);
			WriteElem(tw, "FCAmps", FCAmps);
			WriteElem(tw, "FCVoltage", FCVoltage);
			WriteElem(tw, "FCRate", FCRate);
			WriteElem(tw, "FCTotalCost", FCTotalCost);
			WriteElem(tw, "FCOverride", FCOverride);
			WriteElem(tw, "AnnualHours", AnnualHours);
			WriteElem(tw, "PricePerHour", PricePerHour);
			WriteElem(tw, "Workdays", Workdays);
			Detail.SaveData(tw);
			
			tw.WriteFullEndElement();
			return false;
		}

		/// <summary>
		/// Turns stored text back into ICCalc: "Annual" gives perAnnual and "AnnualHours" gives
		/// perAnnualHours. Any other text, including an empty string, falls back to perTank, so
		/// "perPound" gives perPound while "Weekly" gives perTank.
		/// </summary>
		private ICEnergyCalc GetICCalc(string src)
		{
			switch(src)
			{
				case "perTank":
					return ICEnergyCalc.perTank;
				case "perPound":
					return ICEnergyCalc.perPound;
				case "Annual":
					return ICEnergyCalc.perAnnual;
				case "AnnualHours":
					return ICEnergyCalc.perAnnualHours;
			}
			return ICEnergyCalc.perTank;
		}

		/// <summary>
		/// Inverse of GetICCalc, so a value saved and then loaded comes back the same: perAnnual is
		/// written as "Annual" and read back as perAnnual.
		/// </summary>
		private string SetICCalc(ICEnergyCalc src)
		{
			switch(src)
			{
				case ICEnergyCalc.perTank:
					return "perTank";
				case ICEnergyCalc.perPound:
					return "perPound";
				case ICEnergyCalc.perAnnual:
					return "Annual";
				case ICEnergyCalc.perAnnualHours:
					return "AnnualHours";
			}
			return "perTank";
		}
	}
}
