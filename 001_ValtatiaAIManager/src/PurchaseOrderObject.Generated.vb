Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet of the PurchaseOrderObject XML message (<PurchaseOrderObject><PurchaseOrder>...): the parts its Designer pieces leave out.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PurchaseOrderObject"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class PurchaseOrderObject
    Inherits Global.System.Data.DataSet

    Private tablePurchaseOrder As PurchaseOrderDataTable

    Private tablePurchaseOrderItem As PurchaseOrderItemDataTable

    Private tableAddition As AdditionDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Builds an empty set ready for use. BeginInit and EndInit bracket InitClass so the base
    ''' DataSet defers its initialization checks until all three typed tables are in place. The
    ''' schema handler is attached only after InitClass, so adding the three tables during
    ''' construction never reaches SchemaChanged. One delegate instance serves both the Tables and
    ''' Relations collections.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Sub New()
        MyBase.New
        ' Opens the ISupportInitialize window. Work done before the matching EndInit is treated as
        ' one batch of setup rather than as separate schema edits.
        Me.BeginInit
        ' Creates the PurchaseOrder, PurchaseOrderItem and Addition tables, adds them to
        ' MyBase.Tables in that order, and stores each in its typed field.
        Me.InitClass
        ' SchemaChanged reacts only to Remove actions. Wiring it to both collections means the
        ' typed table fields are re-read whenever a table or relation is removed later.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        ' Closes the initialization window opened by BeginInit. From here on the set behaves as a
        ' normal, fully built DataSet.
        Me.EndInit
    End Sub

    ''' <summary>
    ''' Deserialization constructor, with three paths. Binary data restores tables through the base
    ''' class and only rebinds fields. XML data that includes a schema is parsed into a scratch
    ''' DataSet and adopted table by table. XML data without a schema is read straight into this
    ''' instance. In every path the schema handlers are attached last, so restoring tables never
    ''' triggers SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The false argument tells the base constructor not to build the schema itself. This
        ' constructor then picks one of the paths below based on the serialization format and the
        ' schema mode.
        MyBase.New(info, context, false)
        ' IsBinarySerialized inspects the serialization info and context. When it returns True,
        ' the base constructor has already restored tables, columns and rows from the binary
        ' payload.
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' Passes False so that only the three table fields are re-read by name. Each table's
            ' own serialization constructor already runs that table's InitVars, so running it
            ' again here would repeat work.
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips the XmlSchema lookup and GetSerializationData below. Those
            ' steps apply only to the XML-based format.
            Return
        End If
        ' The schema travels as a string stored under the key "XmlSchema" in the serialization
        ' info. It is read before any row data so that tables exist to receive the rows.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema string defines the tables. With any other mode, this
        ' set's existing structure is kept and the schema is only read into it.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' A plain scratch DataSet parses the schema first. This set then adopts it table by
            ' table instead of reading foreign definitions into its own typed tables directly.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The schema string is wrapped in a StringReader and an XmlTextReader so ReadXmlSchema
            ' can parse it as XML. A malformed schema throws here, before this set is changed.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        ' A typed wrapper is added only for table names the schema actually contains. A schema
        ' without "PurchaseOrder" leaves that table absent, and InitVars later sets its field to
        ' Nothing.
        If (Not (ds.Tables("PurchaseOrder")) Is Nothing) Then
            ' The copying constructor carries over the table's name and its table-level settings
            ' but not its columns. The columns arrive later through Merge.
            MyBase.Tables.Add(New PurchaseOrderDataTable(ds.Tables("PurchaseOrder")))
        End If
        ' Same adoption step for the item table. Adding it before Merge lets Merge find a table
        ' with the matching name and fill the typed instance rather than create a plain DataTable.
        If (Not (ds.Tables("PurchaseOrderItem")) Is Nothing) Then
            MyBase.Tables.Add(New PurchaseOrderItemDataTable(ds.Tables("PurchaseOrderItem")))
        End If
        ' Same adoption step for the Addition table. All three checks are independent, so any
        ' subset of the tables can be present.
        If (Not (ds.Tables("Addition")) Is Nothing) Then
            MyBase.Tables.Add(New AdditionDataTable(ds.Tables("Addition")))
        End If
            ' The dataset-level settings are copied before Merge. Settings such as CaseSensitive
            ' and Locale then already govern the comparisons and constraints Merge performs on
            ' incoming data.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            ' Locale is copied as an object, so string comparisons and sorting in the restored set
            ' follow the same culture as the serialized one.
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is carried over too, so a set serialized with constraints
            ' switched off is restored the same way rather than failing on data it previously
            ' accepted.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add copies the columns, constraints and relations the
            ' typed wrappers lack, then the rows. Passing False for preserveChanges lets incoming
            ' values overwrite the empty targets.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Rebinds the typed fields and runs each table's InitVars. After Merge the tables hold
            ' new columns, and the typed properties must see them.
            Me.InitVars
        Else
            ' Without an included schema, the string is read directly into this set's existing
            ' structure rather than into a scratch copy.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is read only now, after the schema is in place in either branch. Reading it
        ' earlier would find no columns to receive the values.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last so that none of the table additions above can fire
        ' SchemaChanged during restoration.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Me.Relations returns MyBase.Relations through the shadowing property, so this attaches
        ' to the same collection the constructors use.
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Browsable(False) hides the table from property grids. Content visibility tells design-time
    ''' serialization to persist what is inside the table rather than the reference itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PurchaseOrder() As PurchaseOrderDataTable
        Get
            ' Returns the cached typed table without searching Tables by name. The result is
            ' Nothing after the "PurchaseOrder" table has been removed or was absent from a
            ' deserialized schema.
            Return Me.tablePurchaseOrder
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as PurchaseOrder, for the line-item table. Callers reach rows as
    ''' PurchaseOrderItemRow through its default Item property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PurchaseOrderItem() As PurchaseOrderItemDataTable
        Get
            ' May be Nothing in the same cases as PurchaseOrder, so callers working on partially
            ' restored data should test the result before use.
            Return Me.tablePurchaseOrderItem
        End Get
    End Property

    ''' <summary>
    ''' Typed access to the Addition table, whose rows expose AdditionRow properties and whose
    ''' AddAdditionRow overloads create rows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Addition() As AdditionDataTable
        Get
            ' Returns Nothing when no table named "Addition" exists. After a removal this follows
            ' from the InitVars run that SchemaChanged triggers.
            Return Me.tableAddition
        End Get
    End Property

    ''' <summary>
    ''' Overrides the base property so the mode lives in this class's own field. That field is what
    ''' Clone copies and what the default IncludeSchema value seeds. Browsable(True) shows it in
    ''' property grids.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Reads the class-level field, which starts as IncludeSchema and is set again by
            ' InitClass.
            Return Me._schemaSerializationMode
        End Get
        Set
            ' Stores the new mode. A later serialization then decides whether to embed the schema
            ' based on this value.
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base property only to attach Hidden serialization visibility, so design-time
    ''' code does not persist the table collection. It still returns the same MyBase.Tables.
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
    ''' Same shadowing for Relations. Code using either the base or the derived reference gets the
    ''' identical collection.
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
    ''' Override the base DataSet calls when it needs this type's structure built. It repeats the
    ''' constructor's BeginInit, InitClass and EndInit sequence but attaches no SchemaChanged
    ''' handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    ''' <summary>
    ''' MyBase.Clone returns an instance of this same type carrying structure but no rows. The cast
    ''' to PurchaseOrderObject succeeds for that reason.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' Clone copies schema, not data, so the returned set has the three tables with their
        ' columns but empty rows.
        Dim cln As PurchaseOrderObject = CType(MyBase.Clone,PurchaseOrderObject)
        ' The clone's typed fields would otherwise still need binding to its own tables. InitVars
        ' re-reads them by name from the clone's Tables collection.
        cln.InitVars
        ' The mode field is specific to this class, so it is copied by hand to keep the clone
        ' serializing the same way as the original.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' ShouldSerialize returning False tells design-time serialization to skip the Tables property
    ''' entirely. This matches the Hidden visibility on the shadowed Tables property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Same rule for Relations: False means the relation collection is never written out by
    ''' design-time code serialization.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Called when this set is read as the payload of an XML-serialized object. The reader's
    ''' content selects either the adopt-from-scratch path or a direct read into the existing
    ''' tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' DetermineSchemaSerializationMode inspects the XML the reader is positioned on, so the
        ' branch follows the incoming document rather than this instance's own setting.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing tables and relations so that the tables built from the
            ' incoming document replace them instead of colliding with same-named tables.
            Me.Reset
            ' As in the deserialization constructor, a plain scratch DataSet reads the incoming
            ' XML, including its inline schema and rows.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml consumes schema and data from the reader into the scratch set. The reader
            ' ends positioned after the content it read.
            ds.ReadXml(reader)
        ' Each named table found in the document is re-created here as its typed class, and
        ' missing ones are skipped, exactly as in the deserialization constructor.
        If (Not (ds.Tables("PurchaseOrder")) Is Nothing) Then
            MyBase.Tables.Add(New PurchaseOrderDataTable(ds.Tables("PurchaseOrder")))
        End If
        If (Not (ds.Tables("PurchaseOrderItem")) Is Nothing) Then
            MyBase.Tables.Add(New PurchaseOrderItemDataTable(ds.Tables("PurchaseOrderItem")))
        End If
        If (Not (ds.Tables("Addition")) Is Nothing) Then
            MyBase.Tables.Add(New AdditionDataTable(ds.Tables("Addition")))
        End If
            ' Dataset-level settings are copied before Merge so the merged rows are compared and
            ' constrained under the incoming document's rules.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge brings over columns, constraints and rows from the scratch set, adding
            ' whatever schema the empty typed wrappers lack.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Rebinds the three fields and runs each table's InitVars after Merge has changed the
            ' tables.
            Me.InitVars
        Else
            ' When the document carries no schema, the rows are read straight into the existing
            ' typed tables. Those tables keep the structure that InitClass gave them.
            Me.ReadXml(reader)
            ' Rebinding is still needed, because ReadXml may have added tables or columns.
            Me.InitVars
        End If
    End Sub

    ''' <summary>
    ''' Produces the XML schema of the current structure for XML serialization.
    ''' GetTypedDataSetSchema uses it to publish the full schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' An in-memory buffer receives the schema text. Nothing touches the file system.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' The Nothing encoding argument lets XmlTextWriter use its default UTF-8 output.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the buffer after writing. Without this the reader would start at the end of the
        ' stream and find no schema to parse.
        stream.Position = 0
        ' Parses the buffered text back into an XmlSchema object. The Nothing validation handler
        ' means schema errors surface as exceptions rather than callbacks.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Convenience overload used after Merge, Clone and table removal. It always re-runs each
    ''' table's InitVars as well.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' Passing True also refreshes each table's own cached state, which is needed whenever the
        ' tables' columns may have changed.
        Me.InitVars(true)
    End Sub

    ''' <summary>
    ''' Re-reads the three typed fields by table name. When initTable is True, it also calls
    ''' InitVars on each table that is present. A missing table yields Nothing because the name
    ''' lookup returns Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The CType succeeds only if the table named "PurchaseOrder" really is a
        ' PurchaseOrderDataTable. A plain DataTable under that name would throw
        ' InvalidCastException here.
        Me.tablePurchaseOrder = CType(MyBase.Tables("PurchaseOrder"),PurchaseOrderDataTable)
        ' The binary-deserialization path passes False, because each table already ran InitVars in
        ' its own serialization constructor.
        If (initTable = true) Then
            ' A null check guards against calling InitVars on a table that is absent from the
            ' collection.
            If (Not (Me.tablePurchaseOrder) Is Nothing) Then
                Me.tablePurchaseOrder.InitVars
            End If
        End If
        ' Same lookup for "PurchaseOrderItem". Each table is handled independently, so one missing
        ' table does not stop the others from binding.
        Me.tablePurchaseOrderItem = CType(MyBase.Tables("PurchaseOrderItem"),PurchaseOrderItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePurchaseOrderItem) Is Nothing) Then
                Me.tablePurchaseOrderItem.InitVars
            End If
        End If
        ' Same lookup for "Addition". Example: after Tables.Remove on Addition, this field becomes
        ' Nothing while the other two keep their tables.
        Me.tableAddition = CType(MyBase.Tables("Addition"),AdditionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAddition) Is Nothing) Then
                Me.tableAddition.InitVars
            End If
        End If
    End Sub

    ''' <summary>
    ''' One-time structure setup shared by the public constructor and InitializeDerivedDataSet. It
    ''' names the set, fixes its XML identity and constraint mode, and creates the three tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        ' DataSetName becomes the XML root element name, so it must match the PurchaseOrderObject
        ' root declared on the class.
        Me.DataSetName = "PurchaseOrderObject"
        Me.Prefix = ""
        ' Namespace is read back by GetTypedDataSetSchema for its xs:any element and governs the
        ' namespace of written XML.
        Me.Namespace = ""
        ' With constraints enforced, unique and foreign-key violations throw at the moment a row
        ' is added or changed rather than being deferred.
        Me.EnforceConstraints = true
        ' Set again here, after the field initializer, so that InitializeDerivedDataSet also
        ' restores IncludeSchema.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Each table's parameterless constructor names the table and runs its own InitClass before
        ' it is added to the set.
        Me.tablePurchaseOrder = New PurchaseOrderDataTable()
        ' Added first, so PurchaseOrder is at index 0 of Tables, PurchaseOrderItem at 1 and
        ' Addition at 2.
        MyBase.Tables.Add(Me.tablePurchaseOrder)
        Me.tablePurchaseOrderItem = New PurchaseOrderItemDataTable()
        MyBase.Tables.Add(Me.tablePurchaseOrderItem)
        Me.tableAddition = New AdditionDataTable()
        MyBase.Tables.Add(Me.tableAddition)
    End Sub

    ''' <summary>
    ''' Matches the ShouldSerialize naming convention for the PurchaseOrder property. Returning
    ''' False keeps design-time serialization from writing that table property out.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializePurchaseOrder() As Boolean
        ' Always False. The table is rebuilt by InitClass rather than persisted as a property
        ' value.
        Return false
    End Function

    ''' <summary>
    ''' Same design-time convention for the PurchaseOrderItem property. Its contents are never
    ''' written out as property values.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializePurchaseOrderItem() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Same design-time convention for the Addition property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeAddition() As Boolean
        Return false
    End Function

    ''' <summary>
    ''' Handler shared by the Tables and Relations CollectionChanged events. Only removals matter,
    ''' because a removed table would leave a typed field pointing at a table no longer in the set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Add and Refresh actions are ignored. Additions during construction and deserialization
        ' already bind fields explicitly through InitClass or InitVars.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' Re-reading every field by name turns the field of a removed table into Nothing.
            ' Because the parameterless overload is used, the remaining tables also re-run their
            ' InitVars.
            Me.InitVars
        End If
    End Sub

    ''' <summary>
    ''' Static method named by the class's XmlSchemaProviderAttribute. XML serialization calls it to
    ''' obtain the schema type for PurchaseOrderObject. It describes the element as an open sequence
    ''' and registers the full schema separately in the supplied set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh instance is created only to read its namespace and generate its schema. Its rows
        ' are never used.
        Dim ds As PurchaseOrderObject = New PurchaseOrderObject()
        ' The complex type returned to the serializer is a thin wrapper that carries no column
        ' definitions of its own.
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' xs:any lets the element hold any content from the dataset's namespace. The detailed
        ' structure then comes from the schema added to xs below.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' Uses the namespace that InitClass assigned, so the wildcard and the added schema agree.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' Adds the generated schema of the fresh instance to the caller's schema set, where
        ' content matching the wildcard is validated.
        xs.Add(ds.GetSchemaSerializable)
        ' Returns the wrapper type that was built earlier with its sequence particle.
        Return type
    End Function

    ''' <summary>
    ''' Handler signature for PurchaseOrder row events. Subscribers receive the affected row typed
    ''' as PurchaseOrderRow, together with the DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub PurchaseOrderRowChangeEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderRowChangeEvent)

    ''' <summary>
    ''' Handler signature shared by the PurchaseOrderItemRowChanging and PurchaseOrderItemRowChanged
    ''' events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub PurchaseOrderItemRowChangeEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItemRowChangeEvent)

    ''' <summary>
    ''' Handler signature shared by the four Addition row events: changing, changed, deleting and
    ''' deleted.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub AdditionRowChangeEventHandler(ByVal sender As Object, ByVal e As AdditionRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PurchaseOrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of PurchaseOrderRow)

        ''' <summary>
        ''' Standalone constructor. It fixes the table name before InitClass so the table is
        ''' identifiable while its columns are being set up, then closes the BeginInit/EndInit
        ''' window.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name must match the string InitVars and the deserialization paths use to look
            ' the table up in the set.
            Me.TableName = "PurchaseOrder"
            ' BeginInit defers the table's initialization checks until EndInit, after InitClass
            ' has run.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Copying constructor used when adopting a table parsed into a scratch DataSet. It copies
        ''' only table-level settings. Columns and rows arrive afterwards through DataSet.Merge.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' The name is taken from the source table, which is always "PurchaseOrder" in the
            ' callers shown. Merge relies on this name to match tables.
            Me.TableName = table.TableName
            ' CaseSensitive is copied only when the source table overrides its dataset's value.
            ' When they match, the setting is left alone so the wrapper follows whatever its new
            ' dataset sets.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Cultures are compared by name. Example: a table Locale of "en-US" inside a dataset
            ' with "en-GB" gives differing strings, so the table's own culture is copied. Equal
            ' names leave the setting untouched.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace is copied only when it differs from the source dataset's, for the same
            ' inherit-unless-overridden reason as the two checks above.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix is copied unconditionally, so the XML prefix of the table's element matches
            ' the source.
            Me.Prefix = table.Prefix
            ' MinimumCapacity is the number of rows space is reserved for in advance. Copying it
            ' keeps memory behaviour the same as the source table.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Serialization constructor for a table restored on its own or as part of a
        ''' binary-serialized set. The base constructor restores structure and data, then InitVars
        ''' refreshes the cached column state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' Needed after base restoration because the restored columns are new objects. This is
            ' also why the dataset's binary path can skip re-initializing tables.
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Exposes the DataColumn object used by PurchaseOrderRow.IsPurchaseOrderIDNull and
        ''' SetPurchaseOrderIDNull. Indexing rows by the column object avoids a lookup by name on
        ''' every access.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PurchaseOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseOrderID
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsNameNull and SetNameNull on the header row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsDescriptionNull and SetDescriptionNull. Pass it to a row indexer
        ''' to read the raw cell, which may be DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsOrderDateNull and SetOrderDateNull. It is useful in DataView
        ''' sorts and filters on the order date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDate
            End Get
        End Property

        ''' <summary>
        ''' Column object for the supplier identifier of the header row. Read raw values through
        ''' this object with the row's indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierID
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsSupplierAddressIDNull and SetSupplierAddressIDNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierAddressIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierAddressID
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsSupplierReferenceNull and SetSupplierReferenceNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierReference
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsRequisitionNameNull and SetRequisitionNameNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RequisitionNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequisitionName
            End Get
        End Property

        ''' <summary>
        ''' Header-level item location column. PurchaseOrderItemDataTable has its own separate
        ''' column object with the same accessor name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemLocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemLocationID
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsOrderDeliveryDateNull and SetOrderDeliveryDateNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderDeliveryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDeliveryDate
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsOrderCategoryNull and SetOrderCategoryNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCategory
            End Get
        End Property

        ''' <summary>
        ''' Column object for the currency identifier. The Currency column next to it carries the
        ''' separate currency text cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CurrencyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrencyID
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsCurrencyNull and SetCurrencyNull. It belongs to this table, not
        ''' to the line-item Currency column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrency
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsExchangeRateDateNull and SetExchangeRateDateNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExchangeRateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchangeRateDate
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsExchangeRateNull and SetExchangeRateNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExchangeRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchangeRate
            End Get
        End Property

        ''' <summary>
        ''' Column object behind IsStatusIDNull and SetStatusIDNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property StatusIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatusID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.PaymentTermsID and tested by
        ''' IsPaymentTermsIDNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PaymentTermsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentTermsID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.TaxCodeID. The line-item and Addition tables each
        ''' have a distinct TaxCodeID column of their own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxCodeID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.Notes and cleared by SetNotesNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.CreatedBy as a String.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CreatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedBy
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.CreatedOn as a Date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CreatedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedOn
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.UpdatedBy as a String.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UpdatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdatedBy
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.UpdatedOn as a Date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UpdatedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdatedOn
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.Exported as a Boolean.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExportedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExported
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.ExportedBy as a String.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExportedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExportedBy
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.ExportedOn as a Date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExportedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExportedOn
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.Version as an Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersion
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.EDIFileID as an Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EDIFileIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEDIFileID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.EDIAmendment as an Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EDIAmendmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEDIAmendment
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.EDIAcknowledgement as a String.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EDIAcknowledgementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEDIAcknowledgement
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.FacilityID as an Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FacilityIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFacilityID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderRow.PurchaseOrderLimit as a Double.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PurchaseOrderLimitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseOrderLimit
            End Get
        End Property

        ''' <summary>
        ''' Row count of this table, hidden from property grids. It counts every row in the Rows
        ''' collection, including rows marked Deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Delegates to Rows.Count, so the value always matches the underlying collection.
                ' It is 0 for a new or cleared table.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default property, so table(i) returns a typed row. Valid indexes run from 0 to Count -
        ''' 1; anything else throws from the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PurchaseOrderRow
            Get
                ' The cast assumes every row in this table is a PurchaseOrderRow. A row of another
                ' type would raise InvalidCastException here.
                Return CType(Me.Rows(index),PurchaseOrderRow)
            End Get
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PurchaseOrderRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Integer view of the PaymentTermsID cell. Test IsPaymentTermsIDNull before reading,
        ''' because a DBNull cell cannot be cast and is reported as StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PaymentTermsID() As Integer
            Get
                Try
                    ' CType from Object to Integer unboxes the stored value. DBNull.Value is the
                    ' one cell content it rejects, with InvalidCastException.
                    Return CType(Me(Me.tablePurchaseOrder.PaymentTermsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Rethrows the cast failure as StrongTypingException, keeping the original as
                    ' InnerException so the cause is not lost.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentTermsID' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing goes through the DataRow indexer, so column-change events fire and
                ' constraints are checked as with any cell assignment.
                Me(Me.tablePurchaseOrder.PaymentTermsIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the header's tax code identifier. A DBNull cell makes the getter throw
        ''' StrongTypingException, so check IsTaxCodeIDNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TaxCodeID() As Integer
            Get
                Try
                    ' The value is read in the current row version. On a row being edited, that is
                    ' the proposed value, not the original.
                    Return CType(Me(Me.tablePurchaseOrder.TaxCodeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxCodeID' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning an Integer stores a real value. Use SetTaxCodeIDNull to put the cell
                ' back to DBNull.
                Me(Me.tablePurchaseOrder.TaxCodeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the header Notes cell. An empty string and DBNull are different states:
        ''' only DBNull makes this getter throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try
                    ' CType from Object to String returns a stored String as is and rejects
                    ' DBNull.Value with InvalidCastException.
                    Return CType(Me(Me.tablePurchaseOrder.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                ' The assigned text replaces the cell. IsNotesNull becomes False after any
                ' non-null assignment.
                Me(Me.tablePurchaseOrder.NotesColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of CreatedBy. Throws StrongTypingException when the cell holds DBNull, for
        ''' example on a newly created row that was never filled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CreatedBy() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.CreatedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedBy' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter stores the value without checks of its own. Length or null rules, if
                ' any, are enforced by the column.
                Me(Me.tablePurchaseOrder.CreatedByColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of CreatedOn. A DBNull cell cannot become a Date, so the getter throws instead
        ''' of returning a default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CreatedOn() As Date
            Get
                Try
                    ' The stored DateTime is unboxed to a VB Date, which is the same .NET type.
                    Return CType(Me(Me.tablePurchaseOrder.CreatedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedOn' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.CreatedOnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of UpdatedBy. Pair it with IsUpdatedByNull when reading rows that may never
        ''' have been updated.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UpdatedBy() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.UpdatedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatedBy' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.UpdatedByColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of UpdatedOn. Reading it on a row whose cell is DBNull throws
        ''' StrongTypingException naming the 'UpdatedOn' column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property UpdatedOn() As Date
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.UpdatedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdatedOn' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.UpdatedOnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean view of Exported. A DBNull cell is neither True nor False here; it makes the
        ''' getter throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Exported() As Boolean
            Get
                Try
                    ' Unboxes a stored Boolean. Example: a cell holding True returns True, while a
                    ' DBNull cell goes to the Catch below.
                    Return CType(Me(Me.tablePurchaseOrder.ExportedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exported' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.ExportedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of ExportedBy. IsExportedByNull tells whether a value was ever written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExportedBy() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.ExportedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportedBy' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.ExportedByColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of ExportedOn. Reading it throws while the cell is DBNull, so check
        ''' IsExportedOnNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ExportedOn() As Date
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.ExportedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExportedOn' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.ExportedOnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of Version. The getter does not increment or compare anything; it returns
        ''' whatever number the cell holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Version() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.VersionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Version' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.VersionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of EDIFileID. Rows without a value must be tested with IsEDIFileIDNull
        ''' before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EDIFileID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.EDIFileIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EDIFileID' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.EDIFileIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of EDIAmendment. A DBNull cell yields StrongTypingException, not zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EDIAmendment() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.EDIAmendmentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EDIAmendment' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.EDIAmendmentColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of EDIAcknowledgement. Reading throws while the cell is DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EDIAcknowledgement() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.EDIAcknowledgementColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EDIAcknowledgement' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.EDIAcknowledgementColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of FacilityID. Same DBNull rule as the other Integer properties on this
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FacilityID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrder.FacilityIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FacilityID' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrder.FacilityIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of PurchaseOrderLimit. A DBNull cell makes the getter throw, so test
        ''' IsPurchaseOrderLimitNull when no limit may be set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PurchaseOrderLimit() As Double
            Get
                Try
                    ' Unboxes the stored Double. A limit of 0 is a real value and is distinct from
                    ' a DBNull cell.
                    Return CType(Me(Me.tablePurchaseOrder.PurchaseOrderLimitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseOrderLimit' in table 'PurchaseOrder' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the Double as given. Rounding or range checks, if any, are not applied by
                ' this setter.
                Me(Me.tablePurchaseOrder.PurchaseOrderLimitColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True when the PurchaseOrderID cell holds DBNull in the row's current version. This check
        ''' reads the cell directly and never throws for a null value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPurchaseOrderIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.PurchaseOrderIDColumn)
        End Function

        ''' <summary>
        ''' Clears PurchaseOrderID to DBNull. If the column does not allow nulls, the assignment
        ''' throws NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPurchaseOrderIDNull()
            Me(Me.tablePurchaseOrder.PurchaseOrderIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' True when Name holds DBNull. An empty string counts as a value and returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.NameColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull into Name. A later IsNameNull call returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetNameNull()
            Me(Me.tablePurchaseOrder.NameColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for the header Description cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.DescriptionColumn)
        End Function

        ''' <summary>
        ''' Puts DBNull into Description, which is different from assigning an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDescriptionNull()
            Me(Me.tablePurchaseOrder.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for OrderDate. It lets code branch on a missing date without reading the cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderDateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.OrderDateColumn)
        End Function

        ''' <summary>
        ''' Clears OrderDate to DBNull through the row indexer, firing the usual column-change
        ''' events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderDateNull()
            Me(Me.tablePurchaseOrder.OrderDateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for SupplierAddressID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSupplierAddressIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.SupplierAddressIDColumn)
        End Function

        ''' <summary>
        ''' Clears SupplierAddressID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSupplierAddressIDNull()
            Me(Me.tablePurchaseOrder.SupplierAddressIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for SupplierReference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSupplierReferenceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.SupplierReferenceColumn)
        End Function

        ''' <summary>
        ''' Clears SupplierReference to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSupplierReferenceNull()
            Me(Me.tablePurchaseOrder.SupplierReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for RequisitionName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRequisitionNameNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.RequisitionNameColumn)
        End Function

        ''' <summary>
        ''' Clears RequisitionName to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRequisitionNameNull()
            Me(Me.tablePurchaseOrder.RequisitionNameColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for OrderDeliveryDate.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderDeliveryDateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.OrderDeliveryDateColumn)
        End Function

        ''' <summary>
        ''' Clears OrderDeliveryDate to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderDeliveryDateNull()
            Me(Me.tablePurchaseOrder.OrderDeliveryDateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for OrderCategory.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderCategoryNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.OrderCategoryColumn)
        End Function

        ''' <summary>
        ''' Clears OrderCategory to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderCategoryNull()
            Me(Me.tablePurchaseOrder.OrderCategoryColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for the header Currency text cell. The identifier column is separate and has
        ''' no check here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCurrencyNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.CurrencyColumn)
        End Function

        ''' <summary>
        ''' Clears the header Currency cell to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCurrencyNull()
            Me(Me.tablePurchaseOrder.CurrencyColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for ExchangeRateDate.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExchangeRateDateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.ExchangeRateDateColumn)
        End Function

        ''' <summary>
        ''' Clears ExchangeRateDate to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExchangeRateDateNull()
            Me(Me.tablePurchaseOrder.ExchangeRateDateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for ExchangeRate. A rate of 0 is a value and returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExchangeRateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.ExchangeRateColumn)
        End Function

        ''' <summary>
        ''' Clears ExchangeRate to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExchangeRateNull()
            Me(Me.tablePurchaseOrder.ExchangeRateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for StatusID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsStatusIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.StatusIDColumn)
        End Function

        ''' <summary>
        ''' Clears StatusID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetStatusIDNull()
            Me(Me.tablePurchaseOrder.StatusIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the PaymentTermsID getter: when this returns True, reading PaymentTermsID
        ''' throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPaymentTermsIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.PaymentTermsIDColumn)
        End Function

        ''' <summary>
        ''' Undoes a PaymentTermsID assignment by writing DBNull, after which IsPaymentTermsIDNull
        ''' returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPaymentTermsIDNull()
            Me(Me.tablePurchaseOrder.PaymentTermsIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the TaxCodeID getter on the header row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxCodeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.TaxCodeIDColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull into the header TaxCodeID cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxCodeIDNull()
            Me(Me.tablePurchaseOrder.TaxCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Notes getter. True means no text is stored at all.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.NotesColumn)
        End Function

        ''' <summary>
        ''' Clears Notes to DBNull, which is distinct from setting Notes to an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetNotesNull()
            Me(Me.tablePurchaseOrder.NotesColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the CreatedBy getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCreatedByNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.CreatedByColumn)
        End Function

        ''' <summary>
        ''' Clears CreatedBy to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCreatedByNull()
            Me(Me.tablePurchaseOrder.CreatedByColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the CreatedOn getter. Use it before reading the date on rows built without
        ''' one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCreatedOnNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.CreatedOnColumn)
        End Function

        ''' <summary>
        ''' Clears CreatedOn to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCreatedOnNull()
            Me(Me.tablePurchaseOrder.CreatedOnColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the UpdatedBy getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUpdatedByNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.UpdatedByColumn)
        End Function

        ''' <summary>
        ''' Clears UpdatedBy to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUpdatedByNull()
            Me(Me.tablePurchaseOrder.UpdatedByColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the UpdatedOn getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUpdatedOnNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.UpdatedOnColumn)
        End Function

        ''' <summary>
        ''' Clears UpdatedOn to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUpdatedOnNull()
            Me(Me.tablePurchaseOrder.UpdatedOnColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Exported getter. It separates "not recorded" from a stored False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExportedNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.ExportedColumn)
        End Function

        ''' <summary>
        ''' Clears Exported to DBNull, so the flag becomes neither True nor False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExportedNull()
            Me(Me.tablePurchaseOrder.ExportedColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the ExportedBy getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExportedByNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.ExportedByColumn)
        End Function

        ''' <summary>
        ''' Clears ExportedBy to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExportedByNull()
            Me(Me.tablePurchaseOrder.ExportedByColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the ExportedOn getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExportedOnNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.ExportedOnColumn)
        End Function

        ''' <summary>
        ''' Clears ExportedOn to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExportedOnNull()
            Me(Me.tablePurchaseOrder.ExportedOnColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Version getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.VersionColumn)
        End Function

        ''' <summary>
        ''' Clears Version to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetVersionNull()
            Me(Me.tablePurchaseOrder.VersionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the EDIFileID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsEDIFileIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.EDIFileIDColumn)
        End Function

        ''' <summary>
        ''' Clears EDIFileID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetEDIFileIDNull()
            Me(Me.tablePurchaseOrder.EDIFileIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the EDIAmendment getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsEDIAmendmentNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.EDIAmendmentColumn)
        End Function

        ''' <summary>
        ''' Clears EDIAmendment to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetEDIAmendmentNull()
            Me(Me.tablePurchaseOrder.EDIAmendmentColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the EDIAcknowledgement getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsEDIAcknowledgementNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.EDIAcknowledgementColumn)
        End Function

        ''' <summary>
        ''' Clears EDIAcknowledgement to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetEDIAcknowledgementNull()
            Me(Me.tablePurchaseOrder.EDIAcknowledgementColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the FacilityID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsFacilityIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.FacilityIDColumn)
        End Function

        ''' <summary>
        ''' Clears FacilityID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetFacilityIDNull()
            Me(Me.tablePurchaseOrder.FacilityIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the PurchaseOrderLimit getter. True means no limit value is stored, which is
        ''' not the same as a limit of 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPurchaseOrderLimitNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrder.PurchaseOrderLimitColumn)
        End Function

        ''' <summary>
        ''' Clears PurchaseOrderLimit to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPurchaseOrderLimitNull()
            Me(Me.tablePurchaseOrder.PurchaseOrderLimitColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class PurchaseOrderRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row the event reports. It is fixed at construction and exposed read-only through
        ''' Row.
        ''' </summary>
        Private eventRow As PurchaseOrderRow

        ''' <summary>
        ''' What happened to the row, such as Add, Change or Delete, as a DataRowAction value.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Captures the row and the action once. The event arguments cannot be altered after they
        ''' are handed to subscribers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As PurchaseOrderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the typed header row, so handlers avoid casting from DataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As PurchaseOrderRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the action recorded at construction.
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
    Partial Public Class PurchaseOrderItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of PurchaseOrderItemRow)

        ''' <summary>
        ''' Cached column object for the line's own identifier. The row's PurchaseOrderItemID
        ''' property and its null helpers index cells through it.
        ''' </summary>
        Private columnPurchaseOrderItemID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object linking a line to its header identifier.
        ''' PurchaseOrderItemRow.PurchaseOrderID reads it without a DBNull guard.
        ''' </summary>
        Private columnPurchaseOrderID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the numeric line type. Line_Type holds the matching text.
        ''' </summary>
        Private columnLineTypeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object whose DBNull message quotes the name as 'Line Type', with a space, while
        ''' the field uses an underscore.
        ''' </summary>
        Private columnLine_Type As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the line description. It is separate from the header's Description
        ''' column.
        ''' </summary>
        Private columnDescription As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the item identifier read by PurchaseOrderItemRow.ItemID.
        ''' </summary>
        Private columnItemID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the line's item name text.
        ''' </summary>
        Private columnName As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the supplier's part number, quoted as 'Supplier Part Number' in the
        ''' row's DBNull message.
        ''' </summary>
        Private columnSupplier_Part_Number As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the line delivery date, quoted as 'Delivery Date'.
        ''' </summary>
        Private columnDelivery_Date As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the line's location identifier. The row getter reads it without a
        ''' DBNull guard.
        ''' </summary>
        Private columnItemLocationID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the location text.
        ''' </summary>
        Private columnLocation As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the yard reference text, quoted as 'Yard Reference'.
        ''' </summary>
        Private columnYard_Reference As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the roll reference line identifier, read as Integer.
        ''' </summary>
        Private columnRollReferenceLineID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the roll reference text, quoted as 'Roll Reference'.
        ''' </summary>
        Private columnRoll_Reference As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the roll reference date, quoted as 'Roll Reference Date'.
        ''' </summary>
        Private columnRoll_Reference_Date As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the cost code identifier of the line.
        ''' </summary>
        Private columnCostCodeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the cost code text, quoted as 'Cost Code'.
        ''' </summary>
        Private columnCost_Code As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the item reservation identifier, read as Integer.
        ''' </summary>
        Private columnItemReservationID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the Instance value, read as Integer.
        ''' </summary>
        Private columnInstance As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object holding a Guid. PurchaseOrderItemRow.TrackingGUID unboxes it as
        ''' System.Guid.
        ''' </summary>
        Private columnTrackingGUID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the inventory tracking identifier. The Addition table has an
        ''' identically named column of its own.
        ''' </summary>
        Private columnItemInventoryTrackingGuidID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the Allocation text.
        ''' </summary>
        Private columnAllocation As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for Length, read as Double.
        ''' </summary>
        Private columnLength As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for Width, read as Double.
        ''' </summary>
        Private columnWidth As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for Area, read as Double.
        ''' </summary>
        Private columnArea As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for Weight, read as Double.
        ''' </summary>
        Private columnWeight As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the ordered quantity, read as Double and quoted as 'Order Quantity'.
        ''' </summary>
        Private columnOrder_Quantity As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the received-in-full flag, read as Boolean.
        ''' </summary>
        Private columnReceived_in_Full As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the received quantity, read as Double.
        ''' </summary>
        Private columnReceived_Quantity As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the outstanding quantity, read as Double. Its value is read and
        ''' written as stored and not recalculated here.
        ''' </summary>
        Private columnQuantity_Outstanding As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the stock unit identifier.
        ''' </summary>
        Private columnUnitID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the stock unit text.
        ''' </summary>
        Private columnUnit As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the ordering unit identifier, kept apart from UnitID.
        ''' </summary>
        Private columnOrderUnitID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the ordering unit text.
        ''' </summary>
        Private columnOrderUnit As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the line's currency text.
        ''' </summary>
        Private columnCurrency As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the unit price in the foreign currency, quoted as 'Unit Price
        ''' Foreign'.
        ''' </summary>
        Private columnUnit_Price_Foreign As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the unit price in the system currency, quoted as 'Unit Price System'.
        ''' </summary>
        Private columnUnit_Price_System As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the discount percentage, read as Double.
        ''' </summary>
        Private columnDiscount_Percent As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the discount amount in foreign currency.
        ''' </summary>
        Private columnDiscount_Value_Foreign As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the discount amount in system currency.
        ''' </summary>
        Private columnDiscount_Value_System As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax amount in foreign currency.
        ''' </summary>
        Private columnTax_Value_Foreign As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax amount in system currency.
        ''' </summary>
        Private columnTax_Value_System As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the discounted value in foreign currency.
        ''' </summary>
        Private columnValue_After_Discount_Foreign As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the discounted value in system currency.
        ''' </summary>
        Private columnValue_After_Discount_System As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax-inclusive value in foreign currency.
        ''' </summary>
        Private columnValue_Including_Tax_Foreign As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax-inclusive value in system currency.
        ''' </summary>
        Private columnValue_Including_Tax_System As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the line's tax code identifier.
        ''' </summary>
        Private columnTaxCodeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax code text, quoted as 'Tax Code'.
        ''' </summary>
        Private columnTax_Code As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax percentage, read as Double.
        ''' </summary>
        Private columnTax_Percent As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the reservation type identifier. The row property reads it as Byte.
        ''' </summary>
        Private columnReservationTypeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the reservation type text.
        ''' </summary>
        Private columnReservationType As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the line number, read as Integer.
        ''' </summary>
        Private columnLineNumber As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the direct-issue flag, read as Boolean.
        ''' </summary>
        Private columnIsDirectIssue As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the invoiced quantity. The row reads it as Integer, while the order
        ''' and received quantities are read as Double.
        ''' </summary>
        Private columnInvoiced_Quantity As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the received weight, read as Double.
        ''' </summary>
        Private columnReceived_Weight As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the received area, read as Double.
        ''' </summary>
        Private columnReceived_Area As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the received value in foreign currency.
        ''' </summary>
        Private columnReceived_Value_Foreign As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the received value in system currency.
        ''' </summary>
        Private columnReceived_Value_System As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax-inclusive received value in foreign currency.
        ''' </summary>
        Private columnReceived_Value_Including_Tax_Foreign As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax-inclusive received value in system currency.
        ''' </summary>
        Private columnReceived_Value_Including_Tax_System As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for line notes, separate from the header Notes column.
        ''' </summary>
        Private columnNotes As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the MinQuantityExcessLine flag, read as Boolean.
        ''' </summary>
        Private columnMinQuantityExcessLine As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for RelationKey text. The Addition table carries a RelationKey column too.
        ''' </summary>
        Private columnRelationKey As Global.System.Data.DataColumn

        ''' <summary>
        ''' Standalone constructor. It names the table "PurchaseOrderItem" before InitClass, then
        ''' brackets InitClass with BeginInit and EndInit like the header table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' This name is the key InitVars and the deserialization paths use to find the table in
            ' its dataset.
            Me.TableName = "PurchaseOrderItem"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Copying constructor used when adopting a scratch table. Only table-level settings are
        ''' copied; columns and rows follow through Merge.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Copies the case-sensitivity setting only when the source table overrides its
            ' dataset's value.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compares cultures by name, for example "de-DE" against "en-GB", and copies only when
            ' they differ.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Copies the namespace only when the source table overrides its dataset's namespace.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, so the XML prefix and the
            ' reserved row space match the source.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Serialization constructor. The base restores the table, then InitVars refreshes the
        ''' cached column state for the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Column object tested by IsPurchaseOrderItemIDNull and read by the PurchaseOrderItemID
        ''' getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PurchaseOrderItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseOrderItemID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderItemRow.PurchaseOrderID as an Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PurchaseOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseOrderID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the LineTypeID getter and cleared by SetLineTypeIDNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LineTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineTypeID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Line_Type getter and cleared by SetLine_TypeNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine_Type
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line Description getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the ItemID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line Name getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Supplier_Part_Number getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Supplier_Part_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier_Part_Number
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Delivery_Date getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Delivery_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDelivery_Date
            End Get
        End Property

        ''' <summary>
        ''' Column object read by PurchaseOrderItemRow.ItemLocationID as an Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemLocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemLocationID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Location getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Yard_Reference getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Yard_ReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYard_Reference
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the RollReferenceLineID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RollReferenceLineIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRollReferenceLineID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Roll_Reference getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Roll_ReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoll_Reference
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Roll_Reference_Date getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Roll_Reference_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoll_Reference_Date
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line CostCodeID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CostCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCodeID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Cost_Code getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Cost_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost_Code
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the ItemReservationID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemReservationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemReservationID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Instance getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property InstanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInstance
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the TrackingGUID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TrackingGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackingGUID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line ItemInventoryTrackingGuidID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemInventoryTrackingGuidIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemInventoryTrackingGuidID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Allocation getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AllocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllocation
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Length getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLength
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Width getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property WidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWidth
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Area getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Weight getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Order_Quantity getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Order_QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Quantity
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Received_in_Full getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Received_in_FullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceived_in_Full
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Received_Quantity getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Received_QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceived_Quantity
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Quantity_Outstanding getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Quantity_OutstandingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantity_Outstanding
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line UnitID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line Unit getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the OrderUnitID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderUnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderUnitID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the OrderUnit getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OrderUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderUnit
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line Currency getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrency
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Unit_Price_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Unit_Price_ForeignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit_Price_Foreign
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Unit_Price_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Unit_Price_SystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit_Price_System
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Discount_Percent getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Discount_PercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscount_Percent
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Discount_Value_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Discount_Value_ForeignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscount_Value_Foreign
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Discount_Value_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Discount_Value_SystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscount_Value_System
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Tax_Value_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Tax_Value_ForeignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTax_Value_Foreign
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Tax_Value_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Tax_Value_SystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTax_Value_System
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Value_After_Discount_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Value_After_Discount_ForeignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue_After_Discount_Foreign
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Value_After_Discount_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Value_After_Discount_SystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue_After_Discount_System
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Value_Including_Tax_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Value_Including_Tax_ForeignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue_Including_Tax_Foreign
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Value_Including_Tax_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Value_Including_Tax_SystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue_Including_Tax_System
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line TaxCodeID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxCodeID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Tax_Code getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Tax_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTax_Code
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Tax_Percent getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Tax_PercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTax_Percent
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the ReservationTypeID getter as Byte.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReservationTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReservationTypeID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the ReservationType getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReservationTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReservationType
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the LineNumber getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LineNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineNumber
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the IsDirectIssue getter. Its null test is named
        ''' IsIsDirectIssueNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property IsDirectIssueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsDirectIssue
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Invoiced_Quantity getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Invoiced_QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoiced_Quantity
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Received_Weight getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Received_WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceived_Weight
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Received_Area getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Received_AreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceived_Area
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Received_Value_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Received_Value_ForeignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceived_Value_Foreign
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Received_Value_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Received_Value_SystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceived_Value_System
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Received_Value_Including_Tax_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Received_Value_Including_Tax_ForeignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceived_Value_Including_Tax_Foreign
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the Received_Value_Including_Tax_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Received_Value_Including_Tax_SystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceived_Value_Including_Tax_System
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line Notes getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the MinQuantityExcessLine getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MinQuantityExcessLineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinQuantityExcessLine
            End Get
        End Property

        ''' <summary>
        ''' Column object read by the line RelationKey getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RelationKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationKey
            End Get
        End Property

        ''' <summary>
        ''' Number of line rows, hidden from property grids. Rows marked Deleted but not yet
        ''' accepted are still counted.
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
        ''' Default property returning a typed line row. Valid indexes run from 0 to Count - 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PurchaseOrderItemRow
            Get
                ' The cast assumes each row in this table is a PurchaseOrderItemRow and throws
                ' InvalidCastException otherwise.
                Return CType(Me.Rows(index),PurchaseOrderItemRow)
            End Get
        End Property

        ''' <summary>
        ''' Event declared with the typed handler. Subscribers receive a
        ''' PurchaseOrderItemRowChangeEvent carrying the line row and the DataRowAction.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderItemRowChanging As PurchaseOrderItemRowChangeEventHandler

        ''' <summary>
        ''' Companion event with the same typed handler and arguments as
        ''' PurchaseOrderItemRowChanging.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderItemRowChanged As PurchaseOrderItemRowChangeEventHandler

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PurchaseOrderItemRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning table, cached at construction so each property reaches its column objects
        ''' without casting Me.Table again.
        ''' </summary>
        Private tablePurchaseOrderItem As PurchaseOrderItemDataTable

        ''' <summary>
        ''' Friend constructor taking the DataRowBuilder the DataTable supplies. Application code
        ''' creates rows through the table rather than calling this directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast presumes the row belongs to a PurchaseOrderItemDataTable. Every property
            ' below depends on this field.
            Me.tablePurchaseOrderItem = CType(Me.Table,PurchaseOrderItemDataTable)
        End Sub

        ''' <summary>
        ''' Integer view of the line identifier. A DBNull cell raises StrongTypingException, so test
        ''' IsPurchaseOrderItemIDNull first on unsaved lines.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PurchaseOrderItemID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.PurchaseOrderItemIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Wraps the cast failure with a message naming the column and table, keeping
                    ' the InvalidCastException as InnerException.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseOrderItemID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.PurchaseOrderItemIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the header link. There is no Try wrapper here, so a DBNull cell surfaces
        ''' as the cast's own InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PurchaseOrderID() As Integer
            Get
                ' Unboxes the stored Integer directly. Callers receive InvalidCastException rather
                ' than StrongTypingException when the value is missing.
                Return CType(Me(Me.tablePurchaseOrderItem.PurchaseOrderIDColumn),Integer)
            End Get
            Set
                ' Assigning the header identifier goes through the row indexer, so any constraint
                ' on this column is checked at this point.
                Me(Me.tablePurchaseOrderItem.PurchaseOrderIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of LineTypeID. Reading it throws StrongTypingException while the cell is
        ''' DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LineTypeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.LineTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LineTypeID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.LineTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the line type text. The error message quotes the column as 'Line Type'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Line_Type() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Line_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line Type' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Line_TypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the line Description. Only DBNull makes it throw; an empty string is
        ''' returned as is.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Description() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.DescriptionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ItemID. Free-text lines may leave this DBNull, so check IsItemIDNull
        ''' before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.ItemIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ItemIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the line Name cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Name() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.NameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the supplier part number. Reading it throws while the cell is DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Supplier_Part_Number() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Supplier_Part_NumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Supplier Part Number' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Supplier_Part_NumberColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of the line delivery date. A DBNull cell cannot become a Date and raises
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Delivery_Date() As Date
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Delivery_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Delivery Date' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Delivery_DateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ItemLocationID. It has no Try wrapper, so a DBNull cell throws the raw
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ItemLocationID() As Integer
            Get
                ' Direct unboxing of the stored location identifier. The exception type differs
                ' from the StrongTypingException used by most properties here.
                Return CType(Me(Me.tablePurchaseOrderItem.ItemLocationIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ItemLocationIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the Location text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Location() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.LocationColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the yard reference. The error message quotes the column as 'Yard
        ''' Reference'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Yard_Reference() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Yard_ReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Yard Reference' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Yard_ReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of RollReferenceLineID. A DBNull cell raises StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RollReferenceLineID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.RollReferenceLineIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RollReferenceLineID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.RollReferenceLineIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the roll reference text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Roll_Reference() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Roll_ReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Roll Reference' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Roll_ReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date view of the roll reference date. Test IsRoll_Reference_DateNull first if the date
        ''' may be absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Roll_Reference_Date() As Date
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Roll_Reference_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Roll Reference Date' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Roll_Reference_DateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the line CostCodeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CostCodeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.CostCodeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostCodeID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.CostCodeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the cost code text. The error message quotes the column as 'Cost Code'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Cost_Code() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Cost_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost Code' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Cost_CodeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of ItemReservationID. It throws while the cell is DBNull.
        ''' </summary>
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

        ''' <summary>
        ''' Integer view of Instance. A DBNull cell raises StrongTypingException, not a 0 result.
        ''' </summary>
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

        ''' <summary>
        ''' Guid view of TrackingGUID. The stored Guid is unboxed, and a DBNull cell goes to the
        ''' Catch below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TrackingGUID() As Global.System.Guid
            Get
                Try
                    ' CType from Object to Guid is a plain unboxing, so only a boxed Guid
                    ' succeeds. DBNull and other types raise InvalidCastException.
                    Return CType(Me(Me.tablePurchaseOrderItem.TrackingGUIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrackingGUID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the Guid value. Use SetTrackingGUIDNull to clear the cell rather than
                ' assigning Guid.Empty.
                Me(Me.tablePurchaseOrderItem.TrackingGUIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the inventory tracking identifier on the line.
        ''' </summary>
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
        ''' String view of the Allocation text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Allocation() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.AllocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Allocation' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.AllocationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Length() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.LengthColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Length' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.LengthColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of Width.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Width() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.WidthColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Width' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.WidthColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of Area. The value is returned as stored and not derived from Length and
        ''' Width.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Area() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.AreaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.AreaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of Weight.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Weight() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.WeightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.WeightColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the ordered quantity. Fractional values such as 2.5 pass through
        ''' unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Order_Quantity() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Order_QuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order Quantity' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Order_QuantityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean view of the received-in-full flag. DBNull raises StrongTypingException rather
        ''' than reading as False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Received_in_Full() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Received_in_FullColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Received in Full' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Received_in_FullColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the received quantity.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Received_Quantity() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Received_QuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Received Quantity' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Received_QuantityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the outstanding quantity, returned as stored without being recalculated
        ''' from the other quantities.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Quantity_Outstanding() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Quantity_OutstandingColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quantity Outstanding' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Quantity_OutstandingColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the stock UnitID.
        ''' </summary>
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
        ''' String view of the stock unit text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Unit() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.UnitColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the ordering unit identifier.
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

        ''' <summary>
        ''' String view of the ordering unit text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OrderUnit() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.OrderUnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderUnit' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.OrderUnitColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the line Currency text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Currency() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.CurrencyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Currency' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.CurrencyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the unit price in foreign currency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Unit_Price_Foreign() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Unit_Price_ForeignColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit Price Foreign' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Unit_Price_ForeignColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the unit price in system currency. It is stored separately and not
        ''' converted from the foreign price here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Unit_Price_System() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Unit_Price_SystemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit Price System' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Unit_Price_SystemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the discount percentage. Whether 10 or 0.10 means ten percent depends on
        ''' the stored data and is not fixed by this code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Discount_Percent() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Discount_PercentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Discount Percent' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Discount_PercentColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the foreign-currency discount amount.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Discount_Value_Foreign() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Discount_Value_ForeignColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Discount Value Foreign' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Discount_Value_ForeignColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the system-currency discount amount.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Discount_Value_System() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Discount_Value_SystemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Discount Value System' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Discount_Value_SystemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the foreign-currency tax amount.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Tax_Value_Foreign() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Tax_Value_ForeignColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tax Value Foreign' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Tax_Value_ForeignColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the system-currency tax amount.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Tax_Value_System() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Tax_Value_SystemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tax Value System' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Tax_Value_SystemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the discounted foreign value, read as stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Value_After_Discount_Foreign() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Value_After_Discount_ForeignColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value After Discount Foreign' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Value_After_Discount_ForeignColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the discounted system value, read as stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Value_After_Discount_System() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Value_After_Discount_SystemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value After Discount System' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Value_After_Discount_SystemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the tax-inclusive foreign value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Value_Including_Tax_Foreign() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Value_Including_Tax_ForeignColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value Including Tax Foreign' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Value_Including_Tax_ForeignColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the tax-inclusive system value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Value_Including_Tax_System() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Value_Including_Tax_SystemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value Including Tax System' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Value_Including_Tax_SystemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of the line TaxCodeID.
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

        ''' <summary>
        ''' String view of the tax code text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Tax_Code() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Tax_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tax Code' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Tax_CodeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the tax percentage.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Tax_Percent() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Tax_PercentColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tax Percent' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Tax_PercentColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Byte view of ReservationTypeID. Values must fit 0 to 255 for the cast to succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ReservationTypeID() As Byte
            Get
                Try
                    ' CType from Object to Byte converts the stored value. DBNull raises
                    ' InvalidCastException, and a number above 255 would fail with an overflow
                    ' instead.
                    Return CType(Me(Me.tablePurchaseOrderItem.ReservationTypeIDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReservationTypeID' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ReservationTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the reservation type text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ReservationType() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.ReservationTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReservationType' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.ReservationTypeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of LineNumber. Ordering lines by this value requires it to be non-null on
        ''' every row.
        ''' </summary>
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
        ''' Boolean view of IsDirectIssue. Reading it throws while the cell is DBNull.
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
        ''' Integer view of the invoiced quantity. A cell holding 2.5 would be rounded by the
        ''' Integer conversion, giving 2 under banker's rounding.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Invoiced_Quantity() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Invoiced_QuantityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoiced Quantity' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Invoiced_QuantityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the received weight.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Received_Weight() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Received_WeightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Received Weight' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Received_WeightColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the received area.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Received_Area() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Received_AreaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Received Area' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Received_AreaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the received value in foreign currency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Received_Value_Foreign() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Received_Value_ForeignColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Received Value Foreign' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Received_Value_ForeignColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the received value in system currency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Received_Value_System() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Received_Value_SystemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Received Value System' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Received_Value_SystemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the tax-inclusive received value in foreign currency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Received_Value_Including_Tax_Foreign() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Received_Value_Including_Tax_ForeignColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Received Value Including Tax Foreign' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Received_Value_Including_Tax_ForeignColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double view of the tax-inclusive received value in system currency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Received_Value_Including_Tax_System() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.Received_Value_Including_Tax_SystemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Received Value Including Tax System' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.Received_Value_Including_Tax_SystemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of the line Notes cell.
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

        ''' <summary>
        ''' Boolean view of MinQuantityExcessLine. DBNull raises StrongTypingException.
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
        ''' String view of the line RelationKey text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RelationKey() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderItem.RelationKeyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RelationKey' in table 'PurchaseOrderItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchaseOrderItem.RelationKeyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True when the line identifier is DBNull in the current row version. It never throws for
        ''' a null value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPurchaseOrderItemIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.PurchaseOrderItemIDColumn)
        End Function

        ''' <summary>
        ''' Clears the line identifier to DBNull. A column that disallows nulls would reject this
        ''' with NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPurchaseOrderItemIDNull()
            Me(Me.tablePurchaseOrderItem.PurchaseOrderItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the LineTypeID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLineTypeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.LineTypeIDColumn)
        End Function

        ''' <summary>
        ''' Clears LineTypeID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLineTypeIDNull()
            Me(Me.tablePurchaseOrderItem.LineTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Line_Type getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine_TypeNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Line_TypeColumn)
        End Function

        ''' <summary>
        ''' Clears the line type text to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine_TypeNull()
            Me(Me.tablePurchaseOrderItem.Line_TypeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line Description getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.DescriptionColumn)
        End Function

        ''' <summary>
        ''' Clears the line Description to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDescriptionNull()
            Me(Me.tablePurchaseOrderItem.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the ItemID getter. It is True for lines that carry no item.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ItemIDColumn)
        End Function

        ''' <summary>
        ''' Clears ItemID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemIDNull()
            Me(Me.tablePurchaseOrderItem.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line Name getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.NameColumn)
        End Function

        ''' <summary>
        ''' Clears the line Name to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetNameNull()
            Me(Me.tablePurchaseOrderItem.NameColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Supplier_Part_Number getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSupplier_Part_NumberNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Supplier_Part_NumberColumn)
        End Function

        ''' <summary>
        ''' Clears the supplier part number to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSupplier_Part_NumberNull()
            Me(Me.tablePurchaseOrderItem.Supplier_Part_NumberColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Delivery_Date getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDelivery_DateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Delivery_DateColumn)
        End Function

        ''' <summary>
        ''' Clears the line delivery date to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDelivery_DateNull()
            Me(Me.tablePurchaseOrderItem.Delivery_DateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Location getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLocationNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.LocationColumn)
        End Function

        ''' <summary>
        ''' Clears Location to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLocationNull()
            Me(Me.tablePurchaseOrderItem.LocationColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Yard_Reference getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsYard_ReferenceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Yard_ReferenceColumn)
        End Function

        ''' <summary>
        ''' Clears Yard_Reference to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetYard_ReferenceNull()
            Me(Me.tablePurchaseOrderItem.Yard_ReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the RollReferenceLineID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRollReferenceLineIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.RollReferenceLineIDColumn)
        End Function

        ''' <summary>
        ''' Clears RollReferenceLineID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRollReferenceLineIDNull()
            Me(Me.tablePurchaseOrderItem.RollReferenceLineIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Roll_Reference getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRoll_ReferenceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Roll_ReferenceColumn)
        End Function

        ''' <summary>
        ''' Clears Roll_Reference to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRoll_ReferenceNull()
            Me(Me.tablePurchaseOrderItem.Roll_ReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Roll_Reference_Date getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRoll_Reference_DateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Roll_Reference_DateColumn)
        End Function

        ''' <summary>
        ''' Clears Roll_Reference_Date to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRoll_Reference_DateNull()
            Me(Me.tablePurchaseOrderItem.Roll_Reference_DateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line CostCodeID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCostCodeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.CostCodeIDColumn)
        End Function

        ''' <summary>
        ''' Clears the line CostCodeID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCostCodeIDNull()
            Me(Me.tablePurchaseOrderItem.CostCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Cost_Code getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCost_CodeNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Cost_CodeColumn)
        End Function

        ''' <summary>
        ''' Clears Cost_Code to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCost_CodeNull()
            Me(Me.tablePurchaseOrderItem.Cost_CodeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the ItemReservationID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemReservationIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ItemReservationIDColumn)
        End Function

        ''' <summary>
        ''' Clears ItemReservationID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemReservationIDNull()
            Me(Me.tablePurchaseOrderItem.ItemReservationIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Instance getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsInstanceNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.InstanceColumn)
        End Function

        ''' <summary>
        ''' Clears Instance to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetInstanceNull()
            Me(Me.tablePurchaseOrderItem.InstanceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the TrackingGUID getter. It is True for DBNull but False for a stored
        ''' Guid.Empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTrackingGUIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.TrackingGUIDColumn)
        End Function

        ''' <summary>
        ''' Clears TrackingGUID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTrackingGUIDNull()
            Me(Me.tablePurchaseOrderItem.TrackingGUIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line ItemInventoryTrackingGuidID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemInventoryTrackingGuidIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ItemInventoryTrackingGuidIDColumn)
        End Function

        ''' <summary>
        ''' Clears the line inventory tracking identifier to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemInventoryTrackingGuidIDNull()
            Me(Me.tablePurchaseOrderItem.ItemInventoryTrackingGuidIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Allocation getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAllocationNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.AllocationColumn)
        End Function

        ''' <summary>
        ''' Clears Allocation to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAllocationNull()
            Me(Me.tablePurchaseOrderItem.AllocationColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Length getter. A stored 0 returns False here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLengthNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.LengthColumn)
        End Function

        ''' <summary>
        ''' Clears Length to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLengthNull()
            Me(Me.tablePurchaseOrderItem.LengthColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Width getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsWidthNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.WidthColumn)
        End Function

        ''' <summary>
        ''' Clears Width to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetWidthNull()
            Me(Me.tablePurchaseOrderItem.WidthColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Area getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAreaNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.AreaColumn)
        End Function

        ''' <summary>
        ''' Clears Area to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAreaNull()
            Me(Me.tablePurchaseOrderItem.AreaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Weight getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.WeightColumn)
        End Function

        ''' <summary>
        ''' Clears Weight to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetWeightNull()
            Me(Me.tablePurchaseOrderItem.WeightColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Order_Quantity getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrder_QuantityNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Order_QuantityColumn)
        End Function

        ''' <summary>
        ''' Clears the ordered quantity to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrder_QuantityNull()
            Me(Me.tablePurchaseOrderItem.Order_QuantityColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Received_in_Full getter. It separates an unset flag from a stored False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceived_in_FullNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Received_in_FullColumn)
        End Function

        ''' <summary>
        ''' Clears the received-in-full flag to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceived_in_FullNull()
            Me(Me.tablePurchaseOrderItem.Received_in_FullColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Received_Quantity getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceived_QuantityNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Received_QuantityColumn)
        End Function

        ''' <summary>
        ''' Clears the received quantity to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceived_QuantityNull()
            Me(Me.tablePurchaseOrderItem.Received_QuantityColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Quantity_Outstanding getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsQuantity_OutstandingNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Quantity_OutstandingColumn)
        End Function

        ''' <summary>
        ''' Clears the outstanding quantity to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetQuantity_OutstandingNull()
            Me(Me.tablePurchaseOrderItem.Quantity_OutstandingColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line UnitID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.UnitIDColumn)
        End Function

        ''' <summary>
        ''' Clears the line UnitID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnitIDNull()
            Me(Me.tablePurchaseOrderItem.UnitIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line Unit getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.UnitColumn)
        End Function

        ''' <summary>
        ''' Clears the line Unit text to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnitNull()
            Me(Me.tablePurchaseOrderItem.UnitColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the OrderUnitID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.OrderUnitIDColumn)
        End Function

        ''' <summary>
        ''' Clears OrderUnitID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderUnitIDNull()
            Me(Me.tablePurchaseOrderItem.OrderUnitIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the OrderUnit getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsOrderUnitNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.OrderUnitColumn)
        End Function

        ''' <summary>
        ''' Clears OrderUnit to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetOrderUnitNull()
            Me(Me.tablePurchaseOrderItem.OrderUnitColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line Currency getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCurrencyNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.CurrencyColumn)
        End Function

        ''' <summary>
        ''' Clears the line Currency text to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCurrencyNull()
            Me(Me.tablePurchaseOrderItem.CurrencyColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Unit_Price_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnit_Price_ForeignNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Unit_Price_ForeignColumn)
        End Function

        ''' <summary>
        ''' Clears the foreign unit price to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnit_Price_ForeignNull()
            Me(Me.tablePurchaseOrderItem.Unit_Price_ForeignColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Unit_Price_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnit_Price_SystemNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Unit_Price_SystemColumn)
        End Function

        ''' <summary>
        ''' Clears the system unit price to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnit_Price_SystemNull()
            Me(Me.tablePurchaseOrderItem.Unit_Price_SystemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Discount_Percent getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDiscount_PercentNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Discount_PercentColumn)
        End Function

        ''' <summary>
        ''' Clears the discount percentage to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDiscount_PercentNull()
            Me(Me.tablePurchaseOrderItem.Discount_PercentColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Discount_Value_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDiscount_Value_ForeignNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Discount_Value_ForeignColumn)
        End Function

        ''' <summary>
        ''' Clears the foreign discount amount to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDiscount_Value_ForeignNull()
            Me(Me.tablePurchaseOrderItem.Discount_Value_ForeignColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Discount_Value_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDiscount_Value_SystemNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Discount_Value_SystemColumn)
        End Function

        ''' <summary>
        ''' Clears the system discount amount to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDiscount_Value_SystemNull()
            Me(Me.tablePurchaseOrderItem.Discount_Value_SystemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Tax_Value_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTax_Value_ForeignNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Tax_Value_ForeignColumn)
        End Function

        ''' <summary>
        ''' Clears the foreign tax amount to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTax_Value_ForeignNull()
            Me(Me.tablePurchaseOrderItem.Tax_Value_ForeignColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Tax_Value_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTax_Value_SystemNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Tax_Value_SystemColumn)
        End Function

        ''' <summary>
        ''' Clears the system tax amount to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTax_Value_SystemNull()
            Me(Me.tablePurchaseOrderItem.Tax_Value_SystemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Value_After_Discount_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsValue_After_Discount_ForeignNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Value_After_Discount_ForeignColumn)
        End Function

        ''' <summary>
        ''' Clears the discounted foreign value to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetValue_After_Discount_ForeignNull()
            Me(Me.tablePurchaseOrderItem.Value_After_Discount_ForeignColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Value_After_Discount_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsValue_After_Discount_SystemNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Value_After_Discount_SystemColumn)
        End Function

        ''' <summary>
        ''' Clears the discounted system value to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetValue_After_Discount_SystemNull()
            Me(Me.tablePurchaseOrderItem.Value_After_Discount_SystemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Value_Including_Tax_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsValue_Including_Tax_ForeignNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Value_Including_Tax_ForeignColumn)
        End Function

        ''' <summary>
        ''' Clears the tax-inclusive foreign value to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetValue_Including_Tax_ForeignNull()
            Me(Me.tablePurchaseOrderItem.Value_Including_Tax_ForeignColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Value_Including_Tax_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsValue_Including_Tax_SystemNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Value_Including_Tax_SystemColumn)
        End Function

        ''' <summary>
        ''' Clears the tax-inclusive system value to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetValue_Including_Tax_SystemNull()
            Me(Me.tablePurchaseOrderItem.Value_Including_Tax_SystemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line TaxCodeID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxCodeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.TaxCodeIDColumn)
        End Function

        ''' <summary>
        ''' Clears the line TaxCodeID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxCodeIDNull()
            Me(Me.tablePurchaseOrderItem.TaxCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Tax_Code getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTax_CodeNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Tax_CodeColumn)
        End Function

        ''' <summary>
        ''' Clears Tax_Code to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTax_CodeNull()
            Me(Me.tablePurchaseOrderItem.Tax_CodeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Tax_Percent getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTax_PercentNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Tax_PercentColumn)
        End Function

        ''' <summary>
        ''' Clears Tax_Percent to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTax_PercentNull()
            Me(Me.tablePurchaseOrderItem.Tax_PercentColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Byte ReservationTypeID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReservationTypeIDNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ReservationTypeIDColumn)
        End Function

        ''' <summary>
        ''' Clears ReservationTypeID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReservationTypeIDNull()
            Me(Me.tablePurchaseOrderItem.ReservationTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the ReservationType getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReservationTypeNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.ReservationTypeColumn)
        End Function

        ''' <summary>
        ''' Clears ReservationType to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReservationTypeNull()
            Me(Me.tablePurchaseOrderItem.ReservationTypeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the LineNumber getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLineNumberNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.LineNumberColumn)
        End Function

        ''' <summary>
        ''' Clears LineNumber to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLineNumberNull()
            Me(Me.tablePurchaseOrderItem.LineNumberColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for the IsDirectIssue cell. The doubled "Is" comes from the property name
        ''' itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsIsDirectIssueNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.IsDirectIssueColumn)
        End Function

        ''' <summary>
        ''' Clears the IsDirectIssue flag to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetIsDirectIssueNull()
            Me(Me.tablePurchaseOrderItem.IsDirectIssueColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Invoiced_Quantity getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsInvoiced_QuantityNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Invoiced_QuantityColumn)
        End Function

        ''' <summary>
        ''' Clears the invoiced quantity to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetInvoiced_QuantityNull()
            Me(Me.tablePurchaseOrderItem.Invoiced_QuantityColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Received_Weight getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceived_WeightNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Received_WeightColumn)
        End Function

        ''' <summary>
        ''' Clears the received weight to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceived_WeightNull()
            Me(Me.tablePurchaseOrderItem.Received_WeightColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Received_Area getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceived_AreaNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Received_AreaColumn)
        End Function

        ''' <summary>
        ''' Clears the received area to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceived_AreaNull()
            Me(Me.tablePurchaseOrderItem.Received_AreaColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Received_Value_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceived_Value_ForeignNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Received_Value_ForeignColumn)
        End Function

        ''' <summary>
        ''' Clears the received foreign value to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceived_Value_ForeignNull()
            Me(Me.tablePurchaseOrderItem.Received_Value_ForeignColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Received_Value_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceived_Value_SystemNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Received_Value_SystemColumn)
        End Function

        ''' <summary>
        ''' Clears the received system value to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceived_Value_SystemNull()
            Me(Me.tablePurchaseOrderItem.Received_Value_SystemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Received_Value_Including_Tax_Foreign getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceived_Value_Including_Tax_ForeignNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Received_Value_Including_Tax_ForeignColumn)
        End Function

        ''' <summary>
        ''' Clears the tax-inclusive received foreign value to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceived_Value_Including_Tax_ForeignNull()
            Me(Me.tablePurchaseOrderItem.Received_Value_Including_Tax_ForeignColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Received_Value_Including_Tax_System getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReceived_Value_Including_Tax_SystemNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.Received_Value_Including_Tax_SystemColumn)
        End Function

        ''' <summary>
        ''' Clears the tax-inclusive received system value to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReceived_Value_Including_Tax_SystemNull()
            Me(Me.tablePurchaseOrderItem.Received_Value_Including_Tax_SystemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line Notes getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.NotesColumn)
        End Function

        ''' <summary>
        ''' Clears the line Notes to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetNotesNull()
            Me(Me.tablePurchaseOrderItem.NotesColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the MinQuantityExcessLine getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsMinQuantityExcessLineNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.MinQuantityExcessLineColumn)
        End Function

        ''' <summary>
        ''' Clears the MinQuantityExcessLine flag to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetMinQuantityExcessLineNull()
            Me(Me.tablePurchaseOrderItem.MinQuantityExcessLineColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the line RelationKey getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRelationKeyNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderItem.RelationKeyColumn)
        End Function

        ''' <summary>
        ''' Clears the line RelationKey to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRelationKeyNull()
            Me(Me.tablePurchaseOrderItem.RelationKeyColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class PurchaseOrderItemRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The line row the event reports, fixed at construction.
        ''' </summary>
        Private eventRow As PurchaseOrderItemRow

        ''' <summary>
        ''' The DataRowAction describing what happened to the line row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action once. Both are exposed read-only, so handlers cannot alter
        ''' what other handlers see.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As PurchaseOrderItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Typed line row for handlers, with no cast from DataRow needed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As PurchaseOrderItemRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The action recorded when the event arguments were built.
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
    Partial Public Class AdditionDataTable
        Inherits Global.System.Data.TypedTableBase(Of AdditionRow)

        ''' <summary>
        ''' Cached column object for the Addition identifier. AdditionRow.AdditionID reads it
        ''' without a DBNull guard.
        ''' </summary>
        Private columnAdditionID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the Addition name. AdditionRow.Name reads it without a DBNull guard.
        ''' </summary>
        Private columnName As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the optional description text.
        ''' </summary>
        Private columnDescription As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the optional reference text.
        ''' </summary>
        Private columnReference As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the unit price, read as Double without a DBNull guard.
        ''' </summary>
        Private columnUnitPrice As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the exchange rate date, read as Date without a DBNull guard.
        ''' </summary>
        Private columnExchangeRateDate As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the exchange rate, which may be DBNull and has null helpers.
        ''' </summary>
        Private columnExchangeRate As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the WillAddToInventoryValue flag, read as Boolean.
        ''' </summary>
        Private columnWillAddToInventoryValue As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for ParentID, read as Integer without a DBNull guard.
        ''' </summary>
        Private columnParentID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for ParentTypeID. Together with ParentID it is read as a plain Integer.
        ''' </summary>
        Private columnParentTypeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the Addition's inventory tracking identifier. The line table has a
        ''' separate column with the same name.
        ''' </summary>
        Private columnItemInventoryTrackingGuidID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for UnitID, read without a DBNull guard.
        ''' </summary>
        Private columnUnitID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the unit text.
        ''' </summary>
        Private columnUnit As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the Value amount, read as Double.
        ''' </summary>
        Private columnValue As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for SupplierID, read without a DBNull guard.
        ''' </summary>
        Private columnSupplierID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the supplier name text.
        ''' </summary>
        Private columnSupplier As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for AddressID, which may be DBNull.
        ''' </summary>
        Private columnAddressID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the first address line. Line1 to Line4 are four separate text columns.
        ''' </summary>
        Private columnLine1 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the second address line.
        ''' </summary>
        Private columnLine2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the third address line.
        ''' </summary>
        Private columnLine3 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the fourth address line.
        ''' </summary>
        Private columnLine4 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the postcode text.
        ''' </summary>
        Private columnPostcode As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the country text.
        ''' </summary>
        Private columnCountry As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the Addition's tax code identifier.
        ''' </summary>
        Private columnTaxCodeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax code text. It is named TaxCode here, unlike Tax_Code in the
        ''' line table.
        ''' </summary>
        Private columnTaxCode As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the tax percentage, read as Double.
        ''' </summary>
        Private columnTaxPercent As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for CostCodeID, read without a DBNull guard.
        ''' </summary>
        Private columnCostCodeID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the cost code text.
        ''' </summary>
        Private columnCostCode As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the cost code description text.
        ''' </summary>
        Private columnCostCodeDescription As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the currency identifier.
        ''' </summary>
        Private columnCurrencyID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the currency text.
        ''' </summary>
        Private columnCurrency As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the payment terms identifier.
        ''' </summary>
        Private columnPaymentTermsID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the payment terms text.
        ''' </summary>
        Private columnPaymentTerms As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the template identifier.
        ''' </summary>
        Private columnAdditionTemplateID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the template name.
        ''' </summary>
        Private columnAdditionTemplateName As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the template's facility identifier.
        ''' </summary>
        Private columnAdditionTemplateFacilityID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column object for the RelationKey text, and the last column in the order AddAdditionRow
        ''' fills.
        ''' </summary>
        Private columnRelationKey As Global.System.Data.DataColumn

        ''' <summary>
        ''' Standalone constructor. It names the table "Addition" before running InitClass inside a
        ''' BeginInit/EndInit window.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name is the key InitVars and the deserialization paths use to find this table.
            Me.TableName = "Addition"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Copying constructor used when adopting a scratch table. Table-level settings are copied;
        ''' columns and rows come later through Merge.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Copies CaseSensitive only when the source table overrides its dataset's value.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Copies the culture only when its name differs from the dataset's, for example
            ' "fr-FR" against "en-GB".
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Copies the namespace only when the source table overrides its dataset's namespace.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Serialization constructor. The base restores the table, then InitVars refreshes cached
        ''' column state for the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Column object read by AdditionRow.AdditionID and filled by the first AddAdditionRow
        ''' argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AdditionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Name, filled by the second AddAdditionRow argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Description and tested by IsDescriptionNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Reference and tested by IsReferenceNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReference
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.UnitPrice.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitPrice
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.ExchangeRateDate.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExchangeRateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchangeRateDate
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.ExchangeRate and tested by IsExchangeRateNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExchangeRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchangeRate
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.WillAddToInventoryValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property WillAddToInventoryValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWillAddToInventoryValue
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.ParentID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.ParentTypeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ParentTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentTypeID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.ItemInventoryTrackingGuidID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ItemInventoryTrackingGuidIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemInventoryTrackingGuidID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.UnitID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Unit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.SupplierID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Supplier.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SupplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.AddressID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AddressIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Line1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine1
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Line2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine2
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Line3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine3
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Line4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Line4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine4
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Postcode.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PostcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostcode
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Country.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.TaxCodeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxCodeID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.TaxCode.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxCode
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.TaxPercent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TaxPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxPercent
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.CostCodeID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CostCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCodeID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.CostCode.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCode
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.CostCodeDescription.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CostCodeDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCodeDescription
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.CurrencyID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CurrencyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrencyID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.Currency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrency
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.PaymentTermsID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PaymentTermsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentTermsID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.PaymentTerms.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PaymentTermsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentTerms
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.AdditionTemplateID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AdditionTemplateIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionTemplateID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.AdditionTemplateName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AdditionTemplateNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionTemplateName
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.AdditionTemplateFacilityID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AdditionTemplateFacilityIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionTemplateFacilityID
            End Get
        End Property

        ''' <summary>
        ''' Column object read by AdditionRow.RelationKey.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property RelationKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationKey
            End Get
        End Property

        ''' <summary>
        ''' Number of Addition rows, hidden from property grids. Rows marked Deleted but not yet
        ''' accepted are still counted.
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
        ''' Default property returning a typed Addition row for indexes 0 to Count - 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AdditionRow
            Get
                ' Throws InvalidCastException if a row in this table is not an AdditionRow. An
                ' out-of-range index throws from Rows.
                Return CType(Me.Rows(index),AdditionRow)
            End Get
        End Property

        ''' <summary>
        ''' Event declared with the typed Addition handler. Subscribers receive the row and its
        ''' DataRowAction.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event AdditionRowChanging As AdditionRowChangeEventHandler

        ''' <summary>
        ''' Companion event with the same typed handler, for a completed change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event AdditionRowChanged As AdditionRowChangeEventHandler

        ''' <summary>
        ''' Event declared for an Addition row that is about to be deleted. It uses the same
        ''' argument type.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event AdditionRowDeleting As AdditionRowChangeEventHandler

        ''' <summary>
        ''' Event declared for an Addition row after its deletion. The row is then in the Deleted
        ''' state, so its cells cannot be read in the current version.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event AdditionRowDeleted As AdditionRowChangeEventHandler

        ''' <summary>
        ''' Adds a row already created by this table. A row belonging to another table, or one
        ''' already added, is rejected by Rows.Add with an ArgumentException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddAdditionRow(ByVal row As AdditionRow)
            ' With constraints enforced, a duplicate key or other constraint violation throws here
            ' and the row is not added.
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds, fills and adds a row in one call. Every parameter is required and most are value
        ''' types, so no column can start as DBNull this way. Call the SetXNull helpers afterwards
        ''' to clear any that should be empty.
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
                    ByVal AdditionTemplateFacilityID As Integer,  _
                    ByVal RelationKey As String) As AdditionRow
            ' NewRow creates a detached row with this table's columns. The cast works because rows
            ' of this table are AdditionRow.
            Dim rowAdditionRow As AdditionRow = CType(Me.NewRow,AdditionRow)
            ' The 37 values are listed in the same order as the 37 column fields. ItemArray
            ' assigns by position, so reordering the parameters without reordering the columns
            ' would put values in the wrong cells.
            Dim columnValuesArray() As Object = New Object() {AdditionID, Name, Description, Reference, UnitPrice, ExchangeRateDate, ExchangeRate, WillAddToInventoryValue, ParentID, ParentTypeID, ItemInventoryTrackingGuidID, UnitID, Unit, Value, SupplierID, Supplier, AddressID, Line1, Line2, Line3, Line4, Postcode, Country, TaxCodeID, TaxCode, TaxPercent, CostCodeID, CostCode, CostCodeDescription, CurrencyID, Currency, PaymentTermsID, PaymentTerms, AdditionTemplateID, AdditionTemplateName, AdditionTemplateFacilityID, RelationKey}
            ' Assigning ItemArray converts each value to its column's type. A value that cannot be
            ' converted throws before the row is added.
            rowAdditionRow.ItemArray = columnValuesArray
            ' Rows.Add attaches the row. Constraint checks run here, and a failure leaves the row
            ' detached.
            Me.Rows.Add(rowAdditionRow)
            ' Returns the attached row, so callers can adjust it further, for example with
            ' SetXNull.
            Return rowAdditionRow
        End Function

        ''' <summary>
        ''' MyBase.Clone returns a new table of this type with the same columns and no rows.
        ''' InitVars then refreshes the clone's cached column state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AdditionDataTable = CType(MyBase.Clone,AdditionDataTable)
            ' Without this call, the clone's cached column state would not reflect the columns it
            ' now holds.
            cln.InitVars
            Return cln
        End Function

        ''' <summary>
        ''' Factory the base DataTable uses when it needs a fresh instance of this exact type, for
        ''' example during Clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returns a table built by the parameterless constructor, so it is named "Addition"
            ' and fully initialized.
            Return New AdditionDataTable()
        End Function

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AdditionRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning table, cached at construction so the properties reach their column objects
        ''' without casting Me.Table each time.
        ''' </summary>
        Private tableAddition As AdditionDataTable

        ''' <summary>
        ''' Friend constructor taking the builder the DataTable supplies. Rows are created through
        ''' the table, not directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast presumes this row belongs to an AdditionDataTable. Every property below
            ' depends on this field.
            Me.tableAddition = CType(Me.Table,AdditionDataTable)
        End Sub

        ''' <summary>
        ''' Integer view of AdditionID. There is no Try wrapper, so a DBNull cell raises the raw
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AdditionID() As Integer
            Get
                Return CType(Me(Me.tableAddition.AdditionIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAddition.AdditionIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String view of Name, without a Try wrapper. A DBNull cell surfaces as
        ''' InvalidCastException.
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
        ''' String view of Description. A DBNull cell raises StrongTypingException, so check
        ''' IsDescriptionNull first.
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

        ''' <summary>
        ''' String view of Reference. Reading it throws while the cell is DBNull.
        ''' </summary>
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
        ''' Double view of UnitPrice, read with no Try wrapper. A DBNull cell raises
        ''' InvalidCastException.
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
        ''' Date view of ExchangeRateDate, read with no Try wrapper. A DBNull cell raises
        ''' InvalidCastException.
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
        ''' Double view of ExchangeRate. A DBNull cell raises StrongTypingException, so test
        ''' IsExchangeRateNull when the rate may be absent.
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
        ''' Boolean view of WillAddToInventoryValue, read with no Try wrapper.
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
        ''' Integer view of ParentID, read with no Try wrapper. The getter itself does not resolve
        ''' what the identifier points to.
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

        ''' <summary>
        ''' Integer view of ParentTypeID, read with no Try wrapper.
        ''' </summary>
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
        ''' Integer view of the Addition's tracking identifier. DBNull raises StrongTypingException.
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
        ''' Integer view of UnitID, read with no Try wrapper.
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

        ''' <summary>
        ''' String view of the Unit text. It throws while the cell is DBNull.
        ''' </summary>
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

        ''' <summary>
        ''' Double view of Value. DBNull raises StrongTypingException rather than reading as 0.
        ''' </summary>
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
                ' Inside this setter, "value" is the setter argument. VB name matching is
                ' case-insensitive, so it is not the Value property.
                Me(Me.tableAddition.ValueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer view of SupplierID, read with no Try wrapper.
        ''' </summary>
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

        ''' <summary>
        ''' String view of the supplier name. It throws while the cell is DBNull.
        ''' </summary>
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
        ''' Integer view of AddressID. DBNull raises StrongTypingException.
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

        ''' <summary>
        ''' String view of the first address line.
        ''' </summary>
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

        ''' <summary>
        ''' String view of the second address line.
        ''' </summary>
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

        ''' <summary>
        ''' String view of the third address line.
        ''' </summary>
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

        ''' <summary>
        ''' String view of the fourth address line.
        ''' </summary>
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

        ''' <summary>
        ''' String view of Postcode.
        ''' </summary>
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

        ''' <summary>
        ''' String view of Country.
        ''' </summary>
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

        ''' <summary>
        ''' Integer view of the Addition TaxCodeID.
        ''' </summary>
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

        ''' <summary>
        ''' String view of the TaxCode text.
        ''' </summary>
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

        ''' <summary>
        ''' Double view of TaxPercent.
        ''' </summary>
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
        ''' Integer view of CostCodeID, read with no Try wrapper.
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

        ''' <summary>
        ''' String view of the CostCode text.
        ''' </summary>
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

        ''' <summary>
        ''' String view of the cost code description.
        ''' </summary>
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
        ''' Integer view of CurrencyID. DBNull raises StrongTypingException.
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

        ''' <summary>
        ''' String view of the Currency text.
        ''' </summary>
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

        ''' <summary>
        ''' Integer view of PaymentTermsID.
        ''' </summary>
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

        ''' <summary>
        ''' String view of the PaymentTerms text.
        ''' </summary>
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

        ''' <summary>
        ''' Integer view of AdditionTemplateID. It throws while the cell is DBNull.
        ''' </summary>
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

        ''' <summary>
        ''' String view of the template name.
        ''' </summary>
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

        ''' <summary>
        ''' Integer view of the template's facility identifier.
        ''' </summary>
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
        ''' String view of RelationKey.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RelationKey() As String
            Get
                Try
                    Return CType(Me(Me.tableAddition.RelationKeyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RelationKey' in table 'Addition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAddition.RelationKeyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Guard for the Description getter. True means reading Description would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAddition.DescriptionColumn)
        End Function

        ''' <summary>
        ''' Clears Description to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableAddition.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Reference getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsReferenceNull() As Boolean
            Return Me.IsNull(Me.tableAddition.ReferenceColumn)
        End Function

        ''' <summary>
        ''' Clears Reference to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetReferenceNull()
            Me(Me.tableAddition.ReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the ExchangeRate getter. A stored rate of 0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsExchangeRateNull() As Boolean
            Return Me.IsNull(Me.tableAddition.ExchangeRateColumn)
        End Function

        ''' <summary>
        ''' Clears ExchangeRate to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetExchangeRateNull()
            Me(Me.tableAddition.ExchangeRateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the ItemInventoryTrackingGuidID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsItemInventoryTrackingGuidIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.ItemInventoryTrackingGuidIDColumn)
        End Function

        ''' <summary>
        ''' Clears the tracking identifier to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetItemInventoryTrackingGuidIDNull()
            Me(Me.tableAddition.ItemInventoryTrackingGuidIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Unit getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableAddition.UnitColumn)
        End Function

        ''' <summary>
        ''' Clears Unit to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetUnitNull()
            Me(Me.tableAddition.UnitColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Value getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tableAddition.ValueColumn)
        End Function

        ''' <summary>
        ''' Clears Value to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetValueNull()
            Me(Me.tableAddition.ValueColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Supplier getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsSupplierNull() As Boolean
            Return Me.IsNull(Me.tableAddition.SupplierColumn)
        End Function

        ''' <summary>
        ''' Clears Supplier to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetSupplierNull()
            Me(Me.tableAddition.SupplierColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the AddressID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAddressIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.AddressIDColumn)
        End Function

        ''' <summary>
        ''' Clears AddressID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAddressIDNull()
            Me(Me.tableAddition.AddressIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Line1 getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine1Null() As Boolean
            Return Me.IsNull(Me.tableAddition.Line1Column)
        End Function

        ''' <summary>
        ''' Clears Line1 to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine1Null()
            Me(Me.tableAddition.Line1Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Line2 getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine2Null() As Boolean
            Return Me.IsNull(Me.tableAddition.Line2Column)
        End Function

        ''' <summary>
        ''' Clears Line2 to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine2Null()
            Me(Me.tableAddition.Line2Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Line3 getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine3Null() As Boolean
            Return Me.IsNull(Me.tableAddition.Line3Column)
        End Function

        ''' <summary>
        ''' Clears Line3 to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine3Null()
            Me(Me.tableAddition.Line3Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Line4 getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsLine4Null() As Boolean
            Return Me.IsNull(Me.tableAddition.Line4Column)
        End Function

        ''' <summary>
        ''' Clears Line4 to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetLine4Null()
            Me(Me.tableAddition.Line4Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Postcode getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPostcodeNull() As Boolean
            Return Me.IsNull(Me.tableAddition.PostcodeColumn)
        End Function

        ''' <summary>
        ''' Clears Postcode to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPostcodeNull()
            Me(Me.tableAddition.PostcodeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Country getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CountryColumn)
        End Function

        ''' <summary>
        ''' Clears Country to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCountryNull()
            Me(Me.tableAddition.CountryColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the TaxCodeID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxCodeIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.TaxCodeIDColumn)
        End Function

        ''' <summary>
        ''' Clears TaxCodeID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxCodeIDNull()
            Me(Me.tableAddition.TaxCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the TaxCode getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxCodeNull() As Boolean
            Return Me.IsNull(Me.tableAddition.TaxCodeColumn)
        End Function

        ''' <summary>
        ''' Clears TaxCode to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxCodeNull()
            Me(Me.tableAddition.TaxCodeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the TaxPercent getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTaxPercentNull() As Boolean
            Return Me.IsNull(Me.tableAddition.TaxPercentColumn)
        End Function

        ''' <summary>
        ''' Clears TaxPercent to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetTaxPercentNull()
            Me(Me.tableAddition.TaxPercentColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the CostCode getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCostCodeNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CostCodeColumn)
        End Function

        ''' <summary>
        ''' Clears CostCode to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCostCodeNull()
            Me(Me.tableAddition.CostCodeColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the CostCodeDescription getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCostCodeDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CostCodeDescriptionColumn)
        End Function

        ''' <summary>
        ''' Clears CostCodeDescription to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCostCodeDescriptionNull()
            Me(Me.tableAddition.CostCodeDescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the CurrencyID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCurrencyIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CurrencyIDColumn)
        End Function

        ''' <summary>
        ''' Clears CurrencyID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCurrencyIDNull()
            Me(Me.tableAddition.CurrencyIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the Currency getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCurrencyNull() As Boolean
            Return Me.IsNull(Me.tableAddition.CurrencyColumn)
        End Function

        ''' <summary>
        ''' Clears Currency to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetCurrencyNull()
            Me(Me.tableAddition.CurrencyColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the PaymentTermsID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPaymentTermsIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.PaymentTermsIDColumn)
        End Function

        ''' <summary>
        ''' Clears PaymentTermsID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPaymentTermsIDNull()
            Me(Me.tableAddition.PaymentTermsIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the PaymentTerms getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsPaymentTermsNull() As Boolean
            Return Me.IsNull(Me.tableAddition.PaymentTermsColumn)
        End Function

        ''' <summary>
        ''' Clears PaymentTerms to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetPaymentTermsNull()
            Me(Me.tableAddition.PaymentTermsColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the AdditionTemplateID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAdditionTemplateIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.AdditionTemplateIDColumn)
        End Function

        ''' <summary>
        ''' Clears AdditionTemplateID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAdditionTemplateIDNull()
            Me(Me.tableAddition.AdditionTemplateIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the AdditionTemplateName getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAdditionTemplateNameNull() As Boolean
            Return Me.IsNull(Me.tableAddition.AdditionTemplateNameColumn)
        End Function

        ''' <summary>
        ''' Clears AdditionTemplateName to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAdditionTemplateNameNull()
            Me(Me.tableAddition.AdditionTemplateNameColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the AdditionTemplateFacilityID getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsAdditionTemplateFacilityIDNull() As Boolean
            Return Me.IsNull(Me.tableAddition.AdditionTemplateFacilityIDColumn)
        End Function

        ''' <summary>
        ''' Clears AdditionTemplateFacilityID to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetAdditionTemplateFacilityIDNull()
            Me(Me.tableAddition.AdditionTemplateFacilityIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Guard for the RelationKey getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsRelationKeyNull() As Boolean
            Return Me.IsNull(Me.tableAddition.RelationKeyColumn)
        End Function

        ''' <summary>
        ''' Clears RelationKey to DBNull. A column that disallows nulls rejects this with
        ''' NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub SetRelationKeyNull()
            Me(Me.tableAddition.RelationKeyColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class AdditionRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The Addition row the event reports, fixed at construction.
        ''' </summary>
        Private eventRow As AdditionRow

        ''' <summary>
        ''' The DataRowAction describing the change to the Addition row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Captures the row and action once. Handlers of any of the four Addition events see the
        ''' same pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As AdditionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Typed Addition row for handlers. After a completed delete its current values can no
        ''' longer be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As AdditionRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The action recorded when the event arguments were built.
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
