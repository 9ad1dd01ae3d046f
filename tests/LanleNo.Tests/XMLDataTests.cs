using System;
using System.IO;
using System.Xml;
using XMLData.XMLROI;
using Xunit;

namespace LanleNo.Tests
{
	public class XMLDataTests
	{
		static XmlNode Write(roiLaborData data)
		{
			var sw = new StringWriter();
			var tw = new XmlTextWriter(sw);
			data.SaveData(tw);
			tw.Flush();
			var doc = new XmlDocument();
			doc.LoadXml(sw.ToString());
			return doc.DocumentElement;
		}

		[Fact]
		public void LaborSectionWrittenAndReadBackKeepsItsValues()
		{
			var saved = new roiLaborData { NumEmployee = 3, SaveEmployee = 42000, TotalSavings = 126000, TotalOverride = true, Active = false };
			saved.Detail.Note = "night shift";
			XmlNode node = Write(saved);
			Assert.Equal("Labor", node.Name);

			var loaded = new roiLaborData();
			Assert.True(loaded.LoadData(node));
			Assert.Equal(3, loaded.NumEmployee);
			Assert.Equal(42000, loaded.SaveEmployee);
			Assert.Equal(126000, loaded.TotalSavings);
			Assert.True(loaded.TotalOverride);
			Assert.False(loaded.Active);
			Assert.Equal("night shift", loaded.Detail.Note);
		}

		[Fact]
		public void DecimalCountInTheFileFailsToLoad()
		{
			var doc = new XmlDocument();
			doc.LoadXml("<Labor><NumEmployee>2.5</NumEmployee></Labor>");
			Assert.Throws<FormatException>(() => new roiLaborData().LoadData(doc.DocumentElement));
		}
	}
}
