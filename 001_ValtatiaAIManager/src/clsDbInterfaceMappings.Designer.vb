Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.Common

Partial Friend NotInheritable Class clsDbInterfaceMappings
    
    Partial Friend Class clsDtInterfaceMappings
        Inherits TypedTableBase(Of clsDrInterfaceMappings)
        
        Private m_dcID As DataColumn
        
        Private m_dcInterfaceID As DataColumn
        
        Private m_dcMappingTypeID As DataColumn
        
        Private m_dcSourceValue As DataColumn
        
        Private m_dcSourceDesc As DataColumn
        
        Private m_dcDestinationValue As DataColumn
        
        Private m_dcDestinationDesc As DataColumn
        
        Public Overrides Function Clone() As DataTable
            Dim cln As clsDtInterfaceMappings = CType(MyBase.Clone, clsDtInterfaceMappings)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As DataTable
            Return New clsDtInterfaceMappings()
        End Function
        
        Friend Sub InitVars()
            Me.m_dcID = MyBase.Columns("ID")
            Me.m_dcInterfaceID = MyBase.Columns("InterfaceID")
            Me.m_dcMappingTypeID = MyBase.Columns("MappingTypeID")
            Me.m_dcSourceValue = MyBase.Columns("SourceValue")
            Me.m_dcSourceDesc = MyBase.Columns("SourceDesc")
            Me.m_dcDestinationValue = MyBase.Columns("DestinationValue")
            Me.m_dcDestinationDesc = MyBase.Columns("DestinationDesc")
        End Sub
        
        Private Sub InitClass()
            Me.m_dcID = New DataColumn("ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            Me.m_dcID.AllowDBNull = false
            MyBase.Columns.Add(Me.m_dcID)
            Me.m_dcInterfaceID = New DataColumn("InterfaceID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.m_dcInterfaceID.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcInterfaceID)
            Me.m_dcMappingTypeID = New DataColumn("MappingTypeID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.m_dcMappingTypeID.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcMappingTypeID)
            Me.m_dcSourceValue = New DataColumn("SourceValue", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.m_dcSourceValue.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcSourceValue)
            Me.m_dcSourceDesc = New DataColumn("SourceDesc", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.m_dcSourceDesc.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcSourceDesc)
            Me.m_dcDestinationValue = New DataColumn("DestinationValue", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.m_dcDestinationValue.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcDestinationValue)
            Me.m_dcDestinationDesc = New DataColumn("DestinationDesc", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.m_dcDestinationDesc.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcDestinationDesc)
        End Sub
        
        Public Function NewInterfaceMappingsRow() As clsDrInterfaceMappings
            Return CType(Me.NewRow,clsDrInterfaceMappings)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New clsDrInterfaceMappings(builder)
        End Function
        
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(clsDrInterfaceMappings)
        End Function
        
        Protected Overrides Sub OnRowChanged(e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.InterfaceMappingsRowChangedEvent) Is Nothing) Then
                RaiseEvent InterfaceMappingsRowChanged(Me, New clsDtInterfaceMappingsRowChangeEventArgs(CType(e.Row,clsDrInterfaceMappings), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.InterfaceMappingsRowChangingEvent) Is Nothing) Then
                RaiseEvent InterfaceMappingsRowChanging(Me, New clsDtInterfaceMappingsRowChangeEventArgs(CType(e.Row,clsDrInterfaceMappings), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.InterfaceMappingsRowDeletedEvent) Is Nothing) Then
                RaiseEvent InterfaceMappingsRowDeleted(Me, New clsDtInterfaceMappingsRowChangeEventArgs(CType(e.Row,clsDrInterfaceMappings), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.InterfaceMappingsRowDeletingEvent) Is Nothing) Then
                RaiseEvent InterfaceMappingsRowDeleting(Me, New clsDtInterfaceMappingsRowChangeEventArgs(CType(e.Row,clsDrInterfaceMappings), e.Action))
            End If
        End Sub
        
        Public Sub RemoveInterfaceMappingsRow(row As clsDrInterfaceMappings)
            Me.Rows.Remove(row)
        End Sub
        
        Public Event InterfaceMappingsRowChanging As InterfaceMappingsRowChangeEventHandler
        
        Public Event InterfaceMappingsRowChanged As InterfaceMappingsRowChangeEventHandler
        
        Public Event InterfaceMappingsRowDeleting As InterfaceMappingsRowChangeEventHandler
        
        Public Event InterfaceMappingsRowDeleted As InterfaceMappingsRowChangeEventHandler
        
        Public Delegate Sub InterfaceMappingsRowChangeEventHandler (sender As Object, e As clsDtInterfaceMappingsRowChangeEventArgs)
        
    End Class
    
    Friend Class clsDrInterfaceMappings
        Inherits DataRow
        
        Private m_dtInterfaceMappings As clsDtInterfaceMappings
        
        Friend Sub New(rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_dtInterfaceMappings = CType(Me.Table,clsDtInterfaceMappings)
        End Sub
        
        Public Property ID() As System.Guid
            Get
                Return CType(Me(Me.m_dtInterfaceMappings.IDColumn),System.Guid)
            End Get
            Set
                Me(Me.m_dtInterfaceMappings.IDColumn) = value
            End Set
        End Property
        
        Public Property InterfaceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtInterfaceMappings.InterfaceIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'InterfaceID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtInterfaceMappings.InterfaceIDColumn) = value
            End Set
        End Property
        
        Public Function IsInterfaceIDNull() As Boolean
            Return Me.IsNull(Me.m_dtInterfaceMappings.InterfaceIDColumn)
        End Function
        
        Public Sub SetInterfaceIDNull()
            Me(Me.m_dtInterfaceMappings.InterfaceIDColumn) = System.Convert.DBNull
        End Sub
        
        Public Property MappingTypeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtInterfaceMappings.MappingTypeIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MappingTypeID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtInterfaceMappings.MappingTypeIDColumn) = value
            End Set
        End Property
        
        Public Function IsMappingTypeIDNull() As Boolean
            Return Me.IsNull(Me.m_dtInterfaceMappings.MappingTypeIDColumn)
        End Function
        
        Public Sub SetMappingTypeIDNull()
            Me(Me.m_dtInterfaceMappings.MappingTypeIDColumn) = System.Convert.DBNull
        End Sub
        
        Public Property SourceValue() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtInterfaceMappings.SourceValueColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SourceValue' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtInterfaceMappings.SourceValueColumn) = value
            End Set
        End Property
        
        Public Function IsSourceValueNull() As Boolean
            Return Me.IsNull(Me.m_dtInterfaceMappings.SourceValueColumn)
        End Function
        
        Public Sub SetSourceValueNull()
            Me(Me.m_dtInterfaceMappings.SourceValueColumn) = System.Convert.DBNull
        End Sub
        
        Public Property SourceDesc() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtInterfaceMappings.SourceDescColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SourceDesc' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtInterfaceMappings.SourceDescColumn) = value
            End Set
        End Property
        
        Public Function IsSourceDescNull() As Boolean
            Return Me.IsNull(Me.m_dtInterfaceMappings.SourceDescColumn)
        End Function
        
        Public Sub SetSourceDescNull()
            Me(Me.m_dtInterfaceMappings.SourceDescColumn) = System.Convert.DBNull
        End Sub
        
        Public Property DestinationValue() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtInterfaceMappings.DestinationValueColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DestinationValue' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtInterfaceMappings.DestinationValueColumn) = value
            End Set
        End Property
        
        Public Function IsDestinationValueNull() As Boolean
            Return Me.IsNull(Me.m_dtInterfaceMappings.DestinationValueColumn)
        End Function
        
        Public Sub SetDestinationValueNull()
            Me(Me.m_dtInterfaceMappings.DestinationValueColumn) = System.Convert.DBNull
        End Sub
        
        Public Property DestinationDesc() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtInterfaceMappings.DestinationDescColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DestinationDesc' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtInterfaceMappings.DestinationDescColumn) = value
            End Set
        End Property
        
        Public Function IsDestinationDescNull() As Boolean
            Return Me.IsNull(Me.m_dtInterfaceMappings.DestinationDescColumn)
        End Function
        
        Public Sub SetDestinationDescNull()
            Me(Me.m_dtInterfaceMappings.DestinationDescColumn) = System.Convert.DBNull
        End Sub
        
    End Class
    
    Friend Class clsDtInterfaceMappingsRowChangeEventArgs
        Inherits EventArgs
        
        Private eventRow As clsDrInterfaceMappings
        
        Private eventAction As DataRowAction
        
        Public Sub New(row As clsDrInterfaceMappings, action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As clsDrInterfaceMappings
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
        
    End Class
    
End Class

Friend Class clsDsInterfaceMappings
    Inherits DataSet
    
    Private dtInterfaceMappings As clsDbInterfaceMappings.clsDtInterfaceMappings
    
    Private _schemaSerializationMode As SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As DataSet = New DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("InterfaceMappings")) Is Nothing) Then
                MyBase.Tables.Add(New clsDbInterfaceMappings.clsDtInterfaceMappings(ds.Tables("InterfaceMappings")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InterfaceMappings() As clsDbInterfaceMappings.clsDtInterfaceMappings
        Get
            Return Me.dtInterfaceMappings
        End Get
    End Property
    
    <System.ComponentModel.BrowsableAttribute(true),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Overrides Function Clone() As DataSet
        Dim cln As clsDsInterfaceMappings = CType(MyBase.Clone, clsDsInterfaceMappings)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As DataSet = New DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("InterfaceMappings")) Is Nothing) Then
                MyBase.Tables.Add(New clsDbInterfaceMappings.clsDtInterfaceMappings(ds.Tables("InterfaceMappings")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Friend Overloads Sub InitVars(initTable As Boolean)
        Me.dtInterfaceMappings = CType(MyBase.Tables("InterfaceMappings"),clsDbInterfaceMappings.clsDtInterfaceMappings)
        If (initTable = true) Then
            If (Not (Me.dtInterfaceMappings) Is Nothing) Then
                Me.dtInterfaceMappings.InitVars
            End If
        End If
    End Sub
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Private Sub InitClass()
        Me.DataSetName = "InterfaceMappings"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/InterfaceMappings.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.dtInterfaceMappings = New clsDbInterfaceMappings.clsDtInterfaceMappings()
        MyBase.Tables.Add(Me.dtInterfaceMappings)
    End Sub
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Private Function ShouldSerializeInterfaceMappings() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Private Sub SchemaChanged(sender As Object, e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Shared Function GetTypedDataSetSchema(xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim ds As clsDsInterfaceMappings = New clsDsInterfaceMappings()
        Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
        Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Try 
                Dim schema As System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub InterfaceMappingsRowChangeEventHandler (sender As Object, e As clsDbInterfaceMappings.clsDtInterfaceMappingsRowChangeEventArgs)
    
End Class
