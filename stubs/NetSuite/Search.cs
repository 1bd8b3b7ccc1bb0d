// Stand-in for the NetSuite SuiteTalk web service: search and searchMoreWithId. Picks records by the search's
// record type (CustomerSearch → Customer, TransactionSearch → the types its basic "type" field names), checks
// every criterion of the basic search, its custom fields and its joins, and pages the matches.
using System.Globalization;
using System.Xml.Linq;

namespace NetSuiteStub;

class SearchPage
{
    public int TotalRecords, PageSize, TotalPages, PageIndex;
    public string SearchId;
    public bool BodyFieldsOnly;
    public List<StoredRecord> Records;
}

class Search(RecordStore store)
{
    readonly Dictionary<string, (List<string> Ids, int PageSize, bool BodyFieldsOnly)> searches = new();

    public SearchPage Run(XElement searchRecord, int pageSize, bool bodyFieldsOnly)
    {
        var searchType = Ns.TypeOf(searchRecord)?.LocalName ?? throw new NsError("INVALID_SRCH", "The search has no type.");
        var recordType = searchType.EndsWith("Search") ? searchType[..^"Search".Length] : searchType;
        var basic = searchRecord.Kid("basic");
        List<string> types = null;
        if (recordType == "Transaction")
            types = basic?.Kid("type")?.Kids("searchValue").Select(v => v.Value.TrimStart('_')).Where(v => v.Length > 0).ToList();
        var ids = store.All
            .Where(r => recordType == "Transaction"
                ? r.IsTransaction && (types == null || types.Count == 0 || types.Any(t => string.Equals(t, Ns.RefType(r.Type), StringComparison.OrdinalIgnoreCase)))
                : r.Type.LocalName == recordType)
            .Where(r => Matches(r, basic, recordType == "Transaction"))
            .Where(r => searchRecord.Elements().Where(j => j.Local().EndsWith("Join")).All(j => MatchesJoin(r, j)))
            .OrderBy(r => int.TryParse(r.Id, out var n) ? n : int.MaxValue)
            .Select(r => r.Id).ToList();
        // Entries in searches are never removed, so in this stub a search id stays valid for as
        // long as the process runs, unlike NetSuite, whose search results expire.
        var id = Guid.NewGuid().ToString("N");
        searches[id] = (ids, pageSize < 1 ? 1000 : pageSize, bodyFieldsOnly);
        return Page(id, 1);
    }

    public SearchPage Page(string searchId, int pageIndex)
    {
        if (searchId == null || !searches.TryGetValue(searchId, out var s))
            throw new NsError("INVALID_SEARCH", "The search id is not valid or the search has expired.");
        int totalPages = (s.Ids.Count + s.PageSize - 1) / s.PageSize;
        if (pageIndex < 1 || pageIndex > Math.Max(totalPages, 1))
            throw new NsError("INVALID_PAGE_INDEX", $"Page {pageIndex} is out of range: the search has {totalPages} pages.");
        return new SearchPage
        {
            TotalRecords = s.Ids.Count, PageSize = s.PageSize, TotalPages = totalPages, PageIndex = pageIndex,
            SearchId = searchId, BodyFieldsOnly = s.BodyFieldsOnly,
            Records = s.Ids.Skip((pageIndex - 1) * s.PageSize).Take(s.PageSize)
                .Select(i => store.All.FirstOrDefault(r => r.Id == i)).Where(r => r != null).ToList(),
        };
    }

    /// <summary>Each basic field is compared with the record's field of the same name.</summary>
    static bool Matches(StoredRecord r, XElement basic, bool transaction)
    {
        if (basic == null) return true;
        foreach (var field in basic.Elements())
        {
            if (transaction && field.Local() == "type") continue;
            if (field.Local() == "customFieldList")
            {
                foreach (var cf in field.Elements())
                {
                    var key = cf.Id() ?? (string)cf.Attribute("scriptId");
                    var values = r.Xml.Kid("customFieldList")?.Elements()
                        .Where(c => c.Id() == key || (string)c.Attribute("scriptId") == key)
                        .SelectMany(c => c.Kids("value")) ?? Enumerable.Empty<XElement>();
                    if (!Matches(cf, values.ToList())) return false;
                }
            }
            else if (!Matches(field, r.Xml.Kids(field.Local()).ToList())) return false;
        }
        return true;
    }

    /// <summary>A join's fields are compared with the record's fields of that name at any depth: the
    /// subsidiary join (mseSubsidiaryJoin) finds a customer's primary subsidiary and any other it lists.</summary>
    static bool MatchesJoin(StoredRecord r, XElement join) =>
        join.Elements().All(f => Matches(f, r.Xml.Descendants().Where(d => d.Local() == f.Local()).ToList()));

    /// <summary>One criterion (its operator and searchValue elements) against the record's values.</summary>
    static bool Matches(XElement criterion, List<XElement> actual)
    {
        var op = (string)criterion.Attribute("operator");
        var values = criterion.Kids("searchValue").ToList();
        var value2 = criterion.Kid("searchValue2")?.Value;
        if (op == "empty") return actual.All(a => a.Value.Length == 0 && a.Id() == null);
        if (op == "notEmpty") return actual.Any(a => a.Value.Length > 0 || a.Id() != null);
        if (values.Any(v => v.Id() != null))
        {
            var wanted = values.Select(v => v.Id()).Where(v => v != null).ToList();
            bool any = actual.Any(a => wanted.Contains(a.Id()));
            return op == "noneOf" ? !any : any;
        }
        var texts = values.Select(v => v.Value).Where(v => v.Length > 0).ToList();
        if (texts.Count == 0) return true;
        var t = texts[0];
        var have = actual.Select(a => a.Value).ToList();
        bool Eq(string a, string b) => string.Equals(a, b, StringComparison.OrdinalIgnoreCase);
        switch (op)
        {
            case null when t is "true" or "false":
                return Eq(have.FirstOrDefault() ?? "false", t);
            case "is": return have.Any(h => Eq(h, t));
            case "isNot": return !have.Any(h => Eq(h, t));
            // hasKeywords is matched here as one case-insensitive substring, the same as contains,
            // while NetSuite's keyword search matches the words of the field value rather than a
            // single substring.
            case "contains": case "hasKeywords": return have.Any(h => h.Contains(t, StringComparison.OrdinalIgnoreCase));
            case "doesNotContain": return !have.Any(h => h.Contains(t, StringComparison.OrdinalIgnoreCase));
            case "startsWith": return have.Any(h => h.StartsWith(t, StringComparison.OrdinalIgnoreCase));
            case "doesNotStartWith": return !have.Any(h => h.StartsWith(t, StringComparison.OrdinalIgnoreCase));
            case "anyOf": return have.Any(h => texts.Any(x => Eq(h, x)));
            case "noneOf": return !have.Any(h => texts.Any(x => Eq(h, x)));
            case "equalTo": case "on": return have.Any(h => Compare(h, t) == 0);
            case "notEqualTo": case "notOn": return !have.Any(h => Compare(h, t) == 0);
            case "greaterThan": case "after": return have.Any(h => Compare(h, t) > 0);
            case "greaterThanOrEqualTo": case "onOrAfter": return have.Any(h => Compare(h, t) >= 0);
            case "lessThan": case "before": return have.Any(h => Compare(h, t) < 0);
            case "lessThanOrEqualTo": case "onOrBefore": return have.Any(h => Compare(h, t) <= 0);
            case "between": case "within": return have.Any(h => Compare(h, t) >= 0 && Compare(h, value2 ?? t) <= 0);
            case "notBetween": case "notWithin": return !have.Any(h => Compare(h, t) >= 0 && Compare(h, value2 ?? t) <= 0);
            default: throw new NsError("INVALID_SRCH_OPERATOR", $"The search operator {op} is not supported on {criterion.Local()}.");
        }
    }

    /// <summary>Compares as numbers, else as dates, else as text.</summary>
    static int Compare(string a, string b)
    {
        var inv = CultureInfo.InvariantCulture;
        if (decimal.TryParse(a, NumberStyles.Float, inv, out var x) && decimal.TryParse(b, NumberStyles.Float, inv, out var y)) return x.CompareTo(y);
        if (DateTime.TryParse(a, inv, DateTimeStyles.AdjustToUniversal, out var d) && DateTime.TryParse(b, inv, DateTimeStyles.AdjustToUniversal, out var e)) return d.CompareTo(e);
        return string.Compare(a, b, StringComparison.OrdinalIgnoreCase);
    }
}
