/*
 * Receives the four __clsSendMail callbacks and hands each to the matching delegate field. A field
 * left null makes that callback do nothing. The constructor clears every field, so a new sink
 * forwards nothing until delegates are assigned.
 */
using System;
using System.Runtime.InteropServices;

namespace vbSendMail
{
	/// <summary>
	/// With ClassInterface None, COM reaches this object only through the __clsSendMail interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class __clsSendMail_SinkHelper : __clsSendMail
	{
		public __clsSendMail_ProgressEventHandler m_ProgressDelegate;

		public __clsSendMail_StatusEventHandler m_StatusDelegate;

		public __clsSendMail_SendFailedEventHandler m_SendFailedDelegate;

		public __clsSendMail_SendSuccesfulEventHandler m_SendSuccesfulDelegate;

		/// <summary>
		/// Set to 0 by the constructor; no other member of this class reads or writes it.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// percentComplete is passed on by ref, so a value the delegate assigns reaches the COM
		/// caller.
		/// </summary>
		public void Progress([In][Out] ref int percentComplete)
		{
			if (m_ProgressDelegate != null)
			{
				m_ProgressDelegate(ref percentComplete);
				return;
			}
		}

		public void Status([In][Out][MarshalAs(UnmanagedType.BStr)] ref string status)
		{
			if (m_StatusDelegate != null)
			{
				m_StatusDelegate(ref status);
				return;
			}
		}

		public void SendFailed([In][Out][MarshalAs(UnmanagedType.BStr)] ref string explanation)
		{
			if (m_SendFailedDelegate != null)
			{
				m_SendFailedDelegate(ref explanation);
				return;
			}
		}

		public void SendSuccesful()
		{
			if (m_SendSuccesfulDelegate != null)
			{
				m_SendSuccesfulDelegate();
				return;
			}
		}

		internal __clsSendMail_SinkHelper()
		{
			m_dwCookie = 0;
			m_ProgressDelegate = null;
			m_StatusDelegate = null;
			m_SendFailedDelegate = null;
			m_SendSuccesfulDelegate = null;
		}
	}
}
