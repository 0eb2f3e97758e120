/*
 * Builds QBXML request envelopes, parses a quoted name/value connection string into connection
 * settings, and sends requests through le to a local processor, a remote url or an online service.
 * The sends made by bn, ar, av, b1 and b4 all go through c. c re-parses the connection string and
 * routes the request: by bt, which tells whether online tickets are present, and by whether a url
 * is set. It then turns a reply that begins with "Error:" into a ComponentException. bg and bw
 * wrap a request body, and av replaces the message set id after each completed send. b1 opens the
 * connection with mode 101 or an online session ticket, and b4 closes it with mode 102, while
 * tickets obtained online are written back into the string so later re-parses keep them.
 */
using System;
using System.IO;
using nsoftware.core.j2cs;

namespace nsoftware.core
{
	/// <summary>
	/// Settings that dc does not recognise are passed on to the base class's dc.
	/// </summary>
	internal class ibq41ep : ibq41e0
	{
		/// <summary>
		/// Optional event sink; x, y and aq forward to it only when it is set, so events are
		/// dropped while it is null.
		/// </summary>
		public EventSink kv;
		/// <summary>
		/// Defaults to "Unnamed Application" and returns to that when the parsed applicationname
		/// field is empty or parsing fails.
		/// </summary>
		private ibq41n applicationName;
		private ibq41n applicationId;
		private ibq41n companyFile;
		/// <summary>
		/// Holds the url field of the connection string. When it is empty, c talks to the local
		/// processor and b4 removes QBConnectionTicket from the string. Otherwise c passes it, with
		/// user, password and timeout, to the remote path.
		/// </summary>
		public ibq41n m;
		private ibq41n remoteUser;
		private ibq41n remotePassword;
		/// <summary>
		/// 1 single-user, 2 multi-user, 3 don't care, as set from the qbconnectionmode field or
		/// setting; 3 is the default.
		/// </summary>
		private int connectionMode;
		/// <summary>
		/// Current message set id. An empty value leaves out the newMessageSetID attribute, and b3
		/// never refills an empty id, so it stays off until at sets a non-empty one.
		/// </summary>
		protected ibq41n ld;
		/// <summary>
		/// Every send in c goes through this object, and mapConnectionError adds its aex text as
		/// extra error detail; it is created with the same owner as this object.
		/// </summary>
		public ibq41cz le;

		//Constructor
		public ibq41ep(Object owner) : base(owner)
		{
			// Defaults used until the connection string is first parsed; a message set id is made
			// here so the first request already has one.
			applicationName = ibq41n.a("Unnamed Application");
			applicationId = ibq41n.a("");
			companyFile = ibq41n.a("");
			m = ibq41n.a("");
			remoteUser = ibq41n.a("");
			remotePassword = ibq41n.a("");
			ld = newMessageSetId();
			connectionMode = 3;
			le = new ibq41cz(owner);
		}

		/// <summary>
		/// a(int, ibq41n, int) uses x to report status 520, and 530 when ignored, as an event
		/// instead of an error.
		/// </summary>
		public void x(int ior, ibq41n sr)
		{
			if (kv != null)
				kv.a(ior, sr);
		}

		public void y(int ior, ibq41n sr)
		{
			if (kv != null)
				kv.b(ior, sr);
		}

		public void aq(ibq41n sr)
		{
			if (kv != null)
				kv.a(sr);
		}

		/// <summary>
		/// QBXML version, default 3.0; qbxmlHeader raises it to 2.0 for online use when it is
		/// lower, and both the appid connection field and ak overwrite it.
		/// </summary>
		public ibq41n lb = ibq41n.a("3.0");
		public bool lc = true;
		/// <summary>
		/// Delay-after-close value from the delayafterclose field, 0 when missing or not a number;
		/// passed on local and remote sends in c.
		/// </summary>
		internal int p = 0;
		/// <summary>
		/// False until bd finishes; every change to the connection string clears it so bt and bg
		/// parse again before use.
		/// </summary>
		private bool connectionStringParsed = false;
		/// <summary>
		/// Set for the length of c, so a second send while one is running fails with error 732.
		/// </summary>
		private bool busy = false;
		private ibq41n connectionString = ibq41n.a("");
		public static ibq41n ku = ibq41n.a("1.0.2");
		/// <summary>
		/// Fixed headers for versions 1.0, 1.1, 2.0 and CA2.0; any other version gets a header
		/// built around its text in qbxmlHeader.
		/// </summary>
		private static ibq41n kw = ibq41n.a("<?xml version=\"1.0\" ?>\n<!DOCTYPE QBXML PUBLIC \"-//INTUIT//DTD QBXML QBD 1.0//EN\" >\n<QBXML>");
		private static ibq41n kx = ibq41n.a("<?xml version=\"1.0\" ?>\n<!DOCTYPE QBXML PUBLIC \"-//INTUIT//DTD QBXML QBD 1.1//EN\" >\n<QBXML>");
		private static ibq41n ky = ibq41n.a("<?xml version=\"1.0\" ?>\n<?qbxml version=\"2.0\"?>\n<QBXML>");
		private static ibq41n kz = ibq41n.a("<?xml version=\"1.0\" ?>\n<?qbxml version=\"CA2.0\"?>\n<QBXML>");
		/// <summary>
		/// Returned by bw; closes the message set opened by messagesBegin and the QBXML root.
		/// </summary>
		private static ibq41n la = ibq41n.a("</QBXMLMsgsRq></QBXML>");

		/// <summary>
		/// Server certificate bytes from the sslacceptservercert settings; handed only to the
		/// remote send path in c.
		/// </summary>
		protected internal byte[] lf = null;
		/// <summary>
		/// Posting address for online sends in c, changeable through the qboeposturl setting.
		/// </summary>
		protected internal ibq41n z = ibq41n.a("https://apps.quickbooks.com/j/AppGateway");
		/// <summary>
		/// Login address; getFinalSessionTicket appends its query to it unless ab is non-empty, in
		/// which case ab is used whole.
		/// </summary>
		protected internal ibq41n aa = ibq41n.a("https://login.quickbooks.com/j/qbn/sdkapp/connauth");
		protected internal ibq41n ab = ibq41n.a("");
		// *******************************************************************************
		// value returned from a request to Intuit for a session
		protected internal ibq41n ac = ibq41n.a("");
		/// <summary>
		/// Final session ticket. When non-empty, bg adds a ticket sign-on and bt reports online.
		/// getDesktopSessionTicket and getFinalSessionTicket fill it and write it back as
		/// QBOEFinalSessionTicket.
		/// </summary>
		protected internal ibq41n ad = ibq41n.a("");
		private ibq41n qboeLogin = ibq41n.a("");
		private ibq41n qboeConnectionTicket = ibq41n.a("");
		/// <summary>
		/// Shared by the IgnoreQBOEWarnings and QBOEIgnoreUnsupportedFields settings; when true and
		/// online, status 530 becomes an event instead of error 211.
		/// </summary>
		private bool ignoreQboeWarnings = false;
		// enables/disables debug tracing
		private bool debugTrace = false;
		// enables/disables enforcing of maximum field lengths
		private bool enforceMaxLength = true;
		/// <summary>
		/// Firewall and proxy values copied from the connection string by bd; missing fields become
		/// empty strings or 0.
		/// </summary>
		public ibq41n aj = ibq41n.a("");
		public ibq41n lg = ibq41n.a("");
		public int al = 0;
		public int am = 0;
		public ibq41n lh = ibq41n.a("");
		public ibq41n ao = ibq41n.a("");
		public ibq41n li = ibq41n.a("");
		public int lj = 0;
		public int lk = 0;
		public ibq41n ll = ibq41n.a("");
		public ibq41n lm = ibq41n.a("");

		/// <summary>
		/// Picks the XML prologue for lb. The online raise to 2.0 changes the stored version, not
		/// only this header.
		/// </summary>
		private ibq41n qbxmlHeader()
		{
			if (this.bt() && !ap(ibq41n.a("2.0")))
				lb = ibq41n.a("2.0");
			ibq41n qbxml;
			// For example lb "4.0" matches none of the fixed headers and gets the generic form
			// with version="4.0" in the processing instruction.
			if (lb.c("1.0"))
				qbxml = kw;
			else if (lb.c("1.1"))
				qbxml = kx;
			else if (lb.c("2.0"))
				qbxml = ky;
			else if (lb.c("CA2.0"))
				qbxml = kz;
			else
				qbxml = ibq41n.a(ibq41n.a(ibq41n.a("<?xml version=\"1.0\" ?>\n<?qbxml version=\""), lb), ibq41n.a("\"?>\n<QBXML>"));

			return qbxml;
		}

		/**
		 * Returns true if the QBXMLVersion property is at least as high
		 * as the specified version.
		 */
		public bool ap(ibq41n xmlver)
		{
			// For example lb "3.0" with xmlver "2.1" passes neither the "1." nor the "2.0" test in
			// b, so the result is true.
			bool u = b(lb, xmlver);

			return u;
		}

		/**
		 * Determines if the connection should interact with QuickBooks Online.
		 */
		public bool bt()
		{
			bool ok = false;

			// A parse failure here is swallowed and reported as not online instead of propagating.
			if (!this.connectionStringParsed)
			{
				try
				{
					d(false);
				}
				catch (Exception e)
				{
					ok = false;
					return ok;
				}
			}

			// Online when any one of the preliminary session ticket, the connection ticket or the
			// final session ticket is non-empty.
			ok = (ac.c("") == false || qboeConnectionTicket.c("") == false || ad.c("") == false);

			return ok;
		}

		/**
		 * Returns true if the QBXMLVersion property is not later than xmlver.
		 */
		public bool aw(ibq41n xmlver)
		{
			bool ok = false;

			// An empty xmlver means no upper limit, so the result is true.
			if (xmlver.b() == 0)
				ok = true;
			else
			{
				int major1, minor1, major2, minor2;

				ibq41n XML_Version = this.lb;

				// Regional markers are removed from both versions so only the numbers are
				// compared.
				if (xmlver.g("CA") || xmlver.g("OZ") || xmlver.g("AU") || xmlver.g("UK"))
					xmlver = ibq41n.a(xmlver.a(2));

				if (XML_Version.g("CA") || XML_Version.g("OZ") || XML_Version.g("AU") || XML_Version.g("UK"))
					XML_Version = ibq41n.a(XML_Version.a(2));

				// A version that does not split into two integers at a dot makes the check pass.
				try
				{
					int dotIndex = XML_Version.f(".");
					major1 = int.Parse(XML_Version.a(0, dotIndex));
					minor1 = int.Parse(XML_Version.a(dotIndex + 1));

					dotIndex = xmlver.f(".");
					major2 = int.Parse(xmlver.a(0, dotIndex));
					minor2 = int.Parse(xmlver.a(dotIndex + 1));
				}
				catch (Exception e)
				{ return true; }

				// version is greater than xmlver
				if (major1 > major2)
					ok = false;
				// same major version, later minor version
				else if (major1 == major2 && minor1 > minor2)
					ok = false;
				// version is an earlier or equal version
				else
					ok = true;
			}

			return ok;
		}

		/**
		 * Compares two XML Versions: a string should be of the format
		 * "[CA]#.#"
		 */
		public static bool b(ibq41n version, ibq41n xmlver)
		{
			bool u;

			// if blank is specified, it's lowest, so they're equal...
			if (xmlver.c(""))
				u = true;
			else
			{
				// A regional xmlver can only be met by a regional stored version. Both markers are
				// removed before comparing, so "CA2.0" meets "UK2.0".
				if (xmlver.g("CA") || xmlver.g("OZ") || xmlver.g("AU") || xmlver.g("UK"))
				{
					if (version.g("CA") || version.g("OZ") || version.g("AU") || version.g("UK"))
					{
						version = ibq41n.a(version.a(2));
						xmlver = ibq41n.a(xmlver.a(2));
					}
					else
					{
						u = false;
						return u;
					}
				}

				// A regional stored version against a plain xmlver is compared by number alone.
				if (version.g("CA") || version.g("OZ") || version.g("AU") || version.g("UK"))
					version = ibq41n.a(version.a(2));

				// Only the listed thresholds are known; any other xmlver, such as "3.1" or "6.0",
				// gives false. Each branch rejects stored versions below its threshold, so "2.1"
				// meets "2.0" but not "3.0".
				if (xmlver.c("1.1"))
					u = !version.c("1.0");
				else if (xmlver.c("2.0"))
					u = (!version.c("1.0") && !version.c("1.1"));
				else if (xmlver.c("2.1"))
					u = (!version.g("1.") && !version.g("2.0"));
				else if (xmlver.c("3.0"))
					u = (!version.g("1.") && !version.g("2."));
				else if (xmlver.c("4.0"))
					u = (!version.g("1.") && !version.g("2.") && !version.g("3."));
				else if (xmlver.c("4.1"))
					u = (!version.g("1.") && !version.g("2.") && !version.g("3.") && !version.g("4.0"));
				else if (xmlver.c("5.0"))
					u = (!version.g("1.") && !version.g("2.") && !version.g("3.") && !version.g("4."));
				else
					u = false;
			}

			return u;

		}

		/**
		 * Returns the start of a QBXML request: header, online sign-on
		 * (if a session ticket is present) and the message set opening tag.
		 */
		protected internal ibq41n bg()
		{
			// If parsing failed inside bt, that error was swallowed there; calling d here lets it
			// surface as an exception.
			ibq41n u = qbxmlHeader();
			if (!this.connectionStringParsed)
				d(false);

			// A sign-on block is added only when a final session ticket exists; an online
			// connection with only a preliminary ticket gets none.
			if (!(this.ad.c("")))
				u = ibq41n.a(u, ticketSignon());
			u = ibq41n.a(u, this.messagesBegin());

			return u;
		}

		protected internal ibq41n bw()
		{
			ibq41n qbxmlEnd = la;
			return qbxmlEnd;
		}

		public void e(bool a)
		{
			debugTrace = a;
		}

		public void f(bool a)
		{
			enforceMaxLength = a;
		}

		public bool bk()
		{
			bool u = debugTrace;

			return u;
		}

		public bool b0()
		{
			bool u = enforceMaxLength;

			return u;
		}

		public void ax(ibq41n xml)
		{
		}

		/// <summary>
		/// Reads the whole certificate file into lf; on an I/O error lf is cleared before error
		/// 181, so no partial bytes remain.
		/// </summary>
		protected internal void @as(ibq41n sslCertBinary)
		{

			try
			{
				JavaFileInputStream Strm = new JavaFileInputStream(ibq41n.a(sslCertBinary));
				lf = new byte[(int)Strm.b()];
				Strm.a(lf, 0, lf.Length);
				Strm.d();
			}
			catch (IOException e)
			{
				lf = null;
				throw new ComponentException(181, ibq41n.a("Could not open certificate file."));
			}
		}


		/// <summary>
		/// Splits the connection string into names and values: an '=' outside quotes ends a name,
		/// and each pair of double quotes encloses a value. Only double quotes count because au has
		/// already rewritten single-quoted values. For example name1="a=b" name2="c" yields two
		/// names with values a=b and c, since the quoted '=' is skipped.
		/// </summary>
		public void bd()
		{

			try
			{
				ibq41cq Names = new ibq41cq();
				ibq41cq Values = new ibq41cq();
				byte[] QBCS = ibq41c8.b(connectionString);
				int j = 0;
				bool between = false;
				int i;
				for (i = j = 0; i < QBCS.Length; i++)
				{
					switch ((char)QBCS[i])
					{
					case '=':
						if (between)
							break;
						Names.b(ibq41n.a(new ibq41n(QBCS, j, i - j).a().c()));
						j = i + 1;
						between = false;
						break;
					case '\"':
						if (between == true)
							Values.b(new ibq41n(QBCS, j, i - j));
						j = i + 1;
						between = !between;
						break;
					}
				}
				// Unbalanced input, such as a name with no quoted value, makes the counts differ
				// and throws ibq41ea, which the catch below rethrows unchanged.
				if (Names.a() != Values.a())
					throw new ibq41ea();

				applicationName = getField(Names, Values, ibq41n.a("applicationname"));
				if (applicationName.c(""))
					applicationName = ibq41n.a("Unnamed Application");
				applicationId = getField(Names, Values, ibq41n.a("applicationid"));
				companyFile = getField(Names, Values, ibq41n.a("companyfile"));
				m = getField(Names, Values, ibq41n.a("url"));
				remoteUser = getField(Names, Values, ibq41n.a("user"));
				remotePassword = getField(Names, Values, ibq41n.a("password"));
				// Numeric fields that are missing or not integers become 0; the timeout field is
				// stored in base.c.
				base.c = getIntField(Names, Values, ibq41n.a("timeout"));
				p = getIntField(Names, Values, ibq41n.a("delayafterclose"));

				ac = getField(Names, Values, ibq41n.a("qboesessionticket"));
				ad = getField(Names, Values, ibq41n.a("qboefinalsessionticket"));
				qboeConnectionTicket = getField(Names, Values, ibq41n.a("qboeconnectionticket"));
				qboeLogin = getField(Names, Values, ibq41n.a("qboelogin"));

				// firewall:
				aj = getField(Names, Values, ibq41n.a("firewallhost"));
				lg = getField(Names, Values, ibq41n.a("firewallpassword"));
				al = getIntField(Names, Values, ibq41n.a("firewallport"));
				am = getIntField(Names, Values, ibq41n.a("firewalltype"));
				lh = getField(Names, Values, ibq41n.a("firewalluser"));

				// proxy
				ao = getField(Names, Values, ibq41n.a("proxyauthorization"));
				li = getField(Names, Values, ibq41n.a("proxypassword"));
				lj = getIntField(Names, Values, ibq41n.a("proxyport"));
				lk = getIntField(Names, Values, ibq41n.a("proxyssl"));
				ll = getField(Names, Values, ibq41n.a("proxyserver"));
				lm = getField(Names, Values, ibq41n.a("proxyuser"));

				ibq41n appid = getField(Names, Values, ibq41n.a("appid"));
				ibq41n qbconnectionmode = ibq41n.a(getField(Names, Values, ibq41n.a("qbconnectionmode")).c());

				// A non-empty appid field replaces the stored QBXML version through ak.
				if (!appid.c(""))
					ak(appid);
				// Mode names other than these three leave the current mode as it was.
				if (qbconnectionmode.c("dontcare"))
					an(3);
				else if (qbconnectionmode.c("singleusermode"))
					an(1);
				else if (qbconnectionmode.c("multiusermode"))
					an(2);

				// Set only after every field is read, so a failure leaves the string marked
				// unparsed and the next use tries again.
				connectionStringParsed = true;

			}
			catch (Exception e)
			{
				// Other failures reset the application name, id, company file, url and delay, then
				// report error 110.
				if (e is ibq41ea)
					throw (ibq41ea)e;
				applicationName = ibq41n.a("Unnamed Application");
				applicationId = ibq41n.a("");
				companyFile = ibq41n.a("");
				m = ibq41n.a("");
				p = 0;
				throw new ComponentException(110, ibq41n.a("Invalid value for QBConnectionString."));
			}

		}

		/// <summary>
		/// Returns the value at the same index as the name, which relies on bd adding names and
		/// values in matching order; a missing name gives an empty string.
		/// </summary>
		private ibq41n getField(ibq41cq Names, ibq41cq Values, ibq41n fieldName)
		{

			int i = Names.a(fieldName);
			ibq41n v;
			if (i == -1)
				v = ibq41n.a("");
			else
				v = ibq41n.a(ibq41n.a(Values.a(i)));

			return v;
		}

		/// <summary>
		/// Any parse failure, including an empty or missing field, yields 0 rather than an error.
		/// </summary>
		private int getIntField(ibq41cq Names, ibq41cq Values, ibq41n fieldName)
		{
			try
			{
				return int.Parse(ibq41n.a(getField(Names, Values, fieldName)));
			}
			catch (Exception e)
			{
				return 0;
			}

		}



		/// <summary>
		/// The flag is ignored; each call re-parses the whole connection string through bd.
		/// </summary>
		public void d(bool q)
		{
			bd();
		}

		private void removeConnectionTicket()
		{
			removeConnectionStringField(ibq41n.a("QBConnectionTicket"));
		}

		/// <summary>
		/// Removes any existing copy first so the field appears once, then appends it with a
		/// leading space. For example QBOEFinalSessionTicket with T adds
		/// QBOEFinalSessionTicket="T".
		/// </summary>
		private void setConnectionStringField(ibq41n hdrFieldName, ibq41n value)
		{
			removeConnectionStringField(hdrFieldName);
			ibq41n field = ibq41n.a(ibq41n.a(ibq41n.a(" "), hdrFieldName), ibq41n.a("=\""));
			field = ibq41n.a(ibq41n.a(field, value), ibq41n.a("\""));
			connectionString = ibq41n.a(connectionString, field);
		}

		/// <summary>
		/// Clears the parsed flag even when the field is absent, so the next use re-parses. When
		/// present, the text from the field name through the closing quote of its value is cut out,
		/// and a single quote after the name is looked for before a double quote. Any exception
		/// leaves the string as it was.
		/// </summary>
		private void removeConnectionStringField(ibq41n field)
		{
			connectionStringParsed = false;

			ibq41n newStr;
			int i = connectionString.f(ibq41n.a(field));
			if (i != -1)
			{
				try
				{
					int single = connectionString.a("'", i);
					int Double = connectionString.a("\"", i);
					if (single != -1)
					{
						int single2 = connectionString.a("'", single + 1);
						newStr = ibq41n.a(connectionString.a(0, i));
						if (single2 < connectionString.b())
							newStr = ibq41n.a(newStr, ibq41n.a(connectionString.a(single2 + 1)));
						connectionString = newStr;
					}
					else if (Double != -1)
					{
						int Double2 = connectionString.a("\"", Double + 1);
						newStr = ibq41n.a(connectionString.a(0, i));
						if (Double2 < connectionString.b())
							newStr = ibq41n.a(newStr, ibq41n.a(connectionString.a(Double2 + 1)));
						connectionString = newStr;
					}
				}
				catch (Exception e)
				{ }
			}
		}

		public void au(ibq41n srSetup)
		{
			connectionStringParsed = false;
			// Callers may not supply QBConnectionTicket (error 871). When the current string holds
			// one and a different string is set, b4 closes the connection first. Setting the same
			// string again skips both checks.
			if (!srSetup.c(ibq41n.a(connectionString)))
			{
				if (srSetup.f("QBConnectionTicket") != -1)
					throw new ComponentException(871, ibq41n.a("You may not set QBConnectionTicket. This value is readonly."));
				else if (connectionString.f("QBConnectionTicket") != -1)
				{
					b4();
				}
			}

			// The value interrupt is a command: it calls le.e and b3 and keeps the stored
			// connection string.
			if (srSetup.c("interrupt"))
			{
				this.le.e();
				b3();
			}
			else
			{
				JStringBuilder strTemp = new JStringBuilder();
				// Rewrites each value's opening and closing quote as a double quote. A quote of
				// the other kind inside a value is copied as is. A closing quote must be followed
				// by a space or end the string, else error 110. For example user='bob' pass="it's"
				// becomes user="bob" pass="it's".
				int state = 0; // Can be 0 (not in quote), 1 for ''s, 2 for "'s
				for (int i = 0; i < srSetup.b(); i++)
				{
					char c = srSetup.b(i);
					switch (c)
					{
					case '\'':
						switch (state)
						{
						case 0:
							strTemp.a('\"');
							state = 1;
							break;
						case 1:
							if (i == srSetup.b() - 1 || srSetup.b(i + 1) == ' ')
							{
								strTemp.a('\"');
								state = 0;
							}
							else
							{
								throw new ComponentException(110, ibq41n.a("Invalid value for QBConnectionString (single quotes are not allowed inside single-quoted values - use double quotes instead)."));
							}
							break;
						default:
							strTemp.a(srSetup.b(i));
							break;
						}
						break;
					case '\"':
						switch (state)
						{
						case 0:
							strTemp.a('\"');
							state = 2;
							break;
						case 2:
							if (i == srSetup.b() - 1 || srSetup.b(i + 1) == ' ')
							{
								strTemp.a('\"');
								state = 0;
							}
							else
							{
								throw new ComponentException(110, ibq41n.a("Invalid value for QBConnectionString (double quotes are not allowed inside double-quoted values - use single quotes instead)."));
							}
							break;
						default:
							strTemp.a(srSetup.b(i));
							break;
						}
						break;
					default:
						strTemp.a(srSetup.b(i));
						break;
					}
				}
				connectionString = strTemp.b();
			}
		}

		public ibq41n b2()
		{
			ibq41n u = connectionString;

			return u;
		}

		public ibq41n bz()
		{
			ibq41n u = lb;

			return u;
		}

		/// <summary>
		/// bd and b1 call this rather than setting lb directly, so an override also sees those
		/// changes.
		/// </summary>
		public virtual void ak(ibq41n d)
		{
			lb = d;
		}

		public void at(ibq41n d)
		{
			ld = d;
		}

		public ibq41n bi()
		{
			ibq41n d = ld;

			return d;
		}

		public int bp()
		{
			int u = this.connectionMode;

			return u;
		}

		public void an(int mode)
		{
			this.connectionMode = mode;
		}

		/// <summary>
		/// Local date in yyyy-MM-dd form for ClientDateTime.
		/// </summary>
		private ibq41n dateString()
		{

			try
			{
				return ibq41n.a(DateTime.Now.ToString("yyyy-MM-dd"));
			}
			catch (Exception e)
			{
				throw new ComponentException(999, ibq41n.a("Unable to create date string."));
			}
		}

		/// <summary>
		/// Builds the sign-on block that bg inserts for online requests; needs a final session
		/// ticket and an application id, else error 201.
		/// </summary>
		private ibq41n ticketSignon()
		{

			if (ad.c(""))
				throw new ComponentException(201, ibq41n.a("You have not connected to QuickBooks Online."));
			if (applicationId.c(""))
				throw new ComponentException(201, ibq41n.a("Application ID not specified."));

			ibq41n ticketLogin = ibq41n.a("");

			ticketLogin = ibq41n.a(ticketLogin, ibq41n.a("<SignonMsgsRq><SignonTicketRq>"));
			ticketLogin = ibq41n.a(ticketLogin, ibq41n.a(ibq41n.a(ibq41n.a("<ClientDateTime>"), dateString()), ibq41n.a("</ClientDateTime>")));
			ticketLogin = ibq41n.a(ticketLogin, ibq41n.a(ibq41n.a(ibq41n.a("<SessionTicket>"), ad), ibq41n.a("</SessionTicket>")));
			ticketLogin = ibq41n.a(ticketLogin, ibq41n.a("<Language>English</Language>"));
			ticketLogin = ibq41n.a(ticketLogin, ibq41n.a(ibq41n.a(ibq41n.a("<AppID>"), applicationId), ibq41n.a("</AppID>")));
			ticketLogin = ibq41n.a(ticketLogin, ibq41n.a("<AppVer>1.0</AppVer>"));
			ticketLogin = ibq41n.a(ticketLogin, ibq41n.a("</SignonTicketRq></SignonMsgsRq>"));

			return ticketLogin;

		}


		/// <summary>
		/// Sign-on used to obtain a session ticket when no preliminary ticket exists; needs an
		/// application id and login, while an empty connection ticket is sent as it is.
		/// </summary>
		private ibq41n desktopSignon()
		{

			if (applicationId.c(""))
			{
				throw new ComponentException(201, ibq41n.a("Application ID not specified."));
			}
			if (qboeLogin.c(""))
			{
				throw new ComponentException(201, ibq41n.a("QBOE login not specified."));
			}

			ibq41n desktopLogin = ibq41n.a("");

			desktopLogin = ibq41n.a(desktopLogin, ibq41n.a("<SignonMsgsRq><SignonDesktopRq>"));
			desktopLogin = ibq41n.a(desktopLogin, ibq41n.a(ibq41n.a(ibq41n.a("<ClientDateTime>"), dateString()), ibq41n.a("</ClientDateTime>")));
			desktopLogin = ibq41n.a(desktopLogin, ibq41n.a(ibq41n.a(ibq41n.a("<ApplicationLogin>"), qboeLogin), ibq41n.a("</ApplicationLogin>")));
			desktopLogin = ibq41n.a(desktopLogin, ibq41n.a(ibq41n.a(ibq41n.a("<ConnectionTicket>"), qboeConnectionTicket), ibq41n.a("</ConnectionTicket>")));
			desktopLogin = ibq41n.a(desktopLogin, ibq41n.a("<Language>English</Language>"));
			desktopLogin = ibq41n.a(desktopLogin, ibq41n.a(ibq41n.a(ibq41n.a("<AppID>"), applicationId), ibq41n.a("</AppID>")));
			desktopLogin = ibq41n.a(desktopLogin, ibq41n.a("<AppVer>1.0</AppVer>"));
			desktopLogin = ibq41n.a(desktopLogin, ibq41n.a("</SignonDesktopRq></SignonMsgsRq>"));
			return desktopLogin;

		}

		private void getDesktopSessionTicket()
		{

			ad = ibq41n.a("");

			// The request holds only the header and the desktop sign-on, without a message set; av
			// sends it through c and then replaces the message set id.
			ibq41n sendTicket = ibq41n.a(ibq41n.a(qbxmlHeader(), desktopSignon()), ibq41n.a("</QBXML>"));
			sendTicket = av(sendTicket);

			ibq41ea err = null;

			XmlUtil XML = new XmlUtil();
			try
			{

				XML.p();
				((XmlParser)XML).d(true);
				XML.k(sendTicket);
				// A status error is held and thrown after the try so the catch does not replace it
				// with the generic 901 error.
				err = a(XML, 0, ibq41n.a("/QBXML/SignonMsgsRs/SignonDesktopRs"));
				if (err == null)
				{
					XML.m(ibq41n.a("/QBXML/SignonMsgsRs/SignonDesktopRs/SessionTicket"));
					ad = XML.m();
					// Written back because each send re-parses the connection string, which would
					// otherwise reset ad from the string.
					setConnectionStringField(ibq41n.a("QBOEFinalSessionTicket"), ad);
				}
			}
			catch (Exception e)
			{
				throw new ComponentException(901, ibq41n.a("Internal error in XML Parser (ParseForReturnedObject)"));
			}

			if (err != null)
				throw err;
		}

		private void getFinalSessionTicket()
		{
			// Make sure the session ticket, connection ticket and application ID are set
			if (ac.c(""))
				throw new ComponentException(651, ibq41n.a("You do not have a preliminary QBOE session ticket."));
			if (qboeConnectionTicket.c(""))
				throw new ComponentException(651, ibq41n.a("You do not have a QBOE connection ticket."));
			if (applicationId.c(""))
				throw new ComponentException(651, ibq41n.a("You have not specified your ApplicationID."));

			// Requests the final ticket from the login address, passing the application id, the
			// connection ticket and the preliminary ticket in the query.
			ibq41ab finalSessionTicketRequest = new ibq41ab(new ibq41ck(), new object());
			ibq41n postURL = aa;
			ibq41n query = ibq41n.a(ibq41n.a(ibq41n.a("?serviceid=2004&appid="), applicationId), ibq41n.a(""));
			query = ibq41n.a(ibq41n.a(ibq41n.a(query, qboeConnectionTicket), ibq41n.a("&sessiontkt=")), ac);
			postURL = ibq41n.a(postURL, query);

			// A non-empty qboeabsoluteloginurl replaces the whole address, query included.
			if (!ab.c(""))
				postURL = ab;
			finalSessionTicketRequest.f(0);
			finalSessionTicketRequest.a5(postURL);
			byte[] ticketData = finalSessionTicketRequest.a7();

			ibq41n ticketDataString = ibq41c8.b(ticketData);
			// The reply must begin with 000 and carry at least one more character; the rest,
			// trimmed, is the ticket. For example 000ABC gives ABC, while 001ABC fails with error
			// 651.
			if (ticketDataString.b() < 4)
				throw new ComponentException(651, ibq41n.a("Unable to connect to QuickBooks Online. (Could not obtain final session ticket.)"));

			ibq41n code = ibq41n.a(ticketDataString.a(0, 3));
			if (!code.c("000"))
				throw new ComponentException(651, ibq41n.a("Unable to connect to QuickBooks Online. (Could not obtain final session ticket.)"));

			ad = ibq41n.a(ticketDataString.a(3).Trim());
			// Written back for the same reason as in getDesktopSessionTicket.
			setConnectionStringField(ibq41n.a("QBOEFinalSessionTicket"), ad);
		}

		/// <summary>
		/// Reads the status code and message at path and maps them with the status-code overload. A
		/// mapped error number of 0, as for an informational status, means success and returns
		/// null. Any failure, such as a missing element or a code that is not a number, becomes
		/// error 901.
		/// </summary>
		protected internal ComponentException a(XmlUtil XML, int il, ibq41n path)
		{

			try
			{
				XML.m(path);
				int code = int.Parse(ibq41n.a(XML.b(1)));

				ComponentException err = a(code, ibq41n.a(ibq41n.a("QuickBooks Online login failed: "), XmlUtil.e(XML.b(3))), il);

				if (err.q() == 0)
					return null;
				else
					return err;
			}
			catch (Exception e)
			{
				throw new ComponentException(901, ibq41n.a("Internal error in XML Parser (ParseForReturnedObject)"));
			}
		}

		private ibq41n messagesBegin()
		{

			ibq41n qbxmlBegin;
			// Online requests, and any request while ld is empty, leave out newMessageSetID.
			if (ld.c("") || this.bt())
				qbxmlBegin = ibq41n.a("<QBXMLMsgsRq onError = \"stopOnError\">");
			else
				qbxmlBegin = ibq41n.a(ibq41n.a(ibq41n.a("<QBXMLMsgsRq newMessageSetID = \""), ld), ibq41n.a("\" onError=\"stopOnError\">"));

			return qbxmlBegin;
		}

		/// <summary>
		/// Replaces the message set id only while one is in use; av and the interrupt command call
		/// it.
		/// </summary>
		protected internal void b3()
		{
			if (!ld.c(""))
				ld = newMessageSetId();
		}

		private static int messageSetCounter = 0;
		private ibq41n newMessageSetId()
		{

			// Joins the object's hash code, the tick count modulo 100000000 and a counter raised
			// before use; for example hash 42, remainder 1234 and the first call give 42-1234-1.
			// The counter is static, so all instances share it.
			ibq41n randomID = ibq41n.a(GetHashCode() + "-" + DateTime.Now.Ticks % 100000000L + "-" + (++messageSetCounter));
			return randomID;

		}

		/// <summary>
		/// Maps a QBXML status code to a ComponentException, where an error number of 0 means the
		/// status counts as success. Code 2020 gets a fixed message, and codes of 1000 and up are
		/// translated by ComponentException.b with the status message kept.
		/// </summary>
		protected internal ComponentException a(int errorCode, ibq41n errorString, int i)
		{

			ComponentException e;

			if (errorCode == 2020)
			{
				int err = ComponentException.b(errorCode);
				e = new ComponentException(err, ibq41n.a("Session authentication required for this connection: you must specify QBOESessionTicket before connecting."));
			}
			else if (errorCode >= 1000)
			{
				int err = ComponentException.b(errorCode);
				e = new ComponentException(err, errorString);
			}
			else switch (errorCode)
			{
				// HIGH LEVEL STATUS CODES SENT TO ERROR EVENT
			case 500:
				e = new ComponentException(702, errorString);
				break; // INPUT ERROR
			case 510:
				e = new ComponentException(510, errorString);
				break; // OUTPUT ERROR
			case 520:
				// Informational status: the message goes to the x event and the result counts as
				// success.
				x(520, errorString);
				e = new ComponentException(0);
				break; // INFORM
			case 530:
				// A warning becomes error 211 unless the connection is online and the ignore flag
				// is on, in which case it is reported like 520.
				if (this.bt() && this.ignoreQboeWarnings)
				{
					x(530, errorString);
					e = new ComponentException(0);
				}
				else
				{
					e = new ComponentException(211, errorString);
				}
				break; // WARNING
			default:
				// Any other code of 500 or more becomes error 999 with the code in the text; codes
				// below 500, such as 0, count as success.
				if (errorCode >= 500)
					e = new ComponentException(999, ibq41n.a(ibq41n.a("Unrecognized QuickBooks warning: " + errorCode + ": "), errorString));
				else
					e = new ComponentException(0);
				break;

			}

			return e;

		}

		private ComponentException mapConnectionError(int errorCode, ibq41n errorString)
		{
			// Maps a failure code from a send to a component error number and text. Listed codes
			// have fixed text or none, in which case the exception carries only the number. Only
			// codes reaching the default branch get the code and le.aex suffix.
			int errorValue = 0;
			ibq41n errorText = ibq41n.a("");

			switch (errorCode)
			{
			case 12345:
				errorValue = 880;
				errorText = ibq41n.a("Communication was manually interrupted.");
				break;
			case ((int) -2147220480): //0x80040400:
				errorValue = 901;
				errorText = ibq41n.a("XML Generation Error. The request that was issued could not be understood by the Quickbooks request processor. Please check the QBXML Version to make sure your request is supported.");
				break;
			case ((int) -2147220479): //0x80040401:
				errorValue = 601;
				break;
			case ((int) -2147220477): //0x80040403:
				errorValue = 602;
				break;
			case ((int) -2147220476): //0x80040404:
				errorValue = 603;
				break;
			case ((int) -2147220475): //0x80040405:
				errorValue = 604;
				errorText = ibq41n.a("The software to support QuickBooks interaction has not been installed on your system.");
				break;
			case ((int) -2147220474): //0x80040406:
				errorValue = 605;
				errorText = ibq41n.a("Company file does not exist, or is of an incorrect version.");
				break;
			case ((int) -2147220473): //0x80040407:
				errorValue = 604;
				errorText = ibq41n.a("The installation of QuickBooks is incomplete.");
				break;
			case ((int) -2147220472): //0x80040408:
				errorValue = 606;
				break;
			case ((int) -2147220471): //0x80040409:
				errorValue = 605;
				errorText = ibq41n.a("The version of QuickBooks currently running cannot work with the specified file.");
				break;
			case ((int) -2147220470): //0x8004040A:
				errorValue = 602;
				errorText = ibq41n.a("There is a different file open.");
				break;
			case ((int) -2147220464):  //0x80040410:
				errorValue = 607;
				break;
			case ((int) -2147220460): //0x80040414:
				errorValue = 608;
				break;
			case ((int) -2147220459): //0x80040415:
				errorValue = 609;
				break;
			case ((int) -2147220458): //0x80040416:
				errorValue = 610;
				errorText = ibq41n.a("If QuickBooks is not running, a file must be specified.");
				break;
			case ((int) -2147220457): //0x80040417:
				// if no file is open in QB
				errorValue = 610;
				errorText = ibq41n.a("If no file is open in QuickBooks, a file must be specified.");
				break;
			case ((int) -2147220456): //0x80040418:
				errorValue = 611;
				errorText = ibq41n.a("This application has not accessed this QuickBooks company data file before. The QuickBooks administrator must grant permission to access this file for the first time.");
				break;
			case ((int) -2147220455): //0x80040419:
				errorValue = 611;
				errorText = ibq41n.a("The application's certificate is invalid.");
				break;
			case ((int) -2147220454): //0x8004041A:
				errorValue = 611;
				errorText = ibq41n.a("Access denied. This application does not have permission to access this QuickBooks company data file. The QuickBooks administrator may grant permission through the Integrated Application preferences.");
				break;
			case ((int) -2147220451): //0x8004041D:
				errorValue = 611;
				errorText = ibq41n.a("Automatic login access denied. If automatic login is required, the QuickBooks administrator may grant permission through the Integrated Application preferences.");
				break;
			case ((int) -2147220450): //0x8004041E:
				errorValue = 611;
				errorText = ibq41n.a("The application's certificate is expired. If you want to allow automatic access, log on to QuickBooks, try again, and click \"Allow Always\" when you are notified that the certificate has expired.");
				break;
			case ((int) -2147220445): //0x80040423:
				errorValue = 751;
				errorText = ibq41n.a("This instance of QuickBooks does not support the requested QBXMLVersion. Please ensure that the QBXMLVersion property is set for the correct version of Quickbooks.");
				break;
			case ((int) -2147220449): //0x8004041F:
				errorValue = 603;
				errorText = ibq41n.a("QuickBooks Basic does not support integrated applications.");
				break;
			case ((int) -2147220448): //0x80040420:
				errorValue = 611;
				errorText = ibq41n.a("Access denied by the user.");
				break;
			case ((int) -2147220446): //0x80040422:
				errorValue = 612;
				errorText = ibq41n.a("QuickBooks cannot be accessed at this time. Another application is interacting with QuickBooks and both cannot run simultaneously.");
				break;
			case ((int) -2147220452): //0x8004041C:
				errorValue = 820;
				errorText = ibq41n.a("A QuickBooks internal error has occurred. (Suggested workaround: Try setting DelayAfterClose in QBConnectionString.)");
				break;
			case ((int) -2147220468): //0x8004040C:
				errorValue = 821;
				errorText = ibq41n.a("An attempt was made to use a session that was not properly initiated.");
				break;
			case ((int) -2147220467): //0x8004040D:
				errorValue = 822;
				errorText = ibq41n.a("An attempt was made to use a connection that is invalid or was previously closed.");
				break;
			case ((int) -2147220465): //0x8004040F:
				errorValue = 821;
				errorText = ibq41n.a("An attempt was made to use a connection that was not properly initiated.");
				break;
			case ((int) -2147220466): //0x8004040E:
				errorValue = 823;
				errorText = ibq41n.a("Not enough memory.");
				break;
			case ((int) -2147220453): //0x8004041B:
				errorValue = 824;
				errorText = ibq41n.a("Unable to lock the necessary information to allow this application access to the company file. Try again later.");
				break;
			case ((int) -2147220442): //0x80040426:
				errorValue = 699;
				errorText = ibq41n.a("Scripts are not allowed to call QBXMLRP.");
				break;
			case ((int) -2147220441): //0x80040427:
				errorValue = 699;
				errorText = ibq41n.a("Unregistered QuickBooks.");
				break;
			case ((int) -2147220440): //0x80040428:
				errorValue = 699;
				errorText = ibq41n.a("The current request processor does not support the request.");
				break;
			case ((int) -2147220439): //0x80040429:
				errorValue = 699;
				errorText = ibq41n.a("The current messageset is not supported.");
				break;
			case ((int) -2147220438): //0x8004042A:
				errorValue = 699;
				errorText = ibq41n.a("Remote access is not allowed.");
				break;
			case ((int) -2147220437): //0x8004042B:
				errorValue = 699;
				errorText = ibq41n.a("Unsupported interface.");
				break;
			case ((int) -2147220436): //0x8004042C:
				errorValue = 699;
				errorText = ibq41n.a("Certificate has been revoked.");
				break;
			case ((int) -2147220478): //0x80040402:
				errorValue = 699;
				errorText = ibq41n.a("Unexpected error. Check the qbsdklog.txt file for possible, additional information.");
				break;
			case ((int) -2147220469): //0x8004040B:
				errorValue = 699;
				errorText = ibq41n.a("Could not get the name of the current QuickBooks company data file. ");
				break;
			case ((int) -2147220463): //0x80040411:
				errorValue = 699;
				errorText = ibq41n.a("Before calling the BeginSession method, you must call the EndSession method to terminate the current session.");
				break;
			case ((int) -2147220462): //0x80040412:
				errorValue = 699;
				errorText = ibq41n.a("You cannot make multiple successive calls to the OpenConnection method. Call CloseConnection before calling OpenConnection again. ");
				break;
			case ((int) -2147220461): //0x80040413:
				errorValue = 699;
				errorText = ibq41n.a("QuickBooks does not support the rollbackOnError value of the onError attribute. ");
				break;
			case ((int) -2147220444): //0x80040424:
				errorValue = 699;
				errorText = ibq41n.a("QuickBooks did not finish its initialization. Please try again later. ");
				break;
			case ((int) -2147220443): //0x80040425:
				errorValue = 699;
				errorText = ibq41n.a("Invalid parameter.");
				break;
			default:
				// The 0x80040421 code uses the returned message only when one came with it;
				// otherwise it falls to the range test below.
				if ((errorString.b()) > 0 && errorCode == -2147220447) //0x80040421:
				{
					errorValue = 699;
					errorText = ibq41n.a(ibq41n.a("Error returned from QuickBooks: "), errorString);
				}
				else if (errorCode >= -2147220480 && errorCode <= -2147220443) //0x80040400-0x80040425:
				{
					errorValue = 699;
					errorText = ibq41n.a("The connection to QuickBooks failed, due to an error of type " + errorCode + ".");
				}
				else if (errorCode == -2) //version not supported
				{
					errorValue = 850;
					errorText = ibq41n.a("A required update to QuickBooks must be installed. Please download and run the latest QuickBooks update from Intuit, and try again.");
				}
				else if (errorCode == -1) //unknown error
				{
					errorValue = 699;
					errorText = ibq41n.a("The connection to QuickBooks failed for an unknown reason.");
				}
				else if (errorCode == -4)
				{
					// -4 takes its whole text from le.aex.
					errorValue = 881;
					errorText = this.le.aex;
				}
				else if (errorCode == -3)
				{
					errorValue = 851;
					errorText = ibq41n.a("The Remote Connector was unable to communicate with QuickBooks on the remote machine. Please ensure that QuickBooks 2002 Pro or higher is installed on the remote machine, with all available updates.");
				}
				else
				{
					errorValue = 851;
					errorText = ibq41n.a("Unable to find the QuickBooks Request Processor on your system. Please make sure that QuickBooks 2002 Pro or higher is installed on your system.");
				}

				// For example code -1 gives the unknown-reason text, then (Error: and the code as
				// formatted by ibq41c8.a, any le.aex detail after a dash, and a closing ")."
				errorText = ibq41n.a(errorText, ibq41n.a(ibq41n.a(" (Error: "), ibq41c8.a(errorCode)));
				if (this.le.aex.b() > 0)
					errorText = ibq41n.a(errorText, ibq41n.a(ibq41n.a(" - "), this.le.aex));
				errorText = ibq41n.a(errorText, ibq41n.a(")."));
				break;
			}
			ComponentException QBError;
			// With no text the exception is built from the number alone.
			if (errorText.c(""))
				QBError = new ComponentException(errorValue);
			else
				QBError = new ComponentException(errorValue, errorText);
			return QBError;
		}

		public ibq41n ar(ibq41n oldMessageSetID)
		{
			// Asks whether an earlier message set was processed: the request names the id as both
			// old and new id and holds no messages. It is sent through c directly, not av, so ld
			// is not replaced.
			ibq41n msgsBegin = ibq41n.a(ibq41n.a(ibq41n.a("<QBXMLMsgsRq oldMessageSetID = \""), oldMessageSetID), ibq41n.a("\" newMessageSetID = \""));
			msgsBegin = ibq41n.a(ibq41n.a(msgsBegin, oldMessageSetID), ibq41n.a("\" onError=\"stopOnError\">"));
			ibq41n str = ibq41n.a(qbxmlHeader(), ibq41n.a(msgsBegin, bw()));

			ibq41n QBXML = c(str, 0);

			try
			{
				XmlParser doc = new XmlParser(null, null);
				doc.p();
				doc.d(true);
				doc.k(QBXML);
				doc.m(ibq41n.a(""));
				// An empty reply, or a first response element with no statusCode entry, both read
				// as not processed.
				if (doc.n() == 0)
					return ibq41n.a("Request not processed.");
				doc.m(ibq41n.a("/QBXML/QBXMLMsgsRs/[1]"));

				ibq41n statusXPath = ibq41n.a("");
				int i;
				for (i = 0; i < doc.j(); i++)
				{
					if (doc.c(i + 1).c("statusCode"))
						statusXPath = doc.b(i + 1);
				}
				if (statusXPath.c(""))
					return ibq41n.a("Request not processed.");
				int code;
				ibq41n statusMessageXPath = ibq41n.a("");
				try
				{
					code = int.Parse(ibq41n.a(statusXPath));

					for (i = 0; i < doc.j(); i++)
					{
						if (doc.c(i + 1).c("statusMessage"))
							statusMessageXPath = doc.b(i + 1);
					}
				}
				catch (Exception e)
				{
					throw new ComponentException(901, ibq41n.a("Failed to parse status in CheckRequestStatus."));
				}
				// Codes of 1000 and up return the translated number and status message; lower
				// codes return an empty string, meaning processed without error.
				if (code >= 1000)
					return ibq41n.a(ibq41n.a(ComponentException.b(code) + ": "), statusMessageXPath);
				else
					return ibq41n.a("");
			}
			catch (ibq41ea ex)
			{
				// Parser failures of type ibq41ea become error 901 with their text.
				throw new ComponentException(901, ibq41n.a(ibq41n.a("Error in CheckRequestStatus: "), ex.c0()));
			}
		}

		protected internal override ibq41n dc(ConfigSetting setting)
		{
			ibq41n c;
			// For each known name, when setting.a() is false the value is stored and ibq41d8.d is
			// returned; otherwise the current value is returned as text.
			if (setting.a(ibq41n.a("IgnoreQBOEWarnings")) || setting.a(ibq41n.a("QBOEIgnoreUnsupportedFields")))
			{
				if (!setting.a())
					ignoreQboeWarnings = setting.g();
				else
					return c = ibq41n.a("" + ignoreQboeWarnings);
			}
			else if (setting.a(ibq41n.a("sslacceptservercert")))
			{
				if (!setting.a())
					lf = ibq41c8.b(setting.h());
				else
					return c = ibq41c8.b(lf);
			}
			else if (setting.a(ibq41n.a("sslacceptservercertfile")))
			{
				// Setting a file name loads the certificate through @as; reading this setting back
				// gives an empty string, while the bytes are read through sslacceptservercert.
				if (!setting.a())
					@as(setting.h());
				else
					return c = ibq41n.a("");
			}
			else if (setting.a(ibq41n.a("DebugTrace")))
			{
				if (!setting.a())
					e(setting.g());
				else
					return c = ibq41n.a(bk() ? "True" : "False");
			}
			else if (setting.a(ibq41n.a("EnforceMaxLength")))
			{
				if (!setting.a())
					f(setting.g());
				else
					return c = ibq41n.a(b0() ? "True" : "False");
			}
			else if (setting.a(ibq41n.a("qboeposturl")))
			{
				if (!setting.a())
					z = setting.b();
				else
					return c = z;
			}
			else if (setting.a(ibq41n.a("qboeloginurl")))
			{
				if (!setting.a())
					aa = setting.b();
				else
					return c = aa;
			}
			else if (setting.a(ibq41n.a("qboeabsoluteloginurl")))
			{
				if (!setting.a())
					ab = setting.b();
				else
					return c = ab;
			}
			else if (setting.a(ibq41n.a("qbconnectionmode")))
			{
				// Takes the mode as a number, 1, 2 or 3 as in the connection string, without
				// checking its range.
				if (!setting.a())
					an(setting.d());
				else
					return c = ibq41n.a("" + bp());
			}
			else if (setting.a(ibq41n.a("UseNewRateUpdatePriority")))
			{
				if (!setting.a())
					lc = setting.g();
				else
					return c = ibq41n.a(lc ? "True" : "False");
			}
			else
				return c = base.dc(setting);
			return c = ibq41d8.d;
		}

		public ibq41n bn()
		{
			ibq41n result = ibq41n.a("");
			try
			{
				// Sends x with mode 1 and returns the reply, or an empty string when the send
				// fails with an ibq41ea.
				result = c(ibq41n.a("x"), 1);
			}
			catch (ibq41ea e)
			{
				result = ibq41n.a("");
			}

			return result;
		}

		protected internal ibq41n av(ibq41n request)
		{
			ibq41n res = c(request, 0);
			// Runs only after a send that returns; if c throws, ld stays the same.
			b3();
			return res;
		}

		private void checkResponseError(ibq41n response, int mode)
		{
			// Only a reply that begins with Error: counts as a failure, with the number read from
			// index 7, after Error: and a space. For example Error: -2 maps to error 850, and a
			// number that will not parse gives error 777.
			if (response.c(""))
				return;

			if (response.a(0, 6).Equals("Error:"))
			{
				int num;
				try
				{
					num = int.Parse(response.a(7));
				}
				catch (Exception e)
				{
					throw new ComponentException(777, ibq41n.a("parsing error"));
				}
				ibq41ea err = mapConnectionError(num, response);
				throw err;
			}
		}

		public void b1()
		{
			// Desktop and remote connections open by sending mode 101. Online ones obtain a
			// session ticket instead: through desktop sign-on when there is no preliminary ticket,
			// and from the login address otherwise.
			if (!bt())
				c(ibq41n.a("."), 101);
			else
			{
				if (ac.c(""))
					getDesktopSessionTicket();
				else
					getFinalSessionTicket();
				if (bz().f("CA") != -1 && bz().f("UK") != -1 && bz().f("OZ") != -1 && !ap(ibq41n.a("3.0")))
					ak(ibq41n.a("3.0"));
			}
		}

		public void b4()
		{
			// Returns at once for online connections; others send mode 102, and a local one, with
			// no url, then has QBConnectionTicket removed from the connection string.
			if (bt())
				return;

			c(ibq41n.a("."), 102);

			if (m.c(""))
				removeConnectionTicket();
		}

		protected internal ibq41n c(ibq41n str, int mode)
		{

			// The check stays outside the try, so the finally does not clear the flag of the send
			// that is already running.
			if (this.busy == true)
				throw new ComponentException(732, ibq41n.a("Busy interacting with QuickBooks."));

			ibq41n retVal = ibq41n.a("");
			try
			{
				this.busy = true;
				// Re-parsing on every send picks up fields written back into the string, such as
				// the final session ticket.
				d(false);
				// Online sends pass only the posting address. Local sends, with no url, pass the
				// application and company details. Remote sends also pass user, password, timeout
				// and certificate bytes.
				if (this.bt())
					retVal = le.a(str, z, this);
				else
					if (m.c(""))
						retVal = le.a(str, mode, applicationId, applicationName, companyFile, connectionMode, p, lb, this);
					else
						retVal = le.a(str, mode, m, remoteUser, remotePassword, base.c, applicationId, applicationName, companyFile, connectionMode, p, lb, lf, this);
				// Runs inside the try, so busy is cleared even when the reply maps to an error.
				checkResponseError(retVal, mode);
			}
			finally
			{
				this.busy = false;
			}
			return retVal;
		}

	}

}
