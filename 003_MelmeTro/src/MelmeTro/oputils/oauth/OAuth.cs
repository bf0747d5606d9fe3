/*
 * Runs the client side of OAuth 1.0 and 2.0 over one HTTPS transfer object: it gets a request
 * token, builds the user authorization URL, gets or refreshes an access token, and produces the
 * authorization value for later calls. All steps share one list, tParams. It holds the request
 * parameters that the caller or a step adds, and after each reply it holds the parsed response
 * parameters; Do_Parse replaces the list and copies the token and token secret out of it. For 1.0,
 * Do_Sign adds the protocol parameters, signs a base string built by Do_Normalize and then removes
 * them again. In 1.0, Do_GetUserAuthorizationURL needs the token that the reply to
 * Do_GetRequestToken stores.
 */
using System;
using System.Security.Cryptography;
using System.Windows.Forms;

using nsoftware.IPWorksSSL;
using QbXml.Transactions;

namespace MelmeTro.oputils.oauth {
	public class OAuth {
		  public const int MYERR_NO_TOKEN = 801;
		  public const int MYERR_NO_AUTH_URL = 802;
		  public const int MYERR_NO_CLIENT = 803;
		  public const int MYERR_NO_CLIENT_SECRET = 804;
		  public const int MYERR_NO_REQ_URL = 805;
		  public const int MYERR_UNKNOWN_SIGN = 806;
		  public const int MYERR_INVALID_URL = 807;
		  public const int MYERR_CRYPTO = 808;
		  public const int MYERR_NO_VERIFIER = 809;
		  public const int MYERR_NO_ACCESS_URL = 810;
		  public const int MYERR_PROTOCOL = 811;
		  public const int MYERR_ERROR_OAUTHDATA = 812;

		  /// <summary>
		  /// Integer codes kept in the mode fields below; the string constants are the names the
		  /// getters return and the setters accept.
		  /// </summary>
		  private const int SIGMETHOD_HMAC_SHA1 = 0;
		  private const int SIGMETHOD_RSA_SHA1 = 1;
		  private const int SIGMETHOD_PLAINTEXT = 2;
		  private const string SIGNATURE_HMAC_SHA1 = "HMAC-SHA1";
		  private const string SIGNATURE_RSA_SHA1 = "RSA-SHA1";
		  private const string SIGNATURE_PLAINTEXT = "PLAINTEXT";
		  private const int OAUTHVERSION_1_0 = 1;
		  private const int OAUTHVERSION_2_0 = 2;
		  private const int AUTH_HEADER = 0;
		  private const int AUTH_URL = 1;
		  private const int GRANT_CODE = 0;
		  private const int GRANT_PASSWORD = 1;
		  private const int GRANT_IMPLICIT = 2;
		  private const int GRANT_CLIENT = 3;
		  private const int GRANT_REFRESH = 4;
		  private const int TOKEN_BEARER = 0;
		  private const int TOKEN_MAC = 1;
		  private const string TOKEN_BEARER_STR = "Bearer ";
		  /// <summary>
		  /// Looked for, case-insensitively, inside the other-options string; when present, a 2.0
		  /// bearer token is sent without encoding.
		  /// </summary>
		  private const string USE_RAW_TOKEN = "userawtoken";

        private IEOAuthEvents sink;
		
		/// <summary>
		/// Shared by all instances; it supplies the nonce bytes.
		/// </summary>
		private static RandomNumberGenerator random = RandomNumberGenerator.Create();
		/// <summary>
		/// Static, and never assigned in the shown code; it is put in front of the epoch seconds
		/// for oauth_timestamp and becomes the value of a form-encoded reply item that has no '='.
		/// </summary>
		private static string timestamp = "";
		
		private EHTTPS tHTTP;
		
		private string callbackURL;
		private string clientId;
		private string clientSecret;
		/// <summary>
		/// One list for both kinds of entry: parameters to send, and, after Do_Parse, the parsed
		/// reply parameters, created with isRequest false.
		/// </summary>
		private LineItemGroupList tParams = new LineItemGroupList();
		private int signatureMethod = SIGMETHOD_HMAC_SHA1;
		private string token;
		private string tokenSecret;
		private int oauthVersion = OAUTHVERSION_1_0;
		private int authorizationStringType = AUTH_HEADER;
		private int grantType = GRANT_CODE;
		private int tokenType = TOKEN_BEARER;
		private EJSONS jsonParser;
		/// <summary>
		/// Free-form option string, only checked for USE_RAW_TOKEN.
		/// </summary>
		private string tOtheroptions;

        /// <summary>
        /// The sink is cast to IEHTTPSEvents for the transfer object, so a non-null sink that does
        /// not implement that interface makes the cast throw InvalidCastException; refresh then
        /// sets the settings to their defaults.
        /// </summary>
        public OAuth(IEOAuthEvents sink)
		{
            this.sink = sink;
			jsonParser = new EJSONS();
			tHTTP = new EHTTPS((IEHTTPSEvents)this.sink);
			refresh();
		}

		public String GetClientId() {
		  return clientId;
		}

		public void SetClientId(String clientId) {
		  this.clientId = clientId;
		}


		public String GetClientSecret() {
		  return clientSecret;
		}

		public void SetClientSecret(String clientSecret) {
		  this.clientSecret = clientSecret;
		}


		public LineItemGroupList GetParams() {
		  return tParams;
		}
  
		public int GetParams_Count() {
		  int arLength = tParams.GetCount();
		  return arLength;
		}
  
		/// <summary>
		/// Index i must be in range, and the entry must be an OAuthParam.
		/// </summary>
		public String GetParams_Name(int i) {
		  return ((OAuthParam)tParams.GetItem(i)).GetName();
		}
  
		public String GetParams_Value(int i) {
		  return ((OAuthParam)tParams.GetItem(i)).GetValue();
		}

		public int GetSignatureMethod() {
		  return signatureMethod;
		}

		/// <summary>
		/// Throws when the code was set through SetSignatureMethod(int) to a value outside 0 to 2.
		/// </summary>
		public String GetSignatureMethodString() {
		  if (signatureMethod == SIGMETHOD_HMAC_SHA1) {
		    return SIGNATURE_HMAC_SHA1;
		  } else if (signatureMethod == SIGMETHOD_RSA_SHA1) {
		    return SIGNATURE_RSA_SHA1;
		  } else if (signatureMethod == SIGMETHOD_PLAINTEXT) {
		    return SIGNATURE_PLAINTEXT;
		  } else {
		    throw new ProviderException("Unknown signature method.");
		  }
		}
  
		/// <summary>
		/// Matching is case-insensitive, so "hmac-sha1" works. A null or unknown name throws and
		/// leaves the current method as it was.
		/// </summary>
		public void SetSignatureMethod(String signatureMethod) {
		  if (signatureMethod != null) {
		    signatureMethod = signatureMethod.ToUpper();
		    if (signatureMethod.Equals(SIGNATURE_HMAC_SHA1)) {
		      this.signatureMethod = SIGMETHOD_HMAC_SHA1;
		      return;
		    } else if (signatureMethod.Equals(SIGNATURE_RSA_SHA1)) {
		      this.signatureMethod = SIGMETHOD_RSA_SHA1;
		      return;
		    } else if (signatureMethod.Equals(SIGNATURE_PLAINTEXT)) {
		      this.signatureMethod = SIGMETHOD_PLAINTEXT;
		      return;
		    }
		  }
		  throw new ProviderException("Unknown signature method.");
		}
  
		/// <summary>
		/// Stores the code without checking it; a value other than 0, 1 or 2 makes
		/// GetSignatureMethodString throw, and with it Do_Sign.
		/// </summary>
		public void SetSignatureMethod(int signatureMethod) {
		  this.signatureMethod = signatureMethod;
		}

		public String GetToken() {
		  return token;
		}

		public void SetToken(String token) {
		  this.token = token;
		}
  
		public String GetTokenSecret() {
		  return tokenSecret;
		}

		public void SetTokenSecret(String tokenSecret) {
		  this.tokenSecret = tokenSecret;
		}

		public String GetOAuthVersion() {
		  return ((oauthVersion == OAUTHVERSION_1_0) ? "1.0" : "2.0");
		}

		/// <summary>
		/// Any string starting with "1" selects 1.0, and every other string, for example "2" or
		/// "v1", selects 2.0; a null string throws NullReferenceException.
		/// </summary>
		public void SetOAuthVersion(String ver) {
		  oauthVersion = ver.StartsWith("1") ? OAUTHVERSION_1_0 : OAUTHVERSION_2_0;
		}

		public void SetCallbackURL(String url) {
		  this.callbackURL = url;
		}

		public String GetCallbackURL() {
		  return callbackURL;
		}

		/// <summary>
		/// Case-insensitive; an unrecognised name leaves the grant type unchanged, and a null
		/// string throws from ToLower.
		/// </summary>
		public void SetGrantType(String type) {
		    type = type.ToLower();
		    if (type.Equals("code")) {
		        grantType = GRANT_CODE;
		    }
		    else if (type.Equals("implicit")) {
		        grantType = GRANT_IMPLICIT;
		    }
		    else if (type.Equals("password")) {
		        grantType = GRANT_PASSWORD;
		    }
		    else if (type.Equals("client")) {
		        grantType = GRANT_CLIENT;
		    }
		    else if (type.Equals("refresh")) {
		        grantType = GRANT_REFRESH;
		    }
		}

		public string GetGrantType() {
		    String GrantType;
		    switch (grantType) {
		        case GRANT_CODE:
		            GrantType = "Code";
		            break;
		        case GRANT_IMPLICIT:
		            GrantType = "Implicit";
		            break;
		        case GRANT_PASSWORD:
		            GrantType = "Password";
		            break;
		        case GRANT_CLIENT:
		            GrantType = "Client";
		            break;
		        case GRANT_REFRESH:
		            GrantType = "Refresh";
		            break;
		        default:
		            GrantType = "Unknown";
		            break;
		    }
		    return GrantType;
		}

		/// <summary>
		/// Case-insensitive; an unrecognised name keeps the current type, and a null string throws
		/// from ToLower.
		/// </summary>
		public void SetTokenType(String type) {
		    type = type.ToLower();
		    if (type.Equals("bearer")) {
		        tokenType = TOKEN_BEARER;
		    }
		    else if (type.Equals("mac")) {
		        tokenType = TOKEN_MAC;
		    }
		}

		public string GetTokenType() {
		    String TokenType;
		    switch (tokenType) {
		        case TOKEN_BEARER:
		            TokenType = "Bearer";
		            break;
		        case TOKEN_MAC:
		            TokenType = "MAC";
		            break;
		        default:
		            TokenType = "Unknown";
		            break;
		    }
		    return TokenType;
		}

		public string GetAuthorizationStringType() {
		  return (authorizationStringType == AUTH_HEADER) ? "Header" : "URL";
		}

		/// <summary>
		/// A null string is ignored; "url" in any case selects the query-string form, and any other
		/// string selects the header form.
		/// </summary>
		public void SetAuthorizationStringType(String type) {
		    if (type!=null)
		    {
			    if (type.ToLower().Equals("url")) {
			        authorizationStringType = AUTH_URL;
			    } else {
			        authorizationStringType = AUTH_HEADER;
			    }
		    }
		}

		public string GetOtherOptions() {
		  return tOtheroptions;
		}

		public void SetOtherOptions(string otheroptions) {
		  tOtheroptions = otheroptions;
		}
  
		/// <summary>
		/// Sets the defaults; it does not touch tOtheroptions or the HTTP object.
		/// </summary>
		private void refresh() {
		  callbackURL = "";
		  clientId = "";
		  clientSecret = "";
		  tParams.Clear();
		  signatureMethod = SIGMETHOD_HMAC_SHA1;
		  token = "";
		  tokenSecret = "";
		  oauthVersion = OAUTHVERSION_1_0;
		  authorizationStringType = AUTH_HEADER;
		  grantType = GRANT_CODE;
		  tokenType = TOKEN_BEARER;
		}

		/// <summary>
		/// Only the searched name is lowercased, so a stored name matches only if it was stored in
		/// lower case. Request and response entries with the same name are kept apart by isRequest.
		/// </summary>
		private int findParam(string name, bool isRequest) {
		  name = name.ToLower();
		  for (int i = 0; i < tParams.GetCount(); i++) {
		    OAuthParam p = (OAuthParam) tParams.GetItem(i);
		    if (p.GetIsRequest() == isRequest && p.GetName().Equals(name)) {
		      return i;
		    }
		  }
		  return -1;
		}

		/// <summary>
		/// Adds the parameter only when no request parameter of that name exists yet and the value
		/// is non-empty. A value set earlier with Do_AddParam therefore wins, and an empty token or
		/// secret is left out.
		/// </summary>
		private void setParam(string name, string value) {
		  if (findParam(name, true) < 0 && !StringHelper.IsNullOrEmpty(value)) {
		    tParams.Add(new OAuthParam(name, value));
		  }
		}

		/// <summary>
		/// Unix time in whole seconds; the cast drops the fraction.
		/// </summary>
		private long getSecondsSinceEpoch() {
		  return (long) (DateTime.UtcNow - new DateTime(1970, 1, 1)).TotalSeconds;
		}

		/// <summary>
		/// Four bytes from the shared generator, Base64-encoded.
		/// </summary>
		private string getRandomNonce() {
		  byte[] bytes = new byte[4];
		  OAuth.random.GetBytes(bytes);
		  var tString = StringHelper.ToBase64(bytes);
		  return tString;
		}

		/// <summary>
		/// Bubble sort in place using ordinal comparison of the "name=value" strings. Each outer
		/// pass moves the smallest remaining item down to index i. Every item must be a string.
		/// </summary>
		private void Do_Sort(LineItemGroupList tParams) {
		  var count = tParams.GetCount();
		  
		  for (int i = 0; i < count; i++) {
		    for (int j = count - 1; j > i; j--) {
		      string a = (string) tParams.GetItem(j - 1);
		      string b = (string) tParams.GetItem(j);
		      if (StringComparer.Ordinal.Compare(a, b) > 0) {
		        tParams.SetAt(b, j - 1);
		        tParams.SetAt(a, j);
		      }
		    }
		  }
		}
 
		/// <summary>
		/// Appends the pieces to tArr without clearing it first; a null split result adds nothing.
		/// </summary>
		private void Do_Split(string tString, string delim, LineItemGroupList tArr) {
		  string[] tArr2 = StringHelper.Split(tString, delim);
		  if (tArr2 != null) {
		    for (int i = 0; i < tArr2.Length; i++) {
		      tArr.Add(tArr2[i]);
		    }
		  }
		}

		private String Do_Normalize(string tMethod, String tString) {
		  //normalize signing string
		  InfoBuilder tSB = new InfoBuilder();
		  tSB.Append(tMethod.ToUpper());
		  tSB.Append("&");
		  
		  
		  int tInd = tString.IndexOf("://");
		  if (tInd < 0) {
		    tString = "http://" + tString;
		    // Index 4 is the ':' of the prefix just added, so adding 3 lands just after "//", the
		    // same as for a URL that had a scheme.
		    tInd = 4;
		  }
		  tInd += 3;
		  
		  String tTemp = StringUtil.Substring(tString, 0, tInd).ToLower();
		  // Only the http and https schemes are accepted, compared in lower case.
		  if (!tTemp.Equals("http://") && !tTemp.Equals("https://")) {
		    throw new ProviderException("Invalid URL.");
		  }
		  tSB.Append(OAuthBase.Encode(tTemp));
	
		  tString = StringUtil.Substring(tString, tInd);
		  
		  // The host ends at the first '/', or else at the first '?', or else at the end of the
		  // string.
		  tInd = tString.IndexOf("/");
		  if (tInd < 0) {
		    tInd = tString.IndexOf("?");
		  }
		  if (tInd < 0) {
		    tInd = tString.Length;
		  }

		  String tHost = StringUtil.Substring(tString, 0, tInd).ToLower();
		  if (tHost.Length <= 0) {
		    throw new ProviderException("Invalid URL.");
		  }

		  tString = tInd < tString.Length ? StringUtil.Substring(tString, tInd) : "";

		  // A port equal to the scheme's default is dropped, so "host:443" over https signs the
		  // same as "host"; any other port stays.
		  tInd = tHost.IndexOf(":");
		  if (tInd > 0) {
		    if ((tTemp.Equals("http://") && StringUtil.Substring(tHost, tInd + 1).Equals("80")) ||
		        (tTemp.Equals("https://") && StringUtil.Substring(tHost, tInd + 1).Equals("443"))) {
		      tHost = StringUtil.Substring(tHost, 0, tInd);
		    }
		  }
		  tSB.Append(OAuthBase.Encode(tHost));
		  
		  // Collects the raw query string, which is merged with the parameters below.
		  String tUrl = "";
		  if (tString.Length > 0) {
		    tInd = tString.IndexOf("?");
		    if (tInd < 0) {
		      tSB.Append(OAuthBase.Encode(tString));
		    } else {
		      tSB.Append(OAuthBase.Encode(StringUtil.Substring(tString, 0, tInd)));
		      tUrl = StringUtil.Substring(tString, tInd + 1);
		    }
		  }
		  
		  tSB.Append("&");
		  LineItemGroupList tParams = new LineItemGroupList();
		  for (int i = 0; i < this.tParams.GetCount(); i++) {
		    OAuthParam param = (OAuthParam) this.tParams.GetItem(i);
		    // Request parameters are encoded here; realm is left out of the signature.
		    if (param.GetIsRequest() && !param.GetName().Equals("realm")) {
		      tParams.Add(OAuthBase.Encode(param.GetName()) + "=" + 
		                   OAuthBase.Encode(param.GetValue()));
		    }
		  }
		  // A form-encoded body, matched on the exact lowercased content type, joins the query
		  // parameters; a body of any other type is not signed.
		  if (tHTTP.GetBody().Length > 0 && tHTTP.Downloader.GetContentType().ToLower().Equals("application/x-www-form-urlencoded")) {
		    if (tUrl.Length > 0) {
		      tUrl += "&";
		    }
		    tUrl += StringHelper.GetUtf8String(tHTTP.GetBody());
		  }

		  // Query and body items are kept as sent, without encoding them again. An item without
		  // '=' becomes "name=", and only the first two parts of the '=' split are used.
		  if (tUrl.Length > 0) {
		    LineItemGroupList params1 = new LineItemGroupList();
		    Do_Split(tUrl, "&", params1);
		    LineItemGroupList param1 = new LineItemGroupList();
		    for (int i = 0; i < params1.GetCount(); i++) {
		      param1.Clear();
		      Do_Split((string) params1.GetItem(i), "=", param1);
		      if (param1.GetCount() < 1) {
		        continue;
		      }
		      tParams.Add((string) param1.GetItem(0) + "=" + ((param1.GetCount() < 2) ? "" : (string) param1.GetItem(1)));
		    }
		  }
		  
		  if (tParams.GetCount() > 0) {
		    InfoBuilder tParamStr = new InfoBuilder();
		    Do_Sort(tParams);
		    for (int i = 0; i < tParams.GetCount(); i++) {
		      // A '+' in the already-encoded pairs becomes %20 before the whole joined string is
		      // encoded once more.
		      tParamStr.Append(StringHelper.Replace((string) tParams.GetItem(i), "+", "%20"));
		      if (i != tParams.GetCount() - 1) {
		        tParamStr.Append("&");
		      }
		    }
		    tSB.Append(OAuthBase.Encode(tParamStr.ToString()));
		  }
		  
		  string tnorm = tSB.ToString();
		  return tnorm;
		}
 
		/// <summary>
		/// Fills the protocol parameters and signs the request, then renders every request
		/// parameter either as a header (OAuth name="v",…) or as a query string (name=v&amp;…).
		/// The protocol parameters added here are removed again afterwards, so each call signs with
		/// a fresh nonce and timestamp; parameters set beforehand are kept and used.
		/// </summary>
		private String Do_Sign(string tMethod, String tURL, int tAuthStringType) {
		  int tCount = tParams.GetCount();
		  setParam("oauth_token", token);
		  setParam("oauth_version", GetOAuthVersion());
		  setParam("oauth_signature_method", GetSignatureMethodString());
		  setParam("oauth_consumer_key", GetClientId());

		  // PLAINTEXT sends the key itself as the signature and adds no timestamp or nonce.
		  if (signatureMethod == SIGMETHOD_PLAINTEXT) {
		    setParam("oauth_signature", GetClientSecret() + "&" + GetTokenSecret());
		  } else {
		    // The timestamp and nonce are added before Do_Normalize runs, so they are part of the
		    // signed base string.
		    setParam("oauth_timestamp", timestamp + getSecondsSinceEpoch());
		    setParam("oauth_nonce", getRandomNonce());

		    byte[] tURLbytes = StringHelper.GetUtf8Bytes(Do_Normalize(tMethod, tURL));

		    if (signatureMethod == SIGMETHOD_HMAC_SHA1) {
		      // The HMAC key is the client secret and the token secret joined by '&'.
		      byte[] tSecret = StringHelper.GetUtf8Bytes(GetClientSecret() + "&" + GetTokenSecret());
		      try {
		        setParam("oauth_signature",
		                StringHelper.ToBase64(
		                        HmacComputer.ComputeHmac(
		                                        System.Security.Cryptography.HashAlgorithm.Create("SHA1"),
		                                        HmacComputer.PadKey(System.Security.Cryptography.HashAlgorithm.Create("SHA1"), tSecret),
		                                        tURLbytes)
		                                )
		                        );
		      } catch (System.Exception) {
		        // Any failure while hashing is rethrown as a ProviderException.
		        throw new ProviderException("Cryptographic packages not available, unable to compute HMAC");
		      }
		    } else if (signatureMethod == SIGMETHOD_RSA_SHA1) {
		      throw new ProviderException("Didn't support RSA-SHA1 signature method.");
		    }
		  }
		  
		  InfoBuilder tAuth = new InfoBuilder();
		  // The header form quotes each value and separates entries with a quote and a comma; the
		  // URL form uses '=' and '&'. Names are written as stored, and values are encoded.
		  string tSR = "=\"";
		  string tSS = "\",";
		  if (tAuthStringType == AUTH_HEADER) {
		    tAuth.Append("OAuth ");
		  } else if (tAuthStringType == AUTH_URL) {
		    tSR = "=";
		    tSS = "&";
		  }
		  
		  for (int i = 0; i < tParams.GetCount(); i++) {
		    OAuthParam tParam = (OAuthParam) tParams.GetItem(i);
		    if (tParam.GetIsRequest()) {
		      tAuth.Append(tParam.GetName());
		      tAuth.Append(tSR);
		      tAuth.Append(OAuthBase.Encode(tParam.GetValue()));
		      tAuth.Append(tSS);
		    }
		  }
		  
		  // Removes only the last character: the trailing ',' (the closing quote stays) or the
		  // trailing '&'.
		  string tAuthStr = StringUtil.Substring(tAuth, 0, tAuth.GetLength() - 1);
		  tParams.RemoveRange(tCount, tParams.GetCount() - tCount);
		  return tAuthStr;
		}
  
		/// <summary>
		/// For 1.0 the POST is signed first. A transfer exception is held so that Do_Parse can
		/// still read any reply body before it rethrows the exception.
		/// </summary>
		private void postAndRequest(string tURL) {
		  IPWorksSSLException tIPPE = null;
		  try {
		    if (oauthVersion == OAUTHVERSION_1_0) {
		        tHTTP.mO("Authorization=" + Do_Sign("POST", tURL, AUTH_HEADER));
		    }
		    tHTTP.ms(tURL);
		  } catch (IPWorksSSLException tCaughtIPPE) {
		    tIPPE = tCaughtIPPE;
		  }
		  
		  Do_Parse(tIPPE);
		}

		private string trimQuotes(string tString) {
		  string ret;
		  if (!StringHelper.IsNullOrEmpty(tString) && tString.StartsWith("\"") && tString.EndsWith("\"")) {
		    ret = StringUtil.Substring(tString, 1, tString.Length - 1);
		  } else {
		    ret = tString;
		  }
		  return ret;
		}
  
		/// <summary>
		/// On an error with no reply body, the exception is rethrown at once. Otherwise the whole
		/// parameter list, request parameters included, is replaced by the reply's pairs, and each
		/// pair is reported through FireParameter.
		/// </summary>
		private void Do_Parse(IPWorksSSLException tIPPE) {
		  string body = StringHelper.GetStringInEncoding(tHTTP.GetResponseBody(), "utf-8");
	
		  if (tIPPE!=null && StringHelper.IsNullOrEmpty(body)) {
			throw tIPPE;
		  }

		  tParams.Clear();
		  body = body.Trim();
		  // A body starting with '{' is read as JSON, and surrounding quotes are stripped from
		  // names and values.
		  if (body.StartsWith("{")) {
		    jsonParser.ResetState();
		    jsonParser.SetFlag(true);
		    jsonParser.SetFilter(body);
		    jsonParser.SetPattern("/");
		    //richiedo i parametri
		    for (int i = 0; i < jsonParser.GetItemCount(); i++) {
		      // trim quotes
		      string name = trimQuotes(jsonParser.GetItemName(i));
		      string value = trimQuotes(jsonParser.GetItemValue(i));
		      FireParameter(name, value);
		      tParams.Add(new OAuthParam(name, value, false));
		    }
		  } else {
		    // Otherwise the whole body is URL-decoded, then split at '&', and each item is split
		    // at '='. An item with no '=' gets the timestamp field as its value, and an item that
		    // yields no pieces is used whole as the name.
		    body = StringHelper.UrlDecode(body);
		    LineItemGroupList tAuthParams = new LineItemGroupList();
		    Do_Split(body, "&", tAuthParams);
		    LineItemGroupList tAuthParamParts = new LineItemGroupList();
		    for (int i = 0; i < tAuthParams.GetCount(); i++) {
		      tAuthParamParts.Clear();
		      Do_Split((string) tAuthParams.GetItem(i), "=", tAuthParamParts);
		      if (tAuthParamParts.GetCount() < 1) {
		        tAuthParamParts.Add(tAuthParams.GetItem(i));
		        tAuthParamParts.Add(timestamp);
		      } else if (tAuthParamParts.GetCount() == 1) {
		        tAuthParamParts.Add(timestamp);
		      }
		      FireParameter((string) tAuthParamParts.GetItem(0), (string) tAuthParamParts.GetItem(1));
		      tParams.Add(new OAuthParam((string) tAuthParamParts.GetItem(0), (string) tAuthParamParts.GetItem(1), false));
		    }
		  }
	
		  // An oauth_token or access_token value becomes the token, and oauth_token_secret becomes
		  // the token secret; names are compared in lower case.
		  for (int i = 0; i < tParams.GetCount(); i++) {
		    OAuthParam tParam = (OAuthParam) tParams.GetItem(i);
		    if (!tParam.GetIsRequest()) {
		      string tName = tParam.GetName().ToLower();
		      if (tName.Equals("oauth_token") || tName.Equals("access_token")) {
		        SetToken(tParam.GetValue());
		      } else if (tName.Equals("oauth_token_secret")) {
		        SetTokenSecret(tParam.GetValue());
		      }
		    }
		  }
  
		  // The transfer error is rethrown only after the reply has been parsed and stored.
		  if (tIPPE!=null) {
		    throw tIPPE;
		  }
		}

		/// <summary>
		/// Lowercases the name, then overwrites an existing request parameter of that name or
		/// appends a new one. It stays until Do_Parse or Do_Reset clears the list, so it goes into
		/// every signature and every 2.0 request built before then.
		/// </summary>
		public void Do_AddParam(string paramName, string paramValue) {
		  paramName = paramName.ToLower();
		  int ind = findParam(paramName, true);
		  if (ind >= 0) {
		    ((OAuthParam) tParams.GetItem(ind)).SetValue(paramValue);
		  } else {
		    tParams.Add(new OAuthParam(paramName.ToLower(), paramValue));
		  }
		}
  
		/// <summary>
		/// Fails without a URL. For 1.0 it adds the verifier and checks the client credentials. For
		/// 2.0 it builds a form body from the parameters. Then it posts and parses the reply, which
		/// stores the new token.
		/// </summary>
		public void Do_GetAccessToken(string accessTokenURL, string verifier, string refreshToken) {
		  if (StringHelper.IsNullOrEmpty(accessTokenURL)) {
		    throw new ProviderException("No access token URL specified.");
		  }
		  if (oauthVersion == OAUTHVERSION_1_0) {
		    if (!StringHelper.IsNullOrEmpty(verifier)) {
		      setParam("oauth_verifier", verifier);
		    }
		    if (StringHelper.IsNullOrEmpty(clientId)) {
		      throw new ProviderException("No client id specified in ClientId property.");
		    }
		    if (StringHelper.IsNullOrEmpty(clientSecret)) {
		      throw new ProviderException("No client secret specified in ClientSecret property.");
		    }
		  } else if (oauthVersion == OAUTHVERSION_2_0) {
		    // The implicit grant has no token request step here, so it throws.
		    if (grantType == GRANT_IMPLICIT) {
		      throw new ProviderException("Invalid authorization grant type.");
		    }
		    InfoBuilder tString = new InfoBuilder();

		    setParam("client_id", clientId);
		    setParam("client_secret", clientSecret);
			// Every grant except refresh gets code and redirect_uri, so the password and client
			// grants send them too; code is left out when the verifier is empty.
			if(grantType != GRANT_REFRESH) {
			  setParam("code", verifier);
			  if (StringHelper.IsNullOrEmpty(callbackURL)) {
				// Without a callback, the out-of-band URI is used, the same value
				// Do_GetUserAuthorizationURL sends.
				setParam("redirect_uri", "urn:ietf:wg:oauth:2.0:oob");
			  } else {
				setParam("redirect_uri", callbackURL);
			  }
		    } else if(grantType == GRANT_REFRESH) {
		      if (StringHelper.IsNullOrEmpty(refreshToken)) {
			    throw new ProviderException("RefreshToken is required to refresh the access token.");
		      }
		      setParam("refresh_token", refreshToken);
		    }

		    switch (grantType) {
		      case GRANT_CODE:
		        setParam("grant_type", "authorization_code");
		        break;
		      case GRANT_PASSWORD:
		        setParam("grant_type", "password");
		        break;
		      case GRANT_CLIENT:
		        setParam("grant_type", "client_credentials");
		        break;
		      case GRANT_REFRESH:
		        setParam("grant_type", "refresh_token");
		        break;
		    }
		    
		    // The body holds every request parameter, including any added with Do_AddParam, as
		    // encoded name=value pairs; the trailing '&' is cut off.
		    for (int i = 0; i < tParams.GetCount(); i++) {
		      OAuthParam param = (OAuthParam) tParams.GetItem(i);
		      if (param.GetIsRequest()) {
		        tString.Append(OAuthBase.Encode(param.GetName()));
		        tString.Append('=');
		        tString.Append(OAuthBase.Encode(param.GetValue()));
		        tString.Append('&');
		      }
		    }
		    if (tString.GetLength() > 0) {
		      tHTTP.SetBody(StringHelper.GetUtf8Bytes(StringUtil.Substring(tString, 0, tString.GetLength() - 1)));
		    } else {
		      tHTTP.SetBodyText("");
		    }
		    tHTTP.mK("application/x-www-form-urlencoded");
		  }
		  
		  // In 1.0 no body is built here; postAndRequest signs the request with the parameters.
		  postAndRequest(accessTokenURL);
		}

		/// <summary>
		/// In URL form the result starts with the URL and '?' or '&amp;'. In 1.0 the signed
		/// parameters follow; in 2.0 access_token follows, or in header form a bearer value.
		/// </summary>
		public String Do_GetAuthorizationString(string method, String url) {
		  InfoBuilder tSB = new InfoBuilder();
		  if (authorizationStringType == AUTH_URL && !StringHelper.IsNullOrEmpty(url)) {
		    tSB.Append(url);
		    // The URL gets '&' if it already has a query, otherwise '?'.
		    tSB.Append(url.IndexOf("?") < 0 ? '?' : '&');
		  }
		  if (oauthVersion == OAUTHVERSION_1_0) {
		    tSB.Append(Do_Sign(method, url, authorizationStringType));
		  } else if (oauthVersion == OAUTHVERSION_2_0) {
		    if (authorizationStringType == AUTH_URL) {
		      tSB.Append("access_token=");
		      tSB.Append(OAuthBase.Encode(token));
		    } else if (authorizationStringType == AUTH_HEADER ) {
		      // encode token and TokenType
		      if(tokenType == TOKEN_BEARER) {
		        // The bearer header starts over, so the result is just "Bearer " plus the token,
		        // encoded unless the other options contain the raw-token flag.
		        tSB = new InfoBuilder();
		        tSB.Append(TOKEN_BEARER_STR); 
                          // Check for whether the token has already been encoded for use with this provider
                          if(tOtheroptions != null && tOtheroptions.ToLower().Contains(USE_RAW_TOKEN)) 
                              tSB.Append(token);
                          else
		              tSB.Append(OAuthBase.Encode(token));
		      } else if(tokenType == TOKEN_MAC) {
		      }
		    }
		  }

		  // With the MAC token type in header form nothing was appended, so the result is an empty
		  // string.
		  String tString = tSB.ToString();
		  return tString;
		}
  
		/// <summary>
		/// Checks the client id, client secret and URL, sets oauth_callback, and posts; the token
		/// and secret from the reply are stored by Do_Parse.
		/// </summary>
		public void Do_GetRequestToken(string requestTokenURL) {
		  if (StringHelper.IsNullOrEmpty(clientId)) {
		    throw new ProviderException("No client id specified in ClientId property.");
		  }
		  if (StringHelper.IsNullOrEmpty(clientSecret)) {
		    throw new ProviderException("No client secret specified in ClientSecret property.");
		  }
		  if (StringHelper.IsNullOrEmpty(requestTokenURL)) {
		    throw new ProviderException("No request token URL specified.");
		  }
		  if (StringHelper.IsNullOrEmpty(callbackURL)) {
		    // Without a callback URL, "oob" is sent.
		    setParam("oauth_callback", "oob");
		  } else {
		    setParam("oauth_callback", callbackURL);
		  }
		  postAndRequest(requestTokenURL);
		}
  
		/// <summary>
		/// Appends the parameters to the authorization URL with '?' or '&amp;'. For 1.0 that is
		/// only the token; for 2.0 it is every request parameter.
		/// </summary>
		public string Do_GetUserAuthorizationURL(string authorizationURL) {
		  if (StringHelper.IsNullOrEmpty(authorizationURL)) {
		    throw new ProviderException("No authorization URL specified.");
		  }
		  
		  InfoBuilder tSB = new InfoBuilder();
		  tSB.Append(authorizationURL);
		  tSB.Append(authorizationURL.IndexOf("?") < 0 ? '?' : '&');
		  if (oauthVersion == OAUTHVERSION_1_0) {
		    // The 1.0 URL needs the token stored from the request-token reply.
		    if (StringHelper.IsNullOrEmpty(token)) {
		      throw new ProviderException("No token specified in Token property.");
		    }
		    tSB.Append("oauth_token=");
		    tSB.Append(OAuthBase.Encode(token));
		  } else if (oauthVersion == OAUTHVERSION_2_0) {
		    if (StringHelper.IsNullOrEmpty(clientId)) {
		      throw new ProviderException("No client id specified in ClientId property.");
		    }
		    if (grantType != GRANT_CODE && grantType != GRANT_IMPLICIT) {
		      throw new ProviderException("Invalid authorization grant type.");
		    }

		    setParam("client_id", clientId);
		    setParam("response_type", grantType==GRANT_CODE?"code":"token");
		    if (StringHelper.IsNullOrEmpty(callbackURL)) {
		      setParam("redirect_uri", "urn:ietf:wg:oauth:2.0:oob");
		    } else {
		      setParam("redirect_uri", callbackURL);
		    }
		  }
		  
		  // Only 2.0 appends the parameter list, which includes anything left over from
		  // Do_AddParam. The last '&' is cut off; there is always at least client_id, because the
		  // check above requires it.
		  if (oauthVersion == OAUTHVERSION_2_0) {
		    for (int i = 0; i < tParams.GetCount(); i++) {
		      OAuthParam param = (OAuthParam) tParams.GetItem(i);
		      if (param.GetIsRequest()) {
		        tSB.Append(OAuthBase.Encode(param.GetName()));
		        tSB.Append('=');
		        tSB.Append(OAuthBase.Encode(param.GetValue()));
		        tSB.Append('&');
		      }
		    }
		    return StringUtil.Substring(tSB, 0, tSB.GetLength() - 1);
		  }

		  return tSB.ToString();
		}
  
		/// <summary>
		/// Clears the body, the transfer object and the parameter list, but not the client id,
		/// secret, tokens or modes; only refresh resets those, and it runs at construction.
		/// </summary>
		public void Do_Reset() {
		  tHTTP.SetBodyText("");
		  tHTTP.Reset();
		  tParams.Clear();
		}
  
		/// <summary>
		/// Does nothing when no sink was given.
		/// </summary>
		public void FireParameter(string paramName, string paramValue) {
		  if (this.sink != null) {
				this.sink.FireParameter(paramName, paramValue);
		  }
		}
		  
		public void SetTimeout(int timeout) {
		  tHTTP.mA(timeout);
		}
		
		public string Do_Config(string cfg) {
		  return tHTTP.mO(cfg);
		}

		public void SetFirewall_FirewallType(Int32 type) {
	      tHTTP.mE(type);
	    }
	    public void SetFirewall_Host(String val) {
	      tHTTP.mN(val);
	    }
	    public void SetFirewall_Port(Int32 val) {
	      tHTTP.mi(val);
	    }

		public void SetProxy() {
		  tHTTP.Px();
		}
		
		public void SetProxy_Server(string val) {
	      tHTTP.mh(val);
	    }
	    public void SetProxy_Port(Int32 val) {
	      tHTTP.mu(val);
	    }
	    public void SetProxy_User(String val) {
	      tHTTP.mt(val);
	    }
	    public void SetProxy_Password(String val) {
	      tHTTP.mP(val);
	    }
	    public void SetProxy_AuthScheme(Int32 val) {
	      tHTTP.mf(val);
	    }
	    public void SetProxy_SSL(Int32 val) {
	      tHTTP.mm(val);
	    }

		public Byte[] GetPostDataB() {
		  return tHTTP.GetBody();
		}

		public string GetTransferredHeaders() {
		  return tHTTP.GetResponseText();
		}

		public void SetPostData(string postData) {
		  tHTTP.SetBodyText(postData);
		}

		public void SetContentType(string s) {
		  tHTTP.mK(s);
		}

		public void SetPostDataB(byte[] bytes) {
		  tHTTP.SetBody(bytes);
		}

	}
}
