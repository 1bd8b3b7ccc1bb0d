Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbStocktakeDetails

#Region " GET DATA TABLE "

	''' <summary>
	''' Returns the rows matching every parameter given, ordered by strOrderBy, in a typed table.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtStocktakeDetails

		' Creates a new DataTable from the database.
		Try

			' Create the list of parameters
			Dim aspListParams As New List(Of String)

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails]"

			For Each spParam As SqlParameter In aspParams
				' The parameter name doubles as the column name once the "@" is trimmed, so
				' "@ItemName" becomes "[ItemName] LIKE @ItemName"; a name that is not a column of
				' StocktakeDetails fails when the query runs.
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf (spParam.Value) Is String Then
					' String values get LIKE and all other values "=", so wildcards belong in the
					' string itself: "Bolt%" matches names starting with Bolt, while "Bolt" with
					' no wildcard matches only that exact text.
					aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next

			' Filters are joined with AND, so every one must match; with no parameters there is no
			' WHERE and the whole table comes back. Example: @StocktakeID (a Guid) and @ItemName
			' ("Bolt%") give " WHERE [StocktakeID] = @StocktakeID AND [ItemName] LIKE @ItemName".
			If aspListParams.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", aspListParams.ToArray())

			' strOrderBy is appended as it stands, so it must be a valid ORDER BY list of column
			' names; an empty string leaves a bare ORDER BY and the query fails.
			strSQL &= " ORDER BY " & strOrderBy

			' A command on a connection with a pending transaction must carry that transaction or
			' ADO.NET refuses to run it; stTransaction may be Nothing only when no transaction is
			' open.
			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The caller's SqlParameter objects are added to this command, and a parameter can
				' belong to only one command's collection, so callers pass new instances for each
				' call.
				scmCommand.Parameters.AddRange(aspParams)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataTableLikeSort = New clsDtStocktakeDetails()
					' Fill opens a closed connection and closes it again afterwards, but leaves an
					' already open connection open.
					sdpDataAdapter.Fill(GetDataTableLikeSort)
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			' The inner exception is kept so the SQL Server error stays available to callers.
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	''' <summary>
	''' Returns the row whose ID equals guidID, or an empty table if none matches.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDtStocktakeDetails

		' Creates a new DataTable from the database.
		Try

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails] "
			strSQL &= "WHERE [ID] = @ID"

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddWithValue("@ID", guidID)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataTable = New clsDtStocktakeDetails()
					sdpDataAdapter.Fill(GetDataTable)
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	''' <summary>
	''' Same as GetDataTable by ID, with the given ORDER BY applied.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDtStocktakeDetails

		' Creates a new DataTable from the database.
		Try

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails] "
			strSQL &= "WHERE [ID] = @ID "
			strSQL &= "ORDER BY " & strOrderBy

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddWithValue("@ID", guidID)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataTableSort = New clsDtStocktakeDetails()
					sdpDataAdapter.Fill(GetDataTableSort)
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

#End Region

#Region " GET DATA SET "

	''' <summary>
	''' Returns every row of StocktakeDetails, unfiltered and in no fixed order.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsStocktakeDetails

		' Creates a new DataSet from the database.
		Try

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails]"

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataSet = New clsDsStocktakeDetails()
					' The source table name maps the rows onto the typed dataset's own
					' StocktakeDetails table; any other name would make Fill add a separate
					' untyped table.
					sdpDataAdapter.Fill(GetDataSet, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	''' <summary>
	''' Returns every row of StocktakeDetails ordered by strOrderBy.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsStocktakeDetails

		' Creates a new DataSet from the database.
		Try

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails] "
			strSQL &= "ORDER BY " & strOrderBy

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataSetSort = New clsDsStocktakeDetails()
					sdpDataAdapter.Fill(GetDataSetSort, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	''' <summary>
	''' Every value here, strings included, is compared with "=", so a wildcard in a string is
	''' matched literally.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails

		' Creates a new DataSet from the database.
		Try

			' Create the list of parameters
			Dim aspListParams As New List(Of String)

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
			Next

			If aspListParams.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", aspListParams.ToArray())

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddRange(aspParams)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataSet = New clsDsStocktakeDetails()
					sdpDataAdapter.Fill(GetDataSet, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	''' <summary>
	''' Exact-match filtering as in GetDataSet, with the given ORDER BY applied after the WHERE.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails

		' Creates a new DataSet from the database.
		Try

			' Create the list of parameters
			Dim aspListParams As New List(Of String)

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
			Next

			If aspListParams.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", aspListParams.ToArray())

			strSQL &= " ORDER BY " & strOrderBy

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddRange(aspParams)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataSetSort = New clsDsStocktakeDetails()
					sdpDataAdapter.Fill(GetDataSetSort, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	''' <summary>
	''' Filters as GetDataTableLikeSort does, LIKE for strings and "=" otherwise, with no ordering.
	''' </summary>
	Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails

		' Creates a new DataSet from the database.
		Try

			' Create the list of parameters
			Dim aspListParams As New List(Of String)

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf (spParam.Value) Is String Then
					aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next

			If aspListParams.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", aspListParams.ToArray())

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddRange(aspParams)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataSetLike = New clsDsStocktakeDetails()
					sdpDataAdapter.Fill(GetDataSetLike, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	''' <summary>
	''' Combines LIKE filtering for string values with the given ORDER BY.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails

		' Creates a new DataSet from the database.
		Try

			' Create the list of parameters
			Dim aspListParams As New List(Of String)

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf (spParam.Value) Is String Then
					aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next

			If aspListParams.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", aspListParams.ToArray())

			strSQL &= " ORDER BY " & strOrderBy

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddRange(aspParams)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataSetLikeSort = New clsDsStocktakeDetails()
					sdpDataAdapter.Fill(GetDataSetLikeSort, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDsStocktakeDetails

		' Creates a new DataSet from the database.
		Try

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails] "
			strSQL &= "WHERE [ID] = @ID"

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddWithValue("@ID", guidID)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetDataSet = New clsDsStocktakeDetails()
					sdpDataAdapter.Fill(GetDataSet, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetDataSet: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

#End Region

#Region " GET RECORD "

	''' <summary>
	''' Despite the name, the result holds every matching row, and none if the ID is not found.
	''' </summary>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDsStocktakeDetails

		' Returns a typed dataset which represents a record in the database
		Try

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails] "
			strSQL &= "WHERE [ID] = @ID"

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddWithValue("@ID", guidID)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetRecord = New clsDsStocktakeDetails()
					sdpDataAdapter.Fill(GetRecord, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetRecord: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	''' <summary>
	''' With no parameters there is no WHERE, so the result is the whole table.
	''' </summary>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails

		' Returns a typed dataset which represents a record in the database
		Try

			' Create the list of parameters
			Dim aspListParams As New List(Of String)

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
			Next

			If aspListParams.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", aspListParams.ToArray())

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddRange(aspParams)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetRecord = New clsDsStocktakeDetails()
					sdpDataAdapter.Fill(GetRecord, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetRecord: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

	''' <summary>
	''' String values are matched with LIKE here, so several rows may come back for one pattern.
	''' </summary>
	Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsStocktakeDetails

		' Returns a typed dataset which represents a record in the database
		Try

			' Create the list of parameters
			Dim aspListParams As New List(Of String)

			Dim strSQL As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], "
			strSQL &= "[Qty], [IsUploaded], [DateCreated], [DateUploaded] "
			strSQL &= "FROM [StocktakeDetails]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf (spParam.Value) Is String Then
					aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					aspListParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next

			If aspListParams.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", aspListParams.ToArray())

			Using scmCommand = New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddRange(aspParams)
				Using sdpDataAdapter As New SqlDataAdapter(scmCommand)
					GetRecordLike = New clsDsStocktakeDetails()
					sdpDataAdapter.Fill(GetRecordLike, "StocktakeDetails")
				End Using
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetRecord: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Function

#End Region

#Region " DELETE "

	''' <summary>
	''' Opens its own connection and runs outside any caller's transaction, so the delete takes
	''' effect at once and cannot be rolled back with other work.
	''' </summary>
	Friend Shared Sub Delete(ByVal guidID As Guid)

		Try

			Dim strSQL As String = "DELETE FROM [StocktakeDetails] "
			strSQL &= "WHERE [ID] = @ID"

			Using scInstance As New SqlConnection(g_strConnectionString)
				scInstance.Open()
				Using scmCommand As New SqlCommand(strSQL, scInstance)
					scmCommand.Parameters.AddWithValue("@ID", guidID)
					' Deleting an ID that does not exist affects zero rows and raises no error.
					scmCommand.ExecuteNonQuery()
				End Using
				scInstance.Close()
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.Delete: Error deleting data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Sub

	''' <summary>
	''' The connection must already be open and must have no pending transaction, since the command
	''' is given none.
	''' </summary>
	Friend Shared Sub Delete(ByVal scConnection As SqlConnection, ByVal guidID As Guid)

		Try

			Dim strSQL As String = "DELETE FROM [StocktakeDetails] "
			strSQL &= "WHERE [ID] = @ID"

			Using scmCommand As New SqlCommand(strSQL, scConnection)
				scmCommand.Parameters.AddWithValue("@ID", guidID)
				scmCommand.ExecuteNonQuery()
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.Delete: Error deleting data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Sub

	Friend Shared Sub Delete(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid)

		Try

			Dim strSQL As String = "DELETE FROM [StocktakeDetails] "
			strSQL &= "WHERE [ID] = @ID"

			Using scmCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scmCommand.Parameters.AddWithValue("@ID", guidID)
				scmCommand.ExecuteNonQuery()
			End Using

		Catch excError As System.Threading.ThreadAbortException
			' This is a normal exception which occurs when a thread is aborted,
			' an exception handler is invoked for it.
			Throw

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.Delete: Error deleting data from table ""StocktakeDetails"": " & excError.Message, excError)

		End Try

	End Sub

#End Region

#Region " Other Select Methods "

	''' <summary>
	''' Lists a count's lines with each item's current QtyOnHand beside the counted Qty.
	''' </summary>
	Friend Shared Function GetStocktakeDetail(ByVal guidStocktakeID As Object) As DataTable

		Try

			' Difference is always 0 here; the column only gives the table a slot for a value set
			' after loading.
			Dim strSQL As String = "SELECT std.[ID], std.[StocktakeID], std.[ItemID], std.[ItemNumber], std.[ItemName], i.[QtyOnHand], std.[Qty], 0 AS [Difference]"
			strSQL &= " FROM [StocktakeDetails] as std"
			' The inner join drops any line whose ItemID has no row in Items, so such lines never
			' show in the comparison.
			strSQL &= " INNER JOIN [Items] AS i on std.[ItemID]=i.[ID]"
			strSQL &= " WHERE std.[StocktakeID]=@StocktakeID"
			' Only ItemName orders the rows, so lines with the same name come back in no fixed
			' order.
			strSQL &= " ORDER BY std.[ItemName]"

			Using scInstance As New SqlConnection(g_strConnectionString)
				scInstance.Open()

				Using cmdInstance As New SqlCommand(strSQL, scInstance)
					' The parameter type is taken from the value passed in; a value of Nothing
					' sends no value and SQL Server rejects the query for the missing parameter.
					cmdInstance.Parameters.Add(New SqlParameter("@StocktakeID", guidStocktakeID))

					Using adpInstance As New SqlDataAdapter(cmdInstance)
						' A plain DataTable whose columns come from the query, including QtyOnHand
						' and Difference.
						GetStocktakeDetail = New DataTable("StocktakeDetails")
						adpInstance.Fill(GetStocktakeDetail)
					End Using
				End Using

				scInstance.Close()
			End Using

		Catch excError As Exception
			Throw New ApplicationException("clsDbStocktakeDetails.GetStocktakeDetail: Error retrieving data from table ""StocktakeDetails"": " & excError.Message, excError)
		End Try

	End Function

#End Region

End Class
