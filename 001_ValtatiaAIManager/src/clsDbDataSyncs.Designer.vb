Partial Friend NotInheritable Class clsDbDataSyncs
    Inherits System.Data.DataSet
    
    Partial Friend Class clsDtDataSyncs
        Inherits System.Data.TypedTableBase(Of clsDrDataSyncs)
        
        Private m_dcID As System.Data.DataColumn
        
        Private m_dcInterfaceID As System.Data.DataColumn
        
        Private m_dcObjectEventType As System.Data.DataColumn
        
        Private m_dcObjectDataType As System.Data.DataColumn
        
        Private m_dcObjectDataKey As System.Data.DataColumn
        
        Private m_dcXmlData As System.Data.DataColumn
        
        Private m_dcNoOfFailed As System.Data.DataColumn
        
        Private m_dcIsFailed As System.Data.DataColumn
        
        Private m_dcIsProcessed As System.Data.DataColumn
        
        Private m_dcDateCreated As System.Data.DataColumn
        
        Private m_dcDateFailed As System.Data.DataColumn
        
        Private m_dcDateProcessed As System.Data.DataColumn
        
        Private m_dcSyncedRefID As System.Data.DataColumn
        
        Public Event DataSyncsRowDeleted As DataSyncsRowChangeEventHandler
        
        Public Overloads Sub AddDataSyncsRow(ByVal row As clsDrDataSyncs)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddDataSyncsRow( _
                    ByVal ID As System.Guid, _
                    ByVal InterfaceID As Integer, _
                    ByVal ObjectEventType As Integer, _
                    ByVal ObjectDataType As Integer, _
                    ByVal ObjectDataKey As String, _
                    ByVal XmlData As String, _
                    ByVal NoOfFailed As Integer, _
                    ByVal IsFailed As Boolean, _
                    ByVal IsProcessed As Boolean, _
                    ByVal DateCreated As Date, _
                    ByVal DateFailed As Date, _
                    ByVal DateProcessed As Date, _
                    ByVal SyncedRefID As String) As clsDrDataSyncs
            Dim rowclsDrDataSyncs As clsDrDataSyncs = CType(Me.NewRow,clsDrDataSyncs)
            Dim columnValuesArray() As Object = New Object() {ID, InterfaceID, ObjectEventType, ObjectDataType, ObjectDataKey, XmlData, NoOfFailed, IsFailed, IsProcessed, DateCreated, DateFailed, DateProcessed, SyncedRefID}
            rowclsDrDataSyncs.ItemArray = columnValuesArray
            Me.Rows.Add(rowclsDrDataSyncs)
            Return rowclsDrDataSyncs
        End Function
        
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As clsDtDataSyncs = CType(MyBase.Clone,clsDtDataSyncs)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New clsDtDataSyncs
        End Function
        
        Friend Sub InitVars()
            m_dcID = Me.Columns("ID")
            m_dcInterfaceID = Me.Columns("InterfaceID")
            m_dcObjectEventType = Me.Columns("ObjectEventType")
            m_dcObjectDataType = Me.Columns("ObjectDataType")
            m_dcObjectDataKey = Me.Columns("ObjectDataKey")
            m_dcXmlData = Me.Columns("XmlData")
            m_dcNoOfFailed = Me.Columns("NoOfFailed")
            m_dcIsFailed = Me.Columns("IsFailed")
            m_dcIsProcessed = Me.Columns("IsProcessed")
            m_dcDateCreated = Me.Columns("DateCreated")
            m_dcDateFailed = Me.Columns("DateFailed")
            m_dcDateProcessed = Me.Columns("DateProcessed")
            m_dcSyncedRefID = Me.Columns("SyncedRefID")
        End Sub
        
        Private Sub InitClass()
            m_dcID = New System.Data.DataColumn("ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            m_dcID.AllowDBNull = false
            Me.Columns.Add(m_dcID)
            m_dcInterfaceID = New System.Data.DataColumn("InterfaceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcInterfaceID.AllowDBNull = true
            Me.Columns.Add(m_dcInterfaceID)
            m_dcObjectEventType = New System.Data.DataColumn("ObjectEventType", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcObjectEventType.AllowDBNull = true
            Me.Columns.Add(m_dcObjectEventType)
            m_dcObjectDataType = New System.Data.DataColumn("ObjectDataType", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcObjectDataType.AllowDBNull = true
            Me.Columns.Add(m_dcObjectDataType)
            m_dcObjectDataKey = New System.Data.DataColumn("ObjectDataKey", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcObjectDataKey.AllowDBNull = true
            Me.Columns.Add(m_dcObjectDataKey)
            m_dcXmlData = New System.Data.DataColumn("XmlData", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcXmlData.AllowDBNull = true
            Me.Columns.Add(m_dcXmlData)
            m_dcNoOfFailed = New System.Data.DataColumn("NoOfFailed", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcNoOfFailed.AllowDBNull = true
            Me.Columns.Add(m_dcNoOfFailed)
            m_dcIsFailed = New System.Data.DataColumn("IsFailed", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            m_dcIsFailed.AllowDBNull = true
            Me.Columns.Add(m_dcIsFailed)
            m_dcIsProcessed = New System.Data.DataColumn("IsProcessed", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            m_dcIsProcessed.AllowDBNull = true
            Me.Columns.Add(m_dcIsProcessed)
            m_dcDateCreated = New System.Data.DataColumn("DateCreated", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcDateCreated.AllowDBNull = true
            Me.Columns.Add(m_dcDateCreated)
            m_dcDateFailed = New System.Data.DataColumn("DateFailed", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcDateFailed.AllowDBNull = true
            Me.Columns.Add(m_dcDateFailed)
            m_dcDateProcessed = New System.Data.DataColumn("DateProcessed", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcDateProcessed.AllowDBNull = true
            Me.Columns.Add(m_dcDateProcessed)
            m_dcSyncedRefID = New System.Data.DataColumn("SyncedRefID", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcSyncedRefID.AllowDBNull = true
            Me.Columns.Add(m_dcSyncedRefID)
        End Sub
        
        Public Function NewDataSyncsRow() As clsDrDataSyncs
            Return CType(Me.NewRow,clsDrDataSyncs)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New clsDrDataSyncs(builder)
        End Function
        
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(clsDrDataSyncs)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DataSyncsRowChangedEvent) Is Nothing) Then
                RaiseEvent DataSyncsRowChanged(Me, New clsDtDataSyncsRowChangeEventArgs(CType(e.Row,clsDrDataSyncs), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DataSyncsRowChangingEvent) Is Nothing) Then
                RaiseEvent DataSyncsRowChanging(Me, New clsDtDataSyncsRowChangeEventArgs(CType(e.Row,clsDrDataSyncs), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DataSyncsRowDeletedEvent) Is Nothing) Then
                RaiseEvent DataSyncsRowDeleted(Me, New clsDtDataSyncsRowChangeEventArgs(CType(e.Row,clsDrDataSyncs), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DataSyncsRowDeletingEvent) Is Nothing) Then
                RaiseEvent DataSyncsRowDeleting(Me, New clsDtDataSyncsRowChangeEventArgs(CType(e.Row,clsDrDataSyncs), e.Action))
            End If
        End Sub
        
        Public Sub RemoveDataSyncsRow(ByVal row As clsDrDataSyncs)
            Me.Rows.Remove(row)
        End Sub
        
        Public Delegate Sub DataSyncsRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtDataSyncsRowChangeEventArgs)
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Friend Class clsDrDataSyncs
        Inherits System.Data.DataRow
        
        Private m_dtDataSyncs As clsDtDataSyncs
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_dtDataSyncs = CType(Me.Table,clsDtDataSyncs)
        End Sub
        
        Public Property ID() As System.Guid
            Get
                Return CType(Me(Me.m_dtDataSyncs.IDColumn),System.Guid)
            End Get
            Set
                Me(Me.m_dtDataSyncs.IDColumn) = value
            End Set
        End Property
        
        Public Property InterfaceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.InterfaceIDColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'InterfaceID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.InterfaceIDColumn) = value
            End Set
        End Property
        
        Public Function IsInterfaceIDNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.InterfaceIDColumn)
        End Function
        
        Public Sub SetInterfaceIDNull()
            Me(Me.m_dtDataSyncs.InterfaceIDColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ObjectEventType() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.ObjectEventTypeColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ObjectEventType' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.ObjectEventTypeColumn) = value
            End Set
        End Property
        
        Public Function IsObjectEventTypeNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.ObjectEventTypeColumn)
        End Function
        
        Public Sub SetObjectEventTypeNull()
            Me(Me.m_dtDataSyncs.ObjectEventTypeColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ObjectDataType() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.ObjectDataTypeColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ObjectDataType' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.ObjectDataTypeColumn) = value
            End Set
        End Property
        
        Public Function IsObjectDataTypeNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.ObjectDataTypeColumn)
        End Function
        
        Public Sub SetObjectDataTypeNull()
            Me(Me.m_dtDataSyncs.ObjectDataTypeColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ObjectDataKey() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.ObjectDataKeyColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ObjectDataKey' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.ObjectDataKeyColumn) = value
            End Set
        End Property
        
        Public Function IsObjectDataKeyNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.ObjectDataKeyColumn)
        End Function
        
        Public Sub SetObjectDataKeyNull()
            Me(Me.m_dtDataSyncs.ObjectDataKeyColumn) = System.Convert.DBNull
        End Sub
        
        Public Property XmlData() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.XmlDataColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'XmlData' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.XmlDataColumn) = value
            End Set
        End Property
        
        Public Function IsXmlDataNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.XmlDataColumn)
        End Function
        
        Public Sub SetXmlDataNull()
            Me(Me.m_dtDataSyncs.XmlDataColumn) = System.Convert.DBNull
        End Sub
        
        Public Property NoOfFailed() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.NoOfFailedColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'NoOfFailed' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.NoOfFailedColumn) = value
            End Set
        End Property
        
        Public Function IsNoOfFailedNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.NoOfFailedColumn)
        End Function
        
        Public Sub SetNoOfFailedNull()
            Me(Me.m_dtDataSyncs.NoOfFailedColumn) = System.Convert.DBNull
        End Sub
        
        Public Property IsFailed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.IsFailedColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'IsFailed' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.IsFailedColumn) = value
            End Set
        End Property
        
        Public Function IsIsFailedNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.IsFailedColumn)
        End Function
        
        Public Sub SetIsFailedNull()
            Me(Me.m_dtDataSyncs.IsFailedColumn) = System.Convert.DBNull
        End Sub
        
        Public Property IsProcessed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.IsProcessedColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'IsProcessed' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.IsProcessedColumn) = value
            End Set
        End Property
        
        Public Function IsIsProcessedNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.IsProcessedColumn)
        End Function
        
        Public Sub SetIsProcessedNull()
            Me(Me.m_dtDataSyncs.IsProcessedColumn) = System.Convert.DBNull
        End Sub
        
        Public Property DateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.DateCreatedColumn),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'DateCreated' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.DateCreatedColumn) = value
            End Set
        End Property
        
        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.DateCreatedColumn)
        End Function
        
        Public Sub SetDateCreatedNull()
            Me(Me.m_dtDataSyncs.DateCreatedColumn) = System.Convert.DBNull
        End Sub
        
        Public Property DateFailed() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.DateFailedColumn),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'DateFailed' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.DateFailedColumn) = value
            End Set
        End Property
        
        Public Function IsDateFailedNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.DateFailedColumn)
        End Function
        
        Public Sub SetDateFailedNull()
            Me(Me.m_dtDataSyncs.DateFailedColumn) = System.Convert.DBNull
        End Sub
        
        Public Property DateProcessed() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.DateProcessedColumn),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'DateProcessed' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.DateProcessedColumn) = value
            End Set
        End Property
        
        Public Function IsDateProcessedNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.DateProcessedColumn)
        End Function
        
        Public Sub SetDateProcessedNull()
            Me(Me.m_dtDataSyncs.DateProcessedColumn) = System.Convert.DBNull
        End Sub
        
        Public Property SyncedRefID() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtDataSyncs.SyncedRefIDColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'SyncedRefID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtDataSyncs.SyncedRefIDColumn) = value
            End Set
        End Property
        
        Public Function IsSyncedRefIDNull() As Boolean
            Return Me.IsNull(Me.m_dtDataSyncs.SyncedRefIDColumn)
        End Function
        
        Public Sub SetSyncedRefIDNull()
            Me(Me.m_dtDataSyncs.SyncedRefIDColumn) = System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Friend Class clsDtDataSyncsRowChangeEventArgs
        Inherits System.EventArgs
        
        Private eventRow As clsDrDataSyncs
        
        Private eventAction As System.Data.DataRowAction
        
        Public Sub New(ByVal row As clsDrDataSyncs, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As clsDrDataSyncs
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
        
    End Class
    
End Class
