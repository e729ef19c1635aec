/*
 * Declares the dual COM interface of a mail-sending object. It covers host properties, connecting
 * and disconnecting, content-type, IP, MX, ping and address checks, Send, Shutdown, Base64
 * decoding and the message fields. ComImport with InternalCall means no member here has managed
 * code: the runtime forwards each call to the COM object. Strings passed by ref may be changed by
 * the callee, and the change is copied back to the caller's variable.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace vbSendMail
{
	[Guid("110B4262-7DD1-4E87-8501-781C8BD2D995")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[ComImport]
	public interface _clsSendMail
	{
		/// <summary>
		/// get_POP3Host and set_POP3Host share DispId 1745027079, so IDispatch clients see them as
		/// the get and put halves of one property.
		/// </summary>
		[DispId(1745027079)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[SpecialName]
		string get_POP3Host();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027079)]
		void set_POP3Host([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

		/// <summary>
		/// A property, so that the program can set it as one.
		/// </summary>
		[DispId(1745027078)]
		string SMTPHost { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }

		/// <summary>
		/// The bool result is marshalled from a COM VARIANT_BOOL by default.
		/// </summary>
		[DispId(1610809377)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		bool Connect();

		[DispId(1610809378)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Disconnect();

		/// <summary>
		/// strDefault is optional: a caller that leaves it out passes "application/octet-stream".
		/// strFile is [In] only and is never copied back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809379)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetContentType([In][MarshalAs(UnmanagedType.BStr)] string strFile, [In][Out][MarshalAs(UnmanagedType.BStr)][Optional][DefaultParameterValue("application/octet-stream")] ref string strDefault);

		/// <summary>
		/// sHostName is ref, so the COM side may overwrite the caller's variable.
		/// </summary>
		[DispId(1610809380)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetIPAddress([In][Out][MarshalAs(UnmanagedType.BStr)] ref string sHostName);

		[DispId(1610809381)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		string GetIPHost();

		/// <summary>
		/// UnmanagedType.Struct marshals the object result as a VARIANT, so its runtime type
		/// depends on what the COM side returns.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Struct)]
		[DispId(1610809382)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		object IsValidEmailAddress([In][Out][MarshalAs(UnmanagedType.BStr)] ref string AddressString);

		/// <summary>
		/// Leaving IPDomain out passes an empty string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[DispId(1610809383)]
		string MXQuery([In][Out][MarshalAs(UnmanagedType.BStr)][Optional][DefaultParameterValue("")] ref string IPDomain);

		/// <summary>
		/// Only Address is required. An omitted RoundTripTime or DataSize passes "", and an omitted
		/// DataMatch passes false. All four are ref, so the callee may write any of them back.
		/// </summary>
		[DispId(1610809384)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		bool Ping([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Address, [In][Out][MarshalAs(UnmanagedType.BStr)][Optional][DefaultParameterValue("")] ref string RoundTripTime, [In][Out][MarshalAs(UnmanagedType.BStr)][Optional][DefaultParameterValue("")] ref string DataSize, [In][Out][Optional][DefaultParameterValue(false)] ref bool DataMatch);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809385)]
		void Send();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809386)]
		void Shutdown();

		/// <summary>
		/// Unlike the ref strings, str2Decode is [In] only, so the decoded text returns only as the
		/// result.
		/// </summary>
		[DispId(1610809393)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		string DecodeBase64String([In][MarshalAs(UnmanagedType.BStr)] string str2Decode);

		/// <summary>
		/// The properties the program sets for a mail; their DispIds are not known here, so none is given.
		/// </summary>
		string UserName { get; set; }
		string Password { get; set; }
		string from { get; set; }
		string FromDisplayName { get; set; }
		string Recipient { get; set; }
		string RecipientDisplayName { get; set; }
		string CcRecipient { get; set; }
		string CcDisplayName { get; set; }
		string Subject { get; set; }
		string Message { get; set; }
		string Attachment { get; set; }
	}
}
