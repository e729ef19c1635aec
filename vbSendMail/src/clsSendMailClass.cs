/*
 * Names the creatable COM class behind the mail interface, so new clsSendMailClass() asks COM for
 * the object registered under this GUID. Every method is virtual extern with InternalCall and has
 * no managed body; the runtime forwards each call to that object. ComSourceInterfaces marks
 * __clsSendMail as the interface its callbacks arrive on.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace vbSendMail
{
	/// <summary>
	/// The source list is null-separated and ends with two nulls, which makes __clsSendMail the
	/// only event interface named.
	/// </summary>
	[ComSourceInterfaces("vbSendMail.__clsSendMail\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("9901CE8E-56C5-47BE-9A2A-83F09C22AE62")]
	[ComImport]
	public class clsSendMailClass : _clsSendMail, clsSendMail, __clsSendMail_Event
	{
		/// <summary>
		/// Shares DispId 1745027079 with set_POP3Host, matching the pair in _clsSendMail.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027079)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_POP3Host();

		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1745027079)]
		public virtual extern void set_POP3Host([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

		/// <summary>
		/// SMTPHost appears here as get_ and set_ methods under DispId 1745027078, the id
		/// _clsSendMail gives its SMTPHost property. The setter takes its value by ref.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1745027078)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_SMTPHost();

		[SpecialName]
		[DispId(1745027078)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void set_SMTPHost([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

		[DispId(1610809377)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool Connect();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809378)]
		public virtual extern void Disconnect();

		/// <summary>
		/// An omitted strDefault passes "application/octet-stream"; strFile goes in only.
		/// </summary>
		[DispId(1610809379)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetContentType([In][MarshalAs(UnmanagedType.BStr)] string strFile, [In][Out][MarshalAs(UnmanagedType.BStr)][Optional][DefaultParameterValue("application/octet-stream")] ref string strDefault);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809380)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetIPAddress([In][Out][MarshalAs(UnmanagedType.BStr)] ref string sHostName);

		[DispId(1610809381)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern string GetIPHost();

		/// <summary>
		/// The result arrives as a VARIANT, so callers must check its runtime type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809382)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object IsValidEmailAddress([In][Out][MarshalAs(UnmanagedType.BStr)] ref string AddressString);

		[DispId(1610809383)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string MXQuery([In][Out][MarshalAs(UnmanagedType.BStr)][Optional][DefaultParameterValue("")] ref string IPDomain);

		/// <summary>
		/// When a caller omits the optional ref arguments, they default to "", "" and false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809384)]
		public virtual extern bool Ping([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Address, [In][Out][MarshalAs(UnmanagedType.BStr)][Optional][DefaultParameterValue("")] ref string RoundTripTime, [In][Out][MarshalAs(UnmanagedType.BStr)][Optional][DefaultParameterValue("")] ref string DataSize, [In][Out][Optional][DefaultParameterValue(false)] ref bool DataMatch);

		/// <summary>
		/// Without PreserveSig, a failing HRESULT from Send surfaces as an exception rather than a
		/// return value.
		/// </summary>
		[DispId(1610809385)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Send();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809386)]
		public virtual extern void Shutdown();

		/// <summary>
		/// str2Decode is [In] only: the decoded text comes back only as the return value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809393)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string DecodeBase64String([In][MarshalAs(UnmanagedType.BStr)] string str2Decode);
	}
}
