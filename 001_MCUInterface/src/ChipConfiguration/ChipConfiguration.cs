/*
 * Parses chip configuration XML and exposes it as a tree of typed views, each holding one XmlNode.
 * The path runs from chipConfigType to groups, then to regMap settings (with their registers and
 * options) or to pinOut pin descriptions (with their pin options). Every accessor runs a fresh
 * child lookup and builds a new wrapper, so nothing is cached and each read reflects the live
 * document. Leaf values go through SchemaType, which turns a missing element into empty text.
 * Numeric and boolean conversion happens only when Value is read, and that is where bad or empty
 * text throws.
 */
using System;
using System.Globalization;
using System.Xml;

namespace ChipConfiguration
{
	/// <summary>
	/// Loads the chip configuration XML (chipConfig/group/regMap/setting, group/pinOut/pinDescription).
	/// </summary>
	public class ChipConfigurationDoc
	{
		/// <summary>
		/// Parses the XML text and returns its root element
		/// </summary>
		public XmlNode LoadFromString(string xml)
		{
			// LoadXml throws XmlException on malformed text, so callers get either a full tree or
			// an exception, never a partial root.
			XmlDocument doc = new XmlDocument();
			doc.LoadXml(xml);
			return doc.DocumentElement;
		}
	}

	/// <summary>
	/// Base of the element types: finds child elements by name. A missing element gives a null node.
	/// </summary>
	public class NodeType
	{
		/// <summary>
		/// May be null when the element was absent. The helpers below then report no children
		/// instead of throwing.
		/// </summary>
		protected XmlNode _node;

		public NodeType(XmlNode node)
		{
			_node = node;
		}

		protected int ChildCount(string name)
		{
			// The name is evaluated as an XPath relative to this node, so a plain element name
			// matches only direct children with that name.
			return _node == null ? 0 : _node.SelectNodes(name).Count;
		}

		protected XmlNode Child(string name, int index)
		{
			// Index 2 with three matching children gives the third. An index past the end makes
			// the XmlNodeList indexer return null, and that null wraps into an empty view.
			return _node == null ? null : _node.SelectNodes(name)[index];
		}

		protected bool HasChild(string name)
		{
			// Counts the matches, so a present but empty element still counts as a child.
			return ChildCount(name) > 0;
		}

		protected SchemaString Text(string name)
		{
			// Only the first matching child is read, so any duplicates are ignored.
			return new SchemaString(Child(name, 0));
		}

		protected SchemaInt Number(string name)
		{
			return new SchemaInt(Child(name, 0));
		}

		protected SchemaBoolean Flag(string name)
		{
			return new SchemaBoolean(Child(name, 0));
		}
	}

	/// <summary>
	/// Text of an element or attribute; empty when it is missing
	/// </summary>
	public class SchemaType
	{
		protected string _text;

		public SchemaType(XmlNode node)
		{
			// Trimming lets values written with surrounding whitespace or line breaks still parse.
			// A missing node becomes empty text, not null.
			_text = node == null ? "" : node.InnerText.Trim();
		}

		public bool BoolValue()
		{
			// XmlConvert accepts "true", "false", "1" and "0". Empty text, including text from a
			// missing element, throws FormatException.
			return XmlConvert.ToBoolean(_text);
		}

		public int IntValue
		{
			// Uses invariant culture and plain decimal parsing, so hex text such as "0x1F" and
			// empty text both throw FormatException.
			get { return int.Parse(_text, CultureInfo.InvariantCulture); }
		}

		public override string ToString()
		{
			return _text;
		}
	}

	public class SchemaString : SchemaType
	{
		public SchemaString(XmlNode node) : base(node) { }
		/// <summary>
		/// Never null: a missing element yields an empty string.
		/// </summary>
		public string Value { get { return _text; } }
	}

	public class SchemaInt : SchemaType
	{
		public SchemaInt(XmlNode node) : base(node) { }
		public int Value { get { return IntValue; } }
	}

	public class SchemaBoolean : SchemaType
	{
		public SchemaBoolean(XmlNode node) : base(node) { }
		public bool Value { get { return BoolValue(); } }
	}

	/// <summary>
	/// The root chipConfig element: one group per chip, plus the "common" group
	/// </summary>
	public class chipConfigType : NodeType
	{
		public chipConfigType(XmlNode node) : base(node) { }
		public int groupCount { get { return ChildCount("group"); } }
		/// <summary>
		/// Index 0 is the first group in document order.
		/// </summary>
		public groupType GetgroupAt(int index) { return new groupType(Child("group", index)); }
	}

	public class groupType : NodeType
	{
		public groupType(XmlNode node) : base(node) { }
		/// <summary>
		/// Reads _node directly rather than through Child, so it needs a non-null group node. A
		/// missing attribute yields empty text.
		/// </summary>
		public SchemaString chip { get { return new SchemaString(_node.Attributes["chip"]); } }
		public bool HasregMap() { return HasChild("regMap"); }
		/// <summary>
		/// Check HasregMap first. Otherwise a missing regMap gives a view whose counts are zero.
		/// </summary>
		public regMapType regMap { get { return new regMapType(Child("regMap", 0)); } }
		public bool HaspinOut() { return HasChild("pinOut"); }
		public pinOutType pinOut { get { return new pinOutType(Child("pinOut", 0)); } }
	}

	public class regMapType : NodeType
	{
		public regMapType(XmlNode node) : base(node) { }
		public int settingCount { get { return ChildCount("setting"); } }
		public settingType GetsettingAt(int index) { return new settingType(Child("setting", index)); }
	}

	/// <summary>
	/// A register-based setting: a bit field spread over one or more registers
	/// </summary>
	public class settingType : NodeType
	{
		public settingType(XmlNode node) : base(node) { }
		public SchemaString name { get { return Text("name"); } }
		public SchemaString longName { get { return Text("longName"); } }
		public bool HaslongName() { return HasChild("longName"); }
		public SchemaString generalDescription { get { return Text("generalDescription"); } }
		public bool HasgeneralDescription() { return HasChild("generalDescription"); }
		public SchemaBoolean hidden { get { return Flag("hidden"); } }
		/// <summary>
		/// Reads the element "readOnly".
		/// </summary>
		public SchemaBoolean readOnly2 { get { return Flag("readOnly"); } }
		public SchemaBoolean selfClearing { get { return Flag("selfClearing"); } }
		public SchemaInt numberOfBits { get { return Number("numberOfBits"); } }
		public int registerCount { get { return ChildCount("register"); } }
		public registerType GetregisterAt(int index) { return new registerType(Child("register", index)); }
		/// <summary>
		/// Shorthand for the first register. A setting can span several, reached through
		/// GetregisterAt.
		/// </summary>
		public registerType register { get { return GetregisterAt(0); } }
		public int optionInformationCount { get { return ChildCount("optionInformation"); } }
		/// <summary>
		/// Only the first optionInformation element is exposed, even when optionInformationCount is
		/// greater than one.
		/// </summary>
		public optionInformationType optionInformation { get { return new optionInformationType(Child("optionInformation", 0)); } }
	}

	public class registerType : NodeType
	{
		public registerType(XmlNode node) : base(node) { }
		public SchemaInt addr { get { return Number("addr"); } }
		public SchemaInt mask { get { return Number("mask"); } }
		public SchemaInt startBit { get { return Number("startBit"); } }
		public SchemaInt lsb { get { return Number("lsb"); } }
	}

	public class optionInformationType : NodeType
	{
		public optionInformationType(XmlNode node) : base(node) { }
		public int optionCount { get { return ChildCount("option"); } }
		/// <summary>
		/// Same value as optionCount, since it simply reads that property.
		/// </summary>
		public int GetoptionCount() { return optionCount; }
		public bool Hasoption() { return HasChild("option"); }
		public optionType GetoptionAt(int index) { return new optionType(Child("option", index)); }
	}

	public class optionType : NodeType
	{
		public optionType(XmlNode node) : base(node) { }
		public SchemaString shortDescription { get { return Text("shortDescription"); } }
		/// <summary>
		/// Reads the element "value"; conversion to int happens only when Value is read.
		/// </summary>
		public SchemaInt Getvalue2() { return Number("value"); }
	}

	public class pinOutType : NodeType
	{
		public pinOutType(XmlNode node) : base(node) { }
		public int pinDescriptionCount { get { return ChildCount("pinDescription"); } }
		public pinDescriptionType GetpinDescriptionAt(int index) { return new pinDescriptionType(Child("pinDescription", index)); }
	}

	/// <summary>
	/// A pin-based setting: a bit field in one register, set by option name
	/// </summary>
	public class pinDescriptionType : NodeType
	{
		public pinDescriptionType(XmlNode node) : base(node) { }
		public SchemaString name { get { return Text("name"); } }
		public SchemaString longName { get { return Text("longName"); } }
		public SchemaString generalDescription { get { return Text("generalDescription"); } }
		public bool HasgeneralDescription() { return HasChild("generalDescription"); }
		/// <summary>
		/// Kept as text rather than a number, so it is never parsed here.
		/// </summary>
		public SchemaString pinNumber { get { return Text("pinNumber"); } }
		public SchemaInt address { get { return Number("address"); } }
		public SchemaInt mask { get { return Number("mask"); } }
		public SchemaInt startBit { get { return Number("startBit"); } }
		public int pinOptionCount { get { return ChildCount("pinOption"); } }
		public pinOptionType GetpinOptionAt(int index) { return new pinOptionType(Child("pinOption", index)); }
	}

	public class pinOptionType : NodeType
	{
		public pinOptionType(XmlNode node) : base(node) { }
		public SchemaString name { get { return Text("name"); } }
		/// <summary>
		/// Reads the element "value", as optionType.Getvalue2 does.
		/// </summary>
		public SchemaInt value2 { get { return Number("value"); } }
		public SchemaString description { get { return Text("description"); } }
		public bool Hasdescription() { return HasChild("description"); }
	}
}
