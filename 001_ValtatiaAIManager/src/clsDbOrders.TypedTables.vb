' Defines a strongly typed orders table, its row class and a typed event-argument class, all
' nested in clsDbOrders. The table builds ten columns in a fixed order, and ID is the only one
' that rejects DBNull. It keeps one field per column, which InitVars looks up again by name after
' a clone. Rows are made through the DataTable builder hook, so each is a clsDrOrders that caches
' its owning table and reads and writes cells through those column fields. Row change and delete
' notifications reach the base table first, then go out again with typed arguments that wrap the
' row and its action.
Partial Friend NotInheritable Class clsDbOrders

    Partial Friend Class clsDtOrders
        Inherits TypedTableBase(Of clsDrOrders)

        ''' <summary>
        ''' Signature shared by the typed row events, so handlers get a
        ''' clsDtOrdersRowChangeEventArgs with the row already cast to clsDrOrders.
        ''' </summary>
        Public Delegate Sub OrdersRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtOrdersRowChangeEventArgs)

        ''' <summary>
        ''' Adds a row built earlier, usually by NewOrdersRow; Rows.Add throws if the row belongs to
        ''' another table or is already in this one.
        ''' </summary>
        Public Overloads Sub AddOrdersRow(ByVal row As clsDrOrders)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds and adds a row in one call. Every parameter except the strings is a value type,
        ''' so this overload cannot leave CustomerID, IsUploaded or either date as DBNull; use
        ''' NewOrdersRow with the SetXNull methods for that.
        ''' </summary>
        Public Overloads Function AddOrdersRow(ByVal ID As Guid, ByVal CustomerID As Guid, ByVal OrderNumber As String, ByVal CustomerNumber As String, ByVal CustomerName As String, ByVal Reference As String, ByVal Comment As String, ByVal IsUploaded As Boolean, ByVal DateCreated As Date, ByVal DateUploaded As Date) As clsDrOrders
            Dim rowclsDrOrders As clsDrOrders = CType(NewRow(), clsDrOrders)
            ' ItemArray assigns by position, so this order must match the column order in
            ' InitClass; swapping two entries puts values in the wrong columns or fails type
            ' conversion.
            Dim columnValuesArray() As Object = New Object() _
                {ID, CustomerID, OrderNumber, CustomerNumber, CustomerName, Reference, Comment, IsUploaded, DateCreated, DateUploaded}
            rowclsDrOrders.ItemArray = columnValuesArray
            Rows.Add(rowclsDrOrders)
            Return rowclsDrOrders
        End Function

        ''' <summary>
        ''' MyBase.Clone makes the copy through CreateInstance and copies the schema, but the column
        ''' fields would still point at this table's columns, so InitVars rebinds them to the
        ''' clone's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As clsDtOrders = CType(MyBase.Clone, clsDtOrders)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base class calls this when it needs an empty instance, which is why the CType in
        ''' Clone succeeds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New clsDtOrders()
        End Function

        ''' <summary>
        ''' Looks each column up by name; a renamed or absent column leaves its field Nothing, and
        ''' every row accessor that uses that field then fails.
        ''' </summary>
        Friend Sub InitVars()

            m_dcID = MyBase.Columns("ID")
            m_dcCustomerID = MyBase.Columns("CustomerID")
            m_dcOrderNumber = MyBase.Columns("OrderNumber")
            m_dcCustomerNumber = MyBase.Columns("CustomerNumber")
            m_dcCustomerName = MyBase.Columns("CustomerName")
            m_dcReference = MyBase.Columns("Reference")
            m_dcComment = MyBase.Columns("Comment")
            m_dcIsUploaded = MyBase.Columns("IsUploaded")
            m_dcDateCreated = MyBase.Columns("DateCreated")
            m_dcDateUploaded = MyBase.Columns("DateUploaded")

        End Sub

        ''' <summary>
        ''' Defines the schema: ten columns added in the order that AddOrdersRow's value array
        ''' relies on; MappingType.Element writes each one as an XML element.
        ''' </summary>
        Private Sub InitClass()

            m_dcID = New DataColumn("ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            ' A new row starts with DBNull in ID, so adding it before ID is set throws a
            ' NoNullAllowedException.
            m_dcID.AllowDBNull = False
            MyBase.Columns.Add(m_dcID)

            m_dcCustomerID = New DataColumn("CustomerID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            ' Every column from here on accepts DBNull, and the row class pairs each with an
            ' IsXNull test and a SetXNull method.
            m_dcCustomerID.AllowDBNull = True
            MyBase.Columns.Add(m_dcCustomerID)

            m_dcOrderNumber = New DataColumn("OrderNumber", GetType(System.String), Nothing, System.Data.MappingType.Element)
            m_dcOrderNumber.AllowDBNull = True
            MyBase.Columns.Add(m_dcOrderNumber)

            m_dcCustomerNumber = New DataColumn("CustomerNumber", GetType(System.String), Nothing, System.Data.MappingType.Element)
            m_dcCustomerNumber.AllowDBNull = True
            MyBase.Columns.Add(m_dcCustomerNumber)

            m_dcCustomerName = New DataColumn("CustomerName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            m_dcCustomerName.AllowDBNull = True
            MyBase.Columns.Add(m_dcCustomerName)

            m_dcReference = New DataColumn("Reference", GetType(System.String), Nothing, System.Data.MappingType.Element)
            m_dcReference.AllowDBNull = True
            MyBase.Columns.Add(m_dcReference)

            m_dcComment = New DataColumn("Comment", GetType(System.String), Nothing, System.Data.MappingType.Element)
            m_dcComment.AllowDBNull = True
            MyBase.Columns.Add(m_dcComment)

            m_dcIsUploaded = New DataColumn("IsUploaded", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            m_dcIsUploaded.AllowDBNull = True
            MyBase.Columns.Add(m_dcIsUploaded)

            m_dcDateCreated = New DataColumn("DateCreated", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            m_dcDateCreated.AllowDBNull = True
            MyBase.Columns.Add(m_dcDateCreated)

            m_dcDateUploaded = New DataColumn("DateUploaded", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            m_dcDateUploaded.AllowDBNull = True
            MyBase.Columns.Add(m_dcDateUploaded)

        End Sub

        ''' <summary>
        ''' Returns a detached row that has this schema; it is not in Rows until passed to
        ''' AddOrdersRow(row).
        ''' </summary>
        Public Function NewOrdersRow() As clsDrOrders
            Return CType(NewRow, clsDrOrders)
        End Function

        ''' <summary>
        ''' NewRow goes through this hook, so every row the table creates is a clsDrOrders and the
        ''' casts in the event overrides cannot fail.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New clsDrOrders(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row class it stores.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(clsDrOrders)
        End Function

        ''' <summary>
        ''' The base raises the plain RowChanged event first. The typed event follows only when a
        ''' handler is attached, so no typed args are built otherwise.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (OrdersRowChangedEvent) Is Nothing) Then
                RaiseEvent OrdersRowChanged(Me, New clsDtOrdersRowChangeEventArgs(CType(e.Row, clsDrOrders), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Same pattern as OnRowChanged, but it runs before the change is applied.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (OrdersRowChangingEvent) Is Nothing) Then
                RaiseEvent OrdersRowChanging(Me, New clsDtOrdersRowChangeEventArgs(CType(e.Row, clsDrOrders), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires after a delete, with the row cast as in the other overrides.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (OrdersRowDeletedEvent) Is Nothing) Then
                RaiseEvent OrdersRowDeleted(Me, New clsDtOrdersRowChangeEventArgs(CType(e.Row, clsDrOrders), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before a delete is applied, base event first.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (OrdersRowDeletingEvent) Is Nothing) Then
                RaiseEvent OrdersRowDeleting(Me, New clsDtOrdersRowChangeEventArgs(CType(e.Row, clsDrOrders), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection instead of marking it Deleted, so a
        ''' later data-adapter update will not see it as a deletion.
        ''' </summary>
        Public Sub RemoveOrdersRow(ByVal row As clsDrOrders)
            Rows.Remove(row)
        End Sub

    End Class

    ''' <summary>
    ''' Typed row whose properties reach cells through the owning table's column fields, so those
    ''' fields must be bound before any property is read.
    ''' </summary>
    Friend Class clsDrOrders
        Inherits DataRow

        ''' <summary>
        ''' Owning table, set once at construction and used by every accessor.
        ''' </summary>
        Private m_dtOrders As clsDtOrders

        ''' <summary>
        ''' Reached through NewRowFromBuilder; the base constructor has set Table by then, so the
        ''' cast gives the typed table.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            m_dtOrders = CType(Me.Table, clsDtOrders)
        End Sub

        Public Property ID() As System.Guid
            Get
                ' Unlike the other getters there is no Try here, so reading a new row whose ID is
                ' still DBNull raises the raw InvalidCastException from the Guid cast.
                Dim val As Object = Me(m_dtOrders.IDColumn)
                If (val Is Nothing) Then
                    Return CType(Nothing, Guid)
                Else
                    Return CType(val, System.Guid)
                End If
            End Get
            Set(ByVal value As System.Guid)
                Me(m_dtOrders.IDColumn) = value
            End Set
        End Property

        Public Property CustomerID() As System.Guid
            Get
                Try
                    ' A DBNull cell fails the Guid cast. The catch turns that into a
                    ' StrongTypingException, so callers should test IsCustomerIDNull first.
                    Dim val As Object = Me(m_dtOrders.CustomerIDColumn)
                    If (val Is Nothing) Then
                        Return CType(Nothing, Guid)
                    Else
                        Return CType(val, System.Guid)
                    End If
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.Guid)
                Me(m_dtOrders.CustomerIDColumn) = value
            End Set
        End Property

        Public Function IsCustomerIDNull() As Boolean
            ' True while the current value is DBNull, including on a new row nobody has set.
            Return Me.IsNull(m_dtOrders.CustomerIDColumn)
        End Function

        Public Sub SetCustomerIDNull()
            ' A Guid property cannot hold null, so storing DBNull is the only way to clear this
            ' column.
            Me(m_dtOrders.CustomerIDColumn) = System.Convert.DBNull
        End Sub

        Public Property OrderNumber() As String
            Get
                Try
                    ' Reading a DBNull cell makes the String conversion throw
                    ' InvalidCastException, which is rethrown as StrongTypingException; the getter
                    ' does not return Nothing or an empty string.
                    Return CType(Me(m_dtOrders.OrderNumberColumn), System.String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderNumber' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.String)
                Me(m_dtOrders.OrderNumberColumn) = value
            End Set
        End Property

        Public Function IsOrderNumberNull() As Boolean
            Return Me.IsNull(m_dtOrders.OrderNumberColumn)
        End Function

        Public Sub SetOrderNumberNull()
            Me(m_dtOrders.OrderNumberColumn) = System.Convert.DBNull
        End Sub

        Public Property CustomerNumber() As String
            Get
                Try
                    ' Same DBNull handling as OrderNumber: test IsCustomerNumberNull before
                    ' reading.
                    Return CType(Me(m_dtOrders.CustomerNumberColumn), System.String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerNumber' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.String)
                Me(m_dtOrders.CustomerNumberColumn) = value
            End Set
        End Property

        Public Function IsCustomerNumberNull() As Boolean
            Return Me.IsNull(m_dtOrders.CustomerNumberColumn)
        End Function

        Public Sub SetCustomerNumberNull()
            Me(m_dtOrders.CustomerNumberColumn) = System.Convert.DBNull
        End Sub

        Public Property CustomerName() As String
            Get
                Try
                    ' Same rule: DBNull throws, so test IsCustomerNameNull before reading.
                    Return CType(Me(m_dtOrders.CustomerNameColumn), System.String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.String)
                Me(m_dtOrders.CustomerNameColumn) = value
            End Set
        End Property

        Public Function IsCustomerNameNull() As Boolean
            Return Me.IsNull(m_dtOrders.CustomerNameColumn)
        End Function

        Public Sub SetCustomerNameNull()
            Me(m_dtOrders.CustomerNameColumn) = System.Convert.DBNull
        End Sub

        Public Property Reference() As String
            Get
                Try
                    ' Same rule for Reference.
                    Return CType(Me(m_dtOrders.ReferenceColumn), System.String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reference' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.String)
                Me(m_dtOrders.ReferenceColumn) = value
            End Set
        End Property

        Public Function IsReferenceNull() As Boolean
            Return Me.IsNull(m_dtOrders.ReferenceColumn)
        End Function

        Public Sub SetReferenceNull()
            Me(m_dtOrders.ReferenceColumn) = System.Convert.DBNull
        End Sub

        Public Property Comment() As String
            Get
                Try
                    ' Same rule for Comment.
                    Return CType(Me(m_dtOrders.CommentColumn), System.String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.String)
                Me(m_dtOrders.CommentColumn) = value
            End Set
        End Property

        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(m_dtOrders.CommentColumn)
        End Function

        Public Sub SetCommentNull()
            Me(m_dtOrders.CommentColumn) = System.Convert.DBNull
        End Sub

        Public Property IsUploaded() As Boolean
            Get
                Try
                    ' A DBNull flag does not read as False; the Boolean cast throws and the caller
                    ' gets a StrongTypingException, so check IsIsUploadedNull when the flag may be
                    ' unset.
                    Return CType(Me(m_dtOrders.IsUploadedColumn), System.Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsUploaded' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.Boolean)
                Me(m_dtOrders.IsUploadedColumn) = value
            End Set
        End Property

        Public Function IsIsUploadedNull() As Boolean
            Return Me.IsNull(m_dtOrders.IsUploadedColumn)
        End Function

        Public Sub SetIsUploadedNull()
            Me(m_dtOrders.IsUploadedColumn) = System.Convert.DBNull
        End Sub

        Public Property DateCreated() As Date
            Get
                Try
                    ' DateCreated may be DBNull on rows built with NewOrdersRow; reading it then
                    ' throws instead of returning Date.MinValue.
                    Return CType(Me(m_dtOrders.DateCreatedColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateCreated' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(m_dtOrders.DateCreatedColumn) = value
            End Set
        End Property

        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull(m_dtOrders.DateCreatedColumn)
        End Function

        Public Sub SetDateCreatedNull()
            Me(m_dtOrders.DateCreatedColumn) = System.Convert.DBNull
        End Sub

        Public Property DateUploaded() As Date
            Get
                Try
                    ' DateUploaded stays DBNull until set, so test IsDateUploadedNull before
                    ' reading it.
                    Return CType(Me(m_dtOrders.DateUploadedColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateUploaded' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(m_dtOrders.DateUploadedColumn) = value
            End Set
        End Property

        Public Function IsDateUploadedNull() As Boolean
            Return Me.IsNull(m_dtOrders.DateUploadedColumn)
        End Function

        Public Sub SetDateUploadedNull()
            ' Clears the upload date without touching IsUploaded; the two columns are set on their
            ' own, not together.
            Me(m_dtOrders.DateUploadedColumn) = System.Convert.DBNull
        End Sub


    End Class

    ''' <summary>
    ''' Carries the row and action for the typed events; both are fixed at construction and exposed
    ''' read-only.
    ''' </summary>
    Friend Class clsDtOrdersRowChangeEventArgs
        Inherits EventArgs

        Private eventRow As clsDrOrders
        Private eventAction As DataRowAction


        ''' <summary>
        ''' The row is the same clsDrOrders instance held in the table, not a copy, so handlers see
        ''' and change live data.
        ''' </summary>
        Public Sub New(ByVal row As clsDrOrders, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub


        Public ReadOnly Property Row() As clsDrOrders
            Get
                Return Me.eventRow
            End Get
        End Property


        ''' <summary>
        ''' The DataRowAction from the base event, such as Add, Change or Delete, passed through
        ''' unchanged.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class


End Class
