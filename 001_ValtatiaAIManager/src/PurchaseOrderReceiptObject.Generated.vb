Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet of the PurchaseOrderReceiptObject XML message (<PurchaseOrderReceiptObject><PurchaseOrderReceipt>...): the parts its Designer pieces leave out.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PurchaseOrderReceiptObject"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class PurchaseOrderReceiptObject
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Typed handle on the member of MyBase.Tables named "PurchaseOrderReceipt". InitClass creates
    ''' and stores it, and InitVars re-reads it by name. It is Nothing whenever no table of that
    ''' name is in the collection, for example after the table is removed or after a deserialized
    ''' schema that lacks it.
    ''' </summary>
    Private tablePurchaseOrderReceipt As PurchaseOrderReceiptDataTable

    ''' <summary>
    ''' Typed handle on the "PurchaseOrderReceiptItem" table, kept in step with MyBase.Tables by
    ''' InitClass, InitVars and SchemaChanged. The PurchaseOrderReceiptItem property returns this
    ''' field directly and does no lookup, so a stale or Nothing value here is exactly what callers
    ''' see.
    ''' </summary>
    Private tablePurchaseOrderReceiptItem As PurchaseOrderReceiptItemDataTable

    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts as
    ''' IncludeSchema, InitClass sets it to IncludeSchema again, and Clone copies it explicitly to
    ''' the clone.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Builds an empty dataset that holds both typed tables. It runs InitClass inside a
    ''' BeginInit/EndInit pair, then subscribes SchemaChanged to both the table and relation
    ''' collections. The subscription comes after InitClass, so the two Tables.Add calls made there
    ''' never reach the handler. The handler ignores additions in any case.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass so that the dataset settings and the two table
        ' additions are applied as one initialization batch rather than one by one.
        Me.BeginInit
        Me.InitClass
        ' A single delegate serves both collections. From then on, removing any table or relation
        ' re-runs InitVars, so the cached typed fields never keep pointing at a table that has
        ' left the dataset.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Rebuilds an instance from SerializationInfo. In binary format the base constructor restores
    ''' the tables itself and only the typed fields are rebound. In XML format the schema string is
    ''' read from info and turned back into typed tables, and only then are the rows loaded. The
    ''' steps must run in this order: schema, then typed wrappers, then merge, then data, then
    ''' handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The third argument, False, tells the base DataSet not to construct the schema itself.
        ' Both branches below build it instead.
        MyBase.New(info, context, false)
        ' Binary serialization carries the tables as objects. The base constructor therefore has
        ' already recreated them through each table's own serialization constructor, which calls
        ' that table's InitVars.
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' The False argument rebinds the two dataset fields without calling each table's
            ' InitVars a second time. The table serialization constructors have already done that.
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips the XML-schema path below, which would otherwise read
            ' "XmlSchema" and merge a schema into tables that already exist.
            Return
        End If
        ' The serialized schema arrives as one XML Schema string under the key "XmlSchema".
        ' SerializationInfo.GetValue throws SerializationException if the key is absent, so data
        ' written without that entry cannot be loaded here.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' DetermineSchemaSerializationMode reports the mode the data was written with, not the
        ' current value of _schemaSerializationMode. The branch therefore follows the sender's
        ' choice.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' A plain scratch DataSet is used only to parse the schema. Its tables serve as
            ' templates for the typed tables added to Me below.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        ' A table is wrapped only if the incoming schema declares it. If the schema has no
        ' "PurchaseOrderReceipt" element, no typed table is added and InitVars later leaves
        ' tablePurchaseOrderReceipt as Nothing.
        If (Not (ds.Tables("PurchaseOrderReceipt")) Is Nothing) Then
            ' The Friend constructor copies only the name, case sensitivity, locale, namespace,
            ' prefix and capacity, never the columns. The typed table must sit in Me.Tables before
            ' Merge runs, so that Merge finds it by name and adds the columns to it instead of
            ' creating a plain DataTable.
            MyBase.Tables.Add(New PurchaseOrderReceiptDataTable(ds.Tables("PurchaseOrderReceipt")))
        End If
        ' Same wrapping for the item table. Each table is tested on its own, so a schema may
        ' supply either table, both or neither.
        If (Not (ds.Tables("PurchaseOrderReceiptItem")) Is Nothing) Then
            MyBase.Tables.Add(New PurchaseOrderReceiptItemDataTable(ds.Tables("PurchaseOrderReceiptItem")))
        End If
            ' The dataset-level settings are copied from the parsed schema, so the rebuilt
            ' instance keeps the sender's name, prefix, namespace, locale and case rules rather
            ' than the defaults InitClass would set.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is copied before Merge, so the merged schema's constraints are
            ' treated the way the sender configured them.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add copies the scratch
            ' schema into Me. Tables with matching names (the typed wrappers added above) receive
            ' the missing columns and constraints. Any table that exists only in the scratch set
            ' is added as a plain DataTable.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' InitVars() passes True, so each typed table also runs its own InitVars now that
            ' Merge has given it columns.
            Me.InitVars
        Else
            ' ExcludeSchema path: the schema string is read straight into Me. No scratch set or
            ' Merge step is used.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is read only now, after the schema exists. Loading it earlier would have no
        ' columns to go into.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, as in the binary branch, so the rebuild above runs with
        ' no handler attached.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Typed access to the receipt header table. It returns the cached field, which may be Nothing
    ''' after a removal or after loading a schema without that table, so callers that load external
    ''' data should check for Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PurchaseOrderReceipt() As PurchaseOrderReceiptDataTable
        Get
            Return Me.tablePurchaseOrderReceipt
        End Get
    End Property

    ''' <summary>
    ''' Typed access to the receipt line table, with the same Nothing cases as PurchaseOrderReceipt.
    ''' The value comes from tablePurchaseOrderReceiptItem, which InitVars refreshes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PurchaseOrderReceiptItem() As PurchaseOrderReceiptItemDataTable
        Get
            Return Me.tablePurchaseOrderReceiptItem
        End Get
    End Property

    ''' <summary>
    ''' Chooses whether serialization writes the schema along with the data. Reading does not
    ''' consult this value: the deserialization constructor and ReadXmlSerializable branch on the
    ''' mode recorded in the incoming data.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Returns the field rather than a base-class value. Anything that sets the mode
            ' elsewhere must go through this property to be seen.
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Re-declared with Shadows only to mark the collection Hidden for designer serialization. It
    ''' returns the same MyBase.Tables instance, so adding or removing through it still fires
    ''' SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    ''' <summary>
    ''' Same shadowing for Relations, hidden from designer serialization. It returns the base
    ''' collection unchanged, and removals through it also trigger SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' The base DataSet calls this override when it needs a freshly built derived schema. It
    ''' repeats the public constructor's BeginInit, InitClass, EndInit sequence, so a change to
    ''' table setup belongs in InitClass to reach both paths.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Copies the schema into a new instance of this class and returns it typed as DataSet. Callers
    ''' cast the result back to PurchaseOrderReceiptObject to use the typed properties.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone creates the new instance of the runtime type. The CType only narrows the
        ' reference and copies nothing.
        Dim cln As PurchaseOrderReceiptObject = CType(MyBase.Clone,PurchaseOrderReceiptObject)
        ' Binds the clone's typed fields to the clone's own tables. Without this call the clone's
        ' PurchaseOrderReceipt and PurchaseOrderReceiptItem properties would not reflect its
        ' Tables collection.
        cln.InitVars
        ' The mode is copied explicitly because it lives in this class's own field, so the clone
        ' serializes the same way as the source.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps designer serialization from writing the Tables collection. InitClass
    ''' recreates the tables whenever an instance is built.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Returning False keeps designer serialization from writing the Relations collection, matching
    ''' ShouldSerializeTables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Loads the dataset from an XmlReader during XML serialization. With an embedded schema it
    ''' discards the current schema and rebuilds the typed tables from the incoming one. Otherwise
    ''' it reads the data into the schema already in place. Both paths finish with InitVars so the
    ''' typed fields match the final table set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' The mode is detected from the reader's content, so the same instance accepts data
        ' written in either mode.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing tables and relations, so the incoming schema replaces the
            ' InitClass schema instead of being merged over it.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The scratch set reads both schema and rows from the reader. The merge below then
            ' carries the rows into Me together with the schema.
            ds.ReadXml(reader)
        ' As in the deserialization constructor, typed wrappers are added only for tables present
        ' in the incoming XML. A missing table leaves its typed field as Nothing after InitVars.
        If (Not (ds.Tables("PurchaseOrderReceipt")) Is Nothing) Then
            MyBase.Tables.Add(New PurchaseOrderReceiptDataTable(ds.Tables("PurchaseOrderReceipt")))
        End If
        If (Not (ds.Tables("PurchaseOrderReceiptItem")) Is Nothing) Then
            MyBase.Tables.Add(New PurchaseOrderReceiptItemDataTable(ds.Tables("PurchaseOrderReceiptItem")))
        End If
            ' Dataset-level settings come from the parsed XML rather than from InitClass, so a
            ' root name or namespace that differs from "PurchaseOrderReceiptObject" and "" is
            ' kept.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The Merge here moves data as well as schema, because the scratch set holds the rows
            ' read at 159. preserveChanges False means the incoming row values are taken as they
            ' are.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds both typed fields and runs each table's InitVars on the merged tables.
            Me.InitVars
        Else
            ' ExcludeSchema path: the rows are read against the schema Me already has, the one
            ' InitClass built.
            Me.ReadXml(reader)
            ' InitVars is called here too, so any table the read added or replaced is picked up by
            ' the typed fields.
            Me.InitVars
        End If
    End Sub

    ''' <summary>
    ''' Produces this dataset's current schema as an XmlSchema object by writing it to memory and
    ''' parsing it back. GetTypedDataSetSchema relies on it when XmlSerializer asks for the type's
    ''' schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' Passing Nothing as the encoding lets XmlTextWriter use its default, UTF-8.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream. Without this the reader would start at the end of what was just
        ' written and find no schema.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Shorthand for InitVars(True): rebinds both typed fields and also asks each typed table to
    ''' run its own InitVars.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    ''' <summary>
    ''' Re-reads each typed table from MyBase.Tables by name. When initTable is True it also calls
    ''' the table's InitVars. The binary deserialization path passes False because the tables'
    ''' serialization constructors have already done that.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' MyBase.Tables returns Nothing for an absent name, which leaves the field Nothing. If a
        ' table with this name exists but is a plain DataTable, the CType throws
        ' InvalidCastException. The rebuild paths avoid this by adding the typed wrappers before
        ' Merge.
        Me.tablePurchaseOrderReceipt = CType(MyBase.Tables("PurchaseOrderReceipt"),PurchaseOrderReceiptDataTable)
        ' The Nothing check below means a missing table is skipped quietly rather than failing.
        If (initTable = true) Then
            If (Not (Me.tablePurchaseOrderReceipt) Is Nothing) Then
                Me.tablePurchaseOrderReceipt.InitVars
            End If
        End If
        ' Same lookup for the line table. It does not depend on the header table being present.
        Me.tablePurchaseOrderReceiptItem = CType(MyBase.Tables("PurchaseOrderReceiptItem"),PurchaseOrderReceiptItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePurchaseOrderReceiptItem) Is Nothing) Then
                Me.tablePurchaseOrderReceiptItem.InitVars
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the dataset identity and creates the two typed tables. It is shared by the public
    ''' constructor and InitializeDerivedDataSet, so changing it changes both paths.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        ' DataSetName matches the XmlRoot name on the class, so XML written by this dataset uses
        ' <PurchaseOrderReceiptObject> as its root element.
        Me.DataSetName = "PurchaseOrderReceiptObject"
        Me.Prefix = ""
        ' Prefix and namespace are empty, so GetTypedDataSetSchema's xs:any and the written XML
        ' are in no namespace.
        Me.Namespace = ""
        ' With EnforceConstraints True, any constraints defined on the tables are checked as rows
        ' change, not only when they are later switched on.
        Me.EnforceConstraints = true
        ' Set through the property, so the value ends up in _schemaSerializationMode.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The header table is created and added first. Its constructor sets TableName
        ' "PurchaseOrderReceipt", the name InitVars later looks up.
        Me.tablePurchaseOrderReceipt = New PurchaseOrderReceiptDataTable()
        MyBase.Tables.Add(Me.tablePurchaseOrderReceipt)
        ' The line table is added second. Its TableName "PurchaseOrderReceiptItem" is the key
        ' InitVars and the rebuild paths use.
        Me.tablePurchaseOrderReceiptItem = New PurchaseOrderReceiptItemDataTable()
        MyBase.Tables.Add(Me.tablePurchaseOrderReceiptItem)
    End Sub

    ''' <summary>
    ''' Found by name through the ShouldSerialize pattern. Returning False keeps the
    ''' PurchaseOrderReceipt property out of designer serialization.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializePurchaseOrderReceipt() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Same pattern for PurchaseOrderReceiptItem: the table is never written by the designer
    ''' because InitClass recreates it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializePurchaseOrderReceiptItem() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Keeps the cached typed fields valid when the schema shrinks. For example,
    ''' Tables.Remove("PurchaseOrderReceiptItem") raises a Remove action, InitVars runs, and the
    ''' PurchaseOrderReceiptItem property then returns Nothing instead of the detached table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only Remove is handled. Adding a table under one of the two names afterwards does not
        ' refresh the field until InitVars runs again, for instance through Clone or
        ' ReadXmlSerializable.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    ''' <summary>
    ''' Named by the XmlSchemaProviderAttribute on the class. XmlSerializer calls it to describe
    ''' this type: it adds the full dataset schema to xs and returns a complex type whose content is
    ''' a single xs:any.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance is built on every call only to obtain the namespace and schema of a
        ' freshly initialized dataset.
        Dim ds As PurchaseOrderReceiptObject = New PurchaseOrderReceiptObject()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' xs:any lets the element hold any content from ds.Namespace, which is empty after
        ' InitClass. The actual table structure is described by the schema added to xs below.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' GetSchemaSerializable serializes the throwaway instance's schema, so the returned schema
        ' always reflects InitClass, whatever the calling instance holds.
        xs.Add(ds.GetSchemaSerializable)
        Return type
    End Function

    ''' <summary>
    ''' Handler signature for row-change notifications on the header table. The argument carries the
    ''' affected typed row and the DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub PurchaseOrderReceiptRowChangeEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderReceiptRowChangeEvent)

    ''' <summary>
    ''' Handler signature used by the PurchaseOrderReceiptItemRowChanging and
    ''' PurchaseOrderReceiptItemRowChanged events. Subscribers get the typed line row without
    ''' casting.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub PurchaseOrderReceiptItemRowChangeEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderReceiptItemRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PurchaseOrderReceiptDataTable
        Inherits Global.System.Data.TypedTableBase(Of PurchaseOrderReceiptRow)

        ''' <summary>
        ''' Standalone constructor used by InitClass. TableName is set first, so once the table is
        ''' added the dataset can find it as "PurchaseOrderReceipt". InitClass then runs inside
        ''' BeginInit/EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PurchaseOrderReceipt"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Wrapper constructor used when rebuilding from serialized or XML schema. It copies
        ''' table-level settings only, and Merge supplies the columns afterwards. The source table
        ''' must belong to a DataSet, because table.DataSet is read without a Nothing check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' The table's own value is copied only when it differs from its dataset's. Otherwise
            ' the typed table inherits case sensitivity from whatever dataset it joins. Example:
            ' table False and dataset False gives no assignment.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString culture names. A table on "en-GB" in a
            ' dataset on "en-GB" is skipped; one on "de-DE" in an "en-GB" dataset gets its own
            ' locale.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Same inherit-unless-different rule for the XML namespace.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whatever their value. Only case, locale and
            ' namespace use the inherit rule.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Binary deserialization constructor. The base restores the columns and rows, and InitVars
        ''' then binds the typed column fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Column behind PurchaseOrderReceiptRow.TransactionID. Row accessors index by this
        ''' DataColumn reference rather than by name, so it must be bound before any typed row
        ''' access.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TransactionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransactionID
            End Get
        End Property

        ''' <summary>
        ''' Column behind the row's Name string. IsNameNull and SetNameNull test and clear the same
        ''' column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by Description. A DBNull here makes the row getter throw
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        ''' <summary>
        ''' Column behind ItemTransactionTypeID. Its row getter has no Try, so a DBNull in this
        ''' column surfaces as a bare InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemTransactionTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemTransactionTypeID
            End Get
        End Property

        ''' <summary>
        ''' Column behind the row's _Date property. The underscore-prefixed name is the one callers
        ''' must use, and the row's error message calls the column 'Date'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_Date
            End Get
        End Property

        ''' <summary>
        ''' Column read as Byte by the row's Complete property, so values outside 0 to 255 cannot
        ''' come back through that accessor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComplete
            End Get
        End Property

        ''' <summary>
        ''' Column behind SupplierID, read as Integer. Test it with IsSupplierIDNull before reading
        ''' if it can be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierID
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by ExternalReference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExternalReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExternalReference
            End Get
        End Property

        ''' <summary>
        ''' Column behind the header's ItemLocationID. The line table has a column of the same name
        ''' reached through its own ItemLocationIDColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemLocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemLocationID
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by YardReference. The line table exposes a separate column of the
        ''' same name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property YardReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYardReference
            End Get
        End Property

        ''' <summary>
        ''' Column behind ItemClassificationID, read as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemClassificationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemClassificationID
            End Get
        End Property

        ''' <summary>
        ''' Column behind the header's UnitID, read as Integer. The line table has its own
        ''' UnitIDColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by CastReference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CastReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCastReference
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by TrackingNumber.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TrackingNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackingNumber
            End Get
        End Property

        ''' <summary>
        ''' Column behind ContractID, read as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ContractIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContractID
            End Get
        End Property

        ''' <summary>
        ''' Column behind PhaseID, read as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PhaseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhaseID
            End Get
        End Property

        ''' <summary>
        ''' Column behind MarkID, read as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MarkIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarkID
            End Get
        End Property

        ''' <summary>
        ''' Column behind ShippingAgent. The row reads it as Integer, not as text, despite the name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ShippingAgentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingAgent
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by CreatedBy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CreatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedBy
            End Get
        End Property

        ''' <summary>
        ''' Column read as Date by CreatedOn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CreatedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedOn
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by UpdatedBy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UpdatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdatedBy
            End Get
        End Property

        ''' <summary>
        ''' Column read as Date by UpdatedOn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UpdatedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdatedOn
            End Get
        End Property

        ''' <summary>
        ''' Column behind Version, read as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersion
            End Get
        End Property

        ''' <summary>
        ''' Column behind AdjustmentTypeID, read as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AdjustmentTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjustmentTypeID
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by Notes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property

        ''' <summary>
        ''' Column behind ProductionWorkOrderID, read as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ProductionWorkOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionWorkOrderID
            End Get
        End Property

        ''' <summary>
        ''' Column behind CustomerID, read as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CustomerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerID
            End Get
        End Property

        ''' <summary>
        ''' Column behind SalesOrderID, read as Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SalesOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrderID
            End Get
        End Property

        ''' <summary>
        ''' Column read as Boolean by SalesInvoiced.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SalesInvoicedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesInvoiced
            End Get
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PurchaseOrderReceiptRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Called with the DataRowBuilder that the table passes when it creates a row. Because the
        ''' constructor is Friend, callers obtain rows from the table rather than constructing them
        ''' directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table as its typed class, so every accessor below can reach the
            ' column fields without a name lookup or a cast per call.
            Me.tablePurchaseOrderReceipt = CType(Me.Table,PurchaseOrderReceiptDataTable)
        End Sub

        ''' <summary>
        ''' Integer view of TransactionID. Reading a DBNull value throws StrongTypingException,
        ''' wrapping the InvalidCastException, rather than returning 0, so check IsTransactionIDNull
        ''' first when the value may be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TransactionID() As Integer
            Get
                ' The Try exists only to turn the cast failure on DBNull into a
                ' StrongTypingException that names the column and table. Any other exception
                ' passes through unchanged.
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.TransactionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransactionID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter writes through the DataRow indexer, which converts the value to the
                ' column's DataType and raises the column change events.
                Me(Me.tablePurchaseOrderReceipt.TransactionIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of Name. An empty string is a real value, but DBNull throws
        ''' StrongTypingException. IsNameNull tells the two apart.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Name() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.NameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of Description. Clear it with SetDescriptionNull rather than by assigning
        ''' Nothing, since the getter only recognises DBNull as empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Description() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.DescriptionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ItemTransactionTypeID with no Try. A DBNull makes the getter throw a
        ''' plain InvalidCastException, and no IsItemTransactionTypeIDNull or
        ''' SetItemTransactionTypeIDNull pair is declared here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemTransactionTypeID() As Integer
            Get
                ' The value is returned straight from the indexer cast. A value of 4 stored in the
                ' column comes back as 4.
                Return CType(Me(Me.tablePurchaseOrderReceipt.ItemTransactionTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ItemTransactionTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of the _Date column. Its failure message calls the column 'Date', while code
        ''' must use the _Date, Is_DateNull and Set_DateNull names.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Date() As Date
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt._DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt._DateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Byte view of Complete. Values are limited to 0 to 255, and a DBNull throws
        ''' StrongTypingException. Use IsCompleteNull to detect the empty case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Complete() As Byte
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.CompleteColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Complete' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.CompleteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of SupplierID. For example, a row holding 42 returns 42; after
        ''' SetSupplierIDNull, IsSupplierIDNull is True and this getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SupplierID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.SupplierIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplierID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.SupplierIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of ExternalReference. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExternalReference() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ExternalReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExternalReference' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ExternalReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the header's ItemLocationID, separate from the line rows' own
        ''' ItemLocationID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemLocationID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ItemLocationIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemLocationID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ItemLocationIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of YardReference. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property YardReference() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.YardReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YardReference' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.YardReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ItemClassificationID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemClassificationID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ItemClassificationIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemClassificationID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ItemClassificationIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the header's UnitID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UnitID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.UnitIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.UnitIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of CastReference. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CastReference() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.CastReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CastReference' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.CastReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of TrackingNumber. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TrackingNumber() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.TrackingNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrackingNumber' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.TrackingNumberColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ContractID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ContractID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ContractIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ContractIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of PhaseID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PhaseID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.PhaseIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PhaseID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.PhaseIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of MarkID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MarkID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.MarkIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MarkID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.MarkIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ShippingAgent. Assigning text here fails, because the setter passes the
        ''' value to an Integer-typed property first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ShippingAgent() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ShippingAgentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingAgent' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ShippingAgentColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of CreatedBy. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CreatedBy() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.CreatedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedBy' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.CreatedByColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of CreatedOn. DBNull throws StrongTypingException rather than returning
        ''' Date.MinValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CreatedOn() As Date
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.CreatedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedOn' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.CreatedOnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of UpdatedBy. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UpdatedBy() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.UpdatedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatedBy' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.UpdatedByColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of UpdatedOn. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UpdatedOn() As Date
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.UpdatedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatedOn' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.UpdatedOnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of Version. For example, 3 reads back as 3; after SetVersionNull the getter
        ''' throws instead of returning 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Version() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.VersionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Version' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.VersionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of AdjustmentTypeID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AdjustmentTypeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.AdjustmentTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdjustmentTypeID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.AdjustmentTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of Notes. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.NotesColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ProductionWorkOrderID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ProductionWorkOrderID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ProductionWorkOrderIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductionWorkOrderID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ProductionWorkOrderIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of CustomerID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CustomerID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.CustomerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.CustomerIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of SalesOrderID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SalesOrderID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.SalesOrderIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesOrderID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.SalesOrderIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean view of SalesInvoiced. An empty cell is neither True nor False here: it throws
        ''' StrongTypingException, and IsSalesInvoicedNull detects it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SalesInvoiced() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.SalesInvoicedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesInvoiced' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.SalesInvoicedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of EmployeeID, reached through the table's EmployeeIDColumn. DBNull throws
        ''' StrongTypingException. IsEmployeeIDNull and SetEmployeeIDNull work on the same column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EmployeeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.EmployeeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.EmployeeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the header's FacilityID. DBNull throws StrongTypingException.
        ''' IsFacilityIDNull and SetFacilityIDNull work on the same column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FacilityID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.FacilityIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FacilityID' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.FacilityIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the header's ExchangeRate. A stored 1.25 returns 1.25, and DBNull throws
        ''' StrongTypingException. No Is/Set null pair for it is declared among this row's methods.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExchangeRate() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ExchangeRateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExchangeRate' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ExchangeRateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean view of Exported. DBNull throws StrongTypingException, and no null-test method
        ''' for it is declared among this row's methods.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Exported() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ExportedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exported' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ExportedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of ExportedBy. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExportedBy() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ExportedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportedBy' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ExportedByColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of ExportedOn. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExportedOn() As Date
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceipt.ExportedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportedOn' in table 'PurchaseOrderReceipt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceipt.ExportedOnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True when TransactionID holds DBNull. Use it to guard the TransactionID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTransactionIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.TransactionIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in TransactionID, after which the getter throws. If the column disallows
        ''' nulls, the assignment throws NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTransactionIDNull()
            Me(Me.tablePurchaseOrderReceipt.TransactionIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Name is DBNull. An empty string returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.NameColumn)
        End Function

        ''' <summary>
        ''' Empties Name by storing Convert.DBNull, the only value IsNameNull reports as null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetNameNull()
            Me(Me.tablePurchaseOrderReceipt.NameColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Description holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.DescriptionColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Description. The Description getter then throws until a string is
        ''' assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDescriptionNull()
            Me(Me.tablePurchaseOrderReceipt.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when the _Date column holds DBNull, the case in which the _Date getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function Is_DateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt._DateColumn)
        End Function

        ''' <summary>
        ''' Clears the _Date column to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub Set_DateNull()
            Me(Me.tablePurchaseOrderReceipt._DateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Complete is DBNull. A stored 0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCompleteNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.CompleteColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Complete, which is distinct from setting it to 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCompleteNull()
            Me(Me.tablePurchaseOrderReceipt.CompleteColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when SupplierID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSupplierIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.SupplierIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in SupplierID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSupplierIDNull()
            Me(Me.tablePurchaseOrderReceipt.SupplierIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ExternalReference holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExternalReferenceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ExternalReferenceColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ExternalReference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExternalReferenceNull()
            Me(Me.tablePurchaseOrderReceipt.ExternalReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when the header's ItemLocationID holds DBNull. Line rows keep their own value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemLocationIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ItemLocationIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in the header's ItemLocationID only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemLocationIDNull()
            Me(Me.tablePurchaseOrderReceipt.ItemLocationIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when YardReference holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsYardReferenceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.YardReferenceColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in YardReference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetYardReferenceNull()
            Me(Me.tablePurchaseOrderReceipt.YardReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ItemClassificationID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemClassificationIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ItemClassificationIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ItemClassificationID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemClassificationIDNull()
            Me(Me.tablePurchaseOrderReceipt.ItemClassificationIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when the header's UnitID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.UnitIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in the header's UnitID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnitIDNull()
            Me(Me.tablePurchaseOrderReceipt.UnitIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when CastReference holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCastReferenceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.CastReferenceColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in CastReference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCastReferenceNull()
            Me(Me.tablePurchaseOrderReceipt.CastReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when TrackingNumber holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTrackingNumberNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.TrackingNumberColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in TrackingNumber.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTrackingNumberNull()
            Me(Me.tablePurchaseOrderReceipt.TrackingNumberColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ContractID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsContractIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ContractIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ContractID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetContractIDNull()
            Me(Me.tablePurchaseOrderReceipt.ContractIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when PhaseID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPhaseIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.PhaseIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in PhaseID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPhaseIDNull()
            Me(Me.tablePurchaseOrderReceipt.PhaseIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when MarkID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsMarkIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.MarkIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in MarkID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetMarkIDNull()
            Me(Me.tablePurchaseOrderReceipt.MarkIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ShippingAgent holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsShippingAgentNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ShippingAgentColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ShippingAgent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetShippingAgentNull()
            Me(Me.tablePurchaseOrderReceipt.ShippingAgentColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when CreatedBy holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCreatedByNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.CreatedByColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in CreatedBy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCreatedByNull()
            Me(Me.tablePurchaseOrderReceipt.CreatedByColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when CreatedOn holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCreatedOnNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.CreatedOnColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in CreatedOn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCreatedOnNull()
            Me(Me.tablePurchaseOrderReceipt.CreatedOnColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when UpdatedBy holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUpdatedByNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.UpdatedByColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in UpdatedBy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUpdatedByNull()
            Me(Me.tablePurchaseOrderReceipt.UpdatedByColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when UpdatedOn holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUpdatedOnNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.UpdatedOnColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in UpdatedOn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUpdatedOnNull()
            Me(Me.tablePurchaseOrderReceipt.UpdatedOnColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Version holds DBNull. A stored 0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.VersionColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Version.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetVersionNull()
            Me(Me.tablePurchaseOrderReceipt.VersionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when AdjustmentTypeID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAdjustmentTypeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.AdjustmentTypeIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in AdjustmentTypeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAdjustmentTypeIDNull()
            Me(Me.tablePurchaseOrderReceipt.AdjustmentTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Notes holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.NotesColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Notes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetNotesNull()
            Me(Me.tablePurchaseOrderReceipt.NotesColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ProductionWorkOrderID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsProductionWorkOrderIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ProductionWorkOrderIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ProductionWorkOrderID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetProductionWorkOrderIDNull()
            Me(Me.tablePurchaseOrderReceipt.ProductionWorkOrderIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when CustomerID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCustomerIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.CustomerIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in CustomerID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCustomerIDNull()
            Me(Me.tablePurchaseOrderReceipt.CustomerIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when SalesOrderID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSalesOrderIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.SalesOrderIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in SalesOrderID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSalesOrderIDNull()
            Me(Me.tablePurchaseOrderReceipt.SalesOrderIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when SalesInvoiced holds DBNull, the third state besides True and False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSalesInvoicedNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.SalesInvoicedColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in SalesInvoiced, leaving it neither True nor False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSalesInvoicedNull()
            Me(Me.tablePurchaseOrderReceipt.SalesInvoicedColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when EmployeeID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsEmployeeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.EmployeeIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in EmployeeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetEmployeeIDNull()
            Me(Me.tablePurchaseOrderReceipt.EmployeeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when the header's FacilityID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsFacilityIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.FacilityIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in the header's FacilityID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetFacilityIDNull()
            Me(Me.tablePurchaseOrderReceipt.FacilityIDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class PurchaseOrderReceiptRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row the notification concerns. It is set once by the constructor and exposed
        ''' read-only through Row.
        ''' </summary>
        Private eventRow As PurchaseOrderReceiptRow

        ''' <summary>
        ''' The DataRowAction that caused the notification, such as Add, Change or Delete. It is set
        ''' once and exposed through Action.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Captures the row and action as they are. Neither is checked for Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As PurchaseOrderReceiptRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As PurchaseOrderReceiptRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PurchaseOrderReceiptItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of PurchaseOrderReceiptItemRow)

        ''' <summary>
        ''' Each columnX field below caches one DataColumn of the line table and is returned by the
        ''' matching XColumn property. Line-row accessors index by these references, so a field left
        ''' unbound makes the matching accessor fail.
        ''' </summary>
        Private columnTransActionLineID As Global.System.Data.DataColumn

        Private columnPurchaseOrderItemID As Global.System.Data.DataColumn

        Private columnOrder As Global.System.Data.DataColumn

        Private columnLine_Description As Global.System.Data.DataColumn

        Private columnLineTypeID As Global.System.Data.DataColumn

        Private columnOrderItemID As Global.System.Data.DataColumn

        Private columnItemID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Backs the _ItemColumn property, which in turn serves Is_ItemNull and Set_ItemNull. Code
        ''' must use the underscored name.
        ''' </summary>
        Private column_Item As Global.System.Data.DataColumn

        Private columnSection_Code As Global.System.Data.DataColumn

        ''' <summary>
        ''' The line table's own ItemLocationID column, independent of the header's column of the
        ''' same name.
        ''' </summary>
        Private columnItemLocationID As Global.System.Data.DataColumn

        ''' <summary>
        ''' The line table's FacilityID column, independent of the header's FacilityID.
        ''' </summary>
        Private columnFacilityID As Global.System.Data.DataColumn

        Private columnFacility As Global.System.Data.DataColumn

        Private columnYardReference As Global.System.Data.DataColumn

        Private columnItemClassification As Global.System.Data.DataColumn

        Private columnCostCodeID As Global.System.Data.DataColumn

        Private columnUnitID As Global.System.Data.DataColumn

        Private columnUnit As Global.System.Data.DataColumn

        Private columnOrderUnitID As Global.System.Data.DataColumn

        Private columnOrderUnit As Global.System.Data.DataColumn

        Private columnCastReference As Global.System.Data.DataColumn

        Private columnTrackingNumber As Global.System.Data.DataColumn

        Private columnCEMark As Global.System.Data.DataColumn

        Private columnCountryOfOrigin As Global.System.Data.DataColumn

        Private columnMillOrigin As Global.System.Data.DataColumn

        Private columnDocumentID As Global.System.Data.DataColumn

        Private columnDocumentRevisionID As Global.System.Data.DataColumn

        Private columnTest_Certificate As Global.System.Data.DataColumn

        Private columnLength As Global.System.Data.DataColumn

        Private columnWidth As Global.System.Data.DataColumn

        Private columnWeight As Global.System.Data.DataColumn

        Private columnArea As Global.System.Data.DataColumn

        ''' <summary>
        ''' UnitPrice and OrderUnitPrice are separate columns with separate accessors. Setting one
        ''' never changes the other.
        ''' </summary>
        Private columnUnitPrice As Global.System.Data.DataColumn

        Private columnOrderUnitPrice As Global.System.Data.DataColumn

        ''' <summary>
        ''' Quantity's row getter has no Try, so a DBNull here comes back as a bare
        ''' InvalidCastException.
        ''' </summary>
        Private columnQuantity As Global.System.Data.DataColumn

        Private columnBalance As Global.System.Data.DataColumn

        ''' <summary>
        ''' Value's row getter also has no Try, and no Is/Set null pair is declared for it.
        ''' </summary>
        Private columnValue As Global.System.Data.DataColumn

        Private columnOriginalInventoryValue As Global.System.Data.DataColumn

        Private columnOrderValue As Global.System.Data.DataColumn

        Private columnReceivedinFull As Global.System.Data.DataColumn

        Private columnRetainOrderedValue As Global.System.Data.DataColumn

        Private columnItemReservationID As Global.System.Data.DataColumn

        Private columnContract_Name As Global.System.Data.DataColumn

        Private columnAllocation As Global.System.Data.DataColumn

        Private columnInstance As Global.System.Data.DataColumn

        ''' <summary>
        ''' Read as System.Guid by the row's TrackingGUID property.
        ''' </summary>
        Private columnTrackingGUID As Global.System.Data.DataColumn

        Private columnItemInventoryTrackingGuidID As Global.System.Data.DataColumn

        Private columnReversalStatus As Global.System.Data.DataColumn

        Private columnOrderCurrency As Global.System.Data.DataColumn

        Private columnOrderCurrencyID As Global.System.Data.DataColumn

        ''' <summary>
        ''' The line table's ExchangeRate column, read as Double by the line row and kept apart from
        ''' the header's ExchangeRate.
        ''' </summary>
        Private columnExchangeRate As Global.System.Data.DataColumn

        Private columnRelationKey As Global.System.Data.DataColumn

        Private columnItemInventoryPropertyID As Global.System.Data.DataColumn

        Private columnItemTypeID As Global.System.Data.DataColumn

        Private columnPurchaseOrderLineNumber As Global.System.Data.DataColumn

        ''' <summary>
        ''' Read as Byte by TrackingTypeID, so it holds values 0 to 255 when read through that
        ''' accessor.
        ''' </summary>
        Private columnTrackingTypeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Standalone constructor. TableName "PurchaseOrderReceiptItem" is set before InitClass so
        ''' the table can be found under that name once the dataset's InitClass adds it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PurchaseOrderReceiptItem"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Wrapper constructor for the rebuild paths. It copies settings but not columns, which
        ''' Merge adds later, and it requires table.DataSet to be set, since its properties are read
        ''' directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' The value is copied only when it differs from the source dataset's. Otherwise the
            ' typed table inherits case sensitivity from the dataset it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' The locale is compared by culture name. Matching names leave Locale to be inherited.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' The namespace is copied only when the table overrides its dataset's namespace.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Binary deserialization constructor. The base restores the columns and rows, then
        ''' InitVars binds the column fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Column behind IsTransActionLineIDNull and SetTransActionLineIDNull. Keep the capital A
        ''' in calls; the name is used exactly as spelled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TransActionLineIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransActionLineID
            End Get
        End Property

        ''' <summary>
        ''' Column tested by IsPurchaseOrderItemIDNull and cleared by SetPurchaseOrderItemIDNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PurchaseOrderItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseOrderItemID
            End Get
        End Property

        ''' <summary>
        ''' Column tested by IsOrderNull and cleared by SetOrderNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder
            End Get
        End Property

        ''' <summary>
        ''' Column behind the Line_Description null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine_Description
            End Get
        End Property

        ''' <summary>
        ''' Column behind the LineTypeID null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LineTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineTypeID
            End Get
        End Property

        ''' <summary>
        ''' Column behind the OrderItemID null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderItemID
            End Get
        End Property

        ''' <summary>
        ''' Column behind the ItemID null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemID
            End Get
        End Property

        ''' <summary>
        ''' Column behind Is_ItemNull and Set_ItemNull. The property keeps its leading underscore.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _ItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_Item
            End Get
        End Property

        ''' <summary>
        ''' Column behind the Section_Code null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Section_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSection_Code
            End Get
        End Property

        ''' <summary>
        ''' The line row's ItemLocationID column, separate from the header table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemLocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemLocationID
            End Get
        End Property

        ''' <summary>
        ''' The line row's FacilityID column, separate from the header table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FacilityIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFacilityID
            End Get
        End Property

        ''' <summary>
        ''' Column behind IsFacilityNull and SetFacilityNull. It is distinct from FacilityIDColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FacilityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFacility
            End Get
        End Property

        ''' <summary>
        ''' The line row's YardReference column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property YardReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYardReference
            End Get
        End Property

        ''' <summary>
        ''' Column behind the ItemClassification null pair. The header has ItemClassificationID
        ''' instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemClassificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemClassification
            End Get
        End Property

        ''' <summary>
        ''' Column behind the CostCodeID null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CostCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCodeID
            End Get
        End Property

        ''' <summary>
        ''' The line row's UnitID column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property

        ''' <summary>
        ''' Column behind IsUnitNull and SetUnitNull, distinct from UnitIDColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        ''' <summary>
        ''' Column behind the OrderUnitID null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderUnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderUnitID
            End Get
        End Property

        ''' <summary>
        ''' Column behind the OrderUnit null pair, distinct from OrderUnitIDColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderUnit
            End Get
        End Property

        ''' <summary>
        ''' The line row's CastReference column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CastReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCastReference
            End Get
        End Property

        ''' <summary>
        ''' The line row's TrackingNumber column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TrackingNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackingNumber
            End Get
        End Property

        ''' <summary>
        ''' Column behind the CEMark null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CEMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCEMark
            End Get
        End Property

        ''' <summary>
        ''' Column behind the CountryOfOrigin null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CountryOfOriginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountryOfOrigin
            End Get
        End Property

        ''' <summary>
        ''' Column behind the MillOrigin null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MillOriginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMillOrigin
            End Get
        End Property

        ''' <summary>
        ''' Column behind the DocumentID null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DocumentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocumentID
            End Get
        End Property

        ''' <summary>
        ''' Column behind the DocumentRevisionID null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DocumentRevisionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocumentRevisionID
            End Get
        End Property

        ''' <summary>
        ''' Column behind the Test_Certificate null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Test_CertificateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTest_Certificate
            End Get
        End Property

        ''' <summary>
        ''' Column behind the Length null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLength
            End Get
        End Property

        ''' <summary>
        ''' Column behind the Width null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property WidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWidth
            End Get
        End Property

        ''' <summary>
        ''' Column behind the Weight null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property

        ''' <summary>
        ''' Column behind the Area null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea
            End Get
        End Property

        ''' <summary>
        ''' Column exposed for UnitPrice. No accessor or null pair for it is declared in the line
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitPrice
            End Get
        End Property

        ''' <summary>
        ''' Column read as Double by OrderUnitPrice and tested by IsOrderUnitPriceNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderUnitPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderUnitPrice
            End Get
        End Property

        ''' <summary>
        ''' Column read by Quantity. Its getter raises InvalidCastException directly on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantity
            End Get
        End Property

        ''' <summary>
        ''' Column read as Double by Balance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance
            End Get
        End Property

        ''' <summary>
        ''' Column read by Value. Like Quantity, its getter has no Try.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        ''' <summary>
        ''' Column read as Double by OriginalInventoryValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OriginalInventoryValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalInventoryValue
            End Get
        End Property

        ''' <summary>
        ''' Column read as Double by OrderValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderValue
            End Get
        End Property

        ''' <summary>
        ''' Column read as Byte by ReceivedinFull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReceivedinFullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceivedinFull
            End Get
        End Property

        ''' <summary>
        ''' Column read as Byte by RetainOrderedValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RetainOrderedValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRetainOrderedValue
            End Get
        End Property

        ''' <summary>
        ''' Column read as Integer by ItemReservationID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemReservationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemReservationID
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by Contract_Name. The row's error message spells the column
        ''' 'Contract Name'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Contract_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContract_Name
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by Allocation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AllocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllocation
            End Get
        End Property

        ''' <summary>
        ''' Column read as Integer by Instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property InstanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInstance
            End Get
        End Property

        ''' <summary>
        ''' Column read as Guid by TrackingGUID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TrackingGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackingGUID
            End Get
        End Property

        ''' <summary>
        ''' Column read as Integer by ItemInventoryTrackingGuidID, unlike the Guid-typed
        ''' TrackingGUID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemInventoryTrackingGuidIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemInventoryTrackingGuidID
            End Get
        End Property

        ''' <summary>
        ''' Column read as Integer by ReversalStatus.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReversalStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReversalStatus
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by OrderCurrency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderCurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCurrency
            End Get
        End Property

        ''' <summary>
        ''' Column read as Integer by OrderCurrencyID, alongside the string OrderCurrency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderCurrencyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCurrencyID
            End Get
        End Property

        ''' <summary>
        ''' Column read as Double by the line row's ExchangeRate.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExchangeRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchangeRate
            End Get
        End Property

        ''' <summary>
        ''' Column read as String by RelationKey.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RelationKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationKey
            End Get
        End Property

        ''' <summary>
        ''' Column read as Integer by ItemInventoryPropertyID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemInventoryPropertyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemInventoryPropertyID
            End Get
        End Property

        ''' <summary>
        ''' Column read as Integer by ItemTypeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemTypeID
            End Get
        End Property

        ''' <summary>
        ''' Column read as Integer by PurchaseOrderLineNumber.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PurchaseOrderLineNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseOrderLineNumber
            End Get
        End Property

        ''' <summary>
        ''' Column read as Byte by TrackingTypeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TrackingTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackingTypeID
            End Get
        End Property

        ''' <summary>
        ''' Number of rows in the Rows collection, deleted-but-unaccepted rows included. It is
        ''' hidden from property grids by Browsable(false).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer over Rows. An index outside 0 to Count minus 1 throws, as
        ''' DataRowCollection's indexer does. For example, with 3 rows, Item(2) is the last row and
        ''' Item(3) throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PurchaseOrderReceiptItemRow
            Get
                Return CType(Me.Rows(index),PurchaseOrderReceiptItemRow)
            End Get
        End Property

        ''' <summary>
        ''' Declared with the typed handler, so subscribers receive the PurchaseOrderReceiptItemRow
        ''' and the DataRowAction before a row change completes.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderReceiptItemRowChanging As PurchaseOrderReceiptItemRowChangeEventHandler

        ''' <summary>
        ''' Typed companion to PurchaseOrderReceiptItemRowChanging, with the same argument type.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderReceiptItemRowChanged As PurchaseOrderReceiptItemRowChangeEventHandler

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PurchaseOrderReceiptItemRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Double view of OrderUnitPrice. DBNull throws StrongTypingException, so guard with
        ''' IsOrderUnitPriceNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OrderUnitPrice() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.OrderUnitPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderUnitPrice' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.OrderUnitPriceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of Quantity with no Try. A DBNull throws a plain InvalidCastException, and
        ''' no null-test method is declared for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Quantity() As Double
            Get
                ' Returned straight from the indexer cast. A stored 2.5 reads back as 2.5.
                Return CType(Me(Me.tablePurchaseOrderReceiptItem.QuantityColumn),Double)
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.QuantityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of Balance. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Balance() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.BalanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Balance' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.BalanceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of Value, again without a Try, so DBNull surfaces as InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Value() As Double
            Get
                Return CType(Me(Me.tablePurchaseOrderReceiptItem.ValueColumn),Double)
            End Get
            Set
                ' Inside this setter, "value" is the incoming argument, not the property. VB
                ' resolves the name to the Set parameter.
                Me(Me.tablePurchaseOrderReceiptItem.ValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of OriginalInventoryValue. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OriginalInventoryValue() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.OriginalInventoryValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OriginalInventoryValue' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.OriginalInventoryValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of OrderValue. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OrderValue() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.OrderValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderValue' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.OrderValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Byte view of ReceivedinFull. DBNull throws StrongTypingException, which is distinct from
        ''' a stored 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ReceivedinFull() As Byte
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ReceivedinFullColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReceivedinFull' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.ReceivedinFullColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Byte view of RetainOrderedValue. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RetainOrderedValue() As Byte
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.RetainOrderedValueColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RetainOrderedValue' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.RetainOrderedValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ItemReservationID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemReservationID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ItemReservationIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemReservationID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.ItemReservationIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of Contract_Name. Its error message spells the column 'Contract Name', with
        ''' a space, while code uses the underscored property name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Contract_Name() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.Contract_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contract Name' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.Contract_NameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of Allocation. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Allocation() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.AllocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Allocation' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.AllocationColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of Instance. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Instance() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.InstanceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Instance' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.InstanceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guid view of TrackingGUID. DBNull throws StrongTypingException rather than returning
        ''' Guid.Empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TrackingGUID() As Global.System.Guid
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.TrackingGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrackingGUID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.TrackingGUIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ItemInventoryTrackingGuidID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemInventoryTrackingGuidID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ItemInventoryTrackingGuidIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInventoryTrackingGuidID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.ItemInventoryTrackingGuidIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ReversalStatus. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ReversalStatus() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ReversalStatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReversalStatus' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.ReversalStatusColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of OrderCurrency. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OrderCurrency() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.OrderCurrencyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderCurrency' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.OrderCurrencyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of OrderCurrencyID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OrderCurrencyID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.OrderCurrencyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderCurrencyID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.OrderCurrencyIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the line row's ExchangeRate. For example, 0.85 reads back as 0.85, and
        ''' DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExchangeRate() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ExchangeRateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExchangeRate' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.ExchangeRateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of RelationKey. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RelationKey() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.RelationKeyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RelationKey' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.RelationKeyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ItemInventoryPropertyID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemInventoryPropertyID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ItemInventoryPropertyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInventoryPropertyID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.ItemInventoryPropertyIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ItemTypeID. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemTypeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ItemTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemTypeID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.ItemTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of PurchaseOrderLineNumber. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PurchaseOrderLineNumber() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.PurchaseOrderLineNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseOrderLineNumber' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.PurchaseOrderLineNumberColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Byte view of TrackingTypeID, limited to 0 to 255. DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TrackingTypeID() As Byte
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.TrackingTypeIDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrackingTypeID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderReceiptItem.TrackingTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True when TransActionLineID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTransActionLineIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.TransActionLineIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in TransActionLineID. A column that disallows nulls rejects this with
        ''' NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTransActionLineIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.TransActionLineIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when PurchaseOrderItemID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPurchaseOrderItemIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.PurchaseOrderItemIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in PurchaseOrderItemID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPurchaseOrderItemIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.PurchaseOrderItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when the Order column holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.OrderColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in the Order column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderNull()
            Me(Me.tablePurchaseOrderReceiptItem.OrderColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Line_Description holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.Line_DescriptionColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Line_Description.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine_DescriptionNull()
            Me(Me.tablePurchaseOrderReceiptItem.Line_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when LineTypeID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLineTypeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.LineTypeIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in LineTypeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLineTypeIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.LineTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OrderItemID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderItemIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.OrderItemIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in OrderItemID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderItemIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.OrderItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ItemID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ItemIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ItemID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when the _Item column holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function Is_ItemNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem._ItemColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in the _Item column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub Set_ItemNull()
            Me(Me.tablePurchaseOrderReceiptItem._ItemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Section_Code holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSection_CodeNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.Section_CodeColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Section_Code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSection_CodeNull()
            Me(Me.tablePurchaseOrderReceiptItem.Section_CodeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when this line's ItemLocationID holds DBNull. The header's value is not consulted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemLocationIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ItemLocationIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in this line's ItemLocationID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemLocationIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.ItemLocationIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when this line's FacilityID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsFacilityIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.FacilityIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in this line's FacilityID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetFacilityIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.FacilityIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Facility holds DBNull, checked separately from FacilityID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsFacilityNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.FacilityColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Facility and leaves FacilityID untouched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetFacilityNull()
            Me(Me.tablePurchaseOrderReceiptItem.FacilityColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when this line's YardReference holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsYardReferenceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.YardReferenceColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in this line's YardReference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetYardReferenceNull()
            Me(Me.tablePurchaseOrderReceiptItem.YardReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ItemClassification holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemClassificationNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ItemClassificationColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ItemClassification.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemClassificationNull()
            Me(Me.tablePurchaseOrderReceiptItem.ItemClassificationColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when CostCodeID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCostCodeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.CostCodeIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in CostCodeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCostCodeIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.CostCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when this line's UnitID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.UnitIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in this line's UnitID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnitIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.UnitIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Unit holds DBNull, separate from UnitID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.UnitColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Unit only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnitNull()
            Me(Me.tablePurchaseOrderReceiptItem.UnitColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OrderUnitID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.OrderUnitIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in OrderUnitID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderUnitIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.OrderUnitIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OrderUnit holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderUnitNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.OrderUnitColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in OrderUnit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderUnitNull()
            Me(Me.tablePurchaseOrderReceiptItem.OrderUnitColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when this line's CastReference holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCastReferenceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.CastReferenceColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in this line's CastReference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCastReferenceNull()
            Me(Me.tablePurchaseOrderReceiptItem.CastReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when this line's TrackingNumber holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTrackingNumberNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.TrackingNumberColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in this line's TrackingNumber.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTrackingNumberNull()
            Me(Me.tablePurchaseOrderReceiptItem.TrackingNumberColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when CEMark holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCEMarkNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.CEMarkColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in CEMark.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCEMarkNull()
            Me(Me.tablePurchaseOrderReceiptItem.CEMarkColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when CountryOfOrigin holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCountryOfOriginNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.CountryOfOriginColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in CountryOfOrigin.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCountryOfOriginNull()
            Me(Me.tablePurchaseOrderReceiptItem.CountryOfOriginColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when MillOrigin holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsMillOriginNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.MillOriginColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in MillOrigin.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetMillOriginNull()
            Me(Me.tablePurchaseOrderReceiptItem.MillOriginColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when DocumentID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDocumentIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.DocumentIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in DocumentID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDocumentIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.DocumentIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when DocumentRevisionID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDocumentRevisionIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.DocumentRevisionIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in DocumentRevisionID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDocumentRevisionIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.DocumentRevisionIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Test_Certificate holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTest_CertificateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.Test_CertificateColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Test_Certificate.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTest_CertificateNull()
            Me(Me.tablePurchaseOrderReceiptItem.Test_CertificateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Length holds DBNull. A stored 0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLengthNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.LengthColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Length.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLengthNull()
            Me(Me.tablePurchaseOrderReceiptItem.LengthColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Width holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsWidthNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.WidthColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Width.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetWidthNull()
            Me(Me.tablePurchaseOrderReceiptItem.WidthColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Weight holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.WeightColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Weight.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetWeightNull()
            Me(Me.tablePurchaseOrderReceiptItem.WeightColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Area holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAreaNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.AreaColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Area.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAreaNull()
            Me(Me.tablePurchaseOrderReceiptItem.AreaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OrderUnitPrice holds DBNull. Call it before reading OrderUnitPrice to avoid
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderUnitPriceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.OrderUnitPriceColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in OrderUnitPrice.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderUnitPriceNull()
            Me(Me.tablePurchaseOrderReceiptItem.OrderUnitPriceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Balance holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsBalanceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.BalanceColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Balance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetBalanceNull()
            Me(Me.tablePurchaseOrderReceiptItem.BalanceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OriginalInventoryValue holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOriginalInventoryValueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.OriginalInventoryValueColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in OriginalInventoryValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOriginalInventoryValueNull()
            Me(Me.tablePurchaseOrderReceiptItem.OriginalInventoryValueColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OrderValue holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderValueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.OrderValueColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in OrderValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderValueNull()
            Me(Me.tablePurchaseOrderReceiptItem.OrderValueColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ReceivedinFull holds DBNull. A stored 0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceivedinFullNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ReceivedinFullColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ReceivedinFull, which differs from assigning 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceivedinFullNull()
            Me(Me.tablePurchaseOrderReceiptItem.ReceivedinFullColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when RetainOrderedValue holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRetainOrderedValueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.RetainOrderedValueColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in RetainOrderedValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRetainOrderedValueNull()
            Me(Me.tablePurchaseOrderReceiptItem.RetainOrderedValueColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ItemReservationID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemReservationIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ItemReservationIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ItemReservationID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemReservationIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.ItemReservationIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Contract_Name holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsContract_NameNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.Contract_NameColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Contract_Name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetContract_NameNull()
            Me(Me.tablePurchaseOrderReceiptItem.Contract_NameColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Allocation holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAllocationNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.AllocationColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Allocation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAllocationNull()
            Me(Me.tablePurchaseOrderReceiptItem.AllocationColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Instance holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsInstanceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.InstanceColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in Instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetInstanceNull()
            Me(Me.tablePurchaseOrderReceiptItem.InstanceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when TrackingGUID holds DBNull. A stored Guid.Empty returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTrackingGUIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.TrackingGUIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in TrackingGUID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTrackingGUIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.TrackingGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ItemInventoryTrackingGuidID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemInventoryTrackingGuidIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ItemInventoryTrackingGuidIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ItemInventoryTrackingGuidID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemInventoryTrackingGuidIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.ItemInventoryTrackingGuidIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ReversalStatus holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReversalStatusNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ReversalStatusColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ReversalStatus.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReversalStatusNull()
            Me(Me.tablePurchaseOrderReceiptItem.ReversalStatusColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OrderCurrency holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderCurrencyNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.OrderCurrencyColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in OrderCurrency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderCurrencyNull()
            Me(Me.tablePurchaseOrderReceiptItem.OrderCurrencyColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when OrderCurrencyID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderCurrencyIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.OrderCurrencyIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in OrderCurrencyID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderCurrencyIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.OrderCurrencyIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when this line's ExchangeRate holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExchangeRateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ExchangeRateColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in this line's ExchangeRate. The header's rate is unaffected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExchangeRateNull()
            Me(Me.tablePurchaseOrderReceiptItem.ExchangeRateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when RelationKey holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRelationKeyNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.RelationKeyColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in RelationKey.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRelationKeyNull()
            Me(Me.tablePurchaseOrderReceiptItem.RelationKeyColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ItemInventoryPropertyID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemInventoryPropertyIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ItemInventoryPropertyIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ItemInventoryPropertyID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemInventoryPropertyIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.ItemInventoryPropertyIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when ItemTypeID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemTypeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.ItemTypeIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in ItemTypeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemTypeIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.ItemTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when PurchaseOrderLineNumber holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPurchaseOrderLineNumberNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.PurchaseOrderLineNumberColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in PurchaseOrderLineNumber.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPurchaseOrderLineNumberNull()
            Me(Me.tablePurchaseOrderReceiptItem.PurchaseOrderLineNumberColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when TrackingTypeID holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTrackingTypeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceiptItem.TrackingTypeIDColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull in TrackingTypeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTrackingTypeIDNull()
            Me(Me.tablePurchaseOrderReceiptItem.TrackingTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class PurchaseOrderReceiptItemRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The line row the notification concerns. It is set once in the constructor and read
        ''' through Row.
        ''' </summary>
        Private eventRow As PurchaseOrderReceiptItemRow

        ''' <summary>
        ''' The DataRowAction behind the notification. It is set once and read through Action.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action exactly as passed, with no Nothing check. Handlers of the item
        ''' row events receive this object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As PurchaseOrderReceiptItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The typed line row, so handlers can read its properties without a cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As PurchaseOrderReceiptItemRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Tells handlers which change occurred, for example Delete versus Change, so they can skip
        ''' property reads on rows being removed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
