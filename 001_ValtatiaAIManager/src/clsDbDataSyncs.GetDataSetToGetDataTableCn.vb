' Reads rows of the DataSyncs table into typed ADO.NET containers: a whole typed DataSet, a typed
' DataTable, or a single typed row. The DataSet methods open and dispose their own SqlConnection
' from g_strConnectionString. The row and table methods run on a connection the caller supplies
' and leave its lifetime to the caller. Filters built from SqlParameter arrays take each column
' name from the parameter name, and an optional ORDER BY text is appended as given. Every method
' rethrows ThreadAbortException unchanged and wraps any other failure in an ApplicationException
' whose message names the method group and keeps the original as InnerException.
Imports System.Data.SqlClient
Imports System.Threading

Partial Friend NotInheritable Class clsDbDataSyncs

	#Region "Typed Table Select Methods"

	Friend Shared Function GetDataSetSort(
					 strOrderBy As String,
					ParamArray aspParams() As SqlParameter) _
				As clsDsDataSyncs

		Try
			Dim astrWheres As New List(Of String)
			' The same thirteen-column list is repeated in every query here, so adding or renaming
			' a column means editing each copy and the typed table it fills.
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			For Each spParam As SqlParameter In aspParams
				' This check runs inside the Try, so the caller does not see this exception
				' directly. The catch below wraps it in a second ApplicationException, and this
				' message ends up as the InnerException.
				If Not spParam.ParameterName.StartsWith("@") _
						Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				' The column name is the parameter name with '@' trimmed from both ends, so
				' "@ObjectDataKey" filters [ObjectDataKey]. The parameter name must therefore
				' match a real column exactly, or the server rejects the query.
				astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] = " & spParam.ParameterName)
			Next spParam
			' Clauses are joined with AND, so a row must satisfy every parameter. Two parameters
			' give "WHERE [A] = @A AND [B] = @B".
			If astrWheres.Count > 0 _
					Then strSQL &= " WHERE " & Join(astrWheres.ToArray, " AND ")

			' strOrderBy is appended verbatim, so it must be a valid ORDER BY list. An empty
			' string leaves a bare "ORDER BY", which fails on the server and surfaces through the
			' wrapping catch.
			strSQL &= " ORDER BY " & strOrderBy

			' The connection is scoped to this call. Returning from inside the nested Using blocks
			' disposes the adapter, the command and the connection before the caller receives the
			' filled DataSet.
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					' The caller's SqlParameter objects are attached as they are. A parameter
					' already held by another command's parameter collection cannot be added here,
					' so callers need fresh parameter instances for each call.
					scCommand.Parameters.AddRange(aspParams)

					Using sdaAdapter As New SqlDataAdapter(scCommand)
						Dim dsDataSyncs As New clsDsDataSyncs
						' Filling under the table name "DataSyncs" puts the rows into the
						' DataSet's typed DataSyncs table rather than into a new generic table.
						sdaAdapter.Fill(dsDataSyncs, "DataSyncs")
						Return dsDataSyncs
					End Using
				End Using

				scConnection.Close()
			End Using

		Catch exThreadAbort As ThreadAbortException
			' ThreadAbortException is rethrown unchanged so it is not hidden inside the
			' ApplicationException produced by the general handler below.
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	Friend Shared Function GetDataSetLike(
					ParamArray aspParams() As SqlParameter) _
				As clsDsDataSyncs

		Try
			Dim astrWheres As New List(Of String)
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") _
						Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				' The test uses the runtime type of Value, not the parameter's SqlDbType. A DBNull
				' or Nothing value is not a String, so it gets the = form.
				If TypeOf spParam.Value Is String _
						Then
					' A string with no wildcard characters behaves like equality under LIKE. "%"
					' and "_" inside the value act as patterns unless the caller escapes them.
					astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] LIKE " & spParam.ParameterName)
				Else
					astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] = " & spParam.ParameterName)
				End If
			Next spParam
			If astrWheres.Count > 0 _
					Then strSQL &= " WHERE " & Join(astrWheres.ToArray, " AND ")

			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddRange(aspParams)

					Using sdaAdapter As New SqlDataAdapter(scCommand)
						Dim dsDataSyncs As New clsDsDataSyncs
						sdaAdapter.Fill(dsDataSyncs, "DataSyncs")
						Return dsDataSyncs
					End Using
				End Using

				scConnection.Close()
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' This variant combines the LIKE and = rule of GetDataSetLike with the verbatim ORDER BY of
	''' GetDataSetSort. Clauses are built first and the sort text is appended last, because ORDER BY
	''' must follow WHERE.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort(
					 strOrderBy As String,
					ParamArray aspParams() As SqlParameter) _
				As clsDsDataSyncs

		Try
			Dim astrWheres As New List(Of String)
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") _
						Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf spParam.Value Is String _
						Then
					astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] LIKE " & spParam.ParameterName)
				Else
					astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] = " & spParam.ParameterName)
				End If
			Next spParam
			If astrWheres.Count > 0 _
					Then strSQL &= " WHERE " & Join(astrWheres.ToArray, " AND ")

			' As in GetDataSetSort, the sort text is not validated here; an invalid column
			' surfaces as a wrapped server error.
			strSQL &= " ORDER BY " & strOrderBy

			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddRange(aspParams)

					Using sdaAdapter As New SqlDataAdapter(scCommand)
						Dim dsDataSyncs As New clsDsDataSyncs
						sdaAdapter.Fill(dsDataSyncs, "DataSyncs")
						Return dsDataSyncs
					End Using
				End Using

				scConnection.Close()
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' The filter is fixed to the ID column. The Guid is bound as a parameter, so the result holds
	''' the rows whose ID equals guidID, or an empty typed table when none match.
	''' </summary>
	Friend Shared Function GetDataSet(
					guidID As Guid) _
				As clsDsDataSyncs

		Try
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs] " &
					"WHERE [ID] = @ID"

			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					' AddWithValue infers the SQL type from the Guid, which gives a
					' uniqueidentifier parameter.
					scCommand.Parameters.AddWithValue("@ID", guidID)

					Using sdaAdapter As New SqlDataAdapter(scCommand)
						Dim dsDataSyncs As New clsDsDataSyncs
						sdaAdapter.Fill(dsDataSyncs, "DataSyncs")
						Return dsDataSyncs
					End Using
				End Using

				scConnection.Close()
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Called with a Guid as the second argument, this overload is chosen over the ParamArray one.
	''' The sort text follows the fixed WHERE clause.
	''' </summary>
	Friend Shared Function GetDataSetSort(
				strOrderBy As String,
				guidID As Guid) _
			As clsDsDataSyncs

		Try
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs] " &
					"WHERE [ID] = @ID " &
					"ORDER BY " & strOrderBy

			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddWithValue("@ID", guidID)

					Using sdaAdapter As New SqlDataAdapter(scCommand)
						Dim dsDataSyncs As New clsDsDataSyncs
						sdaAdapter.Fill(dsDataSyncs, "DataSyncs")
						Return dsDataSyncs
					End Using
				End Using

				scConnection.Close()
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' This runs the same query as GetDataSet(Guid); only the method name in the error message
	''' differs. The result is still a whole DataSet, not a row.
	''' </summary>
	Friend Shared Function GetRecord(
					guidID As Guid) _
				As clsDsDataSyncs

		Try
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs] " &
					"WHERE [ID] = @ID"

			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddWithValue("@ID", guidID)

					Using sdaAdapter As New SqlDataAdapter(scCommand)
						Dim dsDataSyncs As New clsDsDataSyncs
						sdaAdapter.Fill(dsDataSyncs, "DataSyncs")
						Return dsDataSyncs
					End Using
				End Using

				scConnection.Close()
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetRecord: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' This builds the same equality filter as GetDataSetSort without the sort. All matching rows
	''' are returned, not only the first.
	''' </summary>
	Friend Shared Function GetRecord(
					ParamArray aspParams() As SqlParameter) _
				As clsDsDataSyncs

		Try
			Dim astrWheres As New List(Of String)
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") _
						Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] = " & spParam.ParameterName)
			Next spParam
			If astrWheres.Count > 0 _
					Then strSQL &= " WHERE " & Join(astrWheres.ToArray, " AND ")

			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddRange(aspParams)

					Using sdaAdapter As New SqlDataAdapter(scCommand)
						Dim dsDataSyncs As New clsDsDataSyncs
						sdaAdapter.Fill(dsDataSyncs, "DataSyncs")
						Return dsDataSyncs
					End Using
				End Using

				scConnection.Close()
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetRecord: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' String values are matched with LIKE and the rest with =, as in GetDataSetLike. Failures are
	''' reported under the GetRecord prefix.
	''' </summary>
	Friend Shared Function GetRecordLike(
					ParamArray aspParams() As SqlParameter) _
				As clsDsDataSyncs

		Try
			Dim astrWheres As New List(Of String)
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") _
						Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				If TypeOf spParam.Value Is String _
						Then
					astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] LIKE " & spParam.ParameterName)
				Else
					astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] = " & spParam.ParameterName)
				End If
			Next spParam
			If astrWheres.Count > 0 _
					Then strSQL &= " WHERE " & Join(astrWheres.ToArray, " AND ")

			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddRange(aspParams)

					Using sdaAdapter As New SqlDataAdapter(scCommand)
						Dim dsDataSyncs As New clsDsDataSyncs
						sdaAdapter.Fill(dsDataSyncs, "DataSyncs")
						Return dsDataSyncs
					End Using
				End Using

				scConnection.Close()
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetRecord: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	#End Region

	#Region "Typed Table Select Row Methods"

	''' <summary>
	''' Without a filter this reads the whole table and returns only its first row in server order,
	''' or Nothing when the table is empty.
	''' </summary>
	Friend Shared Function GetDataRow(
					scConnection As SqlConnection) _
				As clsDrDataSyncs

		' This starts as Nothing, so an empty result reaches the final Return unchanged and
		' callers must test for Nothing.
		Dim drDataSyncs As clsDrDataSyncs = Nothing

		Try
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			' The caller owns scConnection. SqlDataAdapter.Fill opens a closed connection and
			' closes it again afterwards, and it leaves an already open connection open, so either
			' state works.
			Using scCommand As New SqlCommand(strSQL, scConnection)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					Using dtDataSyncs As New clsDtDataSyncs
						sdaAdapter.Fill(dtDataSyncs)
						' The typed table creates rows of the typed row class, which is why the
						' DirectCast of Rows(0) succeeds. Any further matching rows are dropped.
						If dtDataSyncs.Rows.Count > 0 _
								Then drDataSyncs = DirectCast(dtDataSyncs.Rows(0), clsDrDataSyncs)
					End Using
				End Using
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataRow: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

		Return drDataSyncs
	End Function

	''' <summary>
	''' An equality filter is built from the parameters as in the DataSet methods, and the first
	''' matching row is returned. The result is Nothing when nothing matches or when the parameter
	''' list is empty and the table has no rows.
	''' </summary>
	Friend Shared Function GetDataRow(
					scConnection As SqlConnection,
					ParamArray aspParams() As SqlParameter) _
				As clsDrDataSyncs

		Dim drDataSyncs As clsDrDataSyncs = Nothing

		Try
			Dim astrWheres As New List(Of String)
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") _
						Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] = " & spParam.ParameterName)
			Next spParam
			If astrWheres.Count > 0 _
					Then strSQL &= " WHERE " & Join(astrWheres.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection)
				' The same SqlParameter instances cannot be reused for a second command while this
				' one still holds them.
				scCommand.Parameters.AddRange(aspParams)

				Using sdaAdapter As New SqlDataAdapter(scCommand)

					Using dtDataSyncs As New clsDtDataSyncs
						sdaAdapter.Fill(dtDataSyncs)
						If dtDataSyncs.Rows.Count > 0 _
								Then drDataSyncs = DirectCast(dtDataSyncs.Rows(0), clsDrDataSyncs)
					End Using
				End Using
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataRow: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

		Return drDataSyncs
	End Function

	''' <summary>
	''' String-valued parameters become LIKE clauses, so a pattern such as "ABC%" returns the first
	''' row whose column starts with ABC. Without an ORDER BY, which matching row comes first is up
	''' to the server.
	''' </summary>
	Friend Shared Function GetDataRowLike(
					scConnection As SqlConnection,
					ParamArray aspParams() As SqlParameter) _
				As clsDrDataSyncs

		Dim drDataSyncs As clsDrDataSyncs = Nothing

		Try
			Dim astrWheres As New List(Of String)
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") _
						Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				' The branch depends only on the runtime type of Value, as in the other Like
				' methods.
				If TypeOf spParam.Value Is String _
						Then
					astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] LIKE " & spParam.ParameterName)
				Else
					astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] = " & spParam.ParameterName)
				End If
			Next spParam
			If astrWheres.Count > 0 _
					Then strSQL &= " WHERE " & Join(astrWheres.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection)
				scCommand.Parameters.AddRange(aspParams)

				Using sdaAdapter As New SqlDataAdapter(scCommand)

					Using dtDataSyncs As New clsDtDataSyncs
						sdaAdapter.Fill(dtDataSyncs)
						If dtDataSyncs.Rows.Count > 0 _
								Then drDataSyncs = DirectCast(dtDataSyncs.Rows(0), clsDrDataSyncs)
					End Using
				End Using
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataRow: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

		Return drDataSyncs
	End Function

	''' <summary>
	''' This looks up a row by ID on the caller's connection and returns it, or Nothing when no row
	''' has that ID.
	''' </summary>
	Friend Shared Function GetDataRow(
					scConnection As SqlConnection,
					guidID As Guid) _
				As clsDrDataSyncs

		Dim drDataSyncs As clsDrDataSyncs = Nothing

		Try
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs] " &
					"WHERE [ID] = @ID"

			Using scCommand As New SqlCommand(strSQL, scConnection)
				' Only the ID is bound. Other columns cannot be filtered through this overload.
				scCommand.Parameters.AddWithValue("@ID", guidID)

				Using sdaAdapter As New SqlDataAdapter(scCommand)
					Using dtDataSyncs As New clsDtDataSyncs
						sdaAdapter.Fill(dtDataSyncs)
						If dtDataSyncs.Rows.Count > 0 _
								Then drDataSyncs = DirectCast(dtDataSyncs.Rows(0), clsDrDataSyncs)
					End Using
				End Using
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataRow: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

		Return drDataSyncs
	End Function

	#End Region

	#Region "Typed Table Select Table Methods"

	''' <summary>
	''' Every row of DataSyncs is loaded into a new typed table, with no filter and no order, on the
	''' caller's connection.
	''' </summary>
	Friend Shared Function GetDataTable(
					scConnection As SqlConnection) _
				As clsDtDataSyncs

		Try
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			Using scCommand As New SqlCommand(strSQL, scConnection)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					Dim dtDataSyncs As New clsDtDataSyncs
					' Here the table is not in a Using block, unlike the row methods, because it
					' is the value returned to the caller.
					sdaAdapter.Fill(dtDataSyncs)
					Return dtDataSyncs
				End Using
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' The arguments come in the order sort text, then connection, which differs from
	''' GetDataTable(connection, params). The ORDER BY is appended to an unfiltered query.
	''' </summary>
	Friend Shared Function GetDataTableSort(
					strOrderBy As String,
					scConnection As SqlConnection) _
				As clsDtDataSyncs

		Try
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs] " &
					"ORDER BY " & strOrderBy

			Using scCommand As New SqlCommand(strSQL, scConnection)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					Dim dtDataSyncs As New clsDtDataSyncs
					sdaAdapter.Fill(dtDataSyncs)
					Return dtDataSyncs
				End Using
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Each parameter becomes an equality clause joined by AND, as in the DataSet methods, and the
	''' table is filled through the caller's connection. An empty parameter list returns the whole
	''' table.
	''' </summary>
	Friend Shared Function GetDataTable(
					scConnection As SqlConnection,
					ParamArray aspParams() As SqlParameter) _
				As clsDtDataSyncs

		Try
			Dim astrWheres As New List(Of String)
			Dim strSQL As String =
					"SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] " &
					"FROM [DataSyncs]"

			For Each spParam As SqlParameter In aspParams
				If Not spParam.ParameterName.StartsWith("@") _
						Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				' "@InterfaceID" yields "[InterfaceID] = @InterfaceID". The bracketed name and the
				' parameter placeholder both come from the same ParameterName.
				astrWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"}) & "] = " & spParam.ParameterName)
			Next spParam
			If astrWheres.Count > 0 _
					Then strSQL &= " WHERE " & Join(astrWheres.ToArray, " AND ")

			Using scCommand As New SqlCommand(strSQL, scConnection)
				' The caller's parameters are attached after the SQL text is final, so every
				' placeholder in the WHERE clause has a matching parameter.
				scCommand.Parameters.AddRange(aspParams)

				Using sdaAdapter As New SqlDataAdapter(scCommand)
					Dim dtDataSyncs As New clsDtDataSyncs
					sdaAdapter.Fill(dtDataSyncs)
					Return dtDataSyncs
				End Using
			End Using

		Catch exThreadAbort As ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	#End Region

End Class
