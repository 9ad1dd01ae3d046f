/*
 * Records one flag per weekday under a "Finish" element, starting with every day set to true.
 * FinishToday looks up a day by a zero-based index that begins at Monday, and Copy makes an
 * independent duplicate.
 */
using System;
using XMLData.COMMON;
using System.Xml;
using XMLData.InitialValues;

namespace XMLData.XMLFEASIBILITY
{
	/// <summary>
	/// Summary description for FinishData.
	/// </summary>
	public class FinishData : BaseXMLData
	{
		public bool Mon;
		public bool Tue;
		public bool Wed;
		public bool Thur;
		public bool Fri;
		public bool Sat;
		public bool Sun;

		public FinishData()
		{
			ClearData();
		}

		/// <summary>
		/// Copies all seven flags into a new instance. The constructor's ClearData runs first, but
		/// every field is then overwritten.
		/// </summary>
		public FinishData Copy()
		{
			FinishData fd = new FinishData();

			fd.Mon = Mon;
			fd.Tue = Tue;
			fd.Wed = Wed;
			fd.Thur = Thur;
			fd.Fri = Fri;
			fd.Sat = Sat;
			fd.Sun = Sun;

			return fd;
		}

		public override void ClearData()
		{
			// Chained assignment sets all seven days to true, so an empty or missing Finish
			// element leaves every day enabled.
			Sun = Sat = Fri = Thur = Wed = Tue = Mon = true;
		}

		/// <summary>
		/// Each day element overrides its default independently. For example, a Finish element with
		/// only a Sat of "false" yields Saturday false and the other six days true after a
		/// ClearData.
		/// </summary>
		public override bool LoadData(XmlNode docNode)
		{
			foreach (XmlNode child in docNode.ChildNodes) 
			{
				if (child.NodeType == XmlNodeType.Element) 
				{
					switch (child.Name)
					{
						case "Mon":
							Mon = Boolean.Parse(child.InnerText);
							break;
						case "Tue":
							Tue = Boolean.Parse(child.InnerText);
							break;
						case "Wed":
							Wed = Boolean.Parse(child.InnerText);
							break;
						case "Thur":
							Thur = Boolean.Parse(child.InnerText);
							break;
						case "Fri":
							Fri = Boolean.Parse(child.InnerText);
							break;
						case "Sat":
							Sat = Boolean.Parse(child.InnerText);
							break;
						case "Sun":
							Sun = Boolean.Parse(child.InnerText);
							break;
					}
				}
			}

			return true;
		}

		public override bool SaveData(XmlTextWriter tw)
		{
			tw.WriteStartElement("Finish");

			WriteElem(tw, "Mon", Mon);
			WriteElem(tw, "Tue", Tue);
			WriteElem(tw, "Wed", Wed);
			WriteElem(tw, "Thur", Thur);
			WriteElem(tw, "Fri", Fri);
			WriteElem(tw, "Sat", Sat);
			WriteElem(tw, "Sun", Sun);
			
			tw.WriteFullEndElement();
			
			// Returns true here, where the other SaveData methods shown return false.
			return true;
		}

		/// <summary>
		/// The index starts at Monday: 0 returns Mon, 4 returns Fri and 6 returns Sun. Any value
		/// outside 0 to 6 returns false rather than throwing.
		/// </summary>
		public bool FinishToday(int dow)
		{
			switch (dow)
			{
				case 0 :
					return Mon;
				case 1:
					return Tue;
				case 2:
					return Wed;
				case 3:
					return Thur;
				case 4:
					return Fri;
				case 5:
					return Sat;
				case 6:
					return Sun;
			}

			return false;
		}
	}
}
