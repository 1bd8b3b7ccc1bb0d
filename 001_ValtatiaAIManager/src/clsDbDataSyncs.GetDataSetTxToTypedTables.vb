' Reads and deletes rows of the DataSyncs table with SqlClient and returns them as a
' clsDsDataSyncs dataset or a clsDtDataSyncs typed table. The filtered queries build their WHERE
' clause from the SqlParameter array itself: each parameter name, with the @ removed, becomes a
' bracketed column name, and the conditions are joined with AND. The Like variants use LIKE for
' string values, and the Sort variants append a checked ORDER BY. Most methods run on the caller's
' connection and transaction. Delete(Guid) and GetPendingDataSyncs open their own connection from
' g_strConnectionString. Failures are rethrown as ApplicationException with the original as the
' inner exception.
Imports System.Text.RegularExpressions
Imports System.Threading

Partial Friend NotInheritable Class clsDbDataSyncs


	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
	 ByVal scConnection As SqlClient.SqlConnection, _
	 ByVal stTransaction As SqlClient.SqlTransaction, _
	 ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsDataSyncs

		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.GetDataSetSort
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Retrieves the specified record as a dataset
		'#################################################################################################
		'## Arguments
		'## ---------
		'## strOrderBy     String          Column to order the results by
		'## aspParams      SqlParameter()  Column values to filter records by
		'#################################################################################################

		Try

			'## Build the WHERE clause from the parameters
			Dim aryFilters As New List(Of String)
			For Each spParam As SqlClient.SqlParameter In aspParams
				' The parameter name serves as both the placeholder and, once the @ is trimmed,
				' the column name. Without the @ the text in the SQL would not be a variable, so
				' such names are rejected before any SQL is built.
				If spParam.ParameterName.StartsWith("@") = False Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				' Trim removes the @ from both ends, and the rest is put between brackets
				' unchanged. The parameter name must therefore match a DataSyncs column exactly:
				' "@ObjectDataKey" becomes "[ObjectDataKey] = @ObjectDataKey".
				aryFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next
			' With an empty parameter array Join returns an empty string, which the length check
			' below uses to leave out WHERE.
			Dim strFilter As String = Join(aryFilters.ToArray, " AND ")

			' This column list is repeated in every SELECT in this class and matches the column
			' properties of clsDtDataSyncs, so change them together.
			Dim strSQL As String = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"
			If strFilter.Length > 0 Then strSQL &= " WHERE " & strFilter
			' Only word characters, whitespace, brackets, commas and periods are allowed.
			' "[DateCreated] DESC, [ID]" passes, while text containing ";" or quotes is rejected.
			' An empty string also matches because of the *, and the next line then adds no ORDER
			' BY.
			If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^[\w\s\[\],.]*$") Then
				Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
			End If
			If Not String.IsNullOrEmpty(strOrderBy) Then strSQL &= " ORDER BY " & strOrderBy

			' The command uses the caller's connection and transaction as given. A DataAdapter
			' opens a closed connection for the Fill and closes it again, but a connection with a
			' pending transaction must be passed that same transaction.
			Using scmDataSyncs As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				' The caller's own SqlParameter objects are added. A SqlParameterCollection
				' rejects a parameter that already belongs to another collection, so the array
				' must not already be attached to another command.
				scmDataSyncs.Parameters.AddRange(aspParams)
				Using sdaAdaptor As New SqlClient.SqlDataAdapter(scmDataSyncs)
					Dim dsDataSyncs As New clsDsDataSyncs
					' Rows are loaded into the dataset table named "DataSyncs", the same name the
					' typed table's default constructor sets.
					sdaAdaptor.Fill(dsDataSyncs, "DataSyncs")
					Return dsDataSyncs
				End Using
			End Using

		Catch ex As ThreadAbortException
			' A thread abort is rethrown unchanged so that it reaches the thread rather than being
			' wrapped like other errors.
			Throw
		Catch ex As Exception
			' Any other failure is wrapped here, including the @-prefix and sort-expression
			' exceptions thrown above. The wrapper's message begins with the text
			' "clsDbDataSyncs.GetDataSet".
			Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Builds the same per-parameter filter as GetDataSetSort but never sorts. Parameters with
	''' string values are compared with LIKE, so the caller can put wildcards in the value, e.g.
	''' "ABC%" for ObjectDataKey matches keys starting with ABC.
	''' </summary>
	Friend Shared Function GetDataSetLike( _
	 ByVal scConnection As SqlClient.SqlConnection, _
	 ByVal stTransaction As SqlClient.SqlTransaction, _
	 ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsDataSyncs

		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.GetDataSetLike
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Retrieves the specified record as a dataset
		'#################################################################################################
		'## Arguments
		'## ---------
		'## aspParams      SqlParameter()  Column values to filter records by, LIKE operator is used for strings
		'#################################################################################################

		Try

			'## Build the WHERE clause from the parameters
			Dim aryFilters As New List(Of String)
			For Each spParam As SqlClient.SqlParameter In aspParams
				If spParam.ParameterName.StartsWith("@") = False Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				' The check is on the runtime type of Value, not on the column type. A
				' DBNull.Value is not a String and so gets "=", which under SQL Server's default
				' ANSI_NULLS setting never matches NULL column values.
				If TypeOf spParam.Value Is String Then
					aryFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					aryFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If
			Next
			' Joins the conditions with AND in the order the parameters were passed.
			Dim strFilter As String = Join(aryFilters.ToArray, " AND ")

			Dim strSQL As String = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"
			If strFilter.Length > 0 Then strSQL &= " WHERE " & strFilter

			Using scmDataSyncs As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scmDataSyncs.Parameters.AddRange(aspParams)
				Using sdaAdaptor As New SqlClient.SqlDataAdapter(scmDataSyncs)
					Dim dsDataSyncs As New clsDsDataSyncs
					sdaAdaptor.Fill(dsDataSyncs, "DataSyncs")
					Return dsDataSyncs
				End Using
			End Using

		Catch ex As ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Combines both behaviours: LIKE for string values, = for all other values, and an optional
	''' ORDER BY that passes the same character check as GetDataSetSort.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, _
	 ByVal scConnection As SqlClient.SqlConnection, _
	 ByVal stTransaction As SqlClient.SqlTransaction, _
	 ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsDataSyncs

		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.GetDataSetLikeSort
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Retrieves the specified record as a dataset
		'#################################################################################################
		'## Arguments
		'## ---------
		'## strOrderBy     String          Column to order the results by
		'## aspParams      SqlParameter()  Column values to filter records by, LIKE operator is used for strings
		'#################################################################################################

		Try

			'## Build the WHERE clause from the parameters
			Dim aryFilters As New List(Of String)
			For Each spParam As SqlClient.SqlParameter In aspParams
				If spParam.ParameterName.StartsWith("@") = False Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				If TypeOf spParam.Value Is String Then
					aryFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					aryFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If
			Next
			Dim strFilter As String = Join(aryFilters.ToArray, " AND ")

			Dim strSQL As String = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"
			If strFilter.Length > 0 Then strSQL &= " WHERE " & strFilter
			' The sort check runs after the filter is built but before any command is created, so
			' a rejected expression never reaches the database.
			If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^[\w\s\[\],.]*$") Then
				Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
			End If
			' A Nothing or empty sort expression leaves the rows in whatever order the server
			' returns them.
			If Not String.IsNullOrEmpty(strOrderBy) Then strSQL &= " ORDER BY " & strOrderBy

			Using scmDataSyncs As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scmDataSyncs.Parameters.AddRange(aspParams)
				Using sdaAdaptor As New SqlClient.SqlDataAdapter(scmDataSyncs)
					Dim dsDataSyncs As New clsDsDataSyncs
					sdaAdaptor.Fill(dsDataSyncs, "DataSyncs")
					Return dsDataSyncs
				End Using
			End Using

		Catch ex As ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Fetches the row whose [ID] equals the given Guid. The dataset comes back with an empty
	''' DataSyncs table when no row matches.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlClient.SqlConnection, _
  ByVal stTransaction As SqlClient.SqlTransaction, _
  ByVal guidID As Guid) As clsDsDataSyncs

		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.GetDataSet
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Retrieves the specified record as a dataset
		'#################################################################################################
		'## Arguments
		'## ---------
		'## guidID           Guid        Unique Identifier(Primary Key: Clustered)
		'#################################################################################################

		Try

			Dim strSQL As String = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID"
			Using sqlCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				' AddWithValue infers the uniqueidentifier SQL type from the Guid value.
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				Using sdaAdaptor As New SqlClient.SqlDataAdapter(sqlCommand)
					Dim dsDataSyncs As New clsDsDataSyncs
					sdaAdaptor.Fill(dsDataSyncs, "DataSyncs")
					Return dsDataSyncs
				End Using
			End Using

		Catch ex As ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Runs the same query as GetDataSet(Guid). Only the text in its error message differs.
	''' </summary>
	Friend Shared Function GetRecord(ByVal scConnection As SqlClient.SqlConnection, _
	 ByVal stTransaction As SqlClient.SqlTransaction, _
	 ByVal guidID As Guid) As clsDsDataSyncs

		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.GetRecord
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Retrieves the specified record as a dataset
		'#################################################################################################
		'## Arguments
		'## ---------
		'## guidID           Guid        Unique Identifier(Primary Key: Clustered)
		'#################################################################################################

		Try

			Dim strSQL As String = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID"
			Using sqlCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				sqlCommand.Parameters.AddWithValue("@ID", guidID)

				Using sdaAdaptor As New SqlClient.SqlDataAdapter(sqlCommand)
					Dim dsDataSyncs As New clsDsDataSyncs
					sdaAdaptor.Fill(dsDataSyncs, "DataSyncs")
					Return dsDataSyncs
				End Using
			End Using

		Catch ex As ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetRecord: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Equality-only filter with no sorting; this is GetDataSetSort without an ORDER BY. No
	''' parameters returns every row.
	''' </summary>
	Friend Shared Function GetRecord(ByVal scConnection As SqlClient.SqlConnection, _
  ByVal stTransaction As SqlClient.SqlTransaction, _
  ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsDataSyncs

		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.GetRecord
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Retrieves the specified record as a dataset
		'#################################################################################################
		'## Arguments
		'## ---------
		'## aspParams      SqlParameter()  Column values to filter records by
		'#################################################################################################

		Try

			'## Build the WHERE clause from the parameters
			Dim aryFilters As New List(Of String)
			For Each spParam As SqlClient.SqlParameter In aspParams
				If spParam.ParameterName.StartsWith("@") = False Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				' Each parameter adds one equality condition, as in GetDataSetSort.
				aryFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
			Next
			Dim strFilter As String = Join(aryFilters.ToArray, " AND ")

			Dim strSQL As String = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"
			If strFilter.Length > 0 Then strSQL &= " WHERE " & strFilter

			Using scmDataSyncs As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scmDataSyncs.Parameters.AddRange(aspParams)
				Using sdaAdaptor As New SqlClient.SqlDataAdapter(scmDataSyncs)
					Dim dsDataSyncs As New clsDsDataSyncs
					sdaAdaptor.Fill(dsDataSyncs, "DataSyncs")
					Return dsDataSyncs
				End Using
			End Using

		Catch ex As ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetRecord: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Same LIKE/= filter as GetDataSetLike. The returned dataset may hold any number of rows, not
	''' just one.
	''' </summary>
	Friend Shared Function GetRecordLike(ByVal scConnection As SqlClient.SqlConnection, _
  ByVal stTransaction As SqlClient.SqlTransaction, _
  ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsDataSyncs

		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.GetRecordLike
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Retrieves the specified record as a dataset
		'#################################################################################################
		'## Arguments
		'## ---------
		'## aspParams      SqlParameter()  Column values to filter records by, LIKE operator is used for strings
		'#################################################################################################

		Try

			'## Build the WHERE clause from the parameters
			Dim aryFilters As New List(Of String)
			For Each spParam As SqlClient.SqlParameter In aspParams
				If spParam.ParameterName.StartsWith("@") = False Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				' String values use LIKE, so a value without wildcards behaves like an equality
				' test apart from LIKE's own handling of the characters % _ and [.
				If TypeOf spParam.Value Is String Then
					aryFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
				Else
					aryFilters.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
				End If
			Next
			Dim strFilter As String = Join(aryFilters.ToArray, " AND ")

			Dim strSQL As String = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"
			If strFilter.Length > 0 Then strSQL &= " WHERE " & strFilter

			Using scmDataSyncs As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scmDataSyncs.Parameters.AddRange(aspParams)
				Using sdaAdaptor As New SqlClient.SqlDataAdapter(scmDataSyncs)
					Dim dsDataSyncs As New clsDsDataSyncs
					sdaAdaptor.Fill(dsDataSyncs, "DataSyncs")
					Return dsDataSyncs
				End Using
			End Using

		Catch ex As ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetRecord: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Deletes by ID on a separate connection it opens itself, with no transaction, so the delete
	''' commits at once regardless of any transaction the caller has open. Deleting an ID that does
	''' not exist affects zero rows and raises no error.
	''' </summary>
	Friend Shared Sub Delete(ByVal guidID As Guid)
		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.Delete
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Deletes the specified record from the database
		'#################################################################################################
		'## Arguments
		'## ---------
		'## guidID           Guid        Unique Identifier(Primary Key: Clustered)
		'#################################################################################################

		Try

			Dim strSQL As String = "DELETE FROM [DataSyncs] WHERE [ID] = @ID"
			' g_strConnectionString must hold a valid connection string before this is called.
			Using sqlConnection As New SqlClient.SqlConnection(g_strConnectionString)
				sqlConnection.Open()

				Using sqlCommand As New SqlClient.SqlCommand(strSQL, sqlConnection)
					sqlCommand.Parameters.AddWithValue("@ID", guidID)
					sqlCommand.ExecuteNonQuery()
				End Using

				' The Using block would dispose the connection anyway. Close here just ends the
				' connection explicitly on the success path.
				sqlConnection.Close()
			End Using

		Catch ex As ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.Delete: Error deleting data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Deletes on the caller's connection without a transaction. The connection must already be
	''' open for ExecuteNonQuery. If it has a pending local transaction, SqlClient throws
	''' InvalidOperationException, so use the transaction overload in that case.
	''' </summary>
	Friend Shared Sub Delete(ByVal scConnection As SqlClient.SqlConnection, ByVal guidID As Guid)
		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.Delete
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Deletes the specified record from the database
		'#################################################################################################
		'## Arguments
		'## ---------
		'## guidID           Guid        Unique Identifier(Primary Key: Clustered)
		'#################################################################################################

		Try

			Dim strSQL As String = "DELETE FROM [DataSyncs] WHERE [ID] = @ID"
			' No transaction is given to this command, which is why the pending-transaction case
			' above fails.
			Using sqlCommand As New SqlClient.SqlCommand(strSQL, scConnection)
				sqlCommand.Parameters.AddWithValue("@ID", guidID)
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.Delete: Error deleting data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' The delete joins the caller's transaction, so it is undone if that transaction is rolled
	''' back and is not visible to other connections until it commits.
	''' </summary>
	Friend Shared Sub Delete(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal guidID As Guid)
		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.Delete
		'## Date   : Thursday, 29 September 2022,10:23:52
		'## Purpose: Deletes the specified record from the database
		'#################################################################################################
		'## Arguments
		'## ---------
		'## guidID           Guid        Unique Identifier(Primary Key: Clustered)
		'#################################################################################################

		Try

			Dim strSQL As String = "DELETE FROM [DataSyncs] WHERE [ID] = @ID"
			Using sqlCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				sqlCommand.Parameters.AddWithValue("@ID", guidID)
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.Delete: Error deleting data from table ""DataSyncs"": " & ex.Message, ex)
		End Try

	End Sub



	''' <summary>
	''' Returns the unprocessed DataSyncs rows that have failed fewer than intNoOfRetries times,
	''' oldest first. With intNoOfRetries = 3, rows with NoOfFailed 0, 1 or 2 are returned and a row
	''' at 3 is excluded. A value of 0 returns no rows unless NoOfFailed holds negative numbers.
	''' </summary>
	Friend Shared Function GetPendingDataSyncs(ByVal intNoOfRetries As Integer) As clsDtDataSyncs

		'#################################################################################################
		'## Taretgr: clsDbDataSyncs.GetPendingDataSyncs
		'## Date   : Thursday, 29 September 2022,10:30:46
		'## Purpose: Returns a datatable of entries qued for processing in the DataSyncs table
		'#################################################################################################
		'## Arguments
		'## ---------
		'## intNoOfRetries   Integer     The maximum number of times to try each entry
		'#################################################################################################

		Try

			'## Build an array of bits of the WHERE clause - this allows for future expansion
			Dim aryFilters As New List(Of String)

			Dim strSQL As String = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

			'## Only Unprocessed entries
			strSQL &= " WHERE [IsProcessed] = 0 AND [NoOfFailed] < @NoOfFailed"
			' Sorting by DateCreated makes callers handle entries in creation order. Rows with
			' equal DateCreated values come back in no guaranteed order.
			strSQL &= " ORDER BY [DateCreated] ASC"

			Using sqlConnection As New SqlClient.SqlConnection(g_strConnectionString)
				sqlConnection.Open()

				Dim dtDataSyncs As clsDtDataSyncs
				Using sqlCommand As New SqlClient.SqlCommand(strSQL, sqlConnection)
					' The retry limit is sent as the @NoOfFailed parameter and compared with "<",
					' so it is an exclusive upper bound.
					sqlCommand.Parameters.Add(New SqlClient.SqlParameter("@NoOfFailed", intNoOfRetries))

					Using sdaAdaptor As New SqlClient.SqlDataAdapter(sqlCommand)
						dtDataSyncs = New clsDtDataSyncs
						' Fill on a DataTable loads the rows directly into this typed table,
						' matching result columns to table columns by name.
						sdaAdaptor.Fill(dtDataSyncs)
					End Using
				End Using

				sqlConnection.Close()
				' The table stays usable after the connection is disposed on leaving the Using
				' block, because the rows are already copied into memory.
				Return dtDataSyncs
			End Using

		Catch ex As Exception
			Throw New ApplicationException("clsDbDataSyncs.GetPendingDataSyncs: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
		End Try
	End Function

	Partial Friend Class clsDtDataSyncs
		Inherits Global.System.Data.TypedTableBase(Of clsDrDataSyncs)

		''' <summary>
		''' Sets the name "DataSyncs" so the table lines up with the table name used by the Fill
		''' calls above. BeginInit and EndInit wrap InitClass so the column setup is applied as one
		''' initialization.
		''' </summary>
		Public Sub New()
			MyBase.New()
			Me.TableName = "DataSyncs"
			Me.BeginInit()
			Me.InitClass()
			Me.EndInit()
		End Sub

		''' <summary>
		''' Copies the settings of an existing untyped table. CaseSensitive, Locale and Namespace
		''' are copied only when they differ from the owning DataSet's, and otherwise left to be
		''' inherited. The source table must belong to a DataSet, or reading table.DataSet throws.
		''' </summary>
		Friend Sub New(ByVal table As DataTable)
			MyBase.New()
			Me.TableName = table.TableName
			If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
				Me.CaseSensitive = table.CaseSensitive
			End If
			' Locales are compared by their culture names, e.g. "en-US" against "en-GB", so that
			' two equal cultures held as different objects do not count as different.
			If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
				Me.Locale = table.Locale
			End If
			If (table.Namespace <> table.DataSet.Namespace) Then
				Me.Namespace = table.Namespace
			End If
			' Prefix and MinimumCapacity are always copied, with no comparison against the
			' DataSet.
			Me.Prefix = table.Prefix
			Me.MinimumCapacity = table.MinimumCapacity
		End Sub

		''' <summary>
		''' Used during deserialization. The base constructor restores the table from the
		''' serialization info first, then InitVars runs on the restored table.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			Me.InitVars()
		End Sub


		''' <summary>
		''' Each column property returns a stored DataColumn field, giving callers a direct column
		''' reference for typed row access, Select expressions or sorting instead of a lookup by
		''' name.
		''' </summary>
		Public ReadOnly Property IDColumn() As DataColumn
			Get
				Return Me.m_dcID
			End Get
		End Property

		Public ReadOnly Property InterfaceIDColumn() As DataColumn
			Get
				Return Me.m_dcInterfaceID
			End Get
		End Property

		Public ReadOnly Property ObjectEventTypeColumn() As DataColumn
			Get
				Return Me.m_dcObjectEventType
			End Get
		End Property

		Public ReadOnly Property ObjectDataTypeColumn() As DataColumn
			Get
				Return Me.m_dcObjectDataType
			End Get
		End Property

		Public ReadOnly Property ObjectDataKeyColumn() As DataColumn
			Get
				Return Me.m_dcObjectDataKey
			End Get
		End Property

		Public ReadOnly Property XmlDataColumn() As DataColumn
			Get
				Return Me.m_dcXmlData
			End Get
		End Property

		''' <summary>
		''' The pending-entries query tests this column's value against the retry limit.
		''' </summary>
		Public ReadOnly Property NoOfFailedColumn() As DataColumn
			Get
				Return Me.m_dcNoOfFailed
			End Get
		End Property

		Public ReadOnly Property IsFailedColumn() As DataColumn
			Get
				Return Me.m_dcIsFailed
			End Get
		End Property

		''' <summary>
		''' Rows whose value here is 0 are the ones GetPendingDataSyncs returns.
		''' </summary>
		Public ReadOnly Property IsProcessedColumn() As DataColumn
			Get
				Return Me.m_dcIsProcessed
			End Get
		End Property

		Public ReadOnly Property DateCreatedColumn() As DataColumn
			Get
				Return Me.m_dcDateCreated
			End Get
		End Property

		Public ReadOnly Property DateFailedColumn() As DataColumn
			Get
				Return Me.m_dcDateFailed
			End Get
		End Property

		Public ReadOnly Property DateProcessedColumn() As DataColumn
			Get
				Return Me.m_dcDateProcessed
			End Get
		End Property

		''' <summary>
		''' The last column in the SELECT lists above; a new column must be added to both the
		''' queries and these properties.
		''' </summary>
		Public ReadOnly Property SyncedRefIDColumn() As DataColumn
			Get
				Return Me.m_dcSyncedRefID
			End Get
		End Property

		''' <summary>
		''' Returns the live row count of the table, 0 when empty, including rows added after the
		''' Fill.
		''' </summary>
		Public ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>
		''' Indexes Rows by position and casts to clsDrDataSyncs. An out-of-range index throws from
		''' the row collection, and a row of any other type gives an InvalidCastException.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As clsDrDataSyncs
			Get
				Return CType(Me.Rows(index), clsDrDataSyncs)
			End Get
		End Property


		''' <summary>
		''' Row events are declared with the DataSyncsRowChangeEventHandler delegate. Callers
		''' subscribe with AddHandler to react to changing, changed and deleting rows.
		''' </summary>
		Public Event DataSyncsRowChanging As DataSyncsRowChangeEventHandler

		Public Event DataSyncsRowChanged As DataSyncsRowChangeEventHandler

		Public Event DataSyncsRowDeleting As DataSyncsRowChangeEventHandler

	End Class

End Class
