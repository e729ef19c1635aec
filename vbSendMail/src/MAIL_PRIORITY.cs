/*
 * Maps three mail priorities to the explicit values 1, 3 and 5, leaving 2 and 4 without names.
 */
using System;
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[Guid("BB9F5102-BE4F-4CA4-BE22-9EDD49EE2055")]
	public enum MAIL_PRIORITY
	{
		HIGH_PRIORITY = 1,
		NORMAL_PRIORITY = 3,
		LOW_PRIORITY = 5
	}
}
