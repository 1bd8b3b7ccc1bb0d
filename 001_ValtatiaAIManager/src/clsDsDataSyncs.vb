' Provides a typed DataSet that holds one table named "DataSyncs", of type
' clsDbDataSyncs.clsDtDataSyncs, and keeps a cached field pointing at that table. A new instance
' builds its schema through InitClass. A deserialized instance rebuilds its schema from binary
' data, from an embedded XML schema, or through the base schema reader. ReadXmlSerializable uses
' the same split. InitVars refreshes the cached field after each rebuild, after a clone and after
' a table is removed. GetTypedDataSetSchema adds the schema to an XmlSchemaSet unless a
' byte-identical schema is already registered there.
Option Strict Off
Option Explicit On

Friend Class clsDsDataSyncs
    Inherits DataSet

    ''' <summary>
    ''' Only InitClass and InitVars set this field, so it is Nothing when a deserialized schema has
    ''' no "DataSyncs" table.
    ''' </summary>
    Private dtDataSyncs As clsDbDataSyncs.clsDtDataSyncs
    Private _schemaSerializationMode As SchemaSerializationMode = SchemaSerializationMode.IncludeSchema

    <System.Diagnostics.DebuggerStepThrough()>
    Public Sub New()
        ' The handlers are attached after InitClass, so adding the initial table does not reach
        ' SchemaChanged.
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        ' Passing False means the base constructor does not build the schema, so the branches
        ' below must do it.
        MyBase.New(info, context, False)
        Dim strSchema As String
        If (Me.IsBinarySerialized(info, context) = True) Then
            ' The binary path already has its tables restored, so InitVars(False) only picks up
            ' the table reference and skips the table's own InitVars.
            Me.InitVars(False)
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
        Else
            strSchema = CType(info.GetValue("XmlSchema", GetType(String)), String)
            ' Wrapping the "DataSyncs" table in the typed class before Merge lets the merged rows
            ' land in the typed table instead of in a plain DataTable.
            If (Me.DetermineSchemaSerializationMode(info, context) = SchemaSerializationMode.IncludeSchema) Then
                Dim ds As New DataSet()
                ds.ReadXmlSchema(New Xml.XmlTextReader(New IO.StringReader(strSchema)))
                If (Not (ds.Tables("DataSyncs")) Is Nothing) Then
                    MyBase.Tables.Add(New clsDbDataSyncs.clsDtDataSyncs(ds.Tables("DataSyncs")))
                End If
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' MissingSchemaAction.Add keeps any extra tables or columns found in the incoming
                ' schema.
                Me.Merge(ds, False, Data.MissingSchemaAction.Add)
                Me.InitVars()
            Else
                Me.ReadXmlSchema(New Xml.XmlTextReader(New IO.StringReader(strSchema)))
            End If
            ' Row data is loaded only after the schema exists, so the rows have columns to fill.
            Me.GetSerializationData(info, context)
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End If
    End Sub


    ''' <summary>
    ''' Returns Nothing when no "DataSyncs" table is present.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)>
    Public ReadOnly Property DataSyncs As clsDbDataSyncs.clsDtDataSyncs
        Get
            Return Me.dtDataSyncs
        End Get
    End Property


    <System.ComponentModel.BrowsableAttribute(True), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>
    Public Overrides Property SchemaSerializationMode As SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = Value
        End Set
    End Property


    ''' <summary>
    ''' Shadows this property only to hide it from designer serialization; it returns the same
    ''' collection as the base.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Shadows ReadOnly Property Tables As DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property


    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Shadows ReadOnly Property Relations As DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <System.Diagnostics.DebuggerStepThrough()>
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Public Overrides Function Clone() As DataSet
        Dim clone1 As clsDsDataSyncs
        ' The base copy carries the schema, and InitVars points the clone's field at the clone's
        ' own table rather than at this instance's table.
        clone1 = CType(MyBase.Clone, clsDsDataSyncs)
        clone1.InitVars()
        clone1.SchemaSerializationMode = Me.SchemaSerializationMode
        Return clone1
    End Function

    <System.Diagnostics.DebuggerStepThrough()>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerStepThrough()>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerStepThrough()>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Xml.XmlReader)
        ' Reset clears the current tables first, so the read replaces the contents instead of
        ' adding to them, and the steps then mirror the embedded-schema constructor path.
        If (Me.DetermineSchemaSerializationMode(reader) = SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As New DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DataSyncs")) Is Nothing) Then
                MyBase.Tables.Add(New clsDbDataSyncs.clsDtDataSyncs(ds.Tables("DataSyncs")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Protected Overrides Function GetSchemaSerializable() As Xml.Schema.XmlSchema
        ' The stream is rewound to 0 after writing, because XmlSchema.Read must start at the
        ' beginning or it would find no input.
        Dim stream As New IO.MemoryStream()
        Me.WriteXmlSchema(New Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Xml.Schema.XmlSchema.Read(New Xml.XmlTextReader(stream), Nothing)
    End Function

    <System.Diagnostics.DebuggerStepThrough()>
    Friend Overloads Sub InitVars()
        ' The parameterless form always runs the table's InitVars as well.
        Me.InitVars(True)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' CType returns Nothing when the table is absent, but it throws when a "DataSyncs" table
        ' exists that is not the typed class.
        Me.dtDataSyncs = CType(MyBase.Tables("DataSyncs"), clsDbDataSyncs.clsDtDataSyncs)
        If initTable = True Then
            If (Not (Me.dtDataSyncs) Is Nothing) Then
                Me.dtDataSyncs.InitVars()
            End If
        End If
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitClass()
        ' The dataset name and namespace set here become the schema's target namespace, which
        ' GetTypedDataSetSchema looks up.
        Me.DataSetName = "DataSyncs"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSyncs.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        Me.dtDataSyncs = New clsDbDataSyncs.clsDtDataSyncs()
        MyBase.Tables.Add(Me.dtDataSyncs)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Function ShouldSerializeDataSyncs() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals refresh the field, so removing "DataSyncs" leaves the field as Nothing.
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Xml.Schema.XmlSchemaSet) As Xml.Schema.XmlSchemaComplexType
        ' The returned type is a sequence holding a single xs:any in this dataset's namespace, so
        ' callers refer to the full schema placed in the set.
        Dim ds As New clsDsDataSyncs()
        Dim type As New Xml.Schema.XmlSchemaComplexType()
        Dim sequence As New Xml.Schema.XmlSchemaSequence()
        Dim any As New Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A matching schema is found by serializing both schemas and comparing them byte by byte.
        ' For example, two writes of 900 bytes each are compared until a pair of bytes differs or
        ' the end is reached.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As New IO.MemoryStream()
            Dim s2 As New IO.MemoryStream()
            Try
                Dim schema As Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Xml.Schema.XmlSchema)
                    ' SetLength(0) clears the previous candidate's bytes before the next schema is
                    ' written.
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' ReadByte moves both streams forward by one byte. On the first mismatch
                        ' the loop stops with the position below the length, so the match test
                        ' fails.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            ' The schemas are identical, so the set is left unchanged.
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when the namespace is absent from the set or no registered schema matched byte
        ' for byte.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Signature for handlers of row-change events raised with the table's row-change event
    ''' arguments.
    ''' </summary>
    Public Delegate Sub DataSyncsRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDbDataSyncs.clsDtDataSyncsRowChangeEventArgs)

End Class
