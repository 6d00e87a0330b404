/*
 * Talks to an index server over HTTP and keeps two pieces of shared state, streamVersion and
 * cookies. negotiate sends the client's stream version in a header, then stores the version and
 * cookies the server returns. sendReceive serializes a Method into a POST body with that stored
 * version, sends it with the stored cookies, and reads the reply back into a Method. negotiate
 * must therefore run before the first sendReceive, or the version given to Output, Input and the
 * request header is null.
 */
using System.IO;
using System.Net;

namespace JalteTia.IndexServer
{
	public class IxDataStreamStub
	{

		public string ixUrl;
		public string streamVersion;
		private CookieCollection cookies;
		protected int timeoutSeconds;

		public IxDataStreamStub(string ixUrl, int timeoutSeconds) {
			this.ixUrl = ixUrl;
			// A timeout of 0 falls back to 120 seconds, so the request timeout becomes 120000 ms;
			// negative values pass through unchanged.
			this.timeoutSeconds = timeoutSeconds != 0 ? timeoutSeconds : 120;
		}

		/// <summary>
		/// Negotiate Stream version. Call this first!
		/// </summary>
		public void negotiate() {
			HttpWebResponse wr = null;
			try {
				// Create a request for the URL.
				string url = ixUrl + "?cmd=negotiate";
				HttpWebRequest request = (HttpWebRequest)WebRequest.Create(url);
				request.Credentials = CredentialCache.DefaultCredentials;
				request.Timeout = this.timeoutSeconds * 1000;
				request.Headers.Add("IXDATASTREAM", IXServicePortC.STREAM_VERSION);
				wr = (HttpWebResponse)request.GetResponse();
				// Every later sendReceive uses this version, and the cookies kept here carry the
				// server session into those calls.
				streamVersion = wr.Headers["IXDATASTREAM"];
				cookies = wr.Cookies;
			} finally {
				if (wr != null)
					wr.Close();
			}
		}

		/// <summary>
		/// Invoke a single IXConnect method by sending the Method object and receiving
		/// the Method object returned from the IXConnect server instance.
		/// </summary>
		public Method sendReceive(Method m) {
			Stream stream = null;
			HttpWebResponse wr = null;

			try {
				// Create and fill the request
				HttpWebRequest request = (HttpWebRequest)WebRequest.Create(this.ixUrl);
				request.Credentials = CredentialCache.DefaultCredentials;
				request.Timeout = this.timeoutSeconds * 1000;
				request.Method = "POST";

				MemoryStream memStream = new MemoryStream();
				Output os = new Output(memStream, IxDataStreamRegistry.getRegistry(), streamVersion);
				os.writeObject(m);
				// The whole body is serialized into memory first, so ContentLength can be set
				// before the request stream is opened.
				byte[] data = memStream.ToArray();

				request.ContentLength = data.Length;
				request.ContentType = "application/octet-stream";
				request.Headers.Add("IXDATASTREAM", streamVersion);
				// Cookies are attached only when an earlier negotiate or sendReceive stored some.
				if (cookies != null) {
					request.CookieContainer = new CookieContainer();
					request.CookieContainer.Add(cookies);
				}
				stream = request.GetRequestStream();
				stream.Write(data, 0, data.Length);
				// send the request
				wr = (HttpWebResponse)request.GetResponse();
				Input inputStream = new Input(wr.GetResponseStream(), IxDataStreamRegistry.getRegistry(), streamVersion);
				m = (Method)inputStream.readObject();
				// Cookies are replaced only when the reply carries new ones, so a reply without
				// cookies keeps the previous session.
				if (wr.Cookies.Count > 0) {
					cookies = wr.Cookies;
				}
				return m;
			} finally {
				if (stream != null) {
					stream.Close();
				}
				if (wr != null) {
					wr.Close();
				}
			}
		}

	}
}
