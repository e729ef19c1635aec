/*
 * Offers two address checks under a fixed GUID: none is 0 and syntax is 1.
 */
using System;
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[Guid("C8539B9F-E091-4C4E-A4E8-CE0144A88078")]
	public enum VALIDATE_METHOD
	{
		VALIDATE_NONE,
		VALIDATE_SYNTAX
	}
}
