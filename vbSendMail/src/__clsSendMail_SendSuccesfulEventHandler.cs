/*
 * Success handler with no arguments, kept out of COM by ComVisible(false).
 */
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[ComVisible(false)]
	public delegate void __clsSendMail_SendSuccesfulEventHandler();
}
