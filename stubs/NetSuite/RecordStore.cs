// Stand-in for the NetSuite SuiteTalk web service: the record store. Each record is the XML element a client
// sent (or the data file held), kept with its type and a new internal id; add, update, delete, get and
// initialize (item receipt from a purchase order) act on it.
using System.Globalization;
using System.Xml;
using System.Xml.Linq;

namespace NetSuiteStub;

class StoredRecord
{
    public string Id;
    public XName Type;
    public XElement Xml;

    public bool IsTransaction => Type.NamespaceName.Contains(".transactions.");
}

class RecordStore
{
    readonly List<StoredRecord> records = new();
    int nextId = 1;

    public IEnumerable<StoredRecord> All => records;

    /// <summary>Loads a data file: a root element whose children are records in the service's own markup,
    /// each naming its type with xsi:type (listRel:Customer, listRel:Vendor…).</summary>
    public void Load(string path)
    {
        var loaded = XDocument.Load(path).Root.Elements().Select(e => (Id: e.Id(), Type: Ns.TypeOf(e), Xml: Ns.Detach(e))).ToList();
        foreach (var r in loaded.Where(r => r.Type == null))
            throw new InvalidDataException($"{path}: a <{r.Xml.Name.LocalName}> has no xsi:type");
        nextId = 1 + loaded.Select(r => int.TryParse(r.Id, out var n) ? n : 0).DefaultIfEmpty(0).Max();
        foreach (var r in loaded)
        {
            if (r.Id != null && records.Any(s => s.Id == r.Id))
                throw new InvalidDataException($"{path}: internalId {r.Id} stands twice");
            Keep(r.Xml, r.Type, r.Id ?? (nextId++).ToString());
        }
    }

    StoredRecord Keep(XElement xml, XName type, string id)
    {
        xml.Attributes("internalId").Remove();
        xml.Attributes(Ns.XsiType).Remove();
        xml.Elements().Where(Ns.IsSublist).Attributes("replaceAll").Remove();
        var r = new StoredRecord { Id = id, Type = type, Xml = xml };
        NumberLines(r.Xml);
        records.Add(r);
        return r;
    }

    /// <summary>A record by internal id; a type, where given, must fit (purchaseOrder, itemReceipt…).</summary>
    public StoredRecord Find(string id, string refType = null) =>
        records.FirstOrDefault(r => r.Id == id && (string.IsNullOrEmpty(refType) || string.Equals(Ns.RefType(r.Type), refType, StringComparison.OrdinalIgnoreCase)))
        ?? throw new NsError("RCRD_DSNT_EXIST", "That record does not exist.");

    public StoredRecord Get(XElement baseRef) => Find(baseRef.Id(), (string)baseRef.Attribute("type"));

    public StoredRecord Add(XElement sent)
    {
        var type = Ns.TypeOf(sent) ?? throw new NsError("INVALID_RCRD_TYPE", "The record has no type.");
        var xml = Ns.Detach(sent);
        var externalId = (string)xml.Attribute("externalId");
        if (externalId != null && records.Any(r => r.Type.LocalName == type.LocalName && (string)r.Xml.Attribute("externalId") == externalId))
            throw new NsError("DUP_RCRD", $"A {type.LocalName} with external ID {externalId} already exists.");
        CheckReferences(xml);
        if (type.LocalName == "ItemReceipt") Receive(xml, type.Namespace);
        var id = (nextId++).ToString();
        // Real NetSuite takes transaction numbers from the account's numbering settings rather
        // than from the internal id.
        if (type.NamespaceName.Contains(".transactions.") && string.IsNullOrEmpty(xml.Kid("tranId")?.Value))
        {
            // Document numbers: the type's capitals and the internal id (PurchaseOrder 12 → PO12).
            xml.Kids("tranId").Remove();
            xml.Add(new XElement(type.Namespace + "tranId", new string(type.LocalName.Where(char.IsUpper).ToArray()) + id));
        }
        return Keep(xml, type, id);
    }

    /// <summary>Sets the fields sent on the stored record: body fields replace theirs, custom fields merge by
    /// id, sublists merge by line unless replaceAll (the default) is true, nullFieldList clears fields.</summary>
    public StoredRecord Update(XElement sent)
    {
        var type = Ns.TypeOf(sent) ?? throw new NsError("INVALID_RCRD_TYPE", "The record has no type.");
        var xml = Ns.Detach(sent);
        var externalId = (string)xml.Attribute("externalId");
        var r = xml.Id() != null ? Find(xml.Id(), Ns.RefType(type))
            : records.FirstOrDefault(s => externalId != null && s.Type.LocalName == type.LocalName && (string)s.Xml.Attribute("externalId") == externalId)
              ?? throw new NsError("RCRD_DSNT_EXIST", "That record does not exist.");
        CheckReferences(xml);
        if (externalId != null) r.Xml.SetAttributeValue("externalId", externalId);
        foreach (var field in xml.Elements())
        {
            if (field.Local() == "nullFieldList")
                foreach (var name in field.Elements()) r.Xml.Kids(name.Value).Remove();
            else if (field.Local() == "customFieldList") MergeCustomFields(r.Xml, field);
            else if (Ns.IsSublist(field)) MergeSublist(r.Xml, field);
            else SetField(r.Xml, field);
        }
        NumberLines(r.Xml);
        return r;
    }

    public StoredRecord Delete(XElement baseRef)
    {
        var r = Get(baseRef);
        // Only records pointing back through createdFrom count as dependents here. Real NetSuite
        // also refuses to delete, for example, a customer or vendor that transactions name as
        // their entity.
        if (records.Any(d => d.Xml.Kid("createdFrom")?.Id() == r.Id))
            throw new NsError("RCRD_HAS_DEPENDENTS", "This record cannot be deleted because it has dependent records.");
        records.Remove(r);
        return r;
    }

    /// <summary>Builds an unsaved item receipt from a stored purchase order: one line per order line still
    /// to receive, with its item, description, custom fields and the quantity left.</summary>
    public XElement Initialize(XElement initializeRecord)
    {
        var type = initializeRecord.Kid("type")?.Value;
        var reference = initializeRecord.Kid("reference") ?? throw new NsError("USER_ERROR", "The initialize reference is missing.");
        var refType = (string)reference.Attribute("type");
        if (type != "itemReceipt" || (refType ?? "purchaseOrder") != "purchaseOrder")
            throw new NsError("INVALID_INITIALIZE_REF", $"Initializing a {type} from a {refType} is not supported.");
        var po = Find(reference.Id(), "purchaseOrder");
        XNamespace ns = po.Type.Namespace;
        var lines = new XElement(ns + "itemList");
        foreach (var line in Lines(po.Xml))
        {
            var left = Num(line.Kid("quantity")) - Num(line.Kid("quantityReceived"));
            if (left <= 0) continue;
            var item = new XElement(ns + "item",
                new XElement(ns + "itemReceive", "true"),
                Copy(line.Kid("item"), ns),
                new XElement(ns + "orderLine", line.Kid("line").Value),
                Copy(line.Kid("description"), ns),
                Copy(line.Kid("location") ?? po.Xml.Kid("location"), ns),
                new XElement(ns + "quantityRemaining", Text(left)),
                new XElement(ns + "quantity", Text(left)),
                Copy(line.Kid("rate"), ns),
                Copy(line.Kid("customFieldList"), ns));
            lines.Add(item);
        }
        if (!lines.HasElements) throw new NsError("USER_ERROR", "The purchase order has no lines left to receive.");
        return new XElement(ns + "record", new XAttribute(Ns.XsiType, (ns + "ItemReceipt").ToString()),
            Copy(po.Xml.Kid("entity"), ns),
            Copy(po.Xml.Kid("subsidiary"), ns),
            new XElement(ns + "createdFrom", new XAttribute("internalId", po.Id), new XElement(Ns.Core + "name", po.Xml.Kid("tranId")?.Value)),
            new XElement(ns + "tranDate", XmlConvert.ToString(DateTime.Today, XmlDateTimeSerializationMode.Local)),
            Copy(po.Xml.Kid("currency"), ns),
            lines);
    }

    /// <summary>Checks an item receipt against its purchase order, keeps only the lines marked received,
    /// and adds their quantities to the order's quantityReceived.</summary>
    void Receive(XElement receipt, XNamespace ns)
    {
        var from = receipt.Kid("createdFrom")?.Id();
        var po = records.FirstOrDefault(r => r.Id == from && r.Type.LocalName == "PurchaseOrder")
            ?? throw new NsError("INVALID_KEY_OR_REF", $"Invalid createdfrom reference key {from}.");
        var list = receipt.Elements().FirstOrDefault(e => e.Local() == "itemList");
        list?.Elements().Where(l => l.Kid("itemReceive")?.Value == "false").Remove();
        if (list == null || !list.HasElements)
            throw new NsError("USER_ERROR", "You must enter at least one line item for this transaction.");
        var received = new List<(XElement Line, double Qty)>();
        foreach (var l in list.Elements())
        {
            var orderLine = l.Kid("orderLine")?.Value;
            var line = Lines(po.Xml).FirstOrDefault(x => x.Kid("line")?.Value == orderLine)
                ?? throw new NsError("INVALID_KEY_OR_REF", $"Invalid orderLine {orderLine}.");
            var left = Num(line.Kid("quantity")) - Num(line.Kid("quantityReceived"));
            var qty = l.Kid("quantity") != null ? Num(l.Kid("quantity")) : left;
            if (qty > left)
                throw new NsError("USER_ERROR", $"You cannot receive {Text(qty)} on line {orderLine}: {Text(left)} are left to receive.");
            received.Add((line, qty));
        }
        if (receipt.Kid("entity") == null) receipt.Add(Copy(po.Xml.Kid("entity"), ns));
        foreach (var (line, qty) in received)
            SetField(line, new XElement(line.Name.Namespace + "quantityReceived", Text(Num(line.Kid("quantityReceived")) + qty)));
    }

    /// <summary>A transaction's entity and createdFrom must name stored records.</summary>
    void CheckReferences(XElement xml)
    {
        // Any stored record with the id passes, whatever its type. Real NetSuite also wants entity
        // to name an entity record and createdFrom a transaction.
        foreach (var name in new[] { "entity", "createdFrom" })
        {
            var id = xml.Kid(name)?.Id();
            if (id != null && !records.Any(r => r.Id == id))
                throw new NsError("INVALID_KEY_OR_REF", $"Invalid {name.ToLowerInvariant()} reference key {id}.");
        }
    }

    static void SetField(XElement target, XElement field)
    {
        var old = target.Kid(field.Local());
        if (old != null) old.ReplaceWith(new XElement(field));
        else target.Add(new XElement(field));
    }

    static void MergeCustomFields(XElement target, XElement sent)
    {
        var list = target.Kid("customFieldList");
        if (list == null) { target.Add(new XElement(sent)); return; }
        foreach (var cf in sent.Elements())
        {
            string Key(XElement e) => e.Id() ?? (string)e.Attribute("scriptId");
            list.Elements().Where(e => Key(e) == Key(cf)).Remove();
            list.Add(new XElement(cf));
        }
    }

    static void MergeSublist(XElement target, XElement sent)
    {
        var list = target.Kid(sent.Local());
        var copy = new XElement(sent);
        copy.Attributes("replaceAll").Remove();
        if (list == null || (string)sent.Attribute("replaceAll") != "false") { SetField(target, copy); return; }
        foreach (var line in copy.Elements())
        {
            var old = list.Elements().FirstOrDefault(l => l.Kid("line") != null && l.Kid("line").Value == line.Kid("line")?.Value);
            if (old == null) { list.Add(line); continue; }
            foreach (var field in line.Elements())
                if (field.Local() == "customFieldList") MergeCustomFields(old, field);
                else SetField(old, field);
        }
    }

    /// <summary>Gives every sublist line without a line number the next one.</summary>
    static void NumberLines(XElement xml)
    {
        foreach (var list in xml.Elements().Where(Ns.IsSublist))
        {
            int max = list.Elements().Select(l => int.TryParse(l.Kid("line")?.Value, out var n) ? n : 0).DefaultIfEmpty(0).Max();
            foreach (var line in list.Elements().Where(l => l.Kid("line") == null))
                line.Add(new XElement(line.Name.Namespace + "line", ++max));
        }
    }

    static IEnumerable<XElement> Lines(XElement xml) => xml.Kid("itemList")?.Elements() ?? Enumerable.Empty<XElement>();

    /// <summary>A copy of a field under another namespace (its own children keep theirs).</summary>
    static XElement Copy(XElement field, XNamespace ns) =>
        field == null ? null : new XElement(ns + field.Local(), field.Attributes(), field.Nodes());

    static double Num(XElement e) => e == null ? 0 : double.Parse(e.Value, CultureInfo.InvariantCulture);

    static string Text(double d) => d.ToString(CultureInfo.InvariantCulture);
}
