' Writes one row to the SalesInvoice table through three Insert overloads that share the same
' column list and the same rule of sending absent values as NULL. One overload runs with no
' transaction and takes the key from the caller, one runs in the caller's transaction, lets the
' database produce the key and returns it, and one runs in the caller's transaction with a
' caller-supplied key. Each builds a parameterized INSERT, binds every argument by name, executes
' it once and disposes the command. The caller owns the connection and any transaction, so it must
' open the connection beforehand and commit or roll back afterwards. Any failure other than a
' thread abort comes back as an ApplicationException wrapping the original error.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoice
#Region "Insert/SalesInvoice"
    ''' <summary>
    ''' Inserts a row with the key given in intSalesInvoiceID, with no transaction attached to the
    ''' command. If scConnection already has a local transaction open, SqlClient refuses to execute
    ''' a command that does not carry it, so code working inside a transaction has to use one of the
    ''' overloads taking stTransaction. If SalesInvoiceID is an identity column, SQL Server accepts
    ''' an explicit value for it only while IDENTITY_INSERT is on for the table in the current
    ''' session.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As SqlConnection, _
	ByVal intSalesInvoiceID As Integer, _
	ByVal strName As String, _
	ByVal strDescription As String, _
	ByVal intSalesInvoiceTypeID As Integer, _
	ByVal dtInvoiceDate As DateTime, _
	ByVal intStatusID As Integer, _
	ByVal intCustomerID As Integer, _
	ByVal intCustomerBillingAddressID As Nullable(Of Integer), _
	ByVal strCustomerReference As String, _
	ByVal intOrderCategory As Nullable(Of Integer), _
	ByVal intCurrencyID As Nullable(Of Integer), _
	ByVal dtExchangeRateDate As Nullable(Of Date), _
	ByVal dblExchangeRate As Nullable(Of Double), _
	ByVal intPaymentTermsID As Nullable(Of Integer), _
	ByVal dtPaymentDueBy As Nullable(Of Date), _
	ByVal intTaxCodeID As Nullable(Of Integer), _
	ByVal intContractID As Nullable(Of Integer), _
	ByVal strNotes As String, _
	ByVal blnExported As Boolean, _
	ByVal strExportedBy As String, _
	ByVal dtExportedOn As Nullable(Of Date), _
	ByVal strCreatedBy As String, _
	ByVal dtCreatedOn As Nullable(Of Date), _
	ByVal strUpdatedBy As String, _
	ByVal dtUpdatedOn As Nullable(Of Date), _
	ByVal intVersion As Integer, _
	ByVal blnPaymentReceived As Boolean, _
	ByVal strPaymentReceivedBy As String, _
	ByVal dtPaymentReceivedOn As Nullable(Of Date))
		' The Try covers binding as well as execution, so a closed connection, a bad value or a
		' SQL error all surface through the same wrapped exception.
		Try
			' The column list and the VALUES list hold 29 entries each in matching order; a new
			' column has to be added to both lists and bound below, or SQL Server reports a count
			' mismatch or an undeclared variable.
			Dim strSQL As String = "INSERT INTO [SalesInvoice] ([SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]) VALUES (@SalesInvoiceID, @Name, @Description, @SalesInvoiceTypeID, @InvoiceDate, @StatusID, @CustomerID, @CustomerBillingAddressID, @CustomerReference, @OrderCategory, @CurrencyID, @ExchangeRateDate, @ExchangeRate, @PaymentTermsID, @PaymentDueBy, @TaxCodeID, @ContractID, @Notes, @Exported, @ExportedBy, @ExportedOn, @CreatedBy, @CreatedOn, @UpdatedBy, @UpdatedOn, @Version, @PaymentReceived, @PaymentReceivedBy, @PaymentReceivedOn)"
			' The connection must already be open, because nothing here opens or closes it; the
			' Using disposes only the command and leaves the connection with the caller.
			Using cmdCommand As SqlCommand = New SqlCommand(strSQL, scConnection)
				' SqlClient matches parameters to placeholders by name, so the order of these Add
				' calls does not have to follow the SQL text.
				cmdCommand.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID
				' strName is bound without a null check; if it is Nothing the parameter has no
				' value, SqlClient reports @Name as not supplied, and that error comes back
				' wrapped.
				cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
				' A Nothing reference would count as a missing parameter, so it is swapped for
				' DBNull, which stores NULL in the column.
				If strDescription Is Nothing Then
					cmdCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					' No length is given for NVarChar, so SqlClient sizes the parameter from the
					' string passed in.
					cmdCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				cmdCommand.Parameters.Add("@SalesInvoiceTypeID", SqlDbType.Int).Value = intSalesInvoiceTypeID
				' dtInvoiceDate cannot be absent and is sent as SQL DateTime, which cannot hold
				' years before 1753, so an unset Date value (year 1) fails when the command
				' executes.
				cmdCommand.Parameters.Add("@InvoiceDate", SqlDbType.DateTime).Value = dtInvoiceDate
				cmdCommand.Parameters.Add("@StatusID", SqlDbType.Int).Value = intStatusID
				cmdCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
				' For a Nullable argument, Is Nothing is true when no value is set; a set value is
				' boxed as its plain Integer when assigned to Value.
				If intCustomerBillingAddressID Is Nothing Then
					cmdCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = intCustomerBillingAddressID
				End If
				If strCustomerReference Is Nothing Then
					cmdCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = strCustomerReference
				End If
				If intOrderCategory Is Nothing Then
					cmdCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = intOrderCategory
				End If
				If intCurrencyID Is Nothing Then
					cmdCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
				End If
				' The same lower bound of year 1753 applies to every nullable date once a value is
				' present; only an absent value skips the range check.
				If dtExchangeRateDate Is Nothing Then
					cmdCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = dtExchangeRateDate
				End If
				If dblExchangeRate Is Nothing Then
					cmdCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = System.DBNull.Value
				Else
					' Float is the SQL type that holds a Double as is, so a rate such as 1.25 is
					' stored without being rounded to a fixed decimal scale.
					cmdCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = dblExchangeRate
				End If
				If intPaymentTermsID Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
				End If
				If dtPaymentDueBy Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = dtPaymentDueBy
				End If
				If intTaxCodeID Is Nothing Then
					cmdCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
				End If
				If intContractID Is Nothing Then
					cmdCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
				End If
				If strNotes Is Nothing Then
					cmdCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
				End If
				' Booleans go out as Bit, True as 1 and False as 0; Exported and PaymentReceived
				' have no NULL form in this method.
				cmdCommand.Parameters.Add("@Exported", SqlDbType.Bit).Value = blnExported
				If strExportedBy Is Nothing Then
					cmdCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = strExportedBy
				End If
				If dtExportedOn Is Nothing Then
					cmdCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = dtExportedOn
				End If
				' Audit names and times are written exactly as passed; this method does not fill
				' in the current user or time when they are Nothing, it stores NULL.
				If strCreatedBy Is Nothing Then
					cmdCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
				End If
				If dtCreatedOn Is Nothing Then
					cmdCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
				End If
				If strUpdatedBy Is Nothing Then
					cmdCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
				End If
				If dtUpdatedOn Is Nothing Then
					cmdCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
				End If
				' intVersion is stored as supplied; the insert neither sets nor checks it, so the
				' caller chooses the starting value.
				cmdCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
				cmdCommand.Parameters.Add("@PaymentReceived", SqlDbType.Bit).Value = blnPaymentReceived
				If strPaymentReceivedBy Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = strPaymentReceivedBy
				End If
				If dtPaymentReceivedOn Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = dtPaymentReceivedOn
				End If
				' The affected row count returned here is ignored; a duplicate key or constraint
				' failure raises a SqlException instead, which the handler below wraps.
				cmdCommand.ExecuteNonQuery()
			End Using
		Catch ex As System.Threading.ThreadAbortException
			' A thread abort is rethrown with Throw, keeping its stack trace, so it reaches the
			' caller unchanged rather than wrapped like other errors.
			Throw
		Catch ex As Exception
			' Every other failure is wrapped with the table name and the original message, and the
			' original exception stays available as InnerException, for example to read a SQL
			' error number.
			Throw New ApplicationException("clsDbSMSalesInvoice.Insert: Error inserting record to table ""SalesInvoice"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Inserts inside the caller's transaction without SalesInvoiceID, leaving the key to the
	''' database, and returns the key it produced. stTransaction must belong to scConnection, or
	''' SqlClient throws before anything is written.
	''' </summary>
	Friend Shared Function Insert( _
	ByVal scConnection As SqlConnection, _
	ByVal stTransaction As SqlTransaction, _
	ByVal strName As String, _
	ByVal strDescription As String, _
	ByVal intSalesInvoiceTypeID As Integer, _
	ByVal dtInvoiceDate As DateTime, _
	ByVal intStatusID As Integer, _
	ByVal intCustomerID As Integer, _
	ByVal intCustomerBillingAddressID As Nullable(Of Integer), _
	ByVal strCustomerReference As String, _
	ByVal intOrderCategory As Nullable(Of Integer), _
	ByVal intCurrencyID As Nullable(Of Integer), _
	ByVal dtExchangeRateDate As Nullable(Of Date), _
	ByVal dblExchangeRate As Nullable(Of Double), _
	ByVal intPaymentTermsID As Nullable(Of Integer), _
	ByVal dtPaymentDueBy As Nullable(Of Date), _
	ByVal intTaxCodeID As Nullable(Of Integer), _
	ByVal intContractID As Nullable(Of Integer), _
	ByVal strNotes As String, _
	ByVal blnExported As Boolean, _
	ByVal strExportedBy As String, _
	ByVal dtExportedOn As Nullable(Of Date), _
	ByVal strCreatedBy As String, _
	ByVal dtCreatedOn As Nullable(Of Date), _
	ByVal strUpdatedBy As String, _
	ByVal dtUpdatedOn As Nullable(Of Date), _
	ByVal intVersion As Integer, _
	ByVal blnPaymentReceived As Boolean, _
	ByVal strPaymentReceivedBy As String, _
	ByVal dtPaymentReceivedOn As Nullable(Of Date) _
	) As Integer
		Try
			' Same statement as the other overloads minus SalesInvoiceID, so 28 columns and 28
			' values; the identity read below yields the new key only if the table generates one
			' on insert.
			Dim strSQL As String = "INSERT INTO [SalesInvoice] ([Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]) VALUES (@Name, @Description, @SalesInvoiceTypeID, @InvoiceDate, @StatusID, @CustomerID, @CustomerBillingAddressID, @CustomerReference, @OrderCategory, @CurrencyID, @ExchangeRateDate, @ExchangeRate, @PaymentTermsID, @PaymentDueBy, @TaxCodeID, @ContractID, @Notes, @Exported, @ExportedBy, @ExportedOn, @CreatedBy, @CreatedOn, @UpdatedBy, @UpdatedOn, @Version, @PaymentReceived, @PaymentReceivedBy, @PaymentReceivedOn)"
			' Passing stTransaction puts the insert in the caller's unit of work, so under the
			' default read-committed isolation other sessions do not see the row until the caller
			' commits.
			Using cmdCommand As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				' As in the first overload, a Nothing name is not replaced by DBNull.
				cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
				If strDescription Is Nothing Then
					cmdCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				cmdCommand.Parameters.Add("@SalesInvoiceTypeID", SqlDbType.Int).Value = intSalesInvoiceTypeID
				cmdCommand.Parameters.Add("@InvoiceDate", SqlDbType.DateTime).Value = dtInvoiceDate
				cmdCommand.Parameters.Add("@StatusID", SqlDbType.Int).Value = intStatusID
				cmdCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
				If intCustomerBillingAddressID Is Nothing Then
					cmdCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = intCustomerBillingAddressID
				End If
				If strCustomerReference Is Nothing Then
					cmdCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = strCustomerReference
				End If
				If intOrderCategory Is Nothing Then
					cmdCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = intOrderCategory
				End If
				If intCurrencyID Is Nothing Then
					cmdCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
				End If
				If dtExchangeRateDate Is Nothing Then
					cmdCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = dtExchangeRateDate
				End If
				' A Nothing rate is stored as NULL; a rate of zero is a value and is stored as 0.
				If dblExchangeRate Is Nothing Then
					cmdCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = dblExchangeRate
				End If
				If intPaymentTermsID Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
				End If
				If dtPaymentDueBy Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = dtPaymentDueBy
				End If
				If intTaxCodeID Is Nothing Then
					cmdCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
				End If
				If intContractID Is Nothing Then
					cmdCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
				End If
				If strNotes Is Nothing Then
					cmdCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
				End If
				' Export and payment flags are bound exactly as in the overload with no
				' transaction, so a row written by any overload has the same shape.
				cmdCommand.Parameters.Add("@Exported", SqlDbType.Bit).Value = blnExported
				If strExportedBy Is Nothing Then
					cmdCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = strExportedBy
				End If
				If dtExportedOn Is Nothing Then
					cmdCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = dtExportedOn
				End If
				If strCreatedBy Is Nothing Then
					cmdCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
				End If
				If dtCreatedOn Is Nothing Then
					cmdCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
				End If
				If strUpdatedBy Is Nothing Then
					cmdCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
				End If
				If dtUpdatedOn Is Nothing Then
					cmdCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
				End If
				' The version is again written as given; nothing here bumps it.
				cmdCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
				cmdCommand.Parameters.Add("@PaymentReceived", SqlDbType.Bit).Value = blnPaymentReceived
				If strPaymentReceivedBy Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = strPaymentReceivedBy
				End If
				If dtPaymentReceivedOn Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = dtPaymentReceivedOn
				End If
				' The insert has to finish before the key is read; both commands use the same
				' connection and so share one session.
				cmdCommand.ExecuteNonQuery()
			End Using
			' @@Identity returns the last identity value produced in this session in any scope, so
			' it is read right after the insert, on the same connection and under the same
			' transaction.
			Using cmdCommand As SqlCommand = New SqlCommand("SELECT @@Identity", scConnection, stTransaction)
				' ExecuteScalar returns @@Identity as a Decimal, which CInt converts, so 42D
				' becomes 42. If no identity was produced the result is DBNull and CInt throws,
				' and a value above 2147483647 overflows; both cases come back wrapped in
				' ApplicationException.
				Return CInt(cmdCommand.ExecuteScalar())
			End Using
		Catch ex As System.Threading.ThreadAbortException
			' Thread aborts pass through unwrapped, as in the first overload.
			Throw
		Catch ex As Exception
			' The message text matches the other overloads, so the stack trace rather than the
			' message shows which overload failed.
			Throw New ApplicationException("clsDbSMSalesInvoice.Insert: Error inserting record to table ""SalesInvoice"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Inserts with a caller-chosen key inside the caller's transaction and returns nothing; the
	''' statement and bindings are those of the first overload, with the transaction attached to the
	''' command. Nothing here rolls back when the insert fails, so the caller decides what happens
	''' to the transaction.
	''' </summary>
	Friend Shared Sub Insert( _
	ByVal scConnection As SqlConnection, _
	ByVal stTransaction As SqlTransaction, _
	ByVal intSalesInvoiceID As Integer, _
	ByVal strName As String, _
	ByVal strDescription As String, _
	ByVal intSalesInvoiceTypeID As Integer, _
	ByVal dtInvoiceDate As DateTime, _
	ByVal intStatusID As Integer, _
	ByVal intCustomerID As Integer, _
	ByVal intCustomerBillingAddressID As Nullable(Of Integer), _
	ByVal strCustomerReference As String, _
	ByVal intOrderCategory As Nullable(Of Integer), _
	ByVal intCurrencyID As Nullable(Of Integer), _
	ByVal dtExchangeRateDate As Nullable(Of Date), _
	ByVal dblExchangeRate As Nullable(Of Double), _
	ByVal intPaymentTermsID As Nullable(Of Integer), _
	ByVal dtPaymentDueBy As Nullable(Of Date), _
	ByVal intTaxCodeID As Nullable(Of Integer), _
	ByVal intContractID As Nullable(Of Integer), _
	ByVal strNotes As String, _
	ByVal blnExported As Boolean, _
	ByVal strExportedBy As String, _
	ByVal dtExportedOn As Nullable(Of Date), _
	ByVal strCreatedBy As String, _
	ByVal dtCreatedOn As Nullable(Of Date), _
	ByVal strUpdatedBy As String, _
	ByVal dtUpdatedOn As Nullable(Of Date), _
	ByVal intVersion As Integer, _
	ByVal blnPaymentReceived As Boolean, _
	ByVal strPaymentReceivedBy As String, _
	ByVal dtPaymentReceivedOn As Nullable(Of Date) _
	)
		Try
			' The column list again includes SalesInvoiceID, so the same IDENTITY_INSERT condition
			' applies here if that column is an identity column.
			Dim strSQL As String = "INSERT INTO [SalesInvoice] ([SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]) VALUES (@SalesInvoiceID, @Name, @Description, @SalesInvoiceTypeID, @InvoiceDate, @StatusID, @CustomerID, @CustomerBillingAddressID, @CustomerReference, @OrderCategory, @CurrencyID, @ExchangeRateDate, @ExchangeRate, @PaymentTermsID, @PaymentDueBy, @TaxCodeID, @ContractID, @Notes, @Exported, @ExportedBy, @ExportedOn, @CreatedBy, @CreatedOn, @UpdatedBy, @UpdatedOn, @Version, @PaymentReceived, @PaymentReceivedBy, @PaymentReceivedOn)"
			' The command carries stTransaction, so this overload can run while the connection has
			' a local transaction open, which the first overload cannot.
			Using cmdCommand As SqlCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				' The caller must make sure the key is unique; no existence check runs first, and
				' a clash shows up only as the wrapped SQL error.
				cmdCommand.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID
				cmdCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
				If strDescription Is Nothing Then
					cmdCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				cmdCommand.Parameters.Add("@SalesInvoiceTypeID", SqlDbType.Int).Value = intSalesInvoiceTypeID
				cmdCommand.Parameters.Add("@InvoiceDate", SqlDbType.DateTime).Value = dtInvoiceDate
				cmdCommand.Parameters.Add("@StatusID", SqlDbType.Int).Value = intStatusID
				cmdCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
				If intCustomerBillingAddressID Is Nothing Then
					cmdCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = intCustomerBillingAddressID
				End If
				If strCustomerReference Is Nothing Then
					cmdCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = strCustomerReference
				End If
				If intOrderCategory Is Nothing Then
					cmdCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = intOrderCategory
				End If
				If intCurrencyID Is Nothing Then
					cmdCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
				End If
				If dtExchangeRateDate Is Nothing Then
					cmdCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = dtExchangeRateDate
				End If
				If dblExchangeRate Is Nothing Then
					cmdCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = dblExchangeRate
				End If
				If intPaymentTermsID Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
				End If
				If dtPaymentDueBy Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = dtPaymentDueBy
				End If
				If intTaxCodeID Is Nothing Then
					cmdCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
				End If
				If intContractID Is Nothing Then
					cmdCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
				End If
				' Notes, like the other optional text fields, is stored as NULL when Nothing and
				' as given otherwise.
				If strNotes Is Nothing Then
					cmdCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
				End If
				cmdCommand.Parameters.Add("@Exported", SqlDbType.Bit).Value = blnExported
				If strExportedBy Is Nothing Then
					cmdCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = strExportedBy
				End If
				If dtExportedOn Is Nothing Then
					cmdCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = dtExportedOn
				End If
				If strCreatedBy Is Nothing Then
					cmdCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
				End If
				If dtCreatedOn Is Nothing Then
					cmdCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
				End If
				If strUpdatedBy Is Nothing Then
					cmdCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
				End If
				If dtUpdatedOn Is Nothing Then
					cmdCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
				End If
				' Version and payment flag are bound the same way as in the other two overloads.
				cmdCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
				cmdCommand.Parameters.Add("@PaymentReceived", SqlDbType.Bit).Value = blnPaymentReceived
				If strPaymentReceivedBy Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = strPaymentReceivedBy
				End If
				If dtPaymentReceivedOn Is Nothing Then
					cmdCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = System.DBNull.Value
				Else
					cmdCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = dtPaymentReceivedOn
				End If
				' Nothing is read back, since the caller already holds the key it supplied.
				cmdCommand.ExecuteNonQuery()
			End Using
		Catch ex As System.Threading.ThreadAbortException
			' A thread abort keeps its own type here as well.
			Throw
		Catch ex As Exception
			' Wrapped with the same message as the other overloads, with the original error kept
			' as InnerException.
			Throw New ApplicationException("clsDbSMSalesInvoice.Insert: Error inserting record to table ""SalesInvoice"": " & ex.Message, ex)
		End Try
	End Sub

#End Region
End Class
