using System;
using System.IO;
using System.Net;

namespace JalteTia.IndexServer
{
	/// <summary>
	/// Login to the Index Server
	/// </summary>
	public class IXConnLoginSSO : IXConnLogin
	{
		/// <summary>
		/// Only creates the object and passes everything to the base class; nothing is sent until
		/// login is called.
		/// </summary>
		internal IXConnLoginSSO(IXClient ixClient, ClientInfo ci, String computerName, IXProperties sessOpts, IXProperties encrPasswords) :
			base(ixClient, ci, computerName, sessOpts, encrPasswords)
		{}

		/// <summary>
		/// </summary>
		public override void login() 
		{
			internalLogin();
		}

		/// <summary>
		/// Makes one HTTP GET to the login servlet, authenticated with the Windows credentials of
		/// the current process, and stores the decoded LoginResult in lrVal.
		/// </summary>
		private void internalLogin() 
		{
			// Declared outside the try so the finally block can close the response when reading or
			// decoding throws.
			HttpWebResponse response = null;
			try 
			{
				String url = this.ixClient.Url;
				// navigate from ".../servlet/ixuniversal" to ".../servlet/ixlogin"
				int pos = url.LastIndexOf("/");
				url = url.Substring(0,pos+1) + "ixlogin";
				// The stream version always comes first, so the later parameters can each be added
				// with "&".
				url = url + "?streamversion=" + IXServicePortC.STREAM_VERSION;
				// Optional client settings are sent only when they are set. The values are added
				// to the URL as they are, without URL encoding.
				if (this.ci.language != null)
					url = url + "&language=" + this.ci.language;
				if (this.ci.timeZone != null)
					url = url + "&timezone=" + this.ci.timeZone;
				if (this.ci.country != null)
					url = url + "&country=" + this.ci.country;
				if (this.ci.callId != null)
					url = url + "&callid=" + this.ci.callId;
				if (this.computerName != null)
					url = url + "&computerName=" + this.computerName;

				// Gives the default proxy the same Windows credentials, so proxies that require
				// authentication also accept the login.
				if (WebRequest.DefaultWebProxy != null)
					WebRequest.DefaultWebProxy.Credentials = CredentialCache.DefaultCredentials;
				HttpWebRequest req = (HttpWebRequest)WebRequest.Create(url);
				// This line is needed because Microsoft screwed up lower level plumbing
				//  which makes it not to take default proxy credentials in Windows.Forms apps
				// Technote: http://support.microsoft.com/default.aspx?scid=kb;en-us;Q325865
				// MSDN: http://msdn.microsoft.com/library/default.asp?url=/library/en-us/dnferrwhid/html/httpwebrequest_proxies.asp
				req.Credentials = CredentialCache.DefaultCredentials;
				response = (HttpWebResponse)req.GetResponse();
				// The server names the data stream format in this header, and the reader below
				// needs it to decode the body.
				String ixdataStreamName = response.Headers["IXDATASTREAM"];
				IxDataStream.Input input = new IxDataStream.Input(response.GetResponseStream(), IxDataStreamRegistry.getRegistry(), ixdataStreamName);
				// The body holds exactly one serialized object. The cast throws if that object is
				// not a LoginResult.
				this.lrVal = (LoginResult)input.readObject();
			}
			finally 
			{
				if (response != null)
					response.Close();
			}
		}
	}
}
