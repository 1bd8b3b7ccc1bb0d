Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet of the SupplierObject XML message (<SupplierObject><Supplier>...): the parts its Designer pieces leave out.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("SupplierObject"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class SupplierObject
    Inherits Global.System.Data.DataSet

    Private tableSupplier As SupplierDataTable

    Private tableAddress As AddressDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Sub New()
        ' MyBase.New runs before anything else, so the Tables and Relations collections already
        ' exist when InitClass adds to them.
        MyBase.New
        Me.BeginInit
        Me.InitClass
        ' One delegate instance serves both collections, so the same SchemaChanged routine hears
        ' table and relation changes alike.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        ' EndInit closes the bracket opened by BeginInit and comes after the handlers are
        ' attached, so the instance is complete and already tracking removals when the constructor
        ' returns.
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Rebuilds an instance from SerializationInfo. The base constructor is called with schema
    ''' construction turned off, so this method decides how the structure comes back. A binary
    ''' payload already carries typed tables. An XML payload carries a schema string, which has to
    ''' be turned into typed tables before GetSerializationData can load the rows. Both paths end by
    ''' attaching the SchemaChanged handler, as the public constructor does.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' Binary payloads restore each table through that table's own serialization constructor,
        ' which is why this branch skips building tables from a schema string.
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' Passing False re-points only the two dataset-level fields. The tables' column fields
            ' are not re-read here because each table's serialization constructor already ran its
            ' own InitVars.
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Leaves before the XML branch, so the schema-reading and merging steps below run only
            ' for XML payloads.
            Return
        End If
        ' The schema travels as text under the "XmlSchema" key, and both branches below parse it
        ' with an XmlTextReader over a StringReader.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is first loaded into a throw-away untyped DataSet so each
        ' table can be rewrapped in its typed class. With any other mode, the text is read
        ' directly into this instance instead.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The temporary dataset receives only the schema, so it holds tables and columns but
            ' no rows; the rows come from GetSerializationData further down.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        ' The table is wrapped only if the schema names it, so a schema lacking "Supplier" leaves
        ' that table out and InitVars later sets tableSupplier to Nothing. The copy constructor
        ' takes over only table-level settings; the columns arrive through the Merge call below.
        If (Not (ds.Tables("Supplier")) Is Nothing) Then
            MyBase.Tables.Add(New SupplierDataTable(ds.Tables("Supplier")))
        End If
        ' Same wrapping for the Address table. When both tables are present, the order of the two
        ' Add calls puts Supplier before Address in Tables.
        If (Not (ds.Tables("Address")) Is Nothing) Then
            MyBase.Tables.Add(New AddressDataTable(ds.Tables("Address")))
        End If
            ' Dataset-level settings are copied before Merge so that name, namespace, case
            ' sensitivity, locale and constraint enforcement are already in force when columns and
            ' constraints are merged in.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add adds to each typed table the columns and
            ' constraints it lacks; the False argument is preserveChanges, and the source holds no
            ' rows at this point.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Only now do the typed tables have columns, so the full InitVars is needed to bind
            ' each table's column fields as well as the dataset's two table fields.
            Me.InitVars
        Else
            ' In this branch the schema string is parsed straight into this dataset rather than
            ' through a temporary copy.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the serialized rows into the tables built above. It must follow schema
        ' construction, because rows can only be placed in columns that already exist.
        Me.GetSerializationData(info, context)
        ' Attached last. From here on, any removal from Tables or Relations re-runs InitVars
        ' through SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Typed access to the Supplier table, read from the cached field rather than looked up by name
    ''' each time. It returns Nothing after a deserialization or XML read that produced no
    ''' "Supplier" table, or after that table has been removed from Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Supplier() As SupplierDataTable
        Get
            Return Me.tableSupplier
        End Get
    End Property

    ''' <summary>
    ''' Typed access to the Address table, with the same caching rule as Supplier. The field is
    ''' refreshed only through InitClass and InitVars, so it is Nothing while no "Address" table is
    ''' present.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Address() As AddressDataTable
        Get
            Return Me.tableAddress
        End Get
    End Property

    ''' <summary>
    ''' Overrides the base property with a plain field so the chosen mode is visible to the designer
    ''' and can be copied by Clone. IncludeSchema makes serialization carry the schema text that the
    ''' deserialization constructor later reads back under "XmlSchema".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Returns the field, not the base value, so the mode reported is always the last one
            ' stored through this property.
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the base collection unchanged. The shadowing exists only to mark the collection
    ''' Hidden, so designer serialization does not write the tables out; InitClass recreates them
    ''' instead.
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
    ''' Same shadowing as Tables, hiding the relation collection from designer serialization;
    ''' InitClass creates no relations.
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
    ''' Runs the same BeginInit, InitClass, EndInit sequence as the public constructor, so the base
    ''' DataSet gets both typed tables and the default settings when it calls this override. Unlike
    ''' the constructors, it does not attach the SchemaChanged handler.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Clone returns the copy made by the base Clone, cast back to SupplierObject. InitVars then
    ''' binds the clone's cached table fields and column fields to whatever tables the clone holds
    ''' after the base copy. The serialization mode is copied explicitly because it lives in a field
    ''' of this class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As SupplierObject = CType(MyBase.Clone,SupplierObject)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' Returning False tells designer serialization to skip the Tables collection, matching the
    ''' Hidden setting on the shadowed property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Returning False keeps the Relations collection out of designer serialization as well,
    ''' matching its Hidden setting.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Reads this dataset from XML on the XmlSerializer route. If the XML carries its own schema,
    ''' all existing structure is discarded and rebuilt from that schema, much as the
    ''' deserialization constructor does. Otherwise the XML is read into the tables that already
    ''' exist, and only the cached fields are refreshed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset empties the dataset of its tables and relations, so the typed tables rebuilt
            ' below replace the existing ones rather than sit beside them.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Unlike the deserialization constructor, the temporary dataset reads the whole
            ' document, schema and rows together, so the Merge below carries data as well as
            ' structure.
            ds.ReadXml(reader)
        ' A document whose schema has no Supplier table leaves that table out, and the Supplier
        ' property is Nothing after the InitVars call at the end of this branch.
        If (Not (ds.Tables("Supplier")) Is Nothing) Then
            MyBase.Tables.Add(New SupplierDataTable(ds.Tables("Supplier")))
        End If
        If (Not (ds.Tables("Address")) Is Nothing) Then
            MyBase.Tables.Add(New AddressDataTable(ds.Tables("Address")))
        End If
            ' Copied before Merge for the same reason as in the deserialization constructor: the
            ' settings must already apply when rows and constraints arrive.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Here Merge brings in rows as well as columns, because the temporary dataset was
            ' filled by ReadXml rather than ReadXmlSchema.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an inline schema, the XML is read onto the tables this instance already has.
            ' InitVars then refreshes the cached fields so they match whatever Tables holds
            ' afterwards.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub

    ''' <summary>
    ''' Produces this dataset's schema as an XmlSchema object by writing it to memory and parsing it
    ''' back. Both GetTypedDataSetSchema and AddressDataTable.GetTypedTableSchema add its result to
    ''' the schema set they are given.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream after writing; without this the reader would start at the end and
        ' find no schema to parse.
        stream.Position = 0
        ' Nothing is passed as the validation callback, so a schema error is raised as an
        ' exception instead of being reported to a handler.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Overload that always rebinds both layers: the dataset's table fields and the column fields
    ''' inside each table. The table InitVars calls run only when those fields are set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    ''' <summary>
    ''' Re-reads both cached table fields from Tables by name. A lookup by a missing name gives
    ''' Nothing, so a missing table leaves its field Nothing and its own InitVars call is skipped.
    ''' With initTable False, only the dataset fields change; the binary deserialization path uses
    ''' this because its tables already bound their columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The CType expects the table under this name to be a SupplierDataTable. The constructors
        ' and the XML read above add it in that typed form.
        Me.tableSupplier = CType(MyBase.Tables("Supplier"),SupplierDataTable)
        If (initTable = true) Then
            ' Each table's InitVars is guarded by a Nothing check, so a dataset that lacks one of
            ' the tables still initializes the other.
            If (Not (Me.tableSupplier) Is Nothing) Then
                Me.tableSupplier.InitVars
            End If
        End If
        Me.tableAddress = CType(MyBase.Tables("Address"),AddressDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAddress) Is Nothing) Then
                Me.tableAddress.InitVars
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the dataset-level identity and creates both typed tables. The name "SupplierObject"
    ''' matches the XmlRoot attribute on the class. The order of the two Add calls puts Supplier at
    ''' index 0 and Address at index 1 of Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "SupplierObject"
        Me.Prefix = ""
        Me.Namespace = ""
        ' Constraint checking is on from the start, so any constraints the tables define are
        ' checked as rows are added, changed or merged.
        Me.EnforceConstraints = true
        ' Assigned through the overridden property, so the value lands in the
        ' _schemaSerializationMode field that Clone later copies.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSupplier = New SupplierDataTable()
        ' The table is added right after it is created, so the cached field and the Tables entry
        ' refer to the same object from the start.
        MyBase.Tables.Add(Me.tableSupplier)
        Me.tableAddress = New AddressDataTable()
        MyBase.Tables.Add(Me.tableAddress)
    End Sub

    ''' <summary>
    ''' Returning False keeps designer serialization from persisting the Supplier property's
    ''' contents, which InitClass rebuilds anyway.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeSupplier() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Returning False keeps the Address property's contents out of designer serialization in the
    ''' same way.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeAddress() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Collection-change handler shared by Tables and Relations. Only removals matter: a removed
    ''' table must not stay reachable through the Supplier or Address property, so InitVars re-reads
    ''' both fields and the removed one becomes Nothing. Additions are ignored, so a table added
    ''' later under one of these names is picked up only at the next InitVars call.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    ''' <summary>
    ''' XmlSchemaProvider entry point named in the class attribute, used when the dataset takes part
    ''' in XML serialization. It creates a fresh instance only to obtain its namespace and schema,
    ''' and adds the full schema to the given schema set. It returns a complex type whose only
    ''' sequence item is a wildcard, so the payload is described as any element from that schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As SupplierObject = New SupplierObject()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' The wildcard takes its namespace from the new instance, whose InitClass set it, so it
        ' agrees with the schema that is added to the set below.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' Adding the schema to the caller's set lets the wildcard's elements be resolved against
        ' the real table definitions.
        xs.Add(ds.GetSchemaSerializable)
        Return type
    End Function

    ''' <summary>
    ''' Handler signature for the typed Supplier row events. The argument carries the row already
    ''' cast to SupplierRow, together with the DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub SupplierRowChangeEventHandler(ByVal sender As Object, ByVal e As SupplierRowChangeEvent)

    ''' <summary>
    ''' Handler signature for the typed Address row events, raised by AddressDataTable's OnRow
    ''' overrides with an AddressRowChangeEvent.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub AddressRowChangeEventHandler(ByVal sender As Object, ByVal e As AddressRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class SupplierDataTable
        Inherits Global.System.Data.TypedTableBase(Of SupplierRow)

        ''' <summary>
        ''' Column handles such as this one are returned by the matching Column property and used by
        ''' every SupplierRow accessor to index the row, so they must refer to this table's own
        ''' columns before any row value is read.
        ''' </summary>
        Private columnSupplierID As Global.System.Data.DataColumn

        Private columnName As Global.System.Data.DataColumn

        Private columnSupplierTypeID As Global.System.Data.DataColumn

        Private columnCurrencyID As Global.System.Data.DataColumn

        Private columnExternalReference As Global.System.Data.DataColumn

        Private columnTaxCodeID As Global.System.Data.DataColumn

        Private columnCreatedBy As Global.System.Data.DataColumn

        Private columnCreatedOn As Global.System.Data.DataColumn

        Private columnUpdatedBy As Global.System.Data.DataColumn

        Private columnUpdatedOn As Global.System.Data.DataColumn

        ''' <summary>
        ''' Handle for the System column, whose row accessor converts the stored value to Byte.
        ''' </summary>
        Private columnSystem As Global.System.Data.DataColumn

        Private columnSystemKey As Global.System.Data.DataColumn

        Private columnVersion As Global.System.Data.DataColumn

        Private columnPaymentTermsID As Global.System.Data.DataColumn

        Private columnIsMill As Global.System.Data.DataColumn

        Private columnIsTransport As Global.System.Data.DataColumn

        Private columnEDIFileFormat As Global.System.Data.DataColumn

        Private columnEDIReference As Global.System.Data.DataColumn

        Private columnEDIEMail As Global.System.Data.DataColumn

        Private columnEDISubjectHeaderSuffix As Global.System.Data.DataColumn

        Private columnRollRefReference As Global.System.Data.DataColumn

        Private columnRollRefEDIEmail As Global.System.Data.DataColumn

        Private columnRollReferenceInterface As Global.System.Data.DataColumn

        Private columnPOEDIReference As Global.System.Data.DataColumn

        Private columnPOEDIEmail As Global.System.Data.DataColumn

        Private columnPOEDIInterfaceOut As Global.System.Data.DataColumn

        Private columnPOEDIInterfaceIn As Global.System.Data.DataColumn

        Private columnPOEDIReferenceReturn As Global.System.Data.DataColumn

        Private columnPOEDIEmailReturn As Global.System.Data.DataColumn

        Private columnFacilityID As Global.System.Data.DataColumn

        Private columnIsEstimateSupplier As Global.System.Data.DataColumn

        ''' <summary>
        ''' Handle for Name1, a column separate from Name, with its own accessor and its own
        ''' IsName1Null/SetName1Null pair.
        ''' </summary>
        Private columnName1 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Shared, so a single CreatedOn default date is kept for every Supplier table instead of
        ''' one per instance.
        ''' </summary>
        Private Shared columnCreatedOn_defaultValue As Date

        ''' <summary>
        ''' Shared UpdatedOn default date, kept once for all instances like the CreatedOn one.
        ''' </summary>
        Private Shared columnUpdatedOn_defaultValue As Date

        ''' <summary>
        ''' Creates an empty Supplier table. The name is set before InitClass, so the table is
        ''' already called "Supplier" when it is built; SupplierObject.InitVars and the XML rebuild
        ''' paths look the table up by that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Supplier"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Builds a typed shell from an untyped table while a dataset is rebuilt from a schema.
        ''' Case sensitivity, locale and namespace are copied only when they differ from the
        ''' source's dataset, so otherwise the typed table keeps following its owner's values. The
        ''' source must belong to a DataSet, because table.DataSet is read without a Nothing check.
        ''' No columns are created here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name through ToString. For example, a source table
            ' at fr-FR in a dataset at en-US gets fr-FR, while a table matching its dataset keeps
            ' the default.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whatever their values, unlike the three
            ' settings above.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Serialization constructor: the base restores the table, then InitVars rebinds the column
        ''' fields to the restored columns. The binary branch of SupplierObject's constructor relies
        ''' on this when it calls InitVars(False).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Column properties like this one hand out the cached DataColumn, so callers can index
        ''' rows, build expressions or compare columns without repeating the column name string.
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
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierTypeID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CurrencyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrencyID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExternalReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExternalReference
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
        Public ReadOnly Property CreatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedBy
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CreatedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedOn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UpdatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdatedBy
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UpdatedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdatedOn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystem
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SystemKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemKey
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersion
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
        Public ReadOnly Property IsMillColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsMill
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property IsTransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsTransport
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EDIFileFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEDIFileFormat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EDIReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEDIReference
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EDIEMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEDIEMail
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EDISubjectHeaderSuffixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEDISubjectHeaderSuffix
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RollRefReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRollRefReference
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RollRefEDIEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRollRefEDIEmail
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RollReferenceInterfaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRollReferenceInterface
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property POEDIReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOEDIReference
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property POEDIEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOEDIEmail
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property POEDIInterfaceOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOEDIInterfaceOut
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property POEDIInterfaceInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOEDIInterfaceIn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property POEDIReferenceReturnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOEDIReferenceReturn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property POEDIEmailReturnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOEDIEmailReturn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FacilityIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFacilityID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property IsEstimateSupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsEstimateSupplier
            End Get
        End Property

        ''' <summary>
        ''' Name1Column is a different column from NameColumn; values written through one are not
        ''' seen through the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Name1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnName1
            End Get
        End Property

        ''' <summary>
        ''' Row count of this table, hidden from property browsers. It is Rows.Count, so rows
        ''' removed from the collection drop out, while rows only marked Deleted still count.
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
        ''' Typed indexer that casts the row at the given position to SupplierRow; an index outside
        ''' 0 to Count minus 1 makes the Rows lookup throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SupplierRow
            Get
                Return CType(Me.Rows(index),SupplierRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed Changing event for Supplier rows; handlers receive a SupplierRowChangeEvent with
        ''' the typed row instead of the base DataRowChangeEventArgs.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event SupplierRowChanging As SupplierRowChangeEventHandler

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SupplierRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed table reference cached at construction, through which every accessor reaches its
        ''' column handles.
        ''' </summary>
        Private tableSupplier As SupplierDataTable

        ''' <summary>
        ''' Rows are created through the table's row builder, not directly by callers. Me.Table is
        ''' cast to SupplierDataTable, so the cast fails if the builder belongs to a table of
        ''' another type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSupplier = CType(Me.Table,SupplierDataTable)
        End Sub

        ''' <summary>
        ''' Pattern shared by the accessors below. The getter converts the raw value with CType and
        ''' rethrows an InvalidCastException, which a DBNull value produces, as a
        ''' StrongTypingException with the original as inner exception. When the value may be
        ''' missing, call IsSupplierIDNull first. The setter writes through the DataRow indexer,
        ''' which raises the table's change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SupplierID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.SupplierIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Every InvalidCastException gets this DBNull message, even one caused by a
                    ' stored value of an unconvertible type; the inner exception tells the cases
                    ' apart.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplierID' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.SupplierIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Name is read without a Try block, so any exception from the conversion reaches the
        ''' caller as it is, not wrapped in a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableSupplier.NameColumn),String)
            End Get
            Set
                Me(Me.tableSupplier.NameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same getter and setter pattern as SupplierID. IsSupplierTypeIDNull and
        ''' SetSupplierTypeIDNull handle the missing state that this getter cannot return.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SupplierTypeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.SupplierTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplierTypeID' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.SupplierTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' CurrencyID follows the same pattern; a caller that needs a fallback for a missing
        ''' currency must test IsCurrencyIDNull, because the getter has no default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CurrencyID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.CurrencyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrencyID' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.CurrencyIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter converts the stored value instead of reporting its absence, so testing for a
        ''' missing reference goes through IsExternalReferenceNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExternalReference() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.ExternalReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExternalReference' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.ExternalReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' TaxCodeID follows the Integer pattern: DBNull becomes a StrongTypingException naming
        ''' 'TaxCodeID'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TaxCodeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.TaxCodeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxCodeID' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.TaxCodeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores the string as given; clearing the value to DBNull is done with
        ''' SetCreatedByNull rather than through this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CreatedBy() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.CreatedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedBy' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.CreatedByColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so this getter cannot return Nothing to show absence; a DBNull
        ''' value ends in a StrongTypingException, and IsCreatedOnNull is the check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CreatedOn() As Date
            Get
                Try
                    Return CType(Me(Me.tableSupplier.CreatedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedOn' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.CreatedOnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same String pattern as CreatedBy, paired with IsUpdatedByNull and SetUpdatedByNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UpdatedBy() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.UpdatedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatedBy' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.UpdatedByColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' UpdatedOn has the same Date behaviour as CreatedOn: no Nothing return, and a
        ''' StrongTypingException on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UpdatedOn() As Date
            Get
                Try
                    Return CType(Me(Me.tableSupplier.UpdatedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatedOn' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.UpdatedOnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Converts the stored value to Byte. If that value has another numeric type and lies
        ''' outside 0 to 255, for example 300, CType raises an OverflowException, which the
        ''' InvalidCastException handler does not catch.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property System() As Byte
            Get
                Try
                    Return CType(Me(Me.tableSupplier.SystemColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'System' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.SystemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' SystemKey has the same Byte range as System: values from 0 to 255 convert, and larger
        ''' ones raise OverflowException, not StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SystemKey() As Byte
            Get
                Try
                    Return CType(Me(Me.tableSupplier.SystemKeyColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SystemKey' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.SystemKeyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for Version; the message on DBNull names table 'Supplier', which tells
        ''' it apart from AddressRow's own Version accessor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Version() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.VersionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Version' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.VersionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' PaymentTermsID follows the Integer pattern, with IsPaymentTermsIDNull for the missing
        ''' case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PaymentTermsID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.PaymentTermsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentTermsID' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.PaymentTermsIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Boolean conversion follows Visual Basic rules under Option Strict Off: a stored
        ''' Boolean passes through, and DBNull fails and is rewrapped. The null check for this
        ''' column is named IsIsMillNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IsMill() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSupplier.IsMillColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsMill' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.IsMillColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IsTransport follows the same Boolean pattern; IsIsTransportNull and SetIsTransportNull
        ''' manage its missing state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IsTransport() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSupplier.IsTransportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsTransport' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.IsTransportColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' EDIFileFormat is held as an Integer, and any meaning of the number is decided by code
        ''' outside this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EDIFileFormat() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.EDIFileFormatColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EDIFileFormat' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.EDIFileFormatColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor using the standard pattern; IsEDIReferenceNull tells a missing reference
        ''' apart before this getter is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EDIReference() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.EDIReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EDIReference' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.EDIReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' EDIEMail follows the String pattern, and the setter stores the text exactly as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EDIEMail() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.EDIEMailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EDIEMail' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.EDIEMailColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for EDISubjectHeaderSuffix; reading it while the value is DBNull raises
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EDISubjectHeaderSuffix() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.EDISubjectHeaderSuffixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EDISubjectHeaderSuffix' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.EDISubjectHeaderSuffixColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' RollRefReference follows the String pattern, paired with IsRollRefReferenceNull and
        ''' SetRollRefReferenceNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RollRefReference() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.RollRefReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RollRefReference' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.RollRefReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for RollRefEDIEmail with the standard DBNull rewrapping.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RollRefEDIEmail() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.RollRefEDIEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RollRefEDIEmail' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.RollRefEDIEmailColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' RollReferenceInterface is an Integer accessor; any mapping of its values to interfaces
        ''' is left to callers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RollReferenceInterface() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.RollReferenceInterfaceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RollReferenceInterface' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.RollReferenceInterfaceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' POEDIReference follows the String pattern; its return-direction counterpart is
        ''' POEDIReferenceReturn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property POEDIReference() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.POEDIReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POEDIReference' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.POEDIReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for POEDIEmail, paired with IsPOEDIEmailNull and SetPOEDIEmailNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property POEDIEmail() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.POEDIEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POEDIEmail' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.POEDIEmailColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' POEDIInterfaceOut and POEDIInterfaceIn are separate Integer columns, each with its own
        ''' null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property POEDIInterfaceOut() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.POEDIInterfaceOutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POEDIInterfaceOut' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.POEDIInterfaceOutColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for POEDIInterfaceIn, using the same conversion and rewrapping as the
        ''' other Integer columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property POEDIInterfaceIn() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.POEDIInterfaceInColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POEDIInterfaceIn' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.POEDIInterfaceInColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for POEDIReferenceReturn, independent of POEDIReference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property POEDIReferenceReturn() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.POEDIReferenceReturnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POEDIReferenceReturn' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.POEDIReferenceReturnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' POEDIEmailReturn follows the String pattern; its DBNull message names the column, so the
        ''' failing field can be identified from the exception text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property POEDIEmailReturn() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.POEDIEmailReturnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POEDIEmailReturn' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.POEDIEmailReturnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' FacilityID follows the Integer pattern, with IsFacilityIDNull for the missing case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FacilityID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableSupplier.FacilityIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FacilityID' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.FacilityIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean accessor for IsEstimateSupplier; like IsMill, its null check carries the doubled
        ''' prefix, IsIsEstimateSupplierNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IsEstimateSupplier() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSupplier.IsEstimateSupplierColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsEstimateSupplier' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.IsEstimateSupplierColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Name1 follows the wrapped String pattern, so a missing Name1 fails as
        ''' StrongTypingException, whereas Name is read without wrapping.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Name1() As String
            Get
                Try
                    Return CType(Me(Me.tableSupplier.Name1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name1' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.Name1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' IsNull tests the stored value through the column handle without converting it, so it is
        ''' the check to make before reading the SupplierID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSupplierIDNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.SupplierIDColumn)
        End Function

        ''' <summary>
        ''' Writes Convert.DBNull, which is DBNull.Value. The column's AllowDBNull setting decides
        ''' whether this is accepted, and the write raises the same change events as any other
        ''' assignment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSupplierIDNull()
            Me(Me.tableSupplier.SupplierIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checks SupplierTypeID for DBNull without the conversion that makes its getter throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSupplierTypeIDNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.SupplierTypeIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSupplierTypeIDNull()
            Me(Me.tableSupplier.SupplierTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for CurrencyID; a True result means the CurrencyID getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCurrencyIDNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.CurrencyIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCurrencyIDNull()
            Me(Me.tableSupplier.CurrencyIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExternalReferenceNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.ExternalReferenceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExternalReferenceNull()
            Me(Me.tableSupplier.ExternalReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxCodeIDNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.TaxCodeIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxCodeIDNull()
            Me(Me.tableSupplier.TaxCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' A True result here means the CreatedBy getter would throw instead of returning a string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCreatedByNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.CreatedByColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCreatedByNull()
            Me(Me.tableSupplier.CreatedByColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The only way to tell a missing CreatedOn apart from a stored date, since the Date getter
        ''' cannot return Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCreatedOnNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.CreatedOnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCreatedOnNull()
            ' Clears CreatedOn to DBNull, after which the CreatedOn getter throws until a date is
            ' assigned again.
            Me(Me.tableSupplier.CreatedOnColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUpdatedByNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.UpdatedByColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUpdatedByNull()
            Me(Me.tableSupplier.UpdatedByColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tells a missing UpdatedOn apart from a real date, in the same way as IsCreatedOnNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUpdatedOnNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.UpdatedOnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUpdatedOnNull()
            Me(Me.tableSupplier.UpdatedOnColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checks for DBNull only; a stored value outside the Byte range still passes this check
        ''' and then fails in the System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSystemNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.SystemColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSystemNull()
            Me(Me.tableSupplier.SystemColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSystemKeyNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.SystemKeyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSystemKeyNull()
            Me(Me.tableSupplier.SystemKeyColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for the Supplier Version column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.VersionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetVersionNull()
            Me(Me.tableSupplier.VersionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPaymentTermsIDNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.PaymentTermsIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPaymentTermsIDNull()
            Me(Me.tableSupplier.PaymentTermsIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for IsMill; the extra "Is" keeps the Is...Null naming used for every column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsIsMillNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.IsMillColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetIsMillNull()
            Me(Me.tableSupplier.IsMillColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsIsTransportNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.IsTransportColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetIsTransportNull()
            Me(Me.tableSupplier.IsTransportColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsEDIFileFormatNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.EDIFileFormatColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetEDIFileFormatNull()
            Me(Me.tableSupplier.EDIFileFormatColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check on EDIReference, read without conversion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsEDIReferenceNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.EDIReferenceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetEDIReferenceNull()
            Me(Me.tableSupplier.EDIReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsEDIEMailNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.EDIEMailColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetEDIEMailNull()
            Me(Me.tableSupplier.EDIEMailColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsEDISubjectHeaderSuffixNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.EDISubjectHeaderSuffixColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetEDISubjectHeaderSuffixNull()
            Me(Me.tableSupplier.EDISubjectHeaderSuffixColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRollRefReferenceNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.RollRefReferenceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRollRefReferenceNull()
            Me(Me.tableSupplier.RollRefReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRollRefEDIEmailNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.RollRefEDIEmailColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRollRefEDIEmailNull()
            Me(Me.tableSupplier.RollRefEDIEmailColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRollReferenceInterfaceNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.RollReferenceInterfaceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRollReferenceInterfaceNull()
            Me(Me.tableSupplier.RollReferenceInterfaceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check on POEDIReference, made before its String getter is read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPOEDIReferenceNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.POEDIReferenceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPOEDIReferenceNull()
            Me(Me.tableSupplier.POEDIReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPOEDIEmailNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.POEDIEmailColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPOEDIEmailNull()
            Me(Me.tableSupplier.POEDIEmailColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPOEDIInterfaceOutNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.POEDIInterfaceOutColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPOEDIInterfaceOutNull()
            Me(Me.tableSupplier.POEDIInterfaceOutColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPOEDIInterfaceInNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.POEDIInterfaceInColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPOEDIInterfaceInNull()
            Me(Me.tableSupplier.POEDIInterfaceInColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPOEDIReferenceReturnNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.POEDIReferenceReturnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPOEDIReferenceReturnNull()
            Me(Me.tableSupplier.POEDIReferenceReturnColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPOEDIEmailReturnNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.POEDIEmailReturnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPOEDIEmailReturnNull()
            Me(Me.tableSupplier.POEDIEmailReturnColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsFacilityIDNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.FacilityIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetFacilityIDNull()
            Me(Me.tableSupplier.FacilityIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for IsEstimateSupplier; False means the Boolean getter will convert the
        ''' stored value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsIsEstimateSupplierNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.IsEstimateSupplierColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetIsEstimateSupplierNull()
            Me(Me.tableSupplier.IsEstimateSupplierColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for Name1, the last column of the Supplier row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsName1Null() As Boolean
            Return Me.IsNull(Me.tableSupplier.Name1Column)
        End Function

        ''' <summary>
        ''' Clears Name1 to DBNull; Name is not affected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetName1Null()
            Me(Me.tableSupplier.Name1Column) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class SupplierRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Row the event refers to, already typed, so handlers need no cast.
        ''' </summary>
        Private eventRow As SupplierRow

        ''' <summary>
        ''' What happened to the row, passed through from the base event arguments by the raising
        ''' code.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both values as given; neither is checked for Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As SupplierRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the typed row stored at construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As SupplierRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the DataRowAction stored at construction, for example Add, Change or Delete.
        ''' </summary>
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
    Partial Public Class AddressDataTable
        Inherits Global.System.Data.TypedTableBase(Of AddressRow)

        ''' <summary>
        ''' Typed indexer over Rows; the cast works because NewRowFromBuilder makes every row of
        ''' this table an AddressRow, and an index outside 0 to Count minus 1 makes the Rows lookup
        ''' throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AddressRow
            Get
                Return CType(Me.Rows(index),AddressRow)
            End Get
        End Property

        ''' <summary>
        ''' Adds a row made by NewAddressRow. Rows.Add rejects a row that already belongs to a
        ''' table, and adding raises the Changing and Changed events with action Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddAddressRow(ByVal row As AddressRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call. The array order must match the column order
        ''' set up in InitClass: AddressID, Version, AddressSourceTypeID, SourceKey, Name, Line1 to
        ''' Line4, Postcode, Country. For example, AddAddressRow(7, 1, 2, 42, "Head office", ...)
        ''' gives AddressID 7, Version 1, AddressSourceTypeID 2 and SourceKey 42.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddAddressRow( _
                    ByVal AddressID As Integer,  _
                    ByVal Version As Integer,  _
                    ByVal AddressSourceTypeID As Integer,  _
                    ByVal SourceKey As Integer,  _
                    ByVal Name As String,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Line4 As String,  _
                    ByVal Postcode As String,  _
                    ByVal Country As String) As AddressRow
            Dim rowAddressRow As AddressRow = CType(Me.NewRow,AddressRow)
            Dim columnValuesArray() As Object = New Object() {AddressID, Version, AddressSourceTypeID, SourceKey, Name, Line1, Line2, Line3, Line4, Postcode, Country}
            ' ItemArray is assigned while the row is still detached, so all eleven values are in
            ' place before the Add below raises any row events.
            rowAddressRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAddressRow)
            Return rowAddressRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies structure only. InitVars then binds the clone's column fields
            ' to the clone's own columns, which it looks up by name.
            Dim cln As AddressDataTable = CType(MyBase.Clone,AddressDataTable)
            cln.InitVars
            Return cln
        End Function

        ''' <summary>
        ''' Lets the base DataTable create copies as AddressDataTable rather than as a plain
        ''' DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AddressDataTable()
        End Function

        ''' <summary>
        ''' Re-binds each column field by name. The column lookup returns Nothing for a name that is
        ''' absent, so a table read without one of these columns leaves that field Nothing, and the
        ''' matching row accessor then fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAddressID = MyBase.Columns("AddressID")
            Me.columnVersion = MyBase.Columns("Version")
            Me.columnAddressSourceTypeID = MyBase.Columns("AddressSourceTypeID")
            Me.columnSourceKey = MyBase.Columns("SourceKey")
            Me.columnName = MyBase.Columns("Name")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnLine4 = MyBase.Columns("Line4")
            Me.columnPostcode = MyBase.Columns("Postcode")
            Me.columnCountry = MyBase.Columns("Country")
        End Sub

        ''' <summary>
        ''' Creates the eleven columns in a fixed order that AddAddressRow's value array relies on.
        ''' Each is mapped as an XML element and has no expression. This code sets no key and no
        ''' AllowDBNull, so the DataColumn defaults apply and each column accepts DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            ' Integer columns come first: AddressID, Version, AddressSourceTypeID and SourceKey,
            ' matching the first four parameters of AddAddressRow.
            Me.columnAddressID = New Global.System.Data.DataColumn("AddressID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressID)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            Me.columnAddressSourceTypeID = New Global.System.Data.DataColumn("AddressSourceTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressSourceTypeID)
            Me.columnSourceKey = New Global.System.Data.DataColumn("SourceKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSourceKey)
            ' From Name onwards every column is a String, which matches the last seven
            ' AddAddressRow parameters.
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnLine1 = New Global.System.Data.DataColumn("Line1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine1)
            Me.columnLine2 = New Global.System.Data.DataColumn("Line2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine2)
            Me.columnLine3 = New Global.System.Data.DataColumn("Line3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine3)
            Me.columnLine4 = New Global.System.Data.DataColumn("Line4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine4)
            Me.columnPostcode = New Global.System.Data.DataColumn("Postcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostcode)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry)
        End Sub

        ''' <summary>
        ''' Returns a detached row with this table's schema. It is not in Rows until
        ''' AddAddressRow(row) or Rows.Add is called.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewAddressRow() As AddressRow
            Return CType(Me.NewRow,AddressRow)
        End Function

        ''' <summary>
        ''' Makes NewRow produce AddressRow instances, which the casts in Item, NewAddressRow and
        ''' AddAddressRow depend on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AddressRow(builder)
        End Function

        ''' <summary>
        ''' Reports AddressRow as the row type, so the base class can create typed row arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AddressRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, so plain RowChanged listeners see the change before typed
        ''' ones. The typed event argument is built only when a typed handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AddressRowChangedEvent) Is Nothing) Then
                RaiseEvent AddressRowChanged(Me, New AddressRowChangeEvent(CType(e.Row,AddressRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before the change is applied, with the same order as OnRowChanged: base listeners
        ''' first, then the typed AddressRowChanging event if anyone listens.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AddressRowChangingEvent) Is Nothing) Then
                RaiseEvent AddressRowChanging(Me, New AddressRowChangeEvent(CType(e.Row,AddressRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Deletion notice after the row is marked deleted. The row passed to handlers still
        ''' carries its original values, but as a deleted row its current values cannot be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AddressRowDeletedEvent) Is Nothing) Then
                RaiseEvent AddressRowDeleted(Me, New AddressRowChangeEvent(CType(e.Row,AddressRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before a deletion, base listeners first, then the typed AddressRowDeleting event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AddressRowDeletingEvent) Is Nothing) Then
                RaiseEvent AddressRowDeleting(Me, New AddressRowChangeEvent(CType(e.Row,AddressRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the table completely, unlike row.Delete, which only
        ''' marks it. A removed row is therefore not among the deleted rows later reported by change
        ''' tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveAddressRow(ByVal row As AddressRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Schema provider for the table on its own. It describes the payload as a sequence of two
        ''' lax wildcards: any number of elements from the XML Schema namespace, then one diffgram
        ''' element. Two fixed attributes name the dataset namespace and the table type. The full
        ''' dataset schema is added to the given set so those wildcards can be resolved.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh dataset is created only to read its namespace and schema; it is not
            ' returned.
            Dim ds As SupplierObject = New SupplierObject()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 and MaxOccurs Decimal.MaxValue mean the schema wildcard may appear any
            ' number of times, including not at all.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates elements only where a matching declaration is known and
            ' lets the rest through.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram wildcard must appear at least once and, with MaxOccurs left at its
            ' default of one, at most once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixed to the dataset's namespace, so a table read on its own must declare the same
            ' namespace as SupplierObject.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' Fixed type name that identifies the table class inside the XML description.
            attribute2.FixedValue = "AddressDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            xs.Add(ds.GetSchemaSerializable)
            Return type
        End Function

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AddressRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed table reference cached at construction; every accessor reaches its column handles
        ''' through it.
        ''' </summary>
        Private tableAddress As AddressDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Rows are built only by the table's row builder. Me.Table is then cast to
            ' AddressDataTable, so a builder from another table type fails the cast.
            MyBase.New(rb)
            Me.tableAddress = CType(Me.Table,AddressDataTable)
        End Sub

        ''' <summary>
        ''' Accessor pattern for the Address row: the value is converted with CType, and an
        ''' InvalidCastException, as a DBNull value produces, is rethrown as a StrongTypingException
        ''' naming column and table. The setter writes through the DataRow indexer and raises the
        ''' table's change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AddressID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddress.AddressIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddressID' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.AddressIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Version on an Address row is independent of Version on a Supplier row; the DBNull
        ''' message names table 'Address'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Version() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddress.VersionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Version' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.VersionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer accessor for AddressSourceTypeID, filled by the third AddAddressRow argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AddressSourceTypeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddress.AddressSourceTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddressSourceTypeID' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.AddressSourceTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' SourceKey is the fourth column in the table and in AddAddressRow's argument order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SourceKey() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAddress.SourceKeyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SourceKey' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.SourceKeyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike SupplierRow.Name, this Name getter is wrapped, so a DBNull value ends in a
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Name() As String
            Get
                Try
                    Return CType(Me(Me.tableAddress.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.NameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Line1 to Line4 are four separate String columns, each with its own accessor and null
        ''' pair, in the order they appear in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Line1() As String
            Get
                Try
                    Return CType(Me(Me.tableAddress.Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line1' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.Line1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Line2 follows the String pattern; reading it while the value is DBNull throws, so check
        ''' IsLine2Null first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Line2() As String
            Get
                Try
                    Return CType(Me(Me.tableAddress.Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line2' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.Line2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' String accessor for Line3 with the standard rewrapping.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Line3() As String
            Get
                Try
                    Return CType(Me(Me.tableAddress.Line3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line3' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.Line3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Line4 is the last of the four address line columns and follows the same pattern.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Line4() As String
            Get
                Try
                    Return CType(Me(Me.tableAddress.Line4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line4' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.Line4Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Postcode is stored as a String, so no numeric format is imposed on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Postcode() As String
            Get
                Try
                    Return CType(Me(Me.tableAddress.PostcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Postcode' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.PostcodeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Country is the last column, filled by the final AddAddressRow argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Country() As String
            Get
                Try
                    Return CType(Me(Me.tableAddress.CountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country' in table 'Address' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddress.CountryColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DBNull check for AddressID without conversion; call it before reading the AddressID
        ''' getter when the identifier may be missing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAddressIDNull() As Boolean
            Return Me.IsNull(Me.tableAddress.AddressIDColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull.Value into AddressID; since InitClass sets no AllowDBNull, the column's
        ''' default setting decides whether the write is accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAddressIDNull()
            Me(Me.tableAddress.AddressIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for the Address Version column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableAddress.VersionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetVersionNull()
            Me(Me.tableAddress.VersionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAddressSourceTypeIDNull() As Boolean
            Return Me.IsNull(Me.tableAddress.AddressSourceTypeIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAddressSourceTypeIDNull()
            Me(Me.tableAddress.AddressSourceTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for SourceKey, the fourth column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSourceKeyNull() As Boolean
            Return Me.IsNull(Me.tableAddress.SourceKeyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSourceKeyNull()
            Me(Me.tableAddress.SourceKeyColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when the Address Name is missing; the Name getter would then throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableAddress.NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetNameNull()
            Me(Me.tableAddress.NameColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for Line1; the other three line columns have their own checks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine1Null() As Boolean
            Return Me.IsNull(Me.tableAddress.Line1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine1Null()
            Me(Me.tableAddress.Line1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine2Null() As Boolean
            Return Me.IsNull(Me.tableAddress.Line2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine2Null()
            Me(Me.tableAddress.Line2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine3Null() As Boolean
            Return Me.IsNull(Me.tableAddress.Line3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine3Null()
            Me(Me.tableAddress.Line3Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine4Null() As Boolean
            Return Me.IsNull(Me.tableAddress.Line4Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine4Null()
            Me(Me.tableAddress.Line4Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for Postcode, made without converting the stored value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPostcodeNull() As Boolean
            Return Me.IsNull(Me.tableAddress.PostcodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPostcodeNull()
            Me(Me.tableAddress.PostcodeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null check for Country, the last column of the Address row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableAddress.CountryColumn)
        End Function

        ''' <summary>
        ''' Clears Country to DBNull and raises the same change events as any other assignment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCountryNull()
            Me(Me.tableAddress.CountryColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class AddressRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Typed row carried by the event, so Address handlers need no cast.
        ''' </summary>
        Private eventRow As AddressRow

        ''' <summary>
        ''' Action taken on the row, copied from the base event arguments in AddressDataTable's
        ''' OnRow overrides.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both values without checks. AddressDataTable creates it only after the base
        ''' handler for the same change has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As AddressRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the typed row stored at construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As AddressRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored DataRowAction, so one handler can tell an add, a change and a delete
        ''' apart.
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
