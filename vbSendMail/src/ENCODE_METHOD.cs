/*
 * Gives COM a fixed-GUID enum of two encodings: MIME is 0, UU is 1.
 */
using System;
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[Guid("A82A8AAA-B74A-4936-A22B-ECC4CE465AAD")]
	public enum ENCODE_METHOD
	{
		MIME_ENCODE,
		UU_ENCODE
	}
}
