/*
 * Status handler; the BSTR passes by reference, so a handler's edit flows back; hidden from COM.
 */
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[ComVisible(false)]
	public delegate void __clsSendMail_StatusEventHandler([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Status);
}
