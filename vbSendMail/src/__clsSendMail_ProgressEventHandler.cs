/*
 * Progress handler; the ref int lets it change the percentage seen by the caller.
 * ComVisible(false) keeps it out of COM.
 */
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[ComVisible(false)]
	public delegate void __clsSendMail_ProgressEventHandler([In][Out] ref int PercentComplete);
}
