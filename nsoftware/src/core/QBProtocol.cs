/*
 * Builds request documents from an object's field array, sends them, reads the replies back into
 * the fields, and imports or exports one object inside an AcctSync-Export envelope that carries a
 * MIC. The public operations ai, aj, a7 and b(id) form a message, through c8 and c9 for the first
 * three, and hand it to a(request, operation). That method sends it, checks the status with
 * b(response, operation), resets state with da() and loads the returned object through c7. dc
 * routes named Config settings to field reads and writes, linked fields, sender data, import and
 * append-after entries. Shared state includes lo, the unmatched lists e/f, the custom-field lists
 * g/h and the importing/exporting flags.
 */
using System;
using System.Web;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// Summary description for QBProtocol.
	/// </summary>
	internal abstract class QBProtocol : ibq41ep
	{
		/// <summary>
		/// Object element of the last response.
		/// </summary>
		public ibq41n lo;

		/// <summary>
		/// Attribute names of the last imported document.
		/// </summary>
		private ibq41a importAttrNames;

		/// <summary>
		/// Attribute values of the last imported document.
		/// </summary>
		private ibq41a importAttrValues;

		/// <summary>
		/// Names of returned elements that match no field.
		/// </summary>
		protected internal ibq41a e;

		/// <summary>
		/// Values of returned elements that match no field.
		/// </summary>
		protected internal ibq41a f;

		/// <summary>
		/// Array of element names in user defined fields ("custom fields").
		/// </summary>
		public ibq41a g;

		/// <summary>
		/// Array of element values in user defined fields.
		/// </summary>
		public ibq41a h;

		/// <summary>
		/// Append element name.
		/// </summary>
		private ibq41a appendAfterNames;

		/// <summary>
		/// Append element value.
		/// </summary>
		private ibq41a appendAfterValues;

		/// <summary>
		/// Fields of the object.
		/// </summary>
		protected internal QBElement[] k;

		/// <summary>
		/// Number of fields.
		/// </summary>
		protected internal int l;

		/// <summary>
		/// c1() supplies the element name used by at, a2, a5, a8, ad and ae. c2/c3 wrap an id for a
		/// Get (b(id), ao), c4/c5 wrap the operation-5 request in a7, and c6 runs first whenever
		/// da() resets state.
		/// </summary>
		internal abstract ibq41n c1();
		internal abstract ibq41n c2();
		internal abstract ibq41n c3();
		internal abstract ibq41n c4();
		internal abstract ibq41n c5();
		protected internal abstract void c6();

		/// <summary>
		/// Get the 'AddRq' equivelent for the command.
		/// </summary>
		/// <returns>Command pair as string.</returns>
		internal ibq41n at()
		{
			// For a c1() value X, the pieces read in order as <XAddRq><XAdd>; a2() gives the
			// matching close, so at() + c9(0) + a2() nests correctly.
			ibq41n ret = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), c1()), ibq41n.a("AddRq><")), c1()), ibq41n.a("Add>"));
			return ret;
		}
		/// <summary>
		/// Get the '/AddRq' equivelent for the command.
		/// </summary>
		/// <returns>Command pair as string.</returns>
		internal ibq41n a2()
		{
			// The reverse of at(): </XAdd></XAddRq>, so the inner element closes before the outer
			// one.
			ibq41n ret = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("</"), c1()), ibq41n.a("Add></")), c1()), ibq41n.a("AddRq>"));
			return ret;
		}
		/// <summary>
		/// Get the 'ModRq' equivelent for the command.
		/// </summary>
		/// <returns>Command pair as string.</returns>
		internal ibq41n a5()
		{
			// Same shape as at(), but uses Mod/ModRq. It is used with operation 1 by aj() and
			// a3().
			ibq41n ret = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), c1()), ibq41n.a("ModRq><")), c1()), ibq41n.a("Mod>"));
			return ret;
		}
		/// <summary>
		/// Get the '/ModRq' equivelent for the command.
		/// </summary>
		/// <returns>Command pair as string.</returns>
		internal ibq41n a8()
		{
			ibq41n ret = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("</"), c1()), ibq41n.a("Mod></")), c1()), ibq41n.a("ModRq>"));
			return ret;
		}
		/// <summary>
		/// True for the CA, OZ, AU and UK editions.
		/// </summary>
		public bool a9()
		{
			// Any one of the four codes passed to lb.g makes this true. au() checks the same set
			// without CA.
			bool ret = ((((lb.g(ibq41n.a("CA"))) || (lb.g(ibq41n.a("OZ")))) || (lb.g(ibq41n.a("AU")))) || (lb.g(ibq41n.a("UK"))));
			return ret;
		}
		/// <summary>
		/// True for the OZ, AU and UK editions, but not Canada.
		/// </summary>
		public bool au()
		{
			bool ret = ((((lb.g(ibq41n.a("OZ")))) || (lb.g(ibq41n.a("AU")))) || (lb.g(ibq41n.a("UK"))));
			return ret;
		}
		/// <summary>
		/// True only while am() is loading an imported object through c7.
		/// </summary>
		public bool aw()
		{
			bool ret = importing;
			return ret;
		}
		/// <summary>
		/// True only while ae() runs c9 to build the export body.
		/// </summary>
		public bool ax()
		{
			bool ret = exporting;
			return ret;
		}
		/// <summary>
		/// Reports the forcelineitemupdate Config value, which defaults to true.
		/// </summary>
		public bool a1()
		{
			bool ret = forceLineItemUpdate;
			return ret;
		}
		/// <summary>
		/// Object containing the XML response, once we've processed it.
		/// </summary>
		public XmlUtil ln = new XmlUtil();
		
		/// <summary>
		/// Is this part of a full request?
		/// </summary>
		protected internal bool m = false;

		/// <summary>
		/// Set and cleared around single calls by ae() and am(), so aw()/ax() can report which path
		/// is running.
		/// </summary>
		bool exporting = false;
		bool importing = false;
		/// <summary>
		/// Set through the sendername/senderaddress Config settings or by an import. ae() writes
		/// each one only when it is not empty.
		/// </summary>
		ibq41n senderName = ibq41n.a("");
		ibq41n senderAddress = ibq41n.a("");
		bool forceLineItemUpdate = true; // Any pending ModRq changes to linked items should be sent
		/// <summary>
		/// Creates every list except g and h. al() returns empty while g is null, and a(response,
		/// markChanged) creates both before any DataExtRet is read into them.
		/// </summary>
		internal QBProtocol(Object owner) : base(owner)
		{
			lo = ibq41n.a("");
			importAttrNames = new ibq41a();
			importAttrValues = new ibq41a();
			e = new ibq41a();
			f = new ibq41a();
			appendAfterNames = new ibq41a();
			appendAfterValues = new ibq41a();
			ln.p();
		}

		/// <summary>
		/// Tries the exact field name first. Failing that, a name passing the Name check is
		/// shortened by 4 characters, or by 2 for the Id check, and looked up again, with the kind
		/// recorded. For example, "VendorName" with no exact field looks up "Vendor" and returns
		/// (index, NameField). The index stays -100 when nothing matches.
		/// </summary>
		IntPair findField(ibq41n fieldName)
		{
			int elementIndex = an(fieldName);
			if ((elementIndex >= 0))
			{
				return new IntPair(elementIndex, PlainField);
			}

			int type = PlainField;
			if (fieldName.b(ibq41n.a("Name")))
			{
				type = NameField;
				elementIndex = an(ibq41n.a(fieldName.a(0, ((fieldName.b()) - 4))));
			}
			else if (fieldName.b(ibq41n.a("Id")))
			{
				type = IdField;
				elementIndex = an(ibq41n.a(fieldName.a(0, ((fieldName.b()) - 2))));
			}
			return new IntPair(elementIndex, type);
		}

		/// <summary>
		/// Given an element name, searches the structure for a given element, returns index.
		/// </summary>
		protected internal int an(ibq41n fieldName)
		{
			// Scans the first l fields and returns the first whose ah() matches. The result is
			// -100 when there is no match, so callers test for >= 0.
			int i;
			for (i = 0; (i < l); i += 1)
			{
				if (k[i].ah().c(ibq41n.a(fieldName)))
				{
					return i;
				}
			}

			return -100;
		}

		/// <summary>
		/// For special fields, this function encapsulates the check.
		/// </summary>
		protected internal int a(ibq41n[] names, ibq41n name, int count)
		{
			// Returns the first matching position among the first count names, or -1. Setting i to
			// count ends the loop early, so later duplicates are never reached.
			int ret = -1, i;
			for (i = 0; (i < count); i += 1)
			{
				if (names[i].c(ibq41n.a(name)))
				{
					ret = i;
					i = count;
				}
			}

			int ret_1 = ret;
			return ret_1;
		}
		
	  /// <summary>
	  /// For special fields, this function encapsulates the check and update.
	  /// </summary>
	  protected internal int a(QBElement field, ibq41n[] names, ibq41n[] values, int count, bool markChanged)
	  {
	    // Looks up the field's ac() among the returned names. On a hit it stores the value with cb
	    // and, when markChanged is set, calls d(true) only if field.a9() is false. The index goes
	    // back so the caller can mark that returned element as used.
	    int index = a(names, field.ac(), count);

        if ((index != -1))
	    {
	      field.cb(values[index]);
	      if ((markChanged))
	      {
	        if ((!field.a9()))
	        {
	          field.d(true);
	        }
	      }
	    }
	    return index;
	  }

		/// <summary>
		/// Build xml request string to be sent.
		/// </summary>
		/// <param name="operation">Operation type.</param>
		/// <returns>The XML request.</returns>
		protected internal virtual ibq41n c9(int operation)
		{
			// Operation codes in this class are 0 for Add, 1 for Mod, 3 for Get, 5 for a7, and 7
			// or 8 for export. ce runs first so a subclass can prepare for the operation. Each
			// non-null field is then judged by its aa(operation) result.
			ibq41n ret = ibq41n.a("");
			int attrs;
			bool reqd = false;
			ce((operation));
			int i, pos;
			for (i = 0; (i < l); i += 1)
			{
				if ((k[i] != null))
				{
                    // Fields for which both bt() and aa() hold are left out entirely, including
                    // their append-after text.
                    if (bt() && k[i].aa())
                        continue;

					attrs = k[i].aa((operation));
                    // A result of 3 defers the decision to the subclass through cf. The base cf
                    // throws 903, so any field that returns 3 needs an override.
                    reqd = (attrs == 3);
					if ((reqd))
					{
						attrs = cf(i, (operation));
					}
					// Returns a result of 2 leave the field out; during a Mod (operation 1), a
					// field flagged by w() also gets warning 801 through x.
					if ((attrs == 2 && k[i].w() && operation==1))
					{
						x(801, ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("User-set value of "), k[i].ah()), ibq41n.a(": ")), k[i].az()), ibq41n.a(" cannot be set for this operation. Ignoring.")));
					}
                    // A result of 0 for a field whose a9() is false is an error. It reads "is
                    // required in this context" when the 0 came from cf, and "Required field ...
                    // not specified" otherwise.
                    if ((attrs == 0 && !k[i].a9()))
                    {
                        if ((reqd))
						{
							throw new ComponentException(201, ibq41n.a(ibq41n.a(ibq41n.a("Field "), k[i].ah()), ibq41n.a(" is required in this context.")));
						}
                    }
					if ((attrs == 0 && !k[i].a9()))
					{
						throw new ComponentException(201, ibq41n.a(ibq41n.a(ibq41n.a("Required field "), k[i].ah()), ibq41n.a(" not specified.")));
					}
					if ((attrs != 2))
					{
						// Only fields whose z(operation) holds add their j(operation) text, so
						// unchanged or unset fields can add nothing.
						if ((k[i].z((operation))))
                        {
                            if (!bt() || !k[i].aa())
							    ret = ibq41n.a(ret, k[i].j((operation)));
                        }
					}
					// Text registered with an appendafter: setting for this field's ac() follows
					// the field's position, even when the field itself wrote nothing.
					pos = appendAfterNames.b((Object)k[i].ac());
					if ((pos != -1))
					{
						ret = ibq41n.a(ibq41n.a(ret) + this.appendAfterValues.b(pos));
					}
				}
			}
			// For exports only, returned elements that matched no field are written back as
			// <name>value</name>, so they survive a round trip through am().
			if ((((operation == 7) || (operation == 8))))
			{
				for (int lkID = 0; (lkID < this.e.c()); lkID += 1)
				{
					ret = ibq41n.a(ret, ibq41n.a("<" + this.e.b(lkID) + ">"));
					ret = ibq41n.a(ibq41n.a(ret) + this.f.b(lkID));
					ret = ibq41n.a(ret, ibq41n.a("</" + this.e.b(lkID) + ">"));
				}
			}
			ibq41n ret_1 = ret;
			return ret_1;
		}
		
		/// <summary>
		/// Order is bg(), startTags, body, endTags, bw(). a0/a3 build the same shape without
		/// sending when m is set.
		/// </summary>
		protected internal virtual ibq41n c8(int operation, ibq41n startTags, ibq41n endTags)
		{
			ibq41n ret = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(bg(), startTags), c9((operation))), endTags), bw());
			return ret;
		}

		/// <summary>
		/// True when some non-null field is named exactly "Id" and its a9() holds. ae() then
		/// exports with operation 7 instead of 8.
		/// </summary>
		private bool hasSetIdField()
		{
			for (int i = 0; (i < l); i += 1)
			{
				if ((k[i] != null))
				{
					if (((k[i].ah().c(ibq41n.a("Id"))) && (k[i].a9())))
					{
						return true;
					}
				}
			}
			return false;
		}

		/// <summary>
		/// Build the export document for this object.
		/// </summary>
		/// <returns>The export document as XML.</returns>
		public virtual ibq41n ae()
		{
			exporting = true;
			// The flag brackets only this c9 call, so ax() reports true only while the export body
			// is being built.
			ibq41n post = c9((this.hasSetIdField() ? 7 : 8));
			exporting = false;
			ibq41n preamble = ibq41n.a(ibq41n.a(ibq41n.a("<"), c1()), ibq41n.a(">"));
			ibq41n end_preamble = ibq41n.a(ibq41n.a(ibq41n.a("</"), c1()), ibq41n.a(">"));
			ibq41n middle = ibq41n.a("");
			if (!senderName.c(ibq41n.a("")))
			{
				middle = ibq41n.a(middle, ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<SenderName>"), XmlUtil.Escape(senderName)), ibq41n.a("</SenderName>")))));
			}
			if (!senderAddress.c(ibq41n.a("")))
			{
				middle = ibq41n.a(middle, ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<SenderAddress>"), senderAddress), ibq41n.a("</SenderAddress>")))));
			}

			middle = ibq41n.a(middle, ibq41n.a(ibq41n.a(preamble, post), end_preamble));
			// The MIC covers exactly middle, which is the text between the root start tag and
			// </AcctSync-Export>. am() cuts out that same span to check it.
			int mic = ibq41cc.a(middle);

			// Resulting shape: an XML declaration, then <AcctSync-Export Version="ibq41ep.ku"
			// MIC="n">, then middle, then the close tag.
			ibq41n ret = ibq41n.a("<?xml version=\"1.0\" ?>");
			ret = ibq41n.a(ret, ibq41n.a(ibq41n.a("<AcctSync-Export Version=\""), ibq41ep.ku));
			ret = ibq41n.a(ret, ibq41n.a("\" MIC=\"" + mic + "\">"));
			ret = ibq41n.a(ret, middle);
			ret = ibq41n.a(ret, ibq41n.a("</AcctSync-Export>"));
			return ret;
		}

		/// <summary>
		/// Sends the export document as a file download on the current ASP.NET response. It fails
		/// with 862 when there is no HttpContext.
		/// </summary>
		public void a4()
		{
			ibq41n msg = this.ae();
			HttpContext context = HttpContext.Current;
			if (null == context)
			{
				throw new ComponentException(862, ibq41n.a("There is no HTTP context."));
			}
		  try
		  {
			HttpContext.Current.Response.Clear();
			HttpContext.Current.Response.ContentType = "application/force-download";
			HttpContext.Current.Response.AppendHeader("Content-Disposition", "inline; filename=QBImport.axm");

			// Content-Length is the byte count in the response's own encoding, not the character
			// count.
			HttpContext.Current.Response.AppendHeader("Content-Length", HttpContext.Current.Response.ContentEncoding.GetByteCount(ibq41n.a(msg)).ToString());
			HttpContext.Current.Response.AppendHeader("Connection", "close");
			HttpContext.Current.Response.Write(ibq41n.a(msg));

			HttpContext.Current.Response.Flush();
			HttpContext.Current.Response.Close();
	      } catch (System.Exception e) {
	        throw new ComponentException(861, ibq41n.a(e.Message));
		  }
		}

		/// <summary>
		/// Determines whether object is the correct one to generate a MergeField import batch for.
		/// </summary>
		protected internal virtual bool ad(ibq41n elementName)
		{
			// The element is accepted only when its name matches c1(). Subclasses can override
			// this to accept other names.
			bool ret = elementName.c(ibq41n.a(c1()));
			return ret;
		}

		/// <summary>
		/// Loads the object from an export document.
		/// </summary>
		public virtual void am(ibq41n data)
		{
		  try
		  {
			// The root's attributes are recorded again on every import so that import-<name>
			// Config reads reflect only this document.
			this.importAttrNames = new ibq41a();
			this.importAttrValues = new ibq41a();
			XmlUtil doc = new XmlUtil();
			doc.p();
			((XmlParser)doc).d(true);
			doc.k((data));
			doc.m(ibq41n.a("/AcctSync-Export"));
			ibq41n AcctMIC = ibq41n.a("");

			int j;
			for (j = 1; (j <= ((doc).j())); j += 1)
			{
				this.importAttrNames.d((Object)doc.c(j));
				this.importAttrValues.d((Object)doc.b(j));
				if ((doc.c(j).c(ibq41n.a("MIC"))))
				{
					AcctMIC = doc.b(j); //attribute MIC;
				}
			}
			
			//first, use our data to figure the substring between the start and end tags, dont generate entire xml from children
			int exportStart = ((data).f(ibq41n.a("<AcctSync-Export")));
			int bodyStart = (data).a(ibq41n.a("<"), (exportStart + 1));
			int bodyEnd = (data).f(ibq41n.a("</AcctSync-Export>"));
				
			//check the mic over that substring
			ibq41cc.a(ibq41n.a(data.a((bodyStart), (bodyEnd))), AcctMIC);

			int i;
			int num = doc.n();
			int objCount = 0;
			// Children are visited in document order. SenderName takes the element text,
			// SenderAddress takes its full content, and one object element is allowed; anything
			// else fails with 500.
			for (i=1; (i<=num); i+=1) {
				doc.m(ibq41n.a("/AcctSync-Export/[" + i + "]"));
				ibq41n nm = doc.o();
				if ((nm.c(ibq41n.a("SenderName"))))
				{
					senderName = doc.m();
				}
				else if ((nm.c(ibq41n.a("SenderAddress"))))
				{
					senderAddress = doc.f(ibq41n.a("/AcctSync-Export/[" + i + "]"));
				}
				else if ((ad((nm))))
				{
					//Only one object can be imported at a time.
					objCount += 1;
					if (objCount > 1)
					{
						throw new ComponentException(500, ibq41n.a("Can't import multiple objects at once."));
					}

					//The first character after the start element gets errantly dropped here if we grab the string using a doc.m() call
					//Get the start tag and end tags for the object
					int y = ((data).f(((ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<"), nm), ibq41n.a(">")))))));
					ibq41n etag = ibq41n.a(ibq41n.a(ibq41n.a("</"), nm), ibq41n.a(">"));
					int endIndex = (data).f(ibq41n.a(etag));
					ibq41n message = ibq41n.a((data).a((y), endIndex + etag.b()));
						
					importing = true;
					// markChanged is true here, so imported values flag fields as changed. A later
					// Add or Mod then sends them.
					c7(((message)), true);
					importing = false;
				}
				else
				{
					throw new ComponentException(500, ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("Import: Unrecognized element "), nm), ibq41n.a("."))));
				}
			}
		  }
		  catch (ibq41ea e)
		  {
		  	importing = false;
            if (e is ComponentException)
                throw e;

			throw new ComponentException(500, ibq41n.a("Invalid data for import."));
		  }
		}

		/// <summary>
		/// Names containing LineRet or LineGroupRet, or equal to DataExtRet, are handled elsewhere
		/// and never stored as unmatched elements. For example, "InvoiceLineRet" counts as handled.
		/// </summary>
		bool isHandledElement(ibq41n name)
		{
			bool ret;
			if ((name.f(ibq41n.a("LineRet")) != -1))
			{
				ret = true;
			}
			else if ((name.f(ibq41n.a("LineGroupRet")) != -1))
			{
				ret = true;
			}
			else if ((name.c(ibq41n.a("DataExtRet"))))
			{
				ret = true;
			}
			else
			{
				ret = false;
			}
			return ret;
		}
		
		/// <summary>
		/// Wraps the fragment in a &lt;Dummy&gt; root so that its DataExtName and DataExtValue
		/// children can be read by path. The two values are appended to g and h as a pair at the
		/// same index.
		/// </summary>
		public void aj(ibq41n dataExt)
		{
			ibq41n xml = ibq41n.a(ibq41n.a(ibq41n.a("<Dummy>"), (dataExt)), ibq41n.a("</Dummy>"));
			XmlUtil doc = new XmlUtil();
			try
			{
			doc.p();
			((XmlParser)doc).d(true);
			doc.k((xml));
			doc.m(ibq41n.a("/Dummy/DataExtName"));
			ibq41n DD = doc.m();
			doc.m(ibq41n.a("/Dummy/DataExtValue"));
			ibq41n DDVal = doc.m();
			this.g.d((Object)DD);
			this.h.d((Object)DDVal);
			}
			catch (ibq41ea e)
			{
				throw new ComponentException(901, ibq41n.a(ibq41n.a("Error in XML Parser:"), (e).c0()));
			}
		}

		/// <summary>
		/// Reads every direct child of the response root as a name/value pair. A leaf contributes
		/// its text; an element with children contributes its inner content.
		/// </summary>
		protected internal void a(ibq41n response, bool markChanged)
		{
			XmlUtil doc = new XmlUtil();
			try
			{
			doc.p();
			((XmlParser)doc).d(true);
			doc.k((response));
			doc.m(ibq41n.a("/"));
			ibq41n rootName = ibq41n.a("/");
			rootName = ibq41n.a((rootName), (doc).o());
			doc.m((rootName));
			int numReturn = (doc).n();
			ibq41n[] DataExtResponseNames = new ibq41n[checked((int)numReturn)];
			ibq41n[] DataExtResponseValues = new ibq41n[checked((int)numReturn)];
			//Get the names and values
			int i;
			for (i = 0; (i < numReturn); i += 1)
			{
				(doc).m(ibq41n.a(ibq41n.a(ibq41n.a((rootName), ibq41n.a("/["))) + (i + 1).ToString() + "]"));
				DataExtResponseNames[i] = doc.o();
				if (0 == (doc.n()))
				{
					DataExtResponseValues[i] = (doc).m();
				}
				else
				{
					DataExtResponseValues[i] = (doc).f(ibq41n.a(ibq41n.a(ibq41n.a((rootName), ibq41n.a("/["))) + (i + 1).ToString() + "]"));
				}
			}

			// Marks the returned elements that were read into a field
			bool[] fieldReturned = new bool[checked((int)numReturn)];
			
			// The unmatched and custom-field lists start empty for each response, so they describe
			// only the latest reply.
			e = new ibq41a();
			f = new ibq41a();
			this.g = new ibq41a();
			this.h = new ibq41a();

			for (int j = 0; (j < numReturn); j += 1)
			{
				fieldReturned[j] = false;
			}

			// A field takes the first returned element with its name. If two returned elements
			// share a name, only the first is marked, and the second is kept as unmatched unless
			// it is a handled name.
			for (int j = 0; (j < l); j += 1)
			{
				if (k[j] != null)
				{
					int readIndex = a(k[j], DataExtResponseNames, DataExtResponseValues, numReturn, markChanged);
					if (readIndex != -1)
					{
						fieldReturned[readIndex] = true;
					}
				}
			}

			for (int j = 0; (j < numReturn); j += 1)
			{
				if (!fieldReturned[j] && !isHandledElement(DataExtResponseNames[j]))
				{
					e.d((Object)DataExtResponseNames[j]);
					f.d((Object)DataExtResponseValues[j]);
				}
				// DataExtRet elements are not put in e/f, but their content is added to g/h
				// through aj(dataExt).
				if (DataExtResponseNames[j].c(ibq41n.a("DataExtRet")))
				{
					aj((DataExtResponseValues[j]));
				}
			}
			}
			catch (ibq41ea ex)
			{
				throw new ComponentException(901, ibq41n.a(ibq41n.a("Error in XML Parser:"), (ex).c0()), response);
			}
		}

		/// <summary>
		/// Hook run after the fields are loaded in c7. The base does nothing, so a subclass can
		/// read extra parts of the same response.
		/// </summary>
		protected internal virtual void ci(ibq41n response)
		{
		}

		protected internal virtual void c7(ibq41n response, bool markChanged)
		{
			a((response), markChanged);
			ci((response));
		}

		/// <summary>
		/// Parses into ln, which persists after this call, so the xpath, XChildren, XElement and
		/// XText settings later walk this same reply.
		/// </summary>
		protected internal ibq41n b(ibq41n response, int operation)
		{
			ComponentException excep = null;

			try
			{
			ln.p();
			((XmlParser)ln).d(true);
			ln.k((response));

			if (!base.ad.c(ibq41n.a("")))
			{
				excep = a((ln), (operation), ibq41n.a("/QBXML/SignonMsgsRs/SignonTicketRs"));
			}

			if (excep == null)
			{
				ln.m(ibq41n.a(""));
				int noRes = (ln.j());
				int i;
				for (i = 1; (i <= noRes); i += 1)
				{
					// A messageSetStatusCode attribute found after selecting the empty path causes
					// a 511 error, ahead of any per-request status.
					if ((ln.c(i).c(ibq41n.a("messageSetStatusCode"))))
					{
						excep = new ComponentException(511, ibq41n.a("The QBRequestId has been used previously for another request. Please use a different Id."));
					}
				}
			}
			if (excep == null)
			{
				ln.m(ibq41n.a("/QBXML/QBXMLMsgsRs/[1]"));
				// The first attribute of the first reply is read as the status code and the third
				// as the message, so the checks depend on attribute position. A non-numeric code
				// gives 901.
				int statusCode = int.Parse(ibq41n.a((ln).b(1)));
				excep = base.a((statusCode), (XmlUtil.e((ln).b(3))), (operation));

				// On a q() of 0, the inner content of that reply element is returned for loading
				// into the object.
				if (excep.q() == 0)
				{
					return (ln).f(ibq41n.a("/QBXML/QBXMLMsgsRs/[1]"));
				}
			}
			}
			catch (System.FormatException)
			{
				throw new ComponentException(901, ibq41n.a("Failure to parse error code"), response);
			}
			catch (ibq41ea)
			{
				throw new ComponentException(901, ibq41n.a("Internal error in XML Parser (ParseForReturnedObject)"), response);
			}

			if (excep.q() != 0)
			{
				throw excep;
			}
			return ibq41n.a("");
		}

		protected internal void a(ibq41n request, int operation)
		{
            // q is a static switch shared by all instances. When it is set, the outgoing and
            // incoming text is passed to ax.
            if (QBProtocol.q)
				ax(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("\n\n*** DEBUGGING INFO --- Outgoing To QB: \n"), request))));
			ibq41n response = av((request));
            if (QBProtocol.q)
				ax(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("\n\n*** DEBUGGING INFO --- Incoming From QB: \n"), response))));
			ibq41n X = b((response), (operation));

			// da() clears the previous unmatched and append-after state before the new reply is
			// loaded. Loading first would leave old entries mixed with the new ones.
			da();
			// Only Add, Mod and Get replies (0, 1 and 3) reload the fields, with markChanged
			// false. The other operations leave lo empty.
			if ((((operation == 3) || (operation == 1)) || (operation == 0)))
			{
				this.lo = X;
				c7((X), false);
			}
			else
			{
				this.lo = ibq41n.a("");
			}
		}

		/// <summary>
		/// Called at the start of c9 with the operation. The base does nothing.
		/// </summary>
		protected internal virtual void ce(int operation)
		{
		}
		
        /// <summary>
        /// Reached only for fields whose aa(operation) returned 3.
        /// </summary>
        protected internal virtual int cf(int field, int operation)
		{
			throw new ComponentException(903, ibq41n.a("Internal Error: Special usage for field " + field + " under operation " + operation + " should not exist"));
		}
		
        /// <summary>
        /// aj() calls this before building a Mod. The base refuses with 421, so only subclasses
        /// that override it can update.
        /// </summary>
        protected internal virtual void dd()
		{
			throw new ComponentException(421, ibq41n.a("Update is not supported for this component."));
		}
		public ibq41n a6()
		{
			ibq41n ret = this.lo;
			return ret;
		}

		/// <summary>
		/// Loads an externally obtained response. A full &lt;QBXML&gt; reply first goes through the
		/// status check as a Get-style operation 0; any other text is taken as the object's XML
		/// itself. An empty result only clears state.
		/// </summary>
		public virtual void db(ibq41n response)
		{
			da();
			if ((response.f(ibq41n.a("<QBXML>")) != -1))
			{
				response = b((response), 0);
			}
			this.lo = response;
			if (!response.c(ibq41n.a("")))
			{
				c7((response), false);
			}
		}

		public virtual void ai()
		{
			ibq41n message = c8(0, at(), a2());
			a(message, 0);
		}
		/// <summary>
		/// base.d(false) runs before dd(), so it takes effect even when dd() then refuses the
		/// update.
		/// </summary>
		public virtual void aj()
		{
			base.d(false);
			dd();
			ibq41n message = c8(1, a5(), a8());
			a(message, 1);
		}

		public void a7()
		{
			ibq41n message = c8(5, c4(), c5());
			a((message), 5);
		}

		/// <summary>
		/// The id passes through id.a() before the empty check, and an empty id fails with 110. The
		/// message is built directly from c2/c3 without c9, since a Get sends no fields.
		/// </summary>
		public virtual void b(ibq41n id)
		{
			id = id.a();
			if ((id.c(ibq41n.a(""))))
			{
				throw new ComponentException(110, ibq41n.a("An Id must be specified to Get."));
			}
			ibq41n message = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(bg(), c2()), id), c3()), bw());
			a(message, 3);
		}

	    /// <summary>
	    /// Both fail with 401, naming component.field[index]. Subclasses that own linked items
	    /// override them and receive the calls routed by getLinkedField and setLinkedField.
	    /// </summary>
	    internal virtual ibq41n ch(ibq41n component, ibq41n field, int index)
		{
			throw new ComponentException(401, ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("The field does not exist: "), component), ibq41n.a(".")), field), ibq41n.a("["))) + index + "]"));
		}
		internal virtual void cg(ibq41n component, ibq41n field, ibq41n value, int index)
		{
			throw new ComponentException(401, ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("The field does not exist: "), component), ibq41n.a(".")), field), ibq41n.a("["))) + index + "]"));
		}

		/// <summary>
		/// Splits the setting name at the period found by name.f("."). For example, "a1.ItemName"
		/// set to v calls cg("a1", "Item", "&lt;FullName&gt;v&lt;/FullName&gt;", index), and
		/// "a1.ItemId" wraps v in ListId instead.
		/// </summary>
		void setLinkedField(ConfigSetting setting)
		{
			ibq41n fromCompName, fromFieldName, val,name;
			int lkID = -1;

			name = setting.f();
			val = setting.b();
			try
			{
			int lastPeriodIndex = name.f(".");
			lkID = setting.e();
			if ((lastPeriodIndex == -1))
			{
				throw new ComponentException(112, ibq41n.a("Incorrect special field syntax."));
			}
			fromCompName = ibq41n.a(name.a(0, lastPeriodIndex));
			fromFieldName = ibq41n.a(name.a((lastPeriodIndex + 1)));
			if ((fromFieldName.b(ibq41n.a("Name"))))
			{
				fromFieldName = ibq41n.a(fromFieldName.a(0, ((fromFieldName.b()) - 4)));
				val = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<FullName>"), val), ibq41n.a("</FullName>")));
			}
			else if ((fromFieldName.b(ibq41n.a("Id"))))
			{
				fromFieldName = ibq41n.a(fromFieldName.a(0, ((fromFieldName.b()) - 2)));
				val = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a("<ListId>"), val), ibq41n.a("</ListId>")));
			}
			}
			catch (System.Exception)
			{
				throw new ComponentException(112, ibq41n.a("Incorrect special field syntax."));
			}
			cg((fromCompName), (fromFieldName), (val), (lkID));
		}

		/// <summary>
		/// Uses the same split as setLinkedField. A Name suffix, or an Id suffix other than exactly
		/// TransactionId or LineId, fetches the base field and extracts one part of it through a
		/// temporary ListReferenceField.
		/// </summary>
		ibq41n getLinkedField(ConfigSetting setting)
		{
			ibq41n fromCompName, fromFieldName, val;
			int lkID = -1;

			val = setting.f();
			try
			{
			int lastPeriodIndex = val.f(".");
			lkID = setting.e();
			if ((lastPeriodIndex == -1))
			{
				throw new ComponentException(112, ibq41n.a("Incorrect special field syntax."));
			}
			fromCompName = ibq41n.a(val.a(0, lastPeriodIndex));
			fromFieldName = ibq41n.a(val.a((lastPeriodIndex + 1)));
			ibq41n returnOption = ibq41n.a("");

			//handle the 'Name' options for values such as a1.PrintLineQty.Name
			if ((fromFieldName.b(ibq41n.a("Name"))))
			{
				fromFieldName = ibq41n.a(fromFieldName.a(0, ((fromFieldName.b()) - 4)));
				returnOption = ibq41n.a("Name");
			}
			else if (fromFieldName.b(ibq41n.a("Id")) && !fromFieldName.c(ibq41n.a("TransactionId")) && !fromFieldName.c(ibq41n.a("LineId")))
			{
				fromFieldName = ibq41n.a(fromFieldName.a(0, ((fromFieldName.b()) - 2)));
				returnOption = ibq41n.a("Id");
			}

			ibq41n dataFound = ch((fromCompName), (fromFieldName), (lkID));
			if ((returnOption.c(ibq41n.a(""))))
			{
				return dataFound;
			}
			ListReferenceField tmp = new ListReferenceField(null, ibq41n.a(""), ibq41n.a(""), ibq41n.a(""), 0, 0, 2);
			((QBElement)tmp).cb((dataFound));
			// This is the same a()/b() pair that dc uses for NameField and IdField reads.
			if ((returnOption.c(ibq41n.a("Name"))))
			{
				return tmp.a();
			}
			else
			{
				return tmp.b();
			}
			}
			catch (System.Exception e)
			{
				// Component errors, such as the 401 from ch, keep their own code; any other
				// failure becomes 112.
				if (e is ibq41ea)
					throw (ibq41ea)e;
				throw new ComponentException(112, ibq41n.a("Incorrect special field syntax."));
			}
		}

		/// <summary>
		/// Sends a custom-field change for this object and then mirrors it in g/h. It needs a QBXML
		/// version of at least 3.0 and an Id already loaded, which is read through the Id Config
		/// path.
		/// </summary>
		public void b(ibq41n name, ibq41n value)
		{
			if (!ap(ibq41n.a("3.0")))
				throw new ComponentException(752, ibq41n.a("Setting custom fields requires that QBXMLVersion be at least 3.0."));

			ibq41n lkName;

			int elementIndex;
			// Is the name already set?
			lkName = al((name));

			// Get the owner ID for this call
			ibq41c5 cf_request = new ibq41c5(base.s);
			((ibq41ep)cf_request).e(bk());
			// The helper request shares this object's s, kv and the values from bk, b2 and bz, so
			// it talks through the same connection settings.
			cf_request.kv = this.kv;

			//Set up the request object
			cf_request.e((name));
			cf_request.a((value));

			if (this is ibq41aj)
			{
				cf_request.a(1);
			}
			else if (this is ibq41ex)
			{
				cf_request.a(2);
			}
			cf_request.d(c1());

			// Get the object's id
			ConfigSetting idSetting = new ConfigSetting(ibq41n.a("Id"));
			ibq41n ownerID = this.dc(idSetting);
			if ((ownerID == null) || (ownerID.c(ibq41n.a(""))))
			{
				throw new ComponentException(-1, ibq41n.a("You must retreive this object from QuickBooks before setting custom fields."));
			}
			cf_request.f((ownerID));
			cf_request.au(((b2())));
			cf_request.ak((bz()));
	  
			// With no stored value, an empty value sends nothing, and any other value is added
			// with ai(). Otherwise the request goes through aj(). al() returns empty both for a
			// missing name and for an empty stored value.
			if (lkName.c(ibq41n.a("")) && value.c(ibq41n.a("")))
			{
				return ;
			}else if (lkName.c(ibq41n.a(""))){
				cf_request.ai();
			}
			else
			{
				cf_request.aj();
			}
			
			// Store this element/value pair locally
			elementIndex =  g.b((name));
			// A new name is appended and an existing name with a non-empty value is replaced in
			// place. An empty value takes the third branch, which passes the index to the int
			// overload of d on both lists.
			if ((elementIndex == -1))
			{
				g.d((name));
				h.d((value));
				return ;
			}
			else if (!(value.c(ibq41n.a(""))))
			{
				h.a(elementIndex, value);
				return ;
			}
			else
			{
				g.d((elementIndex));
				h.d((elementIndex));
				return ;
			}
		}


		/// <summary>
		/// Compares the string forms with string.Equals, so the match is exact. The first matching
		/// entry returns the h value at the same index.
		/// </summary>
		public ibq41n al(ibq41n name)
		{
			int i;
			ibq41n storedName;

			if ((g == null))
			{
				return ibq41n.a("");
			}
			for (i = 0; (i < g.c()); i += 1)
			{
				storedName = ((ibq41n)(g.e(i)));
				if ((storedName.c().Equals((name).c())))
				{
					return ((ibq41n)(h.e(i)));
				}
			}
			return ibq41n.a("");
		}

		/// <summary>
		/// Clears append-after registrations too, so an appendafter: setting affects only the next
		/// request sent. Custom fields in g/h are kept.
		/// </summary>
		public virtual void da()
		{
			c6();
			e = new ibq41a();
			f = new ibq41a();
			appendAfterNames = new ibq41a();
			appendAfterValues = new ibq41a();
			b3();
		}

		/// <summary>
		/// The branches treat setting.a() true as a read and false as a write. Any name containing
		/// a period is sent to the linked-field handlers before any other check.
		/// </summary>
		protected internal override ibq41n dc(ConfigSetting setting)
		{
			bool reqOnly = true;
			if ((setting.f().a('.') != -1))
			{
				if (!setting.a())
				{
					setLinkedField(setting);
					return ibq41n.a("");
				}
				return getLinkedField(setting);
			}
			else if ((setting.a(ibq41n.a("FullRequest"))))
			{
				if ((!setting.a()))
				{
					// The read returns the bool's text form, "True" or "False". a0, a3 and ao then
					// wrap their output with bg()/bw().
					m = setting.g();
				}
				else
				{
					return ibq41n.a("" + m);
				}
				return ibq41n.a("");
			}
			else if ((setting.a(ibq41n.a("xpath"))))
			{
				if ((!setting.a()))
				{
					ai(setting.b());
				}
				else
				{
					return ay();
				}
				return ibq41n.a("");
			}
			else if ((setting.a(ibq41n.a("XChildren"))))
			{
				if ((setting.a()))
				{
					return ibq41n.a("" + av());
				}
			}
			else if ((setting.a(ibq41n.a("XElement"))))
			{
				if ((setting.a()))
				{
					return ba();
				}
			}
			else if ((setting.a(ibq41n.a("XText"))))
			{
				if ((setting.a()))
				{
					return az();
				}
			}
			else if ((setting.a(ibq41n.a("Get"))))
			{
				// Writing "Get" returns the Get request text for the given id from ao(); reading
				// it returns empty.
				if ((setting.a()))
				{
					return ibq41n.a("");
				}
				return ao((setting.b()));
			}
			else if ((setting.a(ibq41n.a("sendername"))))
			{
				if ((!setting.a()))
				{
					senderName = setting.b();
				}
				else
				{
					return senderName;
				}
				return ibq41n.a("");
			}
			else if ((setting.a(ibq41n.a("senderaddress"))))
			{
				if ((!setting.a()))
				{
					senderAddress = setting.b();
				}
				else
				{
					return senderAddress;
				}
				return ibq41n.a("");
			}
			else if ((setting.a(ibq41n.a("sendrawxml")) && !setting.a()))
			{
				return c(setting.b(), 0);
			}
			else if ((setting.f().g(ibq41n.a("import-")) && setting.a()))
			{
				// Drops the 7 characters of "import-", so "import-MIC" returns the MIC attribute
				// of the last import. Unknown names fail with 401.
				ibq41n elemName = ibq41n.a(setting.f().a(7));
				int ct = 0;
				for(ct = 0; ct < this.importAttrNames.c(); ct += 1)
				{
					if (elemName.Equals((this.importAttrNames.b(ct))))
					{
						break;
					}
				}
				if ((ct >= this.importAttrNames.c()))
				{
					throw new ComponentException(401, ibq41n.a(setting.f(), ibq41n.a(" may not be accessed by a Config query")));
				}
				return ((ibq41n)(this.importAttrValues.b(ct)));
			}
			else if ((setting.a(ibq41n.a("acctsync-import")) && !setting.a()))
			{
				am(setting.b());
			}
			else if ((setting.a(ibq41n.a("forcelineitemupdate"))))
			{
				if ((!setting.a()))
				{
					forceLineItemUpdate = setting.g();
				}
				else
				{
					return ibq41n.a(forceLineItemUpdate ? "True" : "False");
				}
				return ibq41n.a("");
			}
			else if ((setting.f().c().StartsWith("appendafter:")))
			{
				if ((!setting.a()))
				{
					ibq41n fieldName;
					// Drops the 12 characters of "appendafter:" and trims the rest. The entry is
					// used by the next c9 and cleared by da().
					fieldName = ibq41n.a(setting.f().a(12).Trim());
					this.appendAfterNames.d((fieldName));
					this.appendAfterValues.d((setting.b()));
					return ibq41n.a("");
				}
			}
			else
			{
				ibq41n actual_var;
				// A ro- prefix is removed, and reqOnly becomes false, which lets a write reach a
				// field whose ag() is 0 instead of failing with 402.
				if ((setting.f().g(ibq41n.a("ro-"))))
				{
					actual_var = ibq41n.a(setting.f().a(3));
					reqOnly = false;
				}
				else
				{
					actual_var = setting.f();
				}
				actual_var.a();
				
				IntPair fieldnameRet = findField((actual_var));
				
				if ((setting.a()))
				{
					// Field reads are refused with 403 when ag() is 1. Id and Name kinds read the
					// matching part of the list reference.
					if ((fieldnameRet.a >= 0))
					{
						if ((k[fieldnameRet.a].ag() == 1))
						{
							throw new ComponentException(403, ibq41n.a(ibq41n.a("Read access attempted of write only field "), actual_var));
						}
						else if ((fieldnameRet.b == PlainField))
						{
							return k[fieldnameRet.a].az();
						}
						else
						{
							ListReferenceField tempi;
							try
							{
							    tempi = (ListReferenceField) k[fieldnameRet.a];
							}
							catch (System.Exception)
							{
								throw new ComponentException(999, ibq41n.a("Error parsing config name."));
							}
							if ((fieldnameRet.b == IdField))
							{
								return tempi.b();
							}
							else
							{
								return tempi.a();
							}
						}
					}
                    // Names that are not fields are looked up first among custom fields, then
                    // among unmatched returned elements, and finally in the base class.
                    ibq41n lkRet = al((setting.f()));
                    if (!lkRet.c(ibq41n.a("")))
					{
						return lkRet;
					}
					int temp = this.e.b(setting.f());
					if ((temp != -1))
					{
						return ((ibq41n)(this.f.b(temp)));
					}
					else
					{
						return base.dc((setting));
					}
				}
				else
				{
					if ((fieldnameRet.a >= 0))
					{
						if ((k[fieldnameRet.a].ag() == 0))
						{
							if ((reqOnly))
							{
								actual_var = ibq41n.a(ibq41n.a("Write access attempted of read only field "), actual_var);
								throw new ComponentException(402, actual_var);
							}
						}
						// The field is marked changed before the value is stored, so the next Add
						// or Mod includes it.
						k[fieldnameRet.a].d(true);
						if ((fieldnameRet.b == PlainField))
						{
							k[fieldnameRet.a].cb((setting.b()));
						}
						else
						{
							ListReferenceField tempi;
							try
							{
							    tempi = (ListReferenceField) k[fieldnameRet.a];
							}
							catch (System.Exception)
							{
								throw new ComponentException(999, ibq41n.a("Error parsing special field name."));
							}
							if ((fieldnameRet.b == IdField))
							{
								tempi.a((setting.b()));
							}
							else if ((fieldnameRet.b == NameField))
							{
								tempi.b((setting.b()));
							}
						}
						return ibq41n.a("");
					}
					else
					{
						return base.dc((setting));
					}
				}
			}
			return ibq41n.a("");
		}

		/// <summary>
		/// Returns the Add text without sending it. Any component error, such as a missing required
		/// field, yields an empty string instead.
		/// </summary>
		public ibq41n a0()
		{
			try
			{
			if ((m))
			{
				return ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(bg(), at()), c9(0)), a2()), bw());
			}
			return ibq41n.a(ibq41n.a(at(), c9(0)), (a2()));
			}
			catch (ibq41ea)
			{
				return ibq41n.a("");
			}
		}
		
		/// <summary>
		/// Returns the Mod text without sending it, with the same empty result on error.
		/// </summary>
		public ibq41n a3()
		{
			try
			{
			if ((m))
			{
				return ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(bg(), a5()), c9(1)), a8()), bw());
			}
			return ibq41n.a(ibq41n.a(a5(), c9(1)), a8());
			}
			catch (ibq41ea)
			{
				return ibq41n.a("");
			}
		}

		/// <summary>
		/// With m set, the result is wrapped like c8's output; otherwise only the c2/c3 pair around
		/// the id is returned.
		/// </summary>
		public ibq41n ao(ibq41n id)
		{
			id = id.a();
			if ((id.c(ibq41n.a(""))))
			{
				throw new ComponentException(110, ibq41n.a("An Id must be specified to Get."));
			}
			ibq41n ret;
			if ((m))
			{
				ret = ibq41n.a(ibq41n.a(ibq41n.a(ibq41n.a(bg(), c2()), id), c3()), bw());
			}
			else
			{
				ret = ibq41n.a(ibq41n.a(c2(), id), c3());
			}
			return ret;
		}

		/// <summary>
		/// These five methods walk ln, which holds the last reply parsed by b(response, operation).
		/// </summary>
		public void ai(ibq41n xpath)
		{
			ln.m((xpath));
		}
		
		public ibq41n ay()
		{
			ibq41n ret = ln.r();
			return ret;
		}
		
		public int av()
		{
			int ret = ln.n();
			return ret;
		}
		
		public ibq41n ba()
		{
			ibq41n ret = ln.o();
			return ret;
		}
		
		public ibq41n az()
		{
			ibq41n ret = ln.m();
			return ret;
		}

	    /// <summary>
	    /// Kind codes returned by findField in IntPair.b. They tell dc whether to access the field
	    /// directly or one part of its list reference.
	    /// </summary>
	    static int PlainField = 0;
	
	    static int IdField = 1;

	    static int NameField = 2;

	    public static bool q = false;
	}
}
