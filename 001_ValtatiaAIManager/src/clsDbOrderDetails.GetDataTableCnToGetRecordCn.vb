' Reads rows of the OrderDetails table into either a typed table (clsDtOrderDetails) or a typed
' data set (clsDsOrderDetails), with optional filtering and ordering. Every method builds a SELECT
' of the same eight bracketed columns. It may append a WHERE clause built from the caller's
' SqlParameters or from a Guid ID, then an ORDER BY from CheckOrderBy, and runs the statement
' through a SqlDataAdapter on the caller's connection. Errors other than ThreadAbortException come
' back wrapped in an ApplicationException that keeps the original as its inner exception. No state
' is kept between calls: each call builds, runs and disposes its own command and adapter.
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Text.RegularExpressions


Partial Friend NotInheritable Class clsDbOrderDetails


#Region "GetDataTable GetDataTableSort"

	''' <summary>
	''' Returns every row of OrderDetails with no filter, sorted by the text that CheckOrderBy
	''' produces from strOrderBy.
	''' </summary>
	Friend Shared Function GetDataTableSort(
	strOrderBy As String,
	scConnection As SqlConnection
	) As clsDtOrderDetails

Try

			' The value returned by CheckOrderBy is concatenated into the statement exactly as
			' returned, so any change to the ORDER BY input must still pass through CheckOrderBy
			' before it reaches this string.
			Dim strSQL As String = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails] ORDER BY " & CheckOrderBy(strOrderBy)

			' SqlDataAdapter.Fill opens the connection itself if it is closed and closes it again
			' afterwards; a connection that is already open stays open, so the caller keeps
			' ownership of scConnection either way.
			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					' The returned table is created here and is not disposed by the Using blocks,
					' which release only the command and the adapter.
					Dim dtToReturn As New clsDtOrderDetails()
					' Fill matches result columns to the typed table's columns by name, so the
					' bracketed column names in the SELECT must stay in step with
					' clsDtOrderDetails.
					sdaToFillFrom.Fill(dtToReturn)
					Return dtToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			' A ThreadAbortException is rethrown unchanged, with its stack trace kept, so that it
			' is not hidden inside the ApplicationException wrapper below.
			Throw

Catch ex As Exception

			' Any other failure, including a missing-'@' error raised inside this Try, is wrapped
			' here, so callers always see an ApplicationException whose InnerException holds the
			' real cause.
			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region

#Region "GetDataTable"

	''' <summary>
	''' Returns the rows whose columns equal every supplied parameter, joined with AND; each
	''' parameter name, without its '@', must be an OrderDetails column name.
	''' </summary>
	Friend Shared Function GetDataTable(
	scConnection As SqlConnection,
	ParamArray aspParams() As SqlParameter
	) As clsDtOrderDetails

Try

			Dim strSQL As String
			Dim alParamList As New List(Of String)
			Dim spParam As SqlParameter

			strSQL = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			' Each parameter is checked and turned into one equality condition before any SQL is
			' run, so a single badly named parameter stops the whole call before the database is
			' touched.
			For Each spParam In aspParams
				' A Nothing element in aspParams, or a parameter whose name is Nothing, fails here
				' with a NullReferenceException, which the general Catch then wraps.
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. " &
					 "Parameter: " & spParam.ParameterName)
				End If
				' Trim("@"c) removes '@' from both ends of the name, so "@Qty" gives "[Qty] =
				' @Qty". With @OrderID and @Qty the WHERE clause becomes "[OrderID] = @OrderID AND
				' [Qty] = @Qty".
				alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
				  "] = " & spParam.ParameterName)
			Next

			' When no parameters are passed the list is empty, no WHERE clause is added, and the
			' whole table is returned.
			If alParamList.Count > 0 Then
				strSQL += " WHERE " & Join(alParamList.ToArray, " AND ")
			End If

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				' The caller's SqlParameter objects are attached to this command as they are, and
				' ADO.NET refuses a parameter that already belongs to another command's
				' collection, so pass fresh instances on each call.
				cmdToExecute.Parameters.AddRange(aspParams)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dtToReturn As New clsDtOrderDetails()
					sdaToFillFrom.Fill(dtToReturn)
					Return dtToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region

#Region "GetDataTable GetDataTableSort"

	''' <summary>
	''' Works like the filtered GetDataTable and then sorts the result. strOrderBy comes first
	''' because the ParamArray must be the last argument.
	''' </summary>
	Friend Shared Function GetDataTableSort(
	strOrderBy As String,
	scConnection As SqlConnection,
	ParamArray aspParams() As SqlParameter
	) As clsDtOrderDetails

Try

			Dim strSQL As String
			Dim alParamList As New List(Of String)
			Dim spParam As SqlParameter

			strSQL = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. " &
					 "Parameter: " & spParam.ParameterName)
				End If
				alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
				  "] = " & spParam.ParameterName)
			Next

			If alParamList.Count > 0 Then
				strSQL += " WHERE " & Join(alParamList.ToArray, " AND ")
			End If

			' ORDER BY must follow the WHERE clause in SQL, so this append has to stay after the
			' filter is built.
			strSQL += " ORDER BY " & CheckOrderBy(strOrderBy)

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddRange(aspParams)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dtToReturn As New clsDtOrderDetails()
					sdaToFillFrom.Fill(dtToReturn)
					Return dtToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			' The message prefix names GetDataTable for every overload that returns a table, so
			' the prefix alone does not tell which overload failed.
			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region

#Region "GetDataTableLike GetDataTableLikeSort"

	''' <summary>
	''' Filters like GetDataTable, except that parameters holding String values are compared with
	''' LIKE, so the caller puts any wildcards into the value itself.
	''' </summary>
	Friend Shared Function GetDataTableLike(
	scConnection As SqlConnection,
	ParamArray aspParams() As SqlParameter
	) As clsDtOrderDetails

Try

			Dim strSQL As String
			Dim alParamList As New List(Of String)
			Dim spParam As SqlParameter

			strSQL = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. " &
					  "Parameter: " & spParam.ParameterName)
				End If
				' The choice depends on the runtime type of Value. @ItemName = "Wid%" gives
				' "[ItemName] LIKE @ItemName", while @Qty = 5, DBNull or Nothing gives "[Qty] =
				' @Qty".
				If TypeOf spParam.Value Is String Then
					alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
					"] LIKE " & spParam.ParameterName)
				Else
					alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
					  "] = " & spParam.ParameterName)
				End If
			Next

			If alParamList.Count > 0 Then
				strSQL += " WHERE " & Join(alParamList.ToArray, " AND ")
			End If

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddRange(aspParams)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dtToReturn As New clsDtOrderDetails()
					sdaToFillFrom.Fill(dtToReturn)
					Return dtToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

	''' <summary>
	''' Combines the String-LIKE filtering of GetDataTableLike with the ORDER BY handling of
	''' GetDataTableSort.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort(
		strOrderBy As String,
		scConnection As SqlConnection,
		ParamArray aspParams() As SqlParameter
	) As clsDtOrderDetails

Try

			Dim strSQL As String
			Dim alParamList As New List(Of String)
			Dim spParam As SqlParameter

			strSQL = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. " &
					 "Parameter: " & spParam.ParameterName)
				End If
				If TypeOf spParam.Value Is String Then
					alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
					"] LIKE " & spParam.ParameterName)
				Else
					alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
					  "] = " & spParam.ParameterName)
				End If
			Next

			If alParamList.Count > 0 Then
				strSQL += " WHERE " & Join(alParamList.ToArray, " AND ")
			End If

			' Appended after the optional WHERE clause, so with no parameters the statement
			' becomes a plain sorted SELECT of the whole table.
			strSQL += " ORDER BY " & CheckOrderBy(strOrderBy)

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddRange(aspParams)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dtToReturn As New clsDtOrderDetails()
					sdaToFillFrom.Fill(dtToReturn)
					Return dtToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region

#Region "GetDataTable GetDataTableSort by PK"

	''' <summary>
	''' Returns the rows whose ID equals guidID. The condition is written into the SQL text, so only
	''' the value travels as a parameter.
	''' </summary>
	Friend Shared Function GetDataTable(
	scConnection As SqlConnection,
	guidID As System.Guid
	) As clsDtOrderDetails

Try

			Dim strSQL As String = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails] WHERE [" &
			  "ID" & "] = @ID"

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				' AddWithValue infers the SQL type from the Guid, which matches the ID column only
				' if that column holds uniqueidentifier values.
				cmdToExecute.Parameters.AddWithValue("@ID", guidID)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dtToReturn As New clsDtOrderDetails()
					sdaToFillFrom.Fill(dtToReturn)
					Return dtToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

	''' <summary>
	''' Filters by guidID like the overload above, with the CheckOrderBy text appended after the
	''' WHERE clause.
	''' </summary>
	Friend Shared Function GetDataTableSort(
			strOrderBy As String,
			scConnection As SqlConnection,
			guidID As System.Guid
		) As clsDtOrderDetails

Try

			Dim strSQL As String = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails] WHERE [" &
			  "ID" & "] = @ID ORDER BY " & CheckOrderBy(strOrderBy)

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddWithValue("@ID", guidID)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dtToReturn As New clsDtOrderDetails()
					sdaToFillFrom.Fill(dtToReturn)
					Return dtToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region

#Region "GetDataSet GetDataSetSort"

	''' <summary>
	''' Returns every row of OrderDetails inside a new clsDsOrderDetails instead of a standalone
	''' table.
	''' </summary>
	Friend Shared Function GetDataSet(
	scConnection As SqlConnection
	) As clsDsOrderDetails

Try

			Dim strSQL As String = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					' Filling with the name "OrderDetails" puts the rows into the data set table
					' of that name. If the typed data set does not define it, Fill creates it, so
					' code reading the result must use this exact name.
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

	''' <summary>
	''' Data set form of the unfiltered sorted read, with the same ORDER BY handling as
	''' GetDataTableSort.
	''' </summary>
	Friend Shared Function GetDataSetSort(
	strOrderBy As String,
	scConnection As SqlConnection
	) As clsDsOrderDetails

Try

			Dim strSQL As String = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails] ORDER BY " & CheckOrderBy(strOrderBy)

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			' The data set overloads share the GetDataSet prefix in the same way the table
			' overloads share GetDataTable.
			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region

#Region "GetDataSet GetDataSetSort"

	Friend Shared Function GetDataSet(
	scConnection As SqlConnection,
	ParamArray aspParams() As SqlParameter
	) As clsDsOrderDetails

Try

			Dim strSQL As String
			Dim alParamList As New List(Of String)
			Dim spParam As SqlParameter

			strSQL = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. " &
					 "Parameter: " & spParam.ParameterName)
				End If
				alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
				  "] = " & spParam.ParameterName)
			Next

			If alParamList.Count > 0 Then
				strSQL += " WHERE " & Join(alParamList.ToArray, " AND ")
			End If

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				' The same rule applies as for the table overloads: these SqlParameter instances
				' stay tied to this command's collection.
				cmdToExecute.Parameters.AddRange(aspParams)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

	''' <summary>
	''' Data set form of the filtered and sorted read. Unlike the Like variants, String parameters
	''' here are still compared with =.
	''' </summary>
	Friend Shared Function GetDataSetSort(
		strOrderBy As String,
		scConnection As SqlConnection,
		ParamArray aspParams() As SqlParameter
	) As clsDsOrderDetails

Try

			Dim strSQL As String
			Dim alParamList As New List(Of String)
			Dim spParam As SqlParameter

			strSQL = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. " &
					 "Parameter: " & spParam.ParameterName)
				End If
				alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
				  "] = " & spParam.ParameterName)
			Next

			If alParamList.Count > 0 Then
				strSQL += " WHERE " & Join(alParamList.ToArray, " AND ")
			End If

			' Comes after the WHERE clause for the same reason as in the table version.
			strSQL += " ORDER BY " & CheckOrderBy(strOrderBy)

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddRange(aspParams)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region

#Region "GetDataSetLike GetDataSetLikeSort"

	''' <summary>
	''' Data set form of GetDataTableLike: String values use LIKE and all other values, including
	''' DBNull, use =.
	''' </summary>
	Friend Shared Function GetDataSetLike(
	scConnection As SqlConnection,
	ParamArray aspParams() As SqlParameter
	) As clsDsOrderDetails

Try

			Dim strSQL As String
			Dim alParamList As New List(Of String)
			Dim spParam As SqlParameter

			strSQL = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. " &
					  "Parameter: " & spParam.ParameterName)
				End If
				' For @ItemNumber = "A%" this adds "[ItemNumber] LIKE @ItemNumber". Without a
				' wildcard in the value, LIKE behaves much like an equality test.
				If TypeOf spParam.Value Is String Then
					alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
					"] LIKE " & spParam.ParameterName)
				Else
					alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
					  "] = " & spParam.ParameterName)
				End If
			Next

			If alParamList.Count > 0 Then
				strSQL += " WHERE " & Join(alParamList.ToArray, " AND ")
			End If

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddRange(aspParams)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

	''' <summary>
	''' Data set form of GetDataTableLikeSort: it builds the LIKE or = conditions, adds ORDER BY
	''' after them, and fills the "OrderDetails" table.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort(
		strOrderBy As String,
		scConnection As SqlConnection,
		ParamArray aspParams() As SqlParameter
	) As clsDsOrderDetails

Try

			Dim strSQL As String
			Dim alParamList As New List(Of String)
			Dim spParam As SqlParameter

			strSQL = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. " &
					 "Parameter: " & spParam.ParameterName)
				End If
				If TypeOf spParam.Value Is String Then
					alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
					"] LIKE " & spParam.ParameterName)
				Else
					alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
					  "] = " & spParam.ParameterName)
				End If
			Next

			If alParamList.Count > 0 Then
				strSQL += " WHERE " & Join(alParamList.ToArray, " AND ")
			End If

			strSQL += " ORDER BY " & CheckOrderBy(strOrderBy)

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddRange(aspParams)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region

#Region "GetDataSet GetDataSetSort by PK"

	''' <summary>
	''' Returns the rows matching guidID inside a data set. It runs the same statement as the Guid
	''' overload of GetDataTable but fills by table name.
	''' </summary>
	Friend Shared Function GetDataSet(
	scConnection As SqlConnection,
	guidID As System.Guid
	) As clsDsOrderDetails

Try

			Dim strSQL As String = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails] WHERE [" &
			  "ID" & "] = @ID"

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddWithValue("@ID", guidID)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

	Friend Shared Function GetDataSetSort(
			strOrderBy As String,
			scConnection As SqlConnection,
			guidID As System.Guid
		) As clsDsOrderDetails

Try

			Dim strSQL As String = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails] WHERE [" &
			  "ID" & "] = @ID ORDER BY " & CheckOrderBy(strOrderBy)

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddWithValue("@ID", guidID)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetDataSet: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region

#Region "GetRecord"

	''' <summary>
	''' Runs the same query as the Guid overload of GetDataSet and returns a data set rather than a
	''' single row object. It differs only in the error prefix, so callers must read the row from
	''' the "OrderDetails" table themselves and handle the case where it is empty.
	''' </summary>
	Friend Shared Function GetRecord(
	scConnection As SqlConnection,
	guidID As System.Guid
	) As clsDsOrderDetails

Try

			Dim strSQL As String = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails] WHERE [" &
			  "ID" & "] = @ID"

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddWithValue("@ID", guidID)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			Throw New ApplicationException("clsDbOrderDetails.GetRecord: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

	''' <summary>
	''' Matches the parameter overload of GetDataSet apart from its error prefix. All parameters are
	''' combined with AND equality, and an empty array returns every row, not one record.
	''' </summary>
	Friend Shared Function GetRecord(
		scConnection As SqlConnection,
		ParamArray aspParams() As SqlParameter
	) As clsDsOrderDetails

Try

			Dim strSQL As String
			Dim alParamList As New List(Of String)
			Dim spParam As SqlParameter

			strSQL = "SELECT [" &
			  "ID" & "], [" &
			  "OrderID" & "], [" &
			  "OrderNumber" & "], [" &
			  "ItemID" & "], [" &
			  "ItemNumber" & "], [" &
			  "ItemName" & "], [" &
			  "Qty" & "], [" &
			  "DateCreated" & "] FROM [OrderDetails]"

			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. " &
					 "Parameter: " & spParam.ParameterName)
				End If
				' For a lookup by several fields, @OrderID plus @ItemID gives "[OrderID] =
				' @OrderID AND [ItemID] = @ItemID". Any number of matching rows can come back.
				alParamList.Add("[" & spParam.ParameterName.Trim("@"c) &
				  "] = " & spParam.ParameterName)
			Next

			If alParamList.Count > 0 Then
				strSQL += " WHERE " & Join(alParamList.ToArray, " AND ")
			End If

			Using cmdToExecute As SqlCommand = New SqlCommand(strSQL, scConnection)
				cmdToExecute.Parameters.AddRange(aspParams)
				Using sdaToFillFrom As SqlDataAdapter = New SqlDataAdapter(cmdToExecute)
					Dim dsToReturn As New clsDsOrderDetails()
					sdaToFillFrom.Fill(dsToReturn, "OrderDetails")
					Return dsToReturn
				End Using
			End Using

Catch ex As Threading.ThreadAbortException

			Throw

Catch ex As Exception

			' The GetRecord prefix lets a caller tell failures here apart from the GetDataSet
			' overloads, which run the same SQL.
			Throw New ApplicationException("clsDbOrderDetails.GetRecord: " &
			  "Error retrieving data from table """ & "OrderDetails" & """: " & ex.Message, ex)

End Try

	End Function

#End Region


End Class
