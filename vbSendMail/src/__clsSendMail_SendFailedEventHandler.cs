/*
 * Failure handler taking the explanation as a BSTR by reference, so edits flow back; hidden from
 * COM.
 */
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[ComVisible(false)]
	public delegate void __clsSendMail_SendFailedEventHandler([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Explanation);
}
