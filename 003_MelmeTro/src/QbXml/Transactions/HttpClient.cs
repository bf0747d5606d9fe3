/*
 * Runs HTTP requests for its owner and reports progress through an optional event sink. A request
 * starts with SetUrl (ApplyUrl and SplitUrl split the address), then DoAction and RunAction, whose
 * retry loop calls StartRequest once per attempt. StartRequest sends the header text from
 * BuildRequestHeaders and the body, then ReadResponse waits while ProcessResponseData moves
 * responseState from status line to headers, body and completion. When HttpWebRequest is selected,
 * SendWithPlatformClient takes over instead. Failures are kept as the pending error, which
 * RunAction checks to decide whether to retry for a redirect (TryRedirect) or an authentication
 * challenge (TryAuthenticate).
 */
using System;

namespace QbXml.Transactions {
	/// <summary>
	/// This class encapsulates the internal HTTP component.
	/// </summary>
	internal class HttpClient : HttpBase {
		/// <summary>
		/// Action in progress: 0 idle, 1 GET, 2 POST, 3 HEAD, 4 reset, 5 PUT, 6 DELETE, following
		/// RunAction's switch. RunAction refuses to start while it is non-zero and clears it in its
		/// finally block.
		/// </summary>
		private int currentAction = 0;
		/// <summary>
		/// Response parser state: 0 waiting for a status line, 1 reading header lines, 2 reading
		/// the body or chunk data, 3 response complete. ReadResponse waits on it;
		/// ProcessResponseData advances it.
		/// </summary>
		protected internal int responseState = 0;
		/// <summary>
		/// Body framing: 0 not yet known, 1 Content-Length, 2 expecting a chunk-size line, 3 inside
		/// chunk data, 4 reading the trailer after the zero-size chunk.
		/// </summary>
		private int transferMode = 0;
		/// <summary>
		/// Where body bytes go: 1 into transferredData, 2 into the local file, 0 discarded after a
		/// local file write failed.
		/// </summary>
		protected internal int bodyMode = 0;
		/// <summary>
		/// Bytes still expected for the Content-Length body or for the current chunk; the read size
		/// given to SetLineMode is derived from it.
		/// </summary>
		private long remainingLength = 0;
		private long bytesTransferred = 0;
		private bool keepAlive = false;
		private bool persistentAuth = false;
		private bool allowCompression = true;
		private bool useChunkedEncoding = false;

		private string url = "";
		private string urlScheme = "";
		private string urlHost = "";
		private string urlPath = "";
		/// <summary>
		/// Shared by every EncodeUrlPart call, which changes its kept characters before each
		/// encode.
		/// </summary>
		private UrlBuilder urlEncoder = null;
		private bool encodeUrl = false;
		private bool encodeQueryString = true;
		private bool encodeRedirectLocation = false;
		private bool getOn302Redirect = false;
		/// <summary>
		/// 0 ignores Location headers, 1 follows any redirect, 2 follows only when the scheme stays
		/// the same (see TryRedirect).
		/// </summary>
		private int followRedirects = 0;
		/// <summary>
		/// Set from a Location header on a 3xx response. While it is non-empty, response headers
		/// and body are not recorded, and transfer start and end events are skipped.
		/// </summary>
		private string redirectLocation = "";
		private string user = "";
		private string password = "";
		private string authorization = "";
		private string accept = "";
		private string acceptEncoding = "gzip, deflate";
		private string fromAddress = "";
		private string ifModifiedSince = "";
		private string referer = "";
		private string pragma = "";
		private string otherHeaders = "";
		private string statusLine = "";
		private string httpVersion = Http11Version;
		private string userAgent = @"/n software IPWorks HTTP/S Component - www.nsoftware.com";
		private bool usePlatformClient = false;
		private bool interrupted = false;
		/// <summary>
		/// Number of authentication retries in the current action. Digest bodies are sent only
		/// after the first one (ShouldSendBody).
		/// </summary>
		private int authAttempts = 0;
		private string wwwAuthenticate = string.Empty;
		private string proxyAuthenticate = string.Empty;
		private string authMechanism = @"NTLM";
		private string authToken = string.Empty;
		/// <summary>
		/// When true, NTLM and Negotiate tokens are built only after the server has sent a
		/// challenge. When false they are sent up front.
		/// </summary>
		private bool authenticateAfterHeader = true;
		/// <summary>
		/// When true, the body is held back during Digest and NTLM/Negotiate handshakes and
		/// Content-Length: 0 is sent in its place.
		/// </summary>
		private bool postDataAfterNegotiate = true;
		private bool dontClearCookies = false;
		private bool proxyAuthenticateAfterHeader = true;
		private string digestRealm = "";
		private string digestQop = "";
		private string digestNonce = "";
		private string digestOpaque = "";
		private string digestAlgorithm = "";
		/// <summary>
		/// A value that starts with '*' is kept across challenges, and the '*' is removed before
		/// the value is sent.
		/// </summary>
		private string digestCnonce = "";
		private int digestNonceCount = 0;
		private int urlPort = 80;
		private int defaultPort = 80;
		protected internal string defaultScheme = "http";
		/// <summary>
		/// Request body. It is written before any upload stream or attached file, and its length is
		/// part of Content-Length.
		/// </summary>
		private byte[] postData = new byte[]{};
		private string range = "";
		private string contentType = "";
		private string returnedContentType = "";
		private string firewallScheme = "";
		private string methodOverride = "";
		private string requestMethod = "";
		/// <summary>
		/// 0 means no cap. Otherwise it caps the number of response bytes kept in transferredData.
		/// </summary>
		private long transferredDataLimit = 0;
		/// <summary>
		/// The exact header bytes of the last socket request, returned by the SentHeaders setting.
		/// </summary>
		protected internal byte[] sentHeaders = null;
		protected internal DataBuffer requestLog = null;


		private ConnectionList cookies = new ConnectionList();
		private string httpCookies = string.Empty;
		private DataBuffer headerBuffer = new DataBuffer();
		private DataBuffer transferredData = new DataBuffer();
		protected internal ProxySettings proxy = new ProxySettings();
		private IHttpEventSink eventSink = null;
		/// <summary>
		/// A value of -1 means unlimited, for both cookies and stored response headers.
		/// </summary>
		private int maxCookies = -1;
		private int maxHeaders = -1;
		protected internal ConnectionList requestHeaders = new ConnectionList();
		private Decompressor decompressor = null;
		/// <summary>
		/// -1 means the response is not compressed. Otherwise the Content-Encoding header sets it
		/// to Gzip or Deflate.
		/// </summary>
		private int compressionKind = -1;
		private OutputBuffer decompressedOutput = null;
		private byte[] decompressBuffer = new byte[]{};
		private bool gzipHeaderRead = false;
		private bool absoluteUri = false;
		/// <summary>
		/// Starting budget for the redirect counter in RunAction. Once it reaches 0, error 310 is
		/// raised.
		/// </summary>
		private int maxRedirectAttempts = 20;
		/// <summary>
		/// Buffer size for chunked uploads. A value of 0 or less falls back to 8192 bytes.
		/// </summary>
		private int chunkSize = 16384;
		protected internal string httpSchemeName = @"HTTP";
		protected internal string httpsSchemeName = @"HTTPS";

		/// <summary>
		/// When false, ApplyUrl refuses a redirect to the current URL (compared case-insensitively)
		/// and drops the connection.
		/// </summary>
		private bool allowIdenticalRedirectUrl = false;

		/// <summary>
		/// The owner receives events only if it implements IHttpEventSink; otherwise every Fire/On
		/// event method does nothing.
		/// </summary>
		public HttpClient(object owner, object config) : base(owner, config) {
			if(owner is IHttpEventSink) {
				eventSink = (IHttpEventSink) owner;
			}
			// SetKept('&', true) is called once here. EncodeUrlPart only changes the settings for
			// '/' and '=', so the '&' setting applies to every later encode.
			urlEncoder = new UrlBuilder(null, config);
			urlEncoder.SetMode(3);
			urlEncoder.SetKept('&', true);
			SetReceiving(false);
			eep = 80;
			// Gives every URL, authentication and cookie field its default before first use.
			ResetState();
			wu(262144);
			wh(262144);
		}

#region Public Instance Methods

		/// <summary>
		/// Closes the specified side of the connection to the host.
		/// </summary>
		public override void Dispose2(bool disposing) {
			// The URL encoder is released before the base class disposes the connection.
			if(urlEncoder != null) {
				urlEncoder.Dispose();
			}

			base.Dispose2(disposing);
		}

		/// <summary>
		/// Enables/disables the use of persistent HTTP connections.
		/// </summary>
		public void SetKeepAlive(bool value) {
			// Turning keep-alive off also drops a connection that is already open, so the next
			// request opens a new one.
			keepAlive = value;
			if(!value && base.IsConnected()) {
				Disconnect();
			}
		}

		/// <summary>
		/// Enables/disables the use of persistent HTTP connections.
		/// </summary>
		public bool GetKeepAlive() {
			bool retVal = keepAlive;
			return retVal;
		}

		/// <summary>
		/// Sets the byte range to request.
		/// </summary>
		public void SetRange(string value) {
			// A null value is stored as empty. A non-empty range adds a Range header under
			// HTTP/1.1 and makes CheckStatus accept only a 206 reply.
			range = value == null ? string.Empty : value;
		}

		/// <summary>
		/// Deletes the resource specified by URL.
		/// </summary>
		public virtual void Delete(string address) {
			SetUrl(address);
			// Each verb method sets the URL first, so authorization and cookies are prepared for
			// the new host before DoAction runs.
			DoAction(6);
		}

		/// <summary>
		/// Retrieves the header and optionally the full contents of the resource specified by URL.
		/// </summary>
		public virtual void Get(string address) {
			SetUrl(address);
			DoAction(1);
		}

		/// <summary>
		/// Interrupts the action currently being performed.
		/// </summary>
		public override void Interrupt() {
			// The flag is checked by CheckInterrupted in the HttpWebRequest loops. StartRequest
			// clears it before a new HttpWebRequest request.
			interrupted = true;
			base.Interrupt();
		}

		/// <summary>
		/// Uploads the contents of  PostData  to the specified URL using the POST method.
		/// </summary>
		public virtual void Post(string address) {
			SetUrl(address);
			DoAction(2);
		}

		/// <summary>
		/// Uploads the contents of  PostData  or a local file (specified by  AttachedFile ) to the specified URL using the PUT method.
		/// </summary>
		public virtual void Put(string address) {
			SetUrl(address);
			DoAction(5);
		}

		/// <summary>
		/// Clears the OtherHeaders property and user-defined cookies, including those not marked as Temporary.
		/// </summary>
		public void ResetRequest() {
			// Action 4 makes RunAction call Reset, which runs ResetState. This clears the URL,
			// body, headers, credentials and every stored cookie, not just the temporary ones.
			DoAction(4);
		}

		/// <summary>
		/// This method returns the index of  Cookie  in the collection, and is intended to be used when indexing the Cookie collection by name.
		/// </summary>
		public int IndexOfCookie(Cookie cookie) {
			// Linear search using Cookie.Equals; returns -1 when no cookie matches. AddCookie uses
			// the index to replace a matching cookie in place.
			for(int i = 0; i < cookies.GetCount(); i++) {
				if(cookie.Equals((Cookie) cookies.GetItem(i))) {
					return i;
				}
			}

			return -1;
		}

		/// <summary>
		/// Clears the temporary cookies.
		/// </summary>
		public void ClearTemporaryCookies() {
			// Builds a new list that keeps only persistent cookies. Nothing is cleared when the
			// DontClearCookiesOnUrlChange setting is on or the list is empty.
			if(dontClearCookies || 0 == cookies.GetCount()) {
				return;
			}

			// A new list is filled and then swapped in, so indexes held by callers no longer point
			// to the same cookies afterwards.
			ConnectionList newCookies = new ConnectionList();
			for(int i = 0; i < cookies.GetCount(); i++) {
				Cookie cookie = (Cookie) cookies.GetItem(i);
				if(cookie.IsPersistent()) {
					newCookies.Append(cookie);
				}
			}

			cookies = newCookies;
		}
#endregion
#region Private Instance Methods
		/// <summary>
		/// Points FirewallSettings at the system proxy for the given scheme and picks a tunnel type
		/// from that scheme.
		/// </summary>
		private void SetupFirewall(string scheme) {
			// Going from a set scheme to an empty one runs Reset first.
			if(firewallScheme.Length != 0 && scheme.Length == 0) {
				Reset();
			}

			firewallScheme = scheme;

			if(null == FirewallSettings) {
				FirewallSettings = new FirewallTunnel();
			}
			FirewallSettings.SetHost(GetAutoProxyHost(scheme));
			FirewallSettings.SetPort(GetAutoProxyPort(scheme));
			string firewallHost = FirewallSettings.GetHost();
			int firewallPort = FirewallSettings.GetPort();
			// Without a host or port, tunnelling is off (type 0). Otherwise http gives type 7,
			// https type 1, socks type 3, and any other scheme 0.
			if(0 == firewallHost.Length || 0 == firewallPort) {
				FirewallSettings.SetTunnelType(0);
			} else if(scheme.Equals("http")) {
				FirewallSettings.SetTunnelType(7);
			} else if(scheme.Equals("https")) {
				FirewallSettings.SetTunnelType(1);
			} else if(scheme.Equals("socks")) {
				FirewallSettings.SetTunnelType(3);
			} else {
				FirewallSettings.SetTunnelType(0);
			}
		}

		/// <summary>
		/// Reads the ';'-separated system proxy list. An entry without '=', such as "host:8080",
		/// applies to every scheme except socks. "https=host:443" applies only to https. The first
		/// entry that matches wins.
		/// </summary>
		private string GetAutoProxyHost(string scheme) {
			if(!ProxySettings.HasSystemProxies(systemProxies)) {
				return string.Empty;
			}

			// Each token is one proxy entry. Entries without a ':' never match, so a port is
			// always present.
			Tokenizer allProxies = new Tokenizer(ProxySettings.SystemProxies(systemProxies), ";");
			string retVal = string.Empty;
			while(allProxies.HasMoreTokens()) {
				string curProxy = allProxies.NextToken();
				int eq_ind = curProxy.IndexOf("=");
				int colon_ind = curProxy.IndexOf(":");
				// Example: for "http=a:80;b:3128" and scheme https, the first entry is skipped
				// because it has '=' but not "https=", and the second gives "b".
				if(eq_ind < 0 && colon_ind > -1 && !scheme.Equals("socks")) {
					retVal = HttpText.Slice(curProxy, 0, colon_ind);
					break;
				} else if(colon_ind > -1 && curProxy.StartsWith(scheme + "=")) {
					retVal = HttpText.Slice(curProxy, eq_ind + 1, colon_ind);
					break;
				}
			}

			return retVal;
		}

		/// <summary>
		/// Uses the same matching rules as GetAutoProxyHost and returns the digits after the first
		/// ':', or 0 when nothing matches.
		/// </summary>
		private int GetAutoProxyPort(string scheme) {
			if(!ProxySettings.HasSystemProxies(systemProxies)) {
				return 0;
			}
			Tokenizer allProxies = new Tokenizer(ProxySettings.SystemProxies(systemProxies), ";");
			int firstPort = 0;
			while(allProxies.HasMoreTokens()) {
				string curProxy = allProxies.NextToken();
				int eq_ind = curProxy.IndexOf("=");
				int colon_ind = curProxy.IndexOf(":");
				// Parsing throws if the text after ':' is not a number, e.g. "host:abc".
				if(colon_ind > -1 && (eq_ind < 0 && !scheme.Equals("socks") || curProxy.StartsWith(scheme + "="))) {
					return int.Parse(HttpText.Slice(curProxy, colon_ind + 1));
				}
			}
			return firstPort;
		}
#endregion
#region Internal Instance Methods
		/// <summary>
		/// Used when proxy auto-detection is on. It first looks for a system proxy for the URL
		/// scheme, then falls back to a socks entry.
		/// </summary>
		public void SetProxyFromUrl(string scheme) {
			// Setup the firewall
			SetupFirewall(scheme);

			// If no firewall could be set automatically, check to see if
			//  there might be a standard Http proxy.
			if(0 == FirewallSettings.GetTunnelType()) {
				// No tunnel for the scheme, so the system list is searched again for a socks
				// proxy, which may also come out as type 0.
				SetupFirewall("socks");
			} else if(scheme.Equals("http")) {
				proxy.SetServer(FirewallSettings.GetHost());
				proxy.SetPort(FirewallSettings.GetPort());
				FirewallSettings.SetTunnelType(0);
			}
		}
#endregion
#region Private Instance Methods
		/// <summary>
		/// Checks the URL and decides where the connection goes and how it is set up. StartRequest
		/// calls it only when no connection is open, so a kept-alive connection keeps its earlier
		/// settings.
		/// </summary>
		private void SetupConnection() {
			if(urlHost.Length == 0) {
				throw new QbException(152, @"No server specified in URL.");
			}

			// Only the http and https scheme names are accepted (case-insensitive). https can
			// still be refused with the edition message.
			if(!HttpText.EqualsIgnoreCase(urlScheme, httpSchemeName)) {
				if(!HttpText.EqualsIgnoreCase(urlScheme, httpsSchemeName)) {
					throw new QbException(153, @"Specified URLScheme (" + urlScheme + @") is invalid.");
				} else if(!base.b) {
					throw new QbException(153, @"Specified URLScheme (" + urlScheme + @") is invalid: this edition does not support SSL URLs.");
				}
			}

			// Auto-detection may replace the proxy server and port before they are read below.
			if(proxy.GetAutoDetect()) {
				SetProxyFromUrl(urlScheme);
			}

			// With a proxy server and an effective SSL mode other than 3, the socket goes to the
			// proxy. With mode 3 it goes to the origin host, and FirewallSettings below carries
			// the proxy details.
			if(proxy.GetServer().Length > 0 && proxy.GetEffectiveSsl(HttpText.EqualsIgnoreCase(urlScheme, httpsSchemeName)) != 3) {
				SetTargetHost(proxy.GetServer());
				SetTargetPort(proxy.GetPort());
			} else {
				SetTargetHost(urlHost);
				SetTargetPort(urlPort);
			}

			// The URL scheme picks the value passed to RN. A configured proxy can override that
			// choice below.
			if(HttpText.EqualsIgnoreCase(urlScheme, httpSchemeName)) {
				RN(3);
			} else if(base.b && HttpText.EqualsIgnoreCase(urlScheme, httpsSchemeName)) {
				RN(1);
			} else {
				throw new QbException(153, @"Specified URLScheme is invalid.");
			}

			// Effective proxy SSL mode 1 or 2 selects the same values the https and http schemes
			// use. Mode 3 sets up a tunnel.
			if(proxy.GetServer().Length > 0) {
				switch(proxy.GetEffectiveSsl(HttpText.EqualsIgnoreCase(urlScheme, httpsSchemeName))) {
					case 1: {
						RN(1);
						break;
					}
					case 2: {
						RN(3);
						break;
					}
					// Tunnel type follows the proxy auth scheme: 0 or 3 give 1, 4 gives 4, 5 gives
					// 5. Other schemes leave the tunnel type as it was.
					case 3: {
						switch(proxy.GetAuthScheme()) {
							case 0:
							case 3: {
								FirewallSettings.SetTunnelType(1);
								break;
							}

							case 4: {
								FirewallSettings.SetTunnelType(4);
								break;
							}

							case 5: {
								FirewallSettings.SetTunnelType(5);
								break;
							}
						}

						// The tunnel needs the proxy address and credentials, because the
						// connection itself targets the origin host.
						FirewallSettings.SetHost(proxy.GetServer());
						FirewallSettings.SetPort(proxy.GetPort());
						FirewallSettings.SetUser(proxy.GetUser());
						FirewallSettings.SetPassword(proxy.GetPassword());
						break;
					}
				}
			}
		}

		/// <summary>
		/// Returns the request headers for the specified HTTP method.
		/// </summary>
		public string GetRequestText(string method) {
			string retVal = BuildRequestHeaders(method, true);
			return retVal;
		}

		/// <summary>
		/// Builds the full header block, ending with a blank line. requestMethod is recorded here
		/// because the Digest response hashes it with the path, so this must run before a Digest
		/// authorization is computed for the same request.
		/// </summary>
		public string BuildRequestHeaders(string method, bool includeRequestLine) {
			requestMethod = method;
			// If RR() returns 3, port 80 counts as the default; otherwise 443 does. Example: an
			// https URL on port 8443 gets "Host: h:8443", while one on port 443 gets just "Host:
			// h".
			bool defaultPortUsed = urlPort == 80;
			if(RR() != 3) {
				defaultPortUsed = urlPort == 443;
			}

			MessageBuilder headers = new MessageBuilder();
			if(includeRequestLine) {
				headers.Append(method + @" ");
				if(proxy.GetServer().Length > 0) {
					headers.Append(urlScheme + @"://" + urlHost);
					if(!defaultPortUsed) {
						headers.Append(@":" + urlPort);
					}
				}
				// With AbsoluteURI the stored url text is written in place of the path, and the
				// Host header below is left out.
				if(absoluteUri) {
					headers.Append(url);
				} else {
					headers.Append(urlPath);
				}
				headers.Append(@" HTTP/" + httpVersion + Constants.CrLf);
			}
			// An automatic Host header is skipped only if OtherHeaders starts with "host:"
			// (case-insensitive). A Host line further down in OtherHeaders does not count.
			string headerStart = (otherHeaders.Length > 4) ? HttpText.Slice(otherHeaders, 0, 5) : @"";
			bool hasHost = HttpText.EqualsIgnoreCase(headerStart, "host:");
			if(!hasHost && !absoluteUri) {
				headers.Append(@"Host: " + urlHost);
				if(!defaultPortUsed) {
					headers.Append(@":" + urlPort);
				}
				headers.Append(Constants.CrLf);
			}
			if(authorization.Length > 0) {
				headers.Append(@"Authorization: " + authorization + Constants.CrLf);
			}
			if(proxy.GetAuthorization().Length > 0) {
				headers.Append(@"Proxy-Authorization: " + proxy.GetAuthorization() + Constants.CrLf);
			}
			if(accept.Length > 0) {
				headers.Append(@"Accept: " + accept + Constants.CrLf);
			}
			if(allowCompression && acceptEncoding.Length > 0) {
				headers.Append(@"Accept-Encoding: " + acceptEncoding + Constants.CrLf);
			}
			if(fromAddress.Length > 0) {
				headers.Append(@"From: " + fromAddress + Constants.CrLf);
			}
			if(userAgent.Length > 0) {
				headers.Append(@"User-Agent: " + userAgent + Constants.CrLf);
			}
			if(ifModifiedSince.Length > 0) {
				headers.Append(@"If-Modified-Since: " + ifModifiedSince + Constants.CrLf);
			}
			if(referer.Length > 0) {
				headers.Append(@"Referer: " + referer + Constants.CrLf);
			}
			if(pragma.Length > 0) {
				headers.Append(@"Pragma: " + pragma + Constants.CrLf);
			}
			// Range and "Connection: close" are sent only for HTTP/1.1. close is omitted when
			// keep-alive, NTLM/Negotiate authentication, or a proxy server needs the connection
			// kept open.
			if(httpVersion.Equals(Http11Version)) {
				if(range.Length > 0) {
					headers.Append(@"Range: bytes=" + range + Constants.CrLf);
				}
				if(!(keepAlive || persistentAuth || proxy.GetServer().Length != 0)) {
					headers.Append(@"Connection: close" + Constants.CrLf);
				}
			}
			// A raw HttpCookies value is used for one request only and then cleared; otherwise the
			// stored cookies whose domain and path match the URL are sent.
			if(httpCookies.Length > 0) {
				// Clearing here means the raw value affects only this one request.
				headers.Append(@"Cookie: ").Append(httpCookies).Append(Constants.CrLf);
				httpCookies = string.Empty;
			} else {
				string cookieHeader = "";
				for(int i = 0; i < cookies.GetCount(); i++)
					if(GetCookie(i).Matches(urlHost, urlPath))
						cookieHeader += (cookieHeader.Length > 0 ? @"; " : "") + GetCookie(i).ToString();
				if(cookieHeader.Length > 0)
					headers.Append(@"Cookie: ").Append(cookieHeader).Append(Constants.CrLf);
			}

			// Derived classes add header lines here, before the body headers and OtherHeaders.
			OnBuildHeaders(headers);
			// POST and PUT always get body headers even with nothing to send, so an empty POST
			// carries "Content-Length: 0".
			bool noBody = (null == postData || postData.Length <= 0) &&
			              null == uploadSource &&
			              (null == attachedFile || attachedFile.Length <= 0) &&
			              currentAction != 2 && currentAction != 5;
			if(!noBody) {
				// While an authentication handshake holds the body back, the length is announced
				// as 0. StartRequest skips the upload under the same condition.
				if(!ShouldSendBody()) {
					headers.Append(@"Content-Length: 0" + Constants.CrLf);
				} else {
					if(contentType.Length > 0) {
						headers.Append(@"Content-Type: " + contentType + Constants.CrLf);
					}
					if(useChunkedEncoding) {
						headers.Append(@"Transfer-Encoding: chunked" + Constants.CrLf);
					} else {
						// Must match what StartRequest writes: postData first, then the upload
						// length. Example: 100 bytes of post data plus a 900-byte file gives
						// Content-Length: 1000.
						long contentLength = postData.Length + GetUploadLength();
						headers.Append(@"Content-Length: " + contentLength + Constants.CrLf);
					}
				}
			}

			// OtherHeaders is appended last and as-is, after any automatic headers with the same
			// name.
			if(otherHeaders.Length > 0) {
				headers.Append(otherHeaders);
			}
			headers.Append(Constants.CrLf);
			string result = headers.e();

			return result;
		}

		/// <summary>
		/// Decides whether this attempt carries the body. Digest waits until a retry (authAttempts
		/// &gt; 0); NTLM and Negotiate wait until the server has sent a token; everything else
		/// sends right away.
		/// </summary>
		private bool ShouldSendBody() {
			bool sendBody;
			if(!postDataAfterNegotiate) {
				sendBody = true;
			} else {
				// authScheme is inherited; cases 1, 4 and 5 match the Digest, NTLM and Negotiate
				// branches of BuildAuthorization.
				switch(authScheme) {
					case 1: {
						sendBody = authAttempts > 0;
						break;
					}
					case 4:
					case 5: {
						sendBody = (authToken != null && (authToken.Length > 0));
						break;
					}
					default: {
						sendBody = true;
						break;
					}
				}
			}
			return sendBody;
		}

		/// <summary>
		/// Retrieves the formatted command telling the server what document to Get/Post etc.
		/// </summary>
		protected internal byte[] GetRequestBytes(string method) {
			// The header text becomes the bytes that StartRequest writes and keeps in sentHeaders.
			byte[] retVal = deb.PK(GetRequestText(method));
			return retVal;
		}

		/// <summary>
		/// Lets derived classes append header lines to the request.
		/// </summary>
		protected internal virtual void OnBuildHeaders(MessageBuilder headers) {
		}

		/// <summary>
		/// Sends the request through System.Net.HttpWebRequest instead of the built-in socket. It
		/// reuses BuildRequestHeaders and ProcessHeader so that cookies, challenges and redirect
		/// headers are handled the same way.
		/// </summary>
		private void SendWithPlatformClient(string method, bool sendBody) {
			string requestUrl = string.Concat(urlScheme, @"://", urlHost, @":", urlPort, urlPath);
			System.Net.HttpWebRequest request = (System.Net.HttpWebRequest) System.Net.WebRequest.Create(new System.Uri(requestUrl));
			request.Method = method;
			bool copyAuthorization = false;
			// Scheme 2 sends the stored Authorization value as-is.
			if(authScheme == 2) {
				request.Headers[@"Authorization"] = authorization;
			}

			// NTLM and Negotiate without a user name use the process's default credentials. Any
			// explicit user gets a NetworkCredential. Otherwise the Authorization header built
			// below is copied over.
			if((null == user || user.Length == 0) && (authScheme == 4 || authScheme == 5)) {
				request.Credentials = System.Net.CredentialCache.DefaultCredentials;
			} else if(null != user && user.Length != 0) {
				request.Credentials = new System.Net.NetworkCredential(user, password, credentialDomain);
			} else if(authScheme != 2) {
				copyAuthorization = true;
			}

			request.AllowAutoRedirect = (followRedirects != 0);
			request.SendChunked = useChunkedEncoding;
			request.KeepAlive = keepAlive;
			request.PreAuthenticate = !authenticateAfterHeader;
			if(null != contentType && contentType.Length > 0) {
				request.ContentType = contentType;
			}

			// With write buffering off, HttpWebRequest needs ContentLength or SendChunked set
			// before the body is written; the Content-Length header copied below supplies the
			// length.
			request.AllowWriteStreamBuffering = false;
			if(allowCompression && acceptEncoding.Length > 0) {
				request.AutomaticDecompression = System.Net.DecompressionMethods.GZip | System.Net.DecompressionMethods.Deflate;
			}

			ConnectionList headerList = new ConnectionList();
			// Headers are built without the request line and parsed back into a list.
			// HttpWebRequest rejects restricted headers in its Headers collection, so those are
			// mapped to properties or skipped.
			HttpHeaderParser.Parse(headerList, BuildRequestHeaders(method, false));

			foreach(HttpHeader header in headerList) {
				// In this switch, continue moves on to the next header. A case that ends with
				// break falls through to the generic assignment after the switch.
				switch(header.GetName()) {
					case @"Authorization": {
						// Authorization is copied only when no credential object was set above, so
						// two competing credentials are never sent.
						if(!copyAuthorization) {
							continue;
						}
						break;
					}
					// HttpWebRequest sets these itself from its own properties.
					case @"Connection":
					case @"Host":
					case @"Proxy-Authorization":
					case @"Transfer-Encoding": {
						continue;

					}
					case @"Accept": {
						request.Accept = header.GetValue();
						continue;

					}
					case @"Content-Type": {
						request.ContentType = header.GetValue();
						continue;

					}
					case @"Content-Length": {
						request.ContentLength = Int64.Parse(header.GetValue());
						continue;

					}
					case @"If-Modified-Since": {
						request.IfModifiedSince = DateTime.Parse(header.GetValue());
						continue;

					}
					case @"Referer": {
						request.Referer = header.GetValue();
						continue;

					}
					case @"User-Agent": {
						request.UserAgent = header.GetValue();
						continue;

					}
				}
				request.Headers[header.GetName()] = header.GetValue();
			}

			// Tunnel types 1, 4 and 5 become a WebProxy; with no user name, the process's default
			// credentials are used. Any other non-zero tunnel type raises error 118.
			if(FirewallSettings.UsesSystemProxy()) {
				request.Proxy = System.Net.WebProxy.GetDefaultProxy();
			} else {
				// Type 0 means no proxy setting is applied here.
				switch(FirewallSettings.GetTunnelType()) {
					case 1:
					case 4:
					case 5: {
						request.Proxy = new System.Net.WebProxy(FirewallSettings.GetHost(), FirewallSettings.GetPort());
						if(FirewallSettings.GetUser() != null && FirewallSettings.GetUser().Length > 0) {
							request.Proxy.Credentials = new System.Net.NetworkCredential(FirewallSettings.GetUser(), FirewallSettings.GetPassword());
						} else {
							request.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials;
						}
						break;
					}
					case 0: {
						break;
					}
					default: {
						throw new QbException(118, @"Only HTTP/NTLM/NEGOTIATE firewall tunnels are support with platform client.");
					}
				}
			}

			// Async begin/end calls with a completion flag, so the loop can check for an interrupt
			// while waiting.
			System.IAsyncResult asyncResult = null;
			AsyncFlag completion = new AsyncFlag();

			if(sendBody && ShouldSendBody()) {
				System.IO.Stream requestStream = null;
				try {
					asyncResult = request.BeginGetRequestStream(new System.AsyncCallback(OnAsyncComplete), completion);
					// Each pass checks for an interrupt, calls wz, then waits on the async handle
					// until OnAsyncComplete sets the flag.
					while(!completion.Completed) {
						CheckInterrupted(request);
						wz();
						asyncResult.AsyncWaitHandle.WaitOne();
					}
					requestStream = request.EndGetRequestStream(asyncResult);
				} catch(System.Net.WebException ex) {
					throw new QbException(ex, 151, @"Cannot get HTTP request stream: " + QbException.GetMessageOf(ex));
				}

				using(requestStream) {
					// An explicit upload stream comes before AttachedFile. A file opened here is
					// always closed afterwards.
					System.IO.Stream uploadStream = (System.IO.Stream) uploadSource;
					bool closeUpload = closeUploadStream;
					string uploadName = @"UploadStream";

					if(null == uploadStream && null != attachedFile && attachedFile.Length > 0) {
						try {
							uploadStream = new System.IO.FileStream(attachedFile, System.IO.FileMode.Open, System.IO.FileAccess.Read);
							uploadName = @"AttachedFile";
							closeUpload = true;
						} catch(System.IO.IOException ex) {
							throw new QbException(ex, 151, @"Cannot open AttachedFile: " + QbException.GetMessageOf(ex));
						}
					}

					// The totals feed the percent values reported through OnTransfer.
					bytesSent = 0;
					transferCounters[0].Total = 0;
					if(null != postData) {
						transferCounters[0].Total += postData.Length;
					}

					if(null != uploadStream) {
						transferCounters[0].Total += uploadStream.Length;
					}

					// postData goes in 4096-byte blocks. Example: 10000 bytes go as 4096, 4096 and
					// 1808, and bytesSent ends at 10000.
					if(null != postData) {
						try {
							int remaining = postData.Length;
							int offset = 0;
							int count = Math.Min(remaining, 4096);
							while(count > 0) {
								CheckInterrupted(request);
								requestStream.Write(postData, offset, count);
								bytesSent += count;
								this.OnTransfer(0, bytesSent, postData);
								remaining -= count;
								offset += count;
								count = Math.Min(remaining, 4096);
							}
						} catch(System.IO.IOException ex) {
							throw new QbException(ex, 151, @"Cannot upload data: " + QbException.GetMessageOf(ex));
						}
					}

					// The upload stream follows postData, so the order on the wire matches the
					// Content-Length sum.
					if(null != uploadStream) {
						try {
							int read = 0;
							byte[] buffer = new byte[4096];
							while( (read = uploadStream.Read(buffer, 0, buffer.Length)) > 0) {
								CheckInterrupted(request);
								requestStream.Write(buffer, 0, read);
								bytesSent += read;
								this.ReportTransfer(0, bytesSent, buffer, 0, read);
							}
						} catch(System.IO.IOException ex) {
							throw new QbException(ex, 151, @"Cannot upload " + uploadName + @": " + QbException.GetMessageOf(ex));
						} finally {
							// The stream is closed only if it was opened here or CloseUploadStream
							// asks for it.
							if(closeUpload) {
								uploadStream.Close();
							}
						}
					}
				}
			}

			int statusCode = 0;
			string statusText = "";
			completion.Completed = false;
			System.Net.HttpWebResponse response = null;
			// Waits for the response the same way it waited for the request stream.
			try {
				asyncResult = request.BeginGetResponse(new System.AsyncCallback(OnAsyncComplete), completion);
				while(!completion.Completed) {
					CheckInterrupted(request);
					wz();
					asyncResult.AsyncWaitHandle.WaitOne();
				}
				response = (System.Net.HttpWebResponse) request.EndGetResponse(asyncResult);
			} catch(System.Net.WebException ex) {
				// A WebException that carries a response, such as a 401 or 404, is handled as a
				// normal reply, so its status and headers still reach ProcessHeader and
				// CheckStatus.
				if(ex.Response != null) {
					response = (System.Net.HttpWebResponse) ex.Response;
				} else {
					throw new QbException(ex, 151, @"Cannot retrieve HTTP response: " + QbException.GetMessageOf(ex));
				}
			} catch(Exception ex) {
				throw new QbException(ex, 151, @"Cannot retrieve HTTP response: " + QbException.GetMessageOf(ex));
			}

			using(response) {
				statusCode = (int) response.StatusCode;
				statusText = response.StatusDescription;

				// The status line is rebuilt from the configured HTTP version and the reported
				// status, because HttpWebResponse does not expose the raw line.
				FireStatus(GetHttpVersion(), statusCode, statusText);
				statusLine = @"HTTP/" + GetHttpVersion() + @" " + statusCode + " " + statusText;
				headerList.Clear();
				// Each header value goes through ProcessHeader, so challenges, Location and
				// Set-Cookie are handled exactly as on the socket path.
				foreach(string headerName in response.Headers.Keys) {
					string[] values = response.Headers.GetValues(headerName);
					for(int i = 0; i < values.Length; i++) {
						this.ProcessHeader(headerName, values[i]);
					}
				}

				try {
					using(System.IO.Stream responseStream = response.GetResponseStream()) {
						CloseLocalFile();

						transferredData.Clear();

						// Local-file output is chosen here for every status code, unlike the
						// socket path, which keeps the file only for 200, 206 or range requests.
						if(WritesToLocalFile()) {
							bodyMode = 2;
							if(null != base.localFile && base.localFile.Length > 0) {
								OpenLocalFile(0L);
							}
						} else {
							bodyMode = 1;
						}

						int read = 0;
						byte[] buffer = new byte[4096];
						while( (read = responseStream.Read(buffer, 0, buffer.Length)) > 0) {
							CheckInterrupted(request);
							bytesTransferred += read;
							if(bodyMode == 1) {
								// Keeps only the part of a block that fits under the limit.
								// Example: with a limit of 5000, 4096 bytes already counted and
								// another 4096 read, 904 bytes are kept; later blocks keep 0. The
								// transfer event still gets the kept part.
								if(transferredDataLimit > 0) {
									// Limits the bytes kept in memory using the total counted
									// before the current block.
									read = (int) Math.Max(0, Math.Min(read, transferredDataLimit - (bytesTransferred - read)));
								}

								if(read > 0) {
									transferredData.Append(buffer, 0, read);
								}

								this.OnTransfer(1, bytesTransferred, HttpText.CopyBytes(buffer, 0, read));
							} else if(bodyMode == 2) {
								try {
									this.WriteToLocalFile(buffer, 0, read, Constants.NoBytes);
									this.OnTransfer(1, bytesTransferred, Constants.NoBytes);
								} catch(QbException e) {
									bodyMode = 0;
									SetPendingError(e);
									this.ReportError(e);
								}
							}
						}
					}
				} catch(Exception ex) {
					throw new QbException(ex, 151, @"HTTP protocol error. Cannot read reply: " + QbException.GetMessageOf(ex));
				} finally {
					// CheckStatus runs even if reading failed, so a non-success status still
					// raises its own error.
					CheckStatus();
				}
			}
		}

		/// <summary>
		/// Completion callback for both async calls. It only sets the shared flag that the wait
		/// loops poll.
		/// </summary>
		private void OnAsyncComplete(System.IAsyncResult asyncResult) {
			AsyncFlag result = asyncResult.AsyncState as AsyncFlag;
			result.Completed = true;
		}

		/// <summary>
		/// Aborts the HttpWebRequest and calls ThrowPendingError once Interrupt has set the flag.
		/// </summary>
		private void CheckInterrupted(System.Net.HttpWebRequest request) {
			if(interrupted) {
				request.Abort();
				ThrowPendingError();
			}
		}

		/// <summary>
		/// Sends one request attempt and reads its response. RunAction calls it once per attempt,
		/// and the state cleared here must be empty before the response headers arrive.
		/// </summary>
		protected internal void StartRequest(string method, bool sendBody) {
			// Only the receive total is cleared here; the send total is set when a body is
			// uploaded.
			transferCounters[1].Total = 0;
			statusLine = "";
			wwwAuthenticate = "";
			proxyAuthenticate = "";
			requestHeaders.Clear();
			headerBuffer.Clear();

			// Connection settings are resolved only when no connection is open, so a kept-alive
			// connection is reused as it is.
			if(!base.IsConnected()) {
				SetupConnection();
			}

			// MethodOverride replaces the verb for both the request line and the Digest hash.
			if(methodOverride.Length > 0) {
				method = methodOverride;
			}

			// The HttpWebRequest path handles the whole exchange and returns; the socket steps
			// below are skipped.
			if(usePlatformClient) {
				interrupted = false;
				SendWithPlatformClient(method, sendBody);
				return;
			}

			if(!base.IsConnected()) {
				Connect();
			}

			// Stored so the SentHeaders setting can return the exact header bytes.
			sentHeaders = GetRequestBytes(method);

			// An upload failure is stored here instead of thrown, so the server's reply (for
			// example an early 401) is still read in the finally block.
			Exception error = null;

			try {
				WriteBody(sentHeaders, 1);
				if(useChunkedEncoding) {
					Rv(true);
				}

				// The body is skipped while ShouldSendBody holds it back for an authentication
				// handshake.
				long bodyLength = 0;
				if(sendBody && ShouldSendBody()) {
					bodyLength = GetUploadLength() + postData.Length;
				}
				// A chunked upload from a stream of unknown length is still sent when bodyLength
				// is 0.
				if(bodyLength > 0 || (useChunkedEncoding && uploadSource != null)) {
					transferCounters[0].Total = bodyLength;
					bytesSent = 0;
					// Send start and end events are left out while a redirect is being followed.
					if(redirectLocation.Length == 0) {
						OnStartTransfer(0);
					}

					if(postData.Length > 0) {
						UploadBody(new ByteArrayUploadSource(postData), @"PostData", true);
					}

					if(uploadSource != null) {
						UploadBody(uploadSource, @"UploadStream", closeUploadStream);
						// A closed stream cannot be sent again, so the field is cleared and later
						// attempts, such as redirect retries, go without it.
						if(closeUploadStream) {
							uploadSource = null;
						}
					} else if(null != attachedFile && attachedFile.Length > 0) {
						try {
							UploadBody(new FileUploadSource(new InputFile(attachedFile)), @"AttachedFile", true);
						} catch(System.IO.IOException ex) {
							throw new QbException(ex, 151, @"Cannot open AttachedFile: " + QbException.GetMessageOf(ex));
						}
					}

					if(useChunkedEncoding) {
						// The zero-length chunk and blank line end a chunked body.
						base.SendText(@"0" + Constants.CrLf + Constants.CrLf, 1);
					}

					if(redirectLocation.Length == 0) {
						OnEndTransfer(0);
					}
				}
			} catch(Exception ex) {
				error = ex;
			} finally {
				// Always reads the response, passing along any send error so it is raised only
				// when no status line arrived.
				ReadResponse(error);
				Rv(false);
			}

			if(null != error) {
				throw new QbException(error);
			}
		}

		/// <summary>
		/// Copies one body source to the connection. With chunked encoding, each block goes between
		/// a hex size line and a CRLF. Example: a full 16384-byte block goes out as "4000" CRLF,
		/// the data, then CRLF.
		/// </summary>
		private void UploadBody(IUploadSource source, string sourceName, bool closeSource) {
			try {
				int read = 0;
				byte[] buffer = null;

				// The chunk size is used only for chunked uploads; fixed-length uploads use
				// 8192-byte reads.
				if(useChunkedEncoding && chunkSize > 0) {
					buffer = new byte[chunkSize];
				} else {
					buffer = new byte[8192];
				}

				// Reads until the source returns 0, so a source that never ends would never stop.
				while( (read = source.Read(buffer, 0, buffer.Length)) > 0) {
					if(useChunkedEncoding) {
						base.SendText(HttpText.ToHex(read) + Constants.CrLf, 1);
					}
					this.Send(buffer, 0, read, 2);
					if(useChunkedEncoding) {
						WriteBody(Constants.CrLfBytes, 1);
					}
				}

			} catch(Exception ex) {
				string message = @"Cannot upload " + sourceName + @": " + QbException.GetMessageOf(ex);
				throw new QbException(ex, 151, message);
			} finally {
				if(closeSource) {
					try {
						source.Close();
					} catch(System.IO.IOException) {
					}
				}
			}
		}

		/// <summary>
		/// Returns the second whitespace-separated token, e.g. "HTTP/1.1 404 Not Found" gives
		/// "404". A missing token or null line becomes error 151, with the line quoted when
		/// present.
		/// </summary>
		protected internal string GetStatusCode(string line) {
			try {
				Tokenizer tokens = new Tokenizer(line);
				tokens.NextToken();
				return tokens.NextToken();
			} catch(Exception) {
				string message = @"Http protocol error. Cannot parse status line";
				if(line != null) {
					message = message + @" """ + line + @"""";
				}
				message = message + @".";
				throw new QbException(151, message);
			}
		}

		/// <summary>
		/// Returns everything after the code and one more character, e.g. "HTTP/1.1 404 Not Found"
		/// gives "Not Found". Any failure gives an empty string.
		/// </summary>
		protected internal string GetStatusText(string line) {
			try {
				Tokenizer tokens = new Tokenizer(line);
				tokens.NextToken();
				string code = tokens.NextToken();
				// IndexOf finds the first place the code text appears in the line.
				return HttpText.Slice(line, line.IndexOf(code) + code.Length + 1);
			} catch(Exception) {
			}

			return @"";
		}

		/// <summary>
		/// Waits until the response is complete. Status lines are read one at a time, so an interim
		/// reply such as "100 Continue" is followed by the real status line; ProcessResponseData
		/// sets responseState back to 0 after the interim headers.
		/// </summary>
		private void ReadResponse(Exception error) {
			try {
				dyo.Rb(true);
				responseState = 0;

				SetLineMode(true, 0);

				// Each pass reads a status line, fires the status event, then switches to header
				// parsing and waits until the header block is done.
				while(base.IsConnected() && responseState == 0) {
					statusLine = base.ReadLine();
					try {
						string statusCode = GetStatusCode(statusLine);
						string statusText = GetStatusText(statusLine);
						FireStatus(GetHttpVersion(), int.Parse(statusCode), statusText);
					} catch(System.FormatException) {
						string message = @"Http protocol error. Cannot parse response code in """ + lastLine + @""".";
						throw new QbException(151, message);
					}

					// statusLine is replaced with lastLine.
					statusLine = lastLine;
					headerBuffer.Clear();
					requestHeaders.Clear();
					responseState = 1;
					SetReceiving(true);

					// ProcessResponseData moves responseState away from 1 when the blank line
					// after the headers arrives.
					while(base.IsConnected() && responseState == 1) {
						wz();
					}
				}

				// Waits for the body to finish. A HEAD request stops as soon as state 2 is
				// reached, since no body follows.
				while(base.IsConnected() && responseState != 3 && (currentAction != 3 || responseState != 2)) {
					wz();
				}

				// A send error is raised as-is only when the server never answered. Otherwise the
				// server's status decides the outcome.
				if(null != error && HttpText.IsNullOrEmpty(statusLine)) {
					throw new QbException(error);
				}

				CheckStatus();
			} finally {
				SetReceiving(false);
				dyo.Rb(false);
			}

			// The receive end event is left out while a redirect is being followed.
			if(redirectLocation.Length == 0) {
				OnEndTransfer(1);
			}
		}

		/// <summary>
		/// Turns the final status into success or an error. RunAction treats error 151 as a
		/// possible redirect or authentication retry. A challenge that arrives while the scheme is
		/// 3 (authNone) raises error 160 first.
		/// </summary>
		private void CheckStatus() {
			string statusCode = GetStatusCode(statusLine);
			if(wwwAuthenticate.Length > 0 && (authScheme == 3)) {
				throw new QbException(160, @"Server requires authentication and AuthScheme was set to authNone.");
			}

			if(proxyAuthenticate.Length > 0 && (proxy.GetAuthScheme() == 3)) {
				throw new QbException(160, @"Server requires proxy authentication and proxy AuthScheme was set to authNone.");
			}

			// When a range was requested, anything but 206 is an error, even 200.
			if(range.Length > 0 && !statusCode.Equals("206")) {
				string message = @"Range operation is not supported by server. Set range to empty to retrieve the entire page.";
				throw new QbException(155, message);
			} else if(statusCode.StartsWith("2") || statusCode.Equals("101")) {
				return;
			} else {
				// 304 and 305 on GET or HEAD are not followed, so any stored Location is dropped.
				if((currentAction == 1 || currentAction == 3) && (statusCode.Equals("304")
				                                               || statusCode.Equals("305"))) {
					redirectLocation = "";
				}
				// 303, or 302 with GetOn302Redirect, turns the next attempt into a GET without a
				// body. The upload stream is closed only if CloseUploadStream is on, and is
				// dropped either way.
				if(statusCode.Equals("303")
				        || (statusCode.Equals("302") && getOn302Redirect)) {
					currentAction = 1;
					postData = Constants.NoBytes;
					if(closeUploadStream && uploadSource != null) {
						try {
							uploadSource.Close();
						} catch(System.IO.IOException) {
						}
					}
					uploadSource = null;
				}
				// The message holds the part of the status line after the first space, e.g. "HTTP
				// protocol error. 404 Not Found.".
				string message = @"HTTP protocol error. " + HttpText.Slice(statusLine, statusLine.IndexOf(' ') + 1) + @".";
				throw new QbException(151, message);
			}
		}

		/// <summary>
		/// Parses a Content-Length (radix 10) or chunk size (radix 16). Example: "1a" in radix 16
		/// gives 26. Negative or unparsable text raises error 151 that quotes the text.
		/// </summary>
		private long ParseLength(string text, int radix) {
			try {
				long value = (radix != 10) ? System.Convert.ToInt64(text, radix) : Int64.Parse(text);
				if(value >= 0) {
					return value;
				}
			} catch(Exception) {
			}

			string message = @"HTTP protocol error. Value " + text + @" not valid.";
			throw new QbException(151, message);
		}

		/// <summary>
		/// Extracts name=value from an auth challenge, handling an optional quoted value. The end
		/// index excludes the closing quote; with no comma, a trailing quote is dropped if
		/// present. For realm="x", nonce="y" with name realm, the result is x.
		/// </summary>
		internal static string GetAuthParameter(string header, string name) {
			// start is where the value begins; end stays -1 until a comma outside quotes is found.
			int start = 0;
			int end = -1;
			int quoted = 0;
			start = header.IndexOf(name + @"=");
			if(-1 == start) {
				return string.Empty;
			}
			start += name.Length + 1;
			// An opening quote sets quoted to 1 and moves start past the quote. The closing quote
			// brings quoted back to 0, so a comma inside the quotes does not end the value.
			if('"' == header[start]) {
				start += ++quoted;
			}
			// Unquoted example: in "algorithm=MD5, qop=auth" with name algorithm, the value ends
			// at the comma and "MD5" is returned.
			for(int i = start; -1 == end && i < header.Length; ++i) {
				switch(header[i]) {
					case ',': {
						if(0 == quoted) {
							end = i;
						}
						if(end > 0 && header[end - 1] == '"') {
							end--;
						}
						break;
					}
					case '"':
						quoted--;
						break;
				}
			}
			// The value runs to the end of the header when no comma ends it.
			if(-1 == end) {
				end = header.Length;
				if(end > start && header[end - 1] == '"') {
					end--; //exclude trailing "
				}
			}
			return HttpText.Slice(header, start, end);
		}

		/// <summary>
		/// Stores what an authentication challenge carries: the mechanism and server token for NTLM
		/// and Negotiate, or the Digest parameters for anything else.
		/// </summary>
		private void ParseAuthChallenge(string challenge) {
			if(challenge.Length == 0) {
				return;
			}
			// Any challenge keeps the connection open: BuildRequestHeaders leaves out "Connection:
			// close" when persistentAuth is set.
			persistentAuth = true;
			string method = challenge.ToLower();
			// "NTLM <token>" is split into the mechanism and token. A bare "NTLM" (the first
			// challenge) leaves the token empty, which ShouldSendBody and TryAuthenticate both
			// check.
			if(method.StartsWith(@"ntlm") || method.StartsWith(@"negotiate")) {
				Tokenizer tokens = new Tokenizer(challenge);
				authMechanism = tokens.NextToken();
				if(tokens.HasMoreTokens()) {
					authToken = tokens.NextToken();
				} else {
					authToken = string.Empty;
				}
			} else {
				//Digest
				digestQop = GetAuthParameter(challenge, "qop");
				digestAlgorithm = GetAuthParameter(challenge, "algorithm");
				if(0 == digestAlgorithm.Length) {
					digestAlgorithm = "MD5";
				}

				digestRealm = GetAuthParameter(challenge, "realm");
				digestNonce = GetAuthParameter(challenge, "nonce");
				digestOpaque = GetAuthParameter(challenge, "opaque");

				// Only the first auth or auth-int value from the offered list is kept. Example:
				// "auth-int,auth" gives "auth-int". If neither is offered, qop is empty and the
				// reduced Digest form is used.
				if(digestQop.Length > 0) {
					String[] qopValues = HttpText.Split(digestQop, ",", true);
					digestQop = "";
					for(int i = 0; i < qopValues.Length; ++i) {
						if(qopValues[i].Equals("auth") || qopValues[i].Equals("auth-int")) {
							digestQop = qopValues[i];
							break;
						}
					}
				}
				// A new client nonce is hashed from the challenge values plus a random part each
				// time a qop challenge arrives, and the nonce count restarts. A fixed value
				// starting with '*' is left as it is.
				if(digestQop.Length > 0 && !digestCnonce.StartsWith("*")) {
					digestCnonce = digestQop + digestAlgorithm + digestRealm + digestNonce + digestOpaque + ClientNonce.Create();
					digestCnonce = HashHex(6, digestCnonce);
					digestNonceCount = 0;
				}
			}
		}

		/// <summary>
		/// Records one response header and handles the headers that change client state. Names are
		/// lowercased and matched by prefix. Both the socket and HttpWebRequest paths call it.
		/// </summary>
		private void ProcessHeader(string name, string value) {
			// While a redirect is pending, the headers are not recorded, so a response that is
			// followed leaves nothing behind.
			if(0 == redirectLocation.Length) {
				AddHeaderValue(name, value);
			}

			name = name.ToLower();

			// Location is stored only for 3xx statuses and only when redirects are enabled.
			if(name.StartsWith(@"location") && followRedirects != 0) { //Redirect
				try {
					if(GetStatusCode(statusLine).StartsWith(@"3")) {
						redirectLocation = value;
					}
				} catch(QbException) {
				}
			} else if(name.StartsWith(@"www-authenticate")) { //Authorization
				// A challenge is kept only if it matches the configured scheme; scheme 7 accepts
				// any type. A later matching header replaces an earlier one.
				string lowerValue = value.ToLower();
				if(((authScheme == 7) || (authScheme == 0)) && lowerValue.IndexOf(@"basic") > -1) {
					wwwAuthenticate = value;
					ParseAuthChallenge(wwwAuthenticate);
				} else if(((authScheme == 7) || (authScheme == 1)) && lowerValue.IndexOf(@"digest") > -1) {
					wwwAuthenticate = value;
					ParseAuthChallenge(wwwAuthenticate);
				} else if(((authScheme == 7) || (authScheme == 4)) && lowerValue.IndexOf(@"ntlm") > -1) {
					wwwAuthenticate = value;
					ParseAuthChallenge(wwwAuthenticate);
				} else if(((authScheme == 7) || (authScheme == 5)) && lowerValue.IndexOf(@"negotiate") > -1) {
					wwwAuthenticate = value;
					ParseAuthChallenge(wwwAuthenticate);
				}
			} else if(name.StartsWith(@"proxy-authenticate")) { //ProxyAuthorization
				// Proxy challenges follow the same rule with scheme 6 as the "any" value. Scheme 4
				// here accepts both NTLM and Negotiate.
				int proxyScheme = proxy.GetAuthScheme();
				string lowerValue = value.ToLower();
				if((proxyScheme == 6 || proxyScheme == 0) && lowerValue.IndexOf(@"basic") > -1) {
					proxyAuthenticate = value;
					ParseAuthChallenge(proxyAuthenticate);
				} else if((proxyScheme == 6 || proxyScheme == 1) && lowerValue.IndexOf(@"digest") > -1) {
					proxyAuthenticate = value;
					ParseAuthChallenge(proxyAuthenticate);
				} else if((proxyScheme == 6 || proxyScheme == 4) && (lowerValue.IndexOf(@"ntlm") > -1 || lowerValue.IndexOf(@"negotiate") > -1)) {
					proxyAuthenticate = value;
					ParseAuthChallenge(proxyAuthenticate);
				}
			} else if(allowCompression && name.StartsWith(@"content-encoding")) {
				// Setting up a decompressor switches ProcessResponseData to decompress the body.
				// ResetDecompression at the start of each attempt clears it again.
				if(value.IndexOf(@"gzip") > -1) {
					compressionKind = CompressionKind.Gzip;
				} else if(value.IndexOf(@"deflate") > -1) {
					compressionKind = CompressionKind.Deflate;
				}
				if(-1 != compressionKind) {
					decompressor = new Decompressor();
					decompressedOutput = new OutputBuffer();
					decompressBuffer = new byte[65536];
					gzipHeaderRead = false;
				}
			} else if(name.StartsWith(@"content-length") && transferMode == 0) {
				// Only the first Content-Length is used, and only when Transfer-Encoding has not
				// already set the mode. An invalid value is reported, Rs(false) is called, and the
				// error stays pending.
				try {
					remainingLength = ParseLength(value.Trim(), 10);
					transferCounters[1].Total = this.remainingLength;
					transferMode = 1;
				} catch(QbException ex) {
					ReportError(ex);
					try {
						Rs(false);
					} catch(QbException) {
					}
					SetPendingError(ex);
				}
			} else if(name.StartsWith(@"transfer-encoding")) {
				// Any Transfer-Encoding value switches to chunked parsing.
				transferMode = 2;
			} else if(name.StartsWith(@"content-type")) {
				int end = value.IndexOf(@";");
				if(end == -1) {
					end = value.Length;
				}
				returnedContentType = HttpText.Slice(value, 0, end);
			} else if(name.StartsWith(@"set-cookie")) {
				// Cookies are parsed against urlHost; values Cookie.Parse rejects (null) are
				// ignored.
				Cookie cookie = Cookie.Parse(value, urlHost);
				if(null != cookie) {
					AddCookie(cookie);
				}
			}
		}

		/// <summary>
		/// Receives response lines (in line mode) or body blocks, depending on responseState and
		/// transferMode.
		/// </summary>
		public override void ProcessResponseData(byte[] data, bool isLine) {
			switch(responseState) {
				case 1: {
					// A non-empty line is a header. The raw bytes plus CRLF are kept for
					// GetTransferredHeaders.
					if(data.Length > 0) {
						headerBuffer.Append(data).Append(Constants.CrLfBytes);
						string line = HttpText.GetString(data);
						string headerName = HttpHeaderParser.GetName(line);
						string headerValue = HttpHeaderParser.GetValue(line);
						ProcessHeader(headerName, headerValue);
					} else {
						try {
							// An empty status line or a 1xx other than 101 means interim headers.
							// The parser goes back to state 0 so ReadResponse reads the next
							// status line.
							if(!(statusLine.Length != 0 &&
							        (!GetStatusCode(statusLine).StartsWith("1") || GetStatusCode(statusLine).StartsWith("101")))) {
								transferMode = 0;
								responseState = 0; //reset
								SetReceiving(false);
								break;
							}
						} catch(QbException ex) {
							this.ReportError(ex);
						}
						// No body follows for Content-Length 0, 204, 304 or 101, so the response
						// is complete right away.
						int statusCode = int.Parse(GetStatusCode(statusLine));
						if(transferMode == 1 && remainingLength == 0
						        || statusCode == 204 ||
						        statusCode == 304 ||
						        statusCode == 101
						   ) {
							responseState = 3;
							SetLineMode(true, 0);
						} else {
							responseState = 2; //now the content

							// The local file is used only for 200, 206 or a range request, so
							// error pages go to transferredData.
							if(redirectLocation.Length == 0) {
								bool writeToFile = WritesToLocalFile();
								if(!(statusCode == 200 || statusCode == 206 || (range.Length != 0))) {
									writeToFile = false;
								}

								if(writeToFile) {
									bodyMode = 2;
									if(base.localFile.Length != 0) {
										try {
											OpenLocalFile(0L);
										} catch(QbException ex) {
											SetPendingError(ex);
											this.ReportError(ex);
										}
									}
								} else {
									bodyMode = 1;
								}
								OnStartTransfer(1);
							}

							// Content-Length bodies are read in blocks no larger than what
							// remains. Chunked bodies stay in line mode to read the size line.
							if(transferMode != 2) {
								if(transferMode == 1 && remainingLength < base.GetMaxRead()) {
									SetLineMode(false, remainingLength);
								} else {
									SetLineMode(false, base.GetMaxRead());
								}
							}
						}
					}
					break;
				}
				case 2: {
					// In chunked mode each size line arrives as a line. The empty line after a
					// chunk's data fails the length check and is skipped.
					if(transferMode == 2 && isLine) {
						if(data.Length > 0) {
							try {
								//	Parse out any potential chunk extensions.
								string sizeText = HttpText.GetString(data).Trim();
								// Chunk extensions are removed before parsing, e.g. "1a;x=y" gives
								// "1a", which is 26 bytes.
								int extensionIndex = sizeText.IndexOf(";");
								if(extensionIndex > 0) {
									sizeText = HttpText.Slice(sizeText, 0, extensionIndex);
								}
								// Size 0 starts trailer reading (mode 4). Otherwise exactly that
								// many bytes are read as data (mode 3).
								remainingLength = ParseLength(sizeText, 16);
								if(remainingLength == 0) {
									transferMode = 4;
								} else {
									transferMode = 3;
									SetLineMode(false, remainingLength);
								}
							} catch(QbException ex) {
								// An invalid size line calls Nb(false, false) and leaves the error
								// pending.
								try {
									Nb(false, false);
								} catch(QbException) {
								}
								SetPendingError(ex);
							}
						}
					} else if(transferMode == 4) {
						// Trailer lines are recorded like headers, and the blank line that follows
						// completes the response.
						if(data.Length > 0) {
							headerBuffer.Append(data).Append(Constants.CrLfBytes);

							string line = HttpText.GetString(data);
							string headerName = HttpHeaderParser.GetName(line);
							string headerValue = HttpHeaderParser.GetValue(line);

							if(redirectLocation.Length == 0) {
								AddHeaderValue(headerName, headerValue);
							}
						} else {
							responseState = 3;
						}
					} else {
						// Body data while no redirect is pending: it is counted against the
						// remaining length, decompressed if needed, then stored or written to the
						// file.
						if(redirectLocation.Length == 0) {
							int length = data.Length;
							// A block longer than what remains is cut short. Example: 8192 bytes
							// with 3000 remaining counts as 3000.
							if(transferMode == 3 || (transferMode == 1)) {
								length = (int) Math.Min(length, remainingLength);
								remainingLength -= length;
							}
							int receivedLength = length;

							// receivedLength keeps the byte count on the wire for
							// bytesTransferred. length switches to the decompressed size.
							if(null != decompressor) {
								int offset = 0;
								// The gzip header is parsed once, from the first block, which must
								// hold the whole header. It checks the magic bytes 31 and 139 and
								// method 8, as in the gzip format.
								if(compressionKind == CompressionKind.Gzip && !gzipHeaderRead) {
									if(length < 10 || !(data[offset++] == 31 && data[offset++] == 139 && data[offset++] == 8)) {
										throw new QbException(102, "The GZIP header is invalid.");
									}

									// Flags with any bit of mask 208 set are rejected.
									int flags = data[offset++];
									if(0 != (flags & 208)) {
										throw new QbException(102, "The GZIP header is invalid.");
									}

									//Skip the MTIME, XFL, and OS headers
									offset += 4;
									// offset now stands at 10, after the fixed gzip header: 3
									// identifying bytes, the flags byte, 4 time bytes and the two
									// single bytes skipped here.
									offset++;
									offset++;

									// Flag 4: a little-endian two-byte length, followed by that
									// many extra bytes that are skipped. Example: low 5 and high 0
									// skip 5 bytes.
									if(0 != (flags & 4)) {
										if(offset + 2 > length) {
											throw new QbException(102, "The GZIP header is invalid.");
										}
										byte extraLow = data[offset++];
										byte extraHigh = data[offset++];
										byte[] extra = new byte[extraLow + (extraHigh << 8)];
										for(int j = 0; j < extra.Length; ++j) {
											++offset;
										}
										if(offset > length) {
											throw new QbException(102, "The GZIP header is invalid.");
										}
									}
									// Flags 8 and 16 each skip a zero-terminated string.
									if(0 != (flags & 8)) {
										offset = SkipGzipHeaderString(data, offset, length);
									}
									if(0 != (flags & 16)) {
										offset = SkipGzipHeaderString(data, offset, length);
									}
									// Flag 2 skips a two-byte header checksum.
									if(0 != (flags & 2)) {
										++offset;
										++offset;
										if(offset > length) {
											throw new QbException(102, "The GZIP header is invalid.");
										}
									}
									// Later blocks go straight to the decompressor.
									gzipHeaderRead = true;
								}
								// Only the bytes after the gzip header are fed to the
								// decompressor.
								decompressor.AddInput(data, offset, length - offset);
								int outLength = 0;
								// Reads 64 KB pieces until the decompressor reports nothing more
								// available. The combined output replaces data, and the shared
								// output buffer is then cleared for the next block.
								do {
									outLength = decompressor.Read(decompressBuffer, 0, decompressBuffer.Length);
									decompressedOutput.Append(decompressBuffer, 0, outLength);
								} while(decompressor.GetAvailable() > 0);
								data = decompressedOutput.ToArray();
								length = data.Length;
								decompressedOutput.Clear();
							}

							// Keeps only what fits under the limit, using the count from before
							// this block. Example: with a limit of 1000, 800 bytes already counted
							// and 500 new, 200 are kept.
							if(bodyMode == 1 && transferredDataLimit > 0) {
								length = Math.Min(length, (int)(transferredDataLimit - bytesTransferred));
							}

							// Progress counts bytes received on the wire, not decompressed bytes.
							bytesTransferred += receivedLength;
							if(bodyMode == 1) {
								if(length > 0) {
									transferredData.Append(data, 0, length);
								}

								this.OnTransfer(1, bytesTransferred, data);
							} else if(bodyMode == 2) {
								try {
									this.WriteToLocalFile(data, 0, length, Constants.NoBytes);
									this.OnTransfer(1, bytesTransferred, Constants.NoBytes);
								} catch(QbException e) {
									bodyMode = 0;
									SetPendingError(e);
									this.ReportError(e);
								}
							}
						} else {
							// During a redirect the body is only drained: it is counted but not
							// stored.
							if(transferMode == 3 || transferMode == 1) {
								remainingLength -= Math.Min(data.Length, remainingLength);
							}
							bytesTransferred += data.Length;
						}

						// Once the lengths are updated, the read mode for the next input is
						// chosen.
						switch(transferMode) {
							case 3: {
								// A finished chunk goes back to line mode for the size line. A
								// chunk smaller than the maximum read is read exactly.
								if(remainingLength == 0) {
									transferMode = 2;
									SetLineMode(true, 0);
								} else if(remainingLength < base.GetMaxRead()) {
									SetLineMode(false, remainingLength);
								}
								break;
							}
							// A Content-Length body is complete once nothing remains.
							case 1: {
								if(remainingLength == 0) {
									responseState = 3;
									SetLineMode(true, 0);
								} else if(remainingLength < base.GetMaxRead()) {
									SetLineMode(false, remainingLength);
								}

								// A drained redirect body also completes the response when nothing
								// remains.
								if(redirectLocation.Length > 0 && remainingLength == 0) {
									responseState = 3;
								}
								break;
							}
						}
					}
					break;
				}
			}
		}

		/// <summary>
		/// Returns the index just past the zero terminator. Running past length means the header
		/// was cut short and raises error 102.
		/// </summary>
		private static int SkipGzipHeaderString(byte[] data, int offset, int length) {
			while(true) {
				if(offset >= length) {
					throw new QbException(102, "The GZIP header is invalid.");
				}
				if(0 == data[offset++]) {
					return offset;
				}
			}
		}

		/// <summary>
		/// Switches between CRLF-delimited lines and raw blocks of at most maxLength bytes.
		/// Receiving is paused during the change and then restored to its earlier state.
		/// </summary>
		protected internal void SetLineMode(bool lineMode, long maxLength) {
			bool previous = base.IsReceiving();
			SetReceiving(false);
			wC(lineMode);
			RC(lineMode ? Constants.CrLfBytes : Constants.NoBytes);
			dyo.RC((int) maxLength);
			SetReceiving(previous);
		}

		protected internal virtual void Reset() {
			ResetState();
		}

		/// <summary>
		/// Clears the Digest challenge state. ApplyUrl calls it for every new URL, so a new
		/// challenge is needed after a URL change.
		/// </summary>
		internal void ResetDigest() {
			digestRealm = "";
			digestQop = "";
			// ParseAuthChallenge sets "MD5" itself when the challenge names no algorithm.
			digestAlgorithm = "md5";
			digestNonce = "";
			digestCnonce = "";
			digestNonceCount = 0;
			digestOpaque = "";
		}

		/// <summary>
		/// Returns every URL, body, authentication and cookie field to its default. The constructor
		/// calls it, and so does Reset (action 4).
		/// </summary>
		private void ResetState() {
			urlPort = defaultPort;
			urlScheme = defaultScheme;
			postData = Constants.NoBytes;
			url = urlHost = urlPath = contentType = returnedContentType = accept = fromAddress = ifModifiedSince = referer = pragma = otherHeaders = statusLine = attachedFile = base.localFile = methodOverride = redirectLocation = range = requestMethod = "";
			ResetDigest();
			// NTLM and Negotiate always need the connection kept open.
			persistentAuth = (authScheme == 4 || authScheme == 5);
			authToken = wwwAuthenticate = proxyAuthenticate = "";
			authAttempts = 0;
			proxy.SetUser("");
			proxy.SetPassword("");
			proxy.ComputedAuthorization = "";
			user = password = authorization = string.Empty;
			cookies.Clear();
			requestHeaders.Clear();
			ResetDecompression();
		}

		private void ResetDecompression() {
			decompressor = null;
			compressionKind = -1;
			decompressedOutput = null;
			decompressBuffer = Constants.NoBytes;
			gzipHeaderRead = false;
		}

		/// <summary>
		/// Clears per-attempt counters and framing at the top of every RunAction pass. The request
		/// log is cleared too, so it holds only the last attempt.
		/// </summary>
		internal void ResetTransfer() {
			ResetCounters();
			remainingLength = 0;
			bytesTransferred = 0;
			transferMode = 0;
			bodyMode = 0;
			if(null != requestLog) {
				requestLog.Clear();
			}
		}

		/// <summary>
		/// Decides whether a stored Location is followed. remaining is RunAction's redirect budget.
		/// It returns true only when the URL was switched to the redirect target.
		/// </summary>
		private bool TryRedirect(int remaining) {
			if(redirectLocation.Length != 0) {
				bool redirectOK = false;
				// 1 follows any Location. 2 parses the target against the current URL parts and
				// follows it only if the scheme stays the same; a relative Location keeps the
				// current scheme.
				switch(followRedirects) {
					case 1: {
						redirectOK = true;
						break;
					}
					// The arrays are seeded with the current values so that a relative Location is
					// resolved against them.
					case 2: {
						string[] allowedProtocols = new string[] {urlScheme};
						string[] allowedHosts = new string[] {urlHost};
						int[] allowedPorts = new int[] {urlPort};
						string[] allowedPaths = new string[] {urlPath};
						string[] allowedUserNames = new string[] {user};
						string[] allowedPasswords = new string[] {password};
						SplitUrl(redirectLocation, allowedProtocols, allowedHosts, allowedPaths, allowedUserNames, allowedPasswords, allowedPorts, true);
						redirectOK = HttpText.EqualsIgnoreCase(urlScheme, allowedProtocols[0]);
						break;
					}
					default: {
						redirectOK = false;
						break;
					}
				}
				// The redirect event may refuse; accept starts as true. If accepted, the pending
				// error (the 3xx status) is cleared and the URL is replaced.
				if(redirectOK) {
					if(remaining > 0) {
						// A single-element array lets the event handler return its answer.
						bool[] doGetOn302Redirect = new bool[] {true};
						OnRedirectCheck(redirectLocation, doGetOn302Redirect);
						if(doGetOn302Redirect[0]) {
							SetPendingError(null);
							ApplyUrl(redirectLocation, true);
						}
						return doGetOn302Redirect[0];
					} else {
						// With the budget used up, the 3xx error is replaced by error 310.
						SetPendingError(null);
						SetPendingError(new QbException(310, @"There were too many redirects."));
						return false;
					}
				}
			}
			return false;
		}

		/// <summary>
		/// Decides whether a challenge justifies another attempt by clearing the pending error. It
		/// returns true only when no error remains. closeConnection is an out-value for RunAction.
		/// </summary>
		private bool TryAuthenticate(bool[] closeConnection) {
			if(!(wwwAuthenticate.Length == 0 && proxyAuthenticate.Length == 0)) {
				// A server challenge comes before a proxy challenge, and the matching scheme is
				// used for it.
				bool proxyOnly = wwwAuthenticate.Length == 0;
				string authHeader = proxyOnly ? proxyAuthenticate.ToLower() : wwwAuthenticate.ToLower();
				int authType = proxyOnly ? proxy.GetAuthScheme() : authScheme;
				switch(authType) {
					case 1: {
						// Digest is retried only once: on the second 401, authAttempts is already
						// above 0 and the error stays.
						if(authHeader.StartsWith(@"digest")) {
							if(authAttempts == 0) {
								SetPendingError(null);
							}
						}
						break;
					}
					case 4:
					case 5: {
						// NTLM and Negotiate continue while the server sends tokens. A reply with
						// no token after authorization was already sent is final and keeps the
						// error.
						if(authHeader.StartsWith(@"ntlm") || authHeader.StartsWith(@"negotiate")) {
							if(proxyOnly) {
								// Proxy case: the same final-reply test, using the computed proxy
								// authorization.
								if(!(proxy.ComputedAuthorization.Length != 0 && authToken.Length == 0)) {
									SetPendingError(null);
								}
								// A proxy that asked to close the connection makes RunAction drop
								// it before the next handshake step.
								HttpHeader connectionHeader = HttpHeaderParser.Find(requestHeaders, @"Proxy-Connection");
								closeConnection[0] = (connectionHeader != null && HttpText.EqualsIgnoreCase(connectionHeader.GetValue(), @"close"));
							} else {
								if(!(authorization.Length != 0 && authToken.Length == 0)) {
									SetPendingError(null);
									closeConnection[0] = false;
								}
							}
						}
					}
					break;
				}
			}
			// A challenge type that matched no case leaves the error, so no retry happens.
			bool retVal = PendingError == null;
			return retVal;
		}

		/// <summary>
		/// This method performs the specified HTTP method (action) as documented above.
		/// </summary>
		public void DoAction(int action) {
			// The retry count is reset whatever the outcome, so the next action starts fresh.
			try {
				RunAction(action);
			} finally {
				authAttempts = 0;
			}
		}

		/// <summary>
		/// This method performs the specified HTTP method (action) as documented above.
		/// </summary>
		public void RunAction(int action) {
			// Action 0 only disconnects.
			if(0 == action) {
				Disconnect();
				return;
			}

			// Only one action may run at a time; a second call gets error 143.
			if(currentAction != 0) {
				throw new QbException(143, @"Busy performing other action.");
			} else {
				currentAction = action;
			}

			// Each followed redirect uses up one unit of this budget.
			int followCount = maxRedirectAttempts;

			try {
				while(true) {
					// Per-attempt state is cleared on every pass, so a retry parses its response
					// from scratch.
					ResetTransfer();
					requestHeaders.Clear();
					ResetDecompression();
					statusLine = "";
					redirectLocation = "";
					returnedContentType = "";
					responseState = 0;
					headerBuffer.Clear();
					transferredData.Clear();

					try {
						if(currentAction != 4) {
							// Authorization headers are rebuilt from the latest challenge before
							// every attempt.
							BuildAuthorization();
							BuildProxyAuthorization();
						}

						// A challenge from the last attempt with no credentials to answer it fails
						// with error 160, without sending again.
						if(currentAction != 4 && wwwAuthenticate.Length > 0 && authorization.Length == 0) {
							SetPendingError(new QbException(160, @"Server requires authentication but valid authorization credentials could not be found."));
						} else if(currentAction != 4 && proxyAuthenticate.Length > 0 && proxy.ComputedAuthorization.Length == 0) {
							SetPendingError(new QbException(160, @"Server requires proxy authentication but valid proxy authorization credentials could not be found."));
						} else {
							switch(currentAction) {
								case 1: {
									StartRequest("GET", false);
									break;
								}
								case 2: {
									StartRequest("POST", true);
									break;
								}
								case 3: {
									StartRequest("HEAD", false);
									break;
								}
								case 4: {
									Reset();
									return;
								}
								case 5: {
									StartRequest("PUT", true);
									break;
								}
								case 6: {
									StartRequest("DELETE", false);
									break;
								}
							}
						}
					} catch(QbException ex) {
						SetPendingError(new QbException(ex));
					}

					// The connection is closed after each attempt unless keep-alive is on;
					// TryAuthenticate may override this.
					bool[] closeConnection = new bool[] {!keepAlive};
					bool doRetry = false;
					bool doAuthenticate = false;
					if(null != PendingError) {
						// 151 is the HTTP status error from CheckStatus and 32000 comes from
						// elsewhere; both may lead to a redirect or an authentication retry. 201
						// forces the connection closed.
						switch(PendingError.ReadErrorCode()) {
							case 151:
							case 32000: {
								if(TryRedirect(followCount)) {
									followCount--;
									authAttempts = 0;
									doRetry = true;
								} else if(TryAuthenticate(closeConnection)) {
									authAttempts++;
									doRetry = true;
									doAuthenticate = true;
								}
								break;
							}
							case 201: {
								closeConnection[0] = true;
								break;
							}
						}
					}
					// With keep-alive off, an NTLM retry that set closeConnection to false skips
					// the wait below, so the same connection carries the next handshake step.
					bool finished = (!keepAlive && false == closeConnection[0] && false == doAuthenticate);
					// The port is closed with Nb(false, false) before moving on.
					if(closeConnection[0]) {
						//Close the port
						Nb(false, false);
						finished = true;
					}
					if(finished) {
						// Waits with wz until the connection and any firewall tunnel are idle.
						while(base.IsConnected() || (null != FirewallSettings && FirewallSettings.IsBusy())) {
							wz();
						}
					}
					if(!doRetry) {
						break;
					}
				}
			} finally {
				// Clears per-action state whatever happened, so a failed action does not leave the
				// client busy.
				currentAction = 0;
				wL();
				redirectLocation = Constants.EmptyValue;
				wwwAuthenticate = Constants.EmptyValue;
				proxyAuthenticate = Constants.EmptyValue;
				ResetDecompression();
				CloseLocalFile();
			}
			// Raised after cleanup, so the caller sees the last attempt's error.
			ThrowPendingError();
		}

		/// <summary>
		/// This method sets the URL of the resource specified in the Get, Post, or other method.
		/// </summary>
		public void SetUrl(string address) {
			ApplyUrl(address, false);
		}

		/// <summary>
		/// Sets the current URL parts from an address. For a redirect, a relative address is
		/// resolved against the current URL. Scheme, host or port changes drop the connection, and
		/// the authorization is rebuilt.
		/// </summary>
		private void ApplyUrl(string address, bool isRedirect) {
			int[] tmpint = new int[1];
			string[] tmpstr = new string[1] {string.Empty};
			string[] prot = new string[1] {string.Empty};
			string[] host = new string[1] {string.Empty};
			string[] uname = new string[1] {string.Empty};
			string[] pword = new string[1] {string.Empty};
			string oldhost = urlHost;
			int oldport = urlPort;

			// An empty address resets the URL, user and password to their defaults.
			if(address.Length == 0) {
				url = "";
				urlScheme = defaultScheme;
				urlHost = "";
				urlPort = defaultPort;
				urlPath = "";
				user = "";
				password = "";
			} else {
				if(isRedirect) {
					// Refusing a redirect to the current URL prevents an endless loop. The
					// comparison ignores case.
					if(!allowIdenticalRedirectUrl && HttpText.EqualsIgnoreCase(address, url)) {//check for identical redirects
						Nb(false, false);
						string message = @"Attempting to redirect to identical URL.  Aborting connection.";
						throw new QbException(151, message);
					}

					prot[0] = urlScheme;
					host[0] = urlHost;
					tmpint[0] = urlPort;
					tmpstr[0] = urlPath;
				} else {
					string upperURL = address.ToUpper();
					if(upperURL.StartsWith(httpSchemeName + @":")) {
						defaultPort = 80;
					} else if(upperURL.StartsWith(httpsSchemeName + @":")) {
						defaultPort = 443;
					}
					tmpint[0] = defaultPort;
					prot[0] = defaultScheme;
				}

				url = address;
				// Redirects reach SplitUrl with the current scheme, host, port and path already
				// filled in, so a relative Location keeps them.
				SplitUrl(address, prot, host, tmpstr, uname, pword, tmpint, isRedirect);
				urlPath = tmpstr[0];

				// If the scheme, host and port all stay the same, the open connection is reused.
				bool keepConnection = (HttpText.EqualsIgnoreCase(urlScheme, prot[0])
				                       && HttpText.EqualsIgnoreCase(urlHost, host[0]) && urlPort == tmpint[0]);

				if(false == keepConnection) {
					Nb(false, false);
				}

				if(prot[0].Length > 0) {
					urlScheme = prot[0];
				}
				if(host[0].Length > 0) {
					urlHost = host[0];
				}
				if(tmpint[0] != 0) {
					urlPort = tmpint[0];
				}

				ResetDigest();

				// The parsed scheme, host and port become current.
				urlScheme = prot[0];
				urlHost = host[0];
				urlPort = tmpint[0];

				// Credentials are replaced unless the address has none and this is either a new
				// URL or a redirect with FollowRedirects 1. Example: a mode-2 redirect without
				// user info clears the user and password.
				if(!((!isRedirect || followRedirects == 1) &&
				        (uname[0].Length == 0) && (pword[0].Length == 0))) {
					user = uname[0];
					password = pword[0];
				}
				// A new host or port (not a redirect) clears the temporary cookies.
				if(false == isRedirect) {
					if(urlPort != oldport || !HttpText.EqualsIgnoreCase(urlHost, oldhost)) {
						ClearTemporaryCookies(); //clear temporary cookies
					}
				}

				// Authorization is rebuilt for the new path and host, and the retry count starts
				// over.
				BuildAuthorization();
				authAttempts = 0;
			}
		}

		private void SplitUrl(string address, string[] scheme, string[] host, string[] path, string[] userName, string[] userPassword, int[] port, bool isRedirect) {
			string fragment = "";
			string bracketHost = null;

			// A bracketed IPv6 host is cut out before parsing, so its colons are not read as a
			// port. It is put back as the host at the end.
			int start1 = address.IndexOf(@"[");
			if(start1 > -1) {
				int end1 = address.IndexOf(@"]", start1);
				bracketHost = HttpText.Slice(address, start1, end1 + 1);
				address = HttpText.Slice(address, 0, start1) + HttpText.Slice(address, end1 + 1);
			}

			// The text after the first '?' is held apart for encoding and added back to the path
			// at the end.
			int start = address.IndexOf(@"?");
			if(start > -1) {
				fragment = HttpText.Slice(address, start + 1);
				address = HttpText.Slice(address, 0, start);
			}

			// An explicit scheme sets the default port, 80 or 443, and resets the path.
			start = address.IndexOf(@"://");
			if(start > -1) {
				string prot = scheme[0] = HttpText.Slice(address, 0, start);
				if(HttpText.EqualsIgnoreCase(prot, httpSchemeName)) {
					port[0] = 80;
				} else if(HttpText.EqualsIgnoreCase(prot, httpsSchemeName)) {
					port[0] = 443;
				}

				address = HttpText.Slice(address, start + 3); //Remove the protocol & slashes.
				path[0] = "";
			}

			// A relative redirect either replaces the path (when it starts with '/') or is
			// resolved against the current path's directory. Example: "/a/b.html" with "c.html"
			// gives "/a/c.html".
			if(start < 0 && isRedirect) { //Incoming relative path
				if(address[0] == '/') { //rooted
					path[0] = address;
				} else {
					if(address[0] == '.' && address[1] == '/') {
						address = HttpText.Slice(address, 2);
					}

					// Trailing characters are dropped back to the last '/' of the current path.
					int len = path[0].Length;
					while(len > 0 && path[0][len - 1] != '/') {
						len--;
					}

					if(0 == len) { //just root
						path[0] = @"/" + address;
					} else {
						path[0] = path[0].Substring(0, len) + address;
					}
				}
			} else {
				// The path runs from the first '/'; what comes before it is the authority part.
				start = address.IndexOf(@"/");
				if(start > -1) {
					path[0] = HttpText.Slice(address, start);
					address = HttpText.Slice(address, 0, start);
				}

				// A ':' followed later by '@' belongs to the user info, so the port colon is
				// looked for after it. Example: "u:p@h:81" gives port 81.
				start = address.IndexOf(@":");
				if(start > -1) {
					if(address.IndexOf("@", start) > -1) {
						//must be in the uname, look further
						start = address.IndexOf(@":", start + 1);
					}
				}
				if(start > -1) {
					port[0] = Int32.Parse(HttpText.Slice(address, start + 1));
					address = HttpText.Slice(address, 0, start);
				}

				host[0] = address;
				start = address.IndexOf(@"@");
				if(start > -1) {
					host[0] = HttpText.Slice(address, start + 1);
					address = HttpText.Slice(address, 0, start);
					start = address.IndexOf(@":");
					if(start > -1) {
						userPassword[0] = HttpText.Slice(address, start + 1);
						address = HttpText.Slice(address, 0, start);
					}
					userName[0] = address;
				}
			}

			// Parsing the trimmed address leaves an empty host, so the bracketed form is put back
			// here and wv(true) is called.
			if(null != bracketHost) {
				host[0] = bracketHost;
				wv(true);
			}

			// Redirects follow EncodeRedirectLocation; other addresses follow EncodeURL.
			bool encodePath = isRedirect ? encodeRedirectLocation : encodeUrl;
			// An empty path becomes "/".
			if(0 == path[0].Length) {
				path[0] = @"/";
			}

			if(encodePath) {
				if(path[0].Length > 0) {
					path[0] = EncodeUrlPart(path[0], false);
				}
				if(fragment.Length > 0) {
					if(encodeQueryString) {
						fragment = EncodeUrlPart(fragment, true);
					}
				}
			}

			// The query is added back with '?' whether or not it was encoded.
			if(fragment.Length > 0) {
				path[0] = path[0] + @"?" + fragment;
			}
		}

		/// <summary>
		/// Encodes a path (keeping '/') or a query (keeping '='). '&amp;' stays kept for both
		/// because of the constructor setting.
		/// </summary>
		protected internal string EncodeUrlPart(string text, bool isQuery) {
			urlEncoder.SetKept('/', !isQuery);
			urlEncoder.SetKept('=', isQuery);
			urlEncoder.SetInput(HttpText.GetBytes(text));
			urlEncoder.Encode();
			string retVal = HttpText.GetString(urlEncoder.GetOutput());
			return retVal;
		}

		/// <summary>
		/// Returns the path of the current URL.
		/// </summary>
		public string GetUrlPath() {
			string retVal = urlPath;
			return retVal;
		}

		/// <summary>
		/// This property includes the firewall type, host, port, user, and password for proxy/firewall access.
		/// </summary>
		public ProxySettings GetProxy() {
			ProxySettings retVal = proxy;
			return retVal;
		}

		public void SetProxy(ProxySettings value) {
			proxy = value;
		}

		/// <summary>
		/// The content (body) of the transaction.
		/// </summary>
		public byte[] GetPostData() {
			byte[] retVal = postData;
			return retVal;
		}

		public void SetPostData(byte[] value) {
			// A copy is stored.
			postData = HttpText.CopyBytes(value);
		}

		/// <summary>
		/// This is the MIME content type of the request/response.
		/// </summary>
		public string GetContentType() {
			string retVal = contentType;
			return retVal;
		}

		public void SetContentType(string value) {
			contentType = value != null ? value : string.Empty;
		}

		/// <summary>
		/// This is the MIME content type returned from the server in it's response.
		/// </summary>
		public string GetReturnedContentType() {
			string retVal = returnedContentType;
			return retVal;
		}

		/// <summary>
		/// Enabling starts a new log, which OnDataSent fills with every byte sent. Disabling drops
		/// it.
		/// </summary>
		public void SetTransferredRequest(bool enabled) {
			if(enabled) {
				requestLog = new DataBuffer();
			} else {
				requestLog = null;
			}
		}

		public string GetTransferredRequest() {
			string retVal;
			if(null == requestLog) {
				retVal = string.Empty;
			} else {
				retVal = HttpText.GetString(requestLog.ToArray());
			}
			return retVal;
		}

		/// <summary>
		/// Controls whether on request, the client requests information in gzip or other encodings.
		/// </summary>
		public bool GetAllowCompression() {
			bool retVal = allowCompression;
			return retVal;
		}

		public void SetAllowCompression(bool value) {
			allowCompression = value;
		}

		/// <summary>
		/// Indicates whether to send the EntityBody in chunks.
		/// </summary>
		public bool GetUseChunkedEncoding() {
			bool retVal = useChunkedEncoding;
			return retVal;
		}

		public void SetUseChunkedEncoding(bool value) {
			useChunkedEncoding = value;
		}

		/// <summary>
		/// A value returned by the server in response to an authorization challenge.
		/// </summary>
		public string GetAuthorization() {
			// The value is rebuilt first. For Digest this moves the nonce counter forward, as
			// every BuildDigestHeader call does.
			BuildAuthorization();
			string retVal = authorization;
			return retVal;
		}

		/// <summary>
		/// Fills proxy.ComputedAuthorization for proxy schemes 0 (Basic), 1 (Digest) and 4 (NTLM or
		/// Negotiate). Other schemes leave the previous value.
		/// </summary>
		private void BuildProxyAuthorization() {
			int proxyScheme = proxy.GetAuthScheme();
			switch(proxyScheme) {
				case 0: {
					proxy.ComputedAuthorization = Constants.EmptyValue;
					// Basic is sent whenever a user or password is set, without waiting for a
					// challenge: "Basic " plus ToBase64 of "user:password".
					if(proxy.GetUser().Length != 0 || proxy.GetPassword().Length != 0) {
						proxy.ComputedAuthorization = @"Basic " + HttpText.ToBase64(1, proxy.GetUser() + Constants.Colon + proxy.GetPassword());
					}
					break;
				}
				case 1: {
					proxy.ComputedAuthorization = Constants.EmptyValue;
					// Digest needs a nonce from an earlier challenge; until then the value stays
					// empty.
					if((proxy.GetUser().Length != 0 || proxy.GetPassword().Length != 0) && digestNonce.Length > 0) {
						proxy.ComputedAuthorization = BuildDigestHeader(proxy.GetUser(), proxy.GetPassword(), proxyAuthenticate);
					}
					break;
				}
				case 4: {
					proxy.ComputedAuthorization = Constants.EmptyValue;
					// With ProxyAuthenticateAfterHeader on, the token is built only after the
					// proxy has sent a challenge.
					if(!proxyAuthenticateAfterHeader || proxyAuthenticate.Length != 0) {
						proxy.ComputedAuthorization = authMechanism + @" " + this.GetAuthToken(authMechanism, proxy.GetUser(), proxy.GetPassword(), urlHost, authToken);
					}
					break;
				}
			}
		}

		/// <summary>
		/// Builds the value of the Authorization header for the current server auth scheme. Scheme
		/// 2 is left alone, because SetAuthorization stores that value directly.
		/// </summary>
		private void BuildAuthorization() {
			switch(authScheme) {
				case 0: {
					authorization = Constants.EmptyValue;
					if(user.Length != 0 || password.Length != 0) {
						authorization = @"Basic " + HttpText.ToBase64(1, user + Constants.Colon + password);
					}
					break;
				}
				case 1: {
					authorization = Constants.EmptyValue;
					// Digest needs both a stored challenge and its nonce.
					if((user.Length != 0 || password.Length != 0) && wwwAuthenticate.Length > 0 && digestNonce.Length > 0) {
						authorization = BuildDigestHeader(user, password, wwwAuthenticate);
					}
					break;
				}
				case 4: {
					authorization = Constants.EmptyValue;
					// NTLM sends a token up front only when AuthenticateAfterHeader is off;
					// otherwise it waits for a challenge. The current server token is passed
					// along.
					if(!(authenticateAfterHeader && !(wwwAuthenticate.Length > 0))) {
						authorization = authMechanism + @" " + this.GetAuthToken(authMechanism, user, password, urlHost, authToken);
					}
					break;
				}
				case 5: {
					authorization = Constants.EmptyValue;
					if(!(authenticateAfterHeader && !(wwwAuthenticate.Length > 0))) {
						// Negotiate targets the connection's target host, or "HTTP/" plus the URL
						// host when there is none.
						string target = GetTargetHost();
						if(null == target || 0 == target.Length) {
							target = @"HTTP/" + urlHost;
						}
						authorization = @"Negotiate " + this.GetAuthToken(@"Negotiate", user, password, target, authToken);
					}
					break;
				}
			}
		}

		/// <summary>
		/// Builds the Digest header from the stored challenge fields. Every call raises the nonce
		/// count, so a retry sends a higher nc than the one before.
		/// </summary>
		private string BuildDigestHeader(string userName, string userPassword, string challenge) {
			if(0 == challenge.Length) {
				return string.Empty;
			}
			MessageBuilder header = new MessageBuilder(@"Digest username=""" + userName + @"""");
			header.Append(@", realm=""" + digestRealm + @"""");
			if(digestQop.Length > 0) {
				header.Append(@", qop=""" + digestQop + @"""");
			}
			header.Append(@", algorithm=""" + digestAlgorithm + @"""");
			header.Append(@", uri=""" + GetUrlPath() + @"""");
			header.Append(@", nonce=""" + digestNonce + @"""");
			// Increment the counter
			byte[] ncHex = HttpText.Transform(8, HttpText.ToBigEndian(++digestNonceCount, 4));
			// The raised count is written as four big-endian bytes passed through Transform(8),
			// and ComputeDigestResponse renders the same count the same way.
			header.Append(@", nc=" + HttpText.GetString(ncHex));
			string cnonce = digestCnonce;
			// A fixed client nonce is sent without its '*' marker.
			if(cnonce.StartsWith("*")) {
				cnonce = HttpText.Slice(cnonce, 1);
			}
			header.Append(@", cnonce=""" + cnonce + @"""");
			header.Append(@", response=""" + ComputeDigestResponse(userName, userPassword, cnonce) + @"""");
			if(digestOpaque.Length > 0) {
				header.Append(@", opaque=""" + digestOpaque + @"""");
			}
			string result = header.e();
			return result;
		}

		/// <summary>
		/// Computes the Digest response as the hash of HA1, nonce, nc, cnonce, qop and HA2, joined
		/// with colons. Without qop it hashes HA1, nonce and HA2. It uses the count
		/// BuildDigestHeader just raised.
		/// </summary>
		private string ComputeDigestResponse(string userName, string userPassword, string cnonce) {
			int hashKind = -1;
			string a1 = Constants.EmptyValue;
			// Only MD5 algorithms set the hash kind and A1. Any other algorithm keeps hash kind -1
			// and an empty A1.
			if(digestAlgorithm.StartsWith("MD5")) {
				hashKind = 6;
				a1 = userName + Constants.Colon + digestRealm + Constants.Colon + userPassword;
				// MD5-sess replaces A1 with the hash of the base A1, followed by nonce and cnonce.
				if(digestAlgorithm.Equals("MD5-sess")) {
					a1 = HashHex(hashKind, a1) + Constants.Colon + digestNonce + Constants.Colon + cnonce;
				}
			}
			// A2 is the request method and path; auth-int adds the hash of postData.
			string a2 = requestMethod + Constants.Colon + GetUrlPath();
			if(HttpText.EqualsIgnoreCase(digestQop, "auth-int")) {
				a2 = a2 + Constants.Colon + HashHex(hashKind, HttpText.GetString(GetPostData()));
			}
			// data becomes "nonce:" followed by "nc:cnonce:qop:" when qop is set, then the hash of
			// A2.
			string data = digestNonce + Constants.Colon;
			if(digestQop.Length > 0) {
				string nonceCount = HttpText.GetString(HttpText.Transform(8, HttpText.ToBigEndian(digestNonceCount, 4)));
				data = data + nonceCount + Constants.Colon + cnonce + Constants.Colon + digestQop + Constants.Colon;
			}
			data = data + HashHex(hashKind, a2);
			// The final value is the hash of HA1 and data joined by a colon.
			data = HashJoined(hashKind, HashHex(hashKind, a1), data);
			string result = data;
			return result;
		}

		/// <summary>
		/// Hashes the text with hashKind, then passes the result through Transform(8) and returns
		/// it as a string.
		/// </summary>
		private static string HashHex(int hashKind, string text) {
			byte[] bytes = HttpText.GetBytes(text);
			bytes = HttpText.Transform(hashKind, bytes);
			bytes = HttpText.Transform(8, bytes);
			string result = HttpText.GetString(bytes);
			return result;
		}

		private static string HashJoined(int hashKind, string first, string second) {
			string result = HashHex(hashKind, first + Constants.Colon + second);
			return result;
		}

		public void SetUser(string value) {
			// The user, password and authorization setters URL-decode their input.
			user = HttpText.UrlDecode(value);
		}

		public void SetPassword(string value) {
			password = HttpText.UrlDecode(value);
		}

		/// <summary>
		/// Setting a raw authorization switches the scheme to 2 unless it is already 2 or 6.
		/// </summary>
		public void SetAuthorization(string value) {
			authorization = HttpText.UrlDecode(value);
			if(authScheme != 2 && authScheme != 6) {
				authScheme = 2;
			}
		}

		/// <summary>
		/// The authorization scheme to be used when  User  and  Password  or , or  Authorization  are set.
		/// </summary>
		public void SetAuthScheme(int value) {
			// Changing the scheme clears the user, password and authorization. persistentAuth is
			// recomputed on every call.
			if(authScheme != value) {
				authScheme = value;
				user = password = authorization = "";
			}
			persistentAuth = (authScheme == 4 || authScheme == 5);
		}

		/// <summary>
		/// Expected content types for the response.
		/// </summary>
		public void SetAccept(string value) {
			accept = value != null ? value : string.Empty;
		}

		/// <summary>
		/// Identifies the application sending the request.
		/// </summary>
		public string GetUserAgent() {
			string retVal = userAgent;
			return retVal;
		}

		public void SetUserAgent(string value) {
			userAgent = value != null ? value : string.Empty;
		}

		/// <summary>
		/// If-Modified-Since  specifies a datetime value.
		/// </summary>
		public string GetIfModifiedSince() {
			string retVal = ifModifiedSince;
			return retVal;
		}

		public void SetIfModifiedSince(string value) {
			ifModifiedSince = value != null ? value : string.Empty;
		}

		/// <summary>
		/// Additional header lines to be sent.
		/// </summary>
		public void SetOtherHeaders(string value) {
			// The text is passed through FormatOtherHeaders before storage, and
			// BuildRequestHeaders adds it unchanged.
			otherHeaders = HttpBase.FormatOtherHeaders(value);
		}

		/// <summary>
		/// Whether requests are sent through the platform HTTP client.
		/// </summary>
		public bool GetUsePlatformClient() {
			bool retVal = usePlatformClient;
			return retVal;
		}

		public void SetUsePlatformClient(bool value) {
			usePlatformClient = value;
		}

		/// <summary>
		/// Currently the allowed values are "1.1" or "1.0" for HTTP/1.1 and HTTP/1.0 respectively.
		/// </summary>
		public string GetHttpVersion() {
			string retVal = httpVersion;
			return retVal;
		}

		public void SetHttpVersion(string value) {
			httpVersion = value != null ? value : string.Empty;
		}

		/// <summary>
		/// Determines the component's behavior when the server sends an HTTP redirect.
		/// </summary>
		public int GetFollowRedirects() {
			int retVal = followRedirects;
			return retVal;
		}

		public void SetFollowRedirects(int value) {
			followRedirects = value;
		}

		/// <summary>
		/// The maximum number of bytes of resource entity to retrieve via the Get or Post method.
		/// </summary>
		public void SetTransferredDataLimit(long value) {
			// Negative values become 0, which means no limit.
			transferredDataLimit = value >= 0 ? value : 0;
		}

		/// <summary>
		/// This is a collection of cookies that are stored by the client, and how they are processed.
		/// </summary>
		public Cookie GetCookie(int index) {
			EnsureCookie(index);
			Cookie retVal = (Cookie) cookies.GetItem(index);
			return retVal;
		}

		/// <summary>
		/// Throws error 156 for an index out of range, and fills an empty slot with a new Cookie so
		/// GetCookie never returns null.
		/// </summary>
		internal void EnsureCookie(int index) {
			if(index < 0 || index >= cookies.GetCount()) {
				throw new QbException(156, @"Invalid cookie index.");
			}
			if(null == cookies.GetItem(index)) {
				cookies.SetItem(new Cookie(), index);
			}
		}

		/// <summary>
		/// Returns the response body collected in memory.
		/// </summary>
		public byte[] GetTransferredData() {
			byte[] retVal = transferredData.ToArray();
			return retVal;
		}

		/// <summary>
		/// Returns the response headers received from the server.
		/// </summary>
		public string GetTransferredHeaders() {
			string retVal = headerBuffer.GetText();
			return retVal;
		}
#endregion
		/// <summary>
		/// Reads or writes a named setting. A read returns the current value as text; a write
		/// applies the value and returns an empty string. Names not handled here go to the base
		/// class.
		/// </summary>
		protected internal override string ReadHttpSetting(ConfigSource option) {
			if(option.NameEquals(@"UsePlatformHTTPClient")) {
				if(option.IsRead()) {
					return GetUsePlatformClient().ToString();
				} else {
					SetUsePlatformClient(option.GetBoolValue());
				}
			} else if(option.NameEquals(@"HttpVersion")) {
				if(option.IsRead()) {
					return GetHttpVersion();
				} else {
					SetHttpVersion(option.GetValue());
				}
			} else if(option.NameEquals(@"UseChunkedEncoding")) {
				if(option.IsRead()) {
					return GetUseChunkedEncoding().ToString();
				} else {
					SetUseChunkedEncoding(option.GetBoolValue());
				}
			} else if(option.NameEquals(@"IgnoreInvalidChunkHeaders")) {
			} else if(option.NameEquals(@"AllowHTTPCompression")) {
				if(option.IsRead()) {
					return GetAllowCompression().ToString();
				} else {
					SetAllowCompression(option.GetBoolValue());
				}
			} else if(option.NameEquals(@"UserAgent")) {
				if(option.IsRead()) {
					return GetUserAgent();
				} else {
					SetUserAgent(option.GetValue());
				}
			} else if(option.NameEquals(@"Authorization")) {
				if(option.IsRead()) {
					return GetAuthorization();
				} else {
					SetAuthorization(option.GetValue());
				}
			} else if(option.NameEquals(@"TransferredDataLimit") || option.NameEquals(@"MaxTransferredData")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + transferredDataLimit;
				} else {
					transferredDataLimit = option.GetLongValue();
				}
			} else if(option.NameEquals(@"TransferredData") && option.IsRead()) {
				return HttpText.GetString(GetTransferredData());
			} else if(option.NameEquals(@"TransferredRequest")) {
				if(option.IsRead()) {
					return GetTransferredRequest() ?? "";
				} else {
					// TransferredRequest is enabled only by the value "On" (case-insensitive); any
					// other value disables it.
					SetTransferredRequest(HttpText.EqualsIgnoreCase(option.GetValue(), @"On"));
				}
			} else if(option.NameEquals(@"SentHeaders") && option.IsRead()) {
				return HttpText.GetString(sentHeaders);
			} else if(option.NameEquals(@"ReturnedContentType") && option.IsRead()) {
				return GetReturnedContentType();
			} else if(option.NameEquals(@"KeepAlive")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + GetKeepAlive();
				} else {
					SetKeepAlive(option.GetBoolValue());
				}
			} else if(option.NameEquals(@"ProxyAuthScheme")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + proxy.GetAuthScheme();
				} else {
					proxy.SetAuthScheme(option.GetIntValue());
				}
			} else if(option.NameEquals(@"ProxyAuthorization")) {
				if(option.IsRead()) {
					return proxy.GetAuthorization();
				} else {
					proxy.SetAuthorization(option.GetValue());
				}
			} else if(option.NameEquals(@"ProxyPassword")) {
				if(option.IsRead()) {
					return proxy.GetPassword();
				} else {
					proxy.SetPassword(option.GetValue());
				}
			} else if(option.NameEquals(@"ProxyUser")) {
				if(option.IsRead()) {
					return proxy.GetUser();
				} else {
					proxy.SetUser(option.GetValue());
				}
			} else if(option.NameEquals(@"ProxyServer")) {
				if(option.IsRead()) {
					return proxy.GetServer();
				} else {
					proxy.SetServer(option.GetValue());
				}
			} else if(option.NameEquals(@"ProxyPort")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + proxy.GetPort();
				} else {
					proxy.SetPort(option.GetIntValue());
				}
			} else if(option.NameEquals(@"ProxySSL") && base.b) {
				if(option.IsRead()) {
					return Constants.EmptyValue + proxy.GetSsl();
				} else {
					proxy.SetSsl(option.GetIntValue());
				}
			} else if(option.NameEquals(@"IfModifiedSince")) {
				if(option.IsRead()) {
					return GetIfModifiedSince();
				} else {
					SetIfModifiedSince(option.GetValue());
				}
			} else if(option.NameEquals(@"LocalFile")) {
				if(option.IsRead()) {
					return GetLocalFile();
				} else {
					SetLocalFile(option.GetValue());
				}
			} else if(option.NameEquals(@"MaxHTTPCookies")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + maxCookies;
				} else {
					maxCookies = option.GetIntValue();
				}
			} else if(option.NameEquals(@"MaxHeaders")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + maxHeaders;
				} else {
					maxHeaders = option.GetIntValue();
				}
			} else if(option.NameEquals(@"AcceptEncoding")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + acceptEncoding;
				} else {
					acceptEncoding = option.GetValue();
				}
			} else if(option.NameEquals(@"EncodeURL")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + encodeUrl;
				} else {
					encodeUrl = option.GetBoolValue();
				}
			} else if(option.NameEquals(@"EncodeQueryString")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + encodeQueryString;
				} else {
					encodeQueryString = option.GetBoolValue();
				}
			} else if(option.NameEquals(@"EncodeRedirectLocation")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + encodeRedirectLocation;
				} else {
					encodeRedirectLocation = option.GetBoolValue();
				}
			} else if(option.NameEquals(@"GetOn302Redirect")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + getOn302Redirect;
				} else {
					getOn302Redirect = option.GetBoolValue();
				}
			} else if(option.NameEquals(@"AbsoluteURI")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + absoluteUri;
				} else {
					absoluteUri = option.GetBoolValue();
				}
			} else if(option.NameEquals(@"AuthenticateAfterHeader")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + authenticateAfterHeader;
				} else {
					authenticateAfterHeader = option.GetBoolValue();
				}
			} else if(option.NameEquals(@"PostDataAfterNegotiate")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + postDataAfterNegotiate;
				} else {
					postDataAfterNegotiate = option.GetBoolValue();
				}
			} else if(option.NameEquals(@"DontClearCookiesOnUrlChange")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + dontClearCookies;
				} else {
					dontClearCookies = option.GetBoolValue();
				}
			} else if(option.NameEquals(@"FollowRedirects")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + GetFollowRedirects();
				} else {
					SetFollowRedirects(option.GetIntValue());
				}
			} else if(option.NameEquals(@"MaxRedirectAttempts")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + maxRedirectAttempts;
				} else {
					maxRedirectAttempts = option.GetIntValue();
				}
			} else if(option.NameEquals(@"HttpCookies")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + httpCookies;
				} else {
					httpCookies = option.GetValue();
				}
			} else if(option.NameEquals(@"BytesTransferred") && option.IsRead()) {
				return Constants.EmptyValue + bytesTransferred;
			} else if(option.NameEquals(@"ChunkSize")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + chunkSize;
				} else {
					chunkSize = option.GetIntValue();
				}
			} else if(option.NameEquals(@"AllowIdenticalRedirectURL")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + allowIdenticalRedirectUrl;
				} else {
					allowIdenticalRedirectUrl = option.GetBoolValue();
				}
			} else if(option.NameEquals(@"ProxyAuthenticateAfterHeader")) {
				if(option.IsRead()) {
					return Constants.EmptyValue + proxyAuthenticateAfterHeader;
				} else {
					proxyAuthenticateAfterHeader = option.GetBoolValue();
				}
			} else {
				// Unknown names are passed to the base class, which also handles its own settings.
				return base.ReadHttpSetting(option);
			}

			return Constants.EmptyValue;
		}

		public override void Ns(int code, string description) {
			if(eventSink != null) {
				eventSink.iv(code, description);
			}
		}

		public override void O(string name, int code, string description, string detail) {
			if(eventSink != null) {
				eventSink.EJ(name, code, description);
			}
		}

		public override void NC(int code, string description) {
			if(eventSink != null) {
				eventSink.iJ(code, description);
			}
		}

		public override void OnStartTransfer(int direction) {
			if(eventSink != null) {
				eventSink.Pw(direction);
			}
		}

		/// <summary>
		/// The percent is computed from the total set for that direction, which is 0 when the
		/// length was never known.
		/// </summary>
		public override void OnTransfer(int direction, long bytes, byte[] data) {
			FireTransfer(direction, bytes, transferCounters[direction].Percent(bytes), data);
		}

		public virtual void FireTransfer(int direction, long bytes, int percent, byte[] data) {
			if(eventSink != null) {
				eventSink.y(direction, bytes, percent, data);
			}
		}

		/// <summary>
		/// Sent bytes are copied into the request log, if it is enabled, before the base handling.
		/// </summary>
		public override void OnDataSent(int direction, byte[] data) {
			if(requestLog != null) {
				requestLog.Append(data, 0, data.Length);
			}

			base.OnDataSent(direction, data);
		}

		public override void OnEndTransfer(int direction) {
			if(eventSink != null) {
				eventSink.Pi(direction);
			}
		}

		public override void OnError(int code, string description) {
			if(eventSink != null) {
				eventSink.iC(code, description);
			}
		}

		/// <summary>
		/// A header with an empty name is a folded continuation line and is added to the previous
		/// header. New headers are dropped once MaxHeaders is reached, but the header event fires
		/// every time.
		/// </summary>
		public void AddHeaderValue(string name, string value) {
			if(name.Length == 0 && !(maxHeaders != -1 && requestHeaders.GetCount() > maxHeaders)) {
				((HttpHeader) requestHeaders.GetLast()).AppendFolded(value);
			} else if(maxHeaders == -1 || !(requestHeaders.GetCount() >= maxHeaders)) {
				requestHeaders.Append(new HttpHeader(name, value));
			}

			FireHeader(name, value);
		}

		public virtual void FireHeader(string name, string value) {
			// Header and cookie events are held back while an error is pending.
			if(eventSink != null && PendingError == null) {
				eventSink.ib(name, value);
			}
		}

		public virtual void FireStatus(string version, int code, string description) {
			if(eventSink != null) {
				eventSink.EC(version, code, description);
			}
		}

		/// <summary>
		/// A cookie that equals a stored one replaces it in place. A new cookie is added only below
		/// MaxHTTPCookies. The cookie event fires even when the cookie was dropped.
		/// </summary>
		public void AddCookie(Cookie cookie) {
			int index = IndexOfCookie(cookie);

			if(-1 != index) {
				cookies.SetItem(cookie, index);
			} else if(maxCookies == -1 || !(cookies.GetCount() >= maxCookies)) {
				cookies.Append(cookie);
			}

			FireCookie(cookie.GetName(), cookie.GetValue(), cookie.GetExpires(), cookie.GetDomain(), cookie.GetPath(), cookie.IsSecure());
		}

		public virtual void FireCookie(string name, string value, string expires, string domain, string path, bool secure) {
			// Held back while an error is pending, like the header event.
			if(eventSink != null && PendingError == null) {
				eventSink.R(name, value, expires, domain, path, secure);
			}
		}

		/// <summary>
		/// Fired when the server redirects the request; the handler may cancel following the redirect.
		/// </summary>
		public virtual void OnRedirectCheck(string location, bool[] accept) {
			// Without an event sink the accept flag keeps the true value set by TryRedirect, so
			// the redirect is followed.
			if(eventSink != null) {
				eventSink.iD(location, accept);
			}
		}



		/// <summary>
		/// The version strings compared against httpVersion; the "1.1" value is also the field's
		/// default.
		/// </summary>
		internal static string Http10Version = "1.0";
		internal static string Http11Version = "1.1";
		internal static string NsProxyPrefix = "x-nsproxy-";
	}
}
