/*
 * Connects to the index server at one base URL and exposes its typed interface. Each constructor
 * opens a data-stream channel, negotiates the stream version, wraps it in the stub returned by ix,
 * and reads the plain-text status page into props, which the version properties read from. login
 * encrypts the password with an RSA key fetched by a separate login call, then registers the
 * session with a background keep-alive thread; logout unregisters it and stops the thread once no
 * sessions remain. download and upload make their own HTTP requests with default credentials and
 * the configured timeout. The keep-alive thread and the static CONST cache are handled under a
 * lock on the client instance.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Text;
using System.Threading;
using System.Security.Cryptography;


namespace JalteTia.IndexServer {
	/// <summary>
	/// IX client class.
	/// </summary>
	public class IXClient {


		/// <summary>
		/// Content type for GarnoRelMobile.
		/// </summary>
		public static String CONTENT_TYPE_CYVOTIA = "application/cyvotia-";


		/// <summary>
		/// IX interface.
		/// </summary>
		public IXServicePortIF ix {
			get {
				return ixImpl;
			}
		}

		
		/// <summary>
		/// PelriRio version.
		/// </summary>
		public String Version {
			get {
				// Reads the snapshot taken at construction; the Dictionary indexer throws
				// KeyNotFoundException if the status page had no such line.
				return props["Version"];
			}
		}

		
		/// <summary>
		/// PelriRio implementation version.
		/// </summary>
		public String ImplVersion {
			get {
				// Joins the Version and Build entries with a dot, so both lines must be on the
				// status page.
				return props["Version"] + "." + props["Build"];
			}
		}

		
		/// <summary>
		/// IX interface version.
		/// </summary>
		public String InterfaceVersion {
			get {
				return props["InterfaceVersion"];
			}
		}

		
		/// <summary>
		/// Client version.
		/// </summary>
		public String ClientVersion {
			get {
				// Comes from the local constant that init also negotiates with, not from the
				// status page.
				return IXServicePortC.STREAM_VERSION;
			}
		}
		
		
		/// <summary>
		/// Stream version.
		/// </summary>
		public String StreamVersion {
			get {
				return props["StreamVersion"];
			}
		}
		
		
		/// <summary>
		/// Server time, synchronized with client time. (= PelriRio UTC time translated to the current "PC time" timezone)
		/// </summary>
		public DateTime ServerTime {
			get {
				// Fetches the status page again on every get, so each read costs one HTTP round
				// trip.
				Dictionary<String, String> props = readStatusPage();
				String cttxt = props["Current.time"];
				int p = cttxt.IndexOf("+");
				int tmDef = 0;
				if (p >= 0) {
					// Takes the '+' and two digits as a signed hour offset, e.g. "+02" gives tmDef
					// 2; the offset needs at least two characters after '+' or Substring throws.
					String tmDefStr = cttxt.Substring(p, 3);
					tmDef = Convert.ToInt32(tmDefStr);
					cttxt = cttxt.Substring(0, p);
				}
				DateTime serverTime = DateTime.Parse(cttxt);
				// Subtracting the offset turns the server's local time into UTC, e.g. 14:00 with
				// "+02" becomes 12:00.
				serverTime = serverTime.AddHours(-tmDef);
				// Parse leaves Kind unspecified, and ToLocalTime treats an unspecified time as
				// UTC, so the UTC value from the step above is converted to the PC's zone.
				serverTime = serverTime.ToLocalTime();
				return serverTime;
			}
		}
		
		
		/// <summary>
		/// The base url of this IX client.
		/// </summary>
		public String Url {
			get {
				return urlVal;
			}
		}
		

		/// <summary>
		/// Created on the first login and set back to null when the last session logs out.
		/// </summary>
		AliveThread aliveThreadVal;
		protected String urlVal;
		/// <summary>
		/// Status page lines split into key and value, read once by init.
		/// </summary>
		protected Dictionary<String, String> props;
		protected IxDataStreamStubIXServicePortIF ixImpl;
		/// <summary>
		/// Used as the HTTP timeout for download and upload; init replaces 0 with 600.
		/// </summary>
		protected int timeoutSeconds;
		/// <summary>
		/// Static, so the constants fetched by the first getCONST call are shared by every client
		/// instance.
		/// </summary>
		static IXServicePortC CONST;


		/// <summary>
		/// Constructor using url.
		/// </summary>
		public IXClient(String url) {
			// Defaults to 2 connections and a 600 second timeout.
			init(url, 2, 600);
		}
		
		
		/// <summary>
		/// Constructor using url, nbOfCnns and timeout.
		/// </summary>
		public IXClient(String url, int nbOfCnns, int timeoutSeconds) {
			init(url, nbOfCnns, timeoutSeconds);
		}
		
		
		/// <summary>
		/// Copy constructor.
		/// </summary>
		public IXClient(IXClient rhs) {
			// Passing 0 connections leaves the global connection limit unchanged; the copy opens
			// its own channel and starts with no sessions.
			init(rhs.urlVal, 0, rhs.timeoutSeconds);
		}
		
		
		/// <summary>
		/// Intializer called by the constructors.
		/// </summary>
		protected void init(String url, int nbOfCnns, int timeoutSeconds) {
			urlVal = url;
			if (nbOfCnns != 0)
				ServicePointManager.DefaultConnectionLimit = nbOfCnns;
			this.timeoutSeconds = timeoutSeconds != 0 ? timeoutSeconds : 600;
			IxDataStreamClient channel = new IxDataStreamClientHttp(url, timeoutSeconds, IxDataStreamRegistry.getRegistry());
			// The version is negotiated before the stub is built; the status page is read last, so
			// an unreachable server makes the constructor throw.
			channel.negotiate(IXServicePortC.STREAM_VERSION, true);
			this.ixImpl = new IxDataStreamStubIXServicePortIF(channel);
			this.props = readStatusPage();
		}


		/// <summary>
		/// Downloads a document from url and saves it to given file.
		/// </summary>
		public void download(String url, String fileName) {
			// Passes offset 0 and length -1 through to the query string.
			download(url, 0, -1, fileName);
		}
		
		
		/// <summary>
		/// Downloads a document from url and saves it to given file.
		/// </summary>
		public void download(String url, long offset, long length, String fileName) {
			// Parameters are appended with '&', so the url must already carry a query string.
			url = url + "&offset=" + offset + "&length=" + length;
			Stream input = null;
			FileStream fs = null;
			HttpWebRequest httpWebRequest = null;
			HttpWebResponse httpWebResponse = null;
			if (WebRequest.DefaultWebProxy != null)
				WebRequest.DefaultWebProxy.Credentials = CredentialCache.DefaultCredentials;
			try {
				httpWebRequest = (HttpWebRequest)WebRequest.Create(url);
				httpWebRequest.Credentials = CredentialCache.DefaultCredentials;
				// Converts seconds to milliseconds, e.g. the default 600 gives 600000.
				httpWebRequest.Timeout = timeoutSeconds * 1000;
				httpWebResponse = (HttpWebResponse)httpWebRequest.GetResponse();
				input = httpWebResponse.GetResponseStream();
				// The file is created or truncated before the length check, so an empty response
				// still leaves an empty file.
				fs = new FileStream(fileName, FileMode.Create, FileAccess.Write);
				long tmpLength = httpWebResponse.ContentLength;
				// ContentLength is -1 when the response has no Content-Length header, which also
				// ends here with an empty file.
				if (tmpLength <= 0)
					return;
				byte[] buffer = new byte[128*1024];
				// Copies in 128 KB chunks until Read returns 0.
				while (true) {
					int size = input.Read(buffer, 0, buffer.Length);
					if (size <= 0)
						break;
					fs.Write(buffer, 0, size);
				}
			} finally {
				if (input != null)
					input.Close();
				if (fs != null)
					fs.Close();
				if (httpWebResponse != null)
					httpWebResponse.Close();
			}
		}
		

		/// <summary>
		/// Returns the file extension of a file name.
		/// </summary>
		public static String getFileExt(String fileName) {
			// Returns the text after the last dot: "a.tar.gz" gives "gz", "a." gives "", a name
			// without a dot gives "", and "dir.v/file" gives "v/file".
			String tmpFileExt = "";
			bool tmpIf = !String.IsNullOrEmpty(fileName);
			if (tmpIf) {
				int pos = fileName.LastIndexOf(".");
				if (pos >= 0)
					tmpFileExt = fileName.Substring(pos + 1, fileName.Length - pos - 1);
			}
			return tmpFileExt;
		}

		
		/// <summary>
		/// Uploads a document form a stream to url.
		/// </summary>
		public String upload(String url, Stream fstrm, String contentType, long contentLength) {
			// Posts the stream and returns the response body; the stream is read to its end but
			// not closed here, so the caller owns it.
			String result = "";
			Stream input = null;
			HttpWebRequest httpWebRequest = null;
			HttpWebResponse httpWebResponse = null;
			if (WebRequest.DefaultWebProxy != null)
				WebRequest.DefaultWebProxy.Credentials = CredentialCache.DefaultCredentials;
			try {
				httpWebRequest = (HttpWebRequest)WebRequest.Create(url);
				httpWebRequest.Credentials = CredentialCache.DefaultCredentials;
				httpWebRequest.Timeout = timeoutSeconds * 1000;
				httpWebRequest.Method = "POST";
				// ContentLength must equal the number of bytes written from fstrm, or the request
				// fails.
				httpWebRequest.ContentLength = contentLength;
				httpWebRequest.ContentType = contentType;
				
				input = httpWebRequest.GetRequestStream();
				byte[] buffer = new byte[128*1024];
				while (true) {
					int size = fstrm.Read(buffer, 0, buffer.Length);
					if (size <= 0)
						break;
					input.Write(buffer, 0, size);
				}
				// The request stream must be closed before GetResponse; setting input to null
				// keeps the finally block from closing it twice.
				input.Close();
				input = null;
				httpWebResponse = (HttpWebResponse)httpWebRequest.GetResponse();
				input = httpWebResponse.GetResponseStream();
				ASCIIEncoding tmpASCIIEncoding = new ASCIIEncoding();
				while (true) {
					int size = input.Read(buffer, 0, buffer.Length);
					if (size <= 0)
						break;
					// ASCII decoding turns any byte above 127 into '?', and chunks are joined by
					// string concatenation.
					result += tmpASCIIEncoding.GetString(buffer, 0, size);
				}

			} finally {
				if (input != null)
					input.Close();
				if (httpWebResponse != null)
					httpWebResponse.Close();
			}
			return result;
		}


		/// <summary>
		/// Uploads a document form a file to url.
		/// </summary>
		public String upload(String url, String fileName)
		{
			String result = "";
			FileStream fs = null;
			try {
				fs = new FileStream(fileName, FileMode.Open, FileAccess.Read);
				// The content type is the fixed prefix plus the file extension, e.g. "report.pdf"
				// gives "application/cyvotia-pdf".
				result = upload(url, fs, CONTENT_TYPE_CYVOTIA + getFileExt(fileName), fs.Length);

			} finally {
				if (fs != null)
					fs.Close();
			}
			return result;
		}


		/// <summary>
		/// Logs in and returns the login result.
		/// </summary>
		public LoginResult login(ClientInfo ci, String userName, String userPwd, String computerName, String runAs)
		{
			LoginResult lrval = null;
			Monitor.Enter(this);
			try {
				// Encrypting first makes a separate login round trip for the public key; a null
				// password throws NullReferenceException in encryptPassword.
				userPwd = encryptPassword(userPwd);
				lrval = this.ix.login(ci, userName, userPwd, computerName, runAs);
				// Reached only if the login succeeded, so a failed login adds no session and
				// creates no thread.
				if (this.aliveThreadVal == null)
					this.aliveThreadVal = new AliveThread(this.ix);
				this.aliveThreadVal.addSession(lrval);

			} finally {
				Monitor.Exit(this);
			}
			return lrval;
		}


		/// <summary>
		/// Logs out.
		/// </summary>
		public void logout(ClientInfo ci)
		{
			Monitor.Enter(this);
			try {
				this.ix.logout(ci);

			} finally {
				// Runs in finally, so the session stops being kept alive even if the server logout
				// throws; when the list becomes empty, the thread is stopped and the next login
				// starts a new one.
				if (this.aliveThreadVal != null && this.aliveThreadVal.removeSessionReturnIsEmpty(ci)) {
					this.aliveThreadVal.done();
					this.aliveThreadVal = null;
				}
				Monitor.Exit(this);
			}
		}


		/// <summary>
		/// Returns the constants.
		/// </summary>
		public IXServicePortC getCONST(ClientInfo ci)
		{
			Monitor.Enter(this);
			try {
				// The first caller's result is kept for every later ci and every instance.
				if (CONST == null) {
					CONST = this.ix.getConstants(ci);
				}

			} finally {
				Monitor.Exit(this);
			}
			return CONST;
		}


		/// <summary>
		/// Logs out all sessions of this IX client instance.
		/// </summary>
		public void done()
		{
			Monitor.Enter(this);
			try {
				if (aliveThreadVal != null)
					aliveThreadVal.removeAllSessionsAndLogout();
			} finally {
				Monitor.Exit(this);
			}
		}
		
		
		/// <summary>
		/// Strips the leading zeros.
		/// </summary>
		private static byte[] stripLeadingZeros(byte[] a) {
			// Drops leading zero bytes, e.g. {0,0,5,7} gives {5,7}; with no leading zero the same
			// array is returned, and an all-zero input gives an empty array.
			int lastZero = 0;
			for (; lastZero < a.Length && a[lastZero] == 0; lastZero++)
				;
			if (lastZero == 0)
				return a;
			byte[] result = new byte[a.Length - lastZero];
			for (int i = 0; i < result.Length; i++)
				result[i] = a[lastZero + i];
			return result;
		}
		
		
		/// <summary>
		/// Parses a public key from a string.
		/// </summary>
		private static RSAParameters publicKeyFromString(String s) {
			// Expects the two base64 parts split at the first space; without a space an
			// InvalidOperationException is thrown.
			int pos = s.IndexOf(" ");
			if (pos < 0)
				throw new System.InvalidOperationException("Invalid format.");
			String mod  = s.Substring(0, pos);
			// The exponent text keeps its leading space; Convert.FromBase64String ignores white
			// space, so it still decodes.
			String exp = s.Substring(pos);
			RSAParameters rsaParms = new RSAParameters();
			byte[] val = Convert.FromBase64String(mod);
			rsaParms.Modulus = stripLeadingZeros(val);
			rsaParms.Exponent = Convert.FromBase64String(exp);
			return rsaParms;
		}
		
		
		/// <summary>
		/// Provides the public key.
		/// </summary>
		private RSAParameters providePublicKey() {
			// The key is fetched by a login with the user name "PUBLIC_ENCR_KEY" and no password,
			// and it arrives in the ticket field; every encryptPassword call repeats this request.
			LoginResult lrDummy = this.ix.login(new ClientInfo(), "PUBLIC_ENCR_KEY", null, null, null);
			RSAParameters TheRSAPasswordEncrKey = publicKeyFromString(lrDummy.clientInfo.ticket);
			return TheRSAPasswordEncrKey;
		}
		
		
		/// <summary>
		/// Encrypt the password s with RSA.
		/// </summary>
		public String encryptPassword(String s) {
			String result = s;
			// Strings that already carry the "##RSA##" prefix are returned as they are, so
			// encrypting twice gives the same result as once.
			if (!s.StartsWith("##RSA##")) {
				RSACryptoServiceProvider rsaCryptoService = new RSACryptoServiceProvider();
				RSAParameters rsaParms = providePublicKey();
				rsaCryptoService.ImportParameters(rsaParms);
				byte[] inBytes = System.Text.Encoding.UTF8.GetBytes(s);
				// false selects PKCS#1 v1.5 padding, which limits the UTF-8 input to the key size
				// in bytes minus 11, otherwise a CryptographicException is thrown.
				byte[] outBytes = rsaCryptoService.Encrypt(inBytes, false);
				result = "##RSA##" + Convert.ToBase64String(outBytes);
			}
			return result;
		}


		/// <summary>
		/// Reads the status page from PelriRio.
		/// </summary>
		private Dictionary<String, String> readStatusPage() {
			// Appends its query with '?', so urlVal must not already contain one.
			String tmpUrl = this.urlVal + "?cmd=status&mode=txt";
			Stream httpIn = null;
			StreamReader strIn = null;
			HttpWebRequest httpWebRequest = null;
			HttpWebResponse httpWebResponse = null;
			Dictionary<String, String> props = new Dictionary<String, String>(20);
			if (WebRequest.DefaultWebProxy != null)
				WebRequest.DefaultWebProxy.Credentials = CredentialCache.DefaultCredentials;
			try {
				httpWebRequest = (HttpWebRequest)WebRequest.Create(tmpUrl);
				httpWebRequest.Credentials = CredentialCache.DefaultCredentials;
				httpWebResponse = (HttpWebResponse)httpWebRequest.GetResponse();
				httpIn = httpWebResponse.GetResponseStream();
				strIn = new StreamReader(httpIn);
				String line = null;
				while ((line = strIn.ReadLine()) != null) {
					String[] pos = line.Split(new char[] { '=' });
					// Keeps only lines with exactly one '=': "a=b" is stored, while "a=b=c" and
					// lines without '=' are skipped; a repeated key makes Add throw
					// ArgumentException.
					if (pos.Length == 2)
						props.Add(pos[0], pos[1]);
				}
			} finally {
				if (strIn != null)
					strIn.Close();
				if (httpIn != null)
					httpIn.Close();
				if (httpWebResponse != null)
					httpWebResponse.Close();
			}
			return props;
		}
		
		
		/// <summary>
		/// Pairs a login result with a deadline, in DateTime ticks, after which an alive call is
		/// due.
		/// </summary>
		class AliveThreadSession {
			public LoginResult lr;
			long bestBefore;


			public AliveThreadSession(LoginResult lr) {
				this.lr = lr;
				makeBestBefore();
			}
			
			
			public void makeBestBefore() {
				// Treats ticketLifetime as seconds and converts it to 100 ns ticks (times 10^7),
				// e.g. 600 s gives 6,000,000,000 ticks.
				long tickInSec = (long)lr.ticketLifetime;
				long tickInMs = tickInSec * 1000;
				long tickInMics = tickInMs * 1000;
				long tickLifetimeTicks = tickInMics * 10;
				// The deadline is set at 90% of the lifetime, e.g. 540 s after now for a 600 s
				// ticket.
				bestBefore = DateTime.Now.Ticks + (tickLifetimeTicks * 9) / 10;
			}
			
			
			public bool needAlive() {
				// Polled once a second by alive, so renewal starts within about a second after the
				// deadline.
				return bestBefore < DateTime.Now.Ticks;
			}
		}
		
		
		/// <summary>
		/// Runs one background thread per client that checks the registered sessions once a second
		/// and sends alive for each one that is due.
		/// </summary>
		class AliveThread {
			private Thread thread;
			/// <summary>
			/// Holds the last error from a logout-all, a dropped session or the interrupt; it is
			/// never rethrown.
			/// </summary>
			public Exception lastException;
			IXServicePortIF ix;
			/// <summary>
			/// Holds AliveThreadSession entries and is also the lock object for every access to the
			/// list.
			/// </summary>
			ArrayList sessions;


			public AliveThread(IXServicePortIF ix) {
				this.ix = ix;
				this.sessions = new ArrayList();
				// Started here, once the session list exists; a background thread does not keep the process alive.
				this.thread = new Thread(alive);
				this.thread.IsBackground = true;
				this.thread.Start();
			}
			
			
			public void done() {
				// Interrupt wakes the thread from Sleep with ThreadInterruptedException; if the
				// thread is not sleeping, it fires at its next Sleep.
				this.thread.Interrupt();
				this.thread = null;
			}
			
			
			public void addSession(LoginResult lr) {
				Monitor.Enter(this.sessions);
				try {
					AliveThreadSession ss = new AliveThreadSession(lr);
					this.sessions.Add(ss);

				} finally {
					Monitor.Exit(this.sessions);
				}
			}


			public bool removeSessionReturnIsEmpty(ClientInfo ci) {
				Monitor.Enter(this.sessions);
				try {
					IEnumerator i = this.sessions.GetEnumerator();
					while (i.MoveNext()) {
						AliveThreadSession ss = (AliveThreadSession)i.Current;
						// Matches by ticket string and removes only the first match; the break is
						// needed because changing the ArrayList invalidates the enumerator.
						if (ss.lr.clientInfo.ticket.Equals(ci.ticket)) {
							this.sessions.Remove(ss);
							break;
						}
					}
					// Also true when no session matched and the list was already empty.
					return this.sessions.Count == 0;

				} finally {
					Monitor.Exit(this.sessions);
				}
			}


			public void removeAllSessionsAndLogout() {
				Monitor.Enter(this.sessions);
				try {
					IEnumerator i = this.sessions.GetEnumerator();
					while (i.MoveNext()) {
						// A failed logout is recorded and the loop goes on to the next session.
						try {
							AliveThreadSession ss = (AliveThreadSession)i.Current;
							this.ix.logout(ss.lr.clientInfo);
						} catch (Exception t) {
							this.lastException = t;
						}
					}

				} finally {
					Monitor.Exit(this.sessions);
				}
			}
			


			private void alive() {
				try {
					while (true) {
						Thread.Sleep(1000);
						// TryEnter does not wait, so a round is skipped whenever login or logout
						// holds the list.
						if (Monitor.TryEnter(this.sessions)) {
							try {
								IEnumerator i = this.sessions.GetEnumerator();
								while (i.MoveNext()) {
									AliveThreadSession ss = (AliveThreadSession)i.Current;
									if (ss.needAlive()) {
										try {
											this.ix.alive(ss.lr.clientInfo);
											// Only a successful alive call moves the deadline;
											// otherwise the session stays due and is retried a
											// second later.
											ss.makeBestBefore();
										} catch (Exception t) {
											IXExceptionData tex = null;
											try {
												tex = this.ix.parseException(ss.lr.clientInfo, t.Message);
											} catch (Exception) {
											}
											// Only exceptionType 2001 drops the session; if
											// parsing fails, tex stays null and the session is
											// kept.
											if (tex != null && tex.exceptionType == 2001) {
												this.sessions.Remove(ss);
												// A fresh enumerator restarts the enumeration after Remove.
												i = this.sessions.GetEnumerator();
												this.lastException = t;
											}
										}
									}
								}

							} finally {
								Monitor.Exit(this.sessions);
							}
						}
					}
				} catch (ThreadInterruptedException t) {
					this.lastException = t;
				}
			}
		}
	}
}
