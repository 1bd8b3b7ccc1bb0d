Option Strict Off
Option Explicit On
Partial Friend NotInheritable Class clsDbOrderDetails
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Friend Class clsDtOrderDetails
        Inherits Global.System.Data.TypedTableBase(Of clsDrOrderDetails)
        
        Private m_dcID As Global.System.Data.DataColumn
        
        Private m_dcOrderID As Global.System.Data.DataColumn
        
        Private m_dcOrderNumber As Global.System.Data.DataColumn
        
        Private m_dcItemID As Global.System.Data.DataColumn
        
        Private m_dcItemNumber As Global.System.Data.DataColumn
        
        Private m_dcItemName As Global.System.Data.DataColumn
        
        Private m_dcQty As Global.System.Data.DataColumn
        
        Private m_dcDateCreated As Global.System.Data.DataColumn
        
        Public Event OrderDetailsRowChanging As OrderDetailsRowChangeEventHandler
        
        Public Event OrderDetailsRowChanged As OrderDetailsRowChangeEventHandler
        
        Public Event OrderDetailsRowDeleting As OrderDetailsRowChangeEventHandler
        
        Public Event OrderDetailsRowDeleted As OrderDetailsRowChangeEventHandler
        
        Friend Sub InitVars()
            Me.m_dcID = MyBase.Columns("ID")
            Me.m_dcOrderID = MyBase.Columns("OrderID")
            Me.m_dcOrderNumber = MyBase.Columns("OrderNumber")
            Me.m_dcItemID = MyBase.Columns("ItemID")
            Me.m_dcItemNumber = MyBase.Columns("ItemNumber")
            Me.m_dcItemName = MyBase.Columns("ItemName")
            Me.m_dcQty = MyBase.Columns("Qty")
            Me.m_dcDateCreated = MyBase.Columns("DateCreated")
        End Sub
        
        Private Sub InitClass()
            Me.m_dcID = New Global.System.Data.DataColumn("ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            Me.m_dcID.AllowDBNull = false
            MyBase.Columns.Add(Me.m_dcID)
            Me.m_dcOrderID = New Global.System.Data.DataColumn("OrderID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            Me.m_dcOrderID.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcOrderID)
            Me.m_dcOrderNumber = New Global.System.Data.DataColumn("OrderNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.m_dcOrderNumber.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcOrderNumber)
            Me.m_dcItemID = New Global.System.Data.DataColumn("ItemID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            Me.m_dcItemID.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcItemID)
            Me.m_dcItemNumber = New Global.System.Data.DataColumn("ItemNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.m_dcItemNumber.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcItemNumber)
            Me.m_dcItemName = New Global.System.Data.DataColumn("ItemName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.m_dcItemName.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcItemName)
            Me.m_dcQty = New Global.System.Data.DataColumn("Qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.m_dcQty.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcQty)
            Me.m_dcDateCreated = New Global.System.Data.DataColumn("DateCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.m_dcDateCreated.AllowDBNull = true
            MyBase.Columns.Add(Me.m_dcDateCreated)
        End Sub
        
        Public Function NewOrderDetailsRow() As clsDrOrderDetails
            Return CType(Me.NewRow,clsDrOrderDetails)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New clsDrOrderDetails(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(clsDrOrderDetails)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.OrderDetailsRowChangedEvent) Is Nothing) Then
                RaiseEvent OrderDetailsRowChanged(Me, New clsDtOrderDetailsRowChangeEventArgs(CType(e.Row,clsDrOrderDetails), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.OrderDetailsRowChangingEvent) Is Nothing) Then
                RaiseEvent OrderDetailsRowChanging(Me, New clsDtOrderDetailsRowChangeEventArgs(CType(e.Row,clsDrOrderDetails), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.OrderDetailsRowDeletedEvent) Is Nothing) Then
                RaiseEvent OrderDetailsRowDeleted(Me, New clsDtOrderDetailsRowChangeEventArgs(CType(e.Row,clsDrOrderDetails), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.OrderDetailsRowDeletingEvent) Is Nothing) Then
                RaiseEvent OrderDetailsRowDeleting(Me, New clsDtOrderDetailsRowChangeEventArgs(CType(e.Row,clsDrOrderDetails), e.Action))
            End If
        End Sub
        
        Public Sub RemoveOrderDetailsRow(ByVal row As clsDrOrderDetails)
            Me.Rows.Remove(row)
        End Sub
        
        Public Delegate Sub OrderDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtOrderDetailsRowChangeEventArgs)
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Friend Class clsDtOrderDetailsRowChangeEventArgs
        Inherits Global.System.EventArgs
        
        Private eventRow As clsDrOrderDetails
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As clsDrOrderDetails, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As clsDrOrderDetails
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Friend Class clsDrOrderDetails
        Inherits Global.System.Data.DataRow
        
        Private m_dtOrderDetails As clsDtOrderDetails
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_dtOrderDetails = CType(Me.Table,clsDtOrderDetails)
        End Sub
        
        Public Property ID() As Global.System.Guid
            Get
                Return CType(Me(Me.m_dtOrderDetails.IDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.m_dtOrderDetails.IDColumn) = value
            End Set
        End Property
        
        Public Property OrderID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.m_dtOrderDetails.OrderIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtOrderDetails.OrderIDColumn) = value
            End Set
        End Property
        
        Public Function IsOrderIDNull() As Boolean
            Return Me.IsNull(Me.m_dtOrderDetails.OrderIDColumn)
        End Function
        
        Public Sub SetOrderIDNull()
            Me(Me.m_dtOrderDetails.OrderIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property OrderNumber() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtOrderDetails.OrderNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderNumber' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtOrderDetails.OrderNumberColumn) = value
            End Set
        End Property
        
        Public Function IsOrderNumberNull() As Boolean
            Return Me.IsNull(Me.m_dtOrderDetails.OrderNumberColumn)
        End Function
        
        Public Sub SetOrderNumberNull()
            Me(Me.m_dtOrderDetails.OrderNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ItemID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.m_dtOrderDetails.ItemIDColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtOrderDetails.ItemIDColumn) = value
            End Set
        End Property
        
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.m_dtOrderDetails.ItemIDColumn)
        End Function
        
        Public Sub SetItemIDNull()
            Me(Me.m_dtOrderDetails.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ItemNumber() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtOrderDetails.ItemNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNumber' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtOrderDetails.ItemNumberColumn) = value
            End Set
        End Property
        
        Public Function IsItemNumberNull() As Boolean
            Return Me.IsNull(Me.m_dtOrderDetails.ItemNumberColumn)
        End Function
        
        Public Sub SetItemNumberNull()
            Me(Me.m_dtOrderDetails.ItemNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property ItemName() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtOrderDetails.ItemNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemName' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtOrderDetails.ItemNameColumn) = value
            End Set
        End Property
        
        Public Function IsItemNameNull() As Boolean
            Return Me.IsNull(Me.m_dtOrderDetails.ItemNameColumn)
        End Function
        
        Public Sub SetItemNameNull()
            Me(Me.m_dtOrderDetails.ItemNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property Qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.m_dtOrderDetails.QtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtOrderDetails.QtyColumn) = value
            End Set
        End Property
        
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.m_dtOrderDetails.QtyColumn)
        End Function
        
        Public Sub SetQtyNull()
            Me(Me.m_dtOrderDetails.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Property DateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtOrderDetails.DateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateCreated' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtOrderDetails.DateCreatedColumn) = value
            End Set
        End Property
        
        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull(Me.m_dtOrderDetails.DateCreatedColumn)
        End Function
        
        Public Sub SetDateCreatedNull()
            Me(Me.m_dtOrderDetails.DateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class

Friend Class clsDsOrderDetails
    Inherits Global.System.Data.DataSet
    
    Private dtOrderDetails As clsDbOrderDetails.clsDtOrderDetails
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("OrderDetails")) Is Nothing) Then
                MyBase.Tables.Add(New clsDbOrderDetails.clsDtOrderDetails(ds.Tables("OrderDetails")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OrderDetails() As clsDbOrderDetails.clsDtOrderDetails
        Get
            Return Me.dtOrderDetails
        End Get
    End Property
    
    <Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As clsDsOrderDetails = CType(MyBase.Clone,clsDsOrderDetails)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("OrderDetails")) Is Nothing) Then
                MyBase.Tables.Add(New clsDbOrderDetails.clsDtOrderDetails(ds.Tables("OrderDetails")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.dtOrderDetails = CType(MyBase.Tables("OrderDetails"),clsDbOrderDetails.clsDtOrderDetails)
        If (initTable = true) Then
            If (Not (Me.dtOrderDetails) Is Nothing) Then
                Me.dtOrderDetails.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Private Sub InitClass()
        Me.DataSetName = "OrderDetails"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/OrderDetails.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.dtOrderDetails = New clsDbOrderDetails.clsDtOrderDetails()
        MyBase.Tables.Add(Me.dtOrderDetails)
    End Sub
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Private Function ShouldSerializeOrderDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As clsDsOrderDetails = New clsDsOrderDetails()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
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
    
    Public Delegate Sub OrderDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDbOrderDetails.clsDtOrderDetailsRowChangeEventArgs)
End Class
