// Stand-in for the MYOB AccountRight API (not to be had here), in its own process on 127.0.0.1:
//   MyobAccountRight <port> <data.json>
// The data file holds company files with their users, customers and items (see sample-data.json).
// Under /accountright it lists the company files, answers customers and items a page at a time with
// the OData $top, $skip and $filter the program sends, and keeps the item invoices posted to it,
// refusing one whose customer or item it doesn't hold (or whose stock is short) with the API's
// {"Errors":[...]} validation answer. Company-file requests carry x-myobapi-cftoken (base64 of
// user:password); cloud requests also carry a bearer token from the sign-in stand-in under /oauth2,
// which issues a code without a browser (GET /oauth2/account/authorize redirects at once) and trades
// codes and refresh tokens for access tokens (POST /oauth2/v1/authorize).
using System.Net;
using System.Text;
using System.Text.Json;
using System.Text.Json.Nodes;
using System.Web;

if (args.Length < 2)
{
    Console.Error.WriteLine("usage: MyobAccountRight <port> <data.json>");
    return 2;
}
// Posted invoices and reduced stock live only in memory and the data file is never written back,
// so each start begins again from the file, whereas MYOB's API keeps saved invoices.
var store = new Store(JsonNode.Parse(File.ReadAllText(args[1])).AsObject());
var listener = new HttpListener();
listener.Prefixes.Add($"http://127.0.0.1:{int.Parse(args[0])}/");
listener.Start();
Console.WriteLine($"MYOB AccountRight stand-in listening on http://127.0.0.1:{args[0]}/accountright");
while (true)
{
    var ctx = listener.GetContext();
    _ = Task.Run(() =>
    {
        try { store.Handle(ctx); }
        catch (Exception ex)
        {
            try { Store.Reply(ctx, 500, Store.Errors("InternalError", ex.Message, null)); } catch { }
        }
    });
}

class Store
{
    readonly JsonObject data;
    readonly object gate = new();
    readonly Dictionary<string, string> codes = new();          // sign-in code -> client id
    readonly Dictionary<string, DateTime> tokens = new();       // access token -> expiry
    readonly HashSet<string> refreshTokens = new();
    int invoiceNo;

    public Store(JsonObject data) { this.data = data; }

    JsonArray CompanyFiles => data["CompanyFiles"]?.AsArray() ?? new JsonArray();

    public void Handle(HttpListenerContext ctx)
    {
        var req = ctx.Request;
        var segs = req.Url.AbsolutePath.Trim('/').Split('/', StringSplitOptions.RemoveEmptyEntries);
        var query = HttpUtility.ParseQueryString(req.Url.Query);
        if (segs.Length >= 2 && segs[0] == "oauth2") { SignIn(ctx, segs, query); return; }
        if (segs.Length == 0 || !segs[0].Equals("accountright", StringComparison.OrdinalIgnoreCase))
        {
            Reply(ctx, 404, Errors("NotFound", "Resource not found", null));
            return;
        }
        // A request without an Authorization header passes, and x-myobapi-key is never looked at,
        // whereas MYOB's cloud API refuses a request that lacks either of them.
        if (req.Headers["Authorization"] is string auth && !TokenValid(auth))
        {
            Reply(ctx, 401, Errors("OAuthTokenIsInvalid", "The supplied OAuth token (Bearer) is not valid", "Header: Authorization"));
            return;
        }
        if (segs.Length == 1 && req.HttpMethod == "GET") { ListCompanyFiles(ctx); return; }

        JsonObject cf;
        lock (gate) cf = CompanyFiles.OfType<JsonObject>().FirstOrDefault(f => string.Equals((string)f["Id"], segs[1], StringComparison.OrdinalIgnoreCase));
        if (cf == null) { Reply(ctx, 404, Errors("CompanyFileNotFound", "Company file not found", null)); return; }
        if (!CompanyFileUserValid(cf, req.Headers["x-myobapi-cftoken"]))
        {
            Reply(ctx, 401, Errors("Unauthorized", "Invalid company file username or password", "Header: x-myobapi-cftoken"));
            return;
        }
        var resource = string.Join("/", segs.Skip(2));
        switch (req.HttpMethod + " " + resource.ToLowerInvariant())
        {
            case "GET contact/customer": Page(ctx, cf, "Customers", query); break;
            case "GET inventory/item": Page(ctx, cf, "Items", query); break;
            case "GET sale/invoice/item": Page(ctx, cf, "ItemInvoices", query); break;
            case "POST sale/invoice/item": PostItemInvoice(ctx, cf); break;
            default: Reply(ctx, 404, Errors("NotFound", "Resource not found", null)); break;
        }
    }

    void ListCompanyFiles(HttpListenerContext ctx)
    {
        var list = new JsonArray();
        lock (gate)
            foreach (var f in CompanyFiles.OfType<JsonObject>())
                list.Add(new JsonObject
                {
                    ["Id"] = (string)f["Id"],
                    ["Name"] = (string)f["Name"],
                    ["LibraryPath"] = (string)f["LibraryPath"],
                    ["Uri"] = $"http://{ctx.Request.Url.Authority}/accountright/{(string)f["Id"]}",
                });
        Reply(ctx, 200, list);
    }

    static bool CompanyFileUserValid(JsonObject cf, string cfToken)
    {
        var users = cf["Users"]?.AsArray();
        if (cfToken == null) return users == null || users.Count == 0;
        string pair;
        try { pair = Encoding.UTF8.GetString(Convert.FromBase64String(cfToken)); } catch { return false; }
        var i = pair.IndexOf(':');
        if (i < 0) return false;
        var user = pair[..i];
        var pass = pair[(i + 1)..];
        return users != null && users.OfType<JsonObject>().Any(u =>
            string.Equals((string)u["UserId"], user, StringComparison.OrdinalIgnoreCase) && ((string)u["Password"] ?? "") == pass);
    }

    void Page(HttpListenerContext ctx, JsonObject cf, string list, System.Collections.Specialized.NameValueCollection query)
    {
        int top = int.TryParse(query["$top"], out var t) ? Math.Clamp(t, 0, 1000) : 400;
        int skip = int.TryParse(query["$skip"], out var s) ? Math.Max(s, 0) : 0;
        Func<JsonObject, bool> filter;
        try { filter = ODataFilter.Parse(query["$filter"]); }
        catch (FormatException ex) { Reply(ctx, 400, Errors("InvalidFilter", ex.Message, "$filter")); return; }
        List<JsonNode> matched;
        lock (gate)
            matched = (cf[list]?.AsArray() ?? new JsonArray()).OfType<JsonObject>().Where(filter).Select(o => o.DeepClone()).ToList<JsonNode>();
        Reply(ctx, 200, new JsonObject
        {
            ["Items"] = new JsonArray(matched.Skip(skip).Take(top).ToArray()),
            ["NextPageLink"] = skip + top < matched.Count ? $"?$top={top}&$skip={skip + top}" : null,
            ["Count"] = matched.Count,
        });
    }

    void PostItemInvoice(HttpListenerContext ctx, JsonObject cf)
    {
        JsonObject inv;
        try { inv = JsonNode.Parse(new StreamReader(ctx.Request.InputStream).ReadToEnd()).AsObject(); }
        catch (Exception ex) { Reply(ctx, 400, Errors("InvalidRequest", ex.Message, null)); return; }
        var errors = new JsonArray();
        lock (gate)
        {
            var customerUid = (string)inv["Customer"]?["UID"];
            if (FindByUid(cf, "Customers", customerUid) == null)
                errors.Add(Error("InvalidCustomer", "The customer could not be found", "Customer.UID", 4000));
            var lines = inv["Lines"]?.AsArray() ?? new JsonArray();
            if (lines.Count == 0)
                errors.Add(Error("LinesRequired", "An item invoice needs at least one line", "Lines", 4001));
            var wanted = new Dictionary<JsonObject, decimal>();
            for (int i = 0; i < lines.Count; i++)
            {
                var item = FindByUid(cf, "Items", (string)lines[i]?["Item"]?["UID"]);
                if (item == null)
                {
                    errors.Add(Error("InvalidItem", "The item could not be found", $"Lines[{i}].Item.UID", 4002));
                    continue;
                }
                if ((bool?)item["IsInventoried"] == true)
                    wanted[item] = wanted.GetValueOrDefault(item) + ((decimal?)lines[i]["ShipQuantity"] ?? 0m);
            }
            foreach (var (item, qty) in wanted)
                if (qty > ((decimal?)item["QuantityOnHand"] ?? 0m))
                    errors.Add(Error("InsufficientQuantity", $"Insufficient quantity on hand for item {(string)item["Number"]}", "Lines.ShipQuantity", 25002));
            if (errors.Count == 0)
            {
                foreach (var (item, qty) in wanted)
                    item["QuantityOnHand"] = ((decimal?)item["QuantityOnHand"] ?? 0m) - qty;
                var uid = Guid.NewGuid().ToString();
                inv["UID"] = uid;
                inv["Number"] = (++invoiceNo).ToString("D8");
                if (cf["ItemInvoices"] == null) cf["ItemInvoices"] = new JsonArray();
                cf["ItemInvoices"].AsArray().Add(inv);
                ctx.Response.Headers["Location"] = $"http://{ctx.Request.Url.Authority}{ctx.Request.Url.AbsolutePath.TrimEnd('/')}/{uid}";
            }
        }
        if (errors.Count > 0)
            Reply(ctx, 400, new JsonObject { ["Errors"] = errors, ["Information"] = "The item invoice was not saved" });
        else
            Reply(ctx, 201, null);
    }

    static JsonObject FindByUid(JsonObject cf, string list, string uid) =>
        uid == null ? null : (cf[list]?.AsArray() ?? new JsonArray()).OfType<JsonObject>()
            .FirstOrDefault(o => string.Equals((string)o["UID"], uid, StringComparison.OrdinalIgnoreCase));

    // --- sign-in stand-in ---
    void SignIn(HttpListenerContext ctx, string[] segs, System.Collections.Specialized.NameValueCollection query)
    {
        var path = string.Join("/", segs.Skip(1)).ToLowerInvariant();
        if (ctx.Request.HttpMethod == "GET" && path == "account/authorize")
        {
            var clientId = query["client_id"];
            var redirect = query["redirect_uri"];
            if (Developer(clientId) == null || string.IsNullOrEmpty(redirect))
            {
                Reply(ctx, 400, new JsonObject { ["error"] = "invalid_client" });
                return;
            }
            var code = Guid.NewGuid().ToString("N");
            lock (gate) codes[code] = clientId;
            ctx.Response.StatusCode = 302;
            ctx.Response.RedirectLocation = redirect + (redirect.Contains('?') ? "&" : "?") + "code=" + code;
            ctx.Response.Close();
            return;
        }
        if (ctx.Request.HttpMethod == "POST" && path == "v1/authorize")
        {
            var form = HttpUtility.ParseQueryString(new StreamReader(ctx.Request.InputStream).ReadToEnd());
            var dev = Developer(form["client_id"]);
            if (dev == null || (string)dev["Secret"] != form["client_secret"])
            {
                Reply(ctx, 400, new JsonObject { ["error"] = "invalid_client" });
                return;
            }
            bool granted;
            lock (gate)
                granted = form["grant_type"] switch
                {
                    "authorization_code" => form["code"] != null && codes.Remove(form["code"], out var owner) && owner == form["client_id"],
                    "refresh_token" => form["refresh_token"] != null && refreshTokens.Remove(form["refresh_token"]),
                    _ => false,
                };
            if (!granted)
            {
                Reply(ctx, 400, new JsonObject { ["error"] = "invalid_grant" });
                return;
            }
            var access = Guid.NewGuid().ToString("N");
            var refresh = Guid.NewGuid().ToString("N");
            lock (gate)
            {
                tokens[access] = DateTime.UtcNow.AddSeconds(1200);
                refreshTokens.Add(refresh);
            }
            Reply(ctx, 200, new JsonObject
            {
                ["access_token"] = access,
                ["token_type"] = "bearer",
                ["expires_in"] = "1200",
                ["refresh_token"] = refresh,
                ["scope"] = "CompanyFile",
            });
            return;
        }
        Reply(ctx, 404, new JsonObject { ["error"] = "not_found" });
    }

    JsonObject Developer(string key)
    {
        if (key == null) return null;
        lock (gate) return (data["Developers"]?.AsArray() ?? new JsonArray()).OfType<JsonObject>().FirstOrDefault(d => (string)d["Key"] == key);
    }

    bool TokenValid(string authorization)
    {
        if (!authorization.StartsWith("Bearer ", StringComparison.OrdinalIgnoreCase)) return false;
        lock (gate) return tokens.TryGetValue(authorization[7..].Trim(), out var exp) && exp > DateTime.UtcNow;
    }

    // --- answers ---
    static JsonObject Error(string name, string message, string details, int? code) => new()
    {
        ["Name"] = name,
        ["Message"] = message,
        ["AdditionalDetails"] = details,
        ["ErrorCode"] = code,
        ["Severity"] = "Error",
    };

    public static JsonObject Errors(string name, string message, string details) =>
        new() { ["Errors"] = new JsonArray(Error(name, message, details, null)) };

    public static void Reply(HttpListenerContext ctx, int status, JsonNode body)
    {
        ctx.Response.StatusCode = status;
        if (body != null)
        {
            var bytes = Encoding.UTF8.GetBytes(body.ToJsonString());
            ctx.Response.ContentType = "application/json; charset=utf-8";
            ctx.Response.ContentLength64 = bytes.Length;
            ctx.Response.OutputStream.Write(bytes);
        }
        ctx.Response.Close();
    }
}

/// <summary>The part of OData's $filter the program sends: Field eq/ne literal, joined by and/or, in parentheses.</summary>
static class ODataFilter
{
    public static Func<JsonObject, bool> Parse(string text)
    {
        if (string.IsNullOrWhiteSpace(text)) return _ => true;
        var tokens = Tokenize(text);
        int pos = 0;
        var f = Or(tokens, ref pos);
        if (pos != tokens.Count) throw new FormatException($"Unexpected '{tokens[pos]}' in $filter");
        return f;
    }

    static Func<JsonObject, bool> Or(List<string> t, ref int p)
    {
        var left = And(t, ref p);
        while (p < t.Count && t[p].Equals("or", StringComparison.OrdinalIgnoreCase))
        {
            p++;
            var l = left; var r = And(t, ref p);
            left = o => l(o) || r(o);
        }
        return left;
    }

    static Func<JsonObject, bool> And(List<string> t, ref int p)
    {
        var left = Term(t, ref p);
        while (p < t.Count && t[p].Equals("and", StringComparison.OrdinalIgnoreCase))
        {
            p++;
            var l = left; var r = Term(t, ref p);
            left = o => l(o) && r(o);
        }
        return left;
    }

    static Func<JsonObject, bool> Term(List<string> t, ref int p)
    {
        if (p >= t.Count) throw new FormatException("$filter ends too soon");
        if (t[p] == "(")
        {
            p++;
            var inner = Or(t, ref p);
            if (p >= t.Count || t[p] != ")") throw new FormatException("Missing ')' in $filter");
            p++;
            return inner;
        }
        if (p + 2 >= t.Count) throw new FormatException("Incomplete comparison in $filter");
        var field = t[p];
        var op = t[p + 1].ToLowerInvariant();
        var literal = t[p + 2];
        p += 3;
        // Operators other than eq and ne, such as gt or lt, which MYOB's OData filters accept, end
        // in a FormatException and so a 400 answer here.
        if (op != "eq" && op != "ne") throw new FormatException($"Operator '{op}' is not supported");
        bool negate = op == "ne";
        return o => Equal(Field(o, field), literal) != negate;
    }

    static JsonNode Field(JsonObject o, string path)
    {
        JsonNode n = o;
        foreach (var part in path.Split('/'))
            n = n is JsonObject obj ? obj.FirstOrDefault(kv => kv.Key.Equals(part, StringComparison.OrdinalIgnoreCase)).Value : null;
        return n;
    }

    static bool Equal(JsonNode value, string literal)
    {
        if (literal == "null") return value == null;
        if (literal.StartsWith('\''))
            return value is JsonValue v && v.TryGetValue<string>(out var s) &&
                   string.Equals(s, literal[1..^1].Replace("''", "'"), StringComparison.OrdinalIgnoreCase);
        if (literal is "true" or "false")
            return value is JsonValue b && b.TryGetValue<bool>(out var flag) && flag == (literal == "true");
        return value is JsonValue d && decimal.TryParse(d.ToJsonString(), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, out var x) &&
               decimal.TryParse(literal, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, out var y) && x == y;
    }

    static List<string> Tokenize(string s)
    {
        var list = new List<string>();
        int i = 0;
        while (i < s.Length)
        {
            char c = s[i];
            if (char.IsWhiteSpace(c)) { i++; continue; }
            if (c == '(' || c == ')') { list.Add(c.ToString()); i++; continue; }
            if (c == '\'')
            {
                int j = i + 1;
                while (true)
                {
                    if (j >= s.Length) throw new FormatException("Unterminated string in $filter");
                    if (s[j] == '\'') { if (j + 1 < s.Length && s[j + 1] == '\'') { j += 2; continue; } break; }
                    j++;
                }
                list.Add(s.Substring(i, j - i + 1));
                i = j + 1;
                continue;
            }
            int k = i;
            while (k < s.Length && !char.IsWhiteSpace(s[k]) && s[k] != '(' && s[k] != ')' && s[k] != '\'') k++;
            list.Add(s[i..k]);
            i = k;
        }
        return list;
    }
}
