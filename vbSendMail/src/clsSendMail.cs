using System.Runtime.InteropServices;

namespace vbSendMail
{
	/// <summary>
	/// Source interface of the component's events, as the event provider and the class implement it.
	/// </summary>
	[ComVisible(false)]
	[ComEventInterface(typeof(__clsSendMail), typeof(__clsSendMail_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public interface __clsSendMail_Event
	{
		event __clsSendMail_SendSuccesfulEventHandler SendSuccesful;
		event __clsSendMail_SendFailedEventHandler SendFailed;
		event __clsSendMail_StatusEventHandler Status;
		event __clsSendMail_ProgressEventHandler Progress;
	}

	/// <summary>
	/// Class interface of the component: its methods and its events. Like every coclass interface it
	/// carries the Guid of its default interface, _clsSendMail; New on it makes clsSendMailClass.
	/// </summary>
	[Guid("110B4262-7DD1-4E87-8501-781C8BD2D995")]
	[CoClass(typeof(clsSendMailClass))]
	[ComImport]
	public interface clsSendMail : _clsSendMail, __clsSendMail_Event
	{
	}
}

namespace vbSendMail
{
	internal sealed partial class __clsSendMail_EventProvider
	{
		event __clsSendMail_SendSuccesfulEventHandler __clsSendMail_Event.SendSuccesful { add { add_SendSuccesful(value); } remove { remove_SendSuccesful(value); } }
		event __clsSendMail_SendFailedEventHandler __clsSendMail_Event.SendFailed { add { add_SendFailed(value); } remove { remove_SendFailed(value); } }
		event __clsSendMail_StatusEventHandler __clsSendMail_Event.Status { add { add_Status(value); } remove { remove_Status(value); } }
		event __clsSendMail_ProgressEventHandler __clsSendMail_Event.Progress { add { add_Progress(value); } remove { remove_Progress(value); } }
	}
}
