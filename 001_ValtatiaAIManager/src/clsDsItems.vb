' Wraps a DataSet around one table named "Items", typed as clsDbItems.clsDtItems and cached in
' dtItems so the Items property returns it without a lookup. Construction, cloning,
' deserialization and XML reading all end by calling InitVars, which re-reads Tables("Items") and
' refreshes that cache. Handlers on the Tables and Relations collections re-run InitVars after a
' removal so the cache does not go stale. GetTypedDataSetSchema describes the set to schema
' consumers and adds its schema to a shared set only when no byte-identical copy is already there.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

Friend Class clsDsItems
    Inherits DataSet

    ''' <summary>
    ''' Holds Nothing whenever Tables has no table named "Items", for example right after Reset.
    ''' </summary>
    Private dtItems As clsDbItems.clsDtItems

    ''' <summary>
    ''' Starts as IncludeSchema, which makes deserialization rebuild the table from the embedded
    ''' schema string.
    ''' </summary>
    Private _schemaSerializationMode As SchemaSerializationMode = SchemaSerializationMode.IncludeSchema

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        AddHandler MyBase.Tables.CollectionChanged, AddressOf Me.SchemaChanged
        AddHandler MyBase.Relations.CollectionChanged, AddressOf Me.SchemaChanged
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' Passing False leaves schema rebuilding to this constructor. For binary data the base has
        ' already restored the tables, so InitVars(False) only recaches the reference and skips
        ' the table's own InitVars.
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            AddHandler MyBase.Tables.CollectionChanged, AddressOf Me.SchemaChanged
            AddHandler MyBase.Relations.CollectionChanged, AddressOf Me.SchemaChanged
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' With IncludeSchema, the schema is parsed into a scratch DataSet. Its Items table is
        ' wrapped in the typed class, its set-level settings are copied, and Merge with
        ' MissingSchemaAction.Add brings in any other tables. Otherwise the schema is read
        ' directly into this set.
        If (Me.DetermineSchemaSerializationMode(info, context) = SchemaSerializationMode.IncludeSchema) Then
            Dim ds As DataSet = New DataSet()
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Items")) Is Nothing) Then
                MyBase.Tables.Add(New clsDbItems.clsDtItems(ds.Tables("Items")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema exists. The handlers are attached last.
        Me.GetSerializationData(info, context)
        AddHandler MyBase.Tables.CollectionChanged, AddressOf Me.SchemaChanged
        AddHandler Me.Relations.CollectionChanged, AddressOf Me.SchemaChanged
    End Sub

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Items() As clsDbItems.clsDtItems
        Get
            Return Me.dtItems
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(True), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(value As SchemaSerializationMode)
            Me._schemaSerializationMode = Value
        End Set
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' The base DataSet calls this when it builds a derived set. It repeats the constructor's
        ' table setup but attaches no handlers.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Overrides Function Clone() As DataSet
        ' The clone's cache is refreshed from its own Tables. The serialization mode lives in this
        ' class's field, so it is copied explicitly.
        Dim cln As clsDsItems = CType(MyBase.Clone, clsDsItems)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' False tells designer serialization to skip Tables, because InitClass recreates the table
        ' on construction.
        Return False
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the table made by InitClass so the incoming Items table can replace it.
            ' The removal fires SchemaChanged, so dtItems stays Nothing until the InitVars below.
            Me.Reset()
            Dim ds As DataSet = New DataSet()
            ds.ReadXml(reader)
            If ds.Tables("Items") IsNot Nothing Then
                MyBase.Tables.Add(New clsDbItems.clsDtItems(ds.Tables("Items")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' In the other mode the XML is read into the existing tables and then the cache is
            ' refreshed.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' The stream is rewound to 0 so the reader parses the bytes that were just written instead
        ' of starting at their end.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Friend Overloads Sub InitVars()
        ' This default overload also calls the table's own InitVars.
        Me.InitVars(True)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The lookup goes by name every time, so a replaced table is picked up. A table named
        ' "Items" must be of the typed class for this cast to succeed.
        Me.dtItems = CType(MyBase.Tables("Items"), clsDbItems.clsDtItems)
        If (initTable = True) Then
            If (Not (Me.dtItems) Is Nothing) Then
                Me.dtItems.InitVars()
            End If
        End If
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitClass()
        Me.DataSetName = "Items"
        Me.Prefix = ""
        ' This namespace becomes the schema's target namespace, which GetTypedDataSetSchema uses
        ' to find existing schemas.
        Me.Namespace = "http://tempuri.org/Items.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        Me.dtItems = New clsDbItems.clsDtItems()
        MyBase.Tables.Add(Me.dtItems)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Function ShouldSerializeItems() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals are handled, because the paths that add tables call InitVars themselves.
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the namespace and schema. The returned type is a sequence
        ' holding one xs:any in that namespace.
        Dim ds As clsDsItems = New clsDsItems()
        Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
        Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Each schema already registered for the namespace is written out and compared with this
        ' one. Two 812-byte writes that match at every byte leave s1.Position at 812, and the type
        ' is returned without adding a duplicate.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Try
                Dim schema As System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext()
                    schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                    ' s2 is truncated before each write so bytes from an earlier, longer schema do
                    ' not remain.
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' The scan stops at the first differing byte. Reaching the end of s1 means
                        ' every byte matched.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' Both streams are closed on every exit path, including the early Return.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' This is reached when no identical schema was found, or none existed for the namespace.
        xs.Add(dsSchema)
        Return type
    End Function

    Public Delegate Sub ItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDbItems.clsDtItemsRowChangeEventArgs)

End Class
