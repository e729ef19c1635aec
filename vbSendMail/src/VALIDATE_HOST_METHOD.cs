/*
 * Lists four host checks under a fixed GUID, from none (0) through syntax and ping to DNS (3).
 */
using System;
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[Guid("E18E6F1C-BD19-4B94-909D-F86563E6778F")]
	public enum VALIDATE_HOST_METHOD
	{
		VALIDATE_HOST_NONE,
		VALIDATE_HOST_SYNTAX,
		VALIDATE_HOST_PING,
		VALIDATE_HOST_DNS
	}
}
