/*
 * Defines the base for objects that save and load themselves as XML. Subclasses override LoadData
 * to read the child elements of a node, SaveData to write their own element through an
 * XmlTextWriter, and ClearData to reset to defaults. The WriteElem overloads each write one
 * element that holds one value as text.
 */
using System;
using System.Xml;

namespace XMLData
{
	/// <summary>
	/// This is the base class from which all XML save/load data containers are derived.
	/// </summary>
	public class BaseXMLData
	{
		/// <summary>
		/// Only the DateTime overload of WriteElem uses this format provider, and nothing here
		/// assigns it; a null provider makes DateTime.ToString fall back to the current culture.
		/// </summary>
		protected IFormatProvider culture;

		public BaseXMLData()
		{
		}

		public virtual bool LoadData( XmlNode docNode ){ return false; }
		public virtual bool SaveData( XmlTextWriter tw ){ return false; }
		public virtual bool SaveData( XmlTextWriter tw, string nodename ){ return false; }
		public virtual void ClearData(){}

		/// <summary>
		/// utility functions (consider a SaveData extension class)
		/// </summary>
		/// <param name="tw"></param>
		/// <param name="name"></param>
		/// <param name="val"></param>
		public void WriteElem( XmlTextWriter tw, string name, int val ){ tw.WriteStartElement( name ); tw.WriteString( val.ToString() ); tw.WriteEndElement(); }
		public void WriteElem( XmlTextWriter tw, string name, DateTime val ){ tw.WriteStartElement( name ); tw.WriteString( val.ToString( "g", culture ) ); tw.WriteEndElement(); }
		public void WriteElem( XmlTextWriter tw, string name, decimal val ){ tw.WriteStartElement( name ); tw.WriteString( val.ToString() ); tw.WriteEndElement(); }
		public void WriteElem( XmlTextWriter tw, string name, double val ){ tw.WriteStartElement( name ); tw.WriteString( val.ToString() ); tw.WriteEndElement(); }
		/// <summary>
		/// An empty string is closed with WriteFullEndElement, so it saves as a start and end tag
		/// pair such as &lt;Note&gt;&lt;/Note&gt; rather than as a self-closed element.
		/// </summary>
		public void WriteElem( XmlTextWriter tw, string name, System.String val ){ tw.WriteStartElement( name ); if( val == "" ) tw.WriteFullEndElement(); else {tw.WriteString( val ); tw.WriteEndElement();} }
		public void WriteElem( XmlTextWriter tw, string name, bool val ){ tw.WriteStartElement( name ); tw.WriteString( val.ToString()); tw.WriteEndElement(); }
	}
}
