' Defines a strongly typed DataTable for sales invoice lines, together with the typed DataRow its
' rows are made of. The table creates 36 typed columns with fixed nullability in InitClass.
' InitVars rebinds its column fields by name, so a cloned table's accessors use the clone's own
' columns. NewRow reaches NewRowFromBuilder, which creates clsDrSMSalesInvoiceItem instances; each
' row keeps a reference to its owning table and reads and writes values through that table's
' column accessors. Row change and delete notifications from the base DataTable are raised again
' as typed events that carry the typed row and the action.
Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

    Partial Friend Class clsDtSMSalesInvoiceItem
        Inherits TypedTableBase(Of clsDrSMSalesInvoiceItem)

        ''' <summary>
        ''' Raised from OnRowDeleting while the row still holds readable current values, so handlers
        ''' that need a line's data before it goes should subscribe here rather than to the Deleted
        ''' event.
        ''' </summary>
        Public Event SalesInvoiceItemRowDeleting As SalesInvoiceItemRowChangeEventHandler

        Public Event SalesInvoiceItemRowDeleted As SalesInvoiceItemRowChangeEventHandler

        ''' <summary>
        ''' Attaches a row built with NewSalesInvoiceItemRow. The row must have been created by this
        ''' table. Rows.Add throws if the row already belongs to a table or breaks a constraint,
        ''' such as DBNull left in a column that disallows it.
        ''' </summary>
        Public Overloads Sub AddSalesInvoiceItemRow(ByVal row As clsDrSMSalesInvoiceItem)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds and attaches a row in one call, taking one argument per column in schema order.
        ''' Every numeric and date parameter is a non-nullable value type, so this overload cannot
        ''' leave a nullable integer or date column as DBNull. Use NewSalesInvoiceItemRow, the
        ''' Set...Null methods and the single-argument overload for that.
        ''' </summary>
        Public Overloads Function AddSalesInvoiceItemRow( _
                    ByVal SalesInvoiceItemID As Integer, _
                    ByVal SalesInvoiceID As Integer, _
                    ByVal SalesOrderItemID As Integer, _
                    ByVal TransActionLineID As Integer, _
                    ByVal LineTypeID As Integer, _
                    ByVal Description As String, _
                    ByVal ItemID As Integer, _
                    ByVal Length As Double, _
                    ByVal Width As Double, _
                    ByVal Weight As Double, _
                    ByVal Area As Double, _
                    ByVal CustomerPartNumber As String, _
                    ByVal DeliveryDate As DateTime, _
                    ByVal ItemLocationID As Integer, _
                    ByVal CostCodeID As Integer, _
                    ByVal InvoicedQuantity As Double, _
                    ByVal DeliveredInFull As Byte, _
                    ByVal UnitID As Integer, _
                    ByVal OriginalUnitPrice As Double, _
                    ByVal UnitPrice As Double, _
                    ByVal DiscountPercent As Double, _
                    ByVal OriginalDiscountValue As Double, _
                    ByVal DiscountValue As Double, _
                    ByVal TaxCodeID As Integer, _
                    ByVal TaxPercent As Double, _
                    ByVal OriginalTaxValue As Double, _
                    ByVal TaxValue As Double, _
                    ByVal OriginalValue As Double, _
                    ByVal Value As Double, _
                    ByVal Notes As String, _
                    ByVal LineNumber As Integer, _
                    ByVal ContractID As Integer, _
                    ByVal ContractInvoiceScheduleID As Integer, _
                    ByVal ContractMarkPhaseLotID As Integer, _
                    ByVal MarkID As Integer, _
                    ByVal QSAnalysisCategoryID As Integer) As clsDrSMSalesInvoiceItem
            ' NewRow goes through NewRowFromBuilder, which is why this cast to the typed row
            ' succeeds.
            Dim rowclsDrSMSalesInvoiceItem As clsDrSMSalesInvoiceItem = CType(NewRow, clsDrSMSalesInvoiceItem)
            ' ItemArray assigns by position, so this array's order must match the order in which
            ' InitClass adds the columns. For example, the sixth element, Description, lands in
            ' the sixth column. Reordering either side silently puts values into the wrong
            ' columns, or fails where the types differ.
            Dim columnValuesArray() As Object = New Object() {SalesInvoiceItemID, SalesInvoiceID, SalesOrderItemID, TransActionLineID, LineTypeID, Description, ItemID, Length, Width, Weight, Area, CustomerPartNumber, DeliveryDate, ItemLocationID, CostCodeID, InvoicedQuantity, DeliveredInFull, UnitID, OriginalUnitPrice, UnitPrice, DiscountPercent, OriginalDiscountValue, DiscountValue, TaxCodeID, TaxPercent, OriginalTaxValue, TaxValue, OriginalValue, Value, Notes, LineNumber, ContractID, ContractInvoiceScheduleID, ContractMarkPhaseLotID, MarkID, QSAnalysisCategoryID}
            ' Setting ItemArray converts and checks every value against its column type before the
            ' row joins the table. A value that cannot be converted throws here, and nothing is
            ' added.
            rowclsDrSMSalesInvoiceItem.ItemArray = columnValuesArray
            ' Adding the row fires RowChanging and RowChanged with the Add action, which the
            ' overrides below turn into the typed events.
            Rows.Add(rowclsDrSMSalesInvoiceItem)
            ' The returned row is already attached, so later edits through its properties are
            ' tracked as changes to an added row.
            Return rowclsDrSMSalesInvoiceItem
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a new instance that CreateInstance supplies.
        ''' InitVars then points that copy's column fields at its own columns by name. Without that
        ''' step, typed property access on the clone's rows would not go through the clone's
        ''' columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As clsDtSMSalesInvoiceItem = CType(MyBase.Clone, clsDtSMSalesInvoiceItem)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Gives the base cloning and copying logic an instance of this derived type. A plain
        ''' DataTable here would make the cast in Clone fail.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New clsDtSMSalesInvoiceItem()
        End Function

        ''' <summary>
        ''' Looks up each column by name and caches it in its field. Every name must match the one
        ''' InitClass used exactly. A lookup by an unknown name returns Nothing, and the typed
        ''' property that uses that field then fails when it is used.
        ''' </summary>
        Friend Sub InitVars()
            m_dcSalesInvoiceItemID = MyBase.Columns("SalesInvoiceItemID")
            m_dcSalesInvoiceID = MyBase.Columns("SalesInvoiceID")
            m_dcSalesOrderItemID = MyBase.Columns("SalesOrderItemID")
            m_dcTransActionLineID = MyBase.Columns("TransActionLineID")
            m_dcLineTypeID = MyBase.Columns("LineTypeID")
            m_dcDescription = MyBase.Columns("Description")
            m_dcItemID = MyBase.Columns("ItemID")
            m_dcLength = MyBase.Columns("Length")
            m_dcWidth = MyBase.Columns("Width")
            m_dcWeight = MyBase.Columns("Weight")
            m_dcArea = MyBase.Columns("Area")
            m_dcCustomerPartNumber = MyBase.Columns("CustomerPartNumber")
            m_dcDeliveryDate = MyBase.Columns("DeliveryDate")
            m_dcItemLocationID = MyBase.Columns("ItemLocationID")
            m_dcCostCodeID = MyBase.Columns("CostCodeID")
            m_dcInvoicedQuantity = MyBase.Columns("InvoicedQuantity")
            m_dcDeliveredInFull = MyBase.Columns("DeliveredInFull")
            m_dcUnitID = MyBase.Columns("UnitID")
            m_dcOriginalUnitPrice = MyBase.Columns("OriginalUnitPrice")
            m_dcUnitPrice = MyBase.Columns("UnitPrice")
            m_dcDiscountPercent = MyBase.Columns("DiscountPercent")
            m_dcOriginalDiscountValue = MyBase.Columns("OriginalDiscountValue")
            m_dcDiscountValue = MyBase.Columns("DiscountValue")
            m_dcTaxCodeID = MyBase.Columns("TaxCodeID")
            m_dcTaxPercent = MyBase.Columns("TaxPercent")
            m_dcOriginalTaxValue = MyBase.Columns("OriginalTaxValue")
            m_dcTaxValue = MyBase.Columns("TaxValue")
            m_dcOriginalValue = MyBase.Columns("OriginalValue")
            m_dcValue = MyBase.Columns("Value")
            m_dcNotes = MyBase.Columns("Notes")
            m_dcLineNumber = MyBase.Columns("LineNumber")
            m_dcContractID = MyBase.Columns("ContractID")
            m_dcContractInvoiceScheduleID = MyBase.Columns("ContractInvoiceScheduleID")
            m_dcContractMarkPhaseLotID = MyBase.Columns("ContractMarkPhaseLotID")
            m_dcMarkID = MyBase.Columns("MarkID")
            m_dcQSAnalysisCategoryID = MyBase.Columns("QSAnalysisCategoryID")
        End Sub

        ''' <summary>
        ''' Creates the schema. The order of the Columns.Add calls fixes the column positions that
        ''' AddSalesInvoiceItemRow relies on. MappingType.Element makes each column serialize as an
        ''' XML element. Columns with AllowDBNull set to False must hold a value before a row is
        ''' added or edited; the nullable ones are the columns whose row class pairs a guarded
        ''' getter with Is...Null and Set...Null methods.
        ''' </summary>
        Private Sub InitClass()
            m_dcSalesInvoiceItemID = New DataColumn("SalesInvoiceItemID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            ' Required: a row with DBNull here is rejected with a NoNullAllowedException when it
            ' is added or its edit ends.
            m_dcSalesInvoiceItemID.AllowDBNull = False
            MyBase.Columns.Add(m_dcSalesInvoiceItemID)

            m_dcSalesInvoiceID = New DataColumn("SalesInvoiceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcSalesInvoiceID.AllowDBNull = False
            MyBase.Columns.Add(m_dcSalesInvoiceID)

            m_dcSalesOrderItemID = New DataColumn("SalesOrderItemID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            ' Nullable. Its row getter therefore wraps the cast and raises StrongTypingException
            ' on DBNull, and IsSalesOrderItemIDNull and SetSalesOrderItemIDNull exist for it.
            m_dcSalesOrderItemID.AllowDBNull = True
            MyBase.Columns.Add(m_dcSalesOrderItemID)

            m_dcTransActionLineID = New DataColumn("TransActionLineID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcTransActionLineID.AllowDBNull = True
            MyBase.Columns.Add(m_dcTransActionLineID)

            m_dcLineTypeID = New DataColumn("LineTypeID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcLineTypeID.AllowDBNull = False
            MyBase.Columns.Add(m_dcLineTypeID)

            m_dcDescription = New DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcDescription.AllowDBNull = True
            MyBase.Columns.Add(m_dcDescription)

            m_dcItemID = New DataColumn("ItemID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcItemID.AllowDBNull = True
            MyBase.Columns.Add(m_dcItemID)

            ' Length, Width, Weight and Area are all required Doubles. A new row must set all four
            ' before it is added, even where they do not apply to a line, for example by storing
            ' 0.
            m_dcLength = New DataColumn("Length", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcLength.AllowDBNull = False
            MyBase.Columns.Add(m_dcLength)

            m_dcWidth = New DataColumn("Width", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcWidth.AllowDBNull = False
            MyBase.Columns.Add(m_dcWidth)

            m_dcWeight = New DataColumn("Weight", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcWeight.AllowDBNull = False
            MyBase.Columns.Add(m_dcWeight)

            m_dcArea = New DataColumn("Area", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcArea.AllowDBNull = False
            MyBase.Columns.Add(m_dcArea)

            m_dcCustomerPartNumber = New DataColumn("CustomerPartNumber", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcCustomerPartNumber.AllowDBNull = True
            MyBase.Columns.Add(m_dcCustomerPartNumber)

            ' A nullable DateTime column. Its getter throws for DBNull, so callers check
            ' IsDeliveryDateNull before reading.
            m_dcDeliveryDate = New DataColumn("DeliveryDate", GetType(DateTime), Nothing, System.Data.MappingType.Element)
            m_dcDeliveryDate.AllowDBNull = True
            MyBase.Columns.Add(m_dcDeliveryDate)

            m_dcItemLocationID = New DataColumn("ItemLocationID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcItemLocationID.AllowDBNull = True
            MyBase.Columns.Add(m_dcItemLocationID)

            m_dcCostCodeID = New DataColumn("CostCodeID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcCostCodeID.AllowDBNull = False
            MyBase.Columns.Add(m_dcCostCodeID)

            m_dcInvoicedQuantity = New DataColumn("InvoicedQuantity", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcInvoicedQuantity.AllowDBNull = False
            MyBase.Columns.Add(m_dcInvoicedQuantity)

            ' Stored as a Byte, not a Boolean. Callers pass and compare numeric values, and a
            ' Boolean written through the row indexer is converted to the column's Byte type.
            m_dcDeliveredInFull = New DataColumn("DeliveredInFull", GetType(Byte), Nothing, System.Data.MappingType.Element)
            m_dcDeliveredInFull.AllowDBNull = False
            MyBase.Columns.Add(m_dcDeliveredInFull)

            m_dcUnitID = New DataColumn("UnitID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcUnitID.AllowDBNull = False
            MyBase.Columns.Add(m_dcUnitID)

            m_dcOriginalUnitPrice = New DataColumn("OriginalUnitPrice", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcOriginalUnitPrice.AllowDBNull = False
            MyBase.Columns.Add(m_dcOriginalUnitPrice)

            m_dcUnitPrice = New DataColumn("UnitPrice", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcUnitPrice.AllowDBNull = False
            MyBase.Columns.Add(m_dcUnitPrice)

            ' DiscountPercent may be DBNull, while OriginalDiscountValue and DiscountValue below
            ' are required. A line can therefore carry discount amounts without a percentage, but
            ' never the reverse.
            m_dcDiscountPercent = New DataColumn("DiscountPercent", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcDiscountPercent.AllowDBNull = True
            MyBase.Columns.Add(m_dcDiscountPercent)

            m_dcOriginalDiscountValue = New DataColumn("OriginalDiscountValue", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcOriginalDiscountValue.AllowDBNull = False
            MyBase.Columns.Add(m_dcOriginalDiscountValue)

            m_dcDiscountValue = New DataColumn("DiscountValue", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcDiscountValue.AllowDBNull = False
            MyBase.Columns.Add(m_dcDiscountValue)

            ' TaxCodeID is nullable, but TaxPercent and both tax value columns are required. A row
            ' without a tax code still needs numeric tax figures, such as zeros, before it can be
            ' added.
            m_dcTaxCodeID = New DataColumn("TaxCodeID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcTaxCodeID.AllowDBNull = True
            MyBase.Columns.Add(m_dcTaxCodeID)

            m_dcTaxPercent = New DataColumn("TaxPercent", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcTaxPercent.AllowDBNull = False
            MyBase.Columns.Add(m_dcTaxPercent)

            m_dcOriginalTaxValue = New DataColumn("OriginalTaxValue", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcOriginalTaxValue.AllowDBNull = False
            MyBase.Columns.Add(m_dcOriginalTaxValue)

            m_dcTaxValue = New DataColumn("TaxValue", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcTaxValue.AllowDBNull = False
            MyBase.Columns.Add(m_dcTaxValue)

            ' OriginalValue and Value are required Doubles, like the other Original/current pairs
            ' of price, discount and tax columns. Each pair is stored independently, and nothing
            ' in this table keeps them consistent.
            m_dcOriginalValue = New DataColumn("OriginalValue", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcOriginalValue.AllowDBNull = False
            MyBase.Columns.Add(m_dcOriginalValue)

            m_dcValue = New DataColumn("Value", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcValue.AllowDBNull = False
            MyBase.Columns.Add(m_dcValue)

            ' Notes through QSAnalysisCategoryID are all nullable. They can stay DBNull on a new
            ' row without blocking Rows.Add.
            m_dcNotes = New DataColumn("Notes", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcNotes.AllowDBNull = True
            MyBase.Columns.Add(m_dcNotes)

            m_dcLineNumber = New DataColumn("LineNumber", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcLineNumber.AllowDBNull = True
            MyBase.Columns.Add(m_dcLineNumber)

            m_dcContractID = New DataColumn("ContractID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcContractID.AllowDBNull = True
            MyBase.Columns.Add(m_dcContractID)

            m_dcContractInvoiceScheduleID = New DataColumn("ContractInvoiceScheduleID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcContractInvoiceScheduleID.AllowDBNull = True
            MyBase.Columns.Add(m_dcContractInvoiceScheduleID)

            m_dcContractMarkPhaseLotID = New DataColumn("ContractMarkPhaseLotID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcContractMarkPhaseLotID.AllowDBNull = True
            MyBase.Columns.Add(m_dcContractMarkPhaseLotID)

            m_dcMarkID = New DataColumn("MarkID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcMarkID.AllowDBNull = True
            MyBase.Columns.Add(m_dcMarkID)

            m_dcQSAnalysisCategoryID = New DataColumn("QSAnalysisCategoryID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcQSAnalysisCategoryID.AllowDBNull = True
            MyBase.Columns.Add(m_dcQSAnalysisCategoryID)
        End Sub

        ''' <summary>
        ''' Returns a detached row that has this table's schema but is not yet in Rows. Required
        ''' columns with no default stay DBNull until set, so the row must be filled before
        ''' AddSalesInvoiceItemRow accepts it.
        ''' </summary>
        Public Function NewSalesInvoiceItemRow() As clsDrSMSalesInvoiceItem
            Return CType(NewRow, clsDrSMSalesInvoiceItem)
        End Function

        ''' <summary>
        ''' DataTable calls this for every NewRow. It is the single point that makes every row of
        ''' this table a clsDrSMSalesInvoiceItem.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New clsDrSMSalesInvoiceItem(builder)
        End Function

        ''' <summary>
        ''' Tells the base DataTable which row class it holds, so arrays of rows it creates
        ''' internally are typed to clsDrSMSalesInvoiceItem.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(clsDrSMSalesInvoiceItem)
        End Function

        ''' <summary>
        ''' The base call runs first, so ordinary RowChanged subscribers see the change before typed
        ''' subscribers do. The Nothing check only skips building the event arguments when no typed
        ''' handler is attached.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (SalesInvoiceItemRowChangedEvent) Is Nothing) Then
                ' The cast cannot fail, because every row of this table comes from
                ' NewRowFromBuilder.
                RaiseEvent SalesInvoiceItemRowChanged(Me, New clsDtSMSalesInvoiceItemRowChangeEventArgs(CType(e.Row, clsDrSMSalesInvoiceItem), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before a change is committed. An exception thrown by a handler propagates out of
        ''' the add or edit that triggered it, which gives typed subscribers a place to reject a
        ''' change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (SalesInvoiceItemRowChangingEvent) Is Nothing) Then
                RaiseEvent SalesInvoiceItemRowChanging(Me, New clsDtSMSalesInvoiceItemRowChangeEventArgs(CType(e.Row, clsDrSMSalesInvoiceItem), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' By the time this fires the row is in the Deleted state. Reading its current values from
        ''' a handler throws DeletedRowInaccessibleException; use the Deleting event, or the
        ''' original version of the row, to read data.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (SalesInvoiceItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent SalesInvoiceItemRowDeleted(Me, New clsDtSMSalesInvoiceItemRowChangeEventArgs(CType(e.Row, clsDrSMSalesInvoiceItem), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs before the row's state changes, so handlers of the typed Deleting event can still
        ''' read every column through the typed properties.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (SalesInvoiceItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent SalesInvoiceItemRowDeleting(Me, New clsDtSMSalesInvoiceItemRowChangeEventArgs(CType(e.Row, clsDrSMSalesInvoiceItem), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove is equivalent to Delete followed by AcceptChanges. The row leaves the table
        ''' with no Deleted state kept, so a later update pass has no deletion to send. Call Delete
        ''' on the row when that is needed.
        ''' </summary>
        Public Sub RemoveSalesInvoiceItemRow(ByVal row As clsDrSMSalesInvoiceItem)
            Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Signature shared by the typed changing, changed, deleting and deleted events. The args
        ''' carry the typed row and the DataRowAction.
        ''' </summary>
        Public Delegate Sub SalesInvoiceItemRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtSMSalesInvoiceItemRowChangeEventArgs)

    End Class

    Partial Friend Class clsDrSMSalesInvoiceItem
        Inherits DataRow

        ''' <summary>
        ''' A DataRowBuilder is only supplied through the table's NewRow path, which passes through
        ''' NewRowFromBuilder. Me.Table is therefore already this typed table, and caching it lets
        ''' each property reach the column objects without casting again.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            m_dtSalesInvoiceItem = CType(Me.Table, clsDtSMSalesInvoiceItem)
        End Sub

        ''' <summary>
        ''' A required column, so the getter has no DBNull guard. On a detached new row that has not
        ''' been assigned yet, the cast of DBNull throws a plain InvalidCastException rather than a
        ''' StrongTypingException.
        ''' </summary>
        Public Property SalesInvoiceItemID() As Integer
            Get
                Return CType(Me(m_dtSalesInvoiceItem.SalesInvoiceItemIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_dtSalesInvoiceItem.SalesInvoiceItemIDColumn) = Value
            End Set
        End Property

        Public Property SalesInvoiceID() As Integer
            Get
                Return CType(Me(m_dtSalesInvoiceItem.SalesInvoiceIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_dtSalesInvoiceItem.SalesInvoiceIDColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' A nullable column. The cast throws InvalidCastException when the cell holds DBNull, and
        ''' the catch rethrows it as StrongTypingException with the original as the inner exception.
        ''' Call IsSalesOrderItemIDNull first to avoid the exception.
        ''' </summary>
        Public Property SalesOrderItemID() As Integer
            Get
                Try
                    Return CType(Me(m_dtSalesInvoiceItem.SalesOrderItemIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SalesOrderItemID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(m_dtSalesInvoiceItem.SalesOrderItemIDColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Tests the current value for DBNull. This is the check callers need before reading
        ''' SalesOrderItemID.
        ''' </summary>
        Public Function IsSalesOrderItemIDNull() As Boolean
            Return IsNull(m_dtSalesInvoiceItem.SalesOrderItemIDColumn)
        End Function

        ''' <summary>
        ''' Writing DBNull is allowed only because InitClass marks this column nullable. The same
        ''' write to a required column would be rejected.
        ''' </summary>
        Public Sub SetSalesOrderItemIDNull()
            Me(m_dtSalesInvoiceItem.SalesOrderItemIDColumn) = System.Convert.DBNull
        End Sub

        Public Property TransActionLineID() As Integer
            Get
                Try
                    Return CType(Me(m_dtSalesInvoiceItem.TransActionLineIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TransActionLineID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(m_dtSalesInvoiceItem.TransActionLineIDColumn) = Value
            End Set
        End Property

        Public Function IsTransActionLineIDNull() As Boolean
            Return IsNull(m_dtSalesInvoiceItem.TransActionLineIDColumn)
        End Function

        Public Sub SetTransActionLineIDNull()
            Me(m_dtSalesInvoiceItem.TransActionLineIDColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' A required column, so it has no Is/Set null pair. A row must receive a LineTypeID before
        ''' it is added.
        ''' </summary>
        Public Property LineTypeID() As Integer
            Get
                Return CType(Me(m_dtSalesInvoiceItem.LineTypeIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_dtSalesInvoiceItem.LineTypeIDColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' For a String column, CType of DBNull also throws InvalidCastException, so an unset
        ''' Description reaches the StrongTypingException path just like the integer columns.
        ''' </summary>
        Public Property Description() As String
            Get
                Try
                    Return CType(Me(m_dtSalesInvoiceItem.DescriptionColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Description' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(m_dtSalesInvoiceItem.DescriptionColumn) = Value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return IsNull(m_dtSalesInvoiceItem.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(m_dtSalesInvoiceItem.DescriptionColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nullable integer. Reading it on a row where it was never set, or was set to DBNull,
        ''' raises StrongTypingException, so guard reads with IsItemIDNull.
        ''' </summary>
        Public Property ItemID() As Integer
            Get
                Try
                    Return CType(Me(m_dtSalesInvoiceItem.ItemIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ItemID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(m_dtSalesInvoiceItem.ItemIDColumn) = Value
            End Set
        End Property

        Public Function IsItemIDNull() As Boolean
            Return IsNull(m_dtSalesInvoiceItem.ItemIDColumn)
        End Function

        Public Sub SetItemIDNull()
            Me(m_dtSalesInvoiceItem.ItemIDColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Required Double read without a guard. On a fully added row this column cannot hold
        ''' DBNull, so the cast only fails on an unfilled detached row.
        ''' </summary>
        Public Property Length() As Double
            Get
                Return CType(Me(m_dtSalesInvoiceItem.LengthColumn), Double)
            End Get
            Set(ByVal Value As Double)
                Me(m_dtSalesInvoiceItem.LengthColumn) = Value
            End Set
        End Property

        Public Property Width() As Double
            Get
                Return CType(Me(m_dtSalesInvoiceItem.WidthColumn), Double)
            End Get
            Set(ByVal Value As Double)
                Me(m_dtSalesInvoiceItem.WidthColumn) = Value
            End Set
        End Property

        Public Property Weight() As Double
            Get
                Return CType(Me(m_dtSalesInvoiceItem.WeightColumn), Double)
            End Get
            Set(ByVal Value As Double)
                Me(m_dtSalesInvoiceItem.WeightColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Area is a stored column, not an expression. Nothing here derives it from Length and
        ''' Width, so callers set it on its own.
        ''' </summary>
        Public Property Area() As Double
            Get
                Return CType(Me(m_dtSalesInvoiceItem.AreaColumn), Double)
            End Get
            Set(ByVal Value As Double)
                Me(m_dtSalesInvoiceItem.AreaColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Nullable string with the same guarded-getter pattern. Use IsCustomerPartNumberNull to
        ''' tell DBNull from a stored value before reading.
        ''' </summary>
        Public Property CustomerPartNumber() As String
            Get
                Try
                    Return CType(Me(m_dtSalesInvoiceItem.CustomerPartNumberColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CustomerPartNumber' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(m_dtSalesInvoiceItem.CustomerPartNumberColumn) = Value
            End Set
        End Property

        Public Function IsCustomerPartNumberNull() As Boolean
            Return IsNull(m_dtSalesInvoiceItem.CustomerPartNumberColumn)
        End Function

        Public Sub SetCustomerPartNumberNull()
            Me(m_dtSalesInvoiceItem.CustomerPartNumberColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' A DBNull delivery date surfaces as StrongTypingException. SetDeliveryDateNull clears a
        ''' date that was set earlier.
        ''' </summary>
        Public Property DeliveryDate() As DateTime
            Get
                Try
                    Return CType(Me(m_dtSalesInvoiceItem.DeliveryDateColumn), DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DeliveryDate' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As DateTime)
                Me(m_dtSalesInvoiceItem.DeliveryDateColumn) = Value
            End Set
        End Property

        Public Function IsDeliveryDateNull() As Boolean
            Return IsNull(m_dtSalesInvoiceItem.DeliveryDateColumn)
        End Function

        Public Sub SetDeliveryDateNull()
            Me(m_dtSalesInvoiceItem.DeliveryDateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The last of the guarded nullable integer accessors. It follows the same contract of
        ''' reading only after IsItemLocationIDNull returns False.
        ''' </summary>
        Public Property ItemLocationID() As Integer
            Get
                Try
                    Return CType(Me(m_dtSalesInvoiceItem.ItemLocationIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ItemLocationID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(m_dtSalesInvoiceItem.ItemLocationIDColumn) = Value
            End Set
        End Property

    End Class

End Class
