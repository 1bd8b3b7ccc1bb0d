' Reads rows of the Customers table over a caller-supplied SqlConnection and returns them as one
' typed row, a typed table or a typed data set. Every method builds a SELECT over the same eleven
' columns and fills the result through a SqlDataAdapter. The parameter-array overloads turn each
' SqlParameter name, minus its '@', into a column test joined with AND. The Like variants switch
' string values to LIKE, and the Sort variants append an ORDER BY that SafeOrderBy rebuilds from a
' fixed column list. Failures come back as ApplicationException wrapping the original, except
' ThreadAbortException, which passes through untouched.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbCustomers

#Region " GetDataRow Overloads "

	''' <summary>
	''' Returns the first Customers row matching every parameter test, or Nothing when none match;
	''' with an empty parameter array there is no WHERE, so it returns whichever row the server
	''' sends first.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrCustomers

		' Stays Nothing unless Fill produces a row, so an empty result gives Nothing rather than
		' an exception.
		Dim drCustomers As clsDrCustomers = Nothing

		Try

			Dim strSelect As String
			Dim strQuery As String
			Dim aspParam As SqlParameter

			Dim aWhere As New System.Collections.Generic.List(Of String)
			strSelect = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"

			' Each parameter name doubles as the column name: "@LastName" with value "Smith"
			' becomes "[LastName] = @LastName", and adding "@State" gives "WHERE [LastName] =
			' @LastName AND [State] = @State". Passing Nothing as the whole array fails here and
			' surfaces as the wrapped ApplicationException.
			For Each aspParam In aspParams
				' Checked before the name is used, so a bad name stops the query; because it is
				' thrown inside the Try, the general handler below wraps it again with the method
				' prefix.
				If Not aspParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
				' Trim drops '@' from both ends of the name, so only the text between them is put
				' in brackets as the column.
				aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] = " & aspParam.ParameterName)
			Next
			strQuery = strSelect
			' The WHERE is added only when at least one test exists; otherwise the query reads the
			' whole table.
			If aWhere.Count > 0 Then strQuery += " WHERE " + Join(aWhere.ToArray, " AND ")

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				' Binds the same parameter objects whose names were written into the WHERE text,
				' so each placeholder has its value.
				scmdSelect.Parameters.AddRange(aspParams)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					Using dtCustomers As New clsDtCustomers

						' Fill opens the connection itself if it is closed and closes it again
						' afterwards; a connection that was already open is left open.
						sdaSelect.Fill(dtCustomers)
						' Only the first row is kept; any further matches are discarded with the
						' table.
						If dtCustomers.Rows.Count > 0 Then drCustomers = dtCustomers.Rows(0)

					End Using

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			' This handler comes before the general one so a thread abort is rethrown as is; the
			' Exception handler would otherwise catch and wrap it.
			Throw
		Catch ex As Exception
			' The original exception is kept as InnerException, and its message follows the method
			' and table prefix.
			Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return drCustomers

	End Function

	''' <summary>
	''' Same as the parameter GetDataRow, except that string-valued parameters are matched with
	''' LIKE.
	''' </summary>
	Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrCustomers

		Dim drCustomers As clsDrCustomers = Nothing

		Try

			Dim strSelect As String
			Dim strQuery As String
			Dim aspParam As SqlParameter

			Dim aWhere As New System.Collections.Generic.List(Of String)
			strSelect = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"

			For Each aspParam In aspParams
				If Not aspParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
				' String values become patterns: "@LastName" set to "Sm%" gives "[LastName] LIKE
				' @LastName" and matches Smith or Smythe. The caller supplies any wildcards.
				' Values that are not strings, DBNull.Value included, take the "=" branch.
				If TypeOf aspParam.Value Is String Then
					aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] LIKE " & aspParam.ParameterName)
				Else
					aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] = " & aspParam.ParameterName)
				End If
			Next
			strQuery = strSelect
			If aWhere.Count > 0 Then strQuery += " WHERE " + Join(aWhere.ToArray, " AND ")

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddRange(aspParams)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					Using dtCustomers As New clsDtCustomers

						sdaSelect.Fill(dtCustomers)
						' As in GetDataRow, only the first matching row is returned, or Nothing
						' when there are none.
						If dtCustomers.Rows.Count > 0 Then drCustomers = dtCustomers.Rows(0)

					End Using

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return drCustomers

	End Function

	''' <summary>
	''' Looks up a single customer by its ID column through a fixed query, so no parameter-name
	''' checks are needed.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDrCustomers

		Dim drCustomers As clsDrCustomers = Nothing

		Try

			Dim strQuery As String

			strQuery = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]" & _
							" WHERE [ID] = @ID"

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				' AddWithValue infers the parameter's SQL type from the Guid value.
				scmdSelect.Parameters.AddWithValue("@ID", guidID)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					Using dtCustomers As New clsDtCustomers

						sdaSelect.Fill(dtCustomers)
						' No row with that ID gives Nothing.
						If dtCustomers.Rows.Count > 0 Then drCustomers = dtCustomers.Rows(0)

					End Using

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return drCustomers

	End Function

#End Region

#Region " GetDataTable Overloads "

	''' <summary>
	''' Reads every Customers row into a new typed table; the table is not in a Using, so it passes
	''' to the caller, who owns it.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection) As clsDtCustomers

		Dim dtCustomers As clsDtCustomers

		Try

			Dim strQuery As String

			strQuery = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"
			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					' The table is created inside the Try, so a failed Fill throws instead of
					' returning a partly built table.
					dtCustomers = New clsDtCustomers
					sdaSelect.Fill(dtCustomers)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtCustomers

	End Function

	''' <summary>
	''' SafeOrderBy runs while the query text is being built inside the Try, so an invalid sort
	''' clause is wrapped and thrown before any command is created.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDtCustomers

		Dim dtCustomers As clsDtCustomers

		Try

			Dim strQuery As String

			strQuery = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]" & _
							" ORDER BY " & SafeOrderBy(strOrderBy)
			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dtCustomers = New clsDtCustomers
					sdaSelect.Fill(dtCustomers)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtCustomers

	End Function

	''' <summary>
	''' Returns all rows matching every parameter test; no match gives an empty table rather than
	''' Nothing.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtCustomers

		Dim dtCustomers As clsDtCustomers

		Try

			Dim strSelect As String
			Dim strQuery As String
			Dim aspParam As SqlParameter

			Dim aWhere As New System.Collections.Generic.List(Of String)
			strSelect = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"

			For Each aspParam In aspParams
				If Not aspParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
				' The same name-to-column rule as GetDataRow: "@Country" becomes "[Country] =
				' @Country".
				aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] = " & aspParam.ParameterName)
			Next
			strQuery = strSelect
			If aWhere.Count > 0 Then strQuery += " WHERE " + Join(aWhere.ToArray, " AND ")

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddRange(aspParams)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dtCustomers = New clsDtCustomers
					sdaSelect.Fill(dtCustomers)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtCustomers

	End Function

	''' <summary>
	''' Filters as the parameter GetDataTable does, then sorts the result with the validated ORDER
	''' BY.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtCustomers

		Dim dtCustomers As clsDtCustomers

		Try

			Dim strSelect As String
			Dim strQuery As String
			Dim aspParam As SqlParameter

			Dim aWhere As New System.Collections.Generic.List(Of String)
			strSelect = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"

			For Each aspParam In aspParams
				If Not aspParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
				aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] = " & aspParam.ParameterName)
			Next
			strQuery = strSelect
			If aWhere.Count > 0 Then strQuery += " WHERE " + Join(aWhere.ToArray, " AND ")

			' Appended only after the optional WHERE, because ORDER BY must follow it in the
			' statement.
			strQuery += " ORDER BY " & SafeOrderBy(strOrderBy)

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddRange(aspParams)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dtCustomers = New clsDtCustomers
					sdaSelect.Fill(dtCustomers)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtCustomers

	End Function

	''' <summary>
	''' Table form of the LIKE lookup: every row matching all tests, with strings compared by
	''' pattern and other values by equality.
	''' </summary>
	Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtCustomers

		Dim dtCustomers As clsDtCustomers

		Try

			Dim strSelect As String
			Dim strQuery As String
			Dim aspParam As SqlParameter

			Dim aWhere As New System.Collections.Generic.List(Of String)
			strSelect = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"

			For Each aspParam In aspParams
				If Not aspParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
				' Chosen per parameter by the runtime type of Value, so one call can mix pattern
				' tests and exact tests.
				If TypeOf aspParam.Value Is String Then
					aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] LIKE " & aspParam.ParameterName)
				Else
					aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] = " & aspParam.ParameterName)
				End If
			Next
			strQuery = strSelect
			If aWhere.Count > 0 Then strQuery += " WHERE " + Join(aWhere.ToArray, " AND ")

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddRange(aspParams)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dtCustomers = New clsDtCustomers
					sdaSelect.Fill(dtCustomers)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtCustomers

	End Function

	''' <summary>
	''' LIKE filtering as in GetDataTableLike, followed by the validated ORDER BY.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtCustomers

		Dim dtCustomers As clsDtCustomers

		Try

			Dim strSelect As String
			Dim strQuery As String
			Dim aspParam As SqlParameter

			Dim aWhere As New System.Collections.Generic.List(Of String)
			strSelect = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"

			For Each aspParam In aspParams
				If Not aspParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
				If TypeOf aspParam.Value Is String Then
					aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] LIKE " & aspParam.ParameterName)
				Else
					aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] = " & aspParam.ParameterName)
				End If
			Next
			strQuery = strSelect
			If aWhere.Count > 0 Then strQuery += " WHERE " + Join(aWhere.ToArray, " AND ")

			' A blank strOrderBy still yields a valid statement, because SafeOrderBy returns
			' "(SELECT NULL)".
			strQuery += " ORDER BY " & SafeOrderBy(strOrderBy)

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddRange(aspParams)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dtCustomers = New clsDtCustomers
					sdaSelect.Fill(dtCustomers)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtCustomers

	End Function

	''' <summary>
	''' Table form of the ID lookup: zero or more rows come back in a table instead of a single row
	''' or Nothing.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDtCustomers

		Dim dtCustomers As clsDtCustomers

		Try

			Dim strQuery As String

			strQuery = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]" & _
							" WHERE [ID] = @ID"
			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddWithValue("@ID", guidID)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dtCustomers = New clsDtCustomers
					sdaSelect.Fill(dtCustomers)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtCustomers

	End Function

	''' <summary>
	''' ID lookup with a sort; the ORDER BY applies only to the rows sharing that ID.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal guidID As System.Guid) As clsDtCustomers

		Dim dtCustomers As clsDtCustomers

		Try

			Dim strQuery As String

			strQuery = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]" & _
							" WHERE [ID] = @ID" & _
							" ORDER BY " & SafeOrderBy(strOrderBy)
			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddWithValue("@ID", guidID)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dtCustomers = New clsDtCustomers
					sdaSelect.Fill(dtCustomers)

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtCustomers

	End Function

#End Region

#Region " GetDataSet Overloads "

	''' <summary>
	''' Fills every Customers row into a new typed data set, which is returned to the caller.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection) As clsDsCustomers

		Dim dsCustomers As clsDsCustomers

		Try

			Dim strQuery As String

			strQuery = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"
			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dsCustomers = New clsDsCustomers
					' Fill with a table name writes into the data set table called "Customers",
					' creating it if the data set has none.
					sdaSelect.Fill(dsCustomers, "Customers")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dsCustomers

	End Function

	''' <summary>
	''' Data set form of the sorted full read, with the same ORDER BY validation.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDsCustomers

		Dim dsCustomers As clsDsCustomers

		Try

			Dim strQuery As String

			strQuery = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]" & _
							" ORDER BY " & SafeOrderBy(strOrderBy)
			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dsCustomers = New clsDsCustomers
					sdaSelect.Fill(dsCustomers, "Customers")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dsCustomers

	End Function

	''' <summary>
	''' Data set form of the equality filter; each parameter becomes an AND-joined column test.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers

		Dim dsCustomers As clsDsCustomers

		Try

			Dim strSelect As String
			Dim strQuery As String
			Dim aspParam As SqlParameter

			Dim aWhere As New System.Collections.Generic.List(Of String)
			strSelect = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"

			For Each aspParam In aspParams
				If Not aspParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
				aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] = " & aspParam.ParameterName)
			Next
			strQuery = strSelect
			If aWhere.Count > 0 Then strQuery += " WHERE " + Join(aWhere.ToArray, " AND ")

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddRange(aspParams)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dsCustomers = New clsDsCustomers
					sdaSelect.Fill(dsCustomers, "Customers")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dsCustomers

	End Function

	''' <summary>
	''' Equality filter plus validated ORDER BY, loaded into the "Customers" table of a new data
	''' set.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers

		Dim dsCustomers As clsDsCustomers

		Try

			Dim strSelect As String
			Dim strQuery As String
			Dim aspParam As SqlParameter

			Dim aWhere As New System.Collections.Generic.List(Of String)
			strSelect = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"

			For Each aspParam In aspParams
				If Not aspParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
				aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] = " & aspParam.ParameterName)
			Next
			strQuery = strSelect
			If aWhere.Count > 0 Then strQuery += " WHERE " + Join(aWhere.ToArray, " AND ")

			strQuery += " ORDER BY " & SafeOrderBy(strOrderBy)

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddRange(aspParams)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dsCustomers = New clsDsCustomers
					sdaSelect.Fill(dsCustomers, "Customers")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dsCustomers

	End Function

	''' <summary>
	''' Data set form of the LIKE filter: string values are matched by pattern and all other values
	''' by equality.
	''' </summary>
	Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsCustomers

		Dim dsCustomers As clsDsCustomers

		Try

			Dim strSelect As String
			Dim strQuery As String
			Dim aspParam As SqlParameter

			Dim aWhere As New System.Collections.Generic.List(Of String)
			strSelect = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country]" & _
							" FROM [Customers]"

			For Each aspParam In aspParams
				If Not aspParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aspParam.ParameterName)
				' A string value such as "%Street%" makes this "[Address] LIKE @Address" when the
				' parameter is named "@Address".
				If TypeOf aspParam.Value Is String Then
					aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] LIKE " & aspParam.ParameterName)
				Else
					aWhere.Add("[" & aspParam.ParameterName.Trim("@") & "] = " & aspParam.ParameterName)
				End If
			Next
			strQuery = strSelect
			If aWhere.Count > 0 Then strQuery += " WHERE " + Join(aWhere.ToArray, " AND ")

			Using scmdSelect As New SqlCommand(strQuery, scConnection)

				scmdSelect.Parameters.AddRange(aspParams)

				Using sdaSelect As New SqlDataAdapter(scmdSelect)

					dsCustomers = New clsDsCustomers
					sdaSelect.Fill(dsCustomers, "Customers")

				End Using

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataSet: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dsCustomers

	End Function

#End Region

#Region " Helpers "

	''' <summary>
	''' Rebuilds a caller's sort text from known parts only. Each comma-separated item must be one
	''' column from astrColumns, optionally bracketed, plus an optional ASC or DESC, and anything
	''' else throws. For example, " lastname desc,[ID]" becomes "[LastName] DESC, [ID]".
	''' </summary>
	Private Shared Function SafeOrderBy(ByVal strOrderBy As String) As String

		' ORDER BY needs an expression, and "(SELECT NULL)" provides one without imposing an
		' order, so callers may pass Nothing or an empty string.
		If String.IsNullOrEmpty(strOrderBy) Then Return "(SELECT NULL)"

		' The canonical spellings written to the output; a match here replaces whatever casing the
		' caller used.
		Dim astrColumns() As String = {"ID", "CustomerNumber", "CompanyName", "FirstName", "LastName", "IsIndividual", "Address", "Suburb", "State", "PostCode", "Country"}
		Dim aParts As New System.Collections.Generic.List(Of String)

		' A trailing or doubled comma, as in "LastName,", yields an empty item with no tokens,
		' which the next check rejects. A whitespace-only string is rejected the same way.
		For Each strItem As String In strOrderBy.Split(","c)
			' Splitting on space, tab, CR and LF with empties removed lets "LastName    DESC" or a
			' line break between parts count as two tokens.
			Dim astrTokens() As String = strItem.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
			' "Last Name" passes this check as two tokens, but it fails later because "Name" is
			' not ASC or DESC; three or more tokens fail here.
			If astrTokens.Length < 1 OrElse astrTokens.Length > 2 Then Throw New ApplicationException("Invalid ORDER BY clause: " & strOrderBy)

			Dim strColumn As String = astrTokens(0)
			' Brackets are removed only when both are present, so "[ID" keeps its bracket and then
			' matches no column.
			If strColumn.Length >= 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then strColumn = strColumn.Substring(1, strColumn.Length - 2)

			' Case-insensitive ordinal match, so "postcode" finds "PostCode"; Array.Find returns
			' Nothing when there is no match.
			Dim strMatch As String = Array.Find(astrColumns, Function(s) String.Equals(s, strColumn, StringComparison.OrdinalIgnoreCase))
			If strMatch Is Nothing Then Throw New ApplicationException("Invalid ORDER BY clause: " & strOrderBy)

			' The output is bracketed from the list entry, not from the caller's text.
			Dim strPart As String = "[" & strMatch & "]"
			If astrTokens.Length = 2 Then
				' Upper-cased so that "desc" and "Desc" are accepted and emitted as "DESC".
				Dim strDirection As String = astrTokens(1).ToUpperInvariant()
				If strDirection <> "ASC" AndAlso strDirection <> "DESC" Then Throw New ApplicationException("Invalid ORDER BY clause: " & strOrderBy)
				strPart &= " " & strDirection
			End If

			' With no direction given, the part is just the bracketed column, and SQL Server's
			' default ascending order applies.
			aParts.Add(strPart)
		Next

		' Parts keep the caller's order, so "State, LastName DESC" sorts by State first and then
		' by LastName descending within each State.
		Return String.Join(", ", aParts)

	End Function

#End Region

End Class
