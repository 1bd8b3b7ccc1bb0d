' Deletes one SalesInvoice record by key inside a caller-supplied connection and transaction, and
' defines clsDtSMSalesInvoice, a typed DataTable with 29 columns whose rows are
' clsDrSMSalesInvoice. The table's fields hold its DataColumn objects and are bound in one of two
' ways: InitClass creates and adds the columns for a new table, while InitVars looks existing
' columns up by name after deserialization or Clone. AddSalesInvoiceRow relies on the column order
' fixed in InitClass, because it fills a row positionally through ItemArray. Row change and delete
' notifications from the base DataTable are re-raised as typed events carrying clsDrSMSalesInvoice
' rows.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Runtime.Serialization

Partial Friend NotInheritable Class clsDbSMSalesInvoice
#Region " Private Members "
#End Region

#Region " Constructors "
#End Region

#Region " Public Methods "
#End Region

#Region " Friend Methods "
    ''' <summary>
    ''' Runs a parameterised DELETE on the caller's connection and transaction; the connection must
    ''' already be open, and the caller owns both objects, since the Using block disposes only the
    ''' command. If no row has the given ID, ExecuteNonQuery affects zero rows and the method
    ''' returns normally, because its row count is discarded.
    ''' </summary>
    Friend Shared Sub Delete(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal intSalesInvoiceID As Integer)
        Try
            Const strSQLDelete As String = _
                "DELETE FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"

            ' The transaction must be attached to the command, because SqlClient rejects a command
            ' on a connection with a pending local transaction unless that transaction is set on
            ' it.
            Using cmCommand As New SqlClient.SqlCommand(strSQLDelete, scConnection, stTransaction)
                ' The key is passed as a parameter rather than concatenated into the SQL;
                ' AddWithValue infers the SQL type from the Integer argument.
                cmCommand.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)
                cmCommand.ExecuteNonQuery()
            End Using
        Catch eX As System.Threading.ThreadAbortException
            ' A thread abort is rethrown unchanged, so it is not wrapped into the
            ' ApplicationException below and callers still see the abort itself.
            Throw
        Catch eX As Exception
            ' Any other failure is wrapped with the method and table name in the message, and the
            ' original exception is kept as InnerException so the SQL error details are not lost.
            Throw New ApplicationException("clsDbSMSalesInvoice.Delete: Error deleting data from table ""SalesInvoice"": " & eX.Message, eX)
        End Try
    End Sub
#End Region

#Region " Private Methods "
#End Region

#Region " clsDtSMSalesInvoice "
    Partial Friend Class clsDtSMSalesInvoice
        Inherits TypedTableBase(Of clsDrSMSalesInvoice)
#Region " Private Members "
        ' column members
        Private m_dcSalesInvoiceID As DataColumn
        ''' <summary>
        ''' Each column field is null until InitClass or InitVars assigns it, and the matching
        ''' Column property returns whatever the field holds at that moment.
        ''' </summary>
        Private m_dcName As DataColumn
        Private m_dcDescription As DataColumn
        Private m_dcSalesInvoiceTypeID As DataColumn
        Private m_dcInvoiceDate As DataColumn
        Private m_dcStatusID As DataColumn
        Private m_dcCustomerID As DataColumn
        Private m_dcCustomerBillingAddressID As DataColumn
        Private m_dcCustomerReference As DataColumn
        Private m_dcOrderCategory As DataColumn
        Private m_dcCurrencyID As DataColumn
        Private m_dcExchangeRateDate As DataColumn
        Private m_dcExchangeRate As DataColumn
        Private m_dcPaymentTermsID As DataColumn
        Private m_dcPaymentDueBy As DataColumn
        Private m_dcTaxCodeID As DataColumn
        Private m_dcContractID As DataColumn
        Private m_dcNotes As DataColumn
        Private m_dcExported As DataColumn
        Private m_dcExportedBy As DataColumn
        Private m_dcExportedOn As DataColumn
        Private m_dcCreatedBy As DataColumn
        Private m_dcCreatedOn As DataColumn
        Private m_dcUpdatedBy As DataColumn
        Private m_dcUpdatedOn As DataColumn
        Private m_dcVersion As DataColumn
        Private m_dcPaymentReceived As DataColumn
        Private m_dcPaymentReceivedBy As DataColumn
        Private m_dcPaymentReceivedOn As DataColumn
#End Region

#Region " Constructors "
        ''' <summary>
        ''' TableName is set before the schema is built, and InitClass runs between BeginInit and
        ''' EndInit, so the columns are added as a single initialisation batch.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            TableName = "SalesInvoice"
            BeginInit()
            InitClass()
            EndInit()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from an existing table; no columns are created and no
        ''' column fields are bound here. The source table must belong to a DataSet, because its
        ''' settings are compared against that DataSet's.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()

            TableName = table.TableName
            ' CaseSensitive is set only when the source table differs from its DataSet, so a table
            ' that simply inherited the DataSet's value is not turned into one with an explicit
            ' setting.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names through ToString rather than by
            ' reference, so equal cultures held in different CultureInfo objects count as the
            ' same.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Prefix = table.Prefix
            MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The base constructor restores the schema and data from the serialization stream, and
        ''' InitVars then binds the column fields to the restored columns by name; without that
        ''' call, every Column property would return Nothing.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            InitVars()
        End Sub
#End Region

#Region " Columns "
        ''' <summary>
        ''' Returns Nothing on a table made by the DataTable-copy constructor, because that
        ''' constructor leaves the fields unassigned.
        ''' </summary>
        Public ReadOnly Property SalesInvoiceIDColumn() As DataColumn
            Get
                Return m_dcSalesInvoiceID
            End Get
        End Property

        Public ReadOnly Property NameColumn() As DataColumn
            Get
                Return m_dcName
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As DataColumn
            Get
                Return m_dcDescription
            End Get
        End Property

        Public ReadOnly Property SalesInvoiceTypeIDColumn() As DataColumn
            Get
                Return m_dcSalesInvoiceTypeID
            End Get
        End Property

        Public ReadOnly Property InvoiceDateColumn() As DataColumn
            Get
                Return m_dcInvoiceDate
            End Get
        End Property

        Public ReadOnly Property StatusIDColumn() As DataColumn
            Get
                Return m_dcStatusID
            End Get
        End Property

        Public ReadOnly Property CustomerIDColumn() As DataColumn
            Get
                Return m_dcCustomerID
            End Get
        End Property

        Public ReadOnly Property CustomerBillingAddressIDColumn() As DataColumn
            Get
                Return m_dcCustomerBillingAddressID
            End Get
        End Property

        Public ReadOnly Property CustomerReferenceColumn() As DataColumn
            Get
                Return m_dcCustomerReference
            End Get
        End Property

        Public ReadOnly Property OrderCategoryColumn() As DataColumn
            Get
                Return m_dcOrderCategory
            End Get
        End Property

        Public ReadOnly Property CurrencyIDColumn() As DataColumn
            Get
                Return m_dcCurrencyID
            End Get
        End Property

        Public ReadOnly Property ExchangeRateDateColumn() As DataColumn
            Get
                Return m_dcExchangeRateDate
            End Get
        End Property

        Public ReadOnly Property ExchangeRateColumn() As DataColumn
            Get
                Return m_dcExchangeRate
            End Get
        End Property

        Public ReadOnly Property PaymentTermsIDColumn() As DataColumn
            Get
                Return m_dcPaymentTermsID
            End Get
        End Property

        Public ReadOnly Property PaymentDueByColumn() As DataColumn
            Get
                Return m_dcPaymentDueBy
            End Get
        End Property

        Public ReadOnly Property TaxCodeIDColumn() As DataColumn
            Get
                Return m_dcTaxCodeID
            End Get
        End Property

        Public ReadOnly Property ContractIDColumn() As DataColumn
            Get
                Return m_dcContractID
            End Get
        End Property

        Public ReadOnly Property NotesColumn() As DataColumn
            Get
                Return m_dcNotes
            End Get
        End Property

        Public ReadOnly Property ExportedColumn() As DataColumn
            Get
                Return m_dcExported
            End Get
        End Property

        Public ReadOnly Property ExportedByColumn() As DataColumn
            Get
                Return m_dcExportedBy
            End Get
        End Property

        Public ReadOnly Property ExportedOnColumn() As DataColumn
            Get
                Return m_dcExportedOn
            End Get
        End Property

        Public ReadOnly Property CreatedByColumn() As DataColumn
            Get
                Return m_dcCreatedBy
            End Get
        End Property

        Public ReadOnly Property CreatedOnColumn() As DataColumn
            Get
                Return m_dcCreatedOn
            End Get
        End Property

        Public ReadOnly Property UpdatedByColumn() As DataColumn
            Get
                Return m_dcUpdatedBy
            End Get
        End Property

        Public ReadOnly Property UpdatedOnColumn() As DataColumn
            Get
                Return m_dcUpdatedOn
            End Get
        End Property

        Public ReadOnly Property VersionColumn() As DataColumn
            Get
                Return m_dcVersion
            End Get
        End Property

        Public ReadOnly Property PaymentReceivedColumn() As DataColumn
            Get
                Return m_dcPaymentReceived
            End Get
        End Property

        Public ReadOnly Property PaymentReceivedByColumn() As DataColumn
            Get
                Return m_dcPaymentReceivedBy
            End Get
        End Property

        Public ReadOnly Property PaymentReceivedOnColumn() As DataColumn
            Get
                Return m_dcPaymentReceivedOn
            End Get
        End Property
#End Region

#Region " Row "
        ''' <summary>
        ''' Equals Rows.Count, so it also counts rows marked Deleted that have not yet been removed
        ''' by AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index is zero-based, and an out-of-range index throws from the Rows collection. The
        ''' cast succeeds because NewRowFromBuilder makes every row of this table a
        ''' clsDrSMSalesInvoice.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As clsDrSMSalesInvoice
            Get
                Return CType(Rows(index), clsDrSMSalesInvoice)
            End Get
        End Property

        ''' <summary>
        ''' These typed events are raised only from the OnRow overrides below, and only when at
        ''' least one handler is attached.
        ''' </summary>
        Public Event SalesInvoiceRowChanging As SalesInvoiceRowChangeEventHandler
        Public Event SalesInvoiceRowChanged As SalesInvoiceRowChangeEventHandler
        Public Event SalesInvoiceRowDeleting As SalesInvoiceRowChangeEventHandler
        Public Event SalesInvoiceRowDeleted As SalesInvoiceRowChangeEventHandler

        ''' <summary>
        ''' The row should come from NewSalesInvoiceRow on this same table, because Rows.Add rejects
        ''' a row created by another table or a row that is already added. The nine columns
        ''' InitClass marks as not allowing DBNull must hold values before the add.
        ''' </summary>
        Public Overloads Sub AddSalesInvoiceRow(ByVal row As clsDrSMSalesInvoice)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds and adds a row in one step. The argument array is assigned to ItemArray by
        ''' position, so its order must match the order in which InitClass adds the columns. For
        ''' example, ExchangeRate sits at index 12 of the array and lands in the thirteenth column
        ''' added, which is the Double column ExchangeRate. Every Date, Integer, Double and Boolean
        ''' parameter is a value type, so this overload cannot leave a nullable column of those
        ''' types as DBNull; a Date passed as Nothing arrives as Date.MinValue.
        ''' </summary>
        Public Overloads Function AddSalesInvoiceRow(ByVal SalesInvoiceID As Integer, ByVal Name As String, ByVal Description As String, ByVal SalesInvoiceTypeID As Integer, ByVal InvoiceDate As Date _
, ByVal StatusID As Integer, ByVal CustomerID As Integer, ByVal CustomerBillingAddressID As Integer, ByVal CustomerReference As String, ByVal OrderCategory As Integer _
, ByVal CurrencyID As Integer, ByVal ExchangeRateDate As Date, ByVal ExchangeRate As Double, ByVal PaymentTermsID As Integer, ByVal PaymentDueBy As Date _
, ByVal TaxCodeID As Integer, ByVal ContractID As Integer, ByVal Notes As String, ByVal Exported As Boolean, ByVal ExportedBy As String _
, ByVal ExportedOn As Date, ByVal CreatedBy As String, ByVal CreatedOn As Date, ByVal UpdatedBy As String, ByVal UpdatedOn As Date _
, ByVal Version As Integer, ByVal PaymentReceived As Boolean, ByVal PaymentReceivedBy As String, ByVal PaymentReceivedOn As Date) As clsDrSMSalesInvoice
            Dim rowclsDrSMSalesInvoice As clsDrSMSalesInvoice = CType(NewRow(), clsDrSMSalesInvoice)
            Dim columnValuesArray() As Object = New Object() {SalesInvoiceID, Name, Description, SalesInvoiceTypeID, InvoiceDate, StatusID, CustomerID, CustomerBillingAddressID, CustomerReference, OrderCategory, CurrencyID, ExchangeRateDate, ExchangeRate, PaymentTermsID, PaymentDueBy, TaxCodeID, ContractID, Notes, Exported, ExportedBy, ExportedOn, CreatedBy, CreatedOn, UpdatedBy, UpdatedOn, Version, PaymentReceived, PaymentReceivedBy, PaymentReceivedOn}
            rowclsDrSMSalesInvoice.ItemArray = columnValuesArray
            Rows.Add(rowclsDrSMSalesInvoice)
            Return rowclsDrSMSalesInvoice
        End Function

        ''' <summary>
        ''' MyBase.Clone builds the copy through CreateInstance, and InitVars then rebinds the
        ''' copy's fields by name, so the copy's Column properties point at its own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As clsDtSMSalesInvoice = CType(MyBase.Clone, clsDtSMSalesInvoice)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base DataTable calls this when it needs a new instance, as Clone does, so the copy
        ''' is again a clsDtSMSalesInvoice and the cast in Clone holds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New clsDtSMSalesInvoice()
        End Function

        ''' <summary>
        ''' Looks each column up by name in the existing Columns collection without creating
        ''' anything. A name that is not present leaves its field Nothing, so these names must stay
        ''' identical to those used in InitClass.
        ''' </summary>
        Friend Sub InitVars()
            m_dcSalesInvoiceID = Columns("SalesInvoiceID")
            m_dcName = Columns("Name")
            m_dcDescription = Columns("Description")
            m_dcSalesInvoiceTypeID = Columns("SalesInvoiceTypeID")
            m_dcInvoiceDate = Columns("InvoiceDate")
            m_dcStatusID = Columns("StatusID")
            m_dcCustomerID = Columns("CustomerID")
            m_dcCustomerBillingAddressID = Columns("CustomerBillingAddressID")
            m_dcCustomerReference = Columns("CustomerReference")
            m_dcOrderCategory = Columns("OrderCategory")
            m_dcCurrencyID = Columns("CurrencyID")
            m_dcExchangeRateDate = Columns("ExchangeRateDate")
            m_dcExchangeRate = Columns("ExchangeRate")
            m_dcPaymentTermsID = Columns("PaymentTermsID")
            m_dcPaymentDueBy = Columns("PaymentDueBy")
            m_dcTaxCodeID = Columns("TaxCodeID")
            m_dcContractID = Columns("ContractID")
            m_dcNotes = Columns("Notes")
            m_dcExported = Columns("Exported")
            m_dcExportedBy = Columns("ExportedBy")
            m_dcExportedOn = Columns("ExportedOn")
            m_dcCreatedBy = Columns("CreatedBy")
            m_dcCreatedOn = Columns("CreatedOn")
            m_dcUpdatedBy = Columns("UpdatedBy")
            m_dcUpdatedOn = Columns("UpdatedOn")
            m_dcVersion = Columns("Version")
            m_dcPaymentReceived = Columns("PaymentReceived")
            m_dcPaymentReceivedBy = Columns("PaymentReceivedBy")
            m_dcPaymentReceivedOn = Columns("PaymentReceivedOn")
        End Sub

        ''' <summary>
        ''' Creates the 29 columns in the fixed order that AddSalesInvoiceRow depends on.
        ''' SalesInvoiceID, Name, SalesInvoiceTypeID, InvoiceDate, StatusID, CustomerID, Exported,
        ''' Version and PaymentReceived reject DBNull; all the other columns accept it.
        ''' </summary>
        Private Sub InitClass()
            ' SalesInvoiceID is required, but no primary key or unique constraint is defined here,
            ' so this table itself accepts two rows with the same ID.
            m_dcSalesInvoiceID = New DataColumn("SalesInvoiceID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcSalesInvoiceID.AllowDBNull = False
            Columns.Add(m_dcSalesInvoiceID)

            m_dcName = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcName.AllowDBNull = False
            Columns.Add(m_dcName)

            m_dcDescription = New DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcDescription.AllowDBNull = True
            Columns.Add(m_dcDescription)

            m_dcSalesInvoiceTypeID = New DataColumn("SalesInvoiceTypeID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcSalesInvoiceTypeID.AllowDBNull = False
            Columns.Add(m_dcSalesInvoiceTypeID)

            m_dcInvoiceDate = New DataColumn("InvoiceDate", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcInvoiceDate.AllowDBNull = False
            Columns.Add(m_dcInvoiceDate)

            m_dcStatusID = New DataColumn("StatusID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcStatusID.AllowDBNull = False
            Columns.Add(m_dcStatusID)

            m_dcCustomerID = New DataColumn("CustomerID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcCustomerID.AllowDBNull = False
            Columns.Add(m_dcCustomerID)

            m_dcCustomerBillingAddressID = New DataColumn("CustomerBillingAddressID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcCustomerBillingAddressID.AllowDBNull = True
            Columns.Add(m_dcCustomerBillingAddressID)

            m_dcCustomerReference = New DataColumn("CustomerReference", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcCustomerReference.AllowDBNull = True
            Columns.Add(m_dcCustomerReference)

            m_dcOrderCategory = New DataColumn("OrderCategory", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcOrderCategory.AllowDBNull = True
            Columns.Add(m_dcOrderCategory)

            m_dcCurrencyID = New DataColumn("CurrencyID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcCurrencyID.AllowDBNull = True
            Columns.Add(m_dcCurrencyID)

            m_dcExchangeRateDate = New DataColumn("ExchangeRateDate", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcExchangeRateDate.AllowDBNull = True
            Columns.Add(m_dcExchangeRateDate)

            m_dcExchangeRate = New DataColumn("ExchangeRate", GetType(Double), Nothing, System.Data.MappingType.Element)
            m_dcExchangeRate.AllowDBNull = True
            Columns.Add(m_dcExchangeRate)

            m_dcPaymentTermsID = New DataColumn("PaymentTermsID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcPaymentTermsID.AllowDBNull = True
            Columns.Add(m_dcPaymentTermsID)

            m_dcPaymentDueBy = New DataColumn("PaymentDueBy", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcPaymentDueBy.AllowDBNull = True
            Columns.Add(m_dcPaymentDueBy)

            m_dcTaxCodeID = New DataColumn("TaxCodeID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcTaxCodeID.AllowDBNull = True
            Columns.Add(m_dcTaxCodeID)

            m_dcContractID = New DataColumn("ContractID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcContractID.AllowDBNull = True
            Columns.Add(m_dcContractID)

            m_dcNotes = New DataColumn("Notes", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcNotes.AllowDBNull = True
            Columns.Add(m_dcNotes)

            ' Exported is a non-nullable Boolean, while its companion columns ExportedBy and
            ' ExportedOn accept DBNull, so a row can be flagged as exported or not without those
            ' details being present.
            m_dcExported = New DataColumn("Exported", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            m_dcExported.AllowDBNull = False
            Columns.Add(m_dcExported)

            m_dcExportedBy = New DataColumn("ExportedBy", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcExportedBy.AllowDBNull = True
            Columns.Add(m_dcExportedBy)

            m_dcExportedOn = New DataColumn("ExportedOn", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcExportedOn.AllowDBNull = True
            Columns.Add(m_dcExportedOn)

            m_dcCreatedBy = New DataColumn("CreatedBy", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcCreatedBy.AllowDBNull = True
            Columns.Add(m_dcCreatedBy)

            m_dcCreatedOn = New DataColumn("CreatedOn", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcCreatedOn.AllowDBNull = True
            Columns.Add(m_dcCreatedOn)

            m_dcUpdatedBy = New DataColumn("UpdatedBy", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcUpdatedBy.AllowDBNull = True
            Columns.Add(m_dcUpdatedBy)

            m_dcUpdatedOn = New DataColumn("UpdatedOn", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcUpdatedOn.AllowDBNull = True
            Columns.Add(m_dcUpdatedOn)

            ' Version is non-nullable, so every row must carry an integer value here before it can
            ' be added.
            m_dcVersion = New DataColumn("Version", GetType(Integer), Nothing, System.Data.MappingType.Element)
            m_dcVersion.AllowDBNull = False
            Columns.Add(m_dcVersion)

            ' PaymentReceived follows the same pattern as Exported: the flag is required, while
            ' PaymentReceivedBy and PaymentReceivedOn may stay DBNull.
            m_dcPaymentReceived = New DataColumn("PaymentReceived", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            m_dcPaymentReceived.AllowDBNull = False
            Columns.Add(m_dcPaymentReceived)

            m_dcPaymentReceivedBy = New DataColumn("PaymentReceivedBy", GetType(String), Nothing, System.Data.MappingType.Element)
            m_dcPaymentReceivedBy.AllowDBNull = True
            Columns.Add(m_dcPaymentReceivedBy)

            m_dcPaymentReceivedOn = New DataColumn("PaymentReceivedOn", GetType(Date), Nothing, System.Data.MappingType.Element)
            m_dcPaymentReceivedOn.AllowDBNull = True
            Columns.Add(m_dcPaymentReceivedOn)

        End Sub

        ''' <summary>
        ''' Returns a detached row that already has this table's schema; it is not part of Rows
        ''' until it is passed to AddSalesInvoiceRow.
        ''' </summary>
        Public Function NewSalesInvoiceRow() As clsDrSMSalesInvoice
            Return CType(NewRow, clsDrSMSalesInvoice)
        End Function

        ''' <summary>
        ''' Every row the table creates, including rows made through NewRow, comes from here, which
        ''' is what makes the casts to clsDrSMSalesInvoice in this class valid.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New clsDrSMSalesInvoice(builder)
        End Function

        ''' <summary>
        ''' Tells the base DataTable the concrete row type, so the row arrays it builds internally
        ''' are typed to clsDrSMSalesInvoice.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(clsDrSMSalesInvoice)
        End Function

        ''' <summary>
        ''' The base handler runs first, so the plain DataTable RowChanged event fires before the
        ''' typed one; the typed arguments carry the same row cast to clsDrSMSalesInvoice and the
        ''' same DataRowAction.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (SalesInvoiceRowChangedEvent) Is Nothing) Then
                RaiseEvent SalesInvoiceRowChanged(Me, New clsDtSMSalesInvoiceRowChangeEventArgs(CType(e.Row, clsDrSMSalesInvoice), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before a change is committed, so a handler that throws here stops the change from
        ''' being applied.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (SalesInvoiceRowChangingEvent) Is Nothing) Then
                RaiseEvent SalesInvoiceRowChanging(Me, New clsDtSMSalesInvoiceRowChangeEventArgs(CType(e.Row, clsDrSMSalesInvoice), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' By this point the row is in the Deleted state, so handlers can still receive it but
        ''' reading its current column values throws.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (SalesInvoiceRowDeletedEvent) Is Nothing) Then
                RaiseEvent SalesInvoiceRowDeleted(Me, New clsDtSMSalesInvoiceRowChangeEventArgs(CType(e.Row, clsDrSMSalesInvoice), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before the row is marked Deleted, so handlers can still read the row's current
        ''' values here.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (SalesInvoiceRowDeletingEvent) Is Nothing) Then
                RaiseEvent SalesInvoiceRowDeleting(Me, New clsDtSMSalesInvoiceRowChangeEventArgs(CType(e.Row, clsDrSMSalesInvoice), e.Action))
            End If
        End Sub
#End Region

    End Class
#End Region

End Class
