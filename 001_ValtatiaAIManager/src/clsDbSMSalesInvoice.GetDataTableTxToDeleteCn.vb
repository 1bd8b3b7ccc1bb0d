' Reads and deletes rows of the SalesInvoice table through ADO.NET, returning results as a
' clsDtSMSalesInvoice table or a clsDsSMSalesInvoice set. Every read selects the same fixed column
' list. The reads differ only in how the WHERE clause is built: a fixed SalesInvoiceID key, no
' filter, or one condition per caller-supplied SqlParameter compared with = or LIKE. Some of them
' also append an ORDER BY. Every sort string passes through ValidateOrderBy, which checks it
' against astrSortColumns before it is concatenated into the SQL, and reads run on the caller's
' connection and optional transaction. Failures other than thread aborts reach the caller as
' ApplicationException, with the original error as the inner exception.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoice

#Region " Database Methods - SalesInvoice "

#Region " Get Methods "

#Region " GetRecords "

#Region " GetDataTable "
	''' <summary>
	''' Returns a populated DataTable of records in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, _
								ByVal stTransaction As SqlTransaction, _
								ByVal intSalesInvoiceID As Integer) As clsDtSMSalesInvoice

		Try

			' The key is bound as a parameter, so an ID with no matching row produces an empty
			' table rather than an error; callers must check the row count before reading a row.
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
								   "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
							       "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
								   "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
								   "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
								   "FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"

			' Passing stTransaction lets the read see uncommitted changes made earlier in the same
			' transaction. ADO.NET requires the command to carry the connection's pending
			' transaction when one exists, and otherwise accepts Nothing.
			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				' AddWithValue infers the SQL type from the Integer argument, so the key is sent
				' as an int parameter.
				scCommand.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dtDataTable As New clsDtSMSalesInvoice

					' Fill opens the connection if it is closed and closes it again afterwards,
					' but leaves an already open connection open. Callers may therefore pass
					' either state, except that a connection carrying a transaction is necessarily
					' open.
					sdaDataAdapter.Fill(dtDataTable)
					Return dtDataTable

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			' The ThreadAbortException clause must stay above this one, otherwise this general
			' clause would catch and wrap the abort too. The new message keeps the original as
			' InnerException and copies its Message into the text.
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetDataTableSort "
	''' <summary>
	''' Returns a populated DataTable of records in the SalesInvoice table, sorted by a specified order.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
								   ByVal scConnection As SqlConnection, _
								   ByVal stTransaction As SqlTransaction, _
								   ByVal intSalesInvoiceID As Integer) As clsDtSMSalesInvoice

		Try

			' Column names cannot be bound as parameters, so the sort text is concatenated into
			' the SQL. ValidateOrderBy throws unless each comma-separated item is a known column
			' with an optional direction, so "InvoiceDate DESC, Name" passes while "Total DESC"
			' fails.
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
								   "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
							       "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
								   "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
								   "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
								   "FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				scCommand.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dtDataTable As New clsDtSMSalesInvoice

					sdaDataAdapter.Fill(dtDataTable)
					Return dtDataTable

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			' An ApplicationException thrown by ValidateOrderBy inside the Try also lands here. A
			' rejected sort string therefore reaches the caller wrapped once more, with the
			' validation text repeated in both Message and InnerException.
			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetDataSet "
	''' <summary>
	''' Returns a populated DataSet of records in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsSMSalesInvoice

		Try

			' There is no WHERE clause, so a single Fill loads the whole SalesInvoice table into
			' memory.
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
								   "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
							       "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
								   "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
								   "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
								   "FROM [SalesInvoice]"

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					' Rows go into the DataSet table named SalesInvoice; if the DataSet already
					' defines that table the adapter fills it, otherwise the adapter creates it.
					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetDataSetSort "
	''' <summary>
	''' Returns a populated DataSet of records in the SalesInvoice table, sorted by a specified order.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsSMSalesInvoice

		Try

			' Same unfiltered read as GetDataSet, with the validated sort appended after the FROM
			' clause.
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
								   "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
							       "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
								   "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
								   "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
								   "FROM [SalesInvoice] ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetDataSet(params) "
	''' <summary>
	''' Returns a populated DataSet of records in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetDataSet( _
						ByVal scConnection As SqlConnection, _
						ByVal stTransaction As SqlTransaction, _
						ByVal ParamArray aspParams() As SqlParameter) _
					As clsDsSMSalesInvoice

		Try

			Dim strSQL As String
			Dim lstrWhereConditions As New List(Of String)

			strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
					 "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
					 "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
					 "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
					 "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
					 "FROM [SalesInvoice]"

			' Add each parameter to the WHERE condition.
			For Each spParam As SqlParameter In aspParams

				' The parameter name does two jobs: it is the SQL placeholder, and with the @
				' removed it is the column name. A name without the leading @ is rejected before
				' any SQL is built or run.
				If Not spParam.ParameterName.StartsWith("@") Then _
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				' Trim removes @ from both ends of the name. Parameters @CustomerID and @StatusID
				' give "WHERE [CustomerID] = @CustomerID AND [StatusID] = @StatusID", so every
				' condition must hold; an empty ParamArray adds no WHERE and returns every row.
				lstrWhereConditions.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)

			Next

			' Adds Where conditions.
			If lstrWhereConditions.Count > 0 Then _
				strSQL &= " WHERE " & Join(lstrWhereConditions.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The caller's SqlParameter objects supply the values directly. ADO.NET lets a
				' parameter belong to only one parameter collection, so each call needs fresh
				' SqlParameter instances rather than ones already added to another command.
				scCommand.Parameters.AddRange(aspParams)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetDataSet(strOrderBy, params) "
	''' <summary>
	''' Returns a populated DataSet of records in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
						ByVal scConnection As SqlConnection, _
						ByVal stTransaction As SqlTransaction, _
						ByVal ParamArray aspParams() As SqlParameter) _
					As clsDsSMSalesInvoice

		Try

			Dim strSQL As String
			Dim lstrWhereConditions As New List(Of String)

			strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
					 "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
					 "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
					 "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
					 "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
					 "FROM [SalesInvoice]"

			' Add each parameter to the WHERE condition.
			For Each spParam As SqlParameter In aspParams

				If Not spParam.ParameterName.StartsWith("@") Then _
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				lstrWhereConditions.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)

			Next

			' Adds Where conditions.
			If lstrWhereConditions.Count > 0 Then _
				strSQL &= " WHERE " & Join(lstrWhereConditions.ToArray, " AND ")

			' The ORDER BY must come after the WHERE clause, so it is appended only once the
			' conditions are in place. With no parameters the result is simply the whole table,
			' sorted.
			strSQL &= " ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetDataSetLike(params) "
	''' <summary>
	''' Returns a populated DataSet of records in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetDataSetLike( _
						ByVal scConnection As SqlConnection, _
						ByVal stTransaction As SqlTransaction, _
						ByVal ParamArray aspParams() As SqlParameter) _
					As clsDsSMSalesInvoice

		Try

			Dim strSQL As String
			Dim lstrWhereConditions As New List(Of String)

			strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
					 "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
					 "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
					 "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
					 "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
					 "FROM [SalesInvoice]"

			' Add each parameter to the WHERE condition.
			For Each spParam As SqlParameter In aspParams

				If Not spParam.ParameterName.StartsWith("@") Then _
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				' A String value is compared with LIKE, so the caller supplies any wildcards:
				' @Name = "Smi%" matches names starting with Smi, while a value without wildcards
				' matches much like equality. Any other value, including DBNull, falls to the =
				' branch, where NULL matches no row under the default ANSI_NULLS setting.
				If TypeOf spParam.Value Is String Then
					lstrWhereConditions.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					lstrWhereConditions.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If

			Next

			' Adds Where conditions.
			If lstrWhereConditions.Count > 0 Then _
				strSQL &= " WHERE " & Join(lstrWhereConditions.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetDataSetLikeSort(params) "
	''' <summary>
	''' Returns a populated DataSet of records in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, _
						ByVal scConnection As SqlConnection, _
						ByVal stTransaction As SqlTransaction, _
						ByVal ParamArray aspParams() As SqlParameter) _
					As clsDsSMSalesInvoice

		Try

			Dim strSQL As String
			Dim lstrWhereConditions As New List(Of String)

			strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
					 "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
					 "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
					 "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
					 "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
					 "FROM [SalesInvoice]"

			' Add each parameter to the WHERE condition.
			For Each spParam As SqlParameter In aspParams

				If Not spParam.ParameterName.StartsWith("@") Then _
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				If TypeOf spParam.Value Is String Then
					lstrWhereConditions.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					lstrWhereConditions.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If

			Next

			' Adds Where conditions.
			If lstrWhereConditions.Count > 0 Then _
				strSQL &= " WHERE " & Join(lstrWhereConditions.ToArray, " AND ")

			' Same LIKE-or-equals filtering as GetDataSetLike, followed by the validated sort.
			' ValidateOrderBy runs after the parameter names have been checked, so a bad name is
			' reported before a bad sort.
			strSQL &= " ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#End Region


#Region " GetRecord "

#Region " GetDataSet(single) "
	''' <summary>
	''' Returns a populated DataSet of records in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, _
							   ByVal intSalesInvoiceID As Integer) As clsDsSMSalesInvoice

		Try

			' Same key lookup as GetDataTable, but returned inside a DataSet whose table is named
			' SalesInvoice.
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
								   "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
							       "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
								   "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
								   "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
								   "FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"
			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				scCommand.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetRecord(single) "
	''' <summary>
	''' Returns a populated DataSet of a single record in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, _
							   ByVal intSalesInvoiceID As Integer) As clsDsSMSalesInvoice

		Try

			' Runs the same query and fill as the single-key GetDataSet. A missing ID yields a
			' DataSet whose SalesInvoice table has no rows, not an error.
			Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
								   "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
							       "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
								   "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
								   "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
								   "FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"
			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				scCommand.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetRecord: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetRecord(params) "
	''' <summary>
	''' Returns a populated DataSet of a single record in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetRecord( _
						ByVal scConnection As SqlConnection, _
						ByVal stTransaction As SqlTransaction, _
						ByVal ParamArray aspParams() As SqlParameter) _
					As clsDsSMSalesInvoice

		Try

			Dim strSQL As String
			Dim lstrWhereConditions As New List(Of String)

			' Despite the name, nothing limits the result to one row: every row matching all the
			' supplied equality conditions is returned, and no parameters means the whole table.
			strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
					 "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
					 "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
					 "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
					 "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
					 "FROM [SalesInvoice]"

			' Add each parameter to the WHERE condition.
			For Each spParam As SqlParameter In aspParams

				If Not spParam.ParameterName.StartsWith("@") Then _
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				lstrWhereConditions.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)

			Next

			' Adds Where conditions.
			If lstrWhereConditions.Count > 0 Then _
				strSQL &= " WHERE " & Join(lstrWhereConditions.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetRecord: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#Region " GetRecordLike(params) "
	''' <summary>
	''' Returns a populated DataSet of records in the SalesInvoice table.
	''' </summary>
	Friend Shared Function GetRecordLike( _
						ByVal scConnection As SqlConnection, _
						ByVal stTransaction As SqlTransaction, _
						ByVal ParamArray aspParams() As SqlParameter) _
					As clsDsSMSalesInvoice

		Try

			Dim strSQL As String
			Dim lstrWhereConditions As New List(Of String)

			strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
					 "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], " & _
					 "[ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
					 "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], " & _
					 "[UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
					 "FROM [SalesInvoice]"

			' Add each parameter to the WHERE condition.
			For Each spParam As SqlParameter In aspParams

				If Not spParam.ParameterName.StartsWith("@") Then _
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

				' Same filtering rules as GetDataSetLike, with strings matched by LIKE and other
				' values by =. Any number of rows may come back, and the error text names
				' GetRecord.
				If TypeOf spParam.Value Is String Then
					lstrWhereConditions.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					lstrWhereConditions.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If

			Next

			' Adds Where conditions.
			If lstrWhereConditions.Count > 0 Then _
				strSQL &= " WHERE " & Join(lstrWhereConditions.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaDataAdapter As New SqlDataAdapter(scCommand)
					Dim dsDataSet As New clsDsSMSalesInvoice

					sdaDataAdapter.Fill(dsDataSet, "SalesInvoice")
					Return dsDataSet

				End Using

			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.GetRecord: Error retrieving data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Function
#End Region

#End Region

#End Region

#Region " Delete Methods "

#Region " Delete(single) "
	''' <summary>
	''' Deletes a single record from the SalesInvoice table.
	''' </summary>
	Friend Shared Sub Delete(ByVal intSalesInvoiceID As Integer)

		Try

			' Deleting an ID that has no row affects zero rows and raises no error. The
			' affected-row count from ExecuteNonQuery is discarded, so callers cannot tell the two
			' outcomes apart.
			Dim strSQL As String = "DELETE FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"

			' Opens its own connection from g_strConnectionStringBrivoRix with no transaction, so
			' the delete commits on its own. It is not part of any transaction the caller holds on
			' another connection.
			Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)
					scCommand.ExecuteNonQuery()

				End Using

				' Disposal at End Using would also close the connection, including on the
				' exception path where this line is skipped.
				scConnection.Close()
			End Using

		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.Delete: Error deleting data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Sub
#End Region

#Region " Delete(single, existing connection) "
	''' <summary>
	''' Deletes a single record from the SalesInvoice table using an existing connection.
	''' </summary>
	Friend Shared Sub Delete(ByVal scConnection As SqlConnection, _
							 ByVal intSalesInvoiceID As Integer)

		Try

			' The caller's connection must already be open, because ExecuteNonQuery does not open
			' it. No transaction is assigned, so on a connection with a pending local transaction
			' ADO.NET rejects the command.
			Dim strSQL As String = "DELETE FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"

			Using scCommand As New SqlCommand(strSQL, scConnection)
				scCommand.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)
				' The affected-row count is ignored here too, so a missing ID completes silently.
				scCommand.ExecuteNonQuery()

			End Using


		Catch exn As System.Threading.ThreadAbortException

			' Do not log this error because it is normal behaviour when using Response.Redirect.
			Throw

		Catch exn As Exception

			Throw New ApplicationException("clsDbSMSalesInvoice.Delete: Error deleting data from table ""SalesInvoice"": " & exn.Message, exn)

		End Try

	End Sub
#End Region

#End Region

#End Region

	''' <summary>
	''' This list mirrors the SELECT column list and is the only set of names ValidateOrderBy
	''' accepts. A column added to the queries can be sorted on only after it is added here as well.
	''' </summary>
	Private Shared ReadOnly astrSortColumns() As String = { _
		"SalesInvoiceID", "Name", "Description", "SalesInvoiceTypeID", "InvoiceDate", _
		"StatusID", "CustomerID", "CustomerBillingAddressID", "CustomerReference", "OrderCategory", "CurrencyID", _
		"ExchangeRateDate", "ExchangeRate", "PaymentTermsID", "PaymentDueBy", _
		"TaxCodeID", "ContractID", "Notes", "Exported", "ExportedBy", "ExportedOn", "CreatedBy", "CreatedOn", _
		"UpdatedBy", "UpdatedOn", "Version", "PaymentReceived", "PaymentReceivedBy", "PaymentReceivedOn"}

	''' <summary>
	''' Checks that a sort order only names columns of the SalesInvoice table, each optionally followed by ASC or DESC.
	''' </summary>
	Private Shared Function ValidateOrderBy(ByVal strOrderBy As String) As String

		' Each comma-separated item is checked on its own. One invalid item rejects the whole
		' string, and it is then reported in full in the exception message.
		For Each strItem As String In strOrderBy.Split(","c)

			' Splitting on spaces, tabs and line breaks with empty entries removed turns " Name
			' DESC " into the parts Name and DESC.
			Dim astrParts() As String = strItem.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)

			' An empty item has zero parts, so an empty string or a trailing comma such as "Name,"
			' is rejected. "Name DESC X" has three parts and is rejected too. A Nothing argument
			' fails inside Split instead, and the calling method's Catch wraps that failure.
			If astrParts.Length < 1 OrElse astrParts.Length > 2 Then _
				Throw New ApplicationException("Invalid sort order: " & strOrderBy)

			Dim strColumn As String = astrParts(0)
			' Only a matching pair of brackets is removed, so "[InvoiceDate]" is checked as
			' InvoiceDate. "[InvoiceDate" keeps its bracket and then fails the lookup.
			If strColumn.Length >= 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then _
				strColumn = strColumn.Substring(1, strColumn.Length - 2)

			' The comparison is ordinal and case-insensitive, so "invoicedate" and "INVOICEDATE"
			' are both accepted as InvoiceDate.
			If Not Array.Exists(astrSortColumns, Function(s) String.Equals(s, strColumn, StringComparison.OrdinalIgnoreCase)) Then _
				Throw New ApplicationException("Invalid sort column: " & astrParts(0))

			' A second part is allowed only if it is ASC or DESC in any letter case, so "Name
			' desc" passes and "Name DOWN" is rejected.
			If astrParts.Length = 2 AndAlso _
			   Not String.Equals(astrParts(1), "ASC", StringComparison.OrdinalIgnoreCase) AndAlso _
			   Not String.Equals(astrParts(1), "DESC", StringComparison.OrdinalIgnoreCase) Then _
				Throw New ApplicationException("Invalid sort direction: " & astrParts(1))

		Next

		' The caller's string is returned unchanged, keeping its brackets, letter case and
		' spacing. The function only checks the string and does not normalise it, so the SQL
		' carries exactly the text the caller passed.
		Return strOrderBy

	End Function

End Class
