Partial Friend NotInheritable Class clsDbSMSupplier

#Region "Table Functions"

#Region "GetDataTable"

#Region "GetDataTable"
	''' <summary>
	''' Gets records from the Supplier table as a clsDtSMSupplier
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="intSupplierID">Value to match</param>
	Friend Shared Function GetDataTable( _
					 ByVal scConnection As SqlClient.SqlConnection, _
					 ByVal stTransaction As SqlClient.SqlTransaction, _
					 ByVal intSupplierID As Integer) _
					 As clsDtSMSupplier

		Dim strSQL As String
		Dim dtData As clsDtSMSupplier

		Try

			' The column list decides what lands in the typed table. Under Fill's default schema
			' handling, a selected column the table lacks is added as an extra column, and a table
			' column not selected here stays DBNull.
			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"WHERE [SupplierID] = @SupplierID"

			' A non-Nothing stTransaction must belong to scConnection, otherwise execution throws
			' InvalidOperationException, which the catch below wraps. Fill opens scConnection
			' itself when it is closed and closes it again afterwards.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dtData = New clsDtSMSupplier
					sdaAdapter.Fill(dtData)
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			' ThreadAbortException is rethrown unchanged so an aborting thread is not reported as
			' a data error. Every other exception becomes an ApplicationException naming the
			' method, with the original kept as InnerException.
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		' This line is reached only when the Try block completes, since every catch throws, so the
		' result is never Nothing. No matching row gives an empty table.
		Return dtData

	End Function

#End Region

#Region "GetDataTable"
	''' <summary>
	''' Gets records from the Supplier table as a clsDtSMSupplier
	''' </summary>
	''' <param name="strOrderBy">A comma delimited string of column names to order the results by</param>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="intSupplierID">Value to match</param>
	Friend Shared Function GetDataTableSort( _
					 ByVal strOrderBy As String, _
					 ByVal scConnection As SqlClient.SqlConnection, _
					 ByVal stTransaction As SqlClient.SqlTransaction, _
					 ByVal intSupplierID As Integer) _
					 As clsDtSMSupplier

		Dim strSQL As String
		Dim dtData As clsDtSMSupplier

		Try

			' strOrderBy is pasted into the SQL text, so only this pattern gets through:
			' comma-separated names, each optionally in brackets, optionally with one dotted
			' prefix, and optionally followed by ASC or DESC in any case. "Supplier.Name DESC,
			' [SupplierID]" passes. "LEN(Name)", "Name," and an empty or blank string fail, and
			' names containing spaces fail even in brackets.
			If Not Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^\s*\[?\w+\]?(\.\[?\w+\]?)?(\s+(ASC|DESC))?(\s*,\s*\[?\w+\]?(\.\[?\w+\]?)?(\s+(ASC|DESC))?)*\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase) Then _
				Throw New ApplicationException("Invalid sort expression: " & strOrderBy)

			' ORDER BY only affects the result when more than one row carries the requested
			' SupplierID.
			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"WHERE [SupplierID] = @SupplierID " & _
				"ORDER BY " & strOrderBy

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dtData = New clsDtSMSupplier
					sdaAdapter.Fill(dtData)
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dtData

	End Function

#End Region

#End Region

#Region "GetDataSet"

#Region "GetDataSet"
	''' <summary>
	''' Gets records from the Supplier table as a clsDsSMSupplier
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	Friend Shared Function GetDataSet( _
				ByVal scConnection As SqlClient.SqlConnection, _
				ByVal stTransaction As SqlClient.SqlTransaction) _
				As clsDsSMSupplier

		Dim strSQL As String
		Dim dsData As clsDsSMSupplier

		Try

			' There is no WHERE clause, so every row of Supplier is returned.
			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier]"

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dsData = New clsDsSMSupplier
					' Rows go into the data set's table named "Supplier". Fill adds a plain
					' untyped table of that name when the data set has none.
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

#End Region

#Region "GetDataSet Sort"
	''' <summary>
	''' Gets records from the Supplier table as a clsDsSMSupplier
	''' </summary>
	''' <param name="strOrderBy">A comma delimited string of column names to order the results by</param>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	Friend Shared Function GetDataSetSort( _
			 ByVal strOrderBy As String, _
				ByVal scConnection As SqlClient.SqlConnection, _
				ByVal stTransaction As SqlClient.SqlTransaction) _
				As clsDsSMSupplier

		Dim strSQL As String
		Dim dsData As clsDsSMSupplier

		Try

			' Same rule as the other sort overloads: only plain or bracketed names with an
			' optional single prefix and ASC/DESC pass. A Nothing strOrderBy makes Regex.IsMatch
			' throw ArgumentNullException. Either failure is rewrapped by the catch below, so the
			' "Invalid sort expression" text appears inside the outer message and as
			' InnerException.
			If Not Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^\s*\[?\w+\]?(\.\[?\w+\]?)?(\s+(ASC|DESC))?(\s*,\s*\[?\w+\]?(\.\[?\w+\]?)?(\s+(ASC|DESC))?)*\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase) Then _
				Throw New ApplicationException("Invalid sort expression: " & strOrderBy)

			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"ORDER BY " & strOrderBy

			' All rows are returned, sorted by the validated strOrderBy.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dsData = New clsDsSMSupplier
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

#End Region

#Region "GetDataSet Params"

	''' <summary>
	''' Gets records from the Supplier table as a clsDsSMSupplier 
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="aspParams">An array of SqlParameters used to match records to retrieve.</param>
	Friend Shared Function GetDataSet( _
				ByVal scConnection As SqlClient.SqlConnection, _
				ByVal stTransaction As SqlClient.SqlTransaction, _
				ByVal ParamArray aspParams() As SqlClient.SqlParameter) _
				As clsDsSMSupplier

		Dim dsData As clsDsSMSupplier

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim lstCriteria As New Generic.List(Of String)

			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier]"

			For Each spParam In aspParams
				' The name check runs before any SQL is built or sent, so one bad name fails the
				' whole call without querying.
				If Not spParam.ParameterName.StartsWith("@") Then Throw _
					New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				' Each parameter name doubles as its column name, so "@Name" produces "[Name] =
				' @Name". Trim strips every '@' from both ends of the name. Criteria are joined
				' with AND, so each parameter narrows the result. A DBNull value is compared with
				' "=", which is never true in SQL, so it matches no rows.
				lstCriteria.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
			Next
			' With an empty parameter array no WHERE clause is added and every row of Supplier is
			' returned.
			If lstCriteria.Count > 0 Then strSQL = strSQL & " WHERE " & Join(lstCriteria.ToArray, " AND ")

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				' AddRange attaches the caller's own SqlParameter objects to this command. ADO.NET
				' will not add a parameter that still belongs to another command's collection, so
				' the same instances cannot be shared across commands at once.
				scCommand.Parameters.AddRange(aspParams)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					' A new data set is created for every call, so results from earlier calls are
					' never merged into it.
					dsData = New clsDsSMSupplier
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

	''' <summary>
	''' Gets records from the Supplier table as a clsDsSMSupplier 
	''' </summary>
	''' <param name="strOrderBy">A comma delimited string of column names to order the results by</param>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="aspParams">An array of SqlParameters used to match records to retrieve.</param>
	Friend Shared Function GetDataSetSort( _
				ByVal strOrderBy As String, _
				ByVal scConnection As SqlClient.SqlConnection, _
				ByVal stTransaction As SqlClient.SqlTransaction, _
				ByVal ParamArray aspParams() As SqlClient.SqlParameter) _
				As clsDsSMSupplier

		Dim dsData As clsDsSMSupplier

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim lstCriteria As New Generic.List(Of String)

			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw _
					New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				lstCriteria.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
			Next
			If lstCriteria.Count > 0 Then strSQL = strSQL & " WHERE " & Join(lstCriteria.ToArray, " AND ")
			' The sort check runs after the WHERE loop, so a bad parameter name is reported before
			' a bad sort expression.
			If Not Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^\s*\[?\w+\]?(\.\[?\w+\]?)?(\s+(ASC|DESC))?(\s*,\s*\[?\w+\]?(\.\[?\w+\]?)?(\s+(ASC|DESC))?)*\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase) Then _
				Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
			strSQL = strSQL & " ORDER BY " & strOrderBy

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dsData = New clsDsSMSupplier
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

	''' <summary>
	''' Gets records from the Supplier table as a clsDsSMSupplier 
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="aspParams">An array of SqlParameters used to match records to retrieve.</param>
	Friend Shared Function GetDataSetLike( _
				ByVal scConnection As SqlClient.SqlConnection, _
				ByVal stTransaction As SqlClient.SqlTransaction, _
				ByVal ParamArray aspParams() As SqlClient.SqlParameter) _
				As clsDsSMSupplier

		Dim dsData As clsDsSMSupplier

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim lstCriteria As New Generic.List(Of String)

			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw _
					New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				' String values become LIKE tests, so the caller supplies the wildcards: "%mill%"
				' finds a substring, while a string with no %, _ or [ behaves as an equality test.
				' Every other type, DBNull included, uses "=", and "= NULL" matches no rows.
				If TypeOf spParam.Value Is String Then
					lstCriteria.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					lstCriteria.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next
			If lstCriteria.Count > 0 Then strSQL = strSQL & " WHERE " & Join(lstCriteria.ToArray, " AND ")

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dsData = New clsDsSMSupplier
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

	''' <summary>
	''' Gets records from the Supplier table as a clsDsSMSupplier 
	''' </summary>
	''' <param name="strOrderBy">A comma delimited string of column names to order the results by</param>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="aspParams">An array of SqlParameters used to match records to retrieve.</param>
	Friend Shared Function GetDataSetLikeSort( _
				ByVal strOrderBy As String, _
				ByVal scConnection As SqlClient.SqlConnection, _
				ByVal stTransaction As SqlClient.SqlTransaction, _
				ByVal ParamArray aspParams() As SqlClient.SqlParameter) _
				As clsDsSMSupplier

		Dim dsData As clsDsSMSupplier

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim lstCriteria As New Generic.List(Of String)

			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw _
					New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf spParam.Value Is String Then
					lstCriteria.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					lstCriteria.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next
			If lstCriteria.Count > 0 Then strSQL = strSQL & " WHERE " & Join(lstCriteria.ToArray, " AND ")
			' Sort expression rules match the other sort overloads. Validation happens after the
			' criteria are built and before ORDER BY is appended.
			If Not Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^\s*\[?\w+\]?(\.\[?\w+\]?)?(\s+(ASC|DESC))?(\s*,\s*\[?\w+\]?(\.\[?\w+\]?)?(\s+(ASC|DESC))?)*\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase) Then _
				Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
			strSQL = strSQL & " ORDER BY " & strOrderBy

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dsData = New clsDsSMSupplier
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

#End Region

#Region "GetDataSet All Records"

	''' <summary>
	''' Gets a single record from the Supplier table as a clsDsSMSupplier
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="intSupplierID">Value to match</param>
	Friend Shared Function GetDataSet( _
					 ByVal scConnection As SqlClient.SqlConnection, _
					 ByVal stTransaction As SqlClient.SqlTransaction, _
					 ByVal intSupplierID As Integer) _
					 As clsDsSMSupplier

		Dim strSQL As String
		Dim dsData As clsDsSMSupplier

		Try

			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"WHERE [SupplierID] = @SupplierID"

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				' AddWithValue with an Integer sends the parameter as a SQL int, matching the
				' typed overloads above.
				scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dsData = New clsDsSMSupplier
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

#End Region

#End Region

#Region "GetRecord"

	''' <summary>
	''' Gets a single record from the Supplier table as a clsDsSMSupplier
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="intSupplierID">Value to match</param>
	Friend Shared Function GetRecord( _
					 ByVal scConnection As SqlClient.SqlConnection, _
					 ByVal stTransaction As SqlClient.SqlTransaction, _
					 ByVal intSupplierID As Integer) _
					 As clsDsSMSupplier

		' Despite the single-record wording, nothing limits the row count: every row whose
		' SupplierID matches is returned. The result has the same shape as GetDataSet for an ID.
		Dim strSQL As String
		Dim dsData As clsDsSMSupplier

		Try

			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"WHERE [SupplierID] = @SupplierID"

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dsData = New clsDsSMSupplier
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetRecord: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

	''' <summary>
	''' Gets a single record from the Supplier table as a clsDsSMSupplier 
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="aspParams">An array of SqlParameters used to match records to retrieve.</param>
	Friend Shared Function GetRecord( _
				ByVal scConnection As SqlClient.SqlConnection, _
				ByVal stTransaction As SqlClient.SqlTransaction, _
				ByVal ParamArray aspParams() As SqlClient.SqlParameter) _
				As clsDsSMSupplier

		Dim dsData As clsDsSMSupplier

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim lstCriteria As New Generic.List(Of String)

			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier]"

			' Several matching rows are all returned, and an empty parameter array returns the
			' whole table.
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw _
					New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				lstCriteria.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
			Next
			If lstCriteria.Count > 0 Then strSQL = strSQL & " WHERE " & Join(lstCriteria.ToArray, " AND ")

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dsData = New clsDsSMSupplier
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetRecord: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

	''' <summary>
	''' Gets a single record from the Supplier table as a clsDsSMSupplier 
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="aspParams">An array of SqlParameters used to match records to retrieve.</param>
	Friend Shared Function GetRecordLike( _
				ByVal scConnection As SqlClient.SqlConnection, _
				ByVal stTransaction As SqlClient.SqlTransaction, _
				ByVal ParamArray aspParams() As SqlClient.SqlParameter) _
				As clsDsSMSupplier

		Dim dsData As clsDsSMSupplier

		Try

			Dim strSQL As String
			Dim spParam As SqlClient.SqlParameter
			Dim lstCriteria As New Generic.List(Of String)

			strSQL = _
				"SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] " & _
				"FROM [Supplier]"

			' This applies the same LIKE and "=" split as GetDataSetLike. Nothing limits the
			' result to one row.
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw _
					New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf spParam.Value Is String Then
					lstCriteria.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					lstCriteria.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next
			If lstCriteria.Count > 0 Then strSQL = strSQL & " WHERE " & Join(lstCriteria.ToArray, " AND ")

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
					dsData = New clsDsSMSupplier
					sdaAdapter.Fill(dsData, "Supplier")
				End Using
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbSMSupplier.GetRecord: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

		End Try

		Return dsData

	End Function

#End Region

#Region "Delete"

	''' <summary>
	''' Deletes a single record from the Supplier table
	''' </summary>
	''' <param name="intSupplierID">Value to match</param>
	Friend Shared Sub Delete( _
		ByVal intSupplierID As Integer)

		Dim strSQL As String

		Try

			strSQL =
			 "DELETE FROM [Supplier] " &
			 "WHERE [SupplierID] = @SupplierID"

			' This overload opens its own connection, so the delete commits on its own and cannot
			' join or be rolled back with a caller's transaction. The Using block still closes the
			' connection when the delete throws.
			Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)
					' A SupplierID with no row deletes nothing and raises no error, because the
					' affected-row count returned here is not checked.
					scCommand.ExecuteNonQuery()
				End Using

				scConnection.Close()
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSupplier.Delete: Error deleting data from table ""Supplier"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Deletes a single record from the Supplier table
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="intSupplierID">Value to match</param>
	Friend Shared Sub Delete( _
		ByVal scConnection As SqlClient.SqlConnection, _
		ByVal intSupplierID As Integer)

		Dim strSQL As String

		Try

			strSQL = _
			 "DELETE FROM [Supplier] " & _
			 "WHERE [SupplierID] = @SupplierID"

			' No transaction is set here. If scConnection has a pending local transaction,
			' SqlClient refuses to run the command; the overload taking stTransaction covers that
			' case.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
				scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)
				scCommand.ExecuteNonQuery()
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSupplier.Delete: Error deleting data from table ""Supplier"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Deletes a single record from the Supplier table
	''' </summary>
	''' <param name="scConnection">An open database connection to be used for this command</param>
	''' <param name="stTransaction">The SqlTransaction that this query will be run under, null if not using transactions</param>
	''' <param name="intSupplierID">Value to match</param>
	Friend Shared Sub Delete( _
		ByVal scConnection As SqlClient.SqlConnection, _
		ByVal stTransaction As SqlClient.SqlTransaction, _
		ByVal intSupplierID As Integer)

		Dim strSQL As String

		Try

			strSQL = _
			 "DELETE FROM [Supplier] " & _
			 "WHERE [SupplierID] = @SupplierID"

			' With stTransaction set, the delete is undone if the caller rolls that transaction
			' back. stTransaction must belong to scConnection or execution throws.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)
				scCommand.ExecuteNonQuery()
			End Using

		Catch threadAbortException As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMSupplier.Delete: Error deleting data from table ""Supplier"": " & ex.Message, ex)
		End Try

	End Sub

#End Region

#End Region

End Class
