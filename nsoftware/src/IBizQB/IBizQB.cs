/*
 * Event argument types for the Bill Error, Status and Warning events. Each value sits in an
 * internal field that assembly code fills and is exposed through a read-only property.
 */
using System;
using System.ComponentModel;

using nsoftware.core;

#pragma warning disable 1591

namespace nsoftware.IBizQB {
	public class BillErrorEventArgs: EventArgs{

		internal int _ErrorCode;
		public int ErrorCode{
			get{				int _r = _ErrorCode;
				return _r;}
		}

		internal string _Description;
		public string Description{
			get{				string _r = _Description;
				return _r;}
		}
	}

	public class BillStatusEventArgs: EventArgs{

		internal string _Message;
		public string Message{
			get{				string _r = _Message;
				return _r;}
		}
	}

	public class BillWarningEventArgs: EventArgs{

		internal int _Code;
		public int Code{
			get{				int _r = _Code;
				return _r;}
		}

		internal string _Description;
		public string Description{
			get{				string _r = _Description;
				return _r;}
		}
	}
}
