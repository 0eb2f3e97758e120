/*
 * Carries a numeric error code with a message and optional detail text, and supplies the code
 * tables used with it. A constructor given only a code takes its message from a(int), which turns
 * a code into fixed English text. b(int) translates codes in the thousands into this component's
 * 600 and 800 ranges. The code is kept in the inherited dy and read back through q(). The message
 * lives in the base class and is read through c0(), GetDescription() and Text.
 */
namespace nsoftware.core
{
	using System;
	internal class ComponentException : ibq41ea
	{
		/// <summary>
		/// Detail text. It starts empty and is replaced only by the three-argument constructor, so
		/// the other constructors leave it empty.
		/// </summary>
		internal nsoftware.core.j2cs.ibq41n xs = nsoftware.core.j2cs.ibq41n.a("");
		/// <summary>
		/// Stores the caller's code and message as given; the message is not checked against the
		/// table in a(int).
		/// </summary>
		public ComponentException(int errorCode, nsoftware.core.j2cs.ibq41n message) : base(message)
		{
			dy = errorCode;
		}
		
		/// <summary>
		/// Same as the two-argument constructor but also keeps details in xs; the details stay
		/// separate and are not appended to the message.
		/// </summary>
		public ComponentException(int errorCode, nsoftware.core.j2cs.ibq41n message, nsoftware.core.j2cs.ibq41n details) : base(message)
		{
			dy = errorCode;
			this.xs = details;
		}
		// The callers that catch it as a parse error read its text as GetDescription() or Text.
		internal nsoftware.core.j2cs.ibq41n GetDescription() { return c0(); }
		internal nsoftware.core.j2cs.ibq41n Text { get { return c0(); } }

		/// <summary>
		/// Builds the message from the code itself: new ComponentException(201) gets "Required
		/// field unspecified.", and a code absent from a(int), such as 999, gets "Unknown.".
		/// </summary>
		public ComponentException(int errorCode) : base(a(errorCode))
		{
			dy = errorCode;
		}
		
		/// <summary>
		/// Translates a code from the thousands range into a local one. 2000 through 2040 become
		/// 651 through 655, which a(int) has messages for. The other listed codes land in the 800s,
		/// which a(int) has no case for and so describes as "Unknown.". Any code not listed,
		/// including 0, becomes 899.
		/// </summary>
		static internal int b(int code)
		{
			switch (code)
			{
				case 1000:  
					return 801;
				
				case 1010:  
					return 802;
				
				case 2000:  
					return 651;
				
				case 2010:  
					return 652;
				
				case 2020:  
					return 653;
				
				case 2030:  
					return 654;
				
				case 2040:  
					return 655;
				
				case 3000:  
					return 803;
				
				case 3090:  
					return 804;
				
				case 3100:  
					return 805;
				
				// This case maps into the 800 range, like its neighbours.
				case 3101:  
					return 806;
				
				case 3120:  
					return 807;
				
				// Two source codes share one result, so 808 alone cannot tell which of them was
				// seen.
				case 3130:  
				case 3140:  
					return 808;
				
				// Results do not follow source-code order: 3170 gives 819 while the next code,
				// 3175, gives 809.
				case 3170:  
					return 819;
				
				case 3175:  
					return 809;
				
				case 3180:  
					return 810;
				
				case 3200:  
					return 811;
				
				case 3205:  
					return 812;
				
				case 3220:  
					return 813;
				
				case 3231:  
					return 814;
				
				case 3240:  
					return 815;
				
				case 3250:  
					return 816;
				
				case 3260:  
					return 817;
				
				case 3280:  
					return 818;
				
				default: 
					return 899;
				
			}
		}

		/// <summary>
		/// Returns the fixed message for a code, building a new text value on each call. The listed
		/// codes cluster by hundreds: 1xx value format, 2xx required fields, 3xx array and field
		/// indexing, 4xx read or write access, 6xx connection and sign-on, and 7xx lookups that
		/// found nothing.
		/// </summary>
		static internal nsoftware.core.j2cs.ibq41n a(int errorCode)
		{
			nsoftware.core.j2cs.ibq41n includes;
			switch (errorCode)
			{
				
				case 0:  
					includes = nsoftware.core.j2cs.ibq41n.a("No error.");
					break;
				
				case 101:  
					includes = nsoftware.core.j2cs.ibq41n.a("String too long.");
					break;
				
				case 102:  
					includes = nsoftware.core.j2cs.ibq41n.a("Tax identity must be in format ##-#######. (If working with the Canadian edition please set QBXMLVersion first.)");
					break;
				
				case 103:  
					includes = nsoftware.core.j2cs.ibq41n.a("Invalid date format.");
					break;
				
				case 104:  
					includes = nsoftware.core.j2cs.ibq41n.a("Invalid value for enumerated field.");
					break;
				
				case 105:  
					includes = nsoftware.core.j2cs.ibq41n.a("Invalid integer.");
					break;
				
				case 106:  
					includes = nsoftware.core.j2cs.ibq41n.a("Invalid dollar amount.");
					break;
				
				case 107:  
					includes = nsoftware.core.j2cs.ibq41n.a("Invalid boolean value (must be \'true\' or \'false\').");
					break;
				
				case 108:  
					includes = nsoftware.core.j2cs.ibq41n.a("Invalid number.");
					break;
				
				case 109:  
					includes = nsoftware.core.j2cs.ibq41n.a("Valid US address with City, State, Zip must be specified for 1099 Vendors.");
					break;
				
				case 110:  
					includes = nsoftware.core.j2cs.ibq41n.a("Bad string format.");
					break;
				
				case 201:  
					includes = nsoftware.core.j2cs.ibq41n.a("Required field unspecified.");
					break;
				
				case 301:  
					includes = nsoftware.core.j2cs.ibq41n.a("Array line count must be nonnegative.");
					break;
				
				case 302:  
					includes = nsoftware.core.j2cs.ibq41n.a("Array index out of bounds.");
					break;
				
				case 303:  
					includes = nsoftware.core.j2cs.ibq41n.a("Invalid field index.");
					break;
				
				case 304:  
					includes = nsoftware.core.j2cs.ibq41n.a("Unknown query field.");
					break;
				
				case 401:  
					includes = nsoftware.core.j2cs.ibq41n.a("Field not accessible as a special field.");
					break;
				
				case 402:  
					includes = nsoftware.core.j2cs.ibq41n.a("Write access attempted of readonly field.");
					break;
				
				case 403:  
					includes = nsoftware.core.j2cs.ibq41n.a("Read access attempted of writeonly field.");
					break;
				
				case 501:  
					includes = nsoftware.core.j2cs.ibq41n.a("Only one of BalanceMinimum and BalanceMaximum may be specified.");
					break;
				
				case 601:  
					includes = nsoftware.core.j2cs.ibq41n.a("Could not access QuickBooks.");
					break;
				
				case 602:  
					includes = nsoftware.core.j2cs.ibq41n.a("Could not open specified file.");
					break;
				
				case 603:  
					includes = nsoftware.core.j2cs.ibq41n.a("The version of QuickBooks currently being used is not supported.");
					break;
				
				case 604:  
					includes = nsoftware.core.j2cs.ibq41n.a("QuickBooks has not been installed properly.");
					break;
				
				case 605:  
					includes = nsoftware.core.j2cs.ibq41n.a("The specified file was of an incorrect version.");
					break;
				
				case 606:  
					includes = nsoftware.core.j2cs.ibq41n.a("Could not start QuickBooks.");
					break;
				
				case 607:  
					includes = nsoftware.core.j2cs.ibq41n.a("QuickBooks is open in a mode different than the one requested.");
					break;
				
				case 608:  
					includes = nsoftware.core.j2cs.ibq41n.a("QuickBooks cannot currently be accessed.");
					break;
				
				case 609:  
					includes = nsoftware.core.j2cs.ibq41n.a("An application name must be specified.");
					break;
				
				case 610:  
					includes = nsoftware.core.j2cs.ibq41n.a("A file name must be specified if one is not currently open in QuickBooks.");
					break;
				
				case 611:  
					includes = nsoftware.core.j2cs.ibq41n.a("Access denied.");
					break;
				
				case 612:  
					includes = nsoftware.core.j2cs.ibq41n.a("QuickBooks is busy and cannot open your application in the mode requested.");
					break;
				
				case 613:  
					includes = nsoftware.core.j2cs.ibq41n.a("A company file must be open for this operation.");
					break;
				
				case 699:  
					includes = nsoftware.core.j2cs.ibq41n.a("The connection to QuickBooks has failed for an unknown reason.");
					break;
				
				case 701:  
					includes = nsoftware.core.j2cs.ibq41n.a("QuickBooks does not have a record of the specified message.");
					break;
				
				case 702:  
					includes = nsoftware.core.j2cs.ibq41n.a("The object requested does not exist in QuickBooks.");
					break;
				
				// These five are the targets of the 2000 to 2040 translation in b(int), so
				// translated codes get readable text.
				case 651:  
					includes = nsoftware.core.j2cs.ibq41n.a("Authentication failed.");
					break;
				
				case 652:  
					includes = nsoftware.core.j2cs.ibq41n.a("Access not authorized.");
					break;
				
				case 653:  
					includes = nsoftware.core.j2cs.ibq41n.a("Session authentication is required before connecting.");
					break;
				
				case 654:  
					includes = nsoftware.core.j2cs.ibq41n.a("Unsupported signon version.");
					break;
				
				case 655:  
					includes = nsoftware.core.j2cs.ibq41n.a("An internal QuickBooks Online error has occurred.");
					break;
				
				default: 
					includes = nsoftware.core.j2cs.ibq41n.a("Unknown.");
					break;
				
			}
			return includes;
		}
		/// <summary>
		/// Returns the code stored by whichever constructor ran.
		/// </summary>
		public override int q()
		{
			int includes = dy;
			return includes;
		}
		/// <summary>
		/// Returns the message held by the base class: the text passed in, or for the code-only
		/// constructor the text from a(int).
		/// </summary>
		public override nsoftware.core.j2cs.ibq41n c0()
		{
			nsoftware.core.j2cs.ibq41n includes = base.b;
			return includes;
		}
	}
}
