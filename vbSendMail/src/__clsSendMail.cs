/*
 * Declares the four callbacks a mail-sending COM object raises, reached through IDispatch::Invoke
 * by DispIds 1 to 4. The string and int arguments travel by reference, so a change a handler makes
 * to them is marshalled back to the object that raised the callback.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
	[Guid("99F6E09E-2686-4A77-898E-F928C3900AAA")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface __clsSendMail
	{
		/// <summary>
		/// PreserveSig keeps each signature as written, so a failing HRESULT from a callback is not
		/// turned into an exception.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SendSuccesful();

		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SendFailed([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Explanation);

		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Status([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Status);

		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Progress([In][Out] ref int PercentComplete);
	}
}
