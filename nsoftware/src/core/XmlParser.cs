using System;
using System.IO;
using System.Text;
using System.Xml;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// XML parser. With d(true) it keeps the document and answers paths: "" and "/" are the top
	/// element, "/a/b" the first child named b of the top element a, "/a/[n]" its n-th child
	/// (from 1); the parts combine, as in "/a/[2]/b". With a handler (ibq41fd) it reports each
	/// element, its text and its end while it reads.
	/// </summary>
	internal class XmlParser
	{
		private ibq41fd handler;
		private Object owner;
		private bool buildDom = true;
		private bool rawText = false;
		private XmlDocument dom;
		private XmlElement current;
		private ibq41n currentPath = ibq41n.a("");
		// attributes of the element being reported to the handler
		private XmlAttribute[] eventAttributes;

		public XmlParser(ibq41fd handler, Object owner)
		{
			this.handler = handler;
			this.owner = owner;
		}

		/// <summary>Forgets the last document.</summary>
		public void p()
		{
			dom = null;
			current = null;
			currentPath = ibq41n.a("");
			eventAttributes = null;
		}

		/// <summary>Whether the document is kept for paths (BuildDOM).</summary>
		public void d(bool value)
		{
			buildDom = value;
		}

		/// <summary>Whether text goes to the handler as written in the document, entities kept.</summary>
		public void e(bool value)
		{
			rawText = value;
		}

		/// <summary>Reads a whole document.</summary>
		public void k(ibq41n text)
		{
			string xml = ibq41n.a(text) ?? "";
			p();
			try
			{
				if (handler != null)
					fireEvents(xml);
				if (buildDom)
				{
					XmlDocument doc = new XmlDocument();
					doc.PreserveWhitespace = false;
					using (XmlReader reader = XmlReader.Create(new StringReader(xml), readerSettings()))
						doc.Load(reader);
					if (doc.DocumentElement == null)
						throw new ComponentException(206, ibq41n.a("Document contains unbalanced elements."));
					dom = doc;
					current = doc.DocumentElement;
				}
			}
			catch (XmlException ex)
			{
				throw new ComponentException(204, ibq41n.a("Invalid XML markup: " + ex.Message));
			}
		}

		/// <summary>Reads a whole document, forgetting the last one first.</summary>
		public void q(ibq41n text)
		{
			p();
			k(text);
		}

		private static XmlReaderSettings readerSettings()
		{
			XmlReaderSettings settings = new XmlReaderSettings();
			settings.DtdProcessing = DtdProcessing.Ignore;
			settings.XmlResolver = null;
			settings.IgnoreWhitespace = false;
			return settings;
		}

		private void fireEvents(string xml)
		{
			ibq41n none = ibq41n.a("");
			using (XmlReader reader = XmlReader.Create(new StringReader(xml), readerSettings()))
			{
				XmlDocument attrOwner = new XmlDocument();
				while (reader.Read())
				{
					switch (reader.NodeType)
					{
						case XmlNodeType.Element:
							{
								bool empty = reader.IsEmptyElement;
								ibq41n uri = ibq41n.a(reader.NamespaceURI);
								ibq41n name = ibq41n.a(reader.LocalName);
								ibq41n qName = ibq41n.a(reader.Name);
								XmlAttribute[] attrs = new XmlAttribute[reader.AttributeCount];
								for (int i = 0; i < attrs.Length; i++)
								{
									reader.MoveToAttribute(i);
									attrs[i] = attrOwner.CreateAttribute(reader.Name);
									attrs[i].Value = reader.Value;
								}
								reader.MoveToElement();
								eventAttributes = attrs;
								handler.d(uri, name, qName, empty);
								if (empty)
									handler.g(uri, name, qName, true);
								break;
							}
						case XmlNodeType.EndElement:
							handler.g(ibq41n.a(reader.NamespaceURI), ibq41n.a(reader.LocalName), ibq41n.a(reader.Name), false);
							break;
						case XmlNodeType.Text:
						case XmlNodeType.CDATA:
						case XmlNodeType.SignificantWhitespace:
						case XmlNodeType.Whitespace:
							{
								string value = rawText ? escape(reader.Value, false) : reader.Value;
								handler.e(ibq41c8.b(ibq41n.a(value)));
								break;
							}
						case XmlNodeType.Comment:
							handler.h(ibq41n.a(reader.Value));
							break;
						case XmlNodeType.ProcessingInstruction:
							handler.n(ibq41n.a(reader.Name), ibq41n.a(reader.Value));
							break;
					}
				}
			}
			eventAttributes = null;
		}

		/// <summary>Text as it stands in a document: markup characters and non-ASCII as entities.</summary>
		private static string escape(string text, bool attribute)
		{
			StringBuilder sb = new StringBuilder(text.Length);
			foreach (char ch in text)
			{
				switch (ch)
				{
					case '<': sb.Append("&lt;"); break;
					case '>': sb.Append("&gt;"); break;
					case '&': sb.Append("&amp;"); break;
					case '"': sb.Append(attribute ? "&quot;" : "\""); break;
					case '\'': sb.Append(attribute ? "&apos;" : "'"); break;
					default:
						if (ch > 127)
							sb.Append("&#").Append((int)ch).Append(';');
						else
							sb.Append(ch);
						break;
				}
			}
			return sb.ToString();
		}

		/// <summary>Moves to the element at the path.</summary>
		public void m(ibq41n path)
		{
			if (dom == null)
				throw new ComponentException(210, ibq41n.a("DOM tree unavailable (set BuildDOM to true and reparse)."));
			string text = (ibq41n.a(path) ?? "").Trim();
			XmlElement node = dom.DocumentElement;
			if (text.Length > 0 && text != "/")
			{
				if (!text.StartsWith("/"))
					throw new ComponentException(207, ibq41n.a("Invalid XPath: " + text));
				string[] parts = text.Substring(1).Split('/');
				if (!matches(node, parts[0], 1))
					throw new ComponentException(209, ibq41n.a("Top element does not match start of path: " + text));
				for (int i = 1; i < parts.Length; i++)
				{
					if (parts[i].Length == 0)
						throw new ComponentException(207, ibq41n.a("Invalid XPath: " + text));
					node = child(node, parts[i], text);
				}
			}
			current = node;
			currentPath = ibq41n.a(text);
		}

		// True when the element is the top one a path part names: its name or [1].
		private static bool matches(XmlElement node, string part, int position)
		{
			if (part.StartsWith("["))
				return parseIndex(part, "/" + part) == position;
			return part == node.Name;
		}

		private static int parseIndex(string part, string path)
		{
			int n;
			if (!part.EndsWith("]") || !int.TryParse(part.Substring(1, part.Length - 2), out n) || n < 1)
				throw new ComponentException(207, ibq41n.a("Invalid XPath: " + path));
			return n;
		}

		private static XmlElement child(XmlElement node, string part, string path)
		{
			if (part.StartsWith("["))
			{
				int n = parseIndex(part, path);
				int count = 0;
				foreach (XmlNode c in node.ChildNodes)
				{
					if (c is XmlElement && ++count == n)
						return (XmlElement)c;
				}
			}
			else
			{
				foreach (XmlNode c in node.ChildNodes)
				{
					if (c is XmlElement && c.Name == part)
						return (XmlElement)c;
				}
			}
			throw new ComponentException(208, ibq41n.a("No such child: " + path));
		}

		private XmlElement at()
		{
			if (current == null)
				throw new ComponentException(210, ibq41n.a("DOM tree unavailable (set BuildDOM to true and reparse)."));
			return current;
		}

		/// <summary>The text of the current element (its own, not its children's).</summary>
		public ibq41n m()
		{
			StringBuilder sb = new StringBuilder();
			foreach (XmlNode c in at().ChildNodes)
			{
				if (c.NodeType == XmlNodeType.Text || c.NodeType == XmlNodeType.CDATA || c.NodeType == XmlNodeType.SignificantWhitespace)
					sb.Append(c.Value);
			}
			return ibq41n.a(sb.ToString());
		}

		/// <summary>Number of child elements of the current element.</summary>
		public int n()
		{
			int count = 0;
			foreach (XmlNode c in at().ChildNodes)
			{
				if (c is XmlElement)
					count++;
			}
			return count;
		}

		/// <summary>Name of the current element.</summary>
		public ibq41n o()
		{
			return ibq41n.a(at().Name);
		}

		/// <summary>The path last moved to.</summary>
		public ibq41n r()
		{
			return currentPath;
		}

		// Attributes of the element reported to the handler, else of the current element.
		private XmlAttribute[] attributes()
		{
			if (eventAttributes != null)
				return eventAttributes;
			XmlAttributeCollection list = at().Attributes;
			XmlAttribute[] attrs = new XmlAttribute[list.Count];
			list.CopyTo(attrs, 0);
			return attrs;
		}

		/// <summary>Number of attributes.</summary>
		public int j()
		{
			return attributes().Length;
		}

		private XmlAttribute attribute(int index)
		{
			XmlAttribute[] attrs = attributes();
			if (index < 1 || index > attrs.Length)
				throw new ComponentException(208, ibq41n.a("No such attribute: " + index));
			return attrs[index - 1];
		}

		/// <summary>Name of the attribute at the index (from 1).</summary>
		public ibq41n c(int index)
		{
			return ibq41n.a(attribute(index).Name);
		}

		/// <summary>Value of the attribute at the index (from 1), as written in the document.</summary>
		public ibq41n b(int index)
		{
			return ibq41n.a(escape(attribute(index).Value, true));
		}

		/// <summary>Value of the named attribute, as written in the document.</summary>
		public ibq41n j(ibq41n name)
		{
			return j(ibq41n.a(name));
		}

		public ibq41n j(string name)
		{
			foreach (XmlAttribute attr in attributes())
			{
				if (attr.Name == name)
					return ibq41n.a(escape(attr.Value, true));
			}
			throw new ComponentException(208, ibq41n.a("No such attribute: " + name));
		}

		// The names the Address and merchant-service code call these by.
		public void Reset() { p(); }
		public void SetBuildDom(bool value) { d(value); }
		public void Parse(ibq41n text) { k(text); }
		public void Input(ibq41n text) { k(text); }
		public void SetXPath(ibq41n path) { m(path); }
		public ibq41n GetAttr(ibq41n name) { return j(name); }
		public int GetAttrCount() { return j(); }
		public ibq41n GetAttrName(int index) { return c(index); }
		public ibq41n GetAttrValue(int index) { return b(index); }
		public ibq41n GetXText() { return m(); }
		public ibq41n ElementText() { return m(); }
		public int ChildCount() { return n(); }
		public ibq41n ElementName() { return o(); }
	}
}
