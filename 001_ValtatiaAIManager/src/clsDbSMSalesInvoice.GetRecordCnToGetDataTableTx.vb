Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic

Partial Friend NotInheritable Class clsDbSMSalesInvoice

#Region " Methods - Internal - GetRecord - Selects row(s) in the database and returns them in a DataSet "

	''' <summary>
	''' Retrieves data from database and returns in Dataset
	''' </summary>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="aspParams">Parameters containing non-NULL values to restrict selection</param>
	''' <returns>DataSet containing records from storage</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error building database statement.  <seealso cref="ApplicationException.InnerException">Inspect InnerException for more details about data in <paramref name="aspParams" /></seealso></exception>
	''' <remarks>	 Re-build to support non-unique indexes
    ''' </remarks>
	Friend Shared Function GetRecord(scConnection As SqlConnection, ParamArray aspParams As SqlParameter()) As clsDsSMSalesInvoice
		Try

			'Create the SQL Command
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			Dim clsParts As New System.Collections.Generic.List(Of String)
			For Each spParam As SqlParameter In aspParams

				' This Throw runs inside the Try, so the general Catch below wraps it in a second
				' ApplicationException with the method prefix added. The first exception is kept
				' as the InnerException.
				If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				' The parameter name, less its '@', is used as the column name, so every name must
				' match a SalesInvoice column. For example, "@CustomerID" becomes "[CustomerID] =
				' @CustomerID". Trim removes every leading and trailing '@', not just one.
				clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next spParam
			' Conditions are joined with AND, so a row must match all of them. With no parameters
			' there is no WHERE and every invoice is returned. Under the default ANSI_NULLS
			' setting, a DBNull value compared with "=" matches no rows.
			If clsParts.Count > 0 Then strSQL &= " WHERE " & Join(clsParts.ToArray, " AND ")

			' No transaction is passed, so this cannot run on a connection that has an open local
			' transaction. SqlClient rejects such a command.
			Using scCommand As New SqlCommand(strSQL, scConnection)
				' The caller's own SqlParameter objects are attached here. ADO.NET will not add a
				' parameter already held by another command's collection, so callers need fresh
				' parameters for each call.
				scCommand.Parameters.AddRange(aspParams)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					'Execute the query and return the data
					GetRecord = New clsDsSMSalesInvoice
					' Fill opens a closed connection and closes it again afterwards, and leaves an
					' open one open. Rows go into the data set's table named SalesInvoice, and
					' Fill adds that table if the data set has none by that name.
					dtAdapter.Fill(GetRecord, "SalesInvoice")

				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			' The abort is rethrown unchanged so it is not reported as a data error. This clause
			' must stay ahead of the general Catch, which would otherwise take it.
			Throw
		Catch ex As Exception
			' The original exception stays as the InnerException, and its message is also appended
			' for logs that only show the outer message.
			Throw New ApplicationException("clsDbSMSalesInvoice.GetRecord: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Retrieves data from table for matching records and returns in Dataset
	''' </summary>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="aspParams">Parameters containing non-NULL values to restrict selection</param>
	''' <returns>DataSet containing records from storage</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error building database statement.  <seealso cref="ApplicationException.InnerException">Inspect InnerException for more details about data in <paramref name="aspParams" /></seealso></exception>
	''' <remarks>	 Re-build to support non-unique indexes
    ''' </remarks>
	Friend Shared Function GetRecordLike(scConnection As SqlConnection, ParamArray aspParams As SqlParameter()) As clsDsSMSalesInvoice
		Try

			'Create the SQL Command
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			Dim clsParts As New System.Collections.Generic.List(Of String)
			For Each spParam As SqlParameter In aspParams

				' This also runs inside the Try, so a bad name surfaces as an ApplicationException
				' wrapped in another.
				If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				' Only string values get LIKE, so the caller supplies any % or _ wildcards. For
				' example, "@Name" = "INV%" gives "[Name] LIKE @Name" and matches names starting
				' with INV, while "INV" on its own matches only that exact text. Numbers, dates
				' and DBNull fall back to "=".
				If TypeOf spParam.Value Is String Then
					clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If

			Next spParam
			' With no parameters the whole table is returned. A string with no wildcard behaves as
			' an equality test.
			If clsParts.Count > 0 Then strSQL &= " WHERE " & Join(clsParts.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection)
				' These parameter objects become owned by this command's collection, so they
				' cannot be added to another command afterwards.
				scCommand.Parameters.AddRange(aspParams)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					'Execute the query and return the data
					GetRecordLike = New clsDsSMSalesInvoice
					' As in GetRecord, Fill opens and closes the connection itself when it was
					' closed.
					dtAdapter.Fill(GetRecordLike, "SalesInvoice")

				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetRecord: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function

#End Region

#Region " Methods - Internal - GetDataRow - Selects single row in the database and returns it in a Data Row "

	''' <summary>
	''' Retrieves the first row found in the table
	''' </summary>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <returns>Data Row containing data</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error retrieving data from table</exception>
	Friend Shared Function GetDataRow(scConnection As SqlConnection, stTransaction As SqlTransaction) As clsDrSMSalesInvoice
		' This stays Nothing when no row is found, so callers must test the result for Nothing.
		Dim drDataRow As clsDrSMSalesInvoice = Nothing
		Try

			'Create the SQL Command
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			' There is no WHERE or ORDER BY, so the whole table is read to take one row, and which
			' row comes first is up to the server.
			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					Using dtTable As New clsDtSMSalesInvoice
						dtAdapter.Fill(dtTable)

						' The cast relies on clsDtSMSalesInvoice creating its rows as
						' clsDrSMSalesInvoice. Any other row type throws InvalidCastException,
						' which is wrapped below.
						If dtTable.Rows.Count > 0 Then drDataRow = DirectCast(dtTable.Rows(0), clsDrSMSalesInvoice)
					End Using
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

		Return drDataRow

	End Function

	''' <summary>
	''' Retrieves data from table for the unique row indexed by the primary key
	''' </summary>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <param name="aspParams">Array of SQL parameters used to identify the requested row</param>
	''' <returns>Data Row containing data</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error retrieving data from table</exception>
	''' <remarks>
	''' Supports non-unique indexing, returns first record found.
	''' </remarks>
	Friend Shared Function GetDataRow(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDrSMSalesInvoice
		Dim drDataRow As clsDrSMSalesInvoice = Nothing
		Try

			'Create the SQL Command
			Dim strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			Dim clsParts As New System.Collections.Generic.List(Of String)
			For Each spParam As SqlParameter In aspParams

				If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				' The parameter name, without its '@', must be a SalesInvoice column, for example
				' "@StatusID" becomes "[StatusID] = @StatusID".
				clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next spParam
			' With no parameters there is no WHERE, and the first row of the whole table is
			' returned.
			If clsParts.Count > 0 Then strSQL &= " WHERE " & Join(clsParts.ToArray, " AND ")

			' stTransaction must be the transaction open on scConnection, or Nothing when none is
			' open. SqlClient rejects a command whose transaction does not match its connection.
			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					Using dtTable As New clsDtSMSalesInvoice
						dtAdapter.Fill(dtTable)

						' Several rows can match, and with no ORDER BY the row returned is not
						' guaranteed to be the same on every call.
						If dtTable.Rows.Count > 0 Then drDataRow = DirectCast(dtTable.Rows(0), clsDrSMSalesInvoice)
					End Using
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

		Return drDataRow

	End Function

	''' <summary>
	''' Retrieves data from table for the first matching row
	''' </summary>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <param name="aspParams">Array of SQL parameters used to identify the requested row</param>
	''' <returns>Data Row containing data</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error retrieving data from table</exception>
	''' <remarks>
	''' Supports non-unique indexing, returns first record found.
	''' </remarks>
	Friend Shared Function GetDataRowLike(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDrSMSalesInvoice
		Dim drDataRow As clsDrSMSalesInvoice = Nothing
		Try

			'Create the SQL Command
			Dim strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			Dim clsParts As New System.Collections.Generic.List(Of String)
			For Each spParam As SqlParameter In aspParams

				If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				' Only string values use LIKE, and the caller supplies the wildcards. Non-string
				' values and DBNull use "=".
				If TypeOf spParam.Value Is String Then
					clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If

			Next spParam
			' All conditions must hold. With no parameters, any row of the table can be the one
			' returned.
			If clsParts.Count > 0 Then strSQL &= " WHERE " & Join(clsParts.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					Using dtTable As New clsDtSMSalesInvoice
						dtAdapter.Fill(dtTable)

						' With no ORDER BY, when several rows match the pattern, which one comes
						' first is up to the server.
						If dtTable.Rows.Count > 0 Then drDataRow = DirectCast(dtTable.Rows(0), clsDrSMSalesInvoice)
					End Using
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

		Return drDataRow

	End Function

	''' <summary>
	''' Retrieves data from table for the unique row indexed by the primary key
	''' The caller passes all columns of the primary key as individual parameters
	''' </summary>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <returns>Data Row containing data</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error retrieving data from table</exception>
	Friend Shared Function GetDataRow(scConnection As SqlConnection, stTransaction As SqlTransaction, intSalesInvoiceID As Integer) As clsDrSMSalesInvoice
		Dim drDataRow As clsDrSMSalesInvoice = Nothing
		Try

			'Create the SQL Command
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"
			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' AddWithValue infers SqlDbType.Int from the Integer argument.
				scCommand.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					Using dtTable As New clsDtSMSalesInvoice
						dtAdapter.Fill(dtTable)

						' An ID with no record returns Nothing rather than throwing.
						If dtTable.Rows.Count > 0 Then drDataRow = DirectCast(dtTable.Rows(0), clsDrSMSalesInvoice)
					End Using
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

		Return drDataRow

	End Function

#End Region

#Region " Methods - Internal - GetDataTable - Selects row(s) in the database and returns them in an ADO.NET Data Table "

	''' <summary>
	''' Retrieves data from table
	''' </summary>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <returns>DataTable containing records from storage</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error retrieving data from table</exception>
	Friend Shared Function GetDataTable(scConnection As SqlConnection, stTransaction As SqlTransaction) As clsDtSMSalesInvoice
		' This returns every invoice, unfiltered and unsorted. An empty table comes back as an
		' empty table, not Nothing.
		Try

			'Create the SQL Command
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					'Execute the query and return the data
					GetDataTable = New clsDtSMSalesInvoice
					dtAdapter.Fill(GetDataTable)
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Retrieves data from table
	''' </summary>
	''' <param name="strOrderBy">Column list to order by</param>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <returns>DataTable containing records from storage</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error retrieving data from table</exception>
	Friend Shared Function GetDataTableSort(strOrderBy As String, scConnection As SqlConnection, stTransaction As SqlTransaction) As clsDtSMSalesInvoice
		' The sort text is spliced into the SQL because ORDER BY cannot take parameters. The
		' pattern accepts letters, digits, underscore, whitespace, brackets, commas and periods.
		' For example, "[InvoiceDate] DESC, [Name]" passes, but ';', quotes, parentheses or '-'
		' fail. An empty string fails because '+' needs at least one character. Nothing also fails
		' because IsMatch throws on it, and the Catch below wraps that.
		Try

			'Only column names, brackets, commas and sort directions are allowed in the Order By clause
			If Not System.Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^[\w\s\[\],.]+$") Then Throw New ApplicationException("Invalid Order By clause: " & strOrderBy)

			'Create the SQL Command
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice] ORDER BY " & strOrderBy
			' The order is applied to every row of the table, since there is no WHERE.
			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					'Execute the query and return the data
					GetDataTableSort = New clsDtSMSalesInvoice
					dtAdapter.Fill(GetDataTableSort)
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Retrieves data from table
	''' </summary>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <param name="aspParams">Parameters containing non-NULL values to restrict selection</param>
	''' <returns>DataTable containing records from storage</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error building database statement.  <seealso cref="ApplicationException.InnerException">Inspect InnerException for more details about data in <paramref name="aspParams" /></seealso></exception>
	Friend Shared Function GetDataTable(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoice
		Try

			'Create the SQL Command
			Dim strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			' Each parameter name, less its '@', becomes a column name, so the names must match
			' SalesInvoice columns.
			Dim clsParts As New System.Collections.Generic.List(Of String)

			'Add parameters to the SQL and to the Command Parameters
			For Each spParam As SqlParameter In aspParams

				If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next spParam
			' A row must match every condition. DBNull values compared with "=" match nothing
			' under the default ANSI_NULLS setting.
			If clsParts.Count > 0 Then strSQL &= " WHERE " & Join(clsParts.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					'Execute the query and return the data
					GetDataTable = New clsDtSMSalesInvoice
					' A filter that matches nothing gives an empty table, not Nothing.
					dtAdapter.Fill(GetDataTable)
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Retrieves data from table
	''' </summary>
	''' <param name="strOrderBy">Column list to order by</param>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <param name="aspParams">Parameters containing non-NULL values to restrict selection</param>
	''' <returns>DataTable containing records from storage</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error building database statement.  <seealso cref="ApplicationException.InnerException">Inspect InnerException for more details about data in <paramref name="aspParams" /></seealso></exception>
	Friend Shared Function GetDataTableSort(strOrderBy As String, scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoice
		' Here the sort text is checked after the WHERE is built but before anything runs. ORDER
		' BY is appended last because SQL requires it after WHERE.
		Try

			'Create the SQL Command
			Dim strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			Dim clsParts As New System.Collections.Generic.List(Of String)

			'Add parameters to the SQL and to the Command Parameters
			For Each spParam As SqlParameter In aspParams

				If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next spParam
			' With no parameters this sorts the whole table.
			If clsParts.Count > 0 Then strSQL &= " WHERE " & Join(clsParts.ToArray, " AND ")

			'Only column names, brackets, commas and sort directions are allowed in the Order By clause
			If Not System.Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^[\w\s\[\],.]+$") Then Throw New ApplicationException("Invalid Order By clause: " & strOrderBy)

			'Add the Order By clause
			strSQL &= " ORDER BY " & strOrderBy

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters are added only after the sort check passes, so a rejected sort
				' leaves them unattached.
				scCommand.Parameters.AddRange(aspParams)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					'Execute the query and return the data
					GetDataTableSort = New clsDtSMSalesInvoice
					dtAdapter.Fill(GetDataTableSort)
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function


	''' <summary>
	''' Retrieves data from table for matching records
	''' </summary>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <param name="aspParams">Parameters containing non-NULL values to restrict selection</param>
	''' <returns>DataTable containing records from storage</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error building database statement.  <seealso cref="ApplicationException.InnerException">Inspect InnerException for more details about data in <paramref name="aspParams" /></seealso></exception>
	Friend Shared Function GetDataTableLike(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoice
		Try

			'Create the SQL Command
			Dim strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			Dim clsParts As New System.Collections.Generic.List(Of String)

			'Add parameters to the SQL and to the Command Parameters
			For Each spParam As SqlParameter In aspParams

				If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				' Only string values use LIKE, with caller-supplied wildcards. Other values,
				' including DBNull, use "=".
				If TypeOf spParam.Value Is String Then
					clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If

			Next spParam
			' Conditions are ANDed, and with no parameters every invoice is returned.
			If clsParts.Count > 0 Then strSQL &= " WHERE " & Join(clsParts.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					'Execute the query and return the data
					GetDataTableLike = New clsDtSMSalesInvoice
					dtAdapter.Fill(GetDataTableLike)
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Retrieves data from table for matching records
	''' </summary>
	''' <param name="strOrderBy">Column list to order by</param>
	''' <param name="scConnection">Connection to use for database transactions.</param>
	''' <param name="stTransaction">Transaction to use for database transactions.</param>
	''' <param name="aspParams">Parameters containing non-NULL values to restrict selection</param>
	''' <returns>DataTable containing records from storage</returns>
	''' <exception cref="System.Threading.ThreadAbortException">Thrown during application shutdown while the thread is aborting</exception>
	''' <exception cref="ApplicationException">Error building database statement.  <seealso cref="ApplicationException.InnerException">Inspect InnerException for more details about data in <paramref name="aspParams" /></seealso></exception>
	Friend Shared Function GetDataTableLikeSort(strOrderBy As String, scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoice
		Try

			'Create the SQL Command
			Dim strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"
			Dim clsParts As New System.Collections.Generic.List(Of String)

			'Add parameters to the SQL and to the Command Parameters
			For Each spParam As SqlParameter In aspParams

				If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				' The same rule applies here: strings use LIKE and everything else uses "=".
				If TypeOf spParam.Value Is String Then
					clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					clsParts.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If

			Next spParam
			' The WHERE must be complete before ORDER BY is appended below, because SQL requires
			' that order.
			If clsParts.Count > 0 Then strSQL &= " WHERE " & Join(clsParts.ToArray, " AND ")

			'Only column names, brackets, commas and sort directions are allowed in the Order By clause
			If Not System.Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^[\w\s\[\],.]+$") Then Throw New ApplicationException("Invalid Order By clause: " & strOrderBy)

			'Add the Order By clause
			strSQL &= " ORDER BY " & strOrderBy

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The parameters are attached only after the sort text has passed its check.
				scCommand.Parameters.AddRange(aspParams)
				Using dtAdapter As New SqlDataAdapter(scCommand)

					'Execute the query and return the data
					GetDataTableLikeSort = New clsDtSMSalesInvoice
					dtAdapter.Fill(GetDataTableLikeSort)
				End Using
			End Using

		Catch Ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)

		End Try

	End Function

#End Region

End Class
