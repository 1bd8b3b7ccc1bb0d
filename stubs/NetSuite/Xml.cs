// Stand-in for the NetSuite SuiteTalk web service (SOAP 1.1, 2018_2 namespaces): XML helpers shared by the
// record store, the search and the server. Records are kept as the XML elements the client sent.
using System.Xml.Linq;

namespace NetSuiteStub;

static class Ns
{
    public static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
    public static readonly XNamespace Xsi = "http://www.w3.org/2001/XMLSchema-instance";
    public static readonly XNamespace Xsd = "http://www.w3.org/2001/XMLSchema";
    public static readonly XNamespace Msg = "urn:messages_2018_2.platform.webservices.netsuite.com";
    public static readonly XNamespace Core = "urn:core_2018_2.platform.webservices.netsuite.com";
    public static readonly XName XsiType = Xsi + "type";

    static readonly Dictionary<string, string> Prefixes = new()
    {
        [Soap.NamespaceName] = "soapenv",
        [Xsi.NamespaceName] = "xsi",
        [Xsd.NamespaceName] = "xsd",
        [Msg.NamespaceName] = "platformMsgs",
        [Core.NamespaceName] = "platformCore",
        ["urn:common_2018_2.platform.webservices.netsuite.com"] = "platformCommon",
        ["urn:relationships_2018_2.lists.webservices.netsuite.com"] = "listRel",
        ["urn:purchases_2018_2.transactions.webservices.netsuite.com"] = "tranPurch",
        ["urn:sales_2018_2.transactions.webservices.netsuite.com"] = "tranSales",
    };

    /// <summary>An element's xsi:type as a full name, its prefix resolved where the element stands.</summary>
    public static XName TypeOf(XElement e)
    {
        var v = (string)e.Attribute(XsiType);
        if (string.IsNullOrEmpty(v)) return null;
        if (v.StartsWith('{')) return XName.Get(v);
        int i = v.IndexOf(':');
        var ns = i < 0 ? e.GetDefaultNamespace() : e.GetNamespaceOfPrefix(v[..i]);
        return (ns ?? XNamespace.None) + v[(i + 1)..];
    }

    /// <summary>Copies an element without namespace declarations, each xsi:type written as {namespace}name,
    /// so that the copy no longer depends on the request it came in.</summary>
    public static XElement Detach(XElement src)
    {
        var dst = new XElement(src.Name);
        foreach (var a in src.Attributes())
        {
            if (a.IsNamespaceDeclaration) continue;
            dst.Add(new XAttribute(a.Name, a.Name == XsiType ? TypeOf(src).ToString() : a.Value));
        }
        foreach (var n in src.Nodes())
            if (n is XElement c) dst.Add(Detach(c));
            else if (n is XText t) dst.Add(new XText(t.Value));
        return dst;
    }

    /// <summary>Declares a prefix on the envelope for every namespace used below it and turns each
    /// {namespace}name xsi:type back into prefix:name.</summary>
    public static void Finish(XElement envelope)
    {
        var used = new List<string>();
        void Use(string ns) { if (ns.Length > 0 && !used.Contains(ns)) used.Add(ns); }
        foreach (var e in envelope.DescendantsAndSelf())
        {
            Use(e.Name.NamespaceName);
            foreach (var a in e.Attributes())
            {
                Use(a.Name.NamespaceName);
                if (a.Name == XsiType) Use(XName.Get(a.Value).NamespaceName);
            }
        }
        int n = 0;
        foreach (var ns in used)
            envelope.Add(new XAttribute(XNamespace.Xmlns + (Prefixes.TryGetValue(ns, out var p) ? p : "ns" + ++n), ns));
        foreach (var a in envelope.Descendants().Select(e => e.Attribute(XsiType)).Where(a => a != null).ToList())
        {
            var t = XName.Get(a.Value);
            var prefix = t.Namespace == XNamespace.None ? null : a.Parent.GetPrefixOfNamespace(t.Namespace);
            a.Value = prefix == null ? t.LocalName : prefix + ":" + t.LocalName;
        }
    }

    public static string Local(this XElement e) => e.Name.LocalName;

    /// <summary>Child elements with the given local name, whatever their namespace.</summary>
    public static IEnumerable<XElement> Kids(this XElement e, string local) => e.Elements().Where(c => c.Name.LocalName == local);

    public static XElement Kid(this XElement e, string local) => e.Kids(local).FirstOrDefault();

    public static string Id(this XElement e) => (string)e.Attribute("internalId");

    /// <summary>A sublist such as itemList or expenseList (the custom field and null field lists are body fields).</summary>
    public static bool IsSublist(XElement e) =>
        e.Local().EndsWith("List") && e.Local() != "customFieldList" && e.Local() != "nullFieldList";

    /// <summary>The type name a RecordRef carries for a record type: PurchaseOrder → purchaseOrder.</summary>
    public static string RefType(XName type) => char.ToLowerInvariant(type.LocalName[0]) + type.LocalName[1..];
}

/// <summary>A failure answered as isSuccess="false" with this code and message.</summary>
class NsError(string code, string message) : Exception(message)
{
    public string Code { get; } = code;
}
