// Stand-in for the vbSendMail SMTP component (the COM class clsSendMailClass), which cannot be had on this machine.
// It is compiled into the vbSendMail assembly in place of the COM import vbSendMail/src/clsSendMailClass.cs,
// so the program's New vbSendMail.clsSendMail makes this class. It sends for real with System.Net.Mail to
// SMTPHost ("host" or "host:port", port 25 when none is given), logging in when UserName is set. Recipient,
// CcRecipient and Attachment take several entries separated by ";", the display names likewise. Send raises Status,
// then SendSuccesful, or SendFailed with the reason instead of throwing, on the calling thread before it returns.
using System;
using System.Linq;
using System.Net;
using System.Net.Mail;

namespace vbSendMail
{
	public class clsSendMailClass : clsSendMail
	{
		private SmtpClient smtp;

		public string SMTPHost { get; set; }
		public string UserName { get; set; }
		public string Password { get; set; }
		public string from { get; set; }
		public string FromDisplayName { get; set; }
		public string Recipient { get; set; }
		public string RecipientDisplayName { get; set; }
		public string CcRecipient { get; set; }
		public string CcDisplayName { get; set; }
		public string Subject { get; set; }
		public string Message { get; set; }
		public string Attachment { get; set; }

		public event __clsSendMail_SendSuccesfulEventHandler SendSuccesful;
		public event __clsSendMail_SendFailedEventHandler SendFailed;
		public event __clsSendMail_StatusEventHandler Status;
		// Progress is never raised: a mail goes in one piece.
		event __clsSendMail_ProgressEventHandler __clsSendMail_Event.Progress { add { } remove { } }

		public bool Connect()
		{
			string[] hostPort = (SMTPHost ?? "").Split(':');
			smtp = new SmtpClient(hostPort[0], hostPort.Length > 1 ? int.Parse(hostPort[1]) : 25);
			if (!string.IsNullOrEmpty(UserName))
				smtp.Credentials = new NetworkCredential(UserName, Password);
			return true;
		}

		public void Disconnect()
		{
			smtp.Dispose();
		}

		public void Send()
		{
			string status = "Sending to " + Recipient + " via " + SMTPHost;
			Status?.Invoke(ref status);
			try
			{
				using (MailMessage mail = new MailMessage())
				{
					mail.From = new MailAddress(from, FromDisplayName);
					AddAddresses(mail.To, Recipient, RecipientDisplayName);
					AddAddresses(mail.CC, CcRecipient, CcDisplayName);
					mail.Subject = Subject;
					mail.Body = Message;
					foreach (string file in Split(Attachment))
						mail.Attachments.Add(new System.Net.Mail.Attachment(file));
					smtp.Send(mail);
				}
			}
			catch (Exception ex)
			{
				string reason = ex.Message;
				for (Exception inner = ex.InnerException; inner != null; inner = inner.InnerException)
					reason += " " + inner.Message;
				SendFailed?.Invoke(ref reason);
				return;
			}
			SendSuccesful?.Invoke();
		}

		private static string[] Split(string list)
		{
			return (list ?? "").Split(';').Select(s => s.Trim()).Where(s => s != "").ToArray();
		}

		private static void AddAddresses(MailAddressCollection target, string addresses, string displayNames)
		{
			string[] names = Split(displayNames);
			string[] list = Split(addresses);
			for (int i = 0; i < list.Length; i++)
				target.Add(new MailAddress(list[i], i < names.Length ? names[i] : null));
		}

		// Members of the component that no caller uses.
		string _clsSendMail.get_POP3Host() { throw new NotSupportedException(); }
		void _clsSendMail.set_POP3Host(ref string p0) { throw new NotSupportedException(); }
		string _clsSendMail.GetContentType(string strFile, ref string strDefault) { throw new NotSupportedException(); }
		string _clsSendMail.GetIPAddress(ref string sHostName) { throw new NotSupportedException(); }
		string _clsSendMail.GetIPHost() { throw new NotSupportedException(); }
		object _clsSendMail.IsValidEmailAddress(ref string AddressString) { throw new NotSupportedException(); }
		string _clsSendMail.MXQuery(ref string IPDomain) { throw new NotSupportedException(); }
		bool _clsSendMail.Ping(ref string Address, ref string RoundTripTime, ref string DataSize, ref bool DataMatch) { throw new NotSupportedException(); }
		void _clsSendMail.Shutdown() { throw new NotSupportedException(); }
		string _clsSendMail.DecodeBase64String(string str2Decode) { throw new NotSupportedException(); }
	}
}
