' Writes one row into the SalesInvoice table with parameterised SQL, in three overloads that share
' the same column list and the same rule that absent values become DBNull. Two overloads let SQL
' Server generate the identity and read it back with SELECT @@Identity on the same connection
' right after the INSERT. One of these opens and disposes its own connection from
' g_strConnectionStringBrivoRix; the other runs on an open connection the caller supplies and
' leaves open. The third writes a caller-chosen SalesInvoiceID by wrapping the INSERT in SET
' IDENTITY_INSERT ON and OFF within one batch. All three rethrow ThreadAbortException unchanged
' and wrap any other failure in an ApplicationException that carries the table name and the
' original error as InnerException.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoice

	''' <summary>
	''' Lets the database assign the invoice ID and returns it. It opens its own connection from
	''' g_strConnectionStringBrivoRix, so the insert and the identity read share one connection that
	''' no other code uses.
	''' </summary>
	Friend Shared Function Insert(strName As String, _
		strDescription As String, _
		intSalesInvoiceTypeID As Integer, _
		dtInvoiceDate As Date, _
		intStatusID As Integer, _
		intCustomerID As Integer, _
		intCustomerBillingAddressID As System.Nullable(Of Integer), _
		strCustomerReference As String, _
		intOrderCategory As System.Nullable(Of Integer), _
		intCurrencyID As System.Nullable(Of Integer), _
		dtExchangeRateDate As System.Nullable(Of Date), _
		dblExchangeRate As System.Nullable(Of Double), _
		intPaymentTermsID As System.Nullable(Of Integer), _
		dtPaymentDueBy As System.Nullable(Of Date), _
		intTaxCodeID As System.Nullable(Of Integer), _
		intContractID As System.Nullable(Of Integer), _
		strNotes As String, _
		blnExported As Boolean, _
		strExportedBy As String, _
		dtExportedOn As System.Nullable(Of Date), _
		strCreatedBy As String, _
		dtCreatedOn As System.Nullable(Of Date), _
		strUpdatedBy As String, _
		dtUpdatedOn As System.Nullable(Of Date), _
		intVersion As Integer, _
		blnPaymentReceived As Boolean, _
		strPaymentReceivedBy As String, _
		dtPaymentReceivedOn As System.Nullable(Of Date)) As Integer
		'************************************************************************************************
		' Description:	Inserts a record into the "SalesInvoice" table
		'
		' Parameters:	Values for the record
		'
		' Returns:		ID of the new record
		'************************************************************************************************

		Dim strSQL As String

		' Every step sits inside this block: building the SQL, opening the connection, executing,
		' and casting the identity. A failure in any of them reaches the catch clauses below and,
		' unless it is a thread abort, comes out as an ApplicationException whose InnerException
		' is the original error.
		Try

			' Create the SQL statement
			strSQL = "INSERT INTO [SalesInvoice] " & _
				"([Name], " & _
				"[Description], " & _
				"[SalesInvoiceTypeID], " & _
				"[InvoiceDate], " & _
				"[StatusID], " & _
				"[CustomerID], " & _
				"[CustomerBillingAddressID], " & _
				"[CustomerReference], " & _
				"[OrderCategory], " & _
				"[CurrencyID], " & _
				"[ExchangeRateDate], " & _
				"[ExchangeRate], " & _
				"[PaymentTermsID], " & _
				"[PaymentDueBy], " & _
				"[TaxCodeID], " & _
				"[ContractID], " & _
				"[Notes], " & _
				"[Exported], " & _
				"[ExportedBy], " & _
				"[ExportedOn], " & _
				"[CreatedBy], " & _
				"[CreatedOn], " & _
				"[UpdatedBy], " & _
				"[UpdatedOn], " & _
				"[Version], " & _
			  "[PaymentReceived], " & _
			  "[PaymentReceivedBy], " & _
			  "[PaymentReceivedOn])" & _
				" VALUES " & _
				"(@Name, " & _
				"@Description, " & _
				"@SalesInvoiceTypeID, " & _
				"@InvoiceDate, " & _
				"@StatusID, " & _
				"@CustomerID, " & _
				"@CustomerBillingAddressID, " & _
				"@CustomerReference, " & _
				"@OrderCategory, " & _
				"@CurrencyID, " & _
				"@ExchangeRateDate, " & _
				"@ExchangeRate, " & _
				"@PaymentTermsID, " & _
				"@PaymentDueBy, " & _
				"@TaxCodeID, " & _
				"@ContractID, " & _
				"@Notes, " & _
				"@Exported, " & _
				"@ExportedBy, " & _
				"@ExportedOn, " & _
				"@CreatedBy, " & _
				"@CreatedOn, " & _
				"@UpdatedBy, " & _
				"@UpdatedOn, " & _
				"@Version, " & _
			  "@PaymentReceived, " & _
			  "@PaymentReceivedBy, " & _
			  "@PaymentReceivedOn)"

			' Execute the SQL statement
			Using objConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				' The connection is opened before either command is created, and both commands
				' below must run on this one session: @@Identity is session scoped and returns
				' NULL on a session that has inserted nothing.
				objConnection.Open()
				' Parameters are matched to the @ placeholders in strSQL by name, so the order in
				' which they are added does not matter. Each placeholder still needs exactly one
				' parameter, or SQL Server reports it as not supplied.
				Using objCommand As New SqlCommand(strSQL, objConnection)

					' Populate the parameters
					objCommand.Parameters.Add("@Name", System.Data.SqlDbType.NVarChar).Value = strName
					' Optional text columns treat Nothing as absent, and Nothing becomes DBNull so
					' the column stores NULL. An empty string is sent as an empty NVarChar and
					' stored as empty text, not NULL. Name, on the line above, has no such branch
					' and is bound as given.
					If strDescription Is Nothing Then
						objCommand.Parameters.Add("@Description", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@Description", System.Data.SqlDbType.NVarChar).Value = strDescription
					End If
					' SalesInvoiceTypeID, InvoiceDate, StatusID and CustomerID come in as plain,
					' non-nullable arguments, so they always carry a value. A caller cannot store
					' NULL in these columns through this method.
					objCommand.Parameters.Add("@SalesInvoiceTypeID", System.Data.SqlDbType.Int).Value = intSalesInvoiceTypeID
					' SqlDbType.DateTime only accepts dates from 1753-01-01 onward. An unset Date
					' such as Date.MinValue (0001-01-01) therefore fails at execution with an
					' out-of-range error instead of being stored.
					objCommand.Parameters.Add("@InvoiceDate", System.Data.SqlDbType.DateTime).Value = dtInvoiceDate
					objCommand.Parameters.Add("@StatusID", System.Data.SqlDbType.Int).Value = intStatusID
					objCommand.Parameters.Add("@CustomerID", System.Data.SqlDbType.Int).Value = intCustomerID
					' For a Nullable argument, Is Nothing and Not HasValue are both true exactly
					' when no value is present, so either test alone picks the DBNull branch. A
					' present value, e.g. 42, is boxed as the plain Integer 42 when assigned to
					' Value.
					If intCustomerBillingAddressID Is Nothing OrElse Not intCustomerBillingAddressID.HasValue Then
						objCommand.Parameters.Add("@CustomerBillingAddressID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CustomerBillingAddressID", System.Data.SqlDbType.Int).Value = intCustomerBillingAddressID
					End If
					If strCustomerReference Is Nothing Then
						objCommand.Parameters.Add("@CustomerReference", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CustomerReference", System.Data.SqlDbType.NVarChar).Value = strCustomerReference
					End If
					If intOrderCategory Is Nothing OrElse Not intOrderCategory.HasValue Then
						objCommand.Parameters.Add("@OrderCategory", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@OrderCategory", System.Data.SqlDbType.Int).Value = intOrderCategory
					End If
					' CurrencyID, ExchangeRateDate and ExchangeRate are bound independently of
					' each other. Nothing here requires them to be all set or all empty, so a rate
					' without a currency is written as supplied.
					If intCurrencyID Is Nothing OrElse Not intCurrencyID.HasValue Then
						objCommand.Parameters.Add("@CurrencyID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CurrencyID", System.Data.SqlDbType.Int).Value = intCurrencyID
					End If
					If dtExchangeRateDate Is Nothing OrElse Not dtExchangeRateDate.HasValue Then
						objCommand.Parameters.Add("@ExchangeRateDate", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ExchangeRateDate", System.Data.SqlDbType.DateTime).Value = dtExchangeRateDate
					End If
					' ExchangeRate is sent as SqlDbType.Float, the 8-byte floating type that
					' corresponds to Double. A rate such as 1.1 therefore goes in with Double
					' precision rather than being rounded to a fixed number of decimals.
					If dblExchangeRate Is Nothing OrElse Not dblExchangeRate.HasValue Then
						objCommand.Parameters.Add("@ExchangeRate", System.Data.SqlDbType.Float).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ExchangeRate", System.Data.SqlDbType.Float).Value = dblExchangeRate
					End If
					If intPaymentTermsID Is Nothing OrElse Not intPaymentTermsID.HasValue Then
						objCommand.Parameters.Add("@PaymentTermsID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@PaymentTermsID", System.Data.SqlDbType.Int).Value = intPaymentTermsID
					End If
					' PaymentDueBy is stored as supplied; it is not worked out here from
					' InvoiceDate and PaymentTermsID.
					If dtPaymentDueBy Is Nothing OrElse Not dtPaymentDueBy.HasValue Then
						objCommand.Parameters.Add("@PaymentDueBy", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@PaymentDueBy", System.Data.SqlDbType.DateTime).Value = dtPaymentDueBy
					End If
					If intTaxCodeID Is Nothing OrElse Not intTaxCodeID.HasValue Then
						objCommand.Parameters.Add("@TaxCodeID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@TaxCodeID", System.Data.SqlDbType.Int).Value = intTaxCodeID
					End If
					If intContractID Is Nothing OrElse Not intContractID.HasValue Then
						objCommand.Parameters.Add("@ContractID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ContractID", System.Data.SqlDbType.Int).Value = intContractID
					End If
					If strNotes Is Nothing Then
						objCommand.Parameters.Add("@Notes", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@Notes", System.Data.SqlDbType.NVarChar).Value = strNotes
					End If
					' Bit columns take the Boolean directly, so True is stored as 1 and False as
					' 0. Exported is always written, even when ExportedBy and ExportedOn are sent
					' as NULL.
					objCommand.Parameters.Add("@Exported", System.Data.SqlDbType.Bit).Value = blnExported
					If strExportedBy Is Nothing Then
						objCommand.Parameters.Add("@ExportedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ExportedBy", System.Data.SqlDbType.NVarChar).Value = strExportedBy
					End If
					If dtExportedOn Is Nothing OrElse Not dtExportedOn.HasValue Then
						objCommand.Parameters.Add("@ExportedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ExportedOn", System.Data.SqlDbType.DateTime).Value = dtExportedOn
					End If
					' CreatedBy, CreatedOn, UpdatedBy and UpdatedOn are written exactly as passed.
					' This method stamps no current user or time itself, so leaving them Nothing
					' stores NULL.
					If strCreatedBy Is Nothing Then
						objCommand.Parameters.Add("@CreatedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CreatedBy", System.Data.SqlDbType.NVarChar).Value = strCreatedBy
					End If
					If dtCreatedOn Is Nothing OrElse Not dtCreatedOn.HasValue Then
						objCommand.Parameters.Add("@CreatedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CreatedOn", System.Data.SqlDbType.DateTime).Value = dtCreatedOn
					End If
					If strUpdatedBy Is Nothing Then
						objCommand.Parameters.Add("@UpdatedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@UpdatedBy", System.Data.SqlDbType.NVarChar).Value = strUpdatedBy
					End If
					If dtUpdatedOn Is Nothing OrElse Not dtUpdatedOn.HasValue Then
						objCommand.Parameters.Add("@UpdatedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@UpdatedOn", System.Data.SqlDbType.DateTime).Value = dtUpdatedOn
					End If
					' Version is written as the caller's integer; no increment and no comparison
					' with an existing row happens on insert.
					objCommand.Parameters.Add("@Version", System.Data.SqlDbType.Int).Value = intVersion
					objCommand.Parameters.Add("@PaymentReceived", System.Data.SqlDbType.Bit).Value = blnPaymentReceived
					If strPaymentReceivedBy Is Nothing Then
						objCommand.Parameters.Add("@PaymentReceivedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@PaymentReceivedBy", System.Data.SqlDbType.NVarChar).Value = strPaymentReceivedBy
					End If
					If dtPaymentReceivedOn Is Nothing OrElse Not dtPaymentReceivedOn.HasValue Then
						objCommand.Parameters.Add("@PaymentReceivedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@PaymentReceivedOn", System.Data.SqlDbType.DateTime).Value = dtPaymentReceivedOn
					End If
					' ExecuteNonQuery runs the INSERT and its affected-row count is discarded. A
					' constraint or conversion failure raises a SqlException here, before any
					' identity is read.
					objCommand.ExecuteNonQuery()
				End Using
				' @@Identity returns the last identity value generated on this session in any
				' scope. It therefore reflects this insert only while nothing else, such as a
				' trigger on SalesInvoice inserting into another identity table, generates one in
				' between.
				Using objCommand As New SqlCommand("SELECT @@Identity", objConnection)
					' The result arrives as a SQL numeric, which ExecuteScalar hands over as a
					' Decimal, and CInt narrows it to Integer. An identity of 2147483648 or more
					' overflows and surfaces through the ApplicationException below. Assigning to
					' Insert sets the function's return value.
					Insert = CInt(objCommand.ExecuteScalar)
				End Using
				' Close is reached only when every step succeeded. On an exception, End Using
				' disposes the connection, which closes it as well.
				objConnection.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			' Re-throw ThreadAbortException
			Throw

		Catch ex As Exception
			' Re-throw any other exception
			Throw New ApplicationException("clsDbSMSalesInvoice.Insert: Error inserting record to table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Inserts a row with a SalesInvoiceID chosen by the caller instead of one generated by the
	''' database, and returns nothing because the ID is already known. Like the first overload it
	''' uses its own connection from g_strConnectionStringBrivoRix, and every other column is bound
	''' the same way.
	''' </summary>
	Friend Shared Sub Insert(intSalesInvoiceID As Integer, _
		strName As String, _
		strDescription As String, _
		intSalesInvoiceTypeID As Integer, _
		dtInvoiceDate As Date, _
		intStatusID As Integer, _
		intCustomerID As Integer, _
		intCustomerBillingAddressID As System.Nullable(Of Integer), _
		strCustomerReference As String, _
		intOrderCategory As System.Nullable(Of Integer), _
		intCurrencyID As System.Nullable(Of Integer), _
		dtExchangeRateDate As System.Nullable(Of Date), _
		dblExchangeRate As System.Nullable(Of Double), _
		intPaymentTermsID As System.Nullable(Of Integer), _
		dtPaymentDueBy As System.Nullable(Of Date), _
		intTaxCodeID As System.Nullable(Of Integer), _
		intContractID As System.Nullable(Of Integer), _
		strNotes As String, _
		blnExported As Boolean, _
		strExportedBy As String, _
		dtExportedOn As System.Nullable(Of Date), _
		strCreatedBy As String, _
		dtCreatedOn As System.Nullable(Of Date), _
		strUpdatedBy As String, _
		dtUpdatedOn As System.Nullable(Of Date), _
		intVersion As Integer, _
		blnPaymentReceived As Boolean, _
		strPaymentReceivedBy As String, _
		dtPaymentReceivedOn As System.Nullable(Of Date))
		'************************************************************************************************
		' Description:	Inserts a record into the "SalesInvoice" table
		'
		' Parameters:	Values for the record
		'************************************************************************************************

		Dim strSQL As String

		' Failures here are wrapped with the same message text as in the other two overloads, so
		' the message alone does not show which overload raised it.
		Try

			' Create the SQL statement
			strSQL = "SET IDENTITY_INSERT [SalesInvoice] ON; INSERT INTO [SalesInvoice] " & _
				"([SalesInvoiceID], " & _
				"[Name], " & _
				"[Description], " & _
				"[SalesInvoiceTypeID], " & _
				"[InvoiceDate], " & _
				"[StatusID], " & _
				"[CustomerID], " & _
				"[CustomerBillingAddressID], " & _
				"[CustomerReference], " & _
				"[OrderCategory], " & _
				"[CurrencyID], " & _
				"[ExchangeRateDate], " & _
				"[ExchangeRate], " & _
				"[PaymentTermsID], " & _
				"[PaymentDueBy], " & _
				"[TaxCodeID], " & _
				"[ContractID], " & _
				"[Notes], " & _
				"[Exported], " & _
				"[ExportedBy], " & _
				"[ExportedOn], " & _
				"[CreatedBy], " & _
				"[CreatedOn], " & _
				"[UpdatedBy], " & _
				"[UpdatedOn], " & _
				"[Version], " & _
			  "[PaymentReceived], " & _
			  "[PaymentReceivedBy], " & _
			  "[PaymentReceivedOn])" & _
				" VALUES " & _
				"(@SalesInvoiceID, " & _
				"@Name, " & _
				"@Description, " & _
				"@SalesInvoiceTypeID, " & _
				"@InvoiceDate, " & _
				"@StatusID, " & _
				"@CustomerID, " & _
				"@CustomerBillingAddressID, " & _
				"@CustomerReference, " & _
				"@OrderCategory, " & _
				"@CurrencyID, " & _
				"@ExchangeRateDate, " & _
				"@ExchangeRate, " & _
				"@PaymentTermsID, " & _
				"@PaymentDueBy, " & _
				"@TaxCodeID, " & _
				"@ContractID, " & _
				"@Notes, " & _
				"@Exported, " & _
				"@ExportedBy, " & _
				"@ExportedOn, " & _
				"@CreatedBy, " & _
				"@CreatedOn, " & _
				"@UpdatedBy, " & _
				"@UpdatedOn, " & _
				"@Version, " & _
			  "@PaymentReceived, " & _
			  "@PaymentReceivedBy, " & _
			  "@PaymentReceivedOn)"

			' Execute the SQL statement
			Using objConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				' IDENTITY_INSERT is a session setting, and SQL Server allows it ON for only one
				' table per session at a time. Turning it on, inserting and turning it off again
				' all happen in one batch on this connection.
				objConnection.Open()
				' OFF is appended after the INSERT so that ON, INSERT and OFF travel as one
				' command text and run in order in a single round trip. The parameters bound below
				' serve the INSERT in the middle.
				strSQL = strSQL & "; SET IDENTITY_INSERT [SalesInvoice] OFF"
				' Running SET IDENTITY_INSERT requires permission to alter the SalesInvoice table.
				' The login in the connection string must have it for this overload, unlike the
				' two overloads that let the database choose the ID.
				Using objCommand As New SqlCommand(strSQL, objConnection)

					' Populate the parameters
					objCommand.Parameters.Add("@SalesInvoiceID", System.Data.SqlDbType.Int).Value = intSalesInvoiceID
					' @SalesInvoiceID, bound just above, is the one parameter the generated-ID
					' overloads lack. From Name onward the bindings match theirs column for
					' column, with the same DBNull rules and the same 1753 date lower bound.
					objCommand.Parameters.Add("@Name", System.Data.SqlDbType.NVarChar).Value = strName
					If strDescription Is Nothing Then
						objCommand.Parameters.Add("@Description", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@Description", System.Data.SqlDbType.NVarChar).Value = strDescription
					End If
					objCommand.Parameters.Add("@SalesInvoiceTypeID", System.Data.SqlDbType.Int).Value = intSalesInvoiceTypeID
					objCommand.Parameters.Add("@InvoiceDate", System.Data.SqlDbType.DateTime).Value = dtInvoiceDate
					objCommand.Parameters.Add("@StatusID", System.Data.SqlDbType.Int).Value = intStatusID
					objCommand.Parameters.Add("@CustomerID", System.Data.SqlDbType.Int).Value = intCustomerID
					' The billing address is passed only as an ID; nothing here checks that it
					' belongs to intCustomerID.
					If intCustomerBillingAddressID Is Nothing OrElse Not intCustomerBillingAddressID.HasValue Then
						objCommand.Parameters.Add("@CustomerBillingAddressID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CustomerBillingAddressID", System.Data.SqlDbType.Int).Value = intCustomerBillingAddressID
					End If
					If strCustomerReference Is Nothing Then
						objCommand.Parameters.Add("@CustomerReference", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CustomerReference", System.Data.SqlDbType.NVarChar).Value = strCustomerReference
					End If
					If intOrderCategory Is Nothing OrElse Not intOrderCategory.HasValue Then
						objCommand.Parameters.Add("@OrderCategory", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@OrderCategory", System.Data.SqlDbType.Int).Value = intOrderCategory
					End If
					If intCurrencyID Is Nothing OrElse Not intCurrencyID.HasValue Then
						objCommand.Parameters.Add("@CurrencyID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CurrencyID", System.Data.SqlDbType.Int).Value = intCurrencyID
					End If
					If dtExchangeRateDate Is Nothing OrElse Not dtExchangeRateDate.HasValue Then
						objCommand.Parameters.Add("@ExchangeRateDate", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ExchangeRateDate", System.Data.SqlDbType.DateTime).Value = dtExchangeRateDate
					End If
					If dblExchangeRate Is Nothing OrElse Not dblExchangeRate.HasValue Then
						objCommand.Parameters.Add("@ExchangeRate", System.Data.SqlDbType.Float).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ExchangeRate", System.Data.SqlDbType.Float).Value = dblExchangeRate
					End If
					If intPaymentTermsID Is Nothing OrElse Not intPaymentTermsID.HasValue Then
						objCommand.Parameters.Add("@PaymentTermsID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@PaymentTermsID", System.Data.SqlDbType.Int).Value = intPaymentTermsID
					End If
					If dtPaymentDueBy Is Nothing OrElse Not dtPaymentDueBy.HasValue Then
						objCommand.Parameters.Add("@PaymentDueBy", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@PaymentDueBy", System.Data.SqlDbType.DateTime).Value = dtPaymentDueBy
					End If
					If intTaxCodeID Is Nothing OrElse Not intTaxCodeID.HasValue Then
						objCommand.Parameters.Add("@TaxCodeID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@TaxCodeID", System.Data.SqlDbType.Int).Value = intTaxCodeID
					End If
					If intContractID Is Nothing OrElse Not intContractID.HasValue Then
						objCommand.Parameters.Add("@ContractID", System.Data.SqlDbType.Int).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ContractID", System.Data.SqlDbType.Int).Value = intContractID
					End If
					If strNotes Is Nothing Then
						objCommand.Parameters.Add("@Notes", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@Notes", System.Data.SqlDbType.NVarChar).Value = strNotes
					End If
					objCommand.Parameters.Add("@Exported", System.Data.SqlDbType.Bit).Value = blnExported
					If strExportedBy Is Nothing Then
						objCommand.Parameters.Add("@ExportedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ExportedBy", System.Data.SqlDbType.NVarChar).Value = strExportedBy
					End If
					' The ExportedOn and PaymentReceivedOn dates are not tied to their flags. True
					' with no date, or a date with False, is written exactly as supplied.
					If dtExportedOn Is Nothing OrElse Not dtExportedOn.HasValue Then
						objCommand.Parameters.Add("@ExportedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@ExportedOn", System.Data.SqlDbType.DateTime).Value = dtExportedOn
					End If
					If strCreatedBy Is Nothing Then
						objCommand.Parameters.Add("@CreatedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CreatedBy", System.Data.SqlDbType.NVarChar).Value = strCreatedBy
					End If
					If dtCreatedOn Is Nothing OrElse Not dtCreatedOn.HasValue Then
						objCommand.Parameters.Add("@CreatedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@CreatedOn", System.Data.SqlDbType.DateTime).Value = dtCreatedOn
					End If
					If strUpdatedBy Is Nothing Then
						objCommand.Parameters.Add("@UpdatedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@UpdatedBy", System.Data.SqlDbType.NVarChar).Value = strUpdatedBy
					End If
					If dtUpdatedOn Is Nothing OrElse Not dtUpdatedOn.HasValue Then
						objCommand.Parameters.Add("@UpdatedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@UpdatedOn", System.Data.SqlDbType.DateTime).Value = dtUpdatedOn
					End If
					objCommand.Parameters.Add("@Version", System.Data.SqlDbType.Int).Value = intVersion
					objCommand.Parameters.Add("@PaymentReceived", System.Data.SqlDbType.Bit).Value = blnPaymentReceived
					If strPaymentReceivedBy Is Nothing Then
						objCommand.Parameters.Add("@PaymentReceivedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@PaymentReceivedBy", System.Data.SqlDbType.NVarChar).Value = strPaymentReceivedBy
					End If
					If dtPaymentReceivedOn Is Nothing OrElse Not dtPaymentReceivedOn.HasValue Then
						objCommand.Parameters.Add("@PaymentReceivedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
					Else
						objCommand.Parameters.Add("@PaymentReceivedOn", System.Data.SqlDbType.DateTime).Value = dtPaymentReceivedOn
					End If
					' No SELECT follows, because the ID is the one passed in. If that value
					' already exists in a unique or key column, this ExecuteNonQuery fails and the
					' SqlException is wrapped like any other error.
					objCommand.ExecuteNonQuery()
				End Using
				' After a successful batch, IDENTITY_INSERT has already been turned OFF by the
				' last statement, so the connection is closed without that setting active.
				objConnection.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			' Re-throw ThreadAbortException
			Throw

		Catch ex As Exception
			' Re-throw any other exception
			Throw New ApplicationException("clsDbSMSalesInvoice.Insert: Error inserting record to table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Sub

	''' <summary>
	''' Performs the same generated-ID insert on a connection owned by the caller. The connection
	''' must already be open; this method neither opens nor closes it, and it stays open after
	''' return so the caller can keep using it.
	''' </summary>
	Friend Shared Function Insert(scConnection As SqlConnection, _
		strName As String, _
		strDescription As String, _
		intSalesInvoiceTypeID As Integer, _
		dtInvoiceDate As Date, _
		intStatusID As Integer, _
		intCustomerID As Integer, _
		intCustomerBillingAddressID As System.Nullable(Of Integer), _
		strCustomerReference As String, _
		intOrderCategory As System.Nullable(Of Integer), _
		intCurrencyID As System.Nullable(Of Integer), _
		dtExchangeRateDate As System.Nullable(Of Date), _
		dblExchangeRate As System.Nullable(Of Double), _
		intPaymentTermsID As System.Nullable(Of Integer), _
		dtPaymentDueBy As System.Nullable(Of Date), _
		intTaxCodeID As System.Nullable(Of Integer), _
		intContractID As System.Nullable(Of Integer), _
		strNotes As String, _
		blnExported As Boolean, _
		strExportedBy As String, _
		dtExportedOn As System.Nullable(Of Date), _
		strCreatedBy As String, _
		dtCreatedOn As System.Nullable(Of Date), _
		strUpdatedBy As String, _
		dtUpdatedOn As System.Nullable(Of Date), _
		intVersion As Integer, _
		blnPaymentReceived As Boolean, _
		strPaymentReceivedBy As String, _
		dtPaymentReceivedOn As System.Nullable(Of Date)) As Integer
		'************************************************************************************************
		' Description:	Inserts a record into the "SalesInvoice" table
		'
		' Parameters:	Values for the record
		'
		' Returns:		ID of the new record
		'************************************************************************************************

		Dim strSQL As String

		' A closed scConnection makes the first ExecuteNonQuery throw InvalidOperationException,
		' which the Exception catch wraps. Callers therefore see the same ApplicationException
		' type for connection-state errors as for SQL errors.
		Try

			' Create the SQL statement
			strSQL = "INSERT INTO [SalesInvoice] " & _
				"([Name], " & _
				"[Description], " & _
				"[SalesInvoiceTypeID], " & _
				"[InvoiceDate], " & _
				"[StatusID], " & _
				"[CustomerID], " & _
				"[CustomerBillingAddressID], " & _
				"[CustomerReference], " & _
				"[OrderCategory], " & _
				"[CurrencyID], " & _
				"[ExchangeRateDate], " & _
				"[ExchangeRate], " & _
				"[PaymentTermsID], " & _
				"[PaymentDueBy], " & _
				"[TaxCodeID], " & _
				"[ContractID], " & _
				"[Notes], " & _
				"[Exported], " & _
				"[ExportedBy], " & _
				"[ExportedOn], " & _
				"[CreatedBy], " & _
				"[CreatedOn], " & _
				"[UpdatedBy], " & _
				"[UpdatedOn], " & _
				"[Version], " & _
				"[PaymentReceived], " & _
				"[PaymentReceivedBy], " & _
				"[PaymentReceivedOn])" & _
				" VALUES " & _
				"(@Name, " & _
				"@Description, " & _
				"@SalesInvoiceTypeID, " & _
				"@InvoiceDate, " & _
				"@StatusID, " & _
				"@CustomerID, " & _
				"@CustomerBillingAddressID, " & _
				"@CustomerReference, " & _
				"@OrderCategory, " & _
				"@CurrencyID, " & _
				"@ExchangeRateDate, " & _
				"@ExchangeRate, " & _
				"@PaymentTermsID, " & _
				"@PaymentDueBy, " & _
				"@TaxCodeID, " & _
				"@ContractID, " & _
				"@Notes, " & _
				"@Exported, " & _
				"@ExportedBy, " & _
				"@ExportedOn, " & _
				"@CreatedBy, " & _
				"@CreatedOn, " & _
				"@UpdatedBy, " & _
				"@UpdatedOn, " & _
				"@Version, " & _
				"@PaymentReceived, " & _
				"@PaymentReceivedBy, " & _
				"@PaymentReceivedOn)"

			' Execute the SQL statement
			Using objCommand As New SqlCommand(strSQL, scConnection)

				' Populate the parameters
				objCommand.Parameters.Add("@Name", System.Data.SqlDbType.NVarChar).Value = strName
				' Neither command is given a Transaction. SqlClient refuses to run a command on a
				' connection that has a pending local SqlTransaction the command is not enlisted
				' in, so this overload needs a connection with no open BeginTransaction.
				If strDescription Is Nothing Then
					objCommand.Parameters.Add("@Description", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@Description", System.Data.SqlDbType.NVarChar).Value = strDescription
				End If
				objCommand.Parameters.Add("@SalesInvoiceTypeID", System.Data.SqlDbType.Int).Value = intSalesInvoiceTypeID
				' All date parameters here, required and nullable alike, are bound as
				' SqlDbType.DateTime rather than DateTime2, so each is limited to dates from
				' 1753-01-01 onward.
				objCommand.Parameters.Add("@InvoiceDate", System.Data.SqlDbType.DateTime).Value = dtInvoiceDate
				objCommand.Parameters.Add("@StatusID", System.Data.SqlDbType.Int).Value = intStatusID
				objCommand.Parameters.Add("@CustomerID", System.Data.SqlDbType.Int).Value = intCustomerID
				If intCustomerBillingAddressID Is Nothing OrElse Not intCustomerBillingAddressID.HasValue Then
					objCommand.Parameters.Add("@CustomerBillingAddressID", System.Data.SqlDbType.Int).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@CustomerBillingAddressID", System.Data.SqlDbType.Int).Value = intCustomerBillingAddressID
				End If
				If strCustomerReference Is Nothing Then
					objCommand.Parameters.Add("@CustomerReference", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@CustomerReference", System.Data.SqlDbType.NVarChar).Value = strCustomerReference
				End If
				If intOrderCategory Is Nothing OrElse Not intOrderCategory.HasValue Then
					objCommand.Parameters.Add("@OrderCategory", System.Data.SqlDbType.Int).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@OrderCategory", System.Data.SqlDbType.Int).Value = intOrderCategory
				End If
				If intCurrencyID Is Nothing OrElse Not intCurrencyID.HasValue Then
					objCommand.Parameters.Add("@CurrencyID", System.Data.SqlDbType.Int).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@CurrencyID", System.Data.SqlDbType.Int).Value = intCurrencyID
				End If
				If dtExchangeRateDate Is Nothing OrElse Not dtExchangeRateDate.HasValue Then
					objCommand.Parameters.Add("@ExchangeRateDate", System.Data.SqlDbType.DateTime).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@ExchangeRateDate", System.Data.SqlDbType.DateTime).Value = dtExchangeRateDate
				End If
				If dblExchangeRate Is Nothing OrElse Not dblExchangeRate.HasValue Then
					objCommand.Parameters.Add("@ExchangeRate", System.Data.SqlDbType.Float).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@ExchangeRate", System.Data.SqlDbType.Float).Value = dblExchangeRate
				End If
				If intPaymentTermsID Is Nothing OrElse Not intPaymentTermsID.HasValue Then
					objCommand.Parameters.Add("@PaymentTermsID", System.Data.SqlDbType.Int).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@PaymentTermsID", System.Data.SqlDbType.Int).Value = intPaymentTermsID
				End If
				If dtPaymentDueBy Is Nothing OrElse Not dtPaymentDueBy.HasValue Then
					objCommand.Parameters.Add("@PaymentDueBy", System.Data.SqlDbType.DateTime).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@PaymentDueBy", System.Data.SqlDbType.DateTime).Value = dtPaymentDueBy
				End If
				If intTaxCodeID Is Nothing OrElse Not intTaxCodeID.HasValue Then
					objCommand.Parameters.Add("@TaxCodeID", System.Data.SqlDbType.Int).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@TaxCodeID", System.Data.SqlDbType.Int).Value = intTaxCodeID
				End If
				If intContractID Is Nothing OrElse Not intContractID.HasValue Then
					objCommand.Parameters.Add("@ContractID", System.Data.SqlDbType.Int).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@ContractID", System.Data.SqlDbType.Int).Value = intContractID
				End If
				If strNotes Is Nothing Then
					objCommand.Parameters.Add("@Notes", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@Notes", System.Data.SqlDbType.NVarChar).Value = strNotes
				End If
				objCommand.Parameters.Add("@Exported", System.Data.SqlDbType.Bit).Value = blnExported
				If strExportedBy Is Nothing Then
					objCommand.Parameters.Add("@ExportedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@ExportedBy", System.Data.SqlDbType.NVarChar).Value = strExportedBy
				End If
				If dtExportedOn Is Nothing OrElse Not dtExportedOn.HasValue Then
					objCommand.Parameters.Add("@ExportedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@ExportedOn", System.Data.SqlDbType.DateTime).Value = dtExportedOn
				End If
				If strCreatedBy Is Nothing Then
					objCommand.Parameters.Add("@CreatedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@CreatedBy", System.Data.SqlDbType.NVarChar).Value = strCreatedBy
				End If
				If dtCreatedOn Is Nothing OrElse Not dtCreatedOn.HasValue Then
					objCommand.Parameters.Add("@CreatedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@CreatedOn", System.Data.SqlDbType.DateTime).Value = dtCreatedOn
				End If
				If strUpdatedBy Is Nothing Then
					objCommand.Parameters.Add("@UpdatedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@UpdatedBy", System.Data.SqlDbType.NVarChar).Value = strUpdatedBy
				End If
				If dtUpdatedOn Is Nothing OrElse Not dtUpdatedOn.HasValue Then
					objCommand.Parameters.Add("@UpdatedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@UpdatedOn", System.Data.SqlDbType.DateTime).Value = dtUpdatedOn
				End If
				' Version has no default here; whatever integer the caller passes, including 0, is
				' stored.
				objCommand.Parameters.Add("@Version", System.Data.SqlDbType.Int).Value = intVersion
				objCommand.Parameters.Add("@PaymentReceived", System.Data.SqlDbType.Bit).Value = blnPaymentReceived
				If strPaymentReceivedBy Is Nothing Then
					objCommand.Parameters.Add("@PaymentReceivedBy", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@PaymentReceivedBy", System.Data.SqlDbType.NVarChar).Value = strPaymentReceivedBy
				End If
				If dtPaymentReceivedOn Is Nothing OrElse Not dtPaymentReceivedOn.HasValue Then
					objCommand.Parameters.Add("@PaymentReceivedOn", System.Data.SqlDbType.DateTime).Value = DBNull.Value
				Else
					objCommand.Parameters.Add("@PaymentReceivedOn", System.Data.SqlDbType.DateTime).Value = dtPaymentReceivedOn
				End If
				' The identity is read by a second command, so nothing may run on scConnection
				' between this INSERT and the SELECT below; here they follow each other directly.
				objCommand.ExecuteNonQuery()
			End Using
			' On a shared connection, @@Identity could also reflect the caller's earlier inserts.
			' It returns this row's value because the INSERT has just run on the same session with
			' nothing in between.
			Using objCommand As New SqlCommand("SELECT @@Identity", scConnection)
				' As in the first overload, CInt narrows the numeric result. If @@Identity were
				' NULL, ExecuteScalar would return DBNull, CInt would throw, and the error would
				' be wrapped as an ApplicationException.
				Insert = CInt(objCommand.ExecuteScalar)
			End Using

		Catch ex As System.Threading.ThreadAbortException
			' Re-throw ThreadAbortException
			Throw

		Catch ex As Exception
			' Re-throw any other exception
			Throw New ApplicationException("clsDbSMSalesInvoice.Insert: Error inserting record to table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function

End Class
