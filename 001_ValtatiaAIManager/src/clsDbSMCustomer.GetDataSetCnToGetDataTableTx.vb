' Reads rows from the Customer table for the clsDbSMCustomer data-access class and returns them in
' one of three forms: a typed dataset (clsDsSMCustomer), a typed table (clsDtSMCustomer) or the
' first typed row (clsDrSMCustomer). Each method starts from the same seventeen-column SELECT. The
' parameter-array overloads turn each parameter name into a WHERE term, using = or, in the Like
' variants, LIKE for string values. The Sort variants append an ORDER BY built by
' GetOrderByClause, which accepts only known column names. The caller supplies the connection, and
' for the row and table methods also the transaction. Failures surface as ApplicationException,
' except ThreadAbortException, which passes through unchanged.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMCustomer

#Region " Get Data Sets "

	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDsSMCustomer
		Try
			' Build SQL string
			Dim alWhere As New Generic.List(Of String)

			' The same seventeen names appear in GetOrderByClause. A column added here can only be
			' sorted on once it is also added to that list.
			Dim strSQL As String = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			Dim spParam As SqlParameter
			For Each spParam In aspParams
				' This check runs inside the Try, so the caller sees it wrapped in the outer
				' ApplicationException, with this exception as the inner one.
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				' Trim removes "@" from both ends of the name, and the rest becomes the bracketed
				' column name. So "@CurrencyID" becomes "[CurrencyID] = @CurrencyID", and each
				' parameter name must spell a real column.
				alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next
			' With no parameters there is no WHERE clause and every row of the table is returned.
			' With several parameters, all of their conditions must hold.
			If alWhere.Count > 0 Then strSQL &= " WHERE " & Join(alWhere.ToArray, " AND ")
			' ORDER BY has to follow the WHERE clause. An invalid sort expression throws here,
			' before any command is created or sent.
			strSQL &= " ORDER BY " & GetOrderByClause(strOrderBy)

			Using cmdTable As New SqlCommand(strSQL, scConnection)
				' The parameter objects whose names went into the WHERE text are attached here, so
				' each placeholder resolves by name to its value.
				cmdTable.Parameters.AddRange(aspParams)
				Using dadTable As New SqlDataAdapter(cmdTable)
					' Load All Records From Customer Into Dataset
					GetDataSetSort = New clsDsSMCustomer
					' SqlDataAdapter.Fill opens the connection if it is closed and returns it to
					' its earlier state. The rows go into the dataset table named "Customer".
					dadTable.Fill(GetDataSetSort, "Customer")
				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			' Rethrown as-is so that a thread abort is not turned into an ApplicationException.
			Throw
		Catch ex As Exception
			' Any other failure, including the validation errors thrown above, is wrapped with a
			' table-specific message, and the original is kept as the inner exception.
			Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Like the equality filter, except that string-valued parameters are matched with LIKE. No
	''' ORDER BY is added, so row order is not fixed by the query.
	''' </summary>
	Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDsSMCustomer
		Try
			' Build SQL string
			Dim alWhere As New Generic.List(Of String)

			Dim strSQL As String = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			Dim spParam As SqlParameter
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				' The operator depends on the runtime type of Value, not on the parameter's
				' SqlDbType. @Name with value "Ac%" gives "[Name] LIKE @Name". No wildcard is
				' added, so the caller must put % or _ in the value itself.
				If TypeOf spParam.Value Is String Then
					alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					' Non-string values keep equality. An Integer 3 in @CustomerTypeID gives
					' "[CustomerTypeID] = @CustomerTypeID".
					alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If
			Next
			If alWhere.Count > 0 Then strSQL &= " WHERE " & Join(alWhere.ToArray, " AND ")

			Using cmdTable As New SqlCommand(strSQL, scConnection)
				cmdTable.Parameters.AddRange(aspParams)
				Using dadTable As New SqlDataAdapter(cmdTable)
					' Load All Records From Customer Into Dataset
					GetDataSetLike = New clsDsSMCustomer
					dadTable.Fill(GetDataSetLike, "Customer")
				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Combines the LIKE-or-equality filter of GetDataSetLike with the validated ORDER BY of
	''' GetDataSetSort.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDsSMCustomer
		Try
			' Build SQL string
			Dim alWhere As New Generic.List(Of String)

			Dim strSQL As String = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			Dim spParam As SqlParameter
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf spParam.Value Is String Then
					alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If
			Next
			If alWhere.Count > 0 Then strSQL &= " WHERE " & Join(alWhere.ToArray, " AND ")
			' Appended after the WHERE clause. A bad column or direction throws before the query
			' runs.
			strSQL &= " ORDER BY " & GetOrderByClause(strOrderBy)

			Using cmdTable As New SqlCommand(strSQL, scConnection)
				cmdTable.Parameters.AddRange(aspParams)
				Using dadTable As New SqlDataAdapter(cmdTable)
					' Load All Records From Customer Into Dataset
					GetDataSetLikeSort = New clsDsSMCustomer
					dadTable.Fill(GetDataSetLikeSort, "Customer")
				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Fixed query for one CustomerID value. If no row matches, the dataset's Customer table is
	''' returned empty rather than Nothing.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal intCustomerID As Integer) As clsDsSMCustomer
		Try
			' Define String For Dynamic SQL Statement
			Dim strSQL As String

			' Create Query String For Dynamic SQL Statement
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID"

			' Create Dynamic SQL Statement
			Using cmdTable As New SqlCommand(strSQL, scConnection)
				' AddWithValue takes its SQL type from the Integer argument, so the comparison is
				' numeric.
				cmdTable.Parameters.AddWithValue("@CustomerID", intCustomerID)
				Using dadTable As New SqlDataAdapter(cmdTable)

					' Load All Records From Customer Into Dataset
					GetDataSet = New clsDsSMCustomer
					dadTable.Fill(GetDataSet, "Customer")

				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Same as the CustomerID lookup, plus the validated ORDER BY, which only affects the result
	''' when more than one row shares the ID.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal intCustomerID As Integer) As clsDsSMCustomer
		Try
			' Define String For Dynamic SQL Statement
			Dim strSQL As String

			' Create Query String For Dynamic SQL Statement
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID ORDER BY " & GetOrderByClause(strOrderBy)

			' Create Dynamic SQL Statement
			Using cmdTable As New SqlCommand(strSQL, scConnection)
				cmdTable.Parameters.AddWithValue("@CustomerID", intCustomerID)
				Using dadTable As New SqlDataAdapter(cmdTable)

					' Load All Records From Customer Into Dataset
					GetDataSetSort = New clsDsSMCustomer
					dadTable.Fill(GetDataSetSort, "Customer")

				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

#End Region

#Region " Get Record "

	''' <summary>
	''' Runs the same query as the CustomerID GetDataSet overload. Only the method name in the error
	''' message differs.
	''' </summary>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal intCustomerID As Integer) As clsDsSMCustomer
		Try
			' Define String For Dynamic SQL Statement
			Dim strSQL As String

			' Create Query String For Dynamic SQL Statement
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID"

			' Create Dynamic SQL Statement
			Using cmdTable As New SqlCommand(strSQL, scConnection)
				' Named to match the @CustomerID placeholder in the query text.
				cmdTable.Parameters.AddWithValue("@CustomerID", intCustomerID)
				Using dadTable As New SqlDataAdapter(cmdTable)

					' Load Single Record From Customer Into Dataset
					GetRecord = New clsDsSMCustomer
					dadTable.Fill(GetRecord, "Customer")

				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetRecord: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Equality filter built from parameter names, as in GetDataSetSort, but with no ORDER BY. An
	''' empty parameter array returns the whole table.
	''' </summary>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDsSMCustomer
		Try
			' Build Sql String
			Dim alWhere As New Generic.List(Of String)

			Dim strSQL As String = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			Dim spParam As SqlParameter
			For Each spParam In aspParams
				' The "@" prefix is required because the name is used both as the placeholder and,
				' with "@" trimmed, as the column name.
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next
			If alWhere.Count > 0 Then strSQL &= " WHERE " & Join(alWhere.ToArray, " AND ")

			Using cmdTable As New SqlCommand(strSQL, scConnection)
				cmdTable.Parameters.AddRange(aspParams)
				Using dadTable As New SqlDataAdapter(cmdTable)
					' Load Specified Records From Customer Into Dataset
					GetRecord = New clsDsSMCustomer
					dadTable.Fill(GetRecord, "Customer")
				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetRecord: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' String values use LIKE and other values use =, so one call can combine, for example, a name
	''' pattern with an exact CustomerTypeID.
	''' </summary>
	Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDsSMCustomer
		Try
			' Build Sql String
			Dim alWhere As New Generic.List(Of String)

			Dim strSQL As String = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			Dim spParam As SqlParameter
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf spParam.Value Is String Then
					alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If
			Next
			If alWhere.Count > 0 Then strSQL &= " WHERE " & Join(alWhere.ToArray, " AND ")

			Using cmdTable As New SqlCommand(strSQL, scConnection)
				cmdTable.Parameters.AddRange(aspParams)
				Using dadTable As New SqlDataAdapter(cmdTable)
					' Load Specified Records From Customer Into Dataset
					GetRecordLike = New clsDsSMCustomer
					dadTable.Fill(GetRecordLike, "Customer")
				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetRecord: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function
#End Region

#Region " Get Data Row "

	''' <summary>
	''' Reads the whole table with no filter and no ORDER BY, and returns only the first row
	''' received. Which row that is depends on the server; an empty table returns Nothing.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDbSMCustomer.clsDrSMCustomer
		' Initialise return variable
		GetDataRow = Nothing
		Try
			' Define String For Dynamic SQL Statement
			Dim strSQL As String

			' Create Query String For Dynamic SQL Statement
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Create Dynamic SQL Command
			Using cmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
				Using dadTable As New SqlDataAdapter(cmdTable)
					' A typed table is filled so that its rows are clsDrSMCustomer objects.
					' Without that, the DirectCast below would throw InvalidCastException, which
					' the Catch would then wrap.
					Using tblCustomer As New clsDtSMCustomer
						dadTable.Fill(tblCustomer)
						' Rows after the first are discarded. With zero rows the function keeps
						' the Nothing it was given at the start.
						If tblCustomer.Rows.Count > 0 Then GetDataRow = DirectCast(tblCustomer.Rows(0), clsDrSMCustomer)
					End Using
				End Using
			End Using

		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Equality filter from the parameter names, inside the caller's transaction, returning the
	''' first matching row or Nothing.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter()) As clsDbSMCustomer.clsDrSMCustomer
		' Initialise return variable
		GetDataRow = Nothing
		Try
			' Build Sql String
			Dim alWhere As New Generic.List(Of String)

			Dim strSQL As String = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			Dim spParam As SqlParameter
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next
			If alWhere.Count > 0 Then strSQL &= " WHERE " & Join(alWhere.ToArray, " AND ")

			' Passing the transaction lets this read see rows changed earlier in the same
			' transaction.
			Using cmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
				cmdTable.Parameters.AddRange(aspParams)
				Using dadTable As New SqlDataAdapter(cmdTable)
					Using tblCustomer As New clsDtSMCustomer
						dadTable.Fill(tblCustomer)
						If tblCustomer.Rows.Count > 0 Then GetDataRow = DirectCast(tblCustomer.Rows(0), clsDrSMCustomer)
					End Using
				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' LIKE for string values and = for others, returning only the first row. A pattern such as
	''' "A%" can match many rows, and without ORDER BY the one returned is not fixed.
	''' </summary>
	Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter()) As clsDbSMCustomer.clsDrSMCustomer
		' Initialise return variable
		GetDataRowLike = Nothing
		Try
			' Build Sql String
			Dim alWhere As New Generic.List(Of String)

			Dim strSQL As String = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			Dim spParam As SqlParameter
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf spParam.Value Is String Then
					alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If
			Next
			If alWhere.Count > 0 Then strSQL &= " WHERE " & Join(alWhere.ToArray, " AND ")

			Using cmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
				cmdTable.Parameters.AddRange(aspParams)
				Using dadTable As New SqlDataAdapter(cmdTable)
					Using tblCustomer As New clsDtSMCustomer
						dadTable.Fill(tblCustomer)
						' The cast relies on clsDtSMCustomer creating clsDrSMCustomer rows, as in
						' the other row readers.
						If tblCustomer.Rows.Count > 0 Then GetDataRowLike = DirectCast(tblCustomer.Rows(0), clsDrSMCustomer)
					End Using
				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Looks up a single CustomerID inside the caller's transaction. If no row matches, it returns
	''' Nothing rather than throwing.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal intCustomerID As Integer) As clsDbSMCustomer.clsDrSMCustomer
		' Initialise return variable
		GetDataRow = Nothing
		Try
			' Define String For Dynamic SQL Statement
			Dim strSQL As String

			' Create Query String For Dynamic SQL Statement
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]" & " WHERE [CustomerID] = @CustomerID"

			' Create Dynamic SQL Command
			Using cmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
				' The Integer argument sets the parameter type, matching @CustomerID in the WHERE
				' text.
				cmdTable.Parameters.AddWithValue("@CustomerID", intCustomerID)
				Using dadTable As New SqlDataAdapter(cmdTable)
					Using tblCustomer As New clsDtSMCustomer
						dadTable.Fill(tblCustomer)
						If tblCustomer.Rows.Count > 0 Then GetDataRow = DirectCast(tblCustomer.Rows(0), clsDrSMCustomer)
					End Using
				End Using
			End Using

		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

#End Region

#Region " Get Data Table "

	''' <summary>
	''' Fills a typed table directly, with no dataset, inside the caller's transaction. No filter
	''' and no ORDER BY are applied.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDbSMCustomer.clsDtSMCustomer
		Try
			' Define String For Dynamic SQL Statement
			Dim strSQL As String

			' Create Query String For Dynamic SQL Statement
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Create Dynamic SQL Statement
			Using cmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
				Using dadTable As New SqlDataAdapter(cmdTable)

					' Load All Records From Customer Into DataTable
					GetDataTable = New clsDtSMCustomer
					' A table with no rows is returned when Customer is empty; the result is not
					' Nothing.
					dadTable.Fill(GetDataTable)

				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Whole table sorted by a validated expression. For example, "UpdatedOn desc" becomes "ORDER
	''' BY [UpdatedOn] DESC".
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDbSMCustomer.clsDtSMCustomer
		Try
			' Define String For Dynamic SQL Statement
			Dim strSQL As String

			' Create Query String For Dynamic SQL Statement
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]" & " ORDER BY " & GetOrderByClause(strOrderBy)

			' Create Dynamic SQL Statement
			Using cmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
				Using dadTable As New SqlDataAdapter(cmdTable)

					' Load All Records From Customer Into DataTable
					GetDataTableSort = New clsDtSMCustomer
					dadTable.Fill(GetDataTableSort)

				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Equality filter from the parameter names, within the transaction, returning every match in a
	''' typed table.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams As SqlParameter()) As clsDbSMCustomer.clsDtSMCustomer
		Try
			' Build Sql String
			Dim alWhere As New Generic.List(Of String)

			Dim strSQL As String = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			Dim spParam As SqlParameter
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				alWhere.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next
			If alWhere.Count > 0 Then strSQL &= " WHERE " & Join(alWhere.ToArray, " AND ")

			Using cmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
				cmdTable.Parameters.AddRange(aspParams)
				Using dadTable As New SqlDataAdapter(cmdTable)
					' Load Specified Records From Customer Into DataTable
					GetDataTable = New clsDtSMCustomer
					' Fill adds the rows to the new table. Its column schema comes from
					' clsDtSMCustomer and the SELECT list.
					dadTable.Fill(GetDataTable)
				End Using
			End Using
		Catch x As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)
		End Try
	End Function

#End Region

	''' <summary>
	''' Rebuilds a caller's sort text from a fixed list of column names, so only known names and ASC
	''' or DESC reach the SQL. For example, "name desc, [customerid]" becomes "[Name] DESC,
	''' [CustomerID]".
	''' </summary>
	Private Shared Function GetOrderByClause(ByVal strOrderBy As String) As String
		Dim astrColumns As String() = {"CustomerID", "Name", "CustomerTypeID", "UpdatedOn", "UpdatedBy", "CreatedOn", "CreatedBy", "Version", "System", "ExternalReference", "CurrencyID", "TaxCodeID", "PaymentTermsID", "EDIFileFormat", "EDIReference", "EDIEMail", "EDISubjectHeaderSuffix"}
		Dim alTerms As New Generic.List(Of String)
		' Each comma-separated piece is one sort term. An empty string, or a trailing comma as in
		' "Name,", yields an empty term, which the length check rejects.
		For Each strTerm As String In strOrderBy.Split(","c)
			' Spaces and tabs both separate tokens, and runs of them count as one, so "Name
			' DESC" is accepted.
			Dim astrParts As String() = strTerm.Trim().Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
			' A term must be a column alone or a column plus a direction. "Name DESC NULLS" has
			' three tokens and is rejected.
			If astrParts.Length < 1 OrElse astrParts.Length > 2 Then Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
			Dim strColumn As String = astrParts(0)
			' Outer brackets are removed before matching. The length test leaves "[]" unchanged,
			' so it fails the lookup instead of becoming an empty name.
			If strColumn.Length > 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then strColumn = strColumn.Substring(1, strColumn.Length - 2)
			' Matching ignores case, and the name from the list is used in the output. So
			' "customerid" comes out as "CustomerID".
			Dim strMatch As String = Array.Find(astrColumns, Function(strName) String.Equals(strName, strColumn, StringComparison.OrdinalIgnoreCase))
			If strMatch Is Nothing Then Throw New ApplicationException("Invalid sort column: " & astrParts(0))
			' Brackets are added back around the name from the list, never around the caller's
			' text.
			Dim strResult As String = "[" & strMatch & "]"
			If astrParts.Length = 2 Then
				' Upper-casing means "desc" and "Desc" both become "DESC".
				Dim strDirection As String = astrParts(1).ToUpperInvariant()
				If strDirection <> "ASC" AndAlso strDirection <> "DESC" Then Throw New ApplicationException("Invalid sort direction: " & astrParts(1))
				strResult &= " " & strDirection
			End If
			alTerms.Add(strResult)
		Next
		' Terms keep the caller's order, so the first term is the primary sort key.
		Return Join(alTerms.ToArray, ", ")
	End Function

End Class
