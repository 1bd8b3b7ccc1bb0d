Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMCustomer
#Region "Data Access Methods - 'Get' Methods"
	''' <summary>
	''' Loads the rows that equal every filter parameter into a table, sorted by a checked order by
	''' list.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
		   ByVal strOrderBy As String, _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal ParamArray aspParams() As SqlParameter) _
		   As clsDtSMCustomer

		' A rejected order by list throws inside this Try, so callers receive it wrapped in an
		' ApplicationException, not as an ArgumentException. A thread abort is caught first so
		' that it is not wrapped as well.
		Try
			' Check the order by list against the table's columns.
			strOrderBy = ValidatedOrderBy(strOrderBy)

			' Declare and initialize return value.
			Dim dtSMCustomer As clsDtSMCustomer
			Dim strSQL As String
			Dim spParam As SqlParameter
			Dim lstrWhere As New List(Of String)

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Parse the parameter list and add the parameters.
			For Each spParam In aspParams
				' Every filter parameter must be named "@" plus the column it filters. The name,
				' not the value, decides which column is tested.
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException( _
						"Parameter name missing leading '@'. Parameter: " & _
						spParam.ParameterName)
				Else
					' For example, a parameter "@CurrencyID" yields "[CurrencyID] = @CurrencyID".
					' Trim removes '@' from both ends of the name.
					lstrWhere.Add( _
						"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
						spParam.ParameterName)
				End If
			Next

			' If any parameters are to be added, add them to the Where clause.
			If lstrWhere.Count > 0 Then
				' With no parameters there is no WHERE clause and every row is returned. Several
				' parameters are joined with AND, so a row must match all of them.
				strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
			End If

			' Add the Order By clause and the order by column name.
			strSQL &= " ORDER BY " & strOrderBy

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				' Add the parameter to the SqlCommand object.
				scmCommand.Parameters.AddRange(aspParams)

				' The command's transaction must be the one pending on the connection, or Nothing
				' when none is pending. Otherwise SqlClient refuses to run it. Fill opens a closed
				' connection itself and closes it again afterwards.
				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dtSMCustomer = New clsDtSMCustomer
					' If no row matches, the table is returned empty, not as Nothing.
					sdaSqlDataAdapter.Fill(dtSMCustomer)
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dtSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Loads rows into a table, comparing string values with LIKE and all other values with
	''' equality. No order is applied, so the row order is whatever the server returns.
	''' </summary>
	Friend Shared Function GetDataTableLike( _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal ParamArray aspParams() As SqlParameter) _
		   As clsDtSMCustomer

		Try
			' Declare and initialize return value.
			Dim dtSMCustomer As clsDtSMCustomer
			Dim strSQL As String
			Dim spParam As SqlParameter
			Dim lstrWhere As New List(Of String)

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Parse the parameter list and add the parameters.
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException( _
						"Parameter name missing leading '@'. Parameter: " & _
						spParam.ParameterName)
				Else
					' A string value is treated as a pattern, so the caller supplies any % or _
					' wildcards. Without wildcards, a string must match exactly. For example,
					' "@Name" with value "Acme%" yields "[Name] LIKE @Name" and matches every name
					' starting with Acme.
					If TypeOf (spParam.Value) Is String Then
						lstrWhere.Add( _
							"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & _
							spParam.ParameterName)
					Else
						' Numbers, dates and DBNull use equality. A DBNull value gives "= NULL",
						' which matches no row under the server's default ANSI_NULLS setting.
						lstrWhere.Add( _
							"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
							spParam.ParameterName)
					End If
				End If
			Next

			' If any parameters are to be added, add them to the Where clause.
			If lstrWhere.Count > 0 Then
				strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
			End If

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				' Add the parameter to the SqlCommand object.
				scmCommand.Parameters.AddRange(aspParams)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dtSMCustomer = New clsDtSMCustomer
					sdaSqlDataAdapter.Fill(dtSMCustomer)
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dtSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Same filtering as GetDataTableLike, with the checked order by list applied after the WHERE
	''' clause.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort( _
		   ByVal strOrderBy As String, _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal ParamArray aspParams() As SqlParameter) _
		   As clsDtSMCustomer

		Try
			' Check the order by list against the table's columns.
			strOrderBy = ValidatedOrderBy(strOrderBy)

			' Declare and initialize return value.
			Dim dtSMCustomer As clsDtSMCustomer
			Dim strSQL As String
			Dim spParam As SqlParameter
			Dim lstrWhere As New List(Of String)

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Parse the parameter list and add the parameters.
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException( _
						"Parameter name missing leading '@'. Parameter: " & _
						spParam.ParameterName)
				Else
					If TypeOf (spParam.Value) Is String Then
						lstrWhere.Add( _
							"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & _
							spParam.ParameterName)
					Else
						lstrWhere.Add( _
							"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
							spParam.ParameterName)
					End If
				End If
			Next

			' If any parameters are to be added, add them to the Where clause.
			If lstrWhere.Count > 0 Then
				strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
			End If

			' Add the Order By clause and the order by column name.
			strSQL &= " ORDER BY " & strOrderBy

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				' Add the parameter to the SqlCommand object.
				scmCommand.Parameters.AddRange(aspParams)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dtSMCustomer = New clsDtSMCustomer
					sdaSqlDataAdapter.Fill(dtSMCustomer)
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dtSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Loads the customer with the given number into a table. No match leaves the table empty.
	''' </summary>
	Friend Shared Function GetDataTable( _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal intCustomerID As Integer) _
		   As clsDtSMCustomer

		Try
			' Declare and initialize return value.
			Dim dtSMCustomer As clsDtSMCustomer
			Dim strSQL As String

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID"

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The value's Integer type makes the parameter an int, so it compares directly
				' with [CustomerID].
				scmCommand.Parameters.AddWithValue("@CustomerID", intCustomerID)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dtSMCustomer = New clsDtSMCustomer
					sdaSqlDataAdapter.Fill(dtSMCustomer)
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dtSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Same lookup by customer number as GetDataTable, with the checked order by list appended to
	''' the fixed query.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
		   ByVal strOrderBy As String, _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal intCustomerID As Integer) _
		   As clsDtSMCustomer

		Try
			' Check the order by list against the table's columns.
			strOrderBy = ValidatedOrderBy(strOrderBy)

			' Declare and initialize return value.
			Dim dtSMCustomer As clsDtSMCustomer
			Dim strSQL As String

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID ORDER BY " & strOrderBy

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddWithValue("@CustomerID", intCustomerID)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dtSMCustomer = New clsDtSMCustomer
					sdaSqlDataAdapter.Fill(dtSMCustomer)
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dtSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Loads every customer row, unfiltered and unsorted, into the data set.
	''' </summary>
	Friend Shared Function GetDataSet( _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction) _
		   As clsDsSMCustomer

		Try
			' Declare and initialize return value.
			Dim dsSMCustomer As clsDsSMCustomer
			Dim strSQL As String

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dsSMCustomer = New clsDsSMCustomer
					' Rows go into the data set table named "Customer", so that name must stay the
					' same as the data set's own table name.
					sdaSqlDataAdapter.Fill(dsSMCustomer, "Customer")
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dsSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Loads every customer row into the data set, sorted by the checked order by list.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
		   ByVal strOrderBy As String, _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction) _
		   As clsDsSMCustomer

		Try
			' Check the order by list against the table's columns.
			strOrderBy = ValidatedOrderBy(strOrderBy)

			' Declare and initialize return value.
			Dim dsSMCustomer As clsDsSMCustomer
			Dim strSQL As String

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] ORDER BY " & strOrderBy

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dsSMCustomer = New clsDsSMCustomer
					sdaSqlDataAdapter.Fill(dsSMCustomer, "Customer")
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dsSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	Friend Shared Function GetDataSet( _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal ParamArray aspParams() As SqlParameter) _
		   As clsDsSMCustomer

		Try
			' Declare and initialize return value.
			Dim dsSMCustomer As clsDsSMCustomer
			Dim strSQL As String
			Dim spParam As SqlParameter
			Dim lstrWhere As New List(Of String)

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Parse the parameter list and add the parameters.
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException( _
						"Parameter name missing leading '@'. Parameter: " & _
						spParam.ParameterName)
				Else
					lstrWhere.Add( _
						"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
						spParam.ParameterName)
				End If
			Next

			' If any parameters are to be added, add them to the Where clause.
			If lstrWhere.Count > 0 Then
				strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
			End If

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				' Add the parameter to the SqlCommand object.
				scmCommand.Parameters.AddRange(aspParams)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dsSMCustomer = New clsDsSMCustomer
					sdaSqlDataAdapter.Fill(dsSMCustomer, "Customer")
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dsSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Equality filter into the data set, followed by the checked order by list.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
		   ByVal strOrderBy As String, _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal ParamArray aspParams() As SqlParameter) _
		   As clsDsSMCustomer

		Try
			' Check the order by list against the table's columns.
			strOrderBy = ValidatedOrderBy(strOrderBy)

			' Declare and initialize return value.
			Dim dsSMCustomer As clsDsSMCustomer
			Dim strSQL As String
			Dim spParam As SqlParameter
			Dim lstrWhere As New List(Of String)

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Parse the parameter list and add the parameters.
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException( _
						"Parameter name missing leading '@'. Parameter: " & _
						spParam.ParameterName)
				Else
					lstrWhere.Add( _
						"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
						spParam.ParameterName)
				End If
			Next

			' If any parameters are to be added, add them to the Where clause.
			If lstrWhere.Count > 0 Then
				strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
			End If

			' Add the Order By clause and the order by column name.
			strSQL &= " ORDER BY " & strOrderBy

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				' Add the parameter to the SqlCommand object.
				scmCommand.Parameters.AddRange(aspParams)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dsSMCustomer = New clsDsSMCustomer
					sdaSqlDataAdapter.Fill(dsSMCustomer, "Customer")
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dsSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Data set form of the pattern filter: string values use LIKE and all others use equality.
	''' </summary>
	Friend Shared Function GetDataSetLike( _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal ParamArray aspParams() As SqlParameter) _
		   As clsDsSMCustomer

		Try
			' Declare and initialize return value.
			Dim dsSMCustomer As clsDsSMCustomer
			Dim strSQL As String
			Dim spParam As SqlParameter
			Dim lstrWhere As New List(Of String)

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Parse the parameter list and add the parameters.
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException( _
						"Parameter name missing leading '@'. Parameter: " & _
						spParam.ParameterName)
				Else
					If TypeOf (spParam.Value) Is String Then
						lstrWhere.Add( _
							"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & _
							spParam.ParameterName)
					Else
						lstrWhere.Add( _
							"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
							spParam.ParameterName)
					End If
				End If
			Next

			' If any parameters are to be added, add them to the Where clause.
			If lstrWhere.Count > 0 Then
				strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
			End If

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				' Add the parameter to the SqlCommand object.
				scmCommand.Parameters.AddRange(aspParams)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dsSMCustomer = New clsDsSMCustomer
					sdaSqlDataAdapter.Fill(dsSMCustomer, "Customer")
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dsSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Pattern filter into the data set, followed by the checked order by list.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort( _
		   ByVal strOrderBy As String, _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal ParamArray aspParams() As SqlParameter) _
		   As clsDsSMCustomer

		Try
			' Check the order by list against the table's columns.
			strOrderBy = ValidatedOrderBy(strOrderBy)

			' Declare and initialize return value.
			Dim dsSMCustomer As clsDsSMCustomer
			Dim strSQL As String
			Dim spParam As SqlParameter
			Dim lstrWhere As New List(Of String)

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Parse the parameter list and add the parameters.
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException( _
						"Parameter name missing leading '@'. Parameter: " & _
						spParam.ParameterName)
				Else
					If TypeOf (spParam.Value) Is String Then
						lstrWhere.Add( _
							"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & _
							spParam.ParameterName)
					Else
						lstrWhere.Add( _
							"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
							spParam.ParameterName)
					End If
				End If
			Next

			' If any parameters are to be added, add them to the Where clause.
			If lstrWhere.Count > 0 Then
				strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
			End If

			' Add the Order By clause and the order by column name.
			strSQL &= " ORDER BY " & strOrderBy

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				' Add the parameter to the SqlCommand object.
				scmCommand.Parameters.AddRange(aspParams)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dsSMCustomer = New clsDsSMCustomer
					sdaSqlDataAdapter.Fill(dsSMCustomer, "Customer")
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dsSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Loads the customer with the given number into the data set's "Customer" table. No match
	''' leaves that table empty.
	''' </summary>
	Friend Shared Function GetDataSet( _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal intCustomerID As Integer) _
		   As clsDsSMCustomer

		Try
			' Declare and initialize return value.
			Dim dsSMCustomer As clsDsSMCustomer
			Dim strSQL As String

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID"

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddWithValue("@CustomerID", intCustomerID)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dsSMCustomer = New clsDsSMCustomer
					sdaSqlDataAdapter.Fill(dsSMCustomer, "Customer")
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dsSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Loads one customer by number into the data set. Only the error message differs from
	''' GetDataSet by number.
	''' </summary>
	Friend Shared Function GetRecord( _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal intCustomerID As Integer) _
		   As clsDsSMCustomer

		Try
			' Declare and initialize return value.
			Dim dsSMCustomer As clsDsSMCustomer
			Dim strSQL As String

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer] WHERE [CustomerID] = @CustomerID"

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddWithValue("@CustomerID", intCustomerID)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dsSMCustomer = New clsDsSMCustomer
					sdaSqlDataAdapter.Fill(dsSMCustomer, "Customer")
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dsSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetRecord: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Loads the rows that equal every parameter into the data set. With no parameters, every row
	''' is returned, not a single record.
	''' </summary>
	Friend Shared Function GetRecord( _
		   ByVal scConnection As SqlConnection, _
		   ByVal stTransaction As SqlTransaction, _
		   ByVal ParamArray aspParams() As SqlParameter) _
		   As clsDsSMCustomer

		Try
			' Declare and initialize return value.
			Dim dsSMCustomer As clsDsSMCustomer
			Dim strSQL As String
			Dim spParam As SqlParameter
			Dim lstrWhere As New List(Of String)

			' Build the SQL string.
			strSQL = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"

			' Parse the parameter list and add the parameters.
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException( _
						"Parameter name missing leading '@'. Parameter: " & _
						spParam.ParameterName)
				Else
					lstrWhere.Add( _
						"[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & _
						spParam.ParameterName)
				End If
			Next

			' If any parameters are to be added, add them to the Where clause.
			If lstrWhere.Count > 0 Then
				strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
			End If

			' Initialize the command object.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)

				' Add the parameter to the SqlCommand object.
				scmCommand.Parameters.AddRange(aspParams)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scmCommand)

					' Initialize the Data Access Object dataset.
					dsSMCustomer = New clsDsSMCustomer
					sdaSqlDataAdapter.Fill(dsSMCustomer, "Customer")
				End Using
			End Using

			' Return the DAO to the calling routine.
			Return dsSMCustomer

		Catch exThreadAbort As System.Threading.ThreadAbortException
			' Rethrow the thread abort unchanged.
			Throw

		Catch ex As Exception
			' Throw an error.
			Throw New ApplicationException( _
			   "clsDbSMCustomer.GetRecord: Error retrieving data from table ""Customer"": " & _
			   ex.Message, ex)
		End Try

	End Function

	' Columns of the [Customer] table that may appear in an order by list.
	Private Shared ReadOnly astrOrderByColumns() As String = { _
		"CustomerID", "Name", "CustomerTypeID", "UpdatedOn", "UpdatedBy", "CreatedOn", _
		"CreatedBy", "Version", "System", "ExternalReference", "CurrencyID", "TaxCodeID", _
		"PaymentTermsID", "EDIFileFormat", "EDIReference", "EDIEMail", "EDISubjectHeaderSuffix"}

	''' <summary>
	''' Checks a comma-separated order by list and returns it unchanged, so any brackets, spacing
	''' and letter case the caller used reach the SQL as given. Each term must be a listed column,
	''' optionally followed by ASC or DESC. For example, "Name DESC, [CustomerID]" passes; "Name
	''' DESC NULLS" fails on its three words, and "Name," fails on the empty term after the comma.
	''' </summary>
	Private Shared Function ValidatedOrderBy(ByVal strOrderBy As String) As String
		' An empty or blank list would leave a bare ORDER BY, so it is rejected here instead.
		If String.IsNullOrWhiteSpace(strOrderBy) Then
			Throw New ArgumentException("Order by list is empty.")
		End If

		' Only commas separate terms, so a column may not itself contain a comma.
		For Each strTerm As String In strOrderBy.Split(","c)
			' Spaces and tabs separate the column from the direction. Runs of them count as one
			' separator, because empty entries are dropped.
			Dim astrParts() As String = strTerm.Trim().Split( _
				New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
			' A blank term between two commas gives zero parts, and anything after the direction
			' gives three or more. Both are rejected.
			If astrParts.Length < 1 OrElse astrParts.Length > 2 Then
				Throw New ArgumentException("Invalid order by term: " & strTerm)
			End If

			Dim strColumn As String = astrParts(0)
			' Square brackets around the column are stripped only for the lookup. A bare "[]" is
			' too short to strip, so it fails the column check below.
			If strColumn.Length > 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then
				strColumn = strColumn.Substring(1, strColumn.Length - 2)
			End If
			' Column names are matched ignoring case, so "name" and "NAME" both pass.
			If Not Array.Exists(astrOrderByColumns, _
					Function(s) String.Equals(s, strColumn, StringComparison.OrdinalIgnoreCase)) Then
				Throw New ArgumentException("Invalid order by column: " & astrParts(0))
			End If

			' Only ASC or DESC, in any case, may follow the column. A term with no direction keeps
			' the server's default order.
			If astrParts.Length = 2 AndAlso _
				Not String.Equals(astrParts(1), "ASC", StringComparison.OrdinalIgnoreCase) AndAlso _
				Not String.Equals(astrParts(1), "DESC", StringComparison.OrdinalIgnoreCase) Then
				Throw New ArgumentException("Invalid order by direction: " & astrParts(1))
			End If
		Next

		' The caller's text is returned, not a rebuilt one, so every term must pass the checks
		' above before this line is reached.
		Return strOrderBy
	End Function

#End Region  ' Data Access Methods - 'Get' Methods

End Class
