' Reads rows of the OrderDetails table into typed containers (clsDsOrderDetails,
' clsDtOrderDetails, clsDrOrderDetails), always selecting the same eight columns. Each method
' first builds its SELECT text. It may add a WHERE clause built from SqlParameter names or from an
' ID, and it may add an ORDER BY that must first pass CheckOrderBy. The DataSet-returning methods
' open and dispose their own connection from g_strConnectionString. The DataRow and DataTable
' methods run on a connection the caller supplies and leave its lifetime to the caller. Any
' failure other than a thread abort reaches the caller as an ApplicationException whose
' InnerException is the original error.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbOrderDetails

	''' <summary>
	''' Guards the sort text, which is concatenated into the SQL rather than passed as a parameter.
	''' The string is split at commas, and each trimmed part must have one or two space-separated
	''' words. The first word must be one of the eight column names, optionally bracketed, in any
	''' case. The second word, if present, must be ASC or DESC in any case. For example "[Qty] desc,
	''' ItemName" passes, "Qty DESC," fails on its empty trailing part and "Price" fails as an
	''' unknown column. The input is returned unchanged, not normalised.
	''' </summary>
	Private Shared Function CheckOrderBy( _
		ByVal strOrderBy As String) _
		As String

		' Must name the same columns as the SELECT text; a column added to the query but not here
		' cannot be sorted on.
		Dim astrColumns() As String = {"ID", "OrderID", "OrderNumber", "ItemID", "ItemNumber", "ItemName", "Qty", "DateCreated"}

		' Nothing or an empty string becomes a single empty part, which has zero words and so
		' throws; every sort method therefore needs a non-empty expression.
		For Each strPart As String In If(strOrderBy, "").Split(","c)

			' RemoveEmptyEntries lets repeated spaces through, so "Qty   DESC" still counts as two
			' words.
			Dim astrWords() As String = strPart.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

			If astrWords.Length < 1 OrElse astrWords.Length > 2 _
				OrElse Not astrColumns.Contains(astrWords(0).Trim("["c, "]"c), StringComparer.OrdinalIgnoreCase) _
				OrElse (astrWords.Length = 2 AndAlso Not {"ASC", "DESC"}.Contains(astrWords(1).ToUpperInvariant())) Then
				' When reached from a sort method, this is raised inside that method's Try and so
				' arrives at the caller wrapped in a second ApplicationException.
				Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
			End If

		Next

		Return strOrderBy

	End Function

	''' <summary>
	''' Loads the whole table, unfiltered and in whatever order the server returns, into a new typed
	''' DataSet over a connection opened and disposed here.
	''' </summary>
	Friend Shared Function GetDataSet() As clsDsOrderDetails

		Try
			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				' Opened explicitly here; SqlDataAdapter.Fill would otherwise open and close a
				' closed connection by itself.
				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						' Passing the table name "OrderDetails" makes Fill load into the dataset's
						' table of that name; if none existed, Fill would add a new plain
						' DataTable instead.
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				' Disposal at End Using closes the connection as well, including when Fill throws.
				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			' Rethrown as is so the general handler below does not wrap a thread abort.
			Throw
		Catch ex As Exception

			' Any other error is wrapped, keeping the original as InnerException and its message
			' in the text.
			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Same as the parameterless GetDataSet but sorted; the sort text is checked before any
	''' connection opens, so a bad expression fails without a round trip to the server.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
		ByVal strOrderBy As String) _
		As clsDsOrderDetails

		Try
			' The ORDER BY is literal SQL, which is why CheckOrderBy must run on it first.
			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]" & _
					" ORDER BY " & CheckOrderBy(strOrderBy)

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	Friend Shared Function GetDataSet( _
		ByVal ParamArray aspParams() As SqlParameter) _
		As clsDsOrderDetails

		Try
			Dim lstWhere As New List(Of String)

			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			For Each parameter As SqlParameter In aspParams

				' Checked while building the text, so one bad name fails the whole call before
				' anything is sent.
				If Not parameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & parameter.ParameterName)
				' Trim removes every leading and trailing "@", so "@@Qty" also maps to [Qty].
				lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] = " & parameter.ParameterName)

			Next

			' Example: parameters @OrderID and @ItemID give " WHERE [OrderID] = @OrderID AND
			' [ItemID] = @ItemID".
			If lstWhere.Count > 0 Then strSelect &= " WHERE " & Join(lstWhere.ToArray(), " AND ")

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					' The same SqlParameter objects supply the column names above and the values
					' here. ADO.NET lets a parameter belong to only one command's collection, so
					' callers pass fresh parameter objects on each call.
					scCommand.Parameters.AddRange(aspParams)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Combines the equality filter of GetDataSet(ParamArray) with a checked ORDER BY; the sort
	''' string comes first because a ParamArray must be the last parameter.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
		ByVal strOrderBy As String, _
		ByVal ParamArray aspParams() As SqlParameter) _
		As clsDsOrderDetails

		Try
			Dim lstWhere As New List(Of String)

			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			For Each parameter As SqlParameter In aspParams

				If Not parameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & parameter.ParameterName)
				lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] = " & parameter.ParameterName)

			Next

			If lstWhere.Count > 0 Then strSelect &= " WHERE " & Join(lstWhere.ToArray(), " AND ")
			' Appended after the WHERE clause, as SQL requires; with no parameters the query is
			' simply the whole table sorted.
			strSelect &= " ORDER BY " & CheckOrderBy(strOrderBy)

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					scCommand.Parameters.AddRange(aspParams)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	Friend Shared Function GetDataSetLike( _
		ByVal ParamArray aspParams() As SqlParameter) _
		As clsDsOrderDetails

		Try
			Dim lstWhere As New List(Of String)

			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			For Each parameter As SqlParameter In aspParams

				If Not parameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & parameter.ParameterName)
				' The test is on the runtime type of Value, not on the parameter's SqlDbType, so a
				' string-typed parameter holding DBNull.Value takes the = branch.
				If TypeOf parameter.Value Is String Then
					lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] LIKE " & parameter.ParameterName)
				Else
					lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] = " & parameter.ParameterName)
				End If

			Next

			If lstWhere.Count > 0 Then strSelect &= " WHERE " & Join(lstWhere.ToArray(), " AND ")

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					scCommand.Parameters.AddRange(aspParams)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' The LIKE variant with a checked ORDER BY appended after the WHERE clause.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort( _
		ByVal strOrderBy As String, _
		ByVal ParamArray aspParams() As SqlParameter) _
		As clsDsOrderDetails

		Try
			Dim lstWhere As New List(Of String)

			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			For Each parameter As SqlParameter In aspParams

				If Not parameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & parameter.ParameterName)
				If TypeOf parameter.Value Is String Then
					lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] LIKE " & parameter.ParameterName)
				Else
					lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] = " & parameter.ParameterName)
				End If

			Next

			If lstWhere.Count > 0 Then strSelect &= " WHERE " & Join(lstWhere.ToArray(), " AND ")
			strSelect &= " ORDER BY " & CheckOrderBy(strOrderBy)

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					scCommand.Parameters.AddRange(aspParams)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Loads the rows whose ID equals guidID; an unmatched ID gives a dataset whose OrderDetails
	''' table is empty, not Nothing.
	''' </summary>
	Friend Shared Function GetDataSet( _
		ByVal guidID As Guid) _
		As clsDsOrderDetails

		Try
			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]" & _
					" WHERE [ID] = @ID"

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					' AddWithValue infers the SQL type from the Guid value, so it is sent as
					' uniqueidentifier.
					scCommand.Parameters.AddWithValue("@ID", guidID)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' ID lookup plus a checked sort; the complete query text, ORDER BY included, is built before
	''' the connection opens.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
		ByVal strOrderBy As String, _
		ByVal guidID As Guid) _
		As clsDsOrderDetails

		Try
			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]" & _
					" WHERE [ID] = @ID" & _
					" ORDER BY " & CheckOrderBy(strOrderBy)

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					scCommand.Parameters.AddWithValue("@ID", guidID)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Runs the same query as GetDataSet(Guid) and still returns a whole dataset; only the method
	''' name in the error text differs.
	''' </summary>
	Friend Shared Function GetRecord( _
		ByVal guidID As Guid) _
		As clsDsOrderDetails

		Try
			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]" & _
					" WHERE [ID] = @ID"

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					scCommand.Parameters.AddWithValue("@ID", guidID)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetRecord: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Same equality filter as GetDataSet(ParamArray), returned as a dataset; with no parameters it
	''' returns every row, not a single record.
	''' </summary>
	Friend Shared Function GetRecord( _
		ByVal ParamArray aspParams() As SqlParameter) _
		As clsDsOrderDetails

		Try
			Dim lstWhere As New List(Of String)

			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			For Each parameter As SqlParameter In aspParams

				If Not parameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & parameter.ParameterName)
				lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] = " & parameter.ParameterName)

			Next

			If lstWhere.Count > 0 Then strSelect &= " WHERE " & Join(lstWhere.ToArray(), " AND ")

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					scCommand.Parameters.AddRange(aspParams)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetRecord: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Same LIKE-or-equality filter as GetDataSetLike, returned as a dataset, with GetRecord in its
	''' error text.
	''' </summary>
	Friend Shared Function GetRecordLike( _
		ByVal ParamArray aspParams() As SqlParameter) _
		As clsDsOrderDetails

		Try
			Dim lstWhere As New List(Of String)

			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			For Each parameter As SqlParameter In aspParams

				If Not parameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & parameter.ParameterName)
				If TypeOf parameter.Value Is String Then
					lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] LIKE " & parameter.ParameterName)
				Else
					lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] = " & parameter.ParameterName)
				End If

			Next

			If lstWhere.Count > 0 Then strSelect &= " WHERE " & Join(lstWhere.ToArray(), " AND ")

			Dim dsData As clsDsOrderDetails

			Using scConnection As New SqlConnection(g_strConnectionString)

				scConnection.Open()

				Using scCommand As New SqlCommand(strSelect, scConnection)

					scCommand.Parameters.AddRange(aspParams)

					Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

						dsData = New clsDsOrderDetails()
						sdaSqlDataAdapter.Fill(dsData, "OrderDetails")

					End Using

				End Using

				scConnection.Close()

			End Using

			Return dsData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetRecord: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Runs the unfiltered query on the caller's connection and keeps only the first row, returning
	''' Nothing when the table is empty. No ORDER BY is sent, so which row comes first is up to the
	''' server.
	''' </summary>
	Friend Shared Function GetDataRow( _
		ByVal scConnection As SqlConnection) _
		As clsDrOrderDetails

		' Starts as Nothing so the no-rows path falls through to the Return after the Try.
		Dim drData As clsDrOrderDetails = Nothing

		Try
			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			' The connection is neither opened nor closed here. Fill opens a closed connection and
			' closes it again afterwards, and leaves an open one open for the caller.
			Using scCommand As New SqlCommand(strSelect, scConnection)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

					Using dtData As New clsDtOrderDetails()

						' The DirectCast below relies on rows of clsDtOrderDetails being
						' clsDrOrderDetails; any other row type would raise InvalidCastException,
						' which the handler wraps.
						sdaSqlDataAdapter.Fill(dtData)

						If dtData.Rows.Count > 0 Then

							' Only the first row is kept, and it stays a row of dtData rather than
							' being copied.
							drData = DirectCast(dtData.Rows(0), clsDrOrderDetails)

						End If

					End Using

				End Using

			End Using

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataRow: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

		Return drData

	End Function

	''' <summary>
	''' Equality filter as in GetDataSet(ParamArray), run on the caller's connection, returning the
	''' first matching row or Nothing.
	''' </summary>
	Friend Shared Function GetDataRow( _
		ByVal scConnection As SqlConnection, _
		ByVal ParamArray aspParams() As SqlParameter) _
		As clsDrOrderDetails

		Dim drData As clsDrOrderDetails = Nothing

		Try
			Dim lstWhere As New List(Of String)

			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			For Each parameter As SqlParameter In aspParams

				If Not parameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & parameter.ParameterName)
				lstWhere.Add("[" & parameter.ParameterName.Trim( New Char() { "@"c } ) & "] = " & parameter.ParameterName)

			Next

			If lstWhere.Count > 0 Then strSelect &= " WHERE " & Join(lstWhere.ToArray(), " AND ")

			Using scCommand As New SqlCommand(strSelect, scConnection)

				scCommand.Parameters.AddRange(aspParams)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

					Using dtData As New clsDtOrderDetails()

						sdaSqlDataAdapter.Fill(dtData)

						If dtData.Rows.Count > 0 Then

							drData = DirectCast(dtData.Rows(0), clsDrOrderDetails)

						End If

					End Using

				End Using

			End Using

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataRow: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

		Return drData

	End Function

	''' <summary>
	''' The LIKE variant of the row lookup: string values match with LIKE, others with =, and the
	''' first matching row or Nothing is returned.
	''' </summary>
	Friend Shared Function GetDataRowLike( _
		ByVal scConnection As SqlConnection, _
		ByVal ParamArray aspParams() As SqlParameter) _
		As clsDrOrderDetails

		Dim drData As clsDrOrderDetails = Nothing

		Try
			Dim lstWhere As New List(Of String)

			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			For Each parameter As SqlParameter In aspParams

				If Not parameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & parameter.ParameterName)
				If TypeOf parameter.Value Is String Then
					lstWhere.Add("[" & parameter.ParameterName.Trim(New Char() { "@"c }) & "] LIKE " & parameter.ParameterName)
				Else
					lstWhere.Add("[" & parameter.ParameterName.Trim(New Char() { "@"c }) & "] = " & parameter.ParameterName)
				End If

			Next

			If lstWhere.Count > 0 Then strSelect &= " WHERE " & Join(lstWhere.ToArray(), " AND ")

			Using scCommand As New SqlCommand(strSelect, scConnection)

				scCommand.Parameters.AddRange(aspParams)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

					Using dtData As New clsDtOrderDetails()

						sdaSqlDataAdapter.Fill(dtData)

						If dtData.Rows.Count > 0 Then

							drData = DirectCast(dtData.Rows(0), clsDrOrderDetails)

						End If

					End Using

				End Using

			End Using

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataRow: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

		Return drData

	End Function

	''' <summary>
	''' Row lookup by ID on the caller's connection; Nothing when no row has that ID.
	''' </summary>
	Friend Shared Function GetDataRow( _
		ByVal scConnection As SqlConnection, _
		ByVal guidID As Guid) _
		As clsDrOrderDetails

		Dim drData As clsDrOrderDetails = Nothing

		Try
			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]" & _
					" WHERE [ID] = @ID"

			Using scCommand As New SqlCommand(strSelect, scConnection)

				scCommand.Parameters.AddWithValue("@ID", guidID)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

					Using dtData As New clsDtOrderDetails()

						sdaSqlDataAdapter.Fill(dtData)

						If dtData.Rows.Count > 0 Then

							drData = DirectCast(dtData.Rows(0), clsDrOrderDetails)

						End If

					End Using

				End Using

			End Using

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataRow: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

		Return drData

	End Function

	''' <summary>
	''' Loads the whole table into a new typed table on the caller's connection; the table is
	''' returned undisposed and belongs to the caller from then on.
	''' </summary>
	Friend Shared Function GetDataTable( _
		ByVal scConnection As SqlConnection) _
		As clsDtOrderDetails

		Try
			Dim strSelect As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] FROM [OrderDetails]"

			Dim dtData As clsDtOrderDetails

			Using scCommand As New SqlCommand(strSelect, scConnection)

				Using sdaSqlDataAdapter As New SqlDataAdapter(scCommand)

					' Declared outside the Using blocks so it can be returned after the command
					' and adapter have been disposed.
					dtData = New clsDtOrderDetails()
					sdaSqlDataAdapter.Fill(dtData)

				End Using

			End Using

			Return dtData

		Catch thrdabortex As System.Threading.ThreadAbortException

			Throw
		Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try

	End Function

End Class
