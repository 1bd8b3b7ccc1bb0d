// Stand-in for the MYOB Advanced web service (the manufacturing SOAP endpoint the program's MyOBElsaNo
// client calls): SOAP 1.1 over https on 127.0.0.1, with a self-signed certificate that trust-cert.sh
// makes Mono trust. Login checks the user, password, company and branch given on the command line and
// sets a session cookie; Logout ends the session; GetList answers, for a logged-in session only, the
// records of the data file whose kind matches the entity sent (ProductionOrder, SaleOrder), filtered
// by the field values the entity carries.
//
//   dotnet MyobAdvanced.dll --port 14360 --user admin --password secret --company Demo --branch WA --data orders.xml
//   dotnet MyobAdvanced.dll --make-cert      (writes the certificate and prints the PEM path; trust-cert.sh uses it)
//
// The data file: <Records><ProductionOrder OrderType="RO" ProductionNbr="AM0001" .../><SaleOrder .../></Records>;
// each attribute becomes a field element with its Value (fields answered in name order, as the schema has them).
using System.Collections.Concurrent;
using System.Net;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Xml.Linq;

static class Program
{
    const string Ns = "http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/";
    static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
    static readonly XNamespace Xsi = "http://www.w3.org/2001/XMLSchema-instance";
    static readonly XNamespace Api = Ns;
    const string CookieName = "ASP.NET_SessionId";

    static Dictionary<string, string> opts;
    static readonly ConcurrentDictionary<string, DateTime> sessions = new();

    static int Main(string[] args)
    {
        opts = new(StringComparer.OrdinalIgnoreCase);
        for (int i = 0; i < args.Length; i++)
        {
            if (!args[i].StartsWith("--")) continue;
            string key = args[i][2..];
            opts[key] = i + 1 < args.Length && !args[i + 1].StartsWith("--") ? args[++i] : "";
        }
        string certDir = Opt("cert-dir", Path.Combine(AppContext.BaseDirectory, "cert"));
        X509Certificate2 cert = EnsureCertificate(certDir, out string pem);
        if (opts.ContainsKey("make-cert"))
        {
            Console.WriteLine(pem);
            return 0;
        }
        foreach (string need in new[] { "port", "user", "password", "company", "branch", "data" })
            if (!opts.ContainsKey(need)) { Console.Error.WriteLine("missing --" + need); return 2; }

        var builder = WebApplication.CreateSlimBuilder();
        builder.Logging.ClearProviders();
        builder.WebHost.ConfigureKestrel(k =>
            k.Listen(IPAddress.Loopback, int.Parse(opts["port"]), l => l.UseHttps(cert)));
        var app = builder.Build();
        app.MapPost("/{**path}", Handle);
        app.Lifetime.ApplicationStarted.Register(() => Console.WriteLine("listening on https://127.0.0.1:" + opts["port"]));
        app.Run();
        return 0;
    }

    static string Opt(string key, string fallback) => opts.TryGetValue(key, out var v) && v != "" ? v : fallback;

    static async Task Handle(HttpContext ctx)
    {
        XDocument request;
        try
        {
            using var reader = new StreamReader(ctx.Request.Body);
            request = XDocument.Parse(await reader.ReadToEndAsync());
        }
        catch (System.Xml.XmlException ex)
        {
            await Fault(ctx, "soap:Client", "Bad request: " + ex.Message);
            return;
        }
        XElement call = request.Root?.Element(Soap + "Body")?.Elements().FirstOrDefault();
        if (call == null || call.Name.Namespace != Api)
        {
            await Fault(ctx, "soap:Client", "The request holds no operation of this endpoint.");
            return;
        }
        switch (call.Name.LocalName)
        {
            case "Login": await Login(ctx, call); break;
            case "Logout": await Logout(ctx); break;
            case "GetList": await GetList(ctx, call); break;
            default: await Fault(ctx, "soap:Client", "Operation " + call.Name.LocalName + " is not served by this stand-in."); break;
        }
    }

    static string Arg(XElement call, string name) => (string)call.Element(Api + name) ?? "";

    static async Task Login(HttpContext ctx, XElement call)
    {
        if (Arg(call, "name") != opts["user"] || Arg(call, "password") != opts["password"])
        {
            await Fault(ctx, "soap:Server", "PX.Data.PXException: Invalid credentials. Please try again.");
            return;
        }
        if (!string.Equals(Arg(call, "company"), opts["company"], StringComparison.OrdinalIgnoreCase))
        {
            await Fault(ctx, "soap:Server", "PX.Data.PXException: Company '" + Arg(call, "company") + "' does not exist.");
            return;
        }
        if (!string.Equals(Arg(call, "branch"), opts["branch"], StringComparison.OrdinalIgnoreCase))
        {
            await Fault(ctx, "soap:Server", "PX.Data.PXException: Branch '" + Arg(call, "branch") + "' is not available to this user.");
            return;
        }
        string id = Convert.ToHexString(RandomNumberGenerator.GetBytes(12)).ToLowerInvariant();
        sessions[id] = DateTime.UtcNow;
        ctx.Response.Headers.Append("Set-Cookie", CookieName + "=" + id + "; path=/; HttpOnly");
        await Reply(ctx, new XElement(Api + "LoginResponse"));
    }

    static async Task Logout(HttpContext ctx)
    {
        if (ctx.Request.Cookies.TryGetValue(CookieName, out string id))
            sessions.TryRemove(id, out _);
        ctx.Response.Headers.Append("Set-Cookie", CookieName + "=; path=/; expires=Thu, 01 Jan 1970 00:00:00 GMT");
        await Reply(ctx, new XElement(Api + "LogoutResponse"));
    }

    static async Task GetList(HttpContext ctx, XElement call)
    {
        if (!ctx.Request.Cookies.TryGetValue(CookieName, out string id) || !sessions.ContainsKey(id))
        {
            await Fault(ctx, "soap:Server", "PX.Data.PXException: You are not logged in.");
            return;
        }
        XElement entity = call.Element(Api + "entity");
        string kind = TypeName(entity);
        if (kind == null)
        {
            await Fault(ctx, "soap:Client", "GetList needs an entity with its xsi:type.");
            return;
        }
        // Fields the request sets to a value filter the records: <OrderType><Value>RO</Value></OrderType>.
        var filters = entity.Elements()
            .Select(f => (f.Name.LocalName, Value: f.Element(Api + "Value")))
            .Where(f => f.Value != null && (string)f.Value.Attribute(Xsi + "nil") != "true")
            .Select(f => (f.LocalName, Text: f.Value.Value))
            .ToList();
        XDocument data;
        try { data = XDocument.Load(opts["data"]); }
        catch (Exception ex) when (ex is IOException || ex is System.Xml.XmlException)
        {
            await Fault(ctx, "soap:Server", "The data file can't be read: " + ex.Message);
            return;
        }
        var result = new XElement(Api + "GetListResult");
        int row = 0;
        foreach (XElement rec in data.Root.Elements().Where(r => r.Name.LocalName == kind))
        {
            if (!filters.All(f => string.Equals((string)rec.Attribute(f.LocalName), f.Text, StringComparison.OrdinalIgnoreCase)))
                continue;
            row++;
            var answer = new XElement(Api + "Entity", new XAttribute(Xsi + "type", kind),
                new XElement(Api + "ID", DeterministicId(kind, rec)),
                new XElement(Api + "RowNumber", new XElement(Api + "Value", row)));
            // The service's schema orders each record's fields by name, and the client reads them in that order.
            foreach (XAttribute a in rec.Attributes().OrderBy(a => a.Name.LocalName, StringComparer.OrdinalIgnoreCase))
                answer.Add(new XElement(Api + a.Name.LocalName, new XElement(Api + "Value", a.Value)));
            result.Add(answer);
        }
        await Reply(ctx, new XElement(Api + "GetListResponse", result));
    }

    static string TypeName(XElement entity)
    {
        string t = (string)entity?.Attribute(Xsi + "type");
        if (t == null) return null;
        int colon = t.IndexOf(':');
        return colon >= 0 ? t[(colon + 1)..] : t;
    }

    static Guid DeterministicId(string kind, XElement rec) =>
        new(MD5.HashData(System.Text.Encoding.UTF8.GetBytes(kind + "|" + string.Join("|", rec.Attributes().Select(a => a.Value)))));

    static Task Reply(HttpContext ctx, XElement body) => Send(ctx, 200, body);

    static Task Fault(HttpContext ctx, string code, string message) =>
        Send(ctx, 500, new XElement(Soap + "Fault",
            new XElement("faultcode", code),
            new XElement("faultstring", message)));

    static async Task Send(HttpContext ctx, int status, XElement body)
    {
        var doc = new XDocument(new XElement(Soap + "Envelope",
            new XAttribute(XNamespace.Xmlns + "soap", Soap),
            new XAttribute(XNamespace.Xmlns + "xsi", Xsi),
            new XElement(Soap + "Body", body)));
        ctx.Response.StatusCode = status;
        // One request per connection: Mono's WCF client can leave a connection of a finished call
        // unread, and with its limit of two per host a third call would wait for one.
        ctx.Response.Headers.Connection = "close";
        ctx.Response.ContentType = "text/xml; charset=utf-8";
        await ctx.Response.WriteAsync(doc.ToString(SaveOptions.DisableFormatting));
    }

    // Makes (once) a self-signed certificate for 127.0.0.1 and localhost, kept as PFX and PEM in certDir.
    static X509Certificate2 EnsureCertificate(string certDir, out string pemPath)
    {
        string pfxPath = Path.Combine(certDir, "myobadv-standin.pfx");
        pemPath = Path.Combine(certDir, "myobadv-standin.pem");
        if (!File.Exists(pfxPath) || !File.Exists(pemPath))
        {
            Directory.CreateDirectory(certDir);
            using RSA key = RSA.Create(2048);
            var req = new CertificateRequest("CN=127.0.0.1, O=MYOB Advanced stand-in", key, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1);
            var san = new SubjectAlternativeNameBuilder();
            san.AddIpAddress(IPAddress.Loopback);
            san.AddDnsName("localhost");
            san.AddDnsName("127.0.0.1"); // Mono's TLS matches the host of an https://127.0.0.1 URL against DNS names
            req.CertificateExtensions.Add(san.Build());
            req.CertificateExtensions.Add(new X509BasicConstraintsExtension(true, false, 0, true));
            req.CertificateExtensions.Add(new X509KeyUsageExtension(X509KeyUsageFlags.DigitalSignature | X509KeyUsageFlags.KeyEncipherment | X509KeyUsageFlags.KeyCertSign, false));
            req.CertificateExtensions.Add(new X509EnhancedKeyUsageExtension(new OidCollection { new Oid("1.3.6.1.5.5.7.3.1") }, false));
            using X509Certificate2 made = req.CreateSelfSigned(DateTimeOffset.UtcNow.AddDays(-1), DateTimeOffset.UtcNow.AddYears(5));
            File.WriteAllBytes(pfxPath, made.Export(X509ContentType.Pfx));
            File.WriteAllText(pemPath, made.ExportCertificatePem() + "\n");
        }
        return X509CertificateLoader.LoadPkcs12FromFile(pfxPath, null);
    }
}
