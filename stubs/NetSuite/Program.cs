// Stand-in for the NetSuite SuiteTalk web service (SOAP 1.1, 2018_2 namespaces) that the program's proxy
// (com.netsuite.webservices.NetSuiteService) calls. Its own process, http on 127.0.0.1:
//   dotnet stubs/NetSuite/bin/Debug/net10.0/NetSuite.dll --port 14340 [--data records.xml] [--account 1234567]
//       [--consumer-secret S --token-secret T] [--fail-next N]
// Answers getDataCenterUrls with its own address, login, search, searchMoreWithId, get, add, update,
// delete and initialize on the records it keeps (see RecordStore). With --account, calls must carry a
// passport or tokenPassport for that account; with --consumer-secret and --token-secret a tokenPassport's
// HMAC-SHA1 signature must check out. GET /stub/fail-next?count=N (or --fail-next N) makes the
// next N record calls answer "Only one request may be made against a session at a time".
// Prints one line on stdout when listening; logs each call on stderr.
using System.Net;
using System.Text;
using System.Xml.Linq;
using NetSuiteStub;

var opts = new Dictionary<string, string>();
for (int i = 0; i + 1 < args.Length; i += 2) opts[args[i].TrimStart('-')] = args[i + 1];
if (!opts.TryGetValue("port", out var port))
{
    Console.Error.WriteLine("usage: NetSuite --port N [--data records.xml] [--account ID] [--fail-next N]");
    return 2;
}
var store = new RecordStore();
if (opts.TryGetValue("data", out var data)) store.Load(data);
var search = new Search(store);
opts.TryGetValue("account", out var account);
var signingKey = opts.TryGetValue("consumer-secret", out var cs) && opts.TryGetValue("token-secret", out var ts) ? cs + "&" + ts : null;
int failNext = opts.TryGetValue("fail-next", out var f) ? int.Parse(f) : 0;
const string Busy = "Only one request may be made against a session at a time";

var listener = new HttpListener();
listener.Prefixes.Add($"http://127.0.0.1:{port}/");
listener.Start();
Console.WriteLine($"NetSuite stand-in on http://127.0.0.1:{port}/ with {store.All.Count()} records");

while (true)
{
    var ctx = listener.GetContext();
    int status = 200;
    string reply;
    try
    {
        if (ctx.Request.Url.AbsolutePath == "/stub/fail-next")
        {
            failNext = int.Parse(ctx.Request.QueryString["count"] ?? "1");
            reply = $"next {failNext} calls fail";
        }
        else (status, reply) = Answer(XDocument.Load(ctx.Request.InputStream).Root, ctx.Request.Url.GetLeftPart(UriPartial.Authority));
    }
    catch (Exception ex)
    {
        (status, reply) = (500, Envelope(Fault("soapenv:Client", ex.Message)));
    }
    var bytes = new UTF8Encoding(false).GetBytes(reply);
    ctx.Response.StatusCode = status;
    ctx.Response.ContentType = "text/xml; charset=utf-8";
    ctx.Response.ContentLength64 = bytes.Length;
    ctx.Response.OutputStream.Write(bytes);
    ctx.Response.Close();
}

(int, string) Answer(XElement envelope, string self)
{
    var header = envelope.Element(Ns.Soap + "Header");
    var body = envelope.Element(Ns.Soap + "Body").Elements().First();
    var op = body.Local();
    Console.Error.WriteLine(op);
    XElement Header(string name) => header?.Kid(name);

    // Who is calling: the passport (login's argument or header) or the token passport.
    var passport = op == "login" ? body.Kid("passport") : Header("passport");
    var caller = Header("tokenPassport")?.Kid("account")?.Value ?? passport?.Kid("account")?.Value;
    if (op == "getDataCenterUrls") caller = body.Kid("account")?.Value;
    else if (caller == null) return (500, Envelope(Fault("soapenv:Server.userException", "Ambiguous authentication: send a passport or a tokenPassport.")));
    // With no --account, any account in the passport passes, where real NetSuite refuses an
    // account it does not know.
    if (account != null && caller != account)
        return (500, Envelope(Fault("soapenv:Server.userException", $"Invalid login attempt: account {caller} is unknown.")));
    // Only the HMAC is checked here. Nonce and timestamp are signed but never tested for reuse or
    // age, while real NetSuite refuses a reused nonce or a stale timestamp before accepting a
    // token.
    if (signingKey != null && Header("tokenPassport") is XElement token && !SignatureFits(token, signingKey))
        return (500, Envelope(Fault("soapenv:Server.userException", "Invalid login attempt: the token signature does not match.")));

    XName result = op switch
    {
        "search" or "searchMoreWithId" => Ns.Core + "searchResult",
        "get" or "initialize" => Ns.Msg + "readResponse",
        "add" or "update" or "delete" => Ns.Msg + "writeResponse",
        "login" => Ns.Msg + "sessionResponse",
        "getDataCenterUrls" => Ns.Core + "getDataCenterUrlsResult",
        _ => null,
    };
    if (result == null) return (500, Envelope(Fault("soapenv:Client", $"The operation {op} is not supported by this stand-in.")));
    XElement Reply(params object[] content) => new(Ns.Msg + (op + "Response"), new XElement(result, Status(null, null), content));
    XElement Failed(string code, string message) => new(Ns.Msg + (op + "Response"), new XElement(result, Status(code, message)));

    if (failNext > 0 && op is not ("login" or "getDataCenterUrls"))
    {
        failNext--;
        return (200, Envelope(Failed("WS_CONCUR_SESSION_DISALLWD", Busy)));
    }
    try
    {
        var searchPrefs = Header("searchPreferences");
        switch (op)
        {
            case "getDataCenterUrls":
                return (200, Envelope(Reply(new XElement(Ns.Core + "dataCenterUrls",
                    new XElement(Ns.Core + "restDomain", self),
                    new XElement(Ns.Core + "webservicesDomain", self),
                    new XElement(Ns.Core + "systemDomain", self)))));
            // Login succeeds without checking email, password or role and opens no session. Real
            // NetSuite checks the credentials and refuses wrong ones.
            case "login":
                return (200, Envelope(Reply()));
            case "search":
                return (200, Envelope(Reply(Page(search.Run(body.Kid("searchRecord"),
                    int.TryParse(searchPrefs?.Kid("pageSize")?.Value, out var ps) ? ps : 0,
                    searchPrefs?.Kid("bodyFieldsOnly")?.Value != "false")))));
            case "searchMoreWithId":
                return (200, Envelope(Reply(Page(search.Page(body.Kid("searchId")?.Value, int.Parse(body.Kid("pageIndex")?.Value ?? "1"))))));
            case "get":
                return (200, Envelope(Reply(Render(store.Get(body.Kid("baseRef")), Ns.Msg + "record", false))));
            case "initialize":
                var made = store.Initialize(body.Kid("initializeRecord"));
                return (200, Envelope(Reply(new XElement(Ns.Msg + "record", made.Attributes(), made.Nodes()))));
            case "add":
                return (200, Envelope(Reply(BaseRef(store.Add(body.Kid("record"))))));
            case "update":
                return (200, Envelope(Reply(BaseRef(store.Update(body.Kid("record"))))));
            default: // delete
                return (200, Envelope(Reply(BaseRef(store.Delete(body.Kid("baseRef"))))));
        }
    }
    catch (NsError e)
    {
        Console.Error.WriteLine($"  {e.Code}: {e.Message}");
        return (200, Envelope(Failed(e.Code, e.Message)));
    }
}

// The signature is over account&consumerKey&token&nonce&timestamp, keyed by consumerSecret&tokenSecret.
static bool SignatureFits(XElement token, string key)
{
    string F(string name) => token.Kid(name)?.Value;
    var signature = token.Kid("signature");
    using System.Security.Cryptography.HMAC mac = (string)signature?.Attribute("algorithm") == "HMAC-SHA256"
        ? new System.Security.Cryptography.HMACSHA256(Encoding.ASCII.GetBytes(key))
        : new System.Security.Cryptography.HMACSHA1(Encoding.ASCII.GetBytes(key));
    var text = string.Join("&", F("account"), F("consumerKey"), F("token"), F("nonce"), F("timestamp"));
    return signature?.Value == Convert.ToBase64String(mac.ComputeHash(Encoding.ASCII.GetBytes(text)));
}

static XElement Status(string code, string message) =>
    new(Ns.Core + "status", new XAttribute("isSuccess", code == null ? "true" : "false"),
        code == null ? null : new XElement(Ns.Core + "statusDetail", new XAttribute("type", "ERROR"),
            new XElement(Ns.Core + "code", code), new XElement(Ns.Core + "message", message)));

static object[] Page(SearchPage p) =>
[
    new XElement(Ns.Core + "totalRecords", p.TotalRecords),
    new XElement(Ns.Core + "pageSize", p.PageSize),
    new XElement(Ns.Core + "totalPages", p.TotalPages),
    new XElement(Ns.Core + "pageIndex", p.PageIndex),
    new XElement(Ns.Core + "searchId", p.SearchId),
    new XElement(Ns.Core + "recordList", p.Records.Select(r => Render(r, Ns.Core + "record", p.BodyFieldsOnly))),
];

// A stored record as sent, under the answer's element name, with its internal id and type; bodyFieldsOnly
// leaves its sublists out.
static XElement Render(StoredRecord r, XName name, bool bodyFieldsOnly) =>
    new(name, new XAttribute("internalId", r.Id), new XAttribute(Ns.XsiType, r.Type.ToString()), r.Xml.Attributes(),
        r.Xml.Nodes().Where(n => !(bodyFieldsOnly && n is XElement e && Ns.IsSublist(e))));

static XElement BaseRef(StoredRecord r) =>
    new(Ns.Msg + "baseRef", new XAttribute(Ns.XsiType, (Ns.Core + "RecordRef").ToString()),
        new XAttribute("internalId", r.Id), new XAttribute("type", Ns.RefType(r.Type)));

static XElement Fault(string code, string message) =>
    new(Ns.Soap + "Fault", new XElement("faultcode", code), new XElement("faultstring", message));

static string Envelope(XElement content)
{
    var env = new XElement(Ns.Soap + "Envelope", new XElement(Ns.Soap + "Body", content));
    Ns.Finish(env);
    return "<?xml version=\"1.0\" encoding=\"utf-8\"?>" + env.ToString(SaveOptions.DisableFormatting);
}
