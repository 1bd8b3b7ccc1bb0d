Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet of the PurchaseOrderItemObject XML message (<PurchaseOrderItemObject><PurchaseOrderItem>...): the parts its Designer pieces leave out.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PurchaseOrderItemObject"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class PurchaseOrderItemObject
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Cached typed reference to the "PurchaseOrderItem" table in MyBase.Tables, returned by the
    ''' PurchaseOrderItem property. InitClass assigns it when the instance is built from scratch,
    ''' and InitVars refreshes it by looking the table up by name. It can hold Nothing when the
    ''' table was removed or never arrived with a deserialized schema.
    ''' </summary>
    Private tablePurchaseOrderItem As PurchaseOrderItemDataTable

    ''' <summary>
    ''' Cached typed reference to the "Addition" table, kept in step with MyBase.Tables by InitClass
    ''' and InitVars in the same way as tablePurchaseOrderItem. The Addition property hands it out
    ''' unchanged, so callers see Nothing whenever the lookup in InitVars found no table named
    ''' "Addition".
    ''' </summary>
    Private tableAddition As AdditionDataTable

    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts at
    ''' IncludeSchema, and InitClass sets the same value again. The only other writers are the
    ''' property setter and Clone, which copies it so a copy keeps the source's mode.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Parameterless constructor for a fresh, empty message. InitClass creates both typed tables
    ''' inside a BeginInit/EndInit bracket. The SchemaChanged handler is attached only after the two
    ''' tables exist, so it watches later changes to the table and relation collections and not this
    ''' initial setup.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Sub New()
        MyBase.New
        ' BeginInit defers per-table initialisation work until EndInit, so the tables and settings
        ' that InitClass adds are finalised together.
        Me.BeginInit
        Me.InitClass
        ' One delegate instance serves both collections, so a removal from either Tables or
        ' Relations runs the same SchemaChanged logic.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        ' EndInit closes the bracket opened by BeginInit. It comes after the handler wiring, so
        ' every structural change made through the public surface from here on reaches
        ' SchemaChanged.
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Deserialization constructor used by binary or SOAP formatters. There are two paths. A
    ''' binary-format payload already carries whole DataTable objects, so only the cached fields
    ''' need rebinding. An XML-format payload carries the schema as text under "XmlSchema", and this
    ''' constructor rebuilds typed tables from it before GetSerializationData loads the rows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The third argument passes False for constructSchema, so the base constructor restores no
        ' schema of its own; the branches below decide how tables come into existence.
        MyBase.New(info, context, false)
        ' IsBinarySerialized inspects the stored payload. In the binary case the base constructor
        ' has already recreated each table, and each typed table's own deserialization constructor
        ' has bound its column fields through its InitVars.
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' Passing False rebinds only tablePurchaseOrderItem and tableAddition, without asking
            ' each table to redo InitVars, because the tables did that when they were
            ' deserialized.
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Binary payloads are complete at this point, so the XML schema path below would only
            ' duplicate work.
            Return
        End If
        ' The schema travels as XSD text under the key "XmlSchema". A payload missing that entry
        ' makes info.GetValue throw SerializationException before any table is built.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' In IncludeSchema mode the stored schema is the source of truth. It is loaded into a
        ' scratch DataSet so that each named table can be wrapped in the matching typed table
        ' class before columns arrive.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The scratch DataSet is a plain System.Data.DataSet, so ReadXmlSchema builds untyped
            ' tables there. They act only as templates for names, settings and columns.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        ' The table is added only if the schema actually contains "PurchaseOrderItem". The Friend
        ' constructor copies just the name, casing, locale, namespace, prefix and capacity; the
        ' columns come later through Merge.
        If (Not (ds.Tables("PurchaseOrderItem")) Is Nothing) Then
            MyBase.Tables.Add(New PurchaseOrderItemDataTable(ds.Tables("PurchaseOrderItem")))
        End If
        ' Same pattern for "Addition". If the schema lacks it, no Addition table is added and
        ' InitVars later leaves tableAddition as Nothing.
        If (Not (ds.Tables("Addition")) Is Nothing) Then
            MyBase.Tables.Add(New AdditionDataTable(ds.Tables("Addition")))
        End If
            ' Dataset-level settings are copied before Merge, so the merged rows and keys are
            ' compared under the same case sensitivity and locale as the schema that was sent.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is taken from the sent schema as well. A sender that switched it
            ' off produces a copy where the unique and foreign-key checks stay off until someone
            ' turns them back on.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add copies every column, key and relation of the
            ' scratch tables into the same-named typed tables added above. Here the scratch set
            ' holds schema only, so no rows come across; preserveChanges False means incoming
            ' values win where rows do overlap.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' The parameterless overload passes True, so both dataset fields are bound and each
            ' present table also rebinds its column fields to the columns Merge just created.
            Me.InitVars
        Else
            ' With ExcludeSchema the stored schema text is read directly into this instance rather
            ' than going through a scratch DataSet.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' GetSerializationData loads the serialized row data. It must run after the schema branch
        ' above, because rows can only be placed into tables and columns that already exist.
        Me.GetSerializationData(info, context)
        ' As in the public constructor, SchemaChanged is attached last, so the table additions
        ' made during deserialization do not reach it.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Typed access to the purchase-order line table. It returns the cached field rather than
    ''' looking up Tables("PurchaseOrderItem"), so it reflects whatever InitClass or InitVars last
    ''' stored, including Nothing after the table is removed. Browsable False keeps it out of
    ''' property grids, and Content visibility asks designers to serialize its contents rather than
    ''' the reference.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PurchaseOrderItem() As PurchaseOrderItemDataTable
        Get
            Return Me.tablePurchaseOrderItem
        End Get
    End Property

    ''' <summary>
    ''' Typed access to the Addition table. Like PurchaseOrderItem it reads the cached field, so
    ''' code that replaces tables in MyBase.Tables sees the change here only after InitVars runs.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Addition() As AdditionDataTable
        Get
            Return Me.tableAddition
        End Get
    End Property

    ''' <summary>
    ''' Override that keeps the mode in _schemaSerializationMode instead of the base storage. Both
    ''' deserialization paths choose a branch from the mode stored in the payload, via
    ''' DetermineSchemaSerializationMode, and not from this property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' The getter returns the field, so the default is IncludeSchema unless a caller,
            ' Clone, or InitClass has changed it.
            Return Me._schemaSerializationMode
        End Get
        Set
            ' The setter only stores the value. It does no validation, so any
            ' SchemaSerializationMode member is accepted.
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base Tables only to mark it Hidden for designer serialization. It returns the
    ''' same collection as MyBase.Tables, so adding or removing through it still reaches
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
    ''' Shadows Relations for the same designer reason. The returned collection is the base one, and
    ''' a removal from it triggers InitVars through the shared handler.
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
    ''' Override the base DataSet calls when it needs the derived structure set up. It repeats the
    ''' core of the public constructor: BeginInit, InitClass, EndInit. It does not attach
    ''' SchemaChanged, so an instance set up only this way does not refresh the cached fields on
    ''' table removal.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Clone copies structure without rows. MyBase.Clone returns an instance of this type with the
    ''' schema copied, and the two steps below make that copy usable through the typed properties
    ''' and keep its serialization mode.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As PurchaseOrderItemObject = CType(MyBase.Clone,PurchaseOrderItemObject)
        ' The copy's cached table fields must point at the copy's own tables; InitVars looks them
        ' up by name in the copy's collection and rebinds their column fields.
        cln.InitVars
        ' The mode lives in a private field the base Clone knows nothing about, so it is copied by
        ' hand. For example, a source set to ExcludeSchema would otherwise give a clone reporting
        ' IncludeSchema.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' Returning False tells designer serialization not to write the Tables collection. The typed
    ''' properties and InitClass already describe the tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Returning False likewise keeps the Relations collection out of designer-written code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Entry point for XmlSerializer, reached through IXmlSerializable. It mirrors the
    ''' deserialization constructor: with an inline schema it rebuilds typed tables from a scratch
    ''' DataSet, otherwise it reads the XML straight into this instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' DetermineSchemaSerializationMode peeks at the incoming XML to see whether it carries an
        ' inline schema, which selects the branch.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset empties this instance first. The typed tables added next use the names
            ' "PurchaseOrderItem" and "Addition", and adding a second table under a name already
            ' present in the collection would throw DuplicateNameException.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The scratch DataSet reads both the inline schema and the rows. Unlike the
            ' deserialization constructor, the later Merge therefore brings data as well as
            ' columns.
            ds.ReadXml(reader)
        If (Not (ds.Tables("PurchaseOrderItem")) Is Nothing) Then
            MyBase.Tables.Add(New PurchaseOrderItemDataTable(ds.Tables("PurchaseOrderItem")))
        End If
        If (Not (ds.Tables("Addition")) Is Nothing) Then
            MyBase.Tables.Add(New AdditionDataTable(ds.Tables("Addition")))
        End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Here Merge moves both the missing columns and every row read at the line above into
            ' the typed tables. preserveChanges False lets the incoming row values and states win
            ' where keys collide.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' After Merge the new typed tables exist, so InitVars binds the dataset fields and
            ' each table's column fields. Until this line both typed properties return Nothing or
            ' stale tables.
            Me.InitVars
        Else
            ' Without an inline schema, ReadXml adds the data into this instance's existing
            ' structure. The InitVars call that follows rebinds the cached fields in case ReadXml
            ' created or replaced tables.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub

    ''' <summary>
    ''' Produces this dataset's XSD as an XmlSchema object. It writes the schema to an in-memory
    ''' stream and parses it back. GetTypedDataSetSchema uses it to give XmlSerializer the full
    ''' table definitions.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' The XmlTextWriter is built with a Nothing encoding, which makes it write UTF-8.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream is rewound because the writer left its position at the end. Without this,
        ' XmlSchema.Read would start at the end of the stream and find no schema to read.
        stream.Position = 0
        ' Passing Nothing as the validation handler means any schema error raises an exception
        ' instead of being reported to a callback.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Convenience overload that also re-initialises each table. Clone, Merge-based loading,
    ''' ReadXmlSerializable and SchemaChanged all use this form.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    ''' <summary>
    ''' Re-reads both tables by name from MyBase.Tables. An absent name yields Nothing, so the field
    ''' and its typed property become Nothing. When initTable is True each table found also rebinds
    ''' its own column fields. A table present under the name but not of the typed class makes the
    ''' CType conversion throw InvalidCastException.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The lookup is by name, so the field tracks whichever table currently holds the name
        ' "PurchaseOrderItem", not the object originally created by InitClass.
        Me.tablePurchaseOrderItem = CType(MyBase.Tables("PurchaseOrderItem"),PurchaseOrderItemDataTable)
        ' When initTable is False, only the reference is refreshed. The deserialization
        ' constructor relies on this because the tables bound their columns when they were
        ' deserialized.
        If (initTable = true) Then
            If (Not (Me.tablePurchaseOrderItem) Is Nothing) Then
                Me.tablePurchaseOrderItem.InitVars
            End If
        End If
        ' Same lookup for "Addition". The two tables are handled independently, so one can be
        ' Nothing while the other is bound.
        Me.tableAddition = CType(MyBase.Tables("Addition"),AdditionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAddition) Is Nothing) Then
                Me.tableAddition.InitVars
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the default shape of the message. It names the dataset "PurchaseOrderItemObject",
    ''' leaves prefix and namespace blank, turns on constraint checking, chooses IncludeSchema, and
    ''' creates and registers both typed tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        ' The dataset name becomes the root element name when the data is written as XML, matching
        ' the XmlRootAttribute on the class.
        Me.DataSetName = "PurchaseOrderItemObject"
        Me.Prefix = ""
        Me.Namespace = ""
        ' With EnforceConstraints True, unique and foreign-key rules defined on the tables are
        ' checked as rows change. Loading paths that copy EnforceConstraints from an incoming
        ' schema can turn this off.
        Me.EnforceConstraints = true
        ' Goes through the overridden property, so it writes _schemaSerializationMode and not the
        ' base storage.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePurchaseOrderItem = New PurchaseOrderItemDataTable()
        ' The field is set before the table is added, so the cached reference and the collection
        ' entry are the same object from the start. PurchaseOrderItem ends up at index 0 of
        ' MyBase.Tables and Addition at index 1.
        MyBase.Tables.Add(Me.tablePurchaseOrderItem)
        Me.tableAddition = New AdditionDataTable()
        ' Adding Addition second places it at index 1. Code that indexes Tables by position rather
        ' than by name depends on this order.
        MyBase.Tables.Add(Me.tableAddition)
    End Sub

    ''' <summary>
    ''' Designer convention: a private ShouldSerialize method named after the property. False keeps
    ''' the PurchaseOrderItem table contents out of designer-written code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializePurchaseOrderItem() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Same convention for the Addition property, also returning False.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeAddition() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Handler shared by the Tables and Relations collections. It refreshes the cached table fields
    ''' only when something is removed. For example, after Tables.Remove("Addition") the call to
    ''' InitVars sets tableAddition to Nothing and re-initialises PurchaseOrderItem. Additions and
    ''' other actions leave the fields untouched.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only CollectionChangeAction.Remove is handled. A table added later under an existing
        ' name is not picked up by the typed properties until InitVars runs for another reason.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    ''' <summary>
    ''' Named by the XmlSchemaProviderAttribute on the class. XmlSerializer calls it to learn the
    ''' XML shape of the type. It adds the dataset's full schema to the supplied set and returns a
    ''' complex type whose content is a sequence of any element from the dataset's namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance is built on each call, so the schema always reflects InitClass
        ' rather than any changes a live instance may have made.
        Dim ds As PurchaseOrderItemObject = New PurchaseOrderItemObject()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' The xs:any wildcard is restricted to the dataset's Namespace, so it matches the elements
        ' described by the schema added below.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' The full table definitions go into the caller's schema set, not into the returned type.
        ' The returned type only says "elements from that namespace go here".
        xs.Add(ds.GetSchemaSerializable)
        ' The returned complex type describes the content of the PurchaseOrderItemObject root
        ' element for XmlSerializer.
        Return type
    End Function

    ''' <summary>
    ''' Handler signature for row events on the PurchaseOrderItem table. The argument carries the
    ''' affected typed row and the DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub PurchaseOrderItemRowChangeEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItemRowChangeEvent)

    ''' <summary>
    ''' Handler signature used by the four Addition row events declared on AdditionDataTable.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub AdditionRowChangeEventHandler(ByVal sender As Object, ByVal e As AdditionRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PurchaseOrderItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of PurchaseOrderItemRow)

        ''' <summary>
        ''' Cached DataColumn for PurchaseOrderItemID. Like every column field in this class, it is
        ''' handed out by its matching Column property and used by PurchaseOrderItemRow as the
        ''' indexer key for reading, writing and null-testing that cell.
        ''' </summary>
        Private columnPurchaseOrderItemID As Global.System.Data.DataColumn

        Private columnPurchaseOrderID As Global.System.Data.DataColumn

        Private columnLineTypeID As Global.System.Data.DataColumn

        Private columnSource As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnItemID As Global.System.Data.DataColumn

        Private columnLength As Global.System.Data.DataColumn

        Private columnWeight As Global.System.Data.DataColumn

        Private columnWidth As Global.System.Data.DataColumn

        Private columnArea As Global.System.Data.DataColumn

        Private columnSupplierPartNumber As Global.System.Data.DataColumn

        Private columnDeliveryDate As Global.System.Data.DataColumn

        Private columnItemLocationID As Global.System.Data.DataColumn

        Private columnYardReference As Global.System.Data.DataColumn

        Private columnRollReferenceLineID As Global.System.Data.DataColumn

        Private columnCostCodeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for the ordered quantity. PurchaseOrderItemRow reads it as Double through
        ''' OrderQuantity and tests or clears it with IsOrderQuantityNull and SetOrderQuantityNull.
        ''' </summary>
        Private columnOrderQuantity As Global.System.Data.DataColumn

        Private columnOrderUnitID As Global.System.Data.DataColumn

        Private columnReceivedQuantity As Global.System.Data.DataColumn

        Private columnReceivedinFull As Global.System.Data.DataColumn

        Private columnUnitID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column holding the unit price before any change. The row class exposes it as Double
        ''' through OriginalUnitPrice, next to the separate UnitPrice column. Each "Original" column
        ''' in this table has its own field and is never derived from its partner here.
        ''' </summary>
        Private columnOriginalUnitPrice As Global.System.Data.DataColumn

        Private columnUnitPrice As Global.System.Data.DataColumn

        Private columnDiscountPercent As Global.System.Data.DataColumn

        Private columnOriginalDiscountValue As Global.System.Data.DataColumn

        Private columnDiscountValue As Global.System.Data.DataColumn

        Private columnTaxCodeID As Global.System.Data.DataColumn

        Private columnTaxPercent As Global.System.Data.DataColumn

        Private columnOriginalTaxValue As Global.System.Data.DataColumn

        Private columnTaxValue As Global.System.Data.DataColumn

        Private columnOriginalValue As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnItemReservationID As Global.System.Data.DataColumn

        Private columnInstance As Global.System.Data.DataColumn

        ''' <summary>
        ''' Integer key column that PurchaseOrderItemRow reads through ItemInventoryTrackingGuidID;
        ''' AdditionDataTable declares a column of the same name, so both tables carry this key.
        ''' </summary>
        Private columnItemInventoryTrackingGuidID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column read by PurchaseOrderItemRow as System.Guid. Its getter unboxes the cell
        ''' directly, so only a stored Guid converts.
        ''' </summary>
        Private columnTrackingGuid As Global.System.Data.DataColumn

        Private columnNotes As Global.System.Data.DataColumn

        Private columnLineNumber As Global.System.Data.DataColumn

        Private columnRollReferenceDate As Global.System.Data.DataColumn

        Private columnContractID As Global.System.Data.DataColumn

        Private columnPhaseID As Global.System.Data.DataColumn

        Private columnReservationType As Global.System.Data.DataColumn

        Private columnIsDirectIssue As Global.System.Data.DataColumn

        Private columnMinQuantityExcessLine As Global.System.Data.DataColumn

        ''' <summary>
        ''' Shared, so a single Date value is held for the type as a whole rather than per table
        ''' instance.
        ''' </summary>
        Private Shared columnDeliveryDate_defaultValue As Date

        ''' <summary>
        ''' Public constructor for a standalone table. The name "PurchaseOrderItem" is set before
        ''' InitClass so the columns are created on a table that already carries the name InitVars
        ''' looks up in the dataset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name must match exactly. PurchaseOrderItemObject.InitVars finds the table by
            ' this string, and the typed property returns Nothing for any other name.
            Me.TableName = "PurchaseOrderItem"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Used only when the dataset rebuilds typed tables from a scratch DataSet. It creates an
        ''' empty typed table that copies the source table's identity and settings but no columns
        ''' and no rows; the following Merge adds those. The source table must belong to a DataSet,
        ''' because its settings are compared with the DataSet's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' Keeps the source name so Merge, which matches tables by name, pairs this table with
            ' the scratch table it was copied from.
            Me.TableName = table.TableName
            ' CaseSensitive is copied only when the table differs from its DataSet. A table that
            ' follows its DataSet stays that way and inherits the receiving dataset's setting.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names. For example, a table and a DataSet
            ' both showing "en-US" compare equal, so Locale is left to follow the receiving
            ' dataset.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace is copied only when it was set on the table itself, so a table that
            ' follows its DataSet keeps following it.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, since they do not follow the
            ' DataSet.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only sizes the initial row storage. It sets no limit on the number
            ' of rows.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Deserialization constructor for the table alone. The base constructor restores columns
        ''' and rows, and InitVars then points the cached column fields at them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' Without this call the column fields would stay Nothing after deserialization, and
            ' every Column property and row accessor that depends on them would fail.
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Key column accessor. IsPurchaseOrderItemIDNull and SetPurchaseOrderItemIDNull on the row
        ''' use it; no typed getter for the value appears among the row members shown.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PurchaseOrderItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseOrderItemID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PurchaseOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseOrderID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LineTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineTypeID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSource
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLength
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property WidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWidth
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierPartNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierPartNumber
            End Get
        End Property

        ''' <summary>
        ''' Column accessor for the delivery date. PurchaseOrderItemRow uses it in
        ''' IsDeliveryDateNull and SetDeliveryDateNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DeliveryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeliveryDate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemLocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemLocationID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property YardReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYardReference
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RollReferenceLineIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRollReferenceLineID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CostCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCodeID
            End Get
        End Property

        ''' <summary>
        ''' Key used by OrderQuantity, IsOrderQuantityNull and SetOrderQuantityNull on
        ''' PurchaseOrderItemRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderQuantity
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderUnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderUnitID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReceivedQuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceivedQuantity
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReceivedinFullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceivedinFull
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property

        ''' <summary>
        ''' Read by OriginalUnitPrice and its null helpers. It returns a different DataColumn from
        ''' UnitPriceColumn, so the two prices are stored independently.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OriginalUnitPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalUnitPrice
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitPrice
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DiscountPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscountPercent
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OriginalDiscountValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalDiscountValue
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DiscountValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscountValue
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxCodeID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxPercent
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OriginalTaxValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalTaxValue
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxValue
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OriginalValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalValue
            End Get
        End Property

        ''' <summary>
        ''' Key for the Value cell. The row exposes it as a Double property named Value, which is
        ''' separate from the DataRow indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemReservationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemReservationID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property InstanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInstance
            End Get
        End Property

        ''' <summary>
        ''' Integer column shared in name with AdditionDataTable's column. The two columns are
        ''' distinct objects because each table owns its own DataColumn instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemInventoryTrackingGuidIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemInventoryTrackingGuidID
            End Get
        End Property

        ''' <summary>
        ''' Accessor for the Guid-typed tracking column, read and written by TrackingGuid on the
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TrackingGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackingGuid
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LineNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineNumber
            End Get
        End Property

        ''' <summary>
        ''' Date column read by RollReferenceDate on the row and cleared with
        ''' SetRollReferenceDateNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RollReferenceDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRollReferenceDate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ContractIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContractID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PhaseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhaseID
            End Get
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PurchaseOrderItemRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed accessor over the OrderQuantity cell. The getter converts the stored object to
        ''' Double. A DBNull cell raises InvalidCastException, which is rethrown as
        ''' StrongTypingException with the original as inner exception, so callers should test
        ''' IsOrderQuantityNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OrderQuantity() As Double
            Get
                Try
                    ' CType from Object to Double uses Visual Basic conversion rules, so a boxed
                    ' Integer 5 comes back as 5.0 and a numeric string is parsed. Only an
                    ' unconvertible value such as DBNull fails.
                    Return CType(Me(Me.tablePurchaseOrderItem.OrderQuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    ' Any InvalidCastException from the conversion gets this message, including
                    ' one caused by a stored value of an unconvertible type that is not DBNull;
                    ' the inner exception keeps the real cause.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderQuantity' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assignment goes through the DataRow indexer, which converts the boxed value to
                ' the column's DataType. That conversion can throw ArgumentException, and the
                ' assignment raises the table's column and row change events.
                Me(Me.tablePurchaseOrderItem.OrderQuantityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for the order unit key. CType to Integer rounds a stored Double to
        ''' even, so 2.5 reads as 2 and 3.5 as 4, and a value outside the Integer range raises
        ''' OverflowException, which the Catch here does not wrap.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OrderUnitID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.OrderUnitIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderUnitID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.OrderUnitIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ReceivedQuantity() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.ReceivedQuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReceivedQuantity' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ReceivedQuantityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor. VB conversion turns a stored number into True when it is non-zero and
        ''' parses the strings "True" and "False". DBNull still raises StrongTypingException, so
        ''' callers check IsReceivedinFullNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ReceivedinFull() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.ReceivedinFullColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReceivedinFull' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ReceivedinFullColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UnitID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.UnitIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.UnitIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads the OriginalUnitPrice cell as Double. It never falls back to UnitPrice: a DBNull
        ''' here throws even when UnitPrice holds a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OriginalUnitPrice() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.OriginalUnitPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OriginalUnitPrice' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.OriginalUnitPriceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UnitPrice() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.UnitPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitPrice' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.UnitPriceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DiscountPercent() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.DiscountPercentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscountPercent' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.DiscountPercentColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OriginalDiscountValue() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.OriginalDiscountValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OriginalDiscountValue' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.OriginalDiscountValueColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DiscountValue() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.DiscountValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscountValue' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.DiscountValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for the tax code key. It converts like OrderUnitID, including
        ''' round-to-even from a stored Double and an unwrapped OverflowException for out-of-range
        ''' numbers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TaxCodeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.TaxCodeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxCodeID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.TaxCodeIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TaxPercent() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.TaxPercentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxPercent' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.TaxPercentColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OriginalTaxValue() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.OriginalTaxValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OriginalTaxValue' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.OriginalTaxValueColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TaxValue() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.TaxValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxValue' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.TaxValueColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OriginalValue() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.OriginalValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OriginalValue' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.OriginalValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The property name Value matches the setter's implicit parameter. Inside Set, Visual
        ''' Basic binds "value" to the incoming argument, so the line stores the argument into the
        ''' ValueColumn cell and not the property's current value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Value() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.ValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ValueColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemReservationID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.ItemReservationIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemReservationID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ItemReservationIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Instance() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.InstanceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Instance' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.InstanceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemInventoryTrackingGuidID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.ItemInventoryTrackingGuidIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInventoryTrackingGuidID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ItemInventoryTrackingGuidIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guid accessor. CType to a structure like Guid unboxes without parsing, so a cell holding
        ''' the text of a Guid also fails and surfaces as StrongTypingException with the DBNull
        ''' wording.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TrackingGuid() As Global.System.Guid
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.TrackingGuidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrackingGuid' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.TrackingGuidColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor. A DBNull Notes cell raises StrongTypingException rather than returning
        ''' Nothing or an empty string, so IsNotesNull is the way to test for absence.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.NotesColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LineNumber() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.LineNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LineNumber' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.LineNumberColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date accessor. A stored string is parsed by VB conversion using the current culture,
        ''' while DBNull is reported as StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RollReferenceDate() As Date
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.RollReferenceDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RollReferenceDate' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.RollReferenceDateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ContractID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.ContractIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContractID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ContractIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PhaseID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.PhaseIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PhaseID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.PhaseIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Byte accessor for the reservation type. A stored number outside 0 to 255, for example
        ''' 300, raises OverflowException during CType; only InvalidCastException is caught and
        ''' rewrapped.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ReservationType() As Byte
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.ReservationTypeColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReservationType' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ReservationTypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor over IsDirectIssueColumn. The null test for it is named
        ''' IsIsDirectIssueNull because the Is prefix is added to a name that already starts with
        ''' Is.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IsDirectIssue() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.IsDirectIssueColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsDirectIssue' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.IsDirectIssueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor. It follows the same conversion and null rules as ReceivedinFull, and
        ''' IsMinQuantityExcessLineNull is its guard.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MinQuantityExcessLine() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.MinQuantityExcessLineColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinQuantityExcessLine' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.MinQuantityExcessLineColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True when the PurchaseOrderItemID cell holds DBNull. DataRow.IsNull checks the current
        ''' version of the row, so a deleted row throws DeletedRowInaccessibleException instead of
        ''' answering.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPurchaseOrderItemIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.PurchaseOrderItemIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPurchaseOrderItemIDNull()
            ' Writes DBNull through the indexer. If the column disallows nulls, ADO.NET rejects
            ' the value with NoNullAllowedException, and the usual change events fire as for any
            ' assignment.
            Me(Me.tablePurchaseOrderItem.PurchaseOrderItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLineTypeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.LineTypeIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLineTypeIDNull()
            Me(Me.tablePurchaseOrderItem.LineTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSourceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.SourceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSourceNull()
            Me(Me.tablePurchaseOrderItem.SourceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.DescriptionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDescriptionNull()
            Me(Me.tablePurchaseOrderItem.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ItemIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemIDNull()
            Me(Me.tablePurchaseOrderItem.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLengthNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.LengthColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLengthNull()
            Me(Me.tablePurchaseOrderItem.LengthColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.WeightColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetWeightNull()
            Me(Me.tablePurchaseOrderItem.WeightColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsWidthNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.WidthColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetWidthNull()
            Me(Me.tablePurchaseOrderItem.WidthColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAreaNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.AreaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAreaNull()
            Me(Me.tablePurchaseOrderItem.AreaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSupplierPartNumberNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.SupplierPartNumberColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSupplierPartNumberNull()
            Me(Me.tablePurchaseOrderItem.SupplierPartNumberColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for DeliveryDate. Only this test and its setter use the column in the row
        ''' members shown, so it is the available way to tell whether a delivery date is recorded.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDeliveryDateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.DeliveryDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDeliveryDateNull()
            Me(Me.tablePurchaseOrderItem.DeliveryDateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsYardReferenceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.YardReferenceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetYardReferenceNull()
            Me(Me.tablePurchaseOrderItem.YardReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRollReferenceLineIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.RollReferenceLineIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRollReferenceLineIDNull()
            Me(Me.tablePurchaseOrderItem.RollReferenceLineIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCostCodeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.CostCodeIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCostCodeIDNull()
            Me(Me.tablePurchaseOrderItem.CostCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for OrderQuantity. Checking it before the getter avoids the StrongTypingException
        ''' that a DBNull cell would cause.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderQuantityNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.OrderQuantityColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderQuantityNull()
            Me(Me.tablePurchaseOrderItem.OrderQuantityColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.OrderUnitIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderUnitIDNull()
            Me(Me.tablePurchaseOrderItem.OrderUnitIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceivedQuantityNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ReceivedQuantityColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceivedQuantityNull()
            Me(Me.tablePurchaseOrderItem.ReceivedQuantityColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceivedinFullNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ReceivedinFullColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceivedinFullNull()
            Me(Me.tablePurchaseOrderItem.ReceivedinFullColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.UnitIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnitIDNull()
            Me(Me.tablePurchaseOrderItem.UnitIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOriginalUnitPriceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.OriginalUnitPriceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOriginalUnitPriceNull()
            Me(Me.tablePurchaseOrderItem.OriginalUnitPriceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnitPriceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.UnitPriceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnitPriceNull()
            Me(Me.tablePurchaseOrderItem.UnitPriceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDiscountPercentNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.DiscountPercentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDiscountPercentNull()
            Me(Me.tablePurchaseOrderItem.DiscountPercentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOriginalDiscountValueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.OriginalDiscountValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOriginalDiscountValueNull()
            Me(Me.tablePurchaseOrderItem.OriginalDiscountValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDiscountValueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.DiscountValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDiscountValueNull()
            Me(Me.tablePurchaseOrderItem.DiscountValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxCodeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.TaxCodeIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxCodeIDNull()
            Me(Me.tablePurchaseOrderItem.TaxCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxPercentNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.TaxPercentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxPercentNull()
            Me(Me.tablePurchaseOrderItem.TaxPercentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOriginalTaxValueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.OriginalTaxValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOriginalTaxValueNull()
            Me(Me.tablePurchaseOrderItem.OriginalTaxValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxValueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.TaxValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxValueNull()
            Me(Me.tablePurchaseOrderItem.TaxValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOriginalValueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.OriginalValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOriginalValueNull()
            Me(Me.tablePurchaseOrderItem.OriginalValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetValueNull()
            Me(Me.tablePurchaseOrderItem.ValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemReservationIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ItemReservationIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemReservationIDNull()
            Me(Me.tablePurchaseOrderItem.ItemReservationIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsInstanceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.InstanceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetInstanceNull()
            Me(Me.tablePurchaseOrderItem.InstanceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemInventoryTrackingGuidIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ItemInventoryTrackingGuidIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemInventoryTrackingGuidIDNull()
            Me(Me.tablePurchaseOrderItem.ItemInventoryTrackingGuidIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for the Guid column. A stored Guid.Empty is a value, not DBNull, so it returns
        ''' False for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTrackingGuidNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.TrackingGuidColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTrackingGuidNull()
            Me(Me.tablePurchaseOrderItem.TrackingGuidColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for Notes. An empty string stored in the cell counts as a value and returns
        ''' False; only DBNull returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.NotesColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetNotesNull()
            Me(Me.tablePurchaseOrderItem.NotesColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLineNumberNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.LineNumberColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLineNumberNull()
            Me(Me.tablePurchaseOrderItem.LineNumberColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRollReferenceDateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.RollReferenceDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRollReferenceDateNull()
            Me(Me.tablePurchaseOrderItem.RollReferenceDateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsContractIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ContractIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetContractIDNull()
            Me(Me.tablePurchaseOrderItem.ContractIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPhaseIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.PhaseIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPhaseIDNull()
            Me(Me.tablePurchaseOrderItem.PhaseIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Byte accessor. It catches DBNull but not out-of-range numbers, which still
        ''' raise OverflowException in ReservationType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReservationTypeNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ReservationTypeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReservationTypeNull()
            Me(Me.tablePurchaseOrderItem.ReservationTypeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsIsDirectIssueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.IsDirectIssueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetIsDirectIssueNull()
            Me(Me.tablePurchaseOrderItem.IsDirectIssueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsMinQuantityExcessLineNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.MinQuantityExcessLineColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetMinQuantityExcessLineNull()
            Me(Me.tablePurchaseOrderItem.MinQuantityExcessLineColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class PurchaseOrderItemRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The typed row the event concerns, fixed at construction and exposed through Row.
        ''' </summary>
        Private eventRow As PurchaseOrderItemRow

        ''' <summary>
        ''' The DataRowAction that caused the event, such as Add, Change or Delete, exposed through
        ''' Action.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Captures the row and action once. Neither can be changed afterwards, because both
        ''' properties are read-only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As PurchaseOrderItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the row given to the constructor. It can be Nothing if the caller passed
        ''' Nothing, since the constructor does not check it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As PurchaseOrderItemRow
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
    Partial Public Class AdditionDataTable
        Inherits Global.System.Data.TypedTableBase(Of AdditionRow)

        ''' <summary>
        ''' Cached column for AdditionID. Like the other 35 column fields here, it is read by its
        ''' Column property and used by AdditionRow as the indexer key, and AddAdditionRow fills the
        ''' 36 columns positionally.
        ''' </summary>
        Private columnAdditionID As Global.System.Data.DataColumn

        Private columnName As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnReference As Global.System.Data.DataColumn

        Private columnUnitPrice As Global.System.Data.DataColumn

        Private columnExchangeRateDate As Global.System.Data.DataColumn

        Private columnExchangeRate As Global.System.Data.DataColumn

        Private columnWillAddToInventoryValue As Global.System.Data.DataColumn

        Private columnParentID As Global.System.Data.DataColumn

        Private columnParentTypeID As Global.System.Data.DataColumn

        Private columnItemInventoryTrackingGuidID As Global.System.Data.DataColumn

        Private columnUnitID As Global.System.Data.DataColumn

        Private columnUnit As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnSupplierID As Global.System.Data.DataColumn

        Private columnSupplier As Global.System.Data.DataColumn

        Private columnAddressID As Global.System.Data.DataColumn

        Private columnLine1 As Global.System.Data.DataColumn

        Private columnLine2 As Global.System.Data.DataColumn

        Private columnLine3 As Global.System.Data.DataColumn

        Private columnLine4 As Global.System.Data.DataColumn

        Private columnPostcode As Global.System.Data.DataColumn

        Private columnCountry As Global.System.Data.DataColumn

        Private columnTaxCodeID As Global.System.Data.DataColumn

        Private columnTaxCode As Global.System.Data.DataColumn

        Private columnTaxPercent As Global.System.Data.DataColumn

        Private columnCostCodeID As Global.System.Data.DataColumn

        Private columnCostCode As Global.System.Data.DataColumn

        Private columnCostCodeDescription As Global.System.Data.DataColumn

        Private columnCurrencyID As Global.System.Data.DataColumn

        Private columnCurrency As Global.System.Data.DataColumn

        Private columnPaymentTermsID As Global.System.Data.DataColumn

        Private columnPaymentTerms As Global.System.Data.DataColumn

        Private columnAdditionTemplateID As Global.System.Data.DataColumn

        Private columnAdditionTemplateName As Global.System.Data.DataColumn

        Private columnAdditionTemplateFacilityID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Standalone constructor. The name "Addition" is set before InitClass, matching the name
        ''' PurchaseOrderItemObject.InitVars searches for.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Addition"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Used when typed tables are rebuilt from a scratch DataSet. It copies identity and the
        ''' settings that differ from the source DataSet but no columns or rows, which Merge
        ''' supplies. The source must belong to a DataSet because its DataSet's settings are read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive is taken from the source only when it was set apart from its DataSet;
            ' otherwise the table inherits the receiving dataset's setting.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale names are compared as text, so the table gets its own Locale only when its
            ' name differs from the source DataSet's.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Deserialization constructor. After the base restores columns and rows, InitVars binds
        ''' the column fields so the typed accessors work.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Key column for AdditionRow.AdditionID. The row getter has no Try block, so a DBNull cell
        ''' surfaces as a plain InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AdditionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionID
            End Get
        End Property

        ''' <summary>
        ''' Column behind AdditionRow.Name. That getter also has no null guard and no IsNameNull
        ''' helper, so a DBNull value surfaces as InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReference
            End Get
        End Property

        ''' <summary>
        ''' Column behind AdditionRow.UnitPrice. This is a separate DataColumn from
        ''' PurchaseOrderItemDataTable.UnitPriceColumn, even though the names match.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitPrice
            End Get
        End Property

        ''' <summary>
        ''' Date column read by AdditionRow.ExchangeRateDate without a DBNull guard. AddAdditionRow
        ''' always supplies a Date for it, because the parameter is a value type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExchangeRateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchangeRateDate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExchangeRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchangeRate
            End Get
        End Property

        ''' <summary>
        ''' Boolean column read without a null guard by WillAddToInventoryValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property WillAddToInventoryValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWillAddToInventoryValue
            End Get
        End Property

        ''' <summary>
        ''' Column for the parent key. ParentID and ParentTypeID together travel as two plain
        ''' Integer cells; the tables shown define no relation between them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ParentTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentTypeID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemInventoryTrackingGuidIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemInventoryTrackingGuidID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        ''' <summary>
        ''' Integer column for the supplier key. Its row getter has no null guard, while the
        ''' Supplier text column beside it has IsSupplierNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property

        ''' <summary>
        ''' Address key column. AddressID, Line1 to Line4, Postcode and Country are separate cells,
        ''' each with its own null test.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AddressIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine4
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PostcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostcode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxCodeID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxCode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxPercent
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CostCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCodeID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CostCodeDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCodeDescription
            End Get
        End Property

        ''' <summary>
        ''' Currency key column, guarded on the row by IsCurrencyIDNull and paired with the Currency
        ''' text column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CurrencyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrencyID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrency
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PaymentTermsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentTermsID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PaymentTermsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentTerms
            End Get
        End Property

        ''' <summary>
        ''' Template key column. Its row getter wraps DBNull in StrongTypingException, as do
        ''' AdditionTemplateName and AdditionTemplateFacilityID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AdditionTemplateIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionTemplateID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AdditionTemplateNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionTemplateName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AdditionTemplateFacilityIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionTemplateFacilityID
            End Get
        End Property

        ''' <summary>
        ''' Row count, taken from Rows.Count at each call rather than cached, so it always matches
        ''' the rows currently in the collection, deleted-but-not-accepted rows included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Deleted rows stay in Rows until AcceptChanges, so they are counted here too.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default indexer, so additions(i) works. It fetches from Rows by position and casts to
        ''' AdditionRow. An index below 0 or at least Count raises IndexOutOfRangeException: with 3
        ''' rows, index 3 throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AdditionRow
            Get
                ' The cast relies on every row in this table being an AdditionRow; a row of any
                ' other DataRow type would make CType throw InvalidCastException.
                Return CType(Me.Rows(index),AdditionRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised before a row change in the Addition table is committed. Handlers receive an
        ''' AdditionRowChangeEvent with the row and action.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event AdditionRowChanging As AdditionRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event AdditionRowChanged As AdditionRowChangeEventHandler

        ''' <summary>
        ''' Raised before an Addition row is deleted. The event argument's Row still allows reading
        ''' the row's values at that point.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event AdditionRowDeleting As AdditionRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event AdditionRowDeleted As AdditionRowChangeEventHandler

        ''' <summary>
        ''' Adds an existing AdditionRow. The row must be detached, usually from NewRow on this
        ''' table, because DataRowCollection.Add throws ArgumentException for a row that already
        ''' belongs to a table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddAdditionRow(ByVal row As AdditionRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and appends an Addition row in one call. Values are matched to columns by
        ''' position, not name, so the parameter order must follow the column order. Every parameter
        ''' is a value type or String, so no DBNull can be passed; clear nullable cells afterwards
        ''' with the row's SetXNull methods.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddAdditionRow( _
                    ByVal AdditionID As Integer,  _
                    ByVal Name As String,  _
                    ByVal Description As String,  _
                    ByVal Reference As String,  _
                    ByVal UnitPrice As Double,  _
                    ByVal ExchangeRateDate As Date,  _
                    ByVal ExchangeRate As Double,  _
                    ByVal WillAddToInventoryValue As Boolean,  _
                    ByVal ParentID As Integer,  _
                    ByVal ParentTypeID As Integer,  _
                    ByVal ItemInventoryTrackingGuidID As Integer,  _
                    ByVal UnitID As Integer,  _
                    ByVal Unit As String,  _
                    ByVal Value As Double,  _
                    ByVal SupplierID As Integer,  _
                    ByVal Supplier As String,  _
                    ByVal AddressID As Integer,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Line4 As String,  _
                    ByVal Postcode As String,  _
                    ByVal Country As String,  _
                    ByVal TaxCodeID As Integer,  _
                    ByVal TaxCode As String,  _
                    ByVal TaxPercent As Double,  _
                    ByVal CostCodeID As Integer,  _
                    ByVal CostCode As String,  _
                    ByVal CostCodeDescription As String,  _
                    ByVal CurrencyID As Integer,  _
                    ByVal Currency As String,  _
                    ByVal PaymentTermsID As Integer,  _
                    ByVal PaymentTerms As String,  _
                    ByVal AdditionTemplateID As Integer,  _
                    ByVal AdditionTemplateName As String,  _
                    ByVal AdditionTemplateFacilityID As Integer) As AdditionRow
            ' NewRow creates a detached row bound to this table's columns. Its result is cast to
            ' the typed row so the filled row can be returned.
            Dim rowAdditionRow As AdditionRow = CType(Me.NewRow,AdditionRow)
            ' Exactly 36 values, one per column field. Position 0 receives AdditionID and position
            ' 35 receives AdditionTemplateFacilityID, so reordering either the parameters or the
            ' columns silently moves data between cells.
            Dim columnValuesArray() As Object = New Object() {AdditionID, Name, Description, Reference, UnitPrice, ExchangeRateDate, ExchangeRate, WillAddToInventoryValue, ParentID, ParentTypeID, ItemInventoryTrackingGuidID, UnitID, Unit, Value, SupplierID, Supplier, AddressID, Line1, Line2, Line3, Line4, Postcode, Country, TaxCodeID, TaxCode, TaxPercent, CostCodeID, CostCode, CostCodeDescription, CurrencyID, Currency, PaymentTermsID, PaymentTerms, AdditionTemplateID, AdditionTemplateName, AdditionTemplateFacilityID}
            ' Setting ItemArray converts each value to its column's type. More values than columns
            ' throws ArgumentException, and a value that cannot be converted also throws, before
            ' the row is added.
            rowAdditionRow.ItemArray = columnValuesArray
            ' Rows.Add attaches the row. Unique or primary-key rules defined on the table are
            ' checked here, and a duplicate key raises ConstraintException.
            Me.Rows.Add(rowAdditionRow)
            Return rowAdditionRow
        End Function

        ''' <summary>
        ''' Structural copy without rows. The base DataTable.Clone obtains the new instance from
        ''' CreateInstance, so the result is always an AdditionDataTable, and InitVars then binds
        ''' its column fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AdditionDataTable = CType(MyBase.Clone,AdditionDataTable)
            ' The copy's columns are new objects, so the cached fields must be rebound to them.
            ' Otherwise the typed accessors on the copy would hold Nothing.
            cln.InitVars
            Return cln
        End Function

        ''' <summary>
        ''' Factory the base class calls when it needs a blank table of this type, as in Clone.
        ''' Returning the typed class preserves the typed columns and rows in copies.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The parameterless constructor runs InitClass, so the instance returned already
            ' carries the name "Addition".
            Return New AdditionDataTable()
        End Function

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AdditionRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, captured once in the constructor. Every accessor
        ''' uses it to find the column keys without casting Me.Table again.
        ''' </summary>
        Private tableAddition As AdditionDataTable

        ''' <summary>
        ''' Friend constructor. The DataRowBuilder that DataTable passes when creating rows, as in
        ''' NewRow, is the only route to a new AdditionRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is the creating table, so the cast succeeds when that table is an
            ' AdditionDataTable, and the reference stays valid for the row's lifetime.
            Me.tableAddition = CType(Me.Table,AdditionDataTable)
        End Sub

        ''' <summary>
        ''' Integer accessor with no Try block and no null helper. Reading a DBNull cell raises
        ''' InvalidCastException directly, not StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AdditionID() As Integer
            Get
                ' CType from Object follows VB conversion rules, so a stored Double 7.5 would read
                ' as 8, rounded to the even neighbour.
                Return CType(Me(Me.tableAddition.AdditionIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAddition.AdditionIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor without a null guard. A DBNull Name raises InvalidCastException;
        ''' AddAdditionRow always supplies a value, though that value can be Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableAddition.NameColumn),String)
            End Get
            Set
                Me(Me.tableAddition.NameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guarded String accessor. DBNull becomes StrongTypingException with the original
        ''' exception as inner, and IsDescriptionNull is the test to use first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Description() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.DescriptionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Reference() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.ReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reference' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.ReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double accessor without a null guard, unlike ExchangeRate and Value in the same row,
        ''' which wrap DBNull in StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UnitPrice() As Double
            Get
                Return CType(Me(Me.tableAddition.UnitPriceColumn),Double)
            End Get
            Set
                Me(Me.tableAddition.UnitPriceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date accessor without a null guard. A stored string is parsed using the current culture,
        ''' and DBNull raises a plain InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExchangeRateDate() As Date
            Get
                Return CType(Me(Me.tableAddition.ExchangeRateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAddition.ExchangeRateDateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guarded Double accessor. Reading a null rate throws StrongTypingException, while
        ''' IsExchangeRateNull and SetExchangeRateNull let callers test and clear it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExchangeRate() As Double
            Get
                Try
                    Return CType(Me(Me.tableAddition.ExchangeRateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExchangeRate' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.ExchangeRateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor without a guard. VB conversion maps a stored non-zero number to True
        ''' and 0 to False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property WillAddToInventoryValue() As Boolean
            Get
                Return CType(Me(Me.tableAddition.WillAddToInventoryValueColumn),Boolean)
            End Get
            Set
                Me(Me.tableAddition.WillAddToInventoryValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Unguarded Integer accessors for the parent key pair begin here. ParentTypeID follows the
        ''' same rules, and neither has an IsNull helper.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ParentID() As Integer
            Get
                Return CType(Me(Me.tableAddition.ParentIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAddition.ParentIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ParentTypeID() As Integer
            Get
                Return CType(Me(Me.tableAddition.ParentTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAddition.ParentTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guarded Integer accessor. DBNull becomes StrongTypingException, and
        ''' IsItemInventoryTrackingGuidIDNull is the matching test.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemInventoryTrackingGuidID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddition.ItemInventoryTrackingGuidIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInventoryTrackingGuidID' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.ItemInventoryTrackingGuidIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Unguarded Integer accessor for the unit key. The text Unit column that follows is
        ''' guarded and has IsUnitNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UnitID() As Integer
            Get
                Return CType(Me(Me.tableAddition.UnitIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAddition.UnitIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Unit() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.UnitColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Value() As Double
            Get
                Try
                    Return CType(Me(Me.tableAddition.ValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.ValueColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SupplierID() As Integer
            Get
                Return CType(Me(Me.tableAddition.SupplierIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAddition.SupplierIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Supplier() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.SupplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Supplier' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.SupplierColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guarded Integer accessor for the address key. The address lines below are guarded the
        ''' same way, each with its own null test, so any subset of them can be absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AddressID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddition.AddressIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddressID' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.AddressIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Line1() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line1' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.Line1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Line2() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line2' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.Line2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Line3() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.Line3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line3' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.Line3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Line4() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.Line4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line4' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.Line4Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Postcode() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.PostcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Postcode' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.PostcodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Country() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.CountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.CountryColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TaxCodeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddition.TaxCodeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxCodeID' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.TaxCodeIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TaxCode() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.TaxCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxCode' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.TaxCodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TaxPercent() As Double
            Get
                Try
                    Return CType(Me(Me.tableAddition.TaxPercentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxPercent' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.TaxPercentColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Unguarded Integer accessor for the cost code key. CostCode and CostCodeDescription, the
        ''' text columns after it, are guarded and nullable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CostCodeID() As Integer
            Get
                Return CType(Me(Me.tableAddition.CostCodeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAddition.CostCodeIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CostCode() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.CostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostCode' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.CostCodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CostCodeDescription() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.CostCodeDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostCodeDescription' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.CostCodeDescriptionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guarded Integer accessor for the currency key. A DBNull value raises
        ''' StrongTypingException, so check IsCurrencyIDNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CurrencyID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddition.CurrencyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrencyID' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.CurrencyIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Currency() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.CurrencyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Currency' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.CurrencyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PaymentTermsID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddition.PaymentTermsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentTermsID' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.PaymentTermsIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PaymentTerms() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.PaymentTermsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentTerms' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.PaymentTermsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AdditionTemplateID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddition.AdditionTemplateIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdditionTemplateID' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.AdditionTemplateIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AdditionTemplateName() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.AdditionTemplateNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdditionTemplateName' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.AdditionTemplateNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AdditionTemplateFacilityID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddition.AdditionTemplateFacilityIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdditionTemplateFacilityID' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.AdditionTemplateFacilityIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DBNull test for Description. It reads the current row version, so calling it on a
        ''' deleted row raises DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAddition.DescriptionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDescriptionNull()
            ' Stores DBNull in Description. If the column disallows nulls, NoNullAllowedException
            ' is raised, and the table's change events fire as for any assignment.
            Me(Me.tableAddition.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReferenceNull() As Boolean
            Return Me.IsNull(Me.tableAddition.ReferenceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReferenceNull()
            Me(Me.tableAddition.ReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Test for a missing exchange rate. A stored 0.0 is a value, not DBNull, so it returns
        ''' False for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExchangeRateNull() As Boolean
            Return Me.IsNull(Me.tableAddition.ExchangeRateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExchangeRateNull()
            Me(Me.tableAddition.ExchangeRateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemInventoryTrackingGuidIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.ItemInventoryTrackingGuidIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemInventoryTrackingGuidIDNull()
            Me(Me.tableAddition.ItemInventoryTrackingGuidIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableAddition.UnitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnitNull()
            Me(Me.tableAddition.UnitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tableAddition.ValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetValueNull()
            Me(Me.tableAddition.ValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSupplierNull() As Boolean
            Return Me.IsNull(Me.tableAddition.SupplierColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSupplierNull()
            Me(Me.tableAddition.SupplierColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Test for a missing address key. It says nothing about Line1 to Line4 or Postcode, which
        ''' are tested separately.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAddressIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.AddressIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAddressIDNull()
            Me(Me.tableAddition.AddressIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine1Null() As Boolean
            Return Me.IsNull(Me.tableAddition.Line1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine1Null()
            Me(Me.tableAddition.Line1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine2Null() As Boolean
            Return Me.IsNull(Me.tableAddition.Line2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine2Null()
            Me(Me.tableAddition.Line2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine3Null() As Boolean
            Return Me.IsNull(Me.tableAddition.Line3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine3Null()
            Me(Me.tableAddition.Line3Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine4Null() As Boolean
            Return Me.IsNull(Me.tableAddition.Line4Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine4Null()
            Me(Me.tableAddition.Line4Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPostcodeNull() As Boolean
            Return Me.IsNull(Me.tableAddition.PostcodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPostcodeNull()
            Me(Me.tableAddition.PostcodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CountryColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCountryNull()
            Me(Me.tableAddition.CountryColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxCodeIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.TaxCodeIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxCodeIDNull()
            Me(Me.tableAddition.TaxCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxCodeNull() As Boolean
            Return Me.IsNull(Me.tableAddition.TaxCodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxCodeNull()
            Me(Me.tableAddition.TaxCodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxPercentNull() As Boolean
            Return Me.IsNull(Me.tableAddition.TaxPercentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxPercentNull()
            Me(Me.tableAddition.TaxPercentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCostCodeNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CostCodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCostCodeNull()
            Me(Me.tableAddition.CostCodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCostCodeDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CostCodeDescriptionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCostCodeDescriptionNull()
            Me(Me.tableAddition.CostCodeDescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCurrencyIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CurrencyIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCurrencyIDNull()
            Me(Me.tableAddition.CurrencyIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCurrencyNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CurrencyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCurrencyNull()
            Me(Me.tableAddition.CurrencyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPaymentTermsIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.PaymentTermsIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPaymentTermsIDNull()
            Me(Me.tableAddition.PaymentTermsIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPaymentTermsNull() As Boolean
            Return Me.IsNull(Me.tableAddition.PaymentTermsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPaymentTermsNull()
            Me(Me.tableAddition.PaymentTermsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAdditionTemplateIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.AdditionTemplateIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAdditionTemplateIDNull()
            Me(Me.tableAddition.AdditionTemplateIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAdditionTemplateNameNull() As Boolean
            Return Me.IsNull(Me.tableAddition.AdditionTemplateNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAdditionTemplateNameNull()
            Me(Me.tableAddition.AdditionTemplateNameColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Last null test in the row, for the template's facility key. It pairs with the guarded
        ''' getter AdditionTemplateFacilityID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAdditionTemplateFacilityIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.AdditionTemplateFacilityIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAdditionTemplateFacilityIDNull()
            ' Clears the facility key by storing DBNull through the indexer. Afterwards the
            ' AdditionTemplateFacilityID getter raises StrongTypingException until a value is
            ' assigned again.
            Me(Me.tableAddition.AdditionTemplateFacilityIDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class AdditionRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The AdditionRow the event concerns, set once by the constructor.
        ''' </summary>
        Private eventRow As AdditionRow

        ''' <summary>
        ''' The DataRowAction for the event, set once by the constructor.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores row and action without validation. Handlers of AdditionRowChanging,
        ''' AdditionRowChanged, AdditionRowDeleting and AdditionRowDeleted receive this object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As AdditionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the row exactly as passed in, which can be Nothing if the caller passed Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As AdditionRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored action, letting one handler tell an addition from a change or a
        ''' deletion.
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
